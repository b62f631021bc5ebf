' Partial code of Form1 that runs one file command at a time and drives the progress display,
' buttons, menus and tray icon. The dispatcher reads the shared code JOB_Comando_Da_Eseguire ("2",
' "4", "8" or "16") and acts on entry N_File of the origin and destination lists, using ZallaTia
' members for copy and move. The timer tick polls the ZallaTia status of the running copy or move,
' feeds it to the partial progress routine and shows a transfer rate. Menu handlers save and load
' job files through dialogs, open secondary forms, hide and restore the window via the tray, and
' open web pages after confirmation, with user messages picked from seven-row tables by
' OPZ_Linguaggio. Closing the form goes through ESCI_DA_MOVEBOT unless USCITA_CONFERMATA is
' already set.
Imports System.IO
Imports System.Runtime.InteropServices
Imports System.ComponentModel
Imports System.Security.Permissions
Imports System.Management 'Manager framework
Imports System.Threading

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    '####### DISPATCHER
    Private Sub Eseguo_Comandi_Che_Guevara(ByVal Comando As String, ByVal N_File As Long)
        ' Overwrite is on for any OPZ_Sovrascrittura value other than 0.
        Dim TMP_Con_Sovrascrittura As Boolean = True

        If OPZ_Sovrascrittura = 0 Then
            TMP_Con_Sovrascrittura = False
        End If

        ' The branch comes from the shared field JOB_Comando_Da_Eseguire, not from the Comando
        ' argument; the codes are the strings "2", "4", "8" and "16", and any other value does
        ' nothing.
        Select Case JOB_Comando_Da_Eseguire

            Case "2" 'COPIA
                ' The existence test is on PROCESS_Current_File, while the operation uses the
                ' N_File entries of the origin and destination lists; if the tested file is
                ' missing, the case silently does nothing.
                If System.IO.File.Exists(PROCESS_Current_File) = True Then 'Controllo se il file esiste o meno
                    ZallaTia.ZallaTia_FILE_COPIA(PROCESS_Lista_Totale_File_Origine(N_File), PROCESS_Lista_Totale_File_Destinazione(N_File), TMP_Con_Sovrascrittura, 1, True)
                End If

            Case "4" 'TAGLIA
                If System.IO.File.Exists(PROCESS_Current_File) = True Then 'Controllo se il file esiste o meno
                    ' Move takes the same origin and destination pair as copy and differs only in
                    ' the final argument, False instead of True.
                    ZallaTia.ZallaTia_FILE_TAGLIA(PROCESS_Lista_Totale_File_Origine(N_File), PROCESS_Lista_Totale_File_Destinazione(N_File), TMP_Con_Sovrascrittura, 1, False)
                End If

            Case "8" 'CANCELLA
                If System.IO.File.Exists(PROCESS_Current_File) = True Then 'Controllo se il file esiste o meno
                    ' Code 8 sends the file to the recycle bin and shows only error dialogs, so
                    ' the file can still be restored.
                    My.Computer.FileSystem.DeleteFile(PROCESS_Lista_Totale_File_Origine(N_File), FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.SendToRecycleBin)
                End If

            Case "16" 'ELIMINA
                If System.IO.File.Exists(PROCESS_Current_File) = True Then 'Controllo se il file esiste o meno
                    ' Code 16 removes the file permanently with Kill, bypassing the recycle bin;
                    ' that is the only difference from code 8.
                    Kill(PROCESS_Lista_Totale_File_Origine(N_File))
                End If

        End Select
    End Sub


    '####### GESTIONE PROGRESS BAR
    Private Sub Gestisci_ProgressBar_Parziale(ByVal Numeratore As Single, Optional Denominatore As Single = 1)
        ' Not (x > 0) catches zero, negative values and NaN alike, so the bar is reset to 0
        ' instead of dividing by zero.
        If Not (Denominatore > 0) Then
            ProgressBar_parziale.Value = 0
            Label_Progress_parziale.Text = Format(0, "0.0%")
            Exit Sub
        End If

        If Numeratore < 0 Then Numeratore = 0
        ' Example: Numeratore 0.5 with Denominatore 1 gives 50, so the bar shows 50 and the label
        ' "50.0%"; 1.2 would give 120, which is clamped to 100.
        Dim Percentuale As Single = (100 * Numeratore) / Denominatore
        If Percentuale > 100 Then Percentuale = 100

        ' The Single is converted to the bar's Integer Value by rounding; the clamps above keep it
        ' within 0 to 100, which the bar's range must accept.
        ProgressBar_parziale.Value = Percentuale
        Label_Progress_parziale.Text = Format(Percentuale / 100, "0.0%")
    End Sub

    ''' <summary>
    ''' Same logic as the partial routine, but it drives the total bar and label; keep the two in
    ''' step when changing either.
    ''' </summary>
    Private Sub Gestisci_ProgressBar_Totale(ByVal Numeratore As Single, Optional Denominatore As Single = 1)
        If Not (Denominatore > 0) Then
            ProgressBar_totale.Value = 0
            Label_Progress_totale.Text = Format(0, "0.0%")
            Exit Sub
        End If

        If Numeratore < 0 Then Numeratore = 0
        Dim Percentuale As Single = (100 * Numeratore) / Denominatore
        If Percentuale > 100 Then Percentuale = 100

        ProgressBar_totale.Value = Percentuale
        Label_Progress_totale.Text = Format(Percentuale / 100, "0.0%")
    End Sub

    '####### START BUTTON
    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        ' The picker is set by parsing this text, so the result depends on the picker's format
        ' accepting a time string.
        DateTimePicker1.Text = "10:00:00"
        If Donkey_for_Sound_at_Start = True Then SUONA_WAV(Suono_Tic)
    End Sub

    '####### TIMER
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick

        'CONTATORE + PROGRESS BARS
        DownBar_TT_time.Text = New TimeSpan(0, 0, Tmp_Cnt_Totale).ToString
        ' The elapsed time above is built from Tmp_Cnt_Totale before this tick's increment, so the
        ' first tick shows 00:00:00. Tmp_Cnt_Parziale grows by 100 per tick, so the rate formula
        ' below can use a 0–100 status directly.
        Tmp_Cnt_Parziale += 100
        Tmp_Cnt_Totale += 1

        If JOB_Comando_Da_Eseguire = "2" Then
            ' The ZallaTia status is treated as a 0–100 figure: 40 becomes 0.4 here and shows as
            ' 40.0%.
            Gestisci_ProgressBar_Parziale(ZallaTia.ZallaTia_Status_FILE_COPIA / 100, 1)
            If System.IO.File.Exists(PROCESS_Current_File) = True Then 'Controllo se il file esiste o meno
                Dim lngLen As Long = FileLen(PROCESS_Current_File)
                ' Status times file length over Tmp_Cnt_Parziale equals bytes done per tick.
                ' Example: status 50, a 1,000,000-byte file and Tmp_Cnt_Parziale 500 (five ticks)
                ' give 50,000,000 / 500 = 100,000 bytes, labelled "/S".
                Label9.Text = ZallaTia.ZallaTia_BYTE_Converter((ZallaTia.ZallaTia_Status_FILE_COPIA * lngLen) / Tmp_Cnt_Parziale, 1) & "/S"
            Else
                ' This is logged on every tick for as long as the file stays missing, so it can
                ' repeat many times.
                SCRIVI_NEL_MONITOR("File Inesistente", PROCESS_Current_File)
            End If
        End If

        ' Same as the copy branch, but it reads the move status.
        If JOB_Comando_Da_Eseguire = "4" Then
            Gestisci_ProgressBar_Parziale(ZallaTia.ZallaTia_Status_FILE_TAGLIA / 100, 1)
            If System.IO.File.Exists(PROCESS_Current_File) = True Then 'Controllo se il file esiste o meno
                Dim lngLen As Long = FileLen(PROCESS_Current_File)
                Label9.Text = ZallaTia.ZallaTia_BYTE_Converter((ZallaTia.ZallaTia_Status_FILE_TAGLIA * lngLen) / Tmp_Cnt_Parziale, 1) & "/S"
            Else
                SCRIVI_NEL_MONITOR("File Inesistente", PROCESS_Current_File)
            End If
        End If


        ' Pending window messages are pumped here so that clicks and repaints are handled while
        ' ticks keep arriving.
        Application.DoEvents() 'verifica eventi
    End Sub

    '####### BOTTONI
    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        If Donkey_for_Sound_at_Start = True Then SUONA_WAV(Suono_Button)
        ' Clears TextBox1 only; no other state is reset.
        TextBox1.Text = ""
    End Sub

    Private Sub BTN_salva_come_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_salva_come.Click
        If Donkey_for_Sound_at_Start = True Then SUONA_WAV(Suono_Button)
        Try
            ' The visible pattern text reads *.mjf*, but the pattern actually applied is *.mjf.
            SaveFileDialog1.Filter = "MoveBot Job Files (*.mjf*)|*.mjf"   'apro la finestra di dialogo Salva che è un controllo standard
            SaveFileDialog1.InitialDirectory = JOB_User_Path 'mi metto nella cartella documenti Utente
            ' The job is saved only when the dialog returns OK.
            If SaveFileDialog1.ShowDialog() = DialogResult.OK Then SALVA_JOB(SaveFileDialog1.FileName)
        Catch ex As Exception
            ' ex.TargetSite names the method that threw; it is written to the monitor alongside
            ' the message.
            Dim Module_name As String = ex.TargetSite.ToString
            Dim ex_message As String = ex.Message
            ' The popup appears only when OPZ_Mostra_MSG is exactly 1, while the monitor entry is
            ' always written.
            If OPZ_Mostra_MSG = 1 Then MessageBox.Show(ex_message, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Stop)
            SCRIVI_NEL_MONITOR(Module_name, ex_message)
        End Try
    End Sub

    Private Sub BTN_carica_job_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_carica_job.Click
        If Donkey_for_Sound_at_Start = True Then SUONA_WAV(Suono_Button)
        Try
            OpenFileDialog1.Filter = "MoveBot Job Files (*.mjf*)|*.mjf"   'apro la finestra di dialogo Apri che è un controllo standard
            OpenFileDialog1.InitialDirectory = JOB_User_Path 'mi metto nella cartella documenti Utente
            ' Same error handling as saving; LOAD_JOB runs only when the dialog returns OK.
            If OpenFileDialog1.ShowDialog() = DialogResult.OK Then LOAD_JOB(OpenFileDialog1.FileName)
        Catch ex As Exception
            Dim Module_name As String = ex.TargetSite.ToString
            Dim ex_message As String = ex.Message
            If OPZ_Mostra_MSG = 1 Then MessageBox.Show(ex_message, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Stop)
            SCRIVI_NEL_MONITOR(Module_name, ex_message)
        End Try
    End Sub

    '####### MENU PRINCIPALE
    Private Sub MP_Info_Aggiornamenti_Click(sender As Object, e As EventArgs) Handles MP_Info_Aggiornamenti.Click
        ' Menu sounds use OPZ_Suono_ONOFF and sound 11, while the buttons use
        ' Donkey_for_Sound_at_Start.
        If OPZ_Suono_ONOFF = 1 Then SUONA_WAV(11)
        ' Form1 is disabled and stops being topmost before Form2 is raised, so input goes to
        ' Form2. Nothing in this handler enables Form1 again.
        Me.Enabled = False
        Me.TopMost = False
        Form2.TopMost = True
        Form2.Show()
        ' The update check starts only after Form2 is already on screen.
        CONTROLLA_AGGIORNAMENTI_SOFTWARE()
    End Sub

    Private Sub MP_Azioni_Esci_Click(sender As Object, e As EventArgs) Handles MP_Azioni_Esci.Click, ToolStripMenuItem2.Click
        ' Both the Actions menu exit item and ToolStripMenuItem2 take this path.
        ESCI_DA_MOVEBOT()
    End Sub

    Private Sub Form1_Closing(sender As Object, e As CancelEventArgs) Handles Me.Closing
        ' Closing goes through the same exit routine as the menu, unless the exit is already
        ' confirmed. A False result cancels the close.
        If Not USCITA_CONFERMATA AndAlso ESCI_DA_MOVEBOT() = False Then e.Cancel = True
        ' The tray icon is disposed only when the close goes ahead, which removes it from the
        ' notification area; a cancelled close keeps it.
        If Not e.Cancel Then NotifyIcon1.Dispose()
    End Sub

    Private Sub MP_Donazioni_Paypal_Click(sender As Object, e As EventArgs) Handles MP_Donazioni_Paypal.Click
        If OPZ_Suono_ONOFF = 1 Then SUONA_WAV(11)
        ' The same Form3 is opened by each Sblocca_* item below.
        Form3.Show()
    End Sub

    '####################### TRAY ###############################################
    Public Sub NascondiInTrayBar()
        Dim OPZ_Linguaggio_indice As Integer = 0
        ' Seven language rows and a single column, indexed as Testo(language, 0).
        Dim Testo(6, 0) As String

        OPZ_Linguaggio_indice = 0
        Testo(0, OPZ_Linguaggio_indice) = "MoveBot © 4.0 is located in the systray."
        Testo(1, OPZ_Linguaggio_indice) = "MoveBot © 4.0  si trova nella systray."
        Testo(2, OPZ_Linguaggio_indice) = "MoveBot © 4.0 est situé dans le systray."
        Testo(3, OPZ_Linguaggio_indice) = "MoveBot © 4.0 ist im Systray befindet."
        Testo(4, OPZ_Linguaggio_indice) = "MoveBot © 4.0 se encuentra en la bandeja del sistema."
        Testo(5, OPZ_Linguaggio_indice) = "MoveBot © 4.0 está localizado na bandeja do sistema."
        Testo(6, OPZ_Linguaggio_indice) = "MoveBot © 4.0 находится в системной панели."

        ' The tray icon is made visible before the window is hidden, so the program stays
        ' reachable.
        NotifyIcon1.Visible = True
        Me.WindowState = FormWindowState.Minimized
        Me.ShowInTaskbar = False
        Me.Visible = False
        ' OPZ_Linguaggio must lie between 0 and 6, or indexing Testo throws; the balloon is shown
        ' for 1500 ms.
        NotifyIcon1.ShowBalloonTip(1500, Application.ProductName, Testo(OPZ_Linguaggio, 0), ToolTipIcon.Info)
    End Sub

    Private Sub MP_Azioni_Nascondi_Click(sender As Object, e As EventArgs) Handles MP_Azioni_Nascondi.Click
        NascondiInTrayBar()
    End Sub

    Private Sub NotifyIcon1_MouseDoubleClick(sender As Object, e As EventArgs) Handles NotifyIcon1.MouseDoubleClick, ToolStripMenuItem1.Click
        ' The tray icon is hidden while the window is visible, the reverse of NascondiInTrayBar.
        NotifyIcon1.Visible = False
        Me.WindowState = FormWindowState.Normal
        Me.ShowInTaskbar = True
        Me.Visible = True
        Me.TopLevel = True
        ' TopMost keeps the restored window above other windows until something clears it.
        Me.TopMost = True
    End Sub

    Private Sub MP_Donazioni_Sblocca_Click(sender As Object, e As EventArgs) Handles MP_Donazioni_Sblocca.Click
    End Sub

    Private Sub MP_Azioni_LOG_visualizza_Click(sender As Object, e As EventArgs) Handles MP_Azioni_LOG_visualizza.Click
        LOG_MANAGEMENT(0)
    End Sub

    Private Sub MP_Azioni_LOG_KillNow_Click(sender As Object, e As EventArgs) Handles MP_Azioni_LOG_KillNow.Click
        LOG_MANAGEMENT(1)
    End Sub

    Private Sub MP_Donazioni_Sblocca_Codice_Click(sender As Object, e As EventArgs) Handles MP_Donazioni_Sblocca_Codice.Click
        If OPZ_Suono_ONOFF = 1 Then SUONA_WAV(11)
        ' Same pattern as the updates item: Form1 is disabled and Form4 is raised above it.
        Me.Enabled = False
        Me.TopMost = False
        Form4.TopMost = True
        Form4.Show()
    End Sub

    Private Sub MP_Info_About_Click(sender As Object, e As EventArgs) Handles MP_Info_About.Click
        ' The About box is shown modeless, so Form1 stays usable.
        AboutBox1.Show()
    End Sub

    ''' <summary>
    ''' Like the other Sblocca_* items, this only plays sound 11 when enabled and shows Form3.
    ''' </summary>
    Private Sub Sblocca_Cartelle_Click(sender As Object, e As EventArgs) Handles Sblocca_Cartelle.Click
        If OPZ_Suono_ONOFF = 1 Then SUONA_WAV(11)
        Form3.Show()
    End Sub

    Private Sub Sblocca_Tempo_Click(sender As Object, e As EventArgs) Handles Sblocca_Tempo.Click
        If OPZ_Suono_ONOFF = 1 Then SUONA_WAV(11)
        Form3.Show()
    End Sub

    Private Sub Sblocca_Comando_Click(sender As Object, e As EventArgs) Handles Sblocca_Comando.Click
        If OPZ_Suono_ONOFF = 1 Then SUONA_WAV(11)
        Form3.Show()
    End Sub

    Private Sub Sblocca_Estensioni_Click(sender As Object, e As EventArgs) Handles Sblocca_Estensioni.Click
        If OPZ_Suono_ONOFF = 1 Then SUONA_WAV(11)
        Form3.Show()
    End Sub

    Private Sub Sblocca_Job_Click(sender As Object, e As EventArgs) Handles Sblocca_Job.Click
        If OPZ_Suono_ONOFF = 1 Then SUONA_WAV(11)
        Form3.Show()
    End Sub


    Private Sub WwwantoniopriviloraltervistaorgToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles WwwwelrerelpriviloraltervistaorgToolStripMenuItem.Click
        ' Confirmation messages, one per language row; the same table is rebuilt in each link
        ' handler.
        Dim Testo(6, 0) As String
        Testo(0, 0) = "The page will open in your browser."
        Testo(1, 0) = "La pagina verrà aperta nel tuo browser."
        Testo(2, 0) = "La page s’ouvrira dans votre navigateur."
        Testo(3, 0) = "Die Seite wird im Browser geöffnet."
        Testo(4, 0) = "La página se abrirá en su navegador."
        Testo(5, 0) = "A página será aberta em seu navegador."
        Testo(6, 0) = "Страница откроется в браузере."

        ' The caption is the same text with any colons removed.
        If MsgBox(Testo(OPZ_Linguaggio, 0), MsgBoxStyle.OkCancel, Testo(OPZ_Linguaggio, 0).Replace(":", "")) = MsgBoxResult.Ok Then
            Try
                ' The form is minimized after the browser starts. A failure shows the full
                ' exception text.
                System.Diagnostics.Process.Start("http://www.author-site.example/")
                ' The window is minimized only if Process.Start returned without throwing.
                WindowState = FormWindowState.Minimized
            Catch ex As Exception
                ' ex.ToString includes the exception type and stack trace, not only the message.
                MsgBox(ex.ToString)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Identical to the previous handler except for the page opened; Cancel leaves everything
    ''' unchanged.
    ''' </summary>
    Private Sub WwwmeldalinblogaltervistaorgToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles WwwmeldalinblogaltervistaorgToolStripMenuItem.Click
        Dim Testo(6, 0) As String
        Testo(0, 0) = "The page will open in your browser."
        Testo(1, 0) = "La pagina verrà aperta nel tuo browser."
        Testo(2, 0) = "La page s’ouvrira dans votre navigateur."
        Testo(3, 0) = "Die Seite wird im Browser geöffnet."
        Testo(4, 0) = "La página se abrirá en su navegador."
        Testo(5, 0) = "A página será aberta em seu navegador."
        Testo(6, 0) = "Страница откроется в браузере."

        If MsgBox(Testo(OPZ_Linguaggio, 0), MsgBoxStyle.OkCancel, Testo(OPZ_Linguaggio, 0).Replace(":", "")) = MsgBoxResult.Ok Then
            Try
                System.Diagnostics.Process.Start("http://www.author-blog.example/")
                WindowState = FormWindowState.Minimized
            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Same confirmation flow, opening the icon site.
    ''' </summary>
    Private Sub FatcoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FatcoToolStripMenuItem.Click
        Dim Testo(6, 0) As String
        Testo(0, 0) = "The page will open in your browser."
        Testo(1, 0) = "La pagina verrà aperta nel tuo browser."
        Testo(2, 0) = "La page s’ouvrira dans votre navigateur."
        Testo(3, 0) = "Die Seite wird im Browser geöffnet."
        Testo(4, 0) = "La página se abrirá en su navegador."
        Testo(5, 0) = "A página será aberta em seu navegador."
        Testo(6, 0) = "Страница откроется в браузере."

        If MsgBox(Testo(OPZ_Linguaggio, 0), MsgBoxStyle.OkCancel, Testo(OPZ_Linguaggio, 0).Replace(":", "")) = MsgBoxResult.Ok Then
            Try
                System.Diagnostics.Process.Start("https://www.fatcow.com/free-icons/")
                WindowState = FormWindowState.Minimized
            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Same confirmation flow, triggered by clicking Label14 instead of a menu item.
    ''' </summary>
    Private Sub Label14_Click(sender As Object, e As EventArgs) Handles Label14.Click
        Dim Testo(6, 0) As String
        Testo(0, 0) = "The page will open in your browser."
        Testo(1, 0) = "La pagina verrà aperta nel tuo browser."
        Testo(2, 0) = "La page s’ouvrira dans votre navigateur."
        Testo(3, 0) = "Die Seite wird im Browser geöffnet."
        Testo(4, 0) = "La página se abrirá en su navegador."
        Testo(5, 0) = "A página será aberta em seu navegador."
        Testo(6, 0) = "Страница откроется в браузере."

        If MsgBox(Testo(OPZ_Linguaggio, 0), MsgBoxStyle.OkCancel, Testo(OPZ_Linguaggio, 0).Replace(":", "")) = MsgBoxResult.Ok Then
            Try
                System.Diagnostics.Process.Start("http://www.author-blog.example/movebot-free-edition-official-page/")
                WindowState = FormWindowState.Minimized
            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try
        End If
    End Sub

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' components holds the designer-created components and can be Nothing when there are
            ' none.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Finally makes the base Dispose run even if disposing the components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
