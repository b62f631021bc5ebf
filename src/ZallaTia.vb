Imports System.IO
Imports System.Net
Imports System.Text
Imports System.Security.Cryptography
Imports Microsoft.Win32

''' <summary>
''' Helper library of MoveBot: languages, encryption of the settings and job files, sizes, codes,
''' file listing, copy and move with progress, timers, start with the system and the online read.
''' </summary>
Public Module ZallaTia

    'LINGUE: LA RIGA DI OGNI TABELLA DI TRADUZIONE
    Public Enum ZallaTia_LINGUA As Byte
        ENG = 0
        ITA = 1
        FRA = 2
        DEU = 3
        ESP = 4
        POR = 5
        RUS = 6
    End Enum

    'VARIABILI DI STATO LETTE DAI FORM
    Public ZallaTia_Status_FILE_ELENCO_IN_DIR_nByte As Long = 0
    Public ZallaTia_Status_FILE_COPIA As Integer = 0
    Public ZallaTia_Status_FILE_TAGLIA As Integer = 0
    Public ZallaTia_Status_TIME_TIMER_now As Long = 0
    Public ZallaTia_Status_TIME_TIMER_data As String = "00:00:00"

    Private ZallaTia_Orologio As System.Threading.Timer = Nothing

#Region "STRINGHE"
    ' AES with the key and the IV taken from the SHA-256 of Chiave; the result is Base64 text.
    Private Function ZallaTia_CIFRARIO(ByVal Chiave As String) As Aes
        Dim Cifrario As Aes = Aes.Create()
        Using Sha As SHA256 = SHA256.Create()
            Dim Hash As Byte() = Sha.ComputeHash(Encoding.UTF8.GetBytes(Chiave))
            Cifrario.Key = Hash
            Cifrario.IV = Hash.Take(16).ToArray()
        End Using
        Return Cifrario
    End Function

    Public Function ZallaTia_STRING_CRIPTA_1_0(ByVal Testo As String, ByVal Chiave As String) As String
        Using Cifrario As Aes = ZallaTia_CIFRARIO(Chiave)
            Dim Dati As Byte() = Encoding.UTF8.GetBytes(Testo)
            Return Convert.ToBase64String(Cifrario.CreateEncryptor().TransformFinalBlock(Dati, 0, Dati.Length))
        End Using
    End Function

    ' Text written with another key, or not written by CRIPTA, throws.
    Public Function ZallaTia_STRING_DECRIPTA_1_0(ByVal Testo As String, ByVal Chiave As String) As String
        Using Cifrario As Aes = ZallaTia_CIFRARIO(Chiave)
            Dim Dati As Byte() = Convert.FromBase64String(Testo)
            Return Encoding.UTF8.GetString(Cifrario.CreateDecryptor().TransformFinalBlock(Dati, 0, Dati.Length))
        End Using
    End Function
#End Region

#Region "BYTE E CODICI"
    Public Function ZallaTia_BYTE_Converter(ByVal Valore As Double, ByVal Decimali As Integer) As String
        Dim Unita As String() = {"B", "KB", "MB", "GB", "TB"}
        Dim u As Integer = 0
        While Math.Abs(Valore) >= 1024 And u < Unita.Length - 1
            Valore /= 1024
            u += 1
        End While
        Return Valore.ToString("F" & Decimali) & " " & Unita(u)
    End Function

    Public Function ZallaTia_BYTE_BIT_to_BYTE(ByVal Bit As String) As Byte
        Return Convert.ToByte(Bit, 2)
    End Function

    ' The same code on every run of one machine: a GUID made from the machine's name and, where the
    ' system has one, its machine-id.
    Public Function ZallaTia_CODICE_GET_SERIAL_UUID(ByVal Tipo As Integer, ByVal Mostra_Errori As Boolean) As String
        Dim Origine As String = Environment.MachineName
        If File.Exists("/etc/machine-id") Then Origine &= File.ReadAllText("/etc/machine-id").Trim()
        Using Md5Hash As MD5 = MD5.Create()
            Return New Guid(Md5Hash.ComputeHash(Encoding.UTF8.GetBytes(Origine))).ToString().ToUpper()
        End Using
    End Function
#End Region

#Region "FILE E CARTELLE"
    ' Files of the folder and its subfolders whose extension is in the comma-separated list, in a
    ' fixed order. "*.*" or an empty list takes every file.
    Public Function ZallaTia_FILE_LIST(ByVal Cartella As String, ByVal Estensioni As String, ByVal Mostra_Errori As Boolean, ByVal Livello As Integer) As List(Of String)
        Dim Filtro As String() = (If(Estensioni, "")).Split(","c).Select(Function(s) s.Trim().ToLower()).Where(Function(s) s <> "").ToArray()
        Dim Tutti As Boolean = Filtro.Length = 0 Or Filtro.Contains("*.*")
        Dim Elenco As New List(Of String)
        For Each f As String In Directory.GetFiles(Cartella, "*", SearchOption.AllDirectories).OrderBy(Function(s) s, StringComparer.Ordinal)
            If Tutti OrElse Filtro.Contains(Path.GetExtension(f).TrimStart("."c).ToLower()) Then Elenco.Add(f)
        Next
        ZallaTia_Status_FILE_ELENCO_IN_DIR_nByte = Elenco.Sum(Function(f) New FileInfo(f).Length)
        Return Elenco
    End Function

    ' Copies in blocks of Blocco_MB megabytes, raising ZallaTia_Status_FILE_COPIA to 100; with
    ' Eventi the window keeps handling its messages between blocks.
    Public Function ZallaTia_FILE_COPIA(ByVal Origine As String, ByVal Destinazione As String, ByVal Sovrascrivi As Boolean, ByVal Blocco_MB As Integer, ByVal Eventi As Boolean) As Boolean
        ZallaTia_Status_FILE_COPIA = 0
        Try
            If File.Exists(Destinazione) And Not Sovrascrivi Then Return False
            Dim Buffer(Math.Max(1, Blocco_MB) * 1024 * 1024 - 1) As Byte
            Using Lettore As FileStream = File.OpenRead(Origine), Scrittore As FileStream = File.Create(Destinazione)
                Dim Letti As Integer = Lettore.Read(Buffer, 0, Buffer.Length)
                While Letti > 0
                    Scrittore.Write(Buffer, 0, Letti)
                    ZallaTia_Status_FILE_COPIA = CInt(100 * Lettore.Position / Math.Max(1, Lettore.Length))
                    If Eventi Then Application.DoEvents()
                    Letti = Lettore.Read(Buffer, 0, Buffer.Length)
                End While
            End Using
            File.SetLastWriteTime(Destinazione, File.GetLastWriteTime(Origine))
            ZallaTia_Status_FILE_COPIA = 100
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    Public Function ZallaTia_FILE_TAGLIA(ByVal Origine As String, ByVal Destinazione As String, ByVal Sovrascrivi As Boolean, ByVal Blocco_MB As Integer, ByVal Eventi As Boolean) As Boolean
        ZallaTia_Status_FILE_TAGLIA = 0
        Try
            If File.Exists(Destinazione) Then
                If Not Sovrascrivi Then Return False
                File.Delete(Destinazione)
            End If
            File.Move(Origine, Destinazione)
            ZallaTia_Status_FILE_TAGLIA = 100
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ' Removes the subfolders of Cartella that hold no file, deepest first; Cartella itself stays.
    Public Function ZallaTia_DIR_CANCELLA_TUTTO(ByVal Cartella As String, ByVal Livello As Integer, ByVal Mostra_Errori As Boolean) As Boolean
        Try
            For Each d As String In Directory.GetDirectories(Cartella, "*", SearchOption.AllDirectories).OrderByDescending(Function(s) s.Length)
                If Directory.GetFileSystemEntries(d).Length = 0 Then Directory.Delete(d)
            Next
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
#End Region

#Region "TEMPO"
    Public Sub ZallaTia_TIME_SLEEP(ByVal Millisecondi As Integer)
        System.Threading.Thread.Sleep(Millisecondi)
    End Sub

    ' Starts (Avvia True) or stops a countdown of Secondi that goes down once a second and stops at 0.
    Public Sub ZallaTia_TIME_TIMER(ByVal Secondi As Long, ByVal Avvia As Boolean)
        If ZallaTia_Orologio IsNot Nothing Then ZallaTia_Orologio.Dispose()
        ZallaTia_Orologio = Nothing
        ZallaTia_Status_TIME_TIMER_now = Secondi
        ZallaTia_Status_TIME_TIMER_data = TimeSpan.FromSeconds(Secondi).ToString()
        If Avvia Then ZallaTia_Orologio = New System.Threading.Timer(AddressOf ZallaTia_TIME_TIC, Nothing, 1000, 1000)
    End Sub

    Private Sub ZallaTia_TIME_TIC(ByVal Stato As Object)
        If ZallaTia_Status_TIME_TIMER_now > 0 Then ZallaTia_Status_TIME_TIMER_now -= 1
        ZallaTia_Status_TIME_TIMER_data = TimeSpan.FromSeconds(ZallaTia_Status_TIME_TIMER_now).ToString()
    End Sub
#End Region

#Region "SISTEMA E RETE"
    Private Const ZallaTia_CHIAVE_RUN As String = "Software\Microsoft\Windows\CurrentVersion\Run"

    Public Sub ZallaTia_REG_EXE_ADDSTART(ByVal Nome As String, ByVal Percorso_EXE As String)
        Using Chiave As RegistryKey = Registry.CurrentUser.CreateSubKey(ZallaTia_CHIAVE_RUN)
            Chiave.SetValue(Nome, """" & Percorso_EXE & """")
        End Using
    End Sub

    Public Sub ZallaTia_REG_EXE_REMOVESTART(ByVal Nome As String)
        Using Chiave As RegistryKey = Registry.CurrentUser.CreateSubKey(ZallaTia_CHIAVE_RUN)
            Chiave.DeleteValue(Nome, False)
        End Using
    End Sub

    ' Reads the text at Indirizzo through the system's proxy, keeps a copy in Copia_Locale and
    ' returns, line by line, what follows Separatore; Nothing when it cannot be read.
    Public Function ZallaTia_FILE_ONLINE_READ(ByVal Indirizzo As String, ByVal Separatore As String, ByVal Copia_Locale As String, ByVal Mostra_Errori As Boolean, ByVal Lingua As Integer) As ArrayList
        Try
            Dim Testo As String
            Using Client As New WebClient()
                Client.Encoding = Encoding.UTF8
                Testo = Client.DownloadString(Indirizzo)
            End Using
            File.WriteAllText(Copia_Locale, Testo)
            Dim Valori As New ArrayList
            For Each Riga As String In Testo.Split({vbCrLf, vbLf}, StringSplitOptions.RemoveEmptyEntries)
                Valori.Add(Riga.Split({Separatore}, 2, StringSplitOptions.None).Last())
            Next
            Return Valori
        Catch ex As Exception
            Return Nothing
        End Try
    End Function
#End Region

End Module
