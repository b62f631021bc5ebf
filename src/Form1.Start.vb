Imports System.IO
Imports MoveBot_4_0_Test.ZallaTia

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds no more than its False default anywhere in the code shown here.
    ''' </summary>
    Private Donkey_Boolean As Boolean = False
    Private Donkey_String As String = ""
    ''' <summary>
    ''' Set to True by the NumericUpDown1 value handler once the interval count is first changed.
    ''' </summary>
    Private Donkey_for_NumericUpDown1 As Boolean = False
    ''' <summary>
    ''' Set at the end of the first Load; it makes any later Load exit at once. The event handlers
    ''' play their sounds only while it is True, so controls filled during start-up stay silent.
    ''' </summary>
    Private Donkey_for_Sound_at_Start As Boolean = False
    ''' <summary>
    ''' Becomes True just before the welcome message is written, partway through Load.
    ''' </summary>
    Private Donkey_for_LOG_at_Start As Boolean = False

    'PUBLIC PATH VARIABLES
    Public Log_Path As String = My.Application.Info.DirectoryPath & "\" & "mvbt.log"
    ''' <summary>
    ''' Every support file sits in the program's own folder, so each path is fixed when the form is
    ''' created.
    ''' </summary>
    Public Est_Per_Path As String = My.Application.Info.DirectoryPath & "\" & "ep_movebot_4_0.cfg"
    Public OPZ_Path As String = My.Application.Info.DirectoryPath & "\" & "mvbt.opz"
    Public JOB_Path As String = My.Application.Info.DirectoryPath & "\" & "default.job"
    ''' <summary>
    ''' A folder, not a file; Load creates it when it does not exist.
    ''' </summary>
    Public JOB_User_Path As String = My.Application.Info.DirectoryPath & "\" & "User_Path"

    'PUBLIC VARIABLES FOR OPTIONS
    Public OPZ_Linguaggio As Byte = 0
    ''' <summary>
    ''' The options use 1 for on and 0 for off. OPZ_Linguaggio instead picks a row from 0 to 6 in
    ''' every message table, and a value outside that range makes those lookups throw.
    ''' </summary>
    Public OPZ_Mostra_MSG As Byte = 1
    Public OPZ_Suono_ONOFF As Byte = 1
    Public OPZ_Sotto_Cartelle As Byte = 1
    Public OPZ_Sovrascrittura As Byte = 1
    Public OPZ_AutoKill_LOG_file As Byte = 1
    Public OPZ_AutoStart_Windows As Byte = 0
    Public OPZ_AutoTray As Byte = 0
    ''' <summary>
    ''' CTRL_UNLocK_CODE returns 0 for this default without checking anything.
    ''' </summary>
    Public UNLOCK_CODE As String = "Free_Edition"


    'PUBLIC VARIABLES FOR JOB
    Public JOB_Cartelle_di_Origine(5) As String
    Public JOB_Cartella_di_Destinazione As String = ""
    Public JOB_Modalita_Estensioni As String = ""
    Public JOB_Estensioni_Personalizzate As String = ""
    ''' <summary>
    ''' Nine characters, each "1" or "0", one per file category in this order: audio, video, images,
    ''' documents, backup, compressed, executable/system, CD/DVD, temporary.
    ''' </summary>
    Public JOB_CUSTOM_Stringa As String = "000000000"
    Public JOB_Comando_Da_Eseguire As String = ""
    Public JOB_File_Da_Eseguire As String = ""
    ''' <summary>
    ''' "2" means daily at a set time, "4" means a fixed date and time, and "8" means every N units.
    ''' </summary>
    Public JOB_Timer_Modalita As String = ""
    Public JOB_Timer_Orario As String = ""
    Public JOB_Timer_Data As String = ""
    Public JOB_Timer_Quantita_di_Tempo As String = ""
    ''' <summary>
    ''' The raw NumericUpDown count; STARTER multiplies it into seconds.
    ''' </summary>
    Public JOB_Timer_Quantita_di_Tempo_for_NU As Long = 0
    ''' <summary>
    ''' "2" means minutes, "4" means hours and "8" means days.
    ''' </summary>
    Public JOB_Timer_Unita_di_Misura_Tempo As String = ""
    ''' <summary>
    ''' "|+| SNIFFER" when the sniffer box is checked, "|-| SNIFFER" otherwise.
    ''' </summary>
    Public JOB_Sniffer As String = ""
    ' When the files of the last run of the job were listed; every file is new until the first run.
    Private JOB_Sniffer_Ultima_Esecuzione As Date = Date.MinValue

    'PUBLIC VARIABLES FOR OPERATION
    Public PROCESS_Numero_Totale_File As Long = 0
    Public PROCESS_Dimensione_Totale_File As Long = 0
    ''' <summary>
    ''' Declared with upper bound 1024, so each list has 1025 slots.
    ''' </summary>
    Public PROCESS_Lista_Totale_File_Origine(1024) As String
    Public PROCESS_Lista_Totale_File_Destinazione(1024) As String
    Public PROCESS_Lista_Estensioni_File As String = ""
    Public PROCESS_Current_File = ""
    Public PROCESS_STRINGA_DI_COMANDO As String = ""
    ''' <summary>
    ''' 1 while the job timers run and 0 once they are stopped.
    ''' </summary>
    Public PROCESS_JOB_STATUS As Byte = 0
    Public LAST_STATUS_MESSAGE As String = "OK"

    'PUBLIC VARIABLES FOR SUPPORT
    Public SBLOCCO_Directories As Byte = 1

    'PUBLIC ESTENSIONI FILE
    Public Estensioni_F_AUDIO As String = "aif,iff,m3u,m4a,mid,mp3,mpa,ra,wav,wma,aa,aa3,acd,acm,afc,als,amr,amxd,amz,ape,at3,caf,cda,cpr,dcf,dmsa,dmse,dss,emp,emx,flac,ftm,gpx,logic,m3u8,m4b,m4r,midi,mod,mxl,nbs,nki,nra,ogg,omf,pcast,pls,ptf,ptx,ram,rns,rx2,seq,sesx,sib,slp,snd,trak"
    Public Estensioni_F_BACKUP As String = "001,arc,asd,bkp,bup,dba,dbk,fbw,gho,mddata,mdinfo,nba,nbd,nbk,nbu,obk,old,orig,sbu,tlg"
    Public Estensioni_F_COMPRESSI As String = "7z,cbr,deb,gz,pkg,rar,rpm,sitx,tar,gz,zip,zipx,alz,bz,bz2,cbz,mpkg,pet,sfx,sit,tgz,war"
    Public Estensioni_F_DOCUMENTI As String = "doc,docx,log,msg,odt,pages,rtf,tex,txt,wpd,wps,abw,bib,dotx,dwd,eml,fdx,gdoc,lst,sig,sty,wps,wpt,xlr,xls,xlsx,gsheet,nb,numbers,ods,qpw,tmv,wks,xlsb,xltm,xltx,accdb,db,dbf,mdb,pdb,sql,adp,cdb,dsn,fmp12,fp7,frm,mdf,mwb,ora,pdb,qvd,sqlite,sqlitedb,te,tps,indd,pct,pdf,book,cdf,cst,dot,dtx,fcdt,fm,hfd,hft,hpd,hpt,idml,inx,isd,lbl,ltf,mdi,pcl,pmd,ppp,pub,qxb,qxp,rels,spub,wwf,xps"
    Public Estensioni_F_CD_DVD As String = "bin,cue,dmg,iso,mdf,toast,vcd,ccd,cdi,disc,dmgpart,e01,ecm,img,img,mdx,nrg,nri,omg,pvm,vdi,vhd,vmdk,xva"
    Public Estensioni_F_EXE_SYS As String = "apk,app,bat,cgi,com,exe,gadget,jar,pif,vb,wsf,ahk,cel,celx,cmd,ear,ipa,mel,ms,paf,prg,ps1,vbs,wiz,ws,xap,xbap,cab,cpl,cur,deskthemepack,dll,dmp,drv,icns,ico,lnk,ocx,sys"
    Public Estensioni_F_IMMAGINI As String = "bmp,dds,gif,jpg,png,psd,pspimage,tga,thm,tif,tiff,yuv,abm,afx,cpg,cpt,dcm,dib,dpx,dt2,hdp,ipx,itc2,jp2,jpeg,jps,jpx,max,mng,mpo,mxi,pictclipping,ppm,psp,pspbrush,pvr,pxm,sdr,sid,skm,thm,tif,wb1,wbc,wbd,wbz,xcf"
    Public Estensioni_F_TEMP As String = "tmp,temp,$,$$,$$$,??_,~,old,_mp,chk,gid"
    Public Estensioni_F_VIDEO As String = "3g2,3gp,asf,asx,avi,flv,m4v,mov,mp4,mpg,rm,srt,swf,vob,wmv,aepx,ale,avp,avs,bdm,bik,bin,bsf,camproj,cpi,dash,divx,dmsm,dream,dvdmedia,dzm,dzp,edl,f4v,fbr,fcproject,hdmov,imovieproj,ism,ismv,m2p,mkv,mod,moi,mpeg,mts,mxf,ogv,otrkey,pds,prproj,psh,r3d,rcproject,rmvb,scm,smil,snagproj,sqz,stx,swi,tix,trp,ts,veg,vf,vro,webm,wlmp,wtv,xvid,yuv"

    ''' <summary>
    ''' Flipped on every status-timer tick so the status icon alternates between two images.
    ''' </summary>
    Private BULLET_STATUS As Boolean = False
    Private Tmp_Cnt_Parziale As Single = 0
    Private Tmp_Cnt_Totale As Single = 0


    Public Sub New()

        ' Chiamata necessaria alla finestra principale.
        InitializeComponent()

    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Mono raises Load again when the tray's Show brings back a window that ShowInTaskbar made anew:
        ' the start-up, which sets this flag at its end, runs once.
        If Donkey_for_Sound_at_Start Then Exit Sub
        ' Creating the log first means it exists before FileLen reads its size near the end of
        ' Load, because FileLen throws on a missing file.
        LOAD_CREA_FILE_LOG()

        ' Sound starts off while the defaults are set; the sound flag, which is only set later,
        ' also keeps the handlers silent here.
        OPZ_Suono_ONOFF = 0

        'ASSEGNZAIONE VALORI DI DEFAULT PER I JOB
        DateTimePicker4.MinDate = Now.Date

        ReDim JOB_Cartelle_di_Origine(0)
        ' If a special folder cannot be resolved, the catch is empty so start-up continues with
        ' whatever values were already set.
        Try
            JOB_Cartelle_di_Origine(0) = Environment.GetFolderPath(Environment.SpecialFolder.Desktop)
            JOB_Cartella_di_Destinazione = Environment.GetFolderPath(Environment.SpecialFolder.Personal)
        Catch ex As Exception

        End Try
        Dir_DEST.Text = JOB_Cartella_di_Destinazione
        ' These defaults use the same mode codes the timer handlers read: mode "2" is daily, unit
        ' "2" is minutes.
        JOB_Modalita_Estensioni = "2"
        JOB_Estensioni_Personalizzate = "jpg,avi,txt,iso"
        JOB_CUSTOM_Stringa = "000000000"
        JOB_Comando_Da_Eseguire = "2"
        JOB_File_Da_Eseguire = Environment.GetFolderPath(Environment.SpecialFolder.System) & "\calc.exe"
        JOB_Timer_Modalita = "2"
        JOB_Timer_Orario = "10:00:00"
        ' Assigning a Date to a String stores it in the current culture's date format, which the
        ' tick handler later parses back with CDate.
        JOB_Timer_Data = Now.Date
        JOB_Timer_Quantita_di_Tempo = "5"
        JOB_Timer_Unita_di_Misura_Tempo = "2"
        JOB_Sniffer = "|-| SNIFFER"

        'CONTROLLO PRESENZA JOB DEFAULT E CARTELLA DEI JOB
        Try
            'CREAZIONE CARTELLA DEI JOB
            If System.IO.Directory.Exists(JOB_User_Path) = False Then System.IO.Directory.CreateDirectory(JOB_User_Path)
            If IO.File.Exists(JOB_Path) = False Then
                ' A missing default job is written out from the defaults just set, so the LOAD_JOB
                ' call below always has a file to read.
                SALVA_JOB("")
            End If
        Catch ex As Exception
            'VISUALIZZO ERRORE
            Dim STMSG As String = ex.TargetSite.ToString
            Dim STERR As String = ex.Message
            ' The message box appears only when OPZ_Mostra_MSG is 1, but the error always reaches
            ' the monitor.
            If OPZ_Mostra_MSG = 1 Then MessageBox.Show(STERR, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
            'SCRIVO INFORMAZIONI NEL MONITOR
            SCRIVI_NEL_MONITOR(STMSG, STERR)
        End Try

        EXE_TextBox.Text = JOB_File_Da_Eseguire

        'ALLINEO LORARIO DEL TIMER


        JOB_Timer_Orario = DateTimePicker1.Text

        'CARICO IL JOB IDENTIFICATORE SE PRESENTE 
        LOAD_JOB("")

        'CONTROLLO PRESENZA FILE OPZIONI
        Try
            'PROVVEDO A CREARE O SALVARE IL FILE DELLE OPZIONI
            If System.IO.File.Exists(OPZ_Path) = False Then
                ' The options file is written with the current in-memory values only when it does
                ' not exist, so an existing file is never overwritten here.
                OPZIONI_SALVA()
            End If

        Catch ex As Exception
            'VISUALIZZO ERRORE
            Dim STMSG As String = ex.TargetSite.ToString
            Dim STERR As String = ex.Message
            If OPZ_Mostra_MSG = 1 Then MessageBox.Show(STERR, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
            SCRIVI_NEL_MONITOR(STMSG, STERR)
        End Try

        'CONTROLLO PERISTENZA LOG E ALTRI FILE DI SUPPORTO
        Donkey_for_LOG_at_Start = True

        ' Runs after the log flag is set and before LOAD_OPZIONI, so the welcome message is
        ' written with the options still at their initial values.
        LOAD_SCRIVI_MESSAGGIO_BENVENUTO()

        LOAD_OPZIONI()


        ' BeginInvoke queues the tray hide until after Load returns, once the form has been shown
        ' by the message loop.
        If OPZ_AutoTray = 1 Then BeginInvoke(New MethodInvoker(AddressOf NascondiInTrayBar))

        'CARICO LA LINGUA DEL PROGRAMMA
        LOAD_OPZIONI_LINGUA(OPZ_Linguaggio)
        ' From here on, the handlers play their sounds and any repeated Load exits at its first
        ' line.
        Donkey_for_Sound_at_Start = True


        'CONTROLLO PRESENZA E ESISTENZA CODICE DI VERIFICA SERIE E CREO O CARICO IL CODICE
        If System.IO.File.Exists(My.Application.Info.DirectoryPath & "\" & ZallaTia.ZallaTia_CODICE_GET_SERIAL_UUID(1, False) & ".COD") = True Then
            ' The code file is named after the value ZallaTia returns for this machine. If it
            ' exists, its first line becomes UNLOCK_CODE; if not, the current UNLOCK_CODE is saved
            ' to create it.
            UNLOCK_CODE = LOAD_UNLocK_CODE()
        Else
            SAVE_UNLocK_CODE()
        End If

        'AUTDISTRUTTORE DEL LOG SE IMPOSTATO COME OPZIONE
        If OPZ_AutoKill_LOG_file = 1 And FileLen(Log_Path) > 16 * 1024 ^ 2 Then LOG_MANAGEMENT(1)


        ' Queued like the tray hide, so the update check runs on the UI thread only after the form
        ' has finished loading.
        BeginInvoke(New MethodInvoker(AddressOf CONTROLLA_AGGIORNAMENTI_SOFTWARE))

    End Sub

    'CONTROLLA LA SERIE 
    Public Function CTRL_UNLocK_CODE(ByVal Stringa_Codice As String) As Byte
        ' One flag for each of four checks. The result is their sum, from 0 to 4, and only 4 means
        ' every check passed.
        Dim FLAGS(3) As Byte
        Dim FLAG_TOT As Byte = 0
        Dim CODE As String = Stringa_Codice
        Try

            ' An empty code or the free-edition text skips all checks and returns 0.
            If CODE.Length > 0 And CODE <> "Free_Edition" Then
                ' Four parts separated by "-" are expected; a code with fewer parts throws when a
                ' part is indexed, and the catch leaves the result at 0.
                Dim CODE_STRING() As String = CODE.Split("-")

                'CONTROLLO ANTI EDIT DLE STRINGHE DEL CODICE
                'CONTROLLO IL CODICE ANTI BANNER
                Dim COD_TEMP As Integer = (ZallaTia.ZallaTia_BYTE_BIT_to_BYTE(CODE_STRING(3))) + 744
                ' The fourth part is converted by ZallaTia and offset by 744, then compared with
                ' what Form4.CodiceAntiBanner returns for the first part.
                Dim COD_TEMP_REF As Integer = Form4.CodiceAntiBanner(CODE_STRING(0), COD_TEMP)
                ' Besides matching, the fourth part must also be exactly 8 characters long.
                If COD_TEMP = COD_TEMP_REF And CODE_STRING(3).Length = 8 Then
                    FLAGS(0) = 1
                Else
                    FLAGS(0) = 0
                End If

                'CONTROLLO ID DEL SISTEMA
                Dim CONTATORE As Single = 0.1
                Dim ID_Device_REF As Single = 0
                Dim Str_from_ID_device As String = ZallaTia.ZallaTia_CODICE_GET_SERIAL_UUID(1, False) & Form4.TextBox3.Text
                For Each c As Char In Str_from_ID_device.ToArray
                    ID_Device_REF += Asc(c) * CONTATORE
                    CONTATORE += 0.1
                Next
                ' Converting to Integer rounds the Single, so 19.7 becomes 20.
                Dim ID_Device_TEMP As Integer = ID_Device_REF

                ' Val reads only the leading digits, so "12a4" gives 12.
                Dim ID_Device_TEMP_DEEP As Integer = Val(CODE_STRING(1))
                ' The second part must equal the rounded sum and be 6 characters long.
                If ID_Device_TEMP = ID_Device_TEMP_DEEP And CODE_STRING(1).Length = 6 Then
                    FLAGS(1) = 1
                Else
                    FLAGS(1) = 0
                End If


                'CONTROLLO CHECKSUM
                Dim Str_from_checksum_length As Integer = Str_from_ID_device.Length


                ' The third part holds a length, not a sum: for the check to pass, it must equal
                ' the character count of the machine string plus Form4.TextBox3.
                Dim CHECKSUM_REF As Integer = Val(CODE_STRING(2))

                ' It must also be written with exactly 3 characters.
                If Str_from_checksum_length = CHECKSUM_REF And CODE_STRING(2).Length = 3 Then
                    FLAGS(2) = 1
                Else
                    FLAGS(2) = 0
                End If

                'CONTROLLO LE OPZIONI
                If CODE_STRING(3).ToCharArray.GetUpperBound(0) > 7 Then
                    FLAGS(3) = 0
                Else
                    FLAGS(3) = 1
                End If

                ' The sum is only reached when nothing above threw; any exception leaves FLAG_TOT
                ' at 0.
                FLAG_TOT = FLAGS(0) + FLAGS(1) + FLAGS(2) + FLAGS(3)
            End If
        Catch ex As Exception
            'VISUALIZZO ERRORE
            Dim STMSG As String = ex.Source
            Dim STERR As String = "Dati mancanti o formato errato."
            If OPZ_Mostra_MSG = 1 Then MessageBox.Show(STERR, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            'SCRIVO INFORMAZIONI NEL MONITOR
            SCRIVI_NEL_MONITOR(STMSG, STERR)
        End Try
        Return FLAG_TOT
    End Function

    ''' <summary>
    ''' Output mode replaces the file, which then holds UNLOCK_CODE as a single line.
    ''' </summary>
    Public Sub SAVE_UNLocK_CODE()
        Try
            ' The file number is fixed at 111, so FileOpen fails if that number is still open
            ' elsewhere.
            FileOpen(111, My.Application.Info.DirectoryPath & "\" & ZallaTia.ZallaTia_CODICE_GET_SERIAL_UUID(1, False) & ".COD", OpenMode.Output)
            PrintLine(111, UNLOCK_CODE)
            FileClose(111)
        Catch ex As Exception
            'VISUALIZZO ERRORE
            Dim STMSG As String = ex.TargetSite.ToString
            Dim STERR As String = ex.Message
            If OPZ_Mostra_MSG = 1 Then MessageBox.Show(STERR, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
            SCRIVI_NEL_MONITOR(STMSG, STERR)
        End Try
    End Sub

    ''' <summary>
    ''' Returns the first line of the code file, or an empty string if opening or reading fails.
    ''' </summary>
    Public Function LOAD_UNLocK_CODE() As String
        Dim STR_RETURN As String = ""
        Try

            FileOpen(112, My.Application.Info.DirectoryPath & "\" & ZallaTia.ZallaTia_CODICE_GET_SERIAL_UUID(1, False) & ".COD", OpenMode.Input)
            STR_RETURN = LineInput(112)
            FileClose(112)
        Catch ex As Exception
            'VISUALIZZO ERRORE
            Dim STMSG As String = ex.TargetSite.ToString
            Dim STERR As String = ex.Message
            If OPZ_Mostra_MSG = 1 Then MessageBox.Show(STERR, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
            SCRIVI_NEL_MONITOR(STMSG, STERR)
        End Try
        Return STR_RETURN
    End Function

    ''' <summary>
    ''' Writes the first-start line only when the file is missing, so an existing log is never reset
    ''' here.
    ''' </summary>
    Private Sub LOAD_CREA_FILE_LOG()
        If File.Exists(Log_Path) = False Then
            Using sw As StreamWriter = File.CreateText(Log_Path)
                sw.WriteLine(Now() & " | >>>>> MOVEBOT FILE LOG 4.0 FIRST START <<<<<")
            End Using
        End If
    End Sub

    ''' <summary>
    ''' Builds the nine-character JOB_CUSTOM_Stringa from the category checkboxes; for example, only
    ''' audio and temporary checked gives "100000001".
    ''' </summary>
    Private Function CODIFICA_CUSTOM_STRINGA()
        Dim CODICE As String = ""
        ' Slot 0 is never filled; slots 1 to 9 follow the category order.
        Dim STR(9) As Char
        'DETERMINO IL VALORE
        If SF_audio.Checked = True Then STR(1) = "1" Else STR(1) = "0"
        If SF_video.Checked = True Then STR(2) = "1" Else STR(2) = "0"
        If SF_immagini.Checked = True Then STR(3) = "1" Else STR(3) = "0"
        If SF_documenti.Checked = True Then STR(4) = "1" Else STR(4) = "0"
        If SF_backup.Checked = True Then STR(5) = "1" Else STR(5) = "0"
        If SF_compressi.Checked = True Then STR(6) = "1" Else STR(6) = "0"
        If SF_exe_sys.Checked = True Then STR(7) = "1" Else STR(7) = "0"
        If SF_cd_dvd.Checked = True Then STR(8) = "1" Else STR(8) = "0"
        If SF_temp.Checked = True Then STR(9) = "1" Else STR(9) = "0"
        For i = 1 To 9
            CODICE &= STR(i)
        Next
        Return CODICE

    End Function

    ''' <summary>
    ''' The inverse of CODIFICA_CUSTOM_STRINGA. Mid returns "" for a position past the end of the
    ''' string, so a short string leaves the missing categories unchecked.
    ''' </summary>
    Private Sub DECODIFICA_CUSTOM_STRINGA()
        If Mid(JOB_CUSTOM_Stringa, 1, 1) = "1" Then SF_audio.Checked = True Else SF_audio.Checked = False
        If Mid(JOB_CUSTOM_Stringa, 2, 1) = "1" Then SF_video.Checked = True Else SF_video.Checked = False
        If Mid(JOB_CUSTOM_Stringa, 3, 1) = "1" Then SF_immagini.Checked = True Else SF_immagini.Checked = False
        If Mid(JOB_CUSTOM_Stringa, 4, 1) = "1" Then SF_documenti.Checked = True Else SF_documenti.Checked = False
        If Mid(JOB_CUSTOM_Stringa, 5, 1) = "1" Then SF_backup.Checked = True Else SF_backup.Checked = False
        If Mid(JOB_CUSTOM_Stringa, 6, 1) = "1" Then SF_compressi.Checked = True Else SF_compressi.Checked = False
        If Mid(JOB_CUSTOM_Stringa, 7, 1) = "1" Then SF_exe_sys.Checked = True Else SF_exe_sys.Checked = False
        If Mid(JOB_CUSTOM_Stringa, 8, 1) = "1" Then SF_cd_dvd.Checked = True Else SF_cd_dvd.Checked = False
        If Mid(JOB_CUSTOM_Stringa, 9, 1) = "1" Then SF_temp.Checked = True Else SF_temp.Checked = False

    End Sub

    ' Set once the exit is confirmed: Mono's Application.Exit raises Closing, which then asks no more.
    Private USCITA_CONFERMATA As Boolean = False

    ''' <summary>
    ''' Returns True once the user confirms and the application exit has been requested, and False
    ''' if the user declines.
    ''' </summary>
    Private Function ESCI_DA_MOVEBOT() As Boolean
        If OPZ_Suono_ONOFF = 1 Then
            SUONA_WAV(11)
        End If


        Dim RISPOSTA_ESCI_DA_MOVEBOT As Boolean = True


        Dim ExitMessage(6, 0) As String

        Dim NMESS As Byte = 0

        ExitMessage(0, NMESS) = "Quit the program?"
        ExitMessage(1, NMESS) = "Chiudere il programma?"
        ExitMessage(2, NMESS) = "Quittez le programme?"
        ExitMessage(3, NMESS) = "Beenden Sie das Programm?"
        ExitMessage(4, NMESS) = "Salir del programa?"
        ExitMessage(5, NMESS) = "Sair Do programa?"
        ExitMessage(6, NMESS) = "Выход из программы?"

        ' The confirmation text is picked by language row, so OPZ_Linguaggio must be 0 to 6 here.
        If MessageBox.Show(ExitMessage(OPZ_Linguaggio, 0), Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            'FACCIO USCIRE MOVEBOT
            USCITA_CONFERMATA = True
            ' Disposing the icon before Application.Exit takes it out of the notification area.
            NotifyIcon1.Dispose()
            Application.Exit()
        Else
            RISPOSTA_ESCI_DA_MOVEBOT = False
        End If
        Return RISPOSTA_ESCI_DA_MOVEBOT

    End Function

    ''' <summary>
    ''' The table is indexed as (language, message): 0 is checking, 1 is no updates, 2 is update
    ''' available and 3 is connection error.
    ''' </summary>
    Public Sub CONTROLLA_AGGIORNAMENTI_SOFTWARE()

        Dim CONTROLLO_AGGIORNAMENTI_STRING(6, 3) As String
        Dim TH As Integer = 0
        'CONTROLLO AGGIORNAMENTI
        CONTROLLO_AGGIORNAMENTI_STRING(0, TH) = "Update check."
        CONTROLLO_AGGIORNAMENTI_STRING(1, TH) = "Controllo degli aggiornamenti."
        CONTROLLO_AGGIORNAMENTI_STRING(2, TH) = "Vérification des mises à jour."
        CONTROLLO_AGGIORNAMENTI_STRING(3, TH) = "Update-Prüfung."
        CONTROLLO_AGGIORNAMENTI_STRING(4, TH) = "Comprobación de actualización."
        CONTROLLO_AGGIORNAMENTI_STRING(5, TH) = "Verificação de atualização."
        CONTROLLO_AGGIORNAMENTI_STRING(6, TH) = "Проверка обновлений."
        TH = 1
        'NO UPDATES
        CONTROLLO_AGGIORNAMENTI_STRING(0, TH) = "No New updates."
        CONTROLLO_AGGIORNAMENTI_STRING(1, TH) = "Nessun nuovo aggiornamento."
        CONTROLLO_AGGIORNAMENTI_STRING(2, TH) = "Pas de nouvelles mises à jour."
        CONTROLLO_AGGIORNAMENTI_STRING(3, TH) = "Keine neuen Updates."
        CONTROLLO_AGGIORNAMENTI_STRING(4, TH) = "No hay nuevas actualizaciones."
        CONTROLLO_AGGIORNAMENTI_STRING(5, TH) = "Não há novas atualizações."
        CONTROLLO_AGGIORNAMENTI_STRING(6, TH) = "Нет новых обновлений."
        TH = 2
        'OK UPDATES
        CONTROLLO_AGGIORNAMENTI_STRING(0, TH) = "Updates available."
        CONTROLLO_AGGIORNAMENTI_STRING(1, TH) = "Aggiornamento disponibile."
        CONTROLLO_AGGIORNAMENTI_STRING(2, TH) = "Mise à jour disponible."
        CONTROLLO_AGGIORNAMENTI_STRING(3, TH) = "Updates verfügbar."
        CONTROLLO_AGGIORNAMENTI_STRING(4, TH) = "Hay actualizaciones disponibles."
        CONTROLLO_AGGIORNAMENTI_STRING(5, TH) = "Há atualizações disponíveis."
        CONTROLLO_AGGIORNAMENTI_STRING(6, TH) = "Доступно обновление."
        TH = 3
        'ERRRRO UPDATES
        CONTROLLO_AGGIORNAMENTI_STRING(0, TH) = "Unable to establish connection with the server. Check your internet connection or firewall."
        CONTROLLO_AGGIORNAMENTI_STRING(1, TH) = "Impossibile stabilire una connessione con il server. Controllare la connessione internet oppure il firewall."
        CONTROLLO_AGGIORNAMENTI_STRING(2, TH) = "Impossible d'établir la connexion avec le serveur. Vérifiez votre connexion Internet ou pare-feu (firewall)."
        CONTROLLO_AGGIORNAMENTI_STRING(3, TH) = "Kann Verbindung mit dem Server herzustellen. Überprüfen Sie Ihre Internetverbindung oder eine Firewall."
        CONTROLLO_AGGIORNAMENTI_STRING(4, TH) = "No se puede establecer conexión con el servidor. Compruebe su conexión a Internet o servidor de seguridad (firewall)."
        CONTROLLO_AGGIORNAMENTI_STRING(5, TH) = "Não é possível estabelecer conexão com o servidor. Verifique a sua ligação à Internet ou firewall."
        CONTROLLO_AGGIORNAMENTI_STRING(6, TH) = "Не удалось установить соединение с сервером. Проверьте подключение к Интернету или брандмауэр."

        SCRIVI_NEL_MONITOR("========================================", "")
        SCRIVI_NEL_MONITOR(CONTROLLO_AGGIORNAMENTI_STRING(OPZ_Linguaggio, 0), "")


        'LEGGO IL FILE DI AGGIORNAMENTO ONLINE E LO INDICIZZO
        Dim UPDATE_FILE As System.Collections.ArrayList = ZallaTia_FILE_ONLINE_READ("http://updates.example/MOVEBOT_UPDATES/MoveBot_4_UpDate.txt", "=", Application.StartupPath & "\Update.info", False, OPZ_Linguaggio)

        'CONTROLLO SE è POSSIBILE CONTATTARE IL SERVER PER IL FILE DI AGGIONAMENTO
        Dim MSGERR As String = ""

        ' Nothing means the update file could not be read, so the error text is shown and nothing
        ' else happens.
        If UPDATE_FILE Is Nothing Then
            'MANCATA LETTURA DEL FILE DA SERVER
            MSGERR = CONTROLLO_AGGIORNAMENTI_STRING(OPZ_Linguaggio, 3)
            ' Unlike the other error paths, this one tests OPZ_Mostra_MSG <> 0, and it writes
            ' nothing to the monitor.
            If OPZ_Mostra_MSG <> 0 Then MessageBox.Show(MSGERR, My.Application.Info.Title & ": " & CONTROLLO_AGGIORNAMENTI_STRING(OPZ_Linguaggio, 0), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            ' Item 2 of the list is the remote version, item 3 is shown in Label4, and item 4 plus
            ' the language index is the text. A missing item or an unparsable version throws and
            ' is caught below.
            Try

                'CONTROLLO SE CE' UN AGGIORNAMENTO DISPONSIBILE
                If New Version(CStr(UPDATE_FILE(2))) > New Version(Application.ProductVersion) Then
                    'POSSO OFFRIRLO SE SOPRA.... LO STATO ONLINE è PIU AGGIONATO RISPETTO A QUELLO INSTALLATO
                    'AVVISO DELL'AGGIORNAMENTO DISPONIBILE

                    'OK UPDATE
                    'AVVISO DELL'AGGIORNAMENTO DISPONIBILE
                    SCRIVI_NEL_MONITOR(CONTROLLO_AGGIORNAMENTI_STRING(OPZ_Linguaggio, 2), CStr(UPDATE_FILE(2)))
                    SCRIVI_NEL_MONITOR("========================================", "")



                    ' The main form is disabled and Form2 is put on top, so the update notice is
                    ' shown in front of a form that cannot be used.
                    Enabled = False
                    Me.TopMost = False
                    Form2.TopMost = True
                    Form2.Label2.Text = UPDATE_FILE(4 + OPZ_Linguaggio)
                    Form2.Label3.Text = UPDATE_FILE(2)
                    Form2.Label4.Text = UPDATE_FILE(3)
                    Form2.Label7.Show()
                    Form2.Show()
                    SUONA_WAV(Suono_Button)
                Else
                    'NO UUPDATE
                    SCRIVI_NEL_MONITOR(CONTROLLO_AGGIORNAMENTI_STRING(OPZ_Linguaggio, 1), CStr(UPDATE_FILE(2)))
                    SCRIVI_NEL_MONITOR("========================================", "")

                    ' When there is no update, Form2's labels are filled but the form is not
                    ' shown.
                    Form2.Label3.Text = Application.ProductVersion
                    Form2.Label2.Text = CONTROLLO_AGGIORNAMENTI_STRING(OPZ_Linguaggio, 1)
                    Form2.Label4.Text = UPDATE_FILE(3)
                    Form2.Label7.Hide()
                End If
            Catch ex As Exception
                Dim MSG_TEMP As String = ""
                ' The text joins the error number, the check title, the exception message, a line
                ' break, today's date and the no-updates text.
                MSG_TEMP = Err.Number.ToString & " | " & CONTROLLO_AGGIORNAMENTI_STRING(OPZ_Linguaggio, 0) & " " & ex.Message & Chr(13) & Now.Date.ToString & " " & CONTROLLO_AGGIORNAMENTI_STRING(OPZ_Linguaggio, 1)
                If OPZ_Mostra_MSG <> 0 Then MessageBox.Show(MSG_TEMP, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)

            End Try
        End If
    End Sub

End Class
