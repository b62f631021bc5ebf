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

        Friend ReadOnly Property sound_01() As Byte()
            Get
                Return CType(ResourceManager.GetObject("sound_01", resourceCulture), Byte())
            End Get
        End Property

        Friend ReadOnly Property sound_02() As Byte()
            Get
                Return CType(ResourceManager.GetObject("sound_02", resourceCulture), Byte())
            End Get
        End Property

        Friend ReadOnly Property sound_03() As Byte()
            Get
                Return CType(ResourceManager.GetObject("sound_03", resourceCulture), Byte())
            End Get
        End Property

        Friend ReadOnly Property sound_04() As Byte()
            Get
                Return CType(ResourceManager.GetObject("sound_04", resourceCulture), Byte())
            End Get
        End Property

        Friend ReadOnly Property sound_05() As Byte()
            Get
                Return CType(ResourceManager.GetObject("sound_05", resourceCulture), Byte())
            End Get
        End Property

        Friend ReadOnly Property sound_06() As Byte()
            Get
                Return CType(ResourceManager.GetObject("sound_06", resourceCulture), Byte())
            End Get
        End Property

        Friend ReadOnly Property sound_07() As Byte()
            Get
                Return CType(ResourceManager.GetObject("sound_07", resourceCulture), Byte())
            End Get
        End Property

        Friend ReadOnly Property sound_08() As Byte()
            Get
                Return CType(ResourceManager.GetObject("sound_08", resourceCulture), Byte())
            End Get
        End Property

        Friend ReadOnly Property sound_09() As Byte()
            Get
                Return CType(ResourceManager.GetObject("sound_09", resourceCulture), Byte())
            End Get
        End Property

        Friend ReadOnly Property sound_10() As Byte()
            Get
                Return CType(ResourceManager.GetObject("sound_10", resourceCulture), Byte())
            End Get
        End Property

        Friend ReadOnly Property sound_11() As Byte()
            Get
                Return CType(ResourceManager.GetObject("sound_11", resourceCulture), Byte())
            End Get
        End Property

        Friend ReadOnly Property sound_12() As Byte()
            Get
                Return CType(ResourceManager.GetObject("sound_12", resourceCulture), Byte())
            End Get
        End Property

        Friend ReadOnly Property sound_13() As Byte()
            Get
                Return CType(ResourceManager.GetObject("sound_13", resourceCulture), Byte())
            End Get
        End Property

        Friend ReadOnly Property sound_14() As Byte()
            Get
                Return CType(ResourceManager.GetObject("sound_14", resourceCulture), Byte())
            End Get
        End Property

        Friend ReadOnly Property sound_15() As Byte()
            Get
                Return CType(ResourceManager.GetObject("sound_15", resourceCulture), Byte())
            End Get
        End Property

        Friend ReadOnly Property sound_16() As Byte()
            Get
                Return CType(ResourceManager.GetObject("sound_16", resourceCulture), Byte())
            End Get
        End Property

        Friend ReadOnly Property sound_17() As Byte()
            Get
                Return CType(ResourceManager.GetObject("sound_17", resourceCulture), Byte())
            End Get
        End Property

        Friend ReadOnly Property sound_18() As Byte()
            Get
                Return CType(ResourceManager.GetObject("sound_18", resourceCulture), Byte())
            End Get
        End Property

        Friend ReadOnly Property sound_19() As Byte()
            Get
                Return CType(ResourceManager.GetObject("sound_19", resourceCulture), Byte())
            End Get
        End Property

        Friend ReadOnly Property sound_20() As Byte()
            Get
                Return CType(ResourceManager.GetObject("sound_20", resourceCulture), Byte())
            End Get
        End Property

        Friend ReadOnly Property sound_21() As Byte()
            Get
                Return CType(ResourceManager.GetObject("sound_21", resourceCulture), Byte())
            End Get
        End Property

    End Module
End Namespace
