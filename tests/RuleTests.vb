' The rules of the helper module that the settings, job files and file jobs rest on.
<TestFixture>
Public Class RuleTests

    <Test>
    Public Sub CipherGivesTheTextBackOnlyWithItsKey()
        ' Mixes accented letters, Cyrillic, brackets and equals signs to check that non-ASCII text
        ' survives the round trip.
        Dim text As String = "[Cartella_di_Origine:00]=C:\Documenti\Perché = sì — путь"
        Dim coded As String = ZallaTia.ZallaTia_STRING_CRIPTA_1_0(text, "Ing. Welrerel Privilor")
        Assert.AreEqual(text, ZallaTia.ZallaTia_STRING_DECRIPTA_1_0(coded, "Ing. Welrerel Privilor"))
        StringAssert.DoesNotContain("Cartella", coded)
        ' The coded text holds neither the plain words nor a line feed, so it fits on one line of
        ' a file.
        StringAssert.DoesNotContain(vbLf, coded)
        Dim other As String = Nothing
        ' With the wrong key, the decryption either throws, leaving other as Nothing, or gives
        ' different text. Both cases fail the equality.
        Try
            other = ZallaTia.ZallaTia_STRING_DECRIPTA_1_0(coded, "Ing. Mario Rossi")
        Catch ex As Security.Cryptography.CryptographicException
        End Try
        Assert.AreNotEqual(text, other)
    End Sub

    <Test>
    Public Sub FileListTakesTheListedExtensionsThroughSubfoldersInAFixedOrder()
        Dim source As String = SourceFolder()
        ' The extension list is split on commas, trimmed and matched regardless of case. A listed
        ' type with no files, such as pdf, adds nothing.
        Dim txt As List(Of String) = ZallaTia.ZallaTia_FILE_LIST(source, " TXT ,pdf", False, 0)
        Assert.AreEqual({Path.Combine(source, "a.txt"), Path.Combine(source, "sub", "c.TXT")}, txt)
        ' The byte status is the total size of the listed files: two files of one byte each.
        Assert.AreEqual(2, ZallaTia.ZallaTia_Status_FILE_ELENCO_IN_DIR_nByte)
        Assert.AreEqual(txt, ZallaTia.ZallaTia_FILE_LIST(source, " TXT ,pdf", False, 0))
        Assert.AreEqual(3, ZallaTia.ZallaTia_FILE_LIST(source, "*.*", False, 0).Count)
        ' Both *.* and an empty list take every file: 3 here.
        Assert.AreEqual(3, ZallaTia.ZallaTia_FILE_LIST(source, "", False, 0).Count)
        Assert.AreEqual(0, ZallaTia.ZallaTia_FILE_LIST(source, "doc", False, 0).Count)
    End Sub

    <Test>
    Public Sub ExistingDestinationStaysWhenOverwriteIsOff()
        Dim source As String = SourceFolder()
        Dim a As String = Path.Combine(source, "a.txt"), b As String = Path.Combine(source, "b.jpg")
        ' With overwrite off and the target present, both copy and move return False and leave
        ' both files untouched.
        Assert.IsFalse(ZallaTia.ZallaTia_FILE_COPIA(a, b, False, 1, True))
        Assert.IsFalse(ZallaTia.ZallaTia_FILE_TAGLIA(a, b, False, 1, False))
        Assert.AreEqual("b", File.ReadAllText(b))
        Assert.IsTrue(File.Exists(a))
        Assert.IsTrue(ZallaTia.ZallaTia_FILE_TAGLIA(a, b, True, 1, False))
        Assert.AreEqual("a", File.ReadAllText(b))
        Assert.IsFalse(File.Exists(a))
        ' A completed move sets its status to 100.
        Assert.AreEqual(100, ZallaTia.ZallaTia_Status_FILE_TAGLIA)
    End Sub

End Class
