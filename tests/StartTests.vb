<TestFixture>
Public Class StartTests

    <Test>
    Public Sub StartWritesBannerAndCreatesSettingsAndDefaultJob()
        Dim form As Form1 = StartForm1()
        Console.WriteLine(Folder())
        StringAssert.Contains("MoveBOT 4.0 - Multilanguage Edition.", LogText())
        StringAssert.Contains("Settings successfully loaded.", LogText())
        Assert.IsTrue(File.Exists(form.OPZ_Path))
        Assert.IsTrue(File.Exists(form.JOB_Path))
        Assert.IsTrue(Directory.Exists(form.JOB_User_Path))
    End Sub

End Class
