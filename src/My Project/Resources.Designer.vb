Namespace My.Resources

    ''' <summary>
    ''' The program's resources: the sounds that SUONA_WAV plays.
    ''' </summary>
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("MoveBot_4_0_Test.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property sound_01() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("sound_01", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property sound_02() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("sound_02", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property sound_03() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("sound_03", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property sound_04() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("sound_04", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property sound_05() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("sound_05", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property sound_06() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("sound_06", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property sound_07() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("sound_07", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property sound_08() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("sound_08", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property sound_09() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("sound_09", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property sound_10() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("sound_10", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property sound_11() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("sound_11", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property sound_12() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("sound_12", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property sound_13() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("sound_13", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property sound_14() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("sound_14", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property sound_15() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("sound_15", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property sound_16() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("sound_16", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property sound_17() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("sound_17", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property sound_18() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("sound_18", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property sound_19() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("sound_19", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property sound_20() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("sound_20", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property sound_21() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("sound_21", resourceCulture)
            End Get
        End Property

    End Module
End Namespace
