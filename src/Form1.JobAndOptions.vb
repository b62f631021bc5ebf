' Saves and loads a job definition and the program options as text files with one "[Key]=value"
' line per setting, each line passed through ZallaTia.ZallaTia_STRING_CRIPTA_1_0 with
' Codice_Est_Per on writing and through ZallaTia.ZallaTia_STRING_DECRIPTA_1_0 on reading. The
' loaders match nothing by key: they skip three header lines and then read the remaining lines
' strictly in the order the writers emit them. So SALVA_JOB must stay in step with LOAD_JOB, and
' OPZIONI_SALVA with LOAD_OPZIONI. Values read back go into the form's JOB_ and OPZ_ fields and
' into the matching controls and menu items. OPZIONI_DEFAULT resets the options and persists them
' through OPZIONI_SALVA, while SCRIVI_NEL_LOG appends plain lines to Log_Path.
#Region " Imports "

Imports System.IO
Imports System.Security.Cryptography
Imports System.Drawing.Imaging
Imports System.Runtime.InteropServices

Imports Microsoft.Win32 'x gestione registro

#End Region

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes the job file in the exact order LOAD_JOB reads it, so adding, removing or moving a
    ''' line here needs the same change there. File.CreateText replaces any existing file, so an
    ''' exception part-way leaves only the lines already written. The error is shown with MsgBox
    ''' whatever OPZ_Mostra_MSG holds.
    ''' </summary>
    Private Sub SALVA_JOB(Optional ByVal JOB_Custom_Path As String = "")
        'PER DEFINIZIONE DEL LAVORO SALVO LE IMPOSTAZIONI BASE IN UN FILE DI TESTO
        'BASILARE MA RAPIDO ED EFFICIENTE
        Try

            ' An empty argument means the default job file at JOB_Path.
            If JOB_Custom_Path = "" Then JOB_Custom_Path = JOB_Path

            Using objWriter As StreamWriter = File.CreateText(JOB_Custom_Path)
                ' These three header lines are read back by LOAD_JOB without being decoded, so
                ' their text can change freely but their count cannot.
                objWriter.WriteLine(ZallaTia.ZallaTia_STRING_CRIPTA_1_0("[REM]=MoveBot 4.0 Multilanguage Edition by Ing. Welrerel Privilor", Codice_Est_Per))
                objWriter.WriteLine(ZallaTia.ZallaTia_STRING_CRIPTA_1_0("[REM]=JOB FILE CRIPTOZIPPED", Codice_Est_Per))
                objWriter.WriteLine(ZallaTia.ZallaTia_STRING_CRIPTA_1_0("[REM]=______________________________________________", Codice_Est_Per))

                ' The count tells LOAD_JOB how many folder lines follow. With three folders this
                ' writes "=3" and then keys ":00", ":01" and ":02". Format pads to two digits, and
                ' 100 or more simply gives three, which is harmless because the loader ignores the
                ' key.
                objWriter.WriteLine(ZallaTia.ZallaTia_STRING_CRIPTA_1_0("[Codice_Directories]=" & JOB_Cartelle_di_Origine.Length.ToString, Codice_Est_Per))


                For X = 0 To JOB_Cartelle_di_Origine.Length - 1
                    objWriter.WriteLine(ZallaTia.ZallaTia_STRING_CRIPTA_1_0("[Cartella_di_Origine:" & Format(X, "00") & "]=" & JOB_Cartelle_di_Origine(X), Codice_Est_Per))
                Next

                ' LOAD_JOB takes this value after the first "=", so a destination path holding "="
                ' survives the round trip.
                objWriter.WriteLine(ZallaTia.ZallaTia_STRING_CRIPTA_1_0("[Cartella_di_Destinazione]=" & JOB_Cartella_di_Destinazione, Codice_Est_Per))

                ' Mode codes are 2 (all extensions), 4 (custom list) and 8 (common set), as
                ' LOAD_JOB tests them.
                objWriter.WriteLine(ZallaTia.ZallaTia_STRING_CRIPTA_1_0("[Estensioni_File]=" & JOB_Modalita_Estensioni, Codice_Est_Per))
                objWriter.WriteLine(ZallaTia.ZallaTia_STRING_CRIPTA_1_0("[Estensioni_File_Personalizzate]=" & JOB_Estensioni_Personalizzate, Codice_Est_Per))

                ' The field is refreshed from CODIFICA_CUSTOM_STRINGA just before writing, so the
                ' saved line reflects the state at save time rather than at the last load.
                JOB_CUSTOM_Stringa = CODIFICA_CUSTOM_STRINGA()
                objWriter.WriteLine(ZallaTia.ZallaTia_STRING_CRIPTA_1_0("[Custom_ONOFF_String]=" & JOB_CUSTOM_Stringa, Codice_Est_Per))

                ' Command codes 2, 4, 8, 16 and 32 map to the five command radio buttons in
                ' LOAD_JOB.
                objWriter.WriteLine(ZallaTia.ZallaTia_STRING_CRIPTA_1_0("[Comando]=" & JOB_Comando_Da_Eseguire, Codice_Est_Per))
                ' Read back after the first "=", like the destination.
                objWriter.WriteLine(ZallaTia.ZallaTia_STRING_CRIPTA_1_0("[File_EXE]=" & JOB_File_Da_Eseguire, Codice_Est_Per))
                objWriter.WriteLine(ZallaTia.ZallaTia_STRING_CRIPTA_1_0("[Modalità_Tempo]=" & JOB_Timer_Modalita, Codice_Est_Per))
                objWriter.WriteLine(ZallaTia.ZallaTia_STRING_CRIPTA_1_0("[Orario]=" & JOB_Timer_Orario, Codice_Est_Per))
                objWriter.WriteLine(ZallaTia.ZallaTia_STRING_CRIPTA_1_0("[Data]=" & JOB_Timer_Data, Codice_Est_Per))
                ' Text and count are joined with "|", and LOAD_JOB needs both parts. For example,
                ' "2 h|2" gives the label "2 h" and the count 2.
                objWriter.WriteLine(ZallaTia.ZallaTia_STRING_CRIPTA_1_0("[Tempo]=" & JOB_Timer_Quantita_di_Tempo & "|" & JOB_Timer_Quantita_di_Tempo_for_NU.ToString, Codice_Est_Per))
                objWriter.WriteLine(ZallaTia.ZallaTia_STRING_CRIPTA_1_0("[Misura]=" & JOB_Timer_Unita_di_Misura_Tempo, Codice_Est_Per))
                objWriter.WriteLine(ZallaTia.ZallaTia_STRING_CRIPTA_1_0("[Sniffer]=" & JOB_Sniffer, Codice_Est_Per))

                objWriter.Close()
            End Using
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Reads the job file line by line in SALVA_JOB's order. The folder, destination and EXE values
    ''' are taken after the first "=", and all the others after the last one. A short or malformed
    ''' file ends in the Catch block, and settings applied before the failing line keep their new
    ''' values while later ones keep their old ones.
    ''' </summary>
    Private Sub LOAD_JOB(Optional ByVal JOB_Custom_Path As String = "")
        'PER DEFINIZIONE DEL LAVORO CARICO LE IMPOSTAZIONI BASE DA UN FILE DI TESTO
        'BASILARE MA RAPIDO ED EFFICIENTE
        Dim Riga As String = ""

        ' An empty argument means the default job file at JOB_Path.
        If JOB_Custom_Path = "" Then JOB_Custom_Path = JOB_Path

        Try
            Using objReader As StreamReader = File.OpenText(JOB_Custom_Path)
                ' The three header lines are skipped without decoding, and Donkey_String just
                ' receives each one in turn.
                Donkey_String = objReader.ReadLine
                Donkey_String = objReader.ReadLine
                Donkey_String = objReader.ReadLine

                Riga = ZallaTia.ZallaTia_STRING_DECRIPTA_1_0(objReader.ReadLine, Codice_Est_Per)
                ' InStrRev gives the 1-based position of the last "=", which as a 0-based
                ' Substring start lands just after it. For example, "[Data]=01/02/2016" gives 7,
                ' so Substring(7) is "01/02/2016". A value read this way comes back whole only if
                ' it contains no "=". With no "=" at all, the whole line is kept.
                Riga = Riga.Substring(InStrRev(Riga, "=")) 'x prendere tutto ciò che sta DOPO '='
                ' Val gives 0 for empty or non-numeric text and Int drops any fraction, so "abc"
                ' or "-1" takes the Else branch and "2.7" reads two folders.
                If Int(Val(Riga)) > 0 Then 'su questa linea dovrebbe esserci il valore TOTALE degli elementi di JOB_Cartelle_di_Origine
                    ' ReDim replaces the whole array and Dir_START is emptied, so both hold only
                    ' this job's folders. Its text ends on the last folder.
                    ReDim JOB_Cartelle_di_Origine(Int(Val(Riga)) - 1)
                    Dir_START.Items.Clear()
                    For X = 0 To JOB_Cartelle_di_Origine.Length - 1 'QUESTA COSA LAVORA SE E SOLO SE IL FILE DI TESTO è CORRETTAMENTE FORMATTATO
                        Riga = ZallaTia.ZallaTia_STRING_DECRIPTA_1_0(objReader.ReadLine, Codice_Est_Per)
                        ' A path is taken after the first "=", so it may hold one itself.
                        Riga = Riga.Substring(InStr(Riga, "="))
                        JOB_Cartelle_di_Origine(X) = Riga

                        Dir_START.Items.Add(JOB_Cartelle_di_Origine(X))
                        Dir_START.Text = JOB_Cartelle_di_Origine(X)
                    Next
                Else
                    'QUI SI ENTRA SE IL VALORE DELLE CARTELLE DI ORIGINE è ZERO non validato, null oppure mancante
                    Dim Q As Integer = 0
                    ' The first index is the language row 0 to 6 chosen by OPZ_Linguaggio. In this
                    ' branch JOB_Cartelle_di_Origine and the existing Dir_START items are left
                    ' untouched, and the Desktop path is added beside them.
                    Dim Messaggi(6, 0) As String
                    Messaggi(0, Q) = "You must enter at least valid path. Default: Desktop directory."
                    Messaggi(1, Q) = "Occorre inserire almeno percorso valido. Default: directory Desktop."
                    Messaggi(2, Q) = "Vous devez entrer au moins chemin d'accès valide. Par défaut: répertoire Desktop."
                    Messaggi(3, Q) = "Sie müssen mindestens gültigen Pfad eingeben. Standard: Desktop-Verzeichnis."
                    Messaggi(4, Q) = "Debe introducir al menos una ruta válida. Predeterminado: directorio Escritorio."
                    Messaggi(5, Q) = "Você deve digitar pelo menos caminho válido. Padrão: diretório Desktop."
                    Messaggi(6, Q) = "Вы должны ввести хотя бы правильный путь. По умолчанию: Настольный справочник."
                    ' The message box shows only when messages are enabled. The Desktop default
                    ' and the monitor line are added either way.
                    If OPZ_Mostra_MSG = 1 Then
                        MessageBox.Show(Messaggi(OPZ_Linguaggio, 0), My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                    Dir_START.Items.Add(Environment.GetFolderPath(Environment.SpecialFolder.Desktop))
                    Dir_START.Text = Environment.GetFolderPath(Environment.SpecialFolder.Desktop)
                    SCRIVI_NEL_MONITOR(Messaggi(OPZ_Linguaggio, 0), "")
                End If

                ' The destination is shown in Dir_DEST and echoed to the monitor.
                Riga = ZallaTia.ZallaTia_STRING_DECRIPTA_1_0(objReader.ReadLine, Codice_Est_Per)
                Riga = Riga.Substring(InStr(Riga, "="))
                JOB_Cartella_di_Destinazione = Riga
                Dir_DEST.Text = JOB_Cartella_di_Destinazione
                SCRIVI_NEL_MONITOR(JOB_Cartella_di_Destinazione, "")

                Riga = ZallaTia.ZallaTia_STRING_DECRIPTA_1_0(objReader.ReadLine, Codice_Est_Per)
                Riga = Riga.Substring(InStrRev(Riga, "="))
                JOB_Modalita_Estensioni = Riga

                ' JOB_Estensioni_Personalizzate still holds its value from before this load,
                ' because its own line is read only below. An empty or "*.*" earlier value
                ' therefore checks SF_all even for mode 4 or 8, before the following blocks check
                ' their own button.
                If JOB_Modalita_Estensioni = "2" Or JOB_Estensioni_Personalizzate = "" Or JOB_Estensioni_Personalizzate = "*.*" Then
                    SF_all.Checked = True
                End If

                If JOB_Modalita_Estensioni = "4" Then
                    SF_custom.Checked = True

                End If

                If JOB_Modalita_Estensioni = "8" Then
                    SF_common.Checked = True

                End If

                Riga = ZallaTia.ZallaTia_STRING_DECRIPTA_1_0(objReader.ReadLine, Codice_Est_Per)
                Riga = Riga.Substring(InStrRev(Riga, "="))
                JOB_Estensioni_Personalizzate = Riga
                ' In mode 2 the box is forced to "*.*", while the field keeps the stored text.
                If JOB_Modalita_Estensioni = "2" Then 'SE STO IMPOSTANDO DA TEXTFILE UNA MODALITA TUTTE LE ESTENSIONI
                    TextBox1.Text = "*.*" 'OPPURE ""... MA "*.*"sembra + carino al momento e normalizzo anche il dato FORZANDOLO
                End If

                ' LOAD_ESTENSIONI_PERSONALIZZATE runs before the box is filled with the stored
                ' list.
                If JOB_Modalita_Estensioni = "4" Then 'SE STO IMPOSTANDO DA TEXTFILE UNA MODALITA CUSTOM
                    LOAD_ESTENSIONI_PERSONALIZZATE()
                    TextBox1.Text = JOB_Estensioni_Personalizzate

                End If


                ' The string is kept for every mode, but DECODIFICA_CUSTOM_STRINGA is called only
                ' for mode 8.
                Riga = ZallaTia.ZallaTia_STRING_DECRIPTA_1_0(objReader.ReadLine, Codice_Est_Per)
                Riga = Riga.Substring(InStrRev(Riga, "="))
                JOB_CUSTOM_Stringa = Riga

                If JOB_Modalita_Estensioni = "8" Then 'SE STO CARICANDO UN LAVORO PRE-ESISTENTE CHE UTILIZZA COME MODALITà LO STILE COMMONS
                    DECODIFICA_CUSTOM_STRINGA()
                End If


                Riga = ZallaTia.ZallaTia_STRING_DECRIPTA_1_0(objReader.ReadLine, Codice_Est_Per)
                Riga = Riga.Substring(InStrRev(Riga, "="))
                JOB_Comando_Da_Eseguire = Riga
                ' Any value other than the five codes leaves every command button as it was.
                Select Case JOB_Comando_Da_Eseguire
                    Case "2"
                        Copia_RadioButton.Checked = True
                    Case "4"
                        Taglia_RadioButton.Checked = True
                    Case "8"
                        Cestina_RadioButton.Checked = True
                    Case "16"
                        Elimina_RadioButton.Checked = True
                    Case "32"
                        Esegui_RadioButton.Checked = True
                End Select


                Riga = ZallaTia.ZallaTia_STRING_DECRIPTA_1_0(objReader.ReadLine, Codice_Est_Per)
                ' Taken after the first "=", so an EXE path containing "=" is kept whole.
                Riga = Riga.Substring(InStr(Riga, "="))
                JOB_File_Da_Eseguire = Riga
                EXE_TextBox.Text = JOB_File_Da_Eseguire

                Riga = ZallaTia.ZallaTia_STRING_DECRIPTA_1_0(objReader.ReadLine, Codice_Est_Per)
                Riga = Riga.Substring(InStrRev(Riga, "="))
                JOB_Timer_Modalita = Riga
                ' Timer codes 2, 4 and 8 pick the daily, date or interval mode, and other values
                ' change nothing.
                Select Case JOB_Timer_Modalita
                    Case "2"
                        All_Days_RadioButton.Checked = True
                    Case "4"
                        Data_RadioButton.Checked = True
                    Case "8"
                        Timer_RadioButton.Checked = True
                End Select

                Riga = ZallaTia.ZallaTia_STRING_DECRIPTA_1_0(objReader.ReadLine, Codice_Est_Per)
                Riga = Riga.Substring(InStrRev(Riga, "="))
                JOB_Timer_Orario = Riga
                ' The time is stored as "HH:mm:ss". "08:30:00" becomes 1 January 2016 08:30:00 in
                ' the picker, where only the time part matters. Fewer than three parts makes
                ' Valore_Ora(2) throw and ends the load in Catch.
                Dim ORA As String = JOB_Timer_Orario
                Dim Valore_Ora() As String
                Valore_Ora = Split(ORA, ":", )
                DateTimePicker1.Value = New DateTime(2016, 1, 1, Val(Valore_Ora(0)), Val(Valore_Ora(1)), Val(Valore_Ora(2)))


                Riga = ZallaTia.ZallaTia_STRING_DECRIPTA_1_0(objReader.ReadLine, Codice_Est_Per)
                Riga = Riga.Substring(InStrRev(Riga, "="))
                JOB_Timer_Data = Riga
                Dim Valore_DATA() As String
                ' Stored as day/month/year, so "25/12/2016" splits into 25, 12 and 2016 and
                ' becomes New DateTime(2016, 12, 25). A date before the picker's earliest day (today)
                ' leaves the picker there, so the lines after it are still read.
                Valore_DATA = Split(JOB_Timer_Data, "/", )
                'data è dd/mm/aaaa
                Dim Data_Salvata As New DateTime(Val(Valore_DATA.GetValue(2)), Val(Valore_DATA.GetValue(1)), Val(Valore_DATA.GetValue(0)))
                If Data_Salvata >= DateTimePicker4.MinDate Then DateTimePicker4.Value = Data_Salvata


                Riga = ZallaTia.ZallaTia_STRING_DECRIPTA_1_0(objReader.ReadLine, Codice_Est_Per)
                Riga = Riga.Substring(InStrRev(Riga, "="))

                ' The time text and the count are written on each side of "|".
                JOB_Timer_Quantita_di_Tempo = Riga.Split("|")(0)
                ' With no "|" Split returns a single element, so index 1 throws. CLng also throws
                ' on non-numeric text, and Label11 and NumericUpDown1 then keep their old values.
                JOB_Timer_Quantita_di_Tempo_for_NU = CLng(Riga.Split("|")(1))

                Label11.Text = JOB_Timer_Quantita_di_Tempo
                ' A count outside the control's Minimum and Maximum makes NumericUpDown throw, so
                ' the unit and sniffer lines are not read.
                NumericUpDown1.Value = Val(JOB_Timer_Quantita_di_Tempo_for_NU)

                Riga = ZallaTia.ZallaTia_STRING_DECRIPTA_1_0(objReader.ReadLine, Codice_Est_Per)
                Riga = Riga.Substring(InStrRev(Riga, "="))
                JOB_Timer_Unita_di_Misura_Tempo = Riga
                ' Unit codes 2, 4 and 8 select minutes, hours or days, and other values change
                ' nothing.
                Select Case JOB_Timer_Unita_di_Misura_Tempo
                    Case "2"
                        MM_RadioButton.Checked = True
                    Case "4"
                        HH_RadioButton.Checked = True
                    Case "8"
                        GG_RadioButton.Checked = True
                End Select

                Riga = ZallaTia.ZallaTia_STRING_DECRIPTA_1_0(objReader.ReadLine, Codice_Est_Per)
                Riga = Riga.Substring(InStrRev(Riga, "="))
                JOB_Sniffer = Riga
                ' Only the exact text "|+| SNIFFER" ticks the box, and anything else, empty
                ' included, clears it.
                Select Case JOB_Sniffer
                    Case "|+| SNIFFER"
                        Sniffer_CheckBox.Checked = True
                    Case Else
                        Sniffer_CheckBox.Checked = False

                End Select

                objReader.Close()

                ' Sound 14 plays only when every line was read without an exception.
                If Donkey_for_Sound_at_Start Then SUONA_WAV(14)
            End Using
        Catch ex As Exception
            ' The row is chosen by OPZ_Linguaggio, and Err.Number is the Visual Basic error number
            ' set when the exception was caught.
            Dim M_io As String = "{ LOAD_JOB } :"
            Dim Q As Integer = 0
            Dim Messaggi(6, 2) As String
            Q = 0
            Messaggi(0, Q) = M_io & "Error Message: "
            Messaggi(1, Q) = M_io & "Messaggio di errore: "
            Messaggi(2, Q) = M_io & "Message d'erreur: "
            Messaggi(3, Q) = M_io & "Fehlermeldung: "
            Messaggi(4, Q) = M_io & "Mensaje de error: "
            Messaggi(5, Q) = M_io & "Mensagem de erro: "
            Messaggi(6, Q) = M_io & "Сообщение об ошибке: "
            Q = Q + 1
            Messaggi(0, Q) = "Default setting."
            Messaggi(1, Q) = "Impostazione di default."
            Messaggi(2, Q) = "Paramètre par défaut."
            Messaggi(3, Q) = "Standardeinstellung."
            Messaggi(4, Q) = "Valor predeterminado."
            Messaggi(5, Q) = "Configuração padrão."
            Messaggi(6, Q) = "Hастройка по умолчанию."
            Dim errore As String = Err.Number.ToString & " | " & Messaggi(OPZ_Linguaggio, 0) & " " & ex.Message
            ' The dialog text adds today's date and a second phrase, while the monitor gets only
            ' the shorter "errore".
            Dim errore_completo As String = Err.Number.ToString & " | " & Messaggi(OPZ_Linguaggio, 0) & " " & ex.Message & vbCr & Now.Date.ToString & " " & Messaggi(OPZ_Linguaggio, 1)
            ' The box appears only when messages are enabled, but the monitor line is written
            ' either way.
            If OPZ_Mostra_MSG = 1 Then MessageBox.Show(errore_completo, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
            SCRIVI_NEL_MONITOR(errore)
        End Try
    End Sub

    ''' <summary>
    ''' Asks in the current language. On Yes, each option's field and its menu check are set
    ''' together so they agree, and the result is persisted with OPZIONI_SALVA. On No nothing
    ''' changes.
    ''' </summary>
    Private Sub OPZIONI_DEFAULT()
        Dim Messaggi(6, 1) As String
        Dim Q As Byte = 0
        Messaggi(0, Q) = "Set the default settings?"
        Messaggi(1, Q) = "Impostazioni di default?"
        Messaggi(2, Q) = "Réglez les paramètres par défaut?"
        Messaggi(3, Q) = "Setzen Sie die Standardeinstellungen?"
        Messaggi(4, Q) = "Establecer la configuración predeterminada?"
        Messaggi(5, Q) = "Defina as configurações padrão?"
        Messaggi(6, Q) = "Набор настройки по умолчанию?"
        Q = Q + 1
        Messaggi(0, Q) = "Default settings."
        Messaggi(1, Q) = "Impostazioni di default."
        Messaggi(2, Q) = "Paramètres par défaut."
        Messaggi(3, Q) = "Standardeinstellungen."
        Messaggi(4, Q) = "Ajustes por defecto."
        Messaggi(5, Q) = "Configurações padrão."
        Messaggi(6, Q) = "Hастройки по умолчанию."

        If MessageBox.Show(Messaggi(OPZ_Linguaggio, 0), My.Application.Info.Title, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then 'Click on Yes

            ' The language is reset first, so the confirmation on the next lines is indexed with
            ' row 0 rather than the old language.
            OPZ_Linguaggio = 0                                            '(default) ENGLISH COSTANTE COME LINGUAGGIO DI DEFAULT x le stringe statice x ora
            LOAD_OPZIONI_LINGUA(OPZ_Linguaggio)                         'Carica le opzioni di linguaggio da file
            SCRIVI_NEL_MONITOR(Messaggi(OPZ_Linguaggio, 1), "")
            OPZ_Mostra_MSG = 1                                            '(default)
            MP_Opzioni_Mostra_MSG.Checked = True
            OPZ_Suono_ONOFF = 1                                         '(default)
            MP_Opzioni_Suono.Checked = True
            OPZ_Sotto_Cartelle = 1                                      '(default)
            MP_Opzioni_Sottocartelle.Checked = True
            OPZ_Sovrascrittura = 1                                      '(default)
            MP_Opzioni_Sovrascrivi.Checked = True
            OPZ_AutoKill_LOG_file = 1                                   '(default)
            MP_Opzioni_AutoKill_LOG.Checked = True
            OPZ_AutoStart_Windows = 0                                   '(default)
            ' Autostart is turned off both in the field and through ZallaTia_REG_EXE_REMOVESTART
            ' under Application.ProductName.
            ZallaTia_REG_EXE_REMOVESTART(Application.ProductName)
            MP_Opzioni_Autostart.Checked = False
            OPZ_AutoTray = 0                                           '(default)
            MP_Opzioni_AutoTray.Checked = False

            ' Without this call the defaults would last only until the next LOAD_OPZIONI.
            OPZIONI_SALVA()
        End If
    End Sub

    ''' <summary>
    ''' Writes the options file in the order LOAD_OPZIONI reads it, with three header lines first
    ''' and then eight numeric values. File.CreateText replaces OPZ_Path, and any error goes only to
    ''' MsgBox.
    ''' </summary>
    Private Sub OPZIONI_SALVA()

        Try

            Using objWriter As StreamWriter = File.CreateText(OPZ_Path)
                objWriter.WriteLine(ZallaTia.ZallaTia_STRING_CRIPTA_1_0("[REM]=MoveBot 4.0 Multilanguage Edition by Ing. Welrerel Privilor", Codice_Est_Per))
                objWriter.WriteLine(ZallaTia.ZallaTia_STRING_CRIPTA_1_0("[REM]=File delle opzioni e dei settaggi del programma", Codice_Est_Per))
                objWriter.WriteLine(ZallaTia.ZallaTia_STRING_CRIPTA_1_0("[REM]=______________________________________________", Codice_Est_Per))
                ' Each value is written as a number, which LOAD_OPZIONI turns back with Val.
                objWriter.WriteLine(ZallaTia.ZallaTia_STRING_CRIPTA_1_0("[Lingua]=" & OPZ_Linguaggio.ToString, Codice_Est_Per))
                objWriter.WriteLine(ZallaTia.ZallaTia_STRING_CRIPTA_1_0("[Messaggi]=" & OPZ_Mostra_MSG.ToString, Codice_Est_Per))
                objWriter.WriteLine(ZallaTia.ZallaTia_STRING_CRIPTA_1_0("[Suoni]=" & OPZ_Suono_ONOFF.ToString, Codice_Est_Per))
                objWriter.WriteLine(ZallaTia.ZallaTia_STRING_CRIPTA_1_0("[Subfolders]=" & OPZ_Sotto_Cartelle.ToString, Codice_Est_Per))
                objWriter.WriteLine(ZallaTia.ZallaTia_STRING_CRIPTA_1_0("[Sovrascrittura]=" & OPZ_Sovrascrittura.ToString, Codice_Est_Per))
                objWriter.WriteLine(ZallaTia.ZallaTia_STRING_CRIPTA_1_0("[AutoKill_LOG]=" & OPZ_AutoKill_LOG_file.ToString, Codice_Est_Per))
                objWriter.WriteLine(ZallaTia.ZallaTia_STRING_CRIPTA_1_0("[AutoStart_Windows]=" & OPZ_AutoStart_Windows.ToString, Codice_Est_Per))
                objWriter.WriteLine(ZallaTia.ZallaTia_STRING_CRIPTA_1_0("[AutoTray]=" & OPZ_AutoTray.ToString, Codice_Est_Per))

                objWriter.Close()

                ' Sound 14 plays only when the whole file was written.
                If Donkey_for_Sound_at_Start Then SUONA_WAV(14)
            End Using

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Reads OPZ_Path in OPZIONI_SALVA's order and sets each field and its menu check. Any value of
    ''' 1 or more counts as on, so a stored "2" checks the item but stays 2 in the field. An
    ''' exception leaves the options read so far applied and skips the success line.
    ''' </summary>
    Private Sub LOAD_OPZIONI()
        Dim Riga As String = ""
        Try
            Using objReader As StreamReader = File.OpenText(OPZ_Path)

                ' The three header lines are skipped without decoding.
                Donkey_String = objReader.ReadLine
                Donkey_String = objReader.ReadLine
                Donkey_String = objReader.ReadLine

                Riga = ZallaTia.ZallaTia_STRING_DECRIPTA_1_0(objReader.ReadLine, Codice_Est_Per)
                Riga = Riga.Substring(InStrRev(Riga, "="))
                ' Non-numeric text gives 0, the English row. The value is not range-checked, and
                ' the success message below indexes Messaggi with it.
                OPZ_Linguaggio = Val(Riga)

                Riga = ZallaTia.ZallaTia_STRING_DECRIPTA_1_0(objReader.ReadLine, Codice_Est_Per)
                Riga = Riga.Substring(InStrRev(Riga, "="))
                OPZ_Mostra_MSG = Val(Riga)
                If OPZ_Mostra_MSG >= 1 Then
                    MP_Opzioni_Mostra_MSG.Checked = True
                Else
                    MP_Opzioni_Mostra_MSG.Checked = False
                End If

                Riga = ZallaTia.ZallaTia_STRING_DECRIPTA_1_0(objReader.ReadLine, Codice_Est_Per)
                Riga = Riga.Substring(InStrRev(Riga, "="))
                OPZ_Suono_ONOFF = Val(Riga)
                If OPZ_Suono_ONOFF >= 1 Then
                    MP_Opzioni_Suono.Checked = True
                Else
                    MP_Opzioni_Suono.Checked = False
                End If

                Riga = ZallaTia.ZallaTia_STRING_DECRIPTA_1_0(objReader.ReadLine, Codice_Est_Per)
                Riga = Riga.Substring(InStrRev(Riga, "="))
                OPZ_Sotto_Cartelle = Val(Riga)
                If OPZ_Sotto_Cartelle >= 1 Then
                    MP_Opzioni_Sottocartelle.Checked = True
                Else
                    MP_Opzioni_Sottocartelle.Checked = False
                End If

                Riga = ZallaTia.ZallaTia_STRING_DECRIPTA_1_0(objReader.ReadLine, Codice_Est_Per)
                Riga = Riga.Substring(InStrRev(Riga, "="))
                OPZ_Sovrascrittura = Val(Riga)
                If OPZ_Sovrascrittura >= 1 Then
                    MP_Opzioni_Sovrascrivi.Checked = True
                Else
                    MP_Opzioni_Sovrascrivi.Checked = False
                End If

                Riga = ZallaTia.ZallaTia_STRING_DECRIPTA_1_0(objReader.ReadLine, Codice_Est_Per)
                Riga = Riga.Substring(InStrRev(Riga, "="))
                OPZ_AutoKill_LOG_file = Val(Riga)
                If OPZ_AutoKill_LOG_file >= 1 Then
                    MP_Opzioni_AutoKill_LOG.Checked = True
                Else
                    MP_Opzioni_AutoKill_LOG.Checked = False
                End If

                Riga = ZallaTia.ZallaTia_STRING_DECRIPTA_1_0(objReader.ReadLine, Codice_Est_Per)
                Riga = Riga.Substring(InStrRev(Riga, "="))
                OPZ_AutoStart_Windows = Val(Riga)
                If OPZ_AutoStart_Windows >= 1 Then
                    MP_Opzioni_Autostart.Checked = True
                Else
                    MP_Opzioni_Autostart.Checked = False
                End If

                Riga = ZallaTia.ZallaTia_STRING_DECRIPTA_1_0(objReader.ReadLine, Codice_Est_Per)
                Riga = Riga.Substring(InStrRev(Riga, "="))
                OPZ_AutoTray = Val(Riga)
                If OPZ_AutoTray >= 1 Then
                    MP_Opzioni_AutoTray.Checked = True
                Else
                    MP_Opzioni_AutoTray.Checked = False
                End If

                objReader.Close()
                If Donkey_for_Sound_at_Start Then SUONA_WAV(14)
            End Using
            Dim q As Integer = 0
            Dim messaggi(6, 0) As String
            q = 0
            messaggi(0, q) = "Settings successfully loaded."
            messaggi(1, q) = "Settaggi caricati con successo."
            messaggi(2, q) = "Paramètres chargés avec succès."
            messaggi(3, q) = "Einstellungen erfolgreich geladen."
            messaggi(4, q) = "Configuración cargada con éxito."
            messaggi(5, q) = "Configurações carregado com êxito."
            messaggi(6, q) = "Параметров успешно загружены."
            ' Reached only when the Using block finished without an exception.
            SCRIVI_NEL_MONITOR(messaggi(OPZ_Linguaggio, 0), "")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Appends one raw line per call to Log_Path, only when Donkey_for_LOG_at_Start is True. Unlike
    ''' the job and options files, nothing is passed through ZallaTia. File.AppendText creates a
    ''' missing file and opens and closes it on each call, and an error is shown with MsgBox.
    ''' </summary>
    Private Sub SCRIVI_NEL_LOG(ByVal Messaggio As String)
        ' NON VIENE FATTO NESSUN CONTROLLO DI AUTOCREAZIONE DI FILE SU DIRECTORY DI DESTINAZIONE
        ' PERCHe' E' CONTROLLATO A MONTE

        If Donkey_for_LOG_at_Start Then
            Try
                Using objWriter_L As StreamWriter = File.AppendText(Log_Path)
                    objWriter_L.WriteLine(Messaggio)
                End Using
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        End If

    End Sub


End Class
