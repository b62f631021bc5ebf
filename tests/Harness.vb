Imports System.Reflection

''' <summary>
''' Starts Form1 as the program does (its default instance, shown so that Load runs) in the folder
''' where the program keeps its files, emptied first, and reaches its private members.
''' </summary>
Public Module Harness

    ' The program's My.Application.Info.DirectoryPath: under the test runner there is no entry
    ' assembly, so it is the folder of the program's own assembly.
    Public Function Folder() As String
        Return Path.GetDirectoryName(GetType(Form1).Assembly.Location)
    End Function

    ' With keepFiles the files of the previous start stay, as when the program is started again.
    Public Function StartForm1(Optional ByVal keepFiles As Boolean = False) As Form1
        ZallaTia.ZallaTia_TIME_TIMER(0, False)
        Global.MoveBot_4_0_Test.My.MyProject.Forms.Form1 = Nothing
        If Not keepFiles Then
            For Each f As String In {"mvbt.log", "mvbt.opz", "default.job", "ep_movebot_4_0.cfg", "Update.info"}
                File.Delete(Path.Combine(Folder(), f))
            Next
            For Each f As String In Directory.GetFiles(Folder(), "*.COD")
                File.Delete(f)
            Next
        End If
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

    ' A new empty folder for a test's own files.
    Public Function NewFolder() As String
        Dim d As String = Path.Combine(Path.GetTempPath(), "movebot-test-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(d)
        Return d
    End Function

    ' A source folder with a.txt, b.jpg and sub/c.TXT.
    Public Function SourceFolder() As String
        Dim d As String = NewFolder()
        Directory.CreateDirectory(Path.Combine(d, "sub"))
        File.WriteAllText(Path.Combine(d, "a.txt"), "a")
        File.WriteAllText(Path.Combine(d, "b.jpg"), "b")
        File.WriteAllText(Path.Combine(d, "sub", "c.TXT"), "c")
        Return d
    End Function

    ' Sets up a job on the form as the controls do and runs it with COMANDANTE_CHE_QUEVARA.
    Public Sub RunJob(ByVal form As Form1, ByVal command As String, ByVal source As String, ByVal destination As String, Optional ByVal extensions As String = "txt")
        form.OPZ_Mostra_MSG = 0
        form.JOB_Cartelle_di_Origine = {source}
        form.JOB_Cartella_di_Destinazione = destination
        form.JOB_Estensioni_Personalizzate = extensions
        form.JOB_Comando_Da_Eseguire = command
        form.PROCESS_JOB_STATUS = 1
        CallPrivate(form, "COMANDANTE_CHE_QUEVARA")
    End Sub

    Public Sub WaitFor(ByVal condition As Func(Of Boolean), ByVal seconds As Integer)
        Dim limit As Date = Now.AddSeconds(seconds)
        While Not condition() And Now < limit
            Application.DoEvents()
            Threading.Thread.Sleep(50)
        End While
    End Sub

    Public Function LogText() As String
        Return File.ReadAllText(Path.Combine(Folder(), "mvbt.log"))
    End Function

    ' The program's value under HKCU's Run key (named by its product, as Application.ProductName
    ' gives it inside the program), Nothing when there is none.
    Public Function RunValue() As Object
        Dim name As String = GetType(Form1).Assembly.GetCustomAttributes(GetType(Reflection.AssemblyProductAttribute), False).Cast(Of Reflection.AssemblyProductAttribute)().Single().Product
        Return Microsoft.Win32.Registry.CurrentUser.CreateSubKey("Software\Microsoft\Windows\CurrentVersion\Run").GetValue(name)
    End Function

End Module

''' <summary>Answers each modal box or dialog that opens while it is armed with the next of the given results (the last one repeats).</summary>
Public Class Answerer
    Implements IDisposable
    Private ReadOnly timer As New Timer With {.Interval = 100}
    Public Answered As New List(Of String)

    Public Sub New(ByVal ParamArray results() As DialogResult)
        AddHandler timer.Tick, Sub()
                                   For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                       If f.Modal Then
                                           Answered.Add(f.GetType().Name & ":" & f.Text)
                                           Dim result As DialogResult = results(Math.Min(Answered.Count, results.Length) - 1)
                                           ' A file dialog takes OK only from its own button, which reads the file name.
                                           If result = DialogResult.OK AndAlso f.GetType().DeclaringType Is GetType(CommonDialog) AndAlso f.AcceptButton IsNot Nothing Then f.AcceptButton.PerformClick() Else f.DialogResult = result
                                       End If
                                   Next
                               End Sub
        timer.Start()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        timer.Dispose()
    End Sub
End Class
