''' <summary>
''' Checks a first start in an emptied folder: the log banner and settings line, the settings and
''' default job files, the user job folder, and a .COD file named by the serial that holds the free
''' edition code.
''' </summary>
<TestFixture>
Public Class StartTests

    <Test>
    Public Sub StartWritesBannerAndCreatesSettingsAndDefaultJob()
        Dim form As Form1 = StartForm1()
        StringAssert.Contains("MoveBOT 4.0 - Multilanguage Edition.", LogText())
        StringAssert.Contains("Settings successfully loaded.", LogText())
        Assert.IsTrue(File.Exists(form.OPZ_Path))
        Assert.IsTrue(File.Exists(form.JOB_Path))
        Assert.IsTrue(Directory.Exists(form.JOB_User_Path))
        Assert.AreEqual("Free_Edition", File.ReadAllText(Path.Combine(Folder(), ZallaTia.ZallaTia_CODICE_GET_SERIAL_UUID(1, False) & ".COD")).Trim())
    End Sub

End Class
