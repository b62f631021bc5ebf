''' <summary>
''' Tests the update check against the data file in dataFile. A newer version there opens Form2 with
''' its fields and disables Form1 until Form2 closes. The same version only logs a line. No answer
''' shows a single box. The data file is rewritten for one test and restored in Finally, so the
''' other tests always read the same-version data.
''' </summary>
<TestFixture>
Public Class UpdateTests

    ' The data file that the update server's stand-in serves.
    Private ReadOnly dataFile As String = Path.GetFullPath(Path.Combine(TestContext.CurrentContext.TestDirectory, "..", "..", "..", "..", "stubs", "update-server", "MOVEBOT_UPDATES", "MoveBot_4_UpDate.txt"))

    <Test>
    Public Sub NewerVersionOpensTheUpdateWindowWithItsMessage()
        Dim form As Form1 = StartForm1()
        ' Italian is chosen so the window takes its text from the Messaggio_ITA line.
        form.MN_OPZ_LNG_Italiano.PerformClick()
        Dim original As String() = File.ReadAllLines(dataFile)
        Try
            Dim newer As String() = original.ToArray()
            newer(2) = "Versione=4.1.0"
            newer(3) = "Data=24/12/2026"
            newer(5) = "Messaggio_ITA=Nuova versione disponibile."
            File.WriteAllLines(dataFile, newer)
            form.CONTROLLA_AGGIORNAMENTI_SOFTWARE()
        Finally
            File.WriteAllLines(dataFile, original)
        End Try
        Dim updates As Form2 = Global.MoveBot_4_0_Test.My.MyProject.Forms.Form2
        Assert.IsTrue(updates.Visible)
        Assert.AreEqual("4.1.0", updates.Label3.Text)
        Assert.AreEqual("24/12/2026", updates.Label4.Text)
        Assert.AreEqual("Nuova versione disponibile.", updates.Label2.Text)
        Assert.IsFalse(form.Enabled)
        updates.Close()
        Assert.IsTrue(form.Enabled)
    End Sub

    <Test>
    Public Sub SameVersionLogsNoNewUpdates()
        Dim form As Form1 = StartForm1()
        ' Carriage returns are removed, so the line end is found whether the log uses CRLF or LF.
        StringAssert.Contains("Update check." & vbLf, LogText().Replace(vbCr, ""))
        StringAssert.Contains("No New updates. : 4.0.100", LogText())
        ' Form2's version label is filled even when no newer version opens the window.
        Assert.AreEqual("4.0.100", Global.MoveBot_4_0_Test.My.MyProject.Forms.Form2.Label3.Text)
    End Sub

    <Test>
    Public Sub NoAnswerShowsTheConnectionError()
        Dim form As Form1 = StartForm1()
        Dim proxy As Net.IWebProxy = Net.WebRequest.DefaultWebProxy
        ' Every web request now goes through a proxy on the local machine that gives no answer, so
        ' the check fails to connect.
        Net.WebRequest.DefaultWebProxy = New Net.WebProxy("http://127.0.0.1:9")
        Try
            Using box As New Answerer(DialogResult.OK)
                form.CONTROLLA_AGGIORNAMENTI_SOFTWARE()
                ' Exactly one box opens, and its title ends with the update-check text.
                StringAssert.EndsWith(": Update check.", box.Answered.Single())
            End Using
        Finally
            Net.WebRequest.DefaultWebProxy = proxy
        End Try
    End Sub

End Class
