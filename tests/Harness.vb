Imports System.Reflection

''' <summary>
''' Starts Form1 as the program does (its default instance, shown so that Load runs) in the folder
''' where the program keeps its files, emptied first, and reaches its private members.
''' </summary>
Public Module Harness

    Public Function Folder() As String
        Return Path.GetDirectoryName(New Form1().Log_Path)
    End Function

    Public Function StartForm1() As Form1
        Global.MoveBot_4_0_Test.My.MyProject.Forms.Form1 = Nothing
        For Each f As String In {"mvbt.log", "mvbt.opz", "default.job", "ep_movebot_4_0.cfg", "Update.info"}
            File.Delete(Path.Combine(Folder(), f))
        Next
        For Each f As String In Directory.GetFiles(Folder(), "*.COD")
            File.Delete(f)
        Next
        Dim form As Form1 = Global.MoveBot_4_0_Test.My.MyProject.Forms.Form1
        form.Show()
        Application.DoEvents()
        Return form
    End Function

    Public Function CallPrivate(ByVal target As Object, ByVal name As String, ByVal ParamArray args() As Object) As Object
        Return target.GetType().GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, args)
    End Function

    Public Sub SetPrivate(ByVal target As Object, ByVal name As String, ByVal value As Object)
        target.GetType().GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(target, value)
    End Sub

    Public Function LogText() As String
        Return File.ReadAllText(Path.Combine(Folder(), "mvbt.log"))
    End Function

End Module
