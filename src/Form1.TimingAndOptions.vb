' Lets the user pick and launch an executable, choose when a job runs, set interval units and
' options, manage the log file, and start or stop the scheduled job. The schedule lives in shared
' fields: JOB_Timer_Modalita selects the mode ("2" daily at a time, "4" at a date and time, "8"
' every interval), JOB_Timer_Unita_di_Misura_Tempo selects the unit ("2" minutes, "4" hours, "8"
' days), and JOB_Timer_Orario, JOB_Timer_Data and the two JOB_Timer_Quantita fields hold the
' values. Each control handler updates these fields and then rewrites the monitor text through
' MESSAGGIO_SETTORE_TEMPO. Starting goes from BTN_avvia through STARTER to START_ALL_TIMERs. After
' that, each Timer_Window_Status tick refreshes the countdown and calls COMANDANTE_CHE_QUEVARA
' when the job is due, and STOP_ALL_TIMERs undoes all of it.
Imports System.IO
Imports System.Management
Imports System.Management.ManagementObject
Imports System.Xml.XPath
Imports System.Security.Cryptography

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " BOTTONI WEB O PROGRAMMA "

    ''' <summary>
    ''' Stores the chosen path in both EXE_TextBox and JOB_File_Da_Eseguire and logs it to the
    ''' monitor under the Esegui_RadioButton caption; cancelling the dialog leaves both unchanged
    ''' and plays no confirmation sound.
    ''' </summary>
    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        If Donkey_for_Sound_at_Start = True Then SUONA_WAV(Suono_Button)
        OpenFileDialog1.InitialDirectory = 0
        ' Cleared so the dialog does not open with the previously chosen file already filled in.
        OpenFileDialog1.FileName = ""
        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            EXE_TextBox.Text = OpenFileDialog1.FileName
            JOB_File_Da_Eseguire = EXE_TextBox.Text
            SCRIVI_NEL_MONITOR(Esegui_RadioButton.Text, EXE_TextBox.Text)
            If Donkey_for_Sound_at_Start = True Then SUONA_WAV(14)
        End If
    End Sub

    ''' <summary>
    ''' Runs whatever EXE_TextBox currently holds through Process.Start, which can be a path typed
    ''' by hand rather than chosen in the dialog. The form is minimized only if the start succeeds,
    ''' because an exception skips straight to the Catch.
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        If Donkey_for_Sound_at_Start = True Then SUONA_WAV(Suono_Button)
        Try
            System.Diagnostics.Process.Start(EXE_TextBox.Text)
            Me.WindowState = FormWindowState.Minimized
        Catch ex As Exception
            Dim ErrorSource As String = ex.TargetSite.ToString()
            Dim ErrorMessage As String = ex.Message
            ' The message box depends on OPZ_Mostra_MSG being 1, but the error is written to the
            ' monitor in every case, with the failing method as its source.
            If OPZ_Mostra_MSG = 1 Then MessageBox.Show(ErrorMessage, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
            SCRIVI_NEL_MONITOR(ErrorSource, ErrorMessage)
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Looks up its text in a language-by-message table using OPZ_Linguaggio (0 to 6) as the row
    ''' and the message number as the column. Column 0 is used for the fixed-time modes "2" and "4",
    ''' and column 1 for interval mode "8". For example, mode "8", unit "4" and NumericUpDown1 = 3
    ''' write "The command will run every" with "3 " and the HH_RadioButton caption. An unknown mode
    ''' or unit writes nothing, and a language index outside 0 to 6 throws.
    ''' </summary>
    Private Sub MESSAGGIO_SETTORE_TEMPO()
        Dim QUI As Integer = 0
        ' VB array bounds are inclusive, so this is 7 languages by 2 messages.
        Dim testi(6, 1) As String

        QUI = 0

        testi(0, QUI) = "The command will be executed at"
        testi(1, QUI) = "Il comando verrà eseguito alle ore"
        testi(2, QUI) = "La commande sera exécutée à"
        testi(3, QUI) = "Der Befehl wird in durchgeführt werden"
        testi(4, QUI) = "El comando se ejecutará en"
        testi(5, QUI) = "O comando será executado em"
        testi(6, QUI) = "Команда будет выполнена по адресу"
        QUI += 1

        testi(0, QUI) = "The command will run every"
        testi(1, QUI) = "Il comando verrà eseguito ogni"
        testi(2, QUI) = "La commande se déroulera tous les"
        testi(3, QUI) = "Der Befehl wird ausgeführt alle"
        testi(4, QUI) = "El comando se ejecutará cada"
        testi(5, QUI) = "O comando será executado a cada"
        testi(6, QUI) = "Команда будет работать каждый"

        Select Case JOB_Timer_Modalita
            Case "8"
                Select Case JOB_Timer_Unita_di_Misura_Tempo
                    Case "2"
                        SCRIVI_NEL_MONITOR(testi(OPZ_Linguaggio, 1), NumericUpDown1.Value.ToString & " " & MM_RadioButton.Text)
                    Case "4"
                        SCRIVI_NEL_MONITOR(testi(OPZ_Linguaggio, 1), NumericUpDown1.Value.ToString & " " & HH_RadioButton.Text)
                    Case "8"
                        SCRIVI_NEL_MONITOR(testi(OPZ_Linguaggio, 1), NumericUpDown1.Value.ToString & " " & GG_RadioButton.Text)
                End Select
            Case "2"
                SCRIVI_NEL_MONITOR(testi(OPZ_Linguaggio, 0) & " " & JOB_Timer_Orario & " - " & All_Days_RadioButton.Text, "")
            Case "4"
                SCRIVI_NEL_MONITOR(testi(OPZ_Linguaggio, 0) & " " & JOB_Timer_Orario & " - " & Data_RadioButton.Text & " " & JOB_Timer_Data, "")
        End Select
    End Sub


    ''' <summary>
    ''' Both picker handlers copy the text of both pickers, so time and date stay in step whichever
    ''' one changed; the stored strings follow each picker's display format.
    ''' </summary>
    Private Sub DateTimePicker1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DateTimePicker1.ValueChanged
        If Donkey_for_Sound_at_Start = True Then SUONA_WAV(Suono_Tic)
        JOB_Timer_Orario = DateTimePicker1.Text
        JOB_Timer_Data = DateTimePicker4.Text
        MESSAGGIO_SETTORE_TEMPO()
    End Sub

    Private Sub DateTimePicker4_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DateTimePicker4.ValueChanged
        If Donkey_for_Sound_at_Start = True Then SUONA_WAV(Suono_Button)
        JOB_Timer_Orario = DateTimePicker1.Text
        JOB_Timer_Data = DateTimePicker4.Text
        MESSAGGIO_SETTORE_TEMPO()
    End Sub


#Region " Timer: Giorno e Clock "

    ''' <summary>
    ''' CheckedChanged fires on the button being unchecked as well as on the one being checked. The
    ''' unchecked one only plays the sound, and the newly checked one applies the mode, so a switch
    ''' gives one sound and one state change.
    ''' </summary>
    Private Sub All_Days_RadioButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles All_Days_RadioButton.CheckedChanged
        If Not sender.Checked Then
            If Donkey_for_Sound_at_Start = True Then SUONA_WAV(Suono_RadioButton)
        Else
            JOB_Timer_Modalita = "2" ' SUBROUTINE 2 
            JOB_Timer_Orario = DateTimePicker1.Text
            ' Daily mode needs only the time, so Panel1 and the date picker are disabled and only
            ' the time picker stays usable.
            Panel1.Enabled = False
            DateTimePicker1.Enabled = True
            DateTimePicker4.Enabled = False
            MESSAGGIO_SETTORE_TEMPO()
        End If
    End Sub

    Private Sub Data_RadioButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Data_RadioButton.CheckedChanged
        If Not sender.Checked Then
            If Donkey_for_Sound_at_Start = True Then SUONA_WAV(Suono_RadioButton)
        Else
            ' Date mode uses both pickers, so both values are captured now; that way the tick
            ' handler can parse them even if neither picker is touched again.
            JOB_Timer_Modalita = "4" ' SUBROUTINE 4
            JOB_Timer_Data = DateTimePicker4.Text
            JOB_Timer_Orario = DateTimePicker1.Text
            Panel1.Enabled = False
            DateTimePicker1.Enabled = True
            DateTimePicker4.Enabled = True
            MESSAGGIO_SETTORE_TEMPO()
        End If
    End Sub

#End Region

    Private Sub MonthCalendar1_DateChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DateRangeEventArgs)
        JOB_Timer_Data = DateTimePicker4.Text
        MsgBox(JOB_Timer_Data)
    End Sub

#Region " Log File "

    ''' <summary>
    ''' Comando 0 opens the file at Log_Path with its associated program, Comando 1 deletes it after
    ''' a Yes/No confirmation, and any other value only plays the sound. The text table holds the
    ''' error prefix in column 0, the dialog title in column 1, the deletion notice in column 2 and
    ''' the confirmation question in column 3. Any failure restores the window, then logs the error
    ''' and shows it, whatever OPZ_Mostra_MSG is set to.
    ''' </summary>
    Public Sub LOG_MANAGEMENT(Optional ByVal Comando As Byte = 0)
        Dim QUI As Byte = 0
        ' 7 languages by 4 messages, both bounds inclusive.
        Dim testi(6, 3) As String

        QUI = 0
        testi(0, QUI) = "Error Message: "
        testi(1, QUI) = "Messaggio di errore: "
        testi(2, QUI) = "Message d'erreur: "
        testi(3, QUI) = "Fehlermeldung: "
        testi(4, QUI) = "Mensaje de error: "
        testi(5, QUI) = "Mensagem de erro: "
        testi(6, QUI) = "Сообщение об ошибке: "

        QUI = 1
        testi(0, QUI) = "LOG file management. "
        testi(1, QUI) = "Gestione del file LOG. "
        testi(2, QUI) = "Gestion du fichier journal. "
        testi(3, QUI) = "LOG-Datei-Management. "
        testi(4, QUI) = "Administración de archivos de registro. "
        testi(5, QUI) = "Gerenciamento de arquivos LOG. "
        testi(6, QUI) = "Управление файлами журнала. "


        QUI = 2
        testi(0, QUI) = "The Log File has been deleted."
        testi(1, QUI) = "Log File eliminato."
        testi(2, QUI) = "Le fichier journal a été supprimé."
        testi(3, QUI) = "Die Log-Datei wurde gelöscht."
        testi(4, QUI) = "El archivo de registro ha sido eliminado."
        testi(5, QUI) = "O arquivo de Log foi excluído."
        testi(6, QUI) = "Файл журнала был удален."

        QUI = 3
        testi(0, QUI) = "Confirm LOG file deletion ?"
        testi(1, QUI) = "Confermi l'eliminazione del file LOG?"
        testi(2, QUI) = "Confirmer la suppression du fichier LOG ?"
        testi(3, QUI) = "Bestätigen Protokoll löschen von Dateien?"
        testi(4, QUI) = "¿Confirmar eliminación de archivo LOG?"
        testi(5, QUI) = "Confirmar exclusão de arquivo LOG?"
        testi(6, QUI) = "Подтвердите удаление файла журнала?"

        Try

            If Donkey_for_Sound_at_Start = True Then SUONA_WAV(Suono_Button)

            If Comando = 0 Then
                ' Minimizing before Process.Start means a failed start is undone by the Catch,
                ' which sets the window back to Normal.
                Me.WindowState = FormWindowState.Minimized
                System.Diagnostics.Process.Start(Log_Path)
            End If


            If Comando = 1 Then
                ' Answering No leaves the file untouched and shows nothing further.
                If MessageBox.Show(testi(OPZ_Linguaggio, 3), testi(OPZ_Linguaggio, 1), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                    Kill(Log_Path)
                    MessageBox.Show(testi(OPZ_Linguaggio, 2), testi(OPZ_Linguaggio, 1), MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End If

        Catch ex As Exception
            Me.WindowState = FormWindowState.Normal
            SCRIVI_NEL_MONITOR(testi(OPZ_Linguaggio, 1) & testi(OPZ_Linguaggio, 0) & ex.Message, "")
            MessageBox.Show(testi(OPZ_Linguaggio, 0) & ex.Message, testi(OPZ_Linguaggio, 1), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        LOG_MANAGEMENT(0)
    End Sub

#End Region

    ''' <summary>
    ''' Interval mode enables Panel1 and disables both pickers, but JOB_Timer_Orario is still
    ''' refreshed from the time picker.
    ''' </summary>
    Private Sub Timer_RadioButton_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer_RadioButton.CheckedChanged
        If Not sender.Checked Then
            If Donkey_for_Sound_at_Start = True Then SUONA_WAV(Suono_RadioButton)
        Else
            Panel1.Enabled = True
            DateTimePicker1.Enabled = False
            DateTimePicker4.Enabled = False
            JOB_Timer_Modalita = "8" ' SUBROUTINE 8
            JOB_Timer_Orario = DateTimePicker1.Text
            MESSAGGIO_SETTORE_TEMPO()
        End If
    End Sub

#Region " DATO INIZIALE "

    ''' <summary>
    ''' Keeps the raw value in JOB_Timer_Quantita_di_Tempo_for_NU, which STARTER turns into seconds,
    ''' and a TimeSpan text for display. For example, 90 with minutes checked gives 5400 seconds and
    ''' "01:30:00", and 2 with days checked gives 172800 seconds and "2.00:00:00". The seconds
    ''' argument is an Integer, so a product above Integer.MaxValue (just over 24855 days) throws
    ''' when it is converted. If no unit button is checked, the stored text is left as it was.
    ''' </summary>
    Private Sub NumericUpDown1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown1.ValueChanged
        Dim tempo As System.TimeSpan

        If Donkey_for_Sound_at_Start = True Then SUONA_WAV(Suono_Tic)

        Donkey_for_NumericUpDown1 = True
        JOB_Timer_Quantita_di_Tempo_for_NU = sender.value

        If MM_RadioButton.Checked = True Then
            ' TimeSpan normalizes seconds above 59 into minutes, hours and days, so only the
            ' seconds argument is needed.
            tempo = New System.TimeSpan(0, 0, sender.Value * 60)
            JOB_Timer_Quantita_di_Tempo = tempo.ToString()
            Label11.Text = JOB_Timer_Quantita_di_Tempo
        End If

        If HH_RadioButton.Checked = True Then
            tempo = New System.TimeSpan(0, 0, sender.Value * 60 * 60)
            JOB_Timer_Quantita_di_Tempo = tempo.ToString()
            Label11.Text = JOB_Timer_Quantita_di_Tempo
        End If

        If GG_RadioButton.Checked = True Then
            tempo = New System.TimeSpan(0, 0, sender.Value * 60 * 60 * 24)
            JOB_Timer_Quantita_di_Tempo = tempo.ToString()
            Label11.Text = JOB_Timer_Quantita_di_Tempo
        End If

        Label11.Refresh()
        MESSAGGIO_SETTORE_TEMPO()
    End Sub

#End Region

#Region "Attiva Sniffing Transazioni "

    ''' <summary>
    ''' process_number is the checkbox caption up to and including its first colon, so "3: Sniffer"
    ''' gives "3:". A caption with no colon makes InStr return 0, and Left then gives an empty
    ''' string.
    ''' </summary>
    Private Sub Sniffer_CheckBox_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Sniffer_CheckBox.CheckedChanged
        If Donkey_for_Sound_at_Start = True Then SUONA_WAV(Suono_CheckBox)
        Dim mytesto As String = sender.text
        Dim process_number As String = Microsoft.VisualBasic.Left(mytesto, InStr(mytesto, ":"))

        If sender.Checked Then
            ' JOB_Sniffer holds the marker "|+|" when the checkbox is on and "|-|" when it is off,
            ' and the same string is logged to the monitor.
            JOB_Sniffer = "|+| SNIFFER"
            SCRIVI_NEL_MONITOR(process_number, JOB_Sniffer)
        Else
            JOB_Sniffer = "|-| SNIFFER"
            SCRIVI_NEL_MONITOR(process_number, JOB_Sniffer)
        End If
    End Sub

#End Region

#Region " AZIONE "

    ''' <summary>
    ''' The three unit handlers set the unit code and recompute the same display text as
    ''' NumericUpDown1_ValueChanged from the current spinner value. For example, hours with 3 gives
    ''' 10800 seconds and "03:00:00".
    ''' </summary>
    Private Sub MM_RadioButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MM_RadioButton.CheckedChanged
        If Not sender.Checked Then
            If Donkey_for_Sound_at_Start = True Then SUONA_WAV(Suono_RadioButton)
        Else
            JOB_Timer_Orario = DateTimePicker1.Text
            JOB_Timer_Unita_di_Misura_Tempo = "2"
            Dim tempo As System.TimeSpan = New System.TimeSpan(0, 0, NumericUpDown1.Value * 60)
            JOB_Timer_Quantita_di_Tempo = tempo.ToString()
            Label11.Text = JOB_Timer_Quantita_di_Tempo
            MESSAGGIO_SETTORE_TEMPO()
        End If
    End Sub

    Private Sub HH_RadioButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HH_RadioButton.CheckedChanged
        If Not sender.Checked Then
            If Donkey_for_Sound_at_Start = True Then SUONA_WAV(Suono_RadioButton)
        Else
            JOB_Timer_Orario = DateTimePicker1.Text
            JOB_Timer_Unita_di_Misura_Tempo = "4"
            Dim tempo As System.TimeSpan = New System.TimeSpan(0, 0, NumericUpDown1.Value * 60 * 60)
            JOB_Timer_Quantita_di_Tempo = tempo.ToString()
            Label11.Text = JOB_Timer_Quantita_di_Tempo
            MESSAGGIO_SETTORE_TEMPO()
        End If

    End Sub

    Private Sub GG_RadioButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GG_RadioButton.CheckedChanged
        If Not sender.Checked Then
            If Donkey_for_Sound_at_Start = True Then SUONA_WAV(Suono_RadioButton)
        Else
            JOB_Timer_Orario = DateTimePicker1.Text
            JOB_Timer_Unita_di_Misura_Tempo = "8"
            Dim tempo As System.TimeSpan = New System.TimeSpan(0, 0, NumericUpDown1.Value * 60 * 60 * 24)
            JOB_Timer_Quantita_di_Tempo = tempo.ToString()
            Label11.Text = JOB_Timer_Quantita_di_Tempo
            MESSAGGIO_SETTORE_TEMPO()
        End If

    End Sub

#End Region

#Region " BOTTONE: LOG FILES "

    ''' <summary>
    ''' Passing 1 takes the delete-with-confirmation path of LOG_MANAGEMENT.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        If Donkey_for_Sound_at_Start = True Then SUONA_WAV(Suono_Button)
        LOG_MANAGEMENT(1)
    End Sub

#End Region

#Region " MENU DI OPZIONI "

    ''' <summary>
    ''' Each option handler maps the menu item's Checked state to 1 or 0 in its OPZ_ field and saves
    ''' straight away through OPZIONI_SALVA, so a change persists without any separate save step.
    ''' </summary>
    Private Sub MP_Opzioni_Sovrascrivi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MP_Opzioni_Sovrascrivi.Click
        If sender.Checked Then
            OPZ_Sovrascrittura = 1
        Else
            OPZ_Sovrascrittura = 0
        End If
        OPZIONI_SALVA()
    End Sub

    Private Sub MP_Opzioni_Suono_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MP_Opzioni_Suono.Click
        If sender.Checked Then
            OPZ_Suono_ONOFF = 1
        Else
            OPZ_Suono_ONOFF = 0
        End If
        OPZIONI_SALVA()
    End Sub

    Private Sub AutoCancellaLOGToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MP_Opzioni_AutoKill_LOG.Click
        If sender.Checked Then
            OPZ_AutoKill_LOG_file = 1
        Else
            OPZ_AutoKill_LOG_file = 0
        End If
        OPZIONI_SALVA()
    End Sub

    Private Sub MP_Opzioni_Mostra_MSG_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MP_Opzioni_Mostra_MSG.Click
        If sender.Checked Then
            OPZ_Mostra_MSG = 1
        Else
            OPZ_Mostra_MSG = 0
        End If
        OPZIONI_SALVA()
    End Sub

    ''' <summary>
    ''' Before saving, it calls ZallaTia_REG_EXE_ADDSTART with the product name and executable path
    ''' when the option turns on, or ZallaTia_REG_EXE_REMOVESTART with the product name when it
    ''' turns off.
    ''' </summary>
    Private Sub MP_Opzioni_Autostart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MP_Opzioni_Autostart.Click
        If sender.Checked Then
            OPZ_AutoStart_Windows = 1
        Else
            OPZ_AutoStart_Windows = 0
        End If
        If OPZ_AutoStart_Windows = 1 Then
            ZallaTia_REG_EXE_ADDSTART(Application.ProductName, Application.ExecutablePath)
        Else
            ZallaTia_REG_EXE_REMOVESTART(Application.ProductName)
        End If
        OPZIONI_SALVA()
    End Sub

    Private Sub MP_Opzioni_Icona_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MP_Opzioni_AutoTray.Click
        If sender.Checked Then
            OPZ_AutoTray = 1
        Else
            OPZ_AutoTray = 0
        End If
        OPZIONI_SALVA()
    End Sub

    Private Sub ProcessaSottocartelleToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MP_Opzioni_Sottocartelle.Click
        If sender.Checked Then
            OPZ_Sotto_Cartelle = 1
        Else
            OPZ_Sotto_Cartelle = 0
        End If
        OPZIONI_SALVA()
    End Sub

#End Region

#Region " BOTTONE: FERMA JOB "

    ''' <summary>
    ''' Clearing PROCESS_JOB_STATUS also makes any Timer_Window_Status tick that is still queued
    ''' stop that timer.
    ''' </summary>
    Private Sub BTN_ferma_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_ferma.Click

        If Donkey_for_Sound_at_Start = True Then SUONA_WAV(Suono_Terminator)

        PROCESS_JOB_STATUS = 0
        STOP_ALL_TIMERs()
    End Sub

#End Region

#Region " BOTTONE: AVVIO JOB "

    Private Sub BTN_avvia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_avvia.Click
        If Donkey_for_Sound_at_Start = True Then SUONA_WAV(Suono_Starter)
        STARTER()
    End Sub

    ''' <summary>
    ''' The order matters. Stopping first resets both timers, the status is set, and the job is
    ''' saved with SALVA_JOB. The interval is then converted to seconds from the unit code; for
    ''' example, unit "4" with a spinner value of 2 gives 7200. An unrecognised unit leaves my_time
    ''' at 0, and that 0 is still passed to START_ALL_TIMERs. Fixed-time modes also pass the
    ''' interval seconds, but their ticks do not use them.
    ''' </summary>
    Private Sub STARTER()
        Dim my_time As Long = 0
        STOP_ALL_TIMERs() ' * important: if you remove this, New recalculation (ex "timer every") do not works!
        PROCESS_JOB_STATUS = 1

        SALVA_JOB("")

        Select Case JOB_Timer_Unita_di_Misura_Tempo
            Case "2"
                my_time = JOB_Timer_Quantita_di_Tempo_for_NU * 60 ' convert to Seconds

            Case "4"
                my_time = JOB_Timer_Quantita_di_Tempo_for_NU * 60 * 60 ' convert to Seconds

            Case "8"
                my_time = JOB_Timer_Quantita_di_Tempo_for_NU * 60 * 60 * 24 ' convert to Seconds

        End Select

        START_ALL_TIMERs(my_time)
    End Sub

#End Region

#Region " BOTTONNI SU: EXE "

    Private Sub BTN_salva_in_default_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_salva_in_default.Click
        If Donkey_for_Sound_at_Start = True Then SUONA_WAV(Suono_Button)
        SALVA_JOB("")
    End Sub


    ''' <summary>
    ''' Clears all nine SF_ category checkboxes; Button10 below sets the same nine.
    ''' </summary>
    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        If Donkey_for_Sound_at_Start = True Then SUONA_WAV(Suono_Button)
        SF_audio.Checked = False
        SF_video.Checked = False
        SF_immagini.Checked = False
        SF_documenti.Checked = False
        SF_compressi.Checked = False
        SF_temp.Checked = False
        SF_backup.Checked = False
        SF_exe_sys.Checked = False
        SF_cd_dvd.Checked = False
    End Sub

    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        If Donkey_for_Sound_at_Start = True Then SUONA_WAV(Suono_Button)
        SF_audio.Checked = True
        SF_video.Checked = True
        SF_immagini.Checked = True
        SF_documenti.Checked = True
        SF_compressi.Checked = True
        SF_temp.Checked = True
        SF_backup.Checked = True
        SF_exe_sys.Checked = True
        SF_cd_dvd.Checked = True
    End Sub

    Private Sub MP_Opzioni_Default_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MP_Opzioni_Default.Click
        OPZIONI_DEFAULT()
    End Sub

#End Region

#Region " window status active process (TIMER) "
    '-----------------------------------------------------------------------------------------------------------------------
    ' window status active process (TIMER)
    '-----------------------------------------------------------------------------------------------------------------------
    Private Sub Timer_Window_Status_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_Window_Status.Tick
        ' Lets pending UI messages run during the tick. When the job has been stopped, the timer
        ' is halted, but the rest of this tick still runs once.
        Application.DoEvents()
        If PROCESS_JOB_STATUS = 0 Then Timer_Window_Status.Stop()

        ' Alternates between images 3 and 2 on every tick, which makes the status icon blink while
        ' a job is active.
        If BULLET_STATUS = True Then
            DownBar_Status_ico.Image = ImageList1.Images.Item(3)
            BULLET_STATUS = False
        Else
            DownBar_Status_ico.Image = ImageList1.Images.Item(2)
            BULLET_STATUS = True
        End If

        ' The job fires only if a tick lands in the exact second that matches the set time. For
        ' example, with the time set to 08:00:00 and the clock at 07:59:30, the countdown shows
        ' "00:00:30".
        If JOB_Timer_Modalita = "2" Then ' JOB_Timer_Orario

            Dim time_to_work_1 As String = JOB_Timer_Orario
            ' The time of day to the second and the set time, both read in the current culture's
            ' format, so a 12-hour clock with its AM/PM marker works as well.
            Dim Ora_Attuale As System.TimeSpan = CDate(Now.ToLongTimeString).TimeOfDay
            Dim Ora_Impostata As System.TimeSpan = CDate(time_to_work_1).TimeOfDay

            If Ora_Attuale = Ora_Impostata Then
                DownBar_PA_time.Text = "-:-:-"
                ' Stopping the sender keeps a second tick within the same second from running the
                ' job twice. Afterwards the branch below still runs and overwrites the "-:-:-"
                ' text.
                sender.stop()
                COMANDANTE_CHE_QUEVARA()
            End If

            If Ora_Attuale < Ora_Impostata Then
                Dim diff As System.TimeSpan = Ora_Impostata.Subtract(Ora_Attuale)
                DownBar_PA_time.Text = diff.ToString()
            Else
                ' Once the set time has passed, the countdown is the set time plus 23:59:59 minus
                ' now. For example, a set time of 08:00:00 at 09:00:00 gives 22:59:59.
                Dim x1 As System.TimeSpan = New System.TimeSpan(23, 59, 59)
                Dim x2 As System.TimeSpan = Ora_Impostata.Add(x1)
                Dim x3 As System.TimeSpan = x2.Subtract(Ora_Attuale)
                DownBar_PA_time.Text = x3.ToString()
            End If
        End If

        If JOB_Timer_Modalita = "4" Then ' Date_Picker - JOB_Timer_Data

            Dim time_to_work_1 As System.DateTime = Now
            Dim DIFF_LOL As Long = 0
            ' The date and time texts are joined and parsed with CDate in the current culture, so
            ' they must be in a format that culture reads.
            Dim due_date As Date = CDate(JOB_Timer_Data & " " & JOB_Timer_Orario)

            DIFF_LOL = Val(DateDiff(DateInterval.Second, time_to_work_1, due_date)) 'in secondi

            Dim x3 As System.TimeSpan = New System.TimeSpan(0, 0, DIFF_LOL)
            ' A negative difference means the due moment has passed, so the placeholder is shown
            ' instead of a negative span.
            If DIFF_LOL >= 0 Then
                DownBar_PA_time.Text = x3.ToString()
            Else
                DownBar_PA_time.Text = "-:-:-"
            End If

            ' DateDiff truncates, so the difference is 0 in the second before the due time and in
            ' the due second itself. The job runs only on a tick in the due second; the timer
            ' is not stopped here, so ticks continue afterwards.
            If DIFF_LOL = 0 And time_to_work_1 >= due_date Then COMANDANTE_CHE_QUEVARA()
        End If

        If JOB_Timer_Modalita = "8" Then ' subroutine-8 volume_time
            DownBar_PA_time.Text = ZallaTia_Status_TIME_TIMER_data
            ' The interval countdown is driven by ZallaTia_TIME_TIMER. This tick only reads its
            ' status and runs the job when ZallaTia_Status_TIME_TIMER_now is 0.
            If ZallaTia_Status_TIME_TIMER_now = 0 Then COMANDANTE_CHE_QUEVARA()
        End If


    End Sub

#End Region

#Region " STOPPER e ENABLE (TIMER) "

    ''' <summary>
    ''' ZallaTia_TIME_TIMER is called with 0 and False, and the status timer is stopped. The four
    ''' settings groups and the start button are unlocked again, so the schedule can be edited only
    ''' while no job is running.
    ''' </summary>
    Private Sub STOP_ALL_TIMERs()
        ZallaTia_TIME_TIMER(0, False)
        Timer_Window_Status.Stop()
        GroupBox1.Enabled = True
        GroupBox2.Enabled = True
        GroupBox3.Enabled = True
        GroupBox4.Enabled = True
        BTN_avvia.Enabled = True
        BTN_ferma.Enabled = False
        PROCESS_JOB_STATUS = 0
    End Sub

    ''' <summary>
    ''' Locks the settings groups so the schedule cannot change mid-run. The status timer starts
    ''' before ZallaTia_TIME_TIMER receives the seconds, and the status is set to 1 last.
    ''' </summary>
    Private Sub START_ALL_TIMERs(ByVal Secondi As Long)
        GroupBox1.Enabled = False
        GroupBox2.Enabled = False
        GroupBox3.Enabled = False
        GroupBox4.Enabled = False
        BTN_avvia.Enabled = False
        BTN_ferma.Enabled = True
        Timer_Window_Status.Start()
        ZallaTia_TIME_TIMER(Secondi, True)
        PROCESS_JOB_STATUS = 1
    End Sub

#End Region

End Class
