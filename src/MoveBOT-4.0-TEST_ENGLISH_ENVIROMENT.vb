' Runs the form's message monitor, its sound cues and its file-extension filter settings. Every
' message goes through SCRIVI_NEL_MONITOR, which timestamps it, appends it to ListBox1 and passes
' the same text to SCRIVI_NEL_LOG, so the welcome banner and every error handler here share one
' path. The extension list lives in the shared field JOB_Estensioni_Personalizzate.
' LOAD_ESTENSIONI_PERSONALIZZATE fills it from the encrypted file at Est_Per_Path,
' GESTISCI_ESTENSIONI_COMMON rebuilds it from the category checkboxes and shows it in TextBox1,
' and SALVA_ESTENSIONI_PERSONALIZZATE writes it back. Load and save both use file number 1 and the
' same key, so they must not run at the same time.
Imports System.Management
Imports System.Management.ManagementClass
Imports System.IO
Imports System.IO.Path
Imports System.IO.File
Imports System.Security.AccessControl
Imports System.Type
Imports System.Reflection.Assembly
Imports System.Runtime.InteropServices
Imports System.AppDomain
Imports WIA
Imports System.Environment
Imports Microsoft.Win32

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "Costante"
    ''' <summary>
    ''' Key passed to both the encrypt and decrypt helpers; load and save must use the same value,
    ''' or an existing settings file will not decode back to the stored list.
    ''' </summary>
    Private Const Codice_Est_Per = "Ing. Welrerel Privilor"
#End Region

#Region "FUNZIONE - Carica e Scrive al Messaggio di Benvenuto"
    Private Sub LOAD_SCRIVI_MESSAGGIO_BENVENUTO()
        'Pulizia Oggetto per un buon inizio
        ListBox1.Items.Clear()

        Dim Riga As Integer = 0

        ' The first index is the interface language (0 to 6) and the second is the text row; only
        ' rows 0 and 1 are filled.
        Dim Testo_MSG_Benvenuto(6, 2) As String
        Riga = 0

        Testo_MSG_Benvenuto(0, Riga) = "MoveBOT 4.0 - Multilanguage Edition."
        Testo_MSG_Benvenuto(1, Riga) = "MoveBOT 4.0 - Multilanguage Edition."
        Testo_MSG_Benvenuto(2, Riga) = "MoveBOT 4.0 - Multilangue édition."
        Testo_MSG_Benvenuto(3, Riga) = "MoveBOT 4.0 - Mehrsprachiges Ausgabe."
        Testo_MSG_Benvenuto(4, Riga) = "MoveBOT 4.0 - Multilanguage Edition."
        Testo_MSG_Benvenuto(5, Riga) = "MoveBOT 4.0 - Multilanguage Edition."
        Testo_MSG_Benvenuto(6, Riga) = "MoveBOT 4.0 - многоязычный издание."

        Riga += 1

        Testo_MSG_Benvenuto(0, Riga) = "Thanks To use this software product from the ZallaTia - Ing. Welrerel Privilor."
        Testo_MSG_Benvenuto(1, Riga) = "Grazie di usare questo software prodotto da ZallaTia - Ing. Welrerel Privilor."
        Testo_MSG_Benvenuto(2, Riga) = "Merci d'utiliser ce produit logiciel de l'ZallaTia - Ing. Welrerel Privilor."
        Testo_MSG_Benvenuto(3, Riga) = "Wir danken Ihnen für die Verwendung dieses Softwareprodukt aus dem ZallaTia - Ing. Welrerel Privilor."
        Testo_MSG_Benvenuto(4, Riga) = "Gracias al uso de este producto de software del ZallaTia - Ing. Welrerel Privilor."
        Testo_MSG_Benvenuto(5, Riga) = "Graças a utilizar este produto de software a partir do ZallaTia - Ing. Welrerel Privilor."
        Testo_MSG_Benvenuto(6, Riga) = "Благодарим Вас за использование данного программного продукта от ZallaTia - Ing. Priviza Privilor."

        'Messaggio di Benvenuto.
        SCRIVI_NEL_MONITOR("========================================")
        ' OPZ_Linguaggio picks the language row directly, so it must stay within 0 to 6 or the
        ' array lookup throws.
        SCRIVI_NEL_MONITOR(Testo_MSG_Benvenuto(OPZ_Linguaggio, 0))
        SCRIVI_NEL_MONITOR(Testo_MSG_Benvenuto(OPZ_Linguaggio, 1))

        SCRIVI_NEL_MONITOR("========================================")

        ' FileLen needs the log file at Log_Path to exist; its size in bytes goes to the converter
        ' with a second argument of 1 before it is shown.
        SCRIVI_NEL_MONITOR(Now.ToString & " - LOG FILE - " & ZallaTia.ZallaTia_BYTE_Converter(FileLen(Log_Path), 1))
        SCRIVI_NEL_MONITOR("========================================")
    End Sub
#End Region

#Region "FUNZIONE SCRIVI IN TEMPO REALE NELLA CASELLA DEL LISTBOX - IN BASE ALLA LINGUA DELL'INTERFACCIA"
    ''' <summary>
    ''' Messages are timestamped once here, so the list box line and the log line carry the same
    ''' text.
    ''' </summary>
    Public Sub SCRIVI_NEL_MONITOR(ByVal Messaggio_A As String, _
                                  Optional ByVal Messaggio_B As String = "")
        'Questo codice serve per far cancellare automaticamente il contenuto della listbox se ha imbbotito oltre
        'il numero di 32000;
        If ListBox1.Items.Count > 32000 Then ListBox1.Items.Clear()

        Dim Messaggio As String = ""

        ' With no second part the line is "<now> | A"; for example, A = "Start" and B = "disk
        ' full" gives "<now> | Start : disk full".
        If Messaggio_B = "" Then
            Messaggio = Now & " | " & Messaggio_A
        Else
            Messaggio = Now & " | " & Messaggio_A & " : " & Messaggio_B
        End If

        'Scrive nel ListBox
        ListBox1.Items.Add(Messaggio)
        ListBox1.SelectionMode = SelectionMode.One
        ' Selecting the newest entry scrolls the list so the latest message is always visible;
        ' single selection lets only that one row be highlighted.
        ListBox1.SelectedIndex = ListBox1.Items.Count - 1

        'Scrive nel file di log.
        SCRIVI_NEL_LOG(Messaggio)

    End Sub
#End Region

#Region "FUNZIONE RIPRODUTTORE FILE WAV"
    ''' <summary>
    ''' Background mode returns at once without waiting for the sound to end. Values outside 1 to 21
    ''' match no case and play nothing.
    ''' </summary>
    Public Sub SUONA_WAV(ByVal FileSound As Byte)
        'Se nel portale il suono è attivato procedere:
        If OPZ_Suono_ONOFF = 1 Then
            Select Case FileSound
                Case 1 : My.Computer.Audio.Play(My.Resources.sound_01, AudioPlayMode.Background)
                Case 2 : My.Computer.Audio.Play(My.Resources.sound_02, AudioPlayMode.Background)
                Case 3 : My.Computer.Audio.Play(My.Resources.sound_03, AudioPlayMode.Background)
                Case 4 : My.Computer.Audio.Play(My.Resources.sound_04, AudioPlayMode.Background)
                Case 5 : My.Computer.Audio.Play(My.Resources.sound_05, AudioPlayMode.Background)
                Case 6 : My.Computer.Audio.Play(My.Resources.sound_06, AudioPlayMode.Background)
                Case 7 : My.Computer.Audio.Play(My.Resources.sound_07, AudioPlayMode.Background)
                Case 8 : My.Computer.Audio.Play(My.Resources.sound_08, AudioPlayMode.Background)
                Case 9 : My.Computer.Audio.Play(My.Resources.sound_09, AudioPlayMode.Background)
                Case 10 : My.Computer.Audio.Play(My.Resources.sound_10, AudioPlayMode.Background)
                Case 11 : My.Computer.Audio.Play(My.Resources.sound_11, AudioPlayMode.Background)
                Case 12 : My.Computer.Audio.Play(My.Resources.sound_12, AudioPlayMode.Background)
                Case 13 : My.Computer.Audio.Play(My.Resources.sound_13, AudioPlayMode.Background)
                Case 14 : My.Computer.Audio.Play(My.Resources.sound_14, AudioPlayMode.Background)
                Case 15 : My.Computer.Audio.Play(My.Resources.sound_15, AudioPlayMode.Background)
                Case 16 : My.Computer.Audio.Play(My.Resources.sound_16, AudioPlayMode.Background)
                Case 17 : My.Computer.Audio.Play(My.Resources.sound_17, AudioPlayMode.Background)
                Case 18 : My.Computer.Audio.Play(My.Resources.sound_18, AudioPlayMode.Background)
                Case 19 : My.Computer.Audio.Play(My.Resources.sound_19, AudioPlayMode.Background)
                Case 20 : My.Computer.Audio.Play(My.Resources.sound_20, AudioPlayMode.Background)
                Case 21 : My.Computer.Audio.Play(My.Resources.sound_21, AudioPlayMode.Background)
            End Select
        End If
    End Sub

#End Region

#Region "FUNZIONE PER UNIRE LE ESTENSIONI DEI TIPI COMUNI"
    ''' <summary>
    ''' Rebuilds the list from scratch, so any hand-typed extensions in the shared field are
    ''' replaced by the checked categories.
    ''' </summary>
    Private Sub GESTISCI_ESTENSIONI_COMMON()
        JOB_Estensioni_Personalizzate = ""

        If SF_audio.Checked Then
            ' Each checked group is followed by a comma; with audio and video checked the text
            ' becomes "AUDIO,VIDEO," before the trim below.
            JOB_Estensioni_Personalizzate &= Estensioni_F_AUDIO & ","
        End If
        If SF_video.Checked Then
            JOB_Estensioni_Personalizzate &= Estensioni_F_VIDEO & ","
        End If
        If SF_immagini.Checked Then
            JOB_Estensioni_Personalizzate &= Estensioni_F_IMMAGINI & ","
        End If
        If SF_documenti.Checked Then
            JOB_Estensioni_Personalizzate &= Estensioni_F_DOCUMENTI & ","
        End If
        If SF_compressi.Checked Then
            JOB_Estensioni_Personalizzate &= Estensioni_F_COMPRESSI & ","
        End If
        If SF_temp.Checked Then
            JOB_Estensioni_Personalizzate &= Estensioni_F_TEMP & ","
        End If
        If SF_backup.Checked Then
            JOB_Estensioni_Personalizzate &= Estensioni_F_BACKUP & ","
        End If
        If SF_exe_sys.Checked Then
            JOB_Estensioni_Personalizzate &= Estensioni_F_EXE_SYS & ","
        End If
        If SF_cd_dvd.Checked Then
            JOB_Estensioni_Personalizzate &= Estensioni_F_CD_DVD & ","
        End If

        ' Drops the last trailing comma. When nothing is checked the length is 0, the trim is
        ' skipped and TextBox1 ends up empty.
        If Len(JOB_Estensioni_Personalizzate) > 0 Then
            JOB_Estensioni_Personalizzate = Strings.Left(JOB_Estensioni_Personalizzate, Len(JOB_Estensioni_Personalizzate) - 1)
        End If

        TextBox1.Text = JOB_Estensioni_Personalizzate
    End Sub
#End Region

#Region "FUNZIONE PER LEGGERE E INSERIRE LE ESTENSIONI NEL BOX DI TESTO"
    ''' <summary>
    ''' Reads the custom extension list; a missing file is first created holding the encrypted
    ''' default list, so the read below always has a file to open.
    ''' </summary>
    Private Sub LOAD_ESTENSIONI_PERSONALIZZATE()
        Try
            'Controlla se esiste già un file per poterlo caricare.
            If File.Exists(Est_Per_Path) = False Then
                ' File number 1 is shared with the save routine; it must be closed before either
                ' routine opens it again.
                FileOpen(1, Est_Per_Path, OpenMode.Output)
                Print(1, ZallaTia.ZallaTia_STRING_CRIPTA_1_0("bmp,iso,avi,pdf,txt", Codice_Est_Per))
                FileClose(1)
            End If

            FileOpen(1, Est_Per_Path, OpenMode.Input)
            ' LineInput reads up to the first line break or the end of the file; the save
            ' routine's Print writes no line break, so this is the whole stored text.
            Dim Riga_A As String = LineInput(1)

            JOB_Estensioni_Personalizzate = ZallaTia.ZallaTia_STRING_DECRIPTA_1_0(Riga_A, Codice_Est_Per)
            FileClose(1)

        Catch ex As Exception
            ' A failed read leaves file number 1 open, which would stop every later load and save.
            FileClose(1)
            ' TargetSite names the method that threw and becomes the label part of the monitor
            ' line, with the exception text after the colon.
            Dim Messaggio_A As String = ex.TargetSite.ToString
            Dim Messaggio_B As String = ex.Message()

            ' The dialog appears only when OPZ_Mostra_MSG is 1, but the error is always written to
            ' the monitor and the log.
            If OPZ_Mostra_MSG = 1 Then MessageBox.Show(Messaggio_B, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
            SCRIVI_NEL_MONITOR(Messaggio_A, Messaggio_B)
        End Try

        ' Also covers the failure path and a file that decrypts to an empty string, so the field
        ' never stays empty after loading.
        If JOB_Estensioni_Personalizzate = "" Then
            JOB_Estensioni_Personalizzate = "bmp,iso,avi,pdf,txt"
        End If
    End Sub

#End Region


#Region "FUNZIONE PER SALVARE LE ESTENSIONI NEL FILE DI CONFIGURAZIONE"
    ''' <summary>
    ''' Returns True only after the encrypted line has been written and the file closed; any
    ''' exception is reported and returns False.
    ''' </summary>
    Private Function SALVA_ESTENSIONI_PERSONALIZZATE() As Boolean
        Try
            'Controlla se esiste già un file per poterlo caricare.
            If File.Exists(Est_Per_Path) = False Then
                FileOpen(1, Est_Per_Path, OpenMode.Output)
                Print(1, ZallaTia.ZallaTia_STRING_CRIPTA_1_0("bmp,iso,avi,pdf,txt", Codice_Est_Per))
                FileClose(1)
            End If

            ' Output mode truncates the file, so after this write it holds only the current list.
            FileOpen(1, Est_Per_Path, OpenMode.Output)
            Dim Riga_A As String = ZallaTia.ZallaTia_STRING_CRIPTA_1_0(JOB_Estensioni_Personalizzate, Codice_Est_Per)

            Print(1, Riga_A)
            FileClose(1)
            SALVA_ESTENSIONI_PERSONALIZZATE = True
        Catch ex As Exception
            Dim Messaggio_A As String = ex.TargetSite.ToString
            Dim Messaggio_B As String = ex.Message()

            If OPZ_Mostra_MSG = 1 Then MessageBox.Show(Messaggio_B, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
            SCRIVI_NEL_MONITOR(Messaggio_A, Messaggio_B)
            SALVA_ESTENSIONI_PERSONALIZZATE = False
        End Try
    End Function

#End Region

End Class
