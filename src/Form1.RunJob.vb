' Runs one file job on the form: copy (code 2), move (4), recycle (8) or delete (16) every listed
' file of the job's source folders, or start one program (32). COMANDANTE_CHE_QUEVARA works in
' fixed passes. It validates the destination and the sources, then counts and sizes the files
' through ZallaTia and checks free space. Next it fills PROCESS_Lista_Totale_File_Origine and
' PROCESS_Lista_Totale_File_Destinazione index by index, creates the destination folders and hands
' each index to Eseguo_Comandi_Che_Guevara. FILE_ELABORATO reads the same two lists afterwards, so
' those lists and PROCESS_Numero_Totale_File are the shared state tying the passes together.
' Messages come from a language table chosen by OPZ_Linguaggio, and runs that neither fail nor
' stop end by calling STARTER.
Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Drawing.Drawing2D
Imports System.Threading
Imports System.Management
Imports system.Text
Imports MoveBot_4_0_Test.ZallaTia

Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Runs one whole job. It checks the destination, counts and sizes the source files, checks
    ''' free space, builds parallel source and destination lists, creates the folders, runs the
    ''' command on each file, then counts the files found at the destination (for recycle and
    ''' delete, the files gone from the source). Every error path stops
    ''' the timers, logs, may show a dialog and returns before STARTER.
    ''' </summary>
    Private Sub COMANDANTE_CHE_QUEVARA()

        ' Donkey_for_Sound_at_Start gates every sound in this method, including the success and
        ' error sounds played after the file check.
        If Donkey_for_Sound_at_Start Then SUONA_WAV(Suono_Starter)

        ' str is a language-by-message table: the first index (0 to 6) is the language picked by
        ' OPZ_Linguaggio, and the second (0 to 13) is the message number the code below uses
        ' directly. i only steps through the rows while filling, so a new message needs a larger
        ' second bound and must keep this order.
        Dim str(6, 13), tmp, ok As String
        Dim i As Integer = 0

        'STARTED
        i = 0
        str(0, i) = "Procedure started"
        str(1, i) = "Processo avviato"
        str(2, i) = "Processus démarré"
        str(3, i) = "Prozess gestartet"
        str(4, i) = "Proceso iniciado"
        str(5, i) = "Processo iniciado"
        str(6, i) = "Процедура начался"
        'ERROR DESTINATION NOT FOUND
        i += 1
        ' Message 1 is filled but none of the checks below read index 1; a missing copy or move
        ' destination is created silently.
        str(0, i) = "The destination folder was not found. Now create the destination folder"
        str(1, i) = "La cartella di destinazione non è stata trovata. Verrà creata ora la cartella di destinazione"
        str(2, i) = "Le dossier de destination n'a pas été trouvé. Maintenant, créez le dossier de destination"
        str(3, i) = "Der Zielordner wurde nicht gefunden. Jetzt den Zielordner erstellen"
        str(4, i) = "No se encontró la carpeta de destino. Ahora cree la carpeta de destino"
        str(5, i) = "A pasta de destino não foi encontrado. Agora crie a pasta de destino"
        str(6, i) = "Папка назначения не был найден. Теперь создайте папку"
        'ERROR_PATH
        i += 1
        str(0, i) = "The destination folder is contained in the source folder"
        str(1, i) = "La cartella di destinazione è contenuta nella cartella di origine"
        str(2, i) = "Le dossier de destination se trouve dans le dossier source"
        str(3, i) = "Der Zielordner wird im Quellordner enthalten"
        str(4, i) = "La carpeta de destino está contenido en la carpeta de origen"
        str(5, i) = "A pasta de destino está contido na pasta de origem"
        str(6, i) = "Папка назначения содержится в исходной папки"
        'ERROR_PATH_2
        i += 1
        str(0, i) = "The files will not be processed"
        str(1, i) = "I file non saranno elaborati"
        str(2, i) = "Les fichiers ne seront pas traitées"
        str(3, i) = "Die Dateien werden nicht bearbeitet"
        str(4, i) = "No se procesarán los archivos"
        str(5, i) = "Os arquivos não serão processados"
        str(6, i) = "Файлы не будут обработаны"
        'ERROR_MESSAGE;
        i += 1
        str(0, i) = "Error Message: "
        str(1, i) = "Messaggio di errore: "
        str(2, i) = "Message d'erreur: "
        str(3, i) = "Fehlermeldung: "
        str(4, i) = "Mensaje de error: "
        str(5, i) = "Mensagem de erro: "
        str(6, i) = "Сообщение об ошибке: "
        'TOTAL_FILE_NUMBER
        i += 1 'After Update Total File number is found in Folder Source + SubFolder
        str(0, i) = "Total file number"
        str(1, i) = "Numero totale di file"
        str(2, i) = "Nombre total de fichiers"
        str(3, i) = "Gesamtzahl der Dateien"
        str(4, i) = "Número total de archivos"
        str(5, i) = "Número total de arquivos"
        str(6, i) = "Общее количество файлов"
        'TOTAL_FILE_SIZE
        i += 1 'After Update Total File Size is found in Folder Source + SubFolder
        str(0, i) = "Total size of the files"
        str(1, i) = "Dimensione totale dei file"
        str(2, i) = "Dimension totale des fichiers"
        str(3, i) = "Gesamtgröße der Dateien"
        str(4, i) = "Tamaño total de los archivos"
        str(5, i) = "Tamanho total dos arquivos"
        str(6, i) = "Общий размер файлов"
        'NO SPACE IN DRIVE
        i += 1
        str(0, i) = "There is not enough free space on the drive"
        str(1, i) = "Non c'è abbastanza spazio libero sull'unità"
        str(2, i) = "Il n'y a pas assez d'espace libre sur le disque"
        str(3, i) = "Es ist nicht genügend freier Speicherplatz auf der Festplatte"
        str(4, i) = "No hay suficiente espacio libre en la unidad"
        str(5, i) = "Não há espaço livre suficiente na unidade"
        str(6, i) = "Существует не хватает свободного места на диске"
        'STOPPED
        i += 1
        str(0, i) = "Stopped procedure"
        str(1, i) = "Processo interrotto"
        str(2, i) = "Processus arrêté"
        str(3, i) = "Prozess gestoppten"
        str(4, i) = "Proceso detenido"
        str(5, i) = "Processo parado"
        str(6, i) = "Процедура остановлена"
        'CREATING LIST FILE
        i += 1
        str(0, i) = "Creating file list origin / destination"
        str(1, i) = "Creazione elenco file origine / destinazione."
        str(2, i) = "Création de la liste des fichiers d'origine / destination"
        str(3, i) = "Erstellen von Dateiliste Ursprung / Ziel"
        str(4, i) = "Creación de lista de archivos de origen / destino"
        str(5, i) = "Criando lista de arquivos de origem / destino"
        str(6, i) = "Создание списка файлов отправления / назначения"
        'CREATING DIRECTORY
        i += 1
        str(0, i) = "Creating subfolders"
        str(1, i) = "Creazione delle sottocartelle"
        str(2, i) = "Création de sous-dossiers"
        str(3, i) = "Erstellen von Unterordnern"
        str(4, i) = "Creación de subcarpetas"
        str(5, i) = "Criando subpastas"
        str(6, i) = "Создание вложенных папок"

        'EndProcedure
        i += 1
        ' Message 11 is logged both as the normal end and when a sniffer job finds no new files.
        str(0, i) = "Procedure ended"
        str(1, i) = "Processo terminato"
        str(2, i) = "Procédure terminée"
        str(3, i) = "Verfahren beendet"
        str(4, i) = "Procedimiento terminó"
        str(5, i) = "Procedimento terminou"
        str(6, i) = "Процедура закончилась"
        'ERRROR_ORIGIN_PATH
        i += 1
        str(0, i) = "source folder not found"
        str(1, i) = "cartella di origine non trovata"
        str(2, i) = "dossier source introuvable"
        str(3, i) = "quellordner nicht gefunden"
        str(4, i) = "carpeta de origen no encontrado"
        str(5, i) = "pasta de origem não encontrado"
        str(6, i) = "исходная папка не найдена"
        'NO_FOLDER_DESTINATION
        i += 1
        str(0, i) = "It is not specified a valid destination folder"
        str(1, i) = "Non è stata specificata una cartella di destinazione valida"
        str(2, i) = "Ne est pas spécifié un dossier de destination valide"
        str(3, i) = "Es ist nicht eine gültige Zielordner angegeben"
        str(4, i) = "No se especifica una carpeta de destino válida"
        str(5, i) = "Não é especificado uma pasta de destino válida"
        str(6, i) = "Он не указал действительный папку"


        ' A status of zero or less skips the whole job and goes straight to STARTER. Later checks
        ' treat a status of 0 as a stop and return at once.
        If PROCESS_JOB_STATUS > 0 Then

            If JOB_Cartella_di_Destinazione = "" Then
                STOP_ALL_TIMERs()
                ' Message 13 is lowercased here. Message 8 then closes the log, as it does on
                ' every error path below.
                ok = str(OPZ_Linguaggio, 13).ToLower & "."
                SCRIVI_NEL_MONITOR(ok)
                SCRIVI_NEL_MONITOR(str(OPZ_Linguaggio, 8) & ".") 'PROCESS_ENDED
                If OPZ_Mostra_MSG = 1 Then MessageBox.Show(ok, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            Else

                ' Only these five codes log a start line. Any other code logs nothing here but
                ' still enters the file branch below, where FILE_ELABORATO judges it by its
                ' destination.
                Select Case JOB_Comando_Da_Eseguire
                    Case "2"
                        SCRIVI_NEL_MONITOR(GroupBox3.Text, Copia_RadioButton.Text.ToLower)
                        SCRIVI_NEL_MONITOR(str(OPZ_Linguaggio, 0)) 'STARTED
                    Case "4"
                        SCRIVI_NEL_MONITOR(GroupBox3.Text, Taglia_RadioButton.Text.ToLower)
                        SCRIVI_NEL_MONITOR(str(OPZ_Linguaggio, 0)) 'STARTED
                    Case "8"
                        SCRIVI_NEL_MONITOR(GroupBox3.Text, Cestina_RadioButton.Text.ToLower)
                        SCRIVI_NEL_MONITOR(str(OPZ_Linguaggio, 0)) 'STARTED
                    Case "16"
                        SCRIVI_NEL_MONITOR(GroupBox3.Text, Elimina_RadioButton.Text.ToLower)
                        SCRIVI_NEL_MONITOR(str(OPZ_Linguaggio, 0)) 'STARTED
                    Case "32"
                        SCRIVI_NEL_MONITOR(GroupBox3.Text, Esegui_RadioButton.Text.ToLower)
                        SCRIVI_NEL_MONITOR(str(OPZ_Linguaggio, 0)) 'STARTED
                End Select

                If JOB_Comando_Da_Eseguire <> "32" Then 'TOGLIERE I COMANDI AL DELLA MODALITA ESEGUI

                    ' Only copy and move need the destination to exist. A failure to create it
                    ' ends the job before any file is listed.
                    If JOB_Comando_Da_Eseguire = "2" Or JOB_Comando_Da_Eseguire = "4" Then
                        If Not Directory.Exists(JOB_Cartella_di_Destinazione) Then
                            Try 'JOB_Cartella_di_Destinazione è il fulcro 
                                Directory.CreateDirectory(JOB_Cartella_di_Destinazione)

                            Catch ex As Exception
                                STOP_ALL_TIMERs()
                                Dim yd As String = ex.TargetSite.ToString
                                Dim tmpd As String = ex.Message
                                SCRIVI_NEL_MONITOR(yd, tmpd)
                                SCRIVI_NEL_MONITOR(str(OPZ_Linguaggio, 8) & ".") 'PROCESS_ENDED
                                If OPZ_Mostra_MSG = 1 Then MessageBox.Show(tmpd, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
                                Exit Sub
                            End Try


                        End If
                    End If


                    'VARIABILI PUBBLICHE DI STATO
                    'PROCESS_Numero_Totale_File
                    'PROCESS_Dimensione_Totale_File

                    Dim Cnt_Tot As Long = 0
                    ' Holds the number of source folders, which bounds both folder passes.
                    Dim Cnt_num_file_cartella_orig As Long = 0
                    ' Taken before the scan, so a file written while the job runs is newer than
                    ' the next baseline and is counted by the next sniffer run.
                    Dim Sniffer_Avvio As Date = Now
                    Dim Sniffer_File_Nuovi As Long = 0

                    Timer_Window_Status.Stop()
                    ' The shared totals are reset because the counting loop only adds to them.
                    PROCESS_Numero_Totale_File = 0
                    PROCESS_Dimensione_Totale_File = 0

                    Gestisci_ProgressBar_Parziale(0, 1)
                    Gestisci_ProgressBar_Totale(0, 1)

                    Cnt_num_file_cartella_orig = JOB_Cartelle_di_Origine.Count


                    ' First pass: each source folder must exist and must not hold the destination,
                    ' or the job ends. Folders that pass are counted and sized.
                    For id As Long = 0 To Cnt_num_file_cartella_orig - 1

                        ' One missing source folder ends the whole job before any file is touched,
                        ' even when the others exist.
                        If Directory.Exists(JOB_Cartelle_di_Origine(id)) Then
                            Gestisci_ProgressBar_Parziale(id + 1, Cnt_num_file_cartella_orig)
                            ' True when the destination is the source or lies inside it, by whole
                            ' folder names and ignoring case. Example: source C:\Data with
                            ' destination C:\Data\Out stops the job, since files written there
                            ' would lie inside the tree being read; C:\Database does not.
                            If DENTRO_CARTELLA(JOB_Cartella_di_Destinazione, JOB_Cartelle_di_Origine(id)) Then
                                STOP_ALL_TIMERs()
                                ' Example: destination D:\Data\Out and source D:\Data give "
                                ' D:\Data\Out -> D:\Data:" followed by message 2 and a period.
                                tmp = " " & JOB_Cartella_di_Destinazione & " -> " & JOB_Cartelle_di_Origine(id) & ":" & str(OPZ_Linguaggio, 2) & "."

                                SCRIVI_NEL_MONITOR(str(OPZ_Linguaggio, 4) & tmp)

                                SCRIVI_NEL_MONITOR(str(OPZ_Linguaggio, 8) & ".") 'PROCESS_ENDED
                                If OPZ_Mostra_MSG = 1 Then MessageBox.Show(tmp, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
                                Exit Sub
                            End If
                        Else
                            STOP_ALL_TIMERs()
                            tmp = JOB_Cartelle_di_Origine(id) & " -> " & str(OPZ_Linguaggio, 12) & "."
                            SCRIVI_NEL_MONITOR(tmp)
                            SCRIVI_NEL_MONITOR(str(OPZ_Linguaggio, 8) & ".") 'PROCESS_ENDED
                            If OPZ_Mostra_MSG = 1 Then MessageBox.Show(tmp, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Exit Sub
                        End If

                        ' Directory.GetFiles with no search option sees only files directly in the
                        ' folder, so the listing below runs only when at least one file sits at
                        ' the top level.
                        If Directory.GetFiles(JOB_Cartelle_di_Origine(id)).Count <> 0 Then

                            ' ZallaTia_FILE_LIST is given the job's extension filter, so the
                            ' totals cover only what it returns for this folder.
                            Dim files As String() = ZallaTia.ZallaTia_FILE_LIST(JOB_Cartelle_di_Origine(id), JOB_Estensioni_Personalizzate, False, 0).ToArray
                            PROCESS_Numero_Totale_File += files.Count
                            ' A file counts as new when its last write time is later than the
                            ' previous run. Example: previous run at 10:00 and a file saved at
                            ' 10:05 add one.
                            Sniffer_File_Nuovi += files.Count(Function(f) File.GetLastWriteTime(f) > JOB_Sniffer_Ultima_Esecuzione)
                            ' The byte figure is read from a ZallaTia field right after the
                            ' listing call and added, folder by folder, to the shared size total.
                            PROCESS_Dimensione_Totale_File += ZallaTia.ZallaTia_Status_FILE_ELENCO_IN_DIR_nByte

                        End If

                        ' A stop during counting ends the job before any list is built or any file
                        ' is touched.
                        If PROCESS_JOB_STATUS = 0 Then Timer_Window_Status.Stop() : STOP_ALL_TIMERs() : Exit Sub

                    Next

                    SCRIVI_NEL_MONITOR(str(OPZ_Linguaggio, 5), PROCESS_Numero_Totale_File)
                    ' Sniffer: with no file written since the last run, no command runs and the job
                    ' is armed again.
                    If JOB_Sniffer = "|+| SNIFFER" And Sniffer_File_Nuovi = 0 Then SCRIVI_NEL_MONITOR(str(OPZ_Linguaggio, 11) & ".") : STARTER() : Exit Sub
                    ' Updated on every run that reaches this point, whether or not the job is a
                    ' sniffer.
                    JOB_Sniffer_Ultima_Esecuzione = Sniffer_Avvio
                    SCRIVI_NEL_MONITOR(str(OPZ_Linguaggio, 6), ZallaTia.ZallaTia_BYTE_Converter(PROCESS_Dimensione_Totale_File, 2))
                    'Controllo disco libero

                    If JOB_Comando_Da_Eseguire = "2" Or JOB_Comando_Da_Eseguire = "4" Then

                        ' The root of the destination path names the drive whose free space is
                        ' compared with the file total. Example: 2,000,000 bytes free against
                        ' 3,000,000 bytes of files stops the job before anything is copied or
                        ' moved.
                        Try
                            'Controllo che ci sia spazio libero nella cartella di destinazione
                            Dim Disco_Destinazione As New DriveInfo(Path.GetPathRoot(JOB_Cartella_di_Destinazione))
                            Dim Spazio_Libero As Long = Disco_Destinazione.AvailableFreeSpace

                            If Spazio_Libero < PROCESS_Dimensione_Totale_File Then
                                STOP_ALL_TIMERs()
                                ' The dialog text shows both sizes through
                                ' ZallaTia_BYTE_Converter, while the log line below shows them in
                                ' plain bytes.
                                Dim tmpd As String = Path.GetPathRoot(JOB_Cartella_di_Destinazione) & " -> " & str(OPZ_Linguaggio, 7) & ":" & vbLf & ZallaTia.ZallaTia_BYTE_Converter(Spazio_Libero, 2) & "<" & ZallaTia.ZallaTia_BYTE_Converter(PROCESS_Dimensione_Totale_File, 2)

                                SCRIVI_NEL_MONITOR(str(OPZ_Linguaggio, 7), Spazio_Libero.ToString & " bytes" & " <" & PROCESS_Dimensione_Totale_File.ToString & " bytes")
                                SCRIVI_NEL_MONITOR(str(OPZ_Linguaggio, 8) & ".") 'PROCESS_ENDED
                                If OPZ_Mostra_MSG = 1 Then MessageBox.Show(tmpd, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
                                Exit Sub
                            End If

                        Catch ex As Exception
                            ' Any failure reading the drive, such as a root that names no usable
                            ' drive, ends the job with the exception site and message in the log.
                            Dim yd As String = ex.TargetSite.ToString
                            Dim tmpd As String = ex.Message
                            SCRIVI_NEL_MONITOR(yd, tmpd)
                            SCRIVI_NEL_MONITOR(str(OPZ_Linguaggio, 8) & ".") 'PROCESS_ENDED
                            If OPZ_Mostra_MSG = 1 Then MessageBox.Show(tmpd, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Exit Sub
                        End Try

                    End If

                    ' The lists are sized from the first pass count, and ReDim without Preserve
                    ' drops anything left from an earlier job. With no files the upper bound is
                    ' -1, which gives empty arrays, so the per-file loops below run zero times.
                    ReDim PROCESS_Lista_Totale_File_Origine(PROCESS_Numero_Totale_File - 1)
                    ReDim PROCESS_Lista_Totale_File_Destinazione(PROCESS_Numero_Totale_File - 1)
                    Dim PROCESS_Fold_tot_file_dest(PROCESS_Numero_Totale_File - 1) As String
                    SCRIVI_NEL_MONITOR(str(OPZ_Linguaggio, 9))


                    ' Second pass: each folder is listed again and its results are written at
                    ' Cnt_Tot, which runs across all folders. Index k of the source list and of
                    ' the destination list therefore name the same file, and the arrays sized in
                    ' the first pass must hold every file listed here.
                    For id As Long = 0 To Cnt_num_file_cartella_orig - 1
                        If Directory.GetFiles(JOB_Cartelle_di_Origine(id)).Count <> 0 Then
                            Gestisci_ProgressBar_Totale(id + 1, Cnt_num_file_cartella_orig)
                            Dim files As String() = ZallaTia.ZallaTia_FILE_LIST(JOB_Cartelle_di_Origine(id), JOB_Estensioni_Personalizzate, False, 0).ToArray

                            For f As Integer = 0 To files.Length - 1

                                Windows.Forms.Application.DoEvents()
                                ' Example: the third of four files (f = 2) sets the bar to 100 * 3
                                ' / 4 = 75 and the label to 75.0%.
                                ProgressBar_parziale.Value = 100 * ((1 + f) / files.Count)
                                ' The label shows the same share of the current folder as the bar.
                                Label_Progress_parziale.Text = Format((1 + f) / files.Count, "0.0%")

                                PROCESS_Lista_Totale_File_Origine(Cnt_Tot) = files(f)

                                ' A longer source is a normal folder, while a source of three
                                ' characters or fewer is a drive root such as C:\, which already
                                ' ends in a backslash.
                                If Len(JOB_Cartelle_di_Origine(id)) > 3 Then
                                    ' Example: source C:\Data, file C:\Data\a\b.txt and
                                    ' destination D:\Out give D:\Out\a\b.txt.
                                    PROCESS_Lista_Totale_File_Destinazione(Cnt_Tot) = Replace(files(f), JOB_Cartelle_di_Origine(id), JOB_Cartella_di_Destinazione)
                                Else
                                    ' Example: source C:\ and file C:\x\y.txt with destination
                                    ' D:\Out give D:\Out\x\y.txt. Without the added backslash the
                                    ' result would be D:\Outx\y.txt.
                                    PROCESS_Lista_Totale_File_Destinazione(Cnt_Tot) = Replace(files(f), JOB_Cartelle_di_Origine(id), JOB_Cartella_di_Destinazione & "\")
                                End If

                                Cnt_Tot += 1
                                If PROCESS_JOB_STATUS = 0 Then Exit For

                            Next

                            If PROCESS_JOB_STATUS = 0 Then Exit Sub
                        End If
                    Next


                    If JOB_Comando_Da_Eseguire = "2" Or JOB_Comando_Da_Eseguire = "4" Then
                        SCRIVI_NEL_MONITOR(str(OPZ_Linguaggio, 10))
                        'Ricavo le cartelle interne
                        For i2 As Integer = 0 To PROCESS_Fold_tot_file_dest.Length - 1
                            Try
                                Windows.Forms.Application.DoEvents()
                                Gestisci_ProgressBar_Parziale(i2 + 1, PROCESS_Numero_Totale_File)


                                PROCESS_Fold_tot_file_dest(i2) = Path.GetDirectoryName(PROCESS_Lista_Totale_File_Destinazione(i2))
                                Directory.CreateDirectory(PROCESS_Fold_tot_file_dest(i2))


                            Catch ex As Exception
                                STOP_ALL_TIMERs()
                                Dim yd As String = ex.TargetSite.ToString
                                Dim tmpd As String = ex.Message
                                SCRIVI_NEL_MONITOR(yd, tmpd)
                                SCRIVI_NEL_MONITOR(str(OPZ_Linguaggio, 8) & ".") 'PROCESS_ENDED
                                If OPZ_Mostra_MSG = 1 Then MessageBox.Show(tmpd, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
                                Exit Sub
                            End Try

                        Next
                    End If

                    ' Timer1 stays on while the commands run and is turned off on a stop or after
                    ' the run.
                    Timer1.Enabled = True
                    ' The shared counters are cleared here, and the partial one again before each
                    ' file, so the command step starts each file from zero.
                    Tmp_Cnt_Totale = 0 'Contatore Totale

                    Select Case JOB_Comando_Da_Eseguire
                        Case "2" : SCRIVI_NEL_MONITOR(Copia_RadioButton.Text, str(OPZ_Linguaggio, 0)) 'STARTED
                        Case "4" : SCRIVI_NEL_MONITOR(Taglia_RadioButton.Text, str(OPZ_Linguaggio, 0)) 'STARTED
                        Case "8" : SCRIVI_NEL_MONITOR(Cestina_RadioButton.Text, str(OPZ_Linguaggio, 0)) 'STARTED
                        Case "16" : SCRIVI_NEL_MONITOR(Elimina_RadioButton.Text, str(OPZ_Linguaggio, 0)) 'STARTED
                    End Select

                    For id As Long = 0 To PROCESS_Numero_Totale_File - 1
                        ' DoEvents lets the form handle input between files, and
                        ' PROCESS_JOB_STATUS is checked after each command.
                        Windows.Forms.Application.DoEvents()
                        Tmp_Cnt_Parziale = 0 'Contatore Parziale
                        PROCESS_Current_File = PROCESS_Lista_Totale_File_Origine(id)
                        Try
                            ' FileLen throws when the source file is gone or unreadable, and that
                            ' ends the whole job before this file's command runs, leaving earlier
                            ' files already processed.
                            Label12.Text = ZallaTia.ZallaTia_BYTE_Converter(FileLen(PROCESS_Current_File), 2)
                        Catch ex As Exception
                            STOP_ALL_TIMERs()
                            Dim fls As String = ex.TargetSite.ToString

                            Dim flsm As String = ex.Message
                            If OPZ_Mostra_MSG = 1 Then MessageBox.Show(flsm, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
                            SCRIVI_NEL_MONITOR(fls, flsm)
                            SCRIVI_NEL_MONITOR(str(OPZ_Linguaggio, 8) & ".") 'PROCESS_ENDED
                            Exit Sub

                        End Try

                        Gestisci_ProgressBar_Totale(id + 1, PROCESS_Numero_Totale_File)

                        ' Example: the fifth of twelve files shows 5/12.
                        Label7.Text = (1 + id).ToString & "/" & PROCESS_Numero_Totale_File.ToString
                        Label13.Text = PROCESS_Current_File

                        ' It receives the command code and the index into the shared source and
                        ' destination lists.
                        Eseguo_Comandi_Che_Guevara(JOB_Comando_Da_Eseguire, id)

                        ' A stop ends the job here, so it is neither checked nor armed again.
                        If PROCESS_JOB_STATUS = 0 Then Timer_Window_Status.Stop() : STOP_ALL_TIMERs() : Timer1.Enabled = False : Exit Sub
                    Next

                    'Controllo File
                    If PROCESS_Numero_Totale_File > 0 Then
                        Dim file_trovati As Long = 0
                        For id As Long = 0 To PROCESS_Numero_Totale_File - 1 'Sottrarre uno
                            Windows.Forms.Application.DoEvents()
                            'Controllo File su Destinazione
                            If FILE_ELABORATO(id) Then file_trovati += 1
                        Next

                        ' OK needs every index to pass FILE_ELABORATO. Example: 10 listed and 10
                        ' found logs "OK 10   10", while 10 listed and 9 found logs "ERRORE 10
                        ' 9".
                        If PROCESS_Numero_Totale_File = file_trovati Then
                            SCRIVI_NEL_MONITOR("OK " & PROCESS_Numero_Totale_File & "   " & file_trovati, "")
                            Gestisci_ProgressBar_Parziale(100, 1)
                            Gestisci_ProgressBar_Totale(100, 1)
                            If Donkey_for_Sound_at_Start Then SUONA_WAV(Suono_Success)

                            ' Only after a fully verified move with OPZ_Sovrascrittura = 1 are the
                            ' source folders passed to ZallaTia_DIR_CANCELLA_TUTTO. Folders that
                            ' no longer exist are skipped.
                            If JOB_Comando_Da_Eseguire = "4" And OPZ_Sovrascrittura = 1 Then 'TAGLIA E SOVRASCRIVE LE CARTELLE UNA PER UNA
                                For y As Integer = 0 To JOB_Cartelle_di_Origine.Length - 1
                                    If Directory.Exists(JOB_Cartelle_di_Origine(y)) Then
                                        ZallaTia.ZallaTia_DIR_CANCELLA_TUTTO(JOB_Cartelle_di_Origine(y), 1, False)
                                    End If
                                Next
                            End If
                        Else
                            SCRIVI_NEL_MONITOR("ERRORE " & PROCESS_Numero_Totale_File & "   " & file_trovati, "")
                            If Donkey_for_Sound_at_Start Then SUONA_WAV(Suono_Error)
                            ZallaTia.ZallaTia_TIME_SLEEP(1000)
                        End If
                    End If

                Else 'COMANDO ESEGUI
                    ' A zero file count makes the check after this branch skip its loop, so an
                    ' execute job logs only the end message.
                    PROCESS_Numero_Totale_File = 0

                    Try
                        ' Process.Start returns without waiting for the started program, so the
                        ' job ends while that program may still be running.
                        System.Diagnostics.Process.Start(JOB_File_Da_Eseguire)

                    Catch ex As Exception
                        STOP_ALL_TIMERs()
                        Dim obbFiles As String = ex.TargetSite.ToString
                        Dim obbFilesm As String = ex.Message
                        If OPZ_Mostra_MSG = 1 Then MessageBox.Show(obbFilesm, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        SCRIVI_NEL_MONITOR(obbFiles, obbFilesm)
                        SCRIVI_NEL_MONITOR(str(OPZ_Linguaggio, 8) & ".") 'PROCESS_ENDED
                        Exit Sub
                    End Try

                    ' Execute uses no per-file timers, so all timers stop as soon as the program
                    ' is launched.
                    STOP_ALL_TIMERs()


                End If


                ' Reached by every command, so for copy, move, recycle and delete the file count
                ' runs a second time below.
                SCRIVI_NEL_MONITOR(str(OPZ_Linguaggio, 11) & ".") 'PROCESS_ENDED
                ' Timer1 is turned off before the final check, so only the count runs after this
                ' point.
                Timer1.Enabled = False
                'Controllo File
                If PROCESS_Numero_Totale_File > 0 Then
                    Dim file_trovati As Long = 0
                    For id As Long = 0 To PROCESS_Numero_Totale_File - 1 'Sottrarre uno
                        Windows.Forms.Application.DoEvents()
                        'Controllo File su Destinazione
                        If FILE_ELABORATO(id) Then file_trovati += 1
                    Next

                    If PROCESS_Numero_Totale_File = file_trovati Then
                        SCRIVI_NEL_MONITOR("OK " & PROCESS_Numero_Totale_File & "   " & file_trovati, "")
                        Gestisci_ProgressBar_Parziale(100, 1)
                        Gestisci_ProgressBar_Totale(100, 1)
                        If Donkey_for_Sound_at_Start Then SUONA_WAV(Suono_Success)
                    Else
                        SCRIVI_NEL_MONITOR("ERRORE " & PROCESS_Numero_Totale_File & "   " & file_trovati, "")
                        If Donkey_for_Sound_at_Start Then SUONA_WAV(Suono_Error)
                        ZallaTia.ZallaTia_TIME_SLEEP(1000)
                    End If
                End If


            End If


        End If

        ' Reached after a finished run, or at once when PROCESS_JOB_STATUS was not above zero on
        ' entry. Stops and the sniffer's early return never get here.
        STARTER() 'Attivare Quando Tutto funziona
    End Sub

    ''' <summary>
    ''' True when file id of the job's lists is done: for recycle and delete when it is gone from
    ''' its source path, for the other commands when it stands at its destination.
    ''' </summary>
    Private Function FILE_ELABORATO(ByVal id As Long) As Boolean
        ' Recycle and delete leave no destination file, so they are judged at the source. The
        ' destination list is still filled for them but not read here.
        If JOB_Comando_Da_Eseguire = "8" Or JOB_Comando_Da_Eseguire = "16" Then Return Not File.Exists(PROCESS_Lista_Totale_File_Origine(id))
        Return File.Exists(PROCESS_Lista_Totale_File_Destinazione(id))
    End Function

End Class
