Namespace My

    Partial Friend Class MyApplication

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.MoveBot_4_0_Test.Form1
        End Sub

    End Class

End Namespace
