Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.M_Principale = New System.Windows.Forms.MenuStrip()
        Me.MP_Azioni = New System.Windows.Forms.ToolStripMenuItem()
        Me.MP_Info_Aggiornamenti = New System.Windows.Forms.ToolStripMenuItem()
        Me.MP_Azioni_JOB = New System.Windows.Forms.ToolStripMenuItem()
        Me.MP_Azioni_JOB_avvia = New System.Windows.Forms.ToolStripMenuItem()
        Me.MP_Azioni_ferma = New System.Windows.Forms.ToolStripMenuItem()
        Me.MP_Azioni_carica = New System.Windows.Forms.ToolStripMenuItem()
        Me.MP_Azioni_salva = New System.Windows.Forms.ToolStripMenuItem()
        Me.MP_LOG = New System.Windows.Forms.ToolStripMenuItem()
        Me.MP_Azioni_LOG_visualizza = New System.Windows.Forms.ToolStripMenuItem()
        Me.MP_Azioni_LOG_KillNow = New System.Windows.Forms.ToolStripMenuItem()
        Me.MP_Azioni_Nascondi = New System.Windows.Forms.ToolStripMenuItem()
        Me.MP_Azioni_Esci = New System.Windows.Forms.ToolStripMenuItem()
        Me.MP_Opzioni = New System.Windows.Forms.ToolStripMenuItem()
        Me.MP_Opzioni_Autostart = New System.Windows.Forms.ToolStripMenuItem()
        Me.MP_Opzioni_AutoTray = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.MP_Opzioni_Sottocartelle = New System.Windows.Forms.ToolStripMenuItem()
        Me.MP_Opzioni_Sovrascrivi = New System.Windows.Forms.ToolStripMenuItem()
        Me.MP_Opzioni_Suono = New System.Windows.Forms.ToolStripMenuItem()
        Me.MP_Opzioni_AutoKill_LOG = New System.Windows.Forms.ToolStripMenuItem()
        Me.MP_Opzioni_Mostra_MSG = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.MP_Opzioni_Lingua = New System.Windows.Forms.ToolStripMenuItem()
        Me.MN_OPZ_LNG_Italiano = New System.Windows.Forms.ToolStripMenuItem()
        Me.MN_OPZ_LNG_Inglese = New System.Windows.Forms.ToolStripMenuItem()
        Me.MN_OPZ_LNG_Francese = New System.Windows.Forms.ToolStripMenuItem()
        Me.MN_OPZ_LNG_Tedesco = New System.Windows.Forms.ToolStripMenuItem()
        Me.MN_OPZ_LNG_Spagnolo = New System.Windows.Forms.ToolStripMenuItem()
        Me.MN_OPZ_LNG_Portoghese = New System.Windows.Forms.ToolStripMenuItem()
        Me.MN_OPZ_LNG_Russo = New System.Windows.Forms.ToolStripMenuItem()
        Me.ChineseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HindiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AraboToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.JappoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.MP_Opzioni_Default = New System.Windows.Forms.ToolStripMenuItem()
        Me.MP_Donazioni = New System.Windows.Forms.ToolStripMenuItem()
        Me.MP_Donazioni_Paypal = New System.Windows.Forms.ToolStripMenuItem()
        Me.MP_Donazioni_Sblocca = New System.Windows.Forms.ToolStripMenuItem()
        Me.MP_Donazioni_Sblocca_Codice = New System.Windows.Forms.ToolStripMenuItem()
        Me.MP_Donazioni_Leggi_Codice = New System.Windows.Forms.ToolStripMenuItem()
        Me.MP_Info = New System.Windows.Forms.ToolStripMenuItem()
        Me.MP_Info_PaginaUfficiale = New System.Windows.Forms.ToolStripMenuItem()
        Me.GuidaOnlineToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MP_info_Contatti = New System.Windows.Forms.ToolStripMenuItem()
        Me.MP_Info_Email = New System.Windows.Forms.ToolStripMenuItem()
        Me.MP_Info_Facebook = New System.Windows.Forms.ToolStripMenuItem()
        Me.MP_Info_Siti = New System.Windows.Forms.ToolStripMenuItem()
        Me.WwwmeldalinblogaltervistaorgToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WwwwelrerelpriviloraltervistaorgToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FatcoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MP_Info_About = New System.Windows.Forms.ToolStripMenuItem()
        Me.DownBar = New System.Windows.Forms.StatusStrip()
        Me.DownBar_Status_ico = New System.Windows.Forms.ToolStripStatusLabel()
        Me.DownBar_PA = New System.Windows.Forms.ToolStripStatusLabel()
        Me.DownBar_PA_time = New System.Windows.Forms.ToolStripStatusLabel()
        Me.DownBar_TT = New System.Windows.Forms.ToolStripStatusLabel()
        Me.DownBar_TT_time = New System.Windows.Forms.ToolStripStatusLabel()
        Me.DownBar_TR = New System.Windows.Forms.ToolStripStatusLabel()
        Me.DownBar_TR_time = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Timer_Window_Status = New System.Windows.Forms.Timer(Me.components)
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Sblocca_Cartelle = New System.Windows.Forms.Button()
        Me.BTN_OpenDestinationFolder = New System.Windows.Forms.Button()
        Me.BTN_OpenSourceFolder = New System.Windows.Forms.Button()
        Me.Dir_DEST = New System.Windows.Forms.Label()
        Me.BTN_remove_destination = New System.Windows.Forms.Button()
        Me.BTN_add_destination = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Dir_START = New System.Windows.Forms.ComboBox()
        Me.BTN_remove_source = New System.Windows.Forms.Button()
        Me.BTN_add_source = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Sblocca_Estensioni = New System.Windows.Forms.Button()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.SF_common = New System.Windows.Forms.RadioButton()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.SF_temp = New System.Windows.Forms.CheckBox()
        Me.SF_backup = New System.Windows.Forms.CheckBox()
        Me.SF_cd_dvd = New System.Windows.Forms.CheckBox()
        Me.SF_exe_sys = New System.Windows.Forms.CheckBox()
        Me.SF_compressi = New System.Windows.Forms.CheckBox()
        Me.SF_documenti = New System.Windows.Forms.CheckBox()
        Me.SF_immagini = New System.Windows.Forms.CheckBox()
        Me.SF_video = New System.Windows.Forms.CheckBox()
        Me.SF_audio = New System.Windows.Forms.CheckBox()
        Me.SF_custom = New System.Windows.Forms.RadioButton()
        Me.SF_all = New System.Windows.Forms.RadioButton()
        Me.Esegui_RadioButton = New System.Windows.Forms.RadioButton()
        Me.Elimina_RadioButton = New System.Windows.Forms.RadioButton()
        Me.Cestina_RadioButton = New System.Windows.Forms.RadioButton()
        Me.Taglia_RadioButton = New System.Windows.Forms.RadioButton()
        Me.Copia_RadioButton = New System.Windows.Forms.RadioButton()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Sblocca_Comando = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.EXE_TextBox = New System.Windows.Forms.TextBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Sblocca_Tempo = New System.Windows.Forms.Button()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.DateTimePicker4 = New System.Windows.Forms.DateTimePicker()
        Me.All_Days_RadioButton = New System.Windows.Forms.RadioButton()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Data_RadioButton = New System.Windows.Forms.RadioButton()
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.GG_RadioButton = New System.Windows.Forms.RadioButton()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.HH_RadioButton = New System.Windows.Forms.RadioButton()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.MM_RadioButton = New System.Windows.Forms.RadioButton()
        Me.NumericUpDown1 = New System.Windows.Forms.NumericUpDown()
        Me.Timer_RadioButton = New System.Windows.Forms.RadioButton()
        Me.Sniffer_CheckBox = New System.Windows.Forms.CheckBox()
        Me.BTN_avvia = New System.Windows.Forms.Button()
        Me.BTN_ferma = New System.Windows.Forms.Button()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label_Progress_totale = New System.Windows.Forms.Label()
        Me.Label_Progress_parziale = New System.Windows.Forms.Label()
        Me.Label_PT = New System.Windows.Forms.Label()
        Me.ProgressBar_totale = New System.Windows.Forms.ProgressBar()
        Me.Label_PP = New System.Windows.Forms.Label()
        Me.ProgressBar_parziale = New System.Windows.Forms.ProgressBar()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.Sblocca_Job = New System.Windows.Forms.Button()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.BTN_salva_in_default = New System.Windows.Forms.ToolStripButton()
        Me.BTN_salva_come = New System.Windows.Forms.ToolStripButton()
        Me.BTN_carica_job = New System.Windows.Forms.ToolStripButton()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.Timer_Conta_Tempo = New System.Windows.Forms.Timer(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolTip2 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Label14 = New System.Windows.Forms.Label()
        Me.M_Principale.SuspendLayout()
        Me.DownBar.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'M_Principale
        '
        Me.M_Principale.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.M_Principale.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MP_Azioni, Me.MP_Opzioni, Me.MP_Donazioni, Me.MP_Info})
        Me.M_Principale.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.HorizontalStackWithOverflow
        Me.M_Principale.Location = New System.Drawing.Point(0, 0)
        Me.M_Principale.Name = "M_Principale"
        Me.M_Principale.Padding = New System.Windows.Forms.Padding(7, 2, 0, 2)
        Me.M_Principale.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.M_Principale.ShowItemToolTips = True
        Me.M_Principale.Size = New System.Drawing.Size(944, 24)
        Me.M_Principale.Stretch = False
        Me.M_Principale.TabIndex = 31
        Me.M_Principale.Text = "MenuStrip1"
        '
        'MP_Azioni
        '
        Me.MP_Azioni.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MP_Info_Aggiornamenti, Me.MP_Azioni_JOB, Me.MP_LOG, Me.MP_Azioni_Nascondi, Me.MP_Azioni_Esci})
        Me.MP_Azioni.Image = CType(resources.GetObject("MP_Azioni.Image"), System.Drawing.Image)
        Me.MP_Azioni.Name = "MP_Azioni"
        Me.MP_Azioni.ShortcutKeyDisplayString = ""
        Me.MP_Azioni.Size = New System.Drawing.Size(66, 20)
        Me.MP_Azioni.Text = "Azioni"
        '
        'MP_Info_Aggiornamenti
        '
        Me.MP_Info_Aggiornamenti.Image = CType(resources.GetObject("MP_Info_Aggiornamenti.Image"), System.Drawing.Image)
        Me.MP_Info_Aggiornamenti.Name = "MP_Info_Aggiornamenti"
        Me.MP_Info_Aggiornamenti.Size = New System.Drawing.Size(153, 22)
        Me.MP_Info_Aggiornamenti.Text = "Aggiornamenti"
        '
        'MP_Azioni_JOB
        '
        Me.MP_Azioni_JOB.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MP_Azioni_JOB_avvia, Me.MP_Azioni_ferma, Me.MP_Azioni_carica, Me.MP_Azioni_salva})
        Me.MP_Azioni_JOB.Enabled = False
        Me.MP_Azioni_JOB.Image = CType(resources.GetObject("MP_Azioni_JOB.Image"), System.Drawing.Image)
        Me.MP_Azioni_JOB.Name = "MP_Azioni_JOB"
        Me.MP_Azioni_JOB.ShowShortcutKeys = False
        Me.MP_Azioni_JOB.Size = New System.Drawing.Size(153, 22)
        Me.MP_Azioni_JOB.Text = "JOB"
        Me.MP_Azioni_JOB.Visible = False
        '
        'MP_Azioni_JOB_avvia
        '
        Me.MP_Azioni_JOB_avvia.Image = CType(resources.GetObject("MP_Azioni_JOB_avvia.Image"), System.Drawing.Image)
        Me.MP_Azioni_JOB_avvia.Name = "MP_Azioni_JOB_avvia"
        Me.MP_Azioni_JOB_avvia.ShowShortcutKeys = False
        Me.MP_Azioni_JOB_avvia.Size = New System.Drawing.Size(107, 22)
        Me.MP_Azioni_JOB_avvia.Text = "Avvia"
        '
        'MP_Azioni_ferma
        '
        Me.MP_Azioni_ferma.Image = CType(resources.GetObject("MP_Azioni_ferma.Image"), System.Drawing.Image)
        Me.MP_Azioni_ferma.Name = "MP_Azioni_ferma"
        Me.MP_Azioni_ferma.Size = New System.Drawing.Size(107, 22)
        Me.MP_Azioni_ferma.Text = "Ferma"
        '
        'MP_Azioni_carica
        '
        Me.MP_Azioni_carica.Image = CType(resources.GetObject("MP_Azioni_carica.Image"), System.Drawing.Image)
        Me.MP_Azioni_carica.Name = "MP_Azioni_carica"
        Me.MP_Azioni_carica.ShowShortcutKeys = False
        Me.MP_Azioni_carica.Size = New System.Drawing.Size(107, 22)
        Me.MP_Azioni_carica.Text = "Carica"
        '
        'MP_Azioni_salva
        '
        Me.MP_Azioni_salva.Image = CType(resources.GetObject("MP_Azioni_salva.Image"), System.Drawing.Image)
        Me.MP_Azioni_salva.Name = "MP_Azioni_salva"
        Me.MP_Azioni_salva.Size = New System.Drawing.Size(107, 22)
        Me.MP_Azioni_salva.Text = "Salva"
        '
        'MP_LOG
        '
        Me.MP_LOG.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MP_Azioni_LOG_visualizza, Me.MP_Azioni_LOG_KillNow})
        Me.MP_LOG.Image = CType(resources.GetObject("MP_LOG.Image"), System.Drawing.Image)
        Me.MP_LOG.Name = "MP_LOG"
        Me.MP_LOG.ShowShortcutKeys = False
        Me.MP_LOG.Size = New System.Drawing.Size(153, 22)
        Me.MP_LOG.Text = "LOG"
        '
        'MP_Azioni_LOG_visualizza
        '
        Me.MP_Azioni_LOG_visualizza.Image = CType(resources.GetObject("MP_Azioni_LOG_visualizza.Image"), System.Drawing.Image)
        Me.MP_Azioni_LOG_visualizza.Name = "MP_Azioni_LOG_visualizza"
        Me.MP_Azioni_LOG_visualizza.Size = New System.Drawing.Size(149, 22)
        Me.MP_Azioni_LOG_visualizza.Text = "Visualizza LOG"
        '
        'MP_Azioni_LOG_KillNow
        '
        Me.MP_Azioni_LOG_KillNow.Image = CType(resources.GetObject("MP_Azioni_LOG_KillNow.Image"), System.Drawing.Image)
        Me.MP_Azioni_LOG_KillNow.Name = "MP_Azioni_LOG_KillNow"
        Me.MP_Azioni_LOG_KillNow.Size = New System.Drawing.Size(149, 22)
        Me.MP_Azioni_LOG_KillNow.Text = "Cancella LOG"
        '
        'MP_Azioni_Nascondi
        '
        Me.MP_Azioni_Nascondi.CheckOnClick = True
        Me.MP_Azioni_Nascondi.Image = CType(resources.GetObject("MP_Azioni_Nascondi.Image"), System.Drawing.Image)
        Me.MP_Azioni_Nascondi.Name = "MP_Azioni_Nascondi"
        Me.MP_Azioni_Nascondi.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.MP_Azioni_Nascondi.ShowShortcutKeys = False
        Me.MP_Azioni_Nascondi.Size = New System.Drawing.Size(153, 22)
        Me.MP_Azioni_Nascondi.Text = "Nascondi"
        '
        'MP_Azioni_Esci
        '
        Me.MP_Azioni_Esci.Image = CType(resources.GetObject("MP_Azioni_Esci.Image"), System.Drawing.Image)
        Me.MP_Azioni_Esci.Name = "MP_Azioni_Esci"
        Me.MP_Azioni_Esci.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.E), System.Windows.Forms.Keys)
        Me.MP_Azioni_Esci.ShowShortcutKeys = False
        Me.MP_Azioni_Esci.Size = New System.Drawing.Size(153, 22)
        Me.MP_Azioni_Esci.Text = "Esci"
        '
        'MP_Opzioni
        '
        Me.MP_Opzioni.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MP_Opzioni_Autostart, Me.MP_Opzioni_AutoTray, Me.ToolStripSeparator3, Me.MP_Opzioni_Sottocartelle, Me.MP_Opzioni_Sovrascrivi, Me.MP_Opzioni_Suono, Me.MP_Opzioni_AutoKill_LOG, Me.MP_Opzioni_Mostra_MSG, Me.ToolStripSeparator1, Me.MP_Opzioni_Lingua, Me.ToolStripSeparator2, Me.MP_Opzioni_Default})
        Me.MP_Opzioni.Image = CType(resources.GetObject("MP_Opzioni.Image"), System.Drawing.Image)
        Me.MP_Opzioni.Name = "MP_Opzioni"
        Me.MP_Opzioni.ShortcutKeyDisplayString = ""
        Me.MP_Opzioni.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.MP_Opzioni.ShowShortcutKeys = False
        Me.MP_Opzioni.Size = New System.Drawing.Size(74, 20)
        Me.MP_Opzioni.Text = "Opzioni"
        '
        'MP_Opzioni_Autostart
        '
        Me.MP_Opzioni_Autostart.CheckOnClick = True
        Me.MP_Opzioni_Autostart.Image = CType(resources.GetObject("MP_Opzioni_Autostart.Image"), System.Drawing.Image)
        Me.MP_Opzioni_Autostart.Name = "MP_Opzioni_Autostart"
        Me.MP_Opzioni_Autostart.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys)
        Me.MP_Opzioni_Autostart.ShowShortcutKeys = False
        Me.MP_Opzioni_Autostart.Size = New System.Drawing.Size(203, 22)
        Me.MP_Opzioni_Autostart.Text = "Avvia con Windows"
        '
        'MP_Opzioni_AutoTray
        '
        Me.MP_Opzioni_AutoTray.CheckOnClick = True
        Me.MP_Opzioni_AutoTray.Image = CType(resources.GetObject("MP_Opzioni_AutoTray.Image"), System.Drawing.Image)
        Me.MP_Opzioni_AutoTray.Name = "MP_Opzioni_AutoTray"
        Me.MP_Opzioni_AutoTray.Size = New System.Drawing.Size(203, 22)
        Me.MP_Opzioni_AutoTray.Text = "Avvia in tray bar"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(200, 6)
        '
        'MP_Opzioni_Sottocartelle
        '
        Me.MP_Opzioni_Sottocartelle.Checked = True
        Me.MP_Opzioni_Sottocartelle.CheckOnClick = True
        Me.MP_Opzioni_Sottocartelle.CheckState = System.Windows.Forms.CheckState.Checked
        Me.MP_Opzioni_Sottocartelle.Image = CType(resources.GetObject("MP_Opzioni_Sottocartelle.Image"), System.Drawing.Image)
        Me.MP_Opzioni_Sottocartelle.Name = "MP_Opzioni_Sottocartelle"
        Me.MP_Opzioni_Sottocartelle.ShowShortcutKeys = False
        Me.MP_Opzioni_Sottocartelle.Size = New System.Drawing.Size(203, 22)
        Me.MP_Opzioni_Sottocartelle.Text = "Processa sottocartelle"
        Me.MP_Opzioni_Sottocartelle.Visible = False
        '
        'MP_Opzioni_Sovrascrivi
        '
        Me.MP_Opzioni_Sovrascrivi.AutoToolTip = True
        Me.MP_Opzioni_Sovrascrivi.Checked = True
        Me.MP_Opzioni_Sovrascrivi.CheckOnClick = True
        Me.MP_Opzioni_Sovrascrivi.CheckState = System.Windows.Forms.CheckState.Checked
        Me.MP_Opzioni_Sovrascrivi.Image = CType(resources.GetObject("MP_Opzioni_Sovrascrivi.Image"), System.Drawing.Image)
        Me.MP_Opzioni_Sovrascrivi.ImageTransparentColor = System.Drawing.Color.WhiteSmoke
        Me.MP_Opzioni_Sovrascrivi.Name = "MP_Opzioni_Sovrascrivi"
        Me.MP_Opzioni_Sovrascrivi.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.MP_Opzioni_Sovrascrivi.ShowShortcutKeys = False
        Me.MP_Opzioni_Sovrascrivi.Size = New System.Drawing.Size(203, 22)
        Me.MP_Opzioni_Sovrascrivi.Text = "Sovrascrivi i file"
        '
        'MP_Opzioni_Suono
        '
        Me.MP_Opzioni_Suono.Checked = True
        Me.MP_Opzioni_Suono.CheckOnClick = True
        Me.MP_Opzioni_Suono.CheckState = System.Windows.Forms.CheckState.Checked
        Me.MP_Opzioni_Suono.Image = CType(resources.GetObject("MP_Opzioni_Suono.Image"), System.Drawing.Image)
        Me.MP_Opzioni_Suono.Name = "MP_Opzioni_Suono"
        Me.MP_Opzioni_Suono.Size = New System.Drawing.Size(203, 22)
        Me.MP_Opzioni_Suono.Text = "Effetti sonori"
        '
        'MP_Opzioni_AutoKill_LOG
        '
        Me.MP_Opzioni_AutoKill_LOG.CheckOnClick = True
        Me.MP_Opzioni_AutoKill_LOG.Image = CType(resources.GetObject("MP_Opzioni_AutoKill_LOG.Image"), System.Drawing.Image)
        Me.MP_Opzioni_AutoKill_LOG.Name = "MP_Opzioni_AutoKill_LOG"
        Me.MP_Opzioni_AutoKill_LOG.ShowShortcutKeys = False
        Me.MP_Opzioni_AutoKill_LOG.Size = New System.Drawing.Size(203, 22)
        Me.MP_Opzioni_AutoKill_LOG.Text = "Auto Cancella LOG"
        Me.MP_Opzioni_AutoKill_LOG.Visible = False
        '
        'MP_Opzioni_Mostra_MSG
        '
        Me.MP_Opzioni_Mostra_MSG.Checked = True
        Me.MP_Opzioni_Mostra_MSG.CheckOnClick = True
        Me.MP_Opzioni_Mostra_MSG.CheckState = System.Windows.Forms.CheckState.Checked
        Me.MP_Opzioni_Mostra_MSG.Image = CType(resources.GetObject("MP_Opzioni_Mostra_MSG.Image"), System.Drawing.Image)
        Me.MP_Opzioni_Mostra_MSG.Name = "MP_Opzioni_Mostra_MSG"
        Me.MP_Opzioni_Mostra_MSG.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.MP_Opzioni_Mostra_MSG.ShowShortcutKeys = False
        Me.MP_Opzioni_Mostra_MSG.Size = New System.Drawing.Size(203, 22)
        Me.MP_Opzioni_Mostra_MSG.Text = "Mostra messaggi d'errore"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(200, 6)
        '
        'MP_Opzioni_Lingua
        '
        Me.MP_Opzioni_Lingua.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MN_OPZ_LNG_Italiano, Me.MN_OPZ_LNG_Inglese, Me.MN_OPZ_LNG_Francese, Me.MN_OPZ_LNG_Tedesco, Me.MN_OPZ_LNG_Spagnolo, Me.MN_OPZ_LNG_Portoghese, Me.MN_OPZ_LNG_Russo, Me.ChineseToolStripMenuItem, Me.HindiToolStripMenuItem, Me.AraboToolStripMenuItem, Me.JappoToolStripMenuItem})
        Me.MP_Opzioni_Lingua.Image = CType(resources.GetObject("MP_Opzioni_Lingua.Image"), System.Drawing.Image)
        Me.MP_Opzioni_Lingua.Name = "MP_Opzioni_Lingua"
        Me.MP_Opzioni_Lingua.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.L), System.Windows.Forms.Keys)
        Me.MP_Opzioni_Lingua.ShowShortcutKeys = False
        Me.MP_Opzioni_Lingua.Size = New System.Drawing.Size(203, 22)
        Me.MP_Opzioni_Lingua.Text = "Lingua"
        '
        'MN_OPZ_LNG_Italiano
        '
        Me.MN_OPZ_LNG_Italiano.Image = CType(resources.GetObject("MN_OPZ_LNG_Italiano.Image"), System.Drawing.Image)
        Me.MN_OPZ_LNG_Italiano.Name = "MN_OPZ_LNG_Italiano"
        Me.MN_OPZ_LNG_Italiano.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D0), System.Windows.Forms.Keys)
        Me.MN_OPZ_LNG_Italiano.ShowShortcutKeys = False
        Me.MN_OPZ_LNG_Italiano.Size = New System.Drawing.Size(152, 22)
        Me.MN_OPZ_LNG_Italiano.Text = "Italiano"
        '
        'MN_OPZ_LNG_Inglese
        '
        Me.MN_OPZ_LNG_Inglese.Image = CType(resources.GetObject("MN_OPZ_LNG_Inglese.Image"), System.Drawing.Image)
        Me.MN_OPZ_LNG_Inglese.Name = "MN_OPZ_LNG_Inglese"
        Me.MN_OPZ_LNG_Inglese.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D1), System.Windows.Forms.Keys)
        Me.MN_OPZ_LNG_Inglese.ShowShortcutKeys = False
        Me.MN_OPZ_LNG_Inglese.Size = New System.Drawing.Size(152, 22)
        Me.MN_OPZ_LNG_Inglese.Text = "English"
        '
        'MN_OPZ_LNG_Francese
        '
        Me.MN_OPZ_LNG_Francese.Enabled = False
        Me.MN_OPZ_LNG_Francese.Image = CType(resources.GetObject("MN_OPZ_LNG_Francese.Image"), System.Drawing.Image)
        Me.MN_OPZ_LNG_Francese.Name = "MN_OPZ_LNG_Francese"
        Me.MN_OPZ_LNG_Francese.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D2), System.Windows.Forms.Keys)
        Me.MN_OPZ_LNG_Francese.ShowShortcutKeys = False
        Me.MN_OPZ_LNG_Francese.Size = New System.Drawing.Size(152, 22)
        Me.MN_OPZ_LNG_Francese.Text = "Français"
        '
        'MN_OPZ_LNG_Tedesco
        '
        Me.MN_OPZ_LNG_Tedesco.Enabled = False
        Me.MN_OPZ_LNG_Tedesco.Image = CType(resources.GetObject("MN_OPZ_LNG_Tedesco.Image"), System.Drawing.Image)
        Me.MN_OPZ_LNG_Tedesco.Name = "MN_OPZ_LNG_Tedesco"
        Me.MN_OPZ_LNG_Tedesco.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D3), System.Windows.Forms.Keys)
        Me.MN_OPZ_LNG_Tedesco.ShowShortcutKeys = False
        Me.MN_OPZ_LNG_Tedesco.Size = New System.Drawing.Size(152, 22)
        Me.MN_OPZ_LNG_Tedesco.Text = "Deutsch"
        '
        'MN_OPZ_LNG_Spagnolo
        '
        Me.MN_OPZ_LNG_Spagnolo.Enabled = False
        Me.MN_OPZ_LNG_Spagnolo.Image = CType(resources.GetObject("MN_OPZ_LNG_Spagnolo.Image"), System.Drawing.Image)
        Me.MN_OPZ_LNG_Spagnolo.Name = "MN_OPZ_LNG_Spagnolo"
        Me.MN_OPZ_LNG_Spagnolo.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D4), System.Windows.Forms.Keys)
        Me.MN_OPZ_LNG_Spagnolo.ShowShortcutKeys = False
        Me.MN_OPZ_LNG_Spagnolo.Size = New System.Drawing.Size(152, 22)
        Me.MN_OPZ_LNG_Spagnolo.Text = "Espanol"
        '
        'MN_OPZ_LNG_Portoghese
        '
        Me.MN_OPZ_LNG_Portoghese.Enabled = False
        Me.MN_OPZ_LNG_Portoghese.Image = CType(resources.GetObject("MN_OPZ_LNG_Portoghese.Image"), System.Drawing.Image)
        Me.MN_OPZ_LNG_Portoghese.Name = "MN_OPZ_LNG_Portoghese"
        Me.MN_OPZ_LNG_Portoghese.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D5), System.Windows.Forms.Keys)
        Me.MN_OPZ_LNG_Portoghese.ShowShortcutKeys = False
        Me.MN_OPZ_LNG_Portoghese.Size = New System.Drawing.Size(152, 22)
        Me.MN_OPZ_LNG_Portoghese.Text = "Português"
        '
        'MN_OPZ_LNG_Russo
        '
        Me.MN_OPZ_LNG_Russo.Enabled = False
        Me.MN_OPZ_LNG_Russo.Image = CType(resources.GetObject("MN_OPZ_LNG_Russo.Image"), System.Drawing.Image)
        Me.MN_OPZ_LNG_Russo.Name = "MN_OPZ_LNG_Russo"
        Me.MN_OPZ_LNG_Russo.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D6), System.Windows.Forms.Keys)
        Me.MN_OPZ_LNG_Russo.ShowShortcutKeys = False
        Me.MN_OPZ_LNG_Russo.Size = New System.Drawing.Size(152, 22)
        Me.MN_OPZ_LNG_Russo.Text = "Русский"
        '
        'ChineseToolStripMenuItem
        '
        Me.ChineseToolStripMenuItem.Enabled = False
        Me.ChineseToolStripMenuItem.Image = CType(resources.GetObject("ChineseToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ChineseToolStripMenuItem.Name = "ChineseToolStripMenuItem"
        Me.ChineseToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D7), System.Windows.Forms.Keys)
        Me.ChineseToolStripMenuItem.ShowShortcutKeys = False
        Me.ChineseToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.ChineseToolStripMenuItem.Text = "简体中国的"
        Me.ChineseToolStripMenuItem.Visible = False
        '
        'HindiToolStripMenuItem
        '
        Me.HindiToolStripMenuItem.Enabled = False
        Me.HindiToolStripMenuItem.Image = CType(resources.GetObject("HindiToolStripMenuItem.Image"), System.Drawing.Image)
        Me.HindiToolStripMenuItem.Name = "HindiToolStripMenuItem"
        Me.HindiToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D8), System.Windows.Forms.Keys)
        Me.HindiToolStripMenuItem.ShowShortcutKeys = False
        Me.HindiToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.HindiToolStripMenuItem.Text = "हिन्दी"
        Me.HindiToolStripMenuItem.Visible = False
        '
        'AraboToolStripMenuItem
        '
        Me.AraboToolStripMenuItem.Enabled = False
        Me.AraboToolStripMenuItem.Image = CType(resources.GetObject("AraboToolStripMenuItem.Image"), System.Drawing.Image)
        Me.AraboToolStripMenuItem.Name = "AraboToolStripMenuItem"
        Me.AraboToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D9), System.Windows.Forms.Keys)
        Me.AraboToolStripMenuItem.ShowShortcutKeys = False
        Me.AraboToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.AraboToolStripMenuItem.Text = "العربية"
        Me.AraboToolStripMenuItem.Visible = False
        '
        'JappoToolStripMenuItem
        '
        Me.JappoToolStripMenuItem.Enabled = False
        Me.JappoToolStripMenuItem.Image = CType(resources.GetObject("JappoToolStripMenuItem.Image"), System.Drawing.Image)
        Me.JappoToolStripMenuItem.Name = "JappoToolStripMenuItem"
        Me.JappoToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.J), System.Windows.Forms.Keys)
        Me.JappoToolStripMenuItem.ShowShortcutKeys = False
        Me.JappoToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.JappoToolStripMenuItem.Text = "日本人"
        Me.JappoToolStripMenuItem.Visible = False
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(200, 6)
        '
        'MP_Opzioni_Default
        '
        Me.MP_Opzioni_Default.Image = CType(resources.GetObject("MP_Opzioni_Default.Image"), System.Drawing.Image)
        Me.MP_Opzioni_Default.Name = "MP_Opzioni_Default"
        Me.MP_Opzioni_Default.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D), System.Windows.Forms.Keys)
        Me.MP_Opzioni_Default.ShowShortcutKeys = False
        Me.MP_Opzioni_Default.Size = New System.Drawing.Size(203, 22)
        Me.MP_Opzioni_Default.Text = "Opzioni di default"
        '
        'MP_Donazioni
        '
        Me.MP_Donazioni.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MP_Donazioni_Paypal, Me.MP_Donazioni_Sblocca})
        Me.MP_Donazioni.Image = CType(resources.GetObject("MP_Donazioni.Image"), System.Drawing.Image)
        Me.MP_Donazioni.Name = "MP_Donazioni"
        Me.MP_Donazioni.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.MP_Donazioni.ShowShortcutKeys = False
        Me.MP_Donazioni.Size = New System.Drawing.Size(112, 20)
        Me.MP_Donazioni.Text = "Potenziamenti"
        '
        'MP_Donazioni_Paypal
        '
        Me.MP_Donazioni_Paypal.Image = CType(resources.GetObject("MP_Donazioni_Paypal.Image"), System.Drawing.Image)
        Me.MP_Donazioni_Paypal.Name = "MP_Donazioni_Paypal"
        Me.MP_Donazioni_Paypal.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.MP_Donazioni_Paypal.ShowShortcutKeys = False
        Me.MP_Donazioni_Paypal.Size = New System.Drawing.Size(255, 22)
        Me.MP_Donazioni_Paypal.Text = "PayPal e altre forme di pagamento"
        '
        'MP_Donazioni_Sblocca
        '
        Me.MP_Donazioni_Sblocca.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MP_Donazioni_Sblocca_Codice, Me.MP_Donazioni_Leggi_Codice})
        Me.MP_Donazioni_Sblocca.Image = CType(resources.GetObject("MP_Donazioni_Sblocca.Image"), System.Drawing.Image)
        Me.MP_Donazioni_Sblocca.Name = "MP_Donazioni_Sblocca"
        Me.MP_Donazioni_Sblocca.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.B), System.Windows.Forms.Keys)
        Me.MP_Donazioni_Sblocca.ShowShortcutKeys = False
        Me.MP_Donazioni_Sblocca.Size = New System.Drawing.Size(255, 22)
        Me.MP_Donazioni_Sblocca.Text = "Codici di sblocco"
        '
        'MP_Donazioni_Sblocca_Codice
        '
        Me.MP_Donazioni_Sblocca_Codice.Image = CType(resources.GetObject("MP_Donazioni_Sblocca_Codice.Image"), System.Drawing.Image)
        Me.MP_Donazioni_Sblocca_Codice.Name = "MP_Donazioni_Sblocca_Codice"
        Me.MP_Donazioni_Sblocca_Codice.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.K), System.Windows.Forms.Keys)
        Me.MP_Donazioni_Sblocca_Codice.ShowShortcutKeys = False
        Me.MP_Donazioni_Sblocca_Codice.Size = New System.Drawing.Size(152, 22)
        Me.MP_Donazioni_Sblocca_Codice.Text = "Immetti Codice"
        '
        'MP_Donazioni_Leggi_Codice
        '
        Me.MP_Donazioni_Leggi_Codice.Enabled = False
        Me.MP_Donazioni_Leggi_Codice.Image = CType(resources.GetObject("MP_Donazioni_Leggi_Codice.Image"), System.Drawing.Image)
        Me.MP_Donazioni_Leggi_Codice.Name = "MP_Donazioni_Leggi_Codice"
        Me.MP_Donazioni_Leggi_Codice.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.K), System.Windows.Forms.Keys)
        Me.MP_Donazioni_Leggi_Codice.ShowShortcutKeys = False
        Me.MP_Donazioni_Leggi_Codice.Size = New System.Drawing.Size(152, 22)
        Me.MP_Donazioni_Leggi_Codice.Text = "Vedi Codice"
        Me.MP_Donazioni_Leggi_Codice.Visible = False
        '
        'MP_Info
        '
        Me.MP_Info.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MP_Info_PaginaUfficiale, Me.MP_info_Contatti, Me.MP_Info_About})
        Me.MP_Info.Image = CType(resources.GetObject("MP_Info.Image"), System.Drawing.Image)
        Me.MP_Info.Name = "MP_Info"
        Me.MP_Info.Size = New System.Drawing.Size(100, 20)
        Me.MP_Info.Text = "Informazioni"
        '
        'MP_Info_PaginaUfficiale
        '
        Me.MP_Info_PaginaUfficiale.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GuidaOnlineToolStripMenuItem})
        Me.MP_Info_PaginaUfficiale.Image = CType(resources.GetObject("MP_Info_PaginaUfficiale.Image"), System.Drawing.Image)
        Me.MP_Info_PaginaUfficiale.Name = "MP_Info_PaginaUfficiale"
        Me.MP_Info_PaginaUfficiale.Size = New System.Drawing.Size(153, 22)
        Me.MP_Info_PaginaUfficiale.Text = "Pagina ufficiale"
        '
        'GuidaOnlineToolStripMenuItem
        '
        Me.GuidaOnlineToolStripMenuItem.Enabled = False
        Me.GuidaOnlineToolStripMenuItem.Image = CType(resources.GetObject("GuidaOnlineToolStripMenuItem.Image"), System.Drawing.Image)
        Me.GuidaOnlineToolStripMenuItem.Name = "GuidaOnlineToolStripMenuItem"
        Me.GuidaOnlineToolStripMenuItem.ShowShortcutKeys = False
        Me.GuidaOnlineToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.GuidaOnlineToolStripMenuItem.Text = "Guida online"
        '
        'MP_info_Contatti
        '
        Me.MP_info_Contatti.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MP_Info_Email, Me.MP_Info_Facebook, Me.MP_Info_Siti})
        Me.MP_info_Contatti.Image = CType(resources.GetObject("MP_info_Contatti.Image"), System.Drawing.Image)
        Me.MP_info_Contatti.Name = "MP_info_Contatti"
        Me.MP_info_Contatti.Size = New System.Drawing.Size(153, 22)
        Me.MP_info_Contatti.Text = "Contatti"
        '
        'MP_Info_Email
        '
        Me.MP_Info_Email.Enabled = False
        Me.MP_Info_Email.Image = CType(resources.GetObject("MP_Info_Email.Image"), System.Drawing.Image)
        Me.MP_Info_Email.Name = "MP_Info_Email"
        Me.MP_Info_Email.Size = New System.Drawing.Size(152, 22)
        Me.MP_Info_Email.Text = "Email"
        '
        'MP_Info_Facebook
        '
        Me.MP_Info_Facebook.Enabled = False
        Me.MP_Info_Facebook.Image = CType(resources.GetObject("MP_Info_Facebook.Image"), System.Drawing.Image)
        Me.MP_Info_Facebook.Name = "MP_Info_Facebook"
        Me.MP_Info_Facebook.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F), System.Windows.Forms.Keys)
        Me.MP_Info_Facebook.ShowShortcutKeys = False
        Me.MP_Info_Facebook.Size = New System.Drawing.Size(152, 22)
        Me.MP_Info_Facebook.Text = "FaceBook"
        '
        'MP_Info_Siti
        '
        Me.MP_Info_Siti.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.WwwmeldalinblogaltervistaorgToolStripMenuItem, Me.WwwwelrerelpriviloraltervistaorgToolStripMenuItem, Me.FatcoToolStripMenuItem})
        Me.MP_Info_Siti.Image = CType(resources.GetObject("MP_Info_Siti.Image"), System.Drawing.Image)
        Me.MP_Info_Siti.Name = "MP_Info_Siti"
        Me.MP_Info_Siti.Size = New System.Drawing.Size(152, 22)
        Me.MP_Info_Siti.Text = "Siti Web"
        '
        'WwwmeldalinblogaltervistaorgToolStripMenuItem
        '
        Me.WwwmeldalinblogaltervistaorgToolStripMenuItem.Image = CType(resources.GetObject("WwwmeldalinblogaltervistaorgToolStripMenuItem.Image"), System.Drawing.Image)
        Me.WwwmeldalinblogaltervistaorgToolStripMenuItem.Name = "WwwmeldalinblogaltervistaorgToolStripMenuItem"
        Me.WwwmeldalinblogaltervistaorgToolStripMenuItem.Size = New System.Drawing.Size(255, 22)
        Me.WwwmeldalinblogaltervistaorgToolStripMenuItem.Text = "Meldalin Blog, di tutto e di piu'"
        '
        'WwwwelrerelpriviloraltervistaorgToolStripMenuItem
        '
        Me.WwwwelrerelpriviloraltervistaorgToolStripMenuItem.Image = CType(resources.GetObject("WwwwelrerelpriviloraltervistaorgToolStripMenuItem.Image"), System.Drawing.Image)
        Me.WwwwelrerelpriviloraltervistaorgToolStripMenuItem.Name = "WwwwelrerelpriviloraltervistaorgToolStripMenuItem"
        Me.WwwwelrerelpriviloraltervistaorgToolStripMenuItem.Size = New System.Drawing.Size(255, 22)
        Me.WwwwelrerelpriviloraltervistaorgToolStripMenuItem.Text = "Ing. Marco Verdi (IngMV)"
        '
        'FatcoToolStripMenuItem
        '
        Me.FatcoToolStripMenuItem.Image = CType(resources.GetObject("FatcoToolStripMenuItem.Image"), System.Drawing.Image)
        Me.FatcoToolStripMenuItem.Name = "FatcoToolStripMenuItem"
        Me.FatcoToolStripMenuItem.Size = New System.Drawing.Size(255, 22)
        Me.FatcoToolStripMenuItem.Text = "Fatcow Web (Free Icons)"
        '
        'MP_Info_About
        '
        Me.MP_Info_About.Image = CType(resources.GetObject("MP_Info_About.Image"), System.Drawing.Image)
        Me.MP_Info_About.Name = "MP_Info_About"
        Me.MP_Info_About.Size = New System.Drawing.Size(153, 22)
        Me.MP_Info_About.Text = "About"
        '
        'DownBar
        '
        Me.DownBar.Font = New System.Drawing.Font("Consolas", 8.0!)
        Me.DownBar.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DownBar_Status_ico, Me.DownBar_PA, Me.DownBar_PA_time, Me.DownBar_TT, Me.DownBar_TT_time, Me.DownBar_TR, Me.DownBar_TR_time})
        Me.DownBar.Location = New System.Drawing.Point(0, 658)
        Me.DownBar.Name = "DownBar"
        Me.DownBar.Size = New System.Drawing.Size(944, 23)
        Me.DownBar.SizingGrip = False
        Me.DownBar.TabIndex = 32
        Me.DownBar.Text = "StatusStrip1"
        '
        'DownBar_Status_ico
        '
        Me.DownBar_Status_ico.AutoSize = False
        Me.DownBar_Status_ico.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.DownBar_Status_ico.Image = CType(resources.GetObject("DownBar_Status_ico.Image"), System.Drawing.Image)
        Me.DownBar_Status_ico.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.DownBar_Status_ico.Name = "DownBar_Status_ico"
        Me.DownBar_Status_ico.Size = New System.Drawing.Size(24, 18)
        Me.DownBar_Status_ico.Text = "ToolStripDropDownButton1"
        '
        'DownBar_PA
        '
        Me.DownBar_PA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.DownBar_PA.Name = "DownBar_PA"
        Me.DownBar_PA.Size = New System.Drawing.Size(81, 18)
        Me.DownBar_PA.Text = "Prossimo avvio:"
        '
        'DownBar_PA_time
        '
        Me.DownBar_PA_time.AutoSize = False
        Me.DownBar_PA_time.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.DownBar_PA_time.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
        Me.DownBar_PA_time.Font = New System.Drawing.Font("Courier New", 8.25!)
        Me.DownBar_PA_time.Name = "DownBar_PA_time"
        Me.DownBar_PA_time.Size = New System.Drawing.Size(95, 18)
        Me.DownBar_PA_time.Text = "000:00:00:00"
        '
        'DownBar_TT
        '
        Me.DownBar_TT.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.DownBar_TT.Name = "DownBar_TT"
        Me.DownBar_TT.Size = New System.Drawing.Size(89, 18)
        Me.DownBar_TT.Text = "Tempo trascorso:"
        '
        'DownBar_TT_time
        '
        Me.DownBar_TT_time.AutoSize = False
        Me.DownBar_TT_time.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.DownBar_TT_time.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
        Me.DownBar_TT_time.Font = New System.Drawing.Font("Courier New", 8.25!)
        Me.DownBar_TT_time.Name = "DownBar_TT_time"
        Me.DownBar_TT_time.Size = New System.Drawing.Size(95, 18)
        Me.DownBar_TT_time.Text = "000:00:00:00"
        '
        'DownBar_TR
        '
        Me.DownBar_TR.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.DownBar_TR.Name = "DownBar_TR"
        Me.DownBar_TR.Size = New System.Drawing.Size(92, 18)
        Me.DownBar_TR.Text = "Tempo rimanente:"
        '
        'DownBar_TR_time
        '
        Me.DownBar_TR_time.AutoSize = False
        Me.DownBar_TR_time.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.DownBar_TR_time.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
        Me.DownBar_TR_time.Font = New System.Drawing.Font("Courier New", 8.25!)
        Me.DownBar_TR_time.Name = "DownBar_TR_time"
        Me.DownBar_TR_time.Size = New System.Drawing.Size(95, 18)
        Me.DownBar_TR_time.Text = "000:00:00:00"
        '
        'Timer_Window_Status
        '
        Me.Timer_Window_Status.Interval = 1000
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.Sblocca_Cartelle)
        Me.GroupBox1.Controls.Add(Me.BTN_OpenDestinationFolder)
        Me.GroupBox1.Controls.Add(Me.BTN_OpenSourceFolder)
        Me.GroupBox1.Controls.Add(Me.Dir_DEST)
        Me.GroupBox1.Controls.Add(Me.BTN_remove_destination)
        Me.GroupBox1.Controls.Add(Me.BTN_add_destination)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Dir_START)
        Me.GroupBox1.Controls.Add(Me.BTN_remove_source)
        Me.GroupBox1.Controls.Add(Me.BTN_add_source)
        Me.GroupBox1.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 27)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(489, 107)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "CARTELLE"
        '
        'Sblocca_Cartelle
        '
        Me.Sblocca_Cartelle.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Sblocca_Cartelle.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Sblocca_Cartelle.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Sblocca_Cartelle.ForeColor = System.Drawing.Color.Transparent
        Me.Sblocca_Cartelle.Image = CType(resources.GetObject("Sblocca_Cartelle.Image"), System.Drawing.Image)
        Me.Sblocca_Cartelle.Location = New System.Drawing.Point(451, 0)
        Me.Sblocca_Cartelle.Name = "Sblocca_Cartelle"
        Me.Sblocca_Cartelle.Size = New System.Drawing.Size(30, 15)
        Me.Sblocca_Cartelle.TabIndex = 82
        Me.Sblocca_Cartelle.UseVisualStyleBackColor = False
        '
        'BTN_OpenDestinationFolder
        '
        Me.BTN_OpenDestinationFolder.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BTN_OpenDestinationFolder.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BTN_OpenDestinationFolder.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_OpenDestinationFolder.ForeColor = System.Drawing.SystemColors.ActiveBorder
        Me.BTN_OpenDestinationFolder.Image = CType(resources.GetObject("BTN_OpenDestinationFolder.Image"), System.Drawing.Image)
        Me.BTN_OpenDestinationFolder.Location = New System.Drawing.Point(9, 77)
        Me.BTN_OpenDestinationFolder.Name = "BTN_OpenDestinationFolder"
        Me.BTN_OpenDestinationFolder.Size = New System.Drawing.Size(19, 16)
        Me.BTN_OpenDestinationFolder.TabIndex = 80
        Me.BTN_OpenDestinationFolder.UseVisualStyleBackColor = False
        '
        'BTN_OpenSourceFolder
        '
        Me.BTN_OpenSourceFolder.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BTN_OpenSourceFolder.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BTN_OpenSourceFolder.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_OpenSourceFolder.ForeColor = System.Drawing.SystemColors.ActiveBorder
        Me.BTN_OpenSourceFolder.Image = CType(resources.GetObject("BTN_OpenSourceFolder.Image"), System.Drawing.Image)
        Me.BTN_OpenSourceFolder.Location = New System.Drawing.Point(9, 34)
        Me.BTN_OpenSourceFolder.Name = "BTN_OpenSourceFolder"
        Me.BTN_OpenSourceFolder.Size = New System.Drawing.Size(19, 16)
        Me.BTN_OpenSourceFolder.TabIndex = 79
        Me.BTN_OpenSourceFolder.UseVisualStyleBackColor = False
        '
        'Dir_DEST
        '
        Me.Dir_DEST.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Dir_DEST.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Dir_DEST.Location = New System.Drawing.Point(34, 73)
        Me.Dir_DEST.Name = "Dir_DEST"
        Me.Dir_DEST.Size = New System.Drawing.Size(359, 20)
        Me.Dir_DEST.TabIndex = 78
        '
        'BTN_remove_destination
        '
        Me.BTN_remove_destination.BackColor = System.Drawing.SystemColors.HighlightText
        Me.BTN_remove_destination.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BTN_remove_destination.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_remove_destination.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.BTN_remove_destination.Image = CType(resources.GetObject("BTN_remove_destination.Image"), System.Drawing.Image)
        Me.BTN_remove_destination.Location = New System.Drawing.Point(451, 73)
        Me.BTN_remove_destination.Name = "BTN_remove_destination"
        Me.BTN_remove_destination.Size = New System.Drawing.Size(30, 23)
        Me.BTN_remove_destination.TabIndex = 7
        Me.BTN_remove_destination.UseVisualStyleBackColor = False
        '
        'BTN_add_destination
        '
        Me.BTN_add_destination.BackColor = System.Drawing.SystemColors.HighlightText
        Me.BTN_add_destination.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BTN_add_destination.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_add_destination.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.BTN_add_destination.Image = CType(resources.GetObject("BTN_add_destination.Image"), System.Drawing.Image)
        Me.BTN_add_destination.Location = New System.Drawing.Point(415, 73)
        Me.BTN_add_destination.Name = "BTN_add_destination"
        Me.BTN_add_destination.Size = New System.Drawing.Size(30, 23)
        Me.BTN_add_destination.TabIndex = 6
        Me.BTN_add_destination.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(6, 57)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(202, 13)
        Me.Label2.TabIndex = 76
        Me.Label2.Text = "Seleziona cartella di destinazione dei file:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 17)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(172, 13)
        Me.Label1.TabIndex = 75
        Me.Label1.Text = "Seleziona cartella di origne dei file:"
        '
        'Dir_START
        '
        Me.Dir_START.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Dir_START.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Dir_START.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Dir_START.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Dir_START.FormattingEnabled = True
        Me.Dir_START.Location = New System.Drawing.Point(34, 33)
        Me.Dir_START.Name = "Dir_START"
        Me.Dir_START.Size = New System.Drawing.Size(377, 21)
        Me.Dir_START.TabIndex = 1
        '
        'BTN_remove_source
        '
        Me.BTN_remove_source.BackColor = System.Drawing.SystemColors.HighlightText
        Me.BTN_remove_source.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BTN_remove_source.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_remove_source.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.BTN_remove_source.Image = CType(resources.GetObject("BTN_remove_source.Image"), System.Drawing.Image)
        Me.BTN_remove_source.Location = New System.Drawing.Point(451, 31)
        Me.BTN_remove_source.Name = "BTN_remove_source"
        Me.BTN_remove_source.Size = New System.Drawing.Size(30, 23)
        Me.BTN_remove_source.TabIndex = 3
        Me.BTN_remove_source.UseVisualStyleBackColor = False
        '
        'BTN_add_source
        '
        Me.BTN_add_source.BackColor = System.Drawing.SystemColors.HighlightText
        Me.BTN_add_source.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BTN_add_source.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_add_source.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.BTN_add_source.Image = CType(resources.GetObject("BTN_add_source.Image"), System.Drawing.Image)
        Me.BTN_add_source.Location = New System.Drawing.Point(415, 31)
        Me.BTN_add_source.Name = "BTN_add_source"
        Me.BTN_add_source.Size = New System.Drawing.Size(30, 23)
        Me.BTN_add_source.TabIndex = 2
        Me.BTN_add_source.UseVisualStyleBackColor = False
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox2.Controls.Add(Me.Sblocca_Estensioni)
        Me.GroupBox2.Controls.Add(Me.Button12)
        Me.GroupBox2.Controls.Add(Me.Button2)
        Me.GroupBox2.Controls.Add(Me.TextBox1)
        Me.GroupBox2.Controls.Add(Me.SF_common)
        Me.GroupBox2.Controls.Add(Me.Panel6)
        Me.GroupBox2.Controls.Add(Me.SF_custom)
        Me.GroupBox2.Controls.Add(Me.SF_all)
        Me.GroupBox2.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 138)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(348, 292)
        Me.GroupBox2.TabIndex = 8
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "ESTENSIONI"
        '
        'Sblocca_Estensioni
        '
        Me.Sblocca_Estensioni.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Sblocca_Estensioni.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Sblocca_Estensioni.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Sblocca_Estensioni.ForeColor = System.Drawing.Color.Transparent
        Me.Sblocca_Estensioni.Image = CType(resources.GetObject("Sblocca_Estensioni.Image"), System.Drawing.Image)
        Me.Sblocca_Estensioni.Location = New System.Drawing.Point(308, 0)
        Me.Sblocca_Estensioni.Name = "Sblocca_Estensioni"
        Me.Sblocca_Estensioni.Size = New System.Drawing.Size(30, 15)
        Me.Sblocca_Estensioni.TabIndex = 81
        Me.Sblocca_Estensioni.UseVisualStyleBackColor = False
        '
        'Button12
        '
        Me.Button12.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Button12.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button12.ForeColor = System.Drawing.Color.Silver
        Me.Button12.Image = CType(resources.GetObject("Button12.Image"), System.Drawing.Image)
        Me.Button12.Location = New System.Drawing.Point(214, 121)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(28, 21)
        Me.Button12.TabIndex = 80
        Me.Button12.UseVisualStyleBackColor = False
        Me.Button12.Visible = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Button2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.ForeColor = System.Drawing.Color.Silver
        Me.Button2.Image = CType(resources.GetObject("Button2.Image"), System.Drawing.Image)
        Me.Button2.Location = New System.Drawing.Point(180, 121)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(28, 21)
        Me.Button2.TabIndex = 79
        Me.Button2.UseVisualStyleBackColor = False
        Me.Button2.Visible = False
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox1.Enabled = False
        Me.TextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TextBox1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TextBox1.Location = New System.Drawing.Point(180, 20)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox1.Size = New System.Drawing.Size(165, 95)
        Me.TextBox1.TabIndex = 52
        Me.TextBox1.Visible = False
        '
        'SF_common
        '
        Me.SF_common.BackColor = System.Drawing.Color.Transparent
        Me.SF_common.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SF_common.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SF_common.Image = CType(resources.GetObject("SF_common.Image"), System.Drawing.Image)
        Me.SF_common.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SF_common.Location = New System.Drawing.Point(9, 100)
        Me.SF_common.Name = "SF_common"
        Me.SF_common.Size = New System.Drawing.Size(169, 39)
        Me.SF_common.TabIndex = 11
        Me.SF_common.Text = "Estensioni per tipi comuni di file"
        Me.SF_common.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.SF_common.UseVisualStyleBackColor = False
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.Button10)
        Me.Panel6.Controls.Add(Me.Button9)
        Me.Panel6.Controls.Add(Me.SF_temp)
        Me.Panel6.Controls.Add(Me.SF_backup)
        Me.Panel6.Controls.Add(Me.SF_cd_dvd)
        Me.Panel6.Controls.Add(Me.SF_exe_sys)
        Me.Panel6.Controls.Add(Me.SF_compressi)
        Me.Panel6.Controls.Add(Me.SF_documenti)
        Me.Panel6.Controls.Add(Me.SF_immagini)
        Me.Panel6.Controls.Add(Me.SF_video)
        Me.Panel6.Controls.Add(Me.SF_audio)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel6.Enabled = False
        Me.Panel6.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.Panel6.Location = New System.Drawing.Point(3, 152)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(342, 137)
        Me.Panel6.TabIndex = 49
        '
        'Button10
        '
        Me.Button10.BackColor = System.Drawing.SystemColors.HighlightText
        Me.Button10.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button10.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button10.ForeColor = System.Drawing.SystemColors.ScrollBar
        Me.Button10.Image = CType(resources.GetObject("Button10.Image"), System.Drawing.Image)
        Me.Button10.Location = New System.Drawing.Point(305, 106)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(30, 23)
        Me.Button10.TabIndex = 83
        Me.Button10.UseVisualStyleBackColor = False
        '
        'Button9
        '
        Me.Button9.BackColor = System.Drawing.SystemColors.HighlightText
        Me.Button9.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button9.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button9.ForeColor = System.Drawing.SystemColors.ScrollBar
        Me.Button9.Image = CType(resources.GetObject("Button9.Image"), System.Drawing.Image)
        Me.Button9.Location = New System.Drawing.Point(269, 106)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(30, 23)
        Me.Button9.TabIndex = 82
        Me.Button9.UseVisualStyleBackColor = False
        '
        'SF_temp
        '
        Me.SF_temp.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SF_temp.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SF_temp.Image = CType(resources.GetObject("SF_temp.Image"), System.Drawing.Image)
        Me.SF_temp.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SF_temp.Location = New System.Drawing.Point(135, 80)
        Me.SF_temp.Name = "SF_temp"
        Me.SF_temp.Size = New System.Drawing.Size(204, 26)
        Me.SF_temp.TabIndex = 20
        Me.SF_temp.Text = "File temporanei"
        Me.SF_temp.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.SF_temp.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.SF_temp.UseVisualStyleBackColor = True
        '
        'SF_backup
        '
        Me.SF_backup.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SF_backup.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SF_backup.Image = CType(resources.GetObject("SF_backup.Image"), System.Drawing.Image)
        Me.SF_backup.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SF_backup.Location = New System.Drawing.Point(3, 106)
        Me.SF_backup.Name = "SF_backup"
        Me.SF_backup.Size = New System.Drawing.Size(126, 26)
        Me.SF_backup.TabIndex = 19
        Me.SF_backup.Text = "Backup file"
        Me.SF_backup.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.SF_backup.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.SF_backup.UseVisualStyleBackColor = True
        '
        'SF_cd_dvd
        '
        Me.SF_cd_dvd.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SF_cd_dvd.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SF_cd_dvd.Image = CType(resources.GetObject("SF_cd_dvd.Image"), System.Drawing.Image)
        Me.SF_cd_dvd.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SF_cd_dvd.Location = New System.Drawing.Point(135, 54)
        Me.SF_cd_dvd.Name = "SF_cd_dvd"
        Me.SF_cd_dvd.Size = New System.Drawing.Size(204, 26)
        Me.SF_cd_dvd.TabIndex = 18
        Me.SF_cd_dvd.Text = "Immagini DVD/CD"
        Me.SF_cd_dvd.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.SF_cd_dvd.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.SF_cd_dvd.UseVisualStyleBackColor = True
        '
        'SF_exe_sys
        '
        Me.SF_exe_sys.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SF_exe_sys.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SF_exe_sys.Image = CType(resources.GetObject("SF_exe_sys.Image"), System.Drawing.Image)
        Me.SF_exe_sys.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SF_exe_sys.Location = New System.Drawing.Point(135, 28)
        Me.SF_exe_sys.Name = "SF_exe_sys"
        Me.SF_exe_sys.Size = New System.Drawing.Size(204, 26)
        Me.SF_exe_sys.TabIndex = 17
        Me.SF_exe_sys.Text = "Eseguibili e di Sistema"
        Me.SF_exe_sys.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.SF_exe_sys.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.SF_exe_sys.UseVisualStyleBackColor = True
        '
        'SF_compressi
        '
        Me.SF_compressi.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SF_compressi.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SF_compressi.Image = CType(resources.GetObject("SF_compressi.Image"), System.Drawing.Image)
        Me.SF_compressi.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SF_compressi.Location = New System.Drawing.Point(135, 3)
        Me.SF_compressi.Name = "SF_compressi"
        Me.SF_compressi.Size = New System.Drawing.Size(204, 26)
        Me.SF_compressi.TabIndex = 16
        Me.SF_compressi.Text = "Archivi compressi"
        Me.SF_compressi.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.SF_compressi.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.SF_compressi.UseVisualStyleBackColor = True
        '
        'SF_documenti
        '
        Me.SF_documenti.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SF_documenti.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SF_documenti.Image = CType(resources.GetObject("SF_documenti.Image"), System.Drawing.Image)
        Me.SF_documenti.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SF_documenti.Location = New System.Drawing.Point(3, 80)
        Me.SF_documenti.Name = "SF_documenti"
        Me.SF_documenti.Size = New System.Drawing.Size(126, 26)
        Me.SF_documenti.TabIndex = 15
        Me.SF_documenti.Text = "Documenti"
        Me.SF_documenti.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.SF_documenti.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.SF_documenti.UseVisualStyleBackColor = True
        '
        'SF_immagini
        '
        Me.SF_immagini.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SF_immagini.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SF_immagini.Image = CType(resources.GetObject("SF_immagini.Image"), System.Drawing.Image)
        Me.SF_immagini.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SF_immagini.Location = New System.Drawing.Point(3, 54)
        Me.SF_immagini.Name = "SF_immagini"
        Me.SF_immagini.Size = New System.Drawing.Size(126, 26)
        Me.SF_immagini.TabIndex = 14
        Me.SF_immagini.Text = "Immagini"
        Me.SF_immagini.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.SF_immagini.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.SF_immagini.UseVisualStyleBackColor = True
        '
        'SF_video
        '
        Me.SF_video.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SF_video.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SF_video.Image = CType(resources.GetObject("SF_video.Image"), System.Drawing.Image)
        Me.SF_video.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SF_video.Location = New System.Drawing.Point(3, 28)
        Me.SF_video.Name = "SF_video"
        Me.SF_video.Size = New System.Drawing.Size(126, 26)
        Me.SF_video.TabIndex = 13
        Me.SF_video.Text = "Video file"
        Me.SF_video.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.SF_video.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.SF_video.UseVisualStyleBackColor = True
        '
        'SF_audio
        '
        Me.SF_audio.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SF_audio.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SF_audio.Image = CType(resources.GetObject("SF_audio.Image"), System.Drawing.Image)
        Me.SF_audio.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SF_audio.Location = New System.Drawing.Point(3, 3)
        Me.SF_audio.Name = "SF_audio"
        Me.SF_audio.Size = New System.Drawing.Size(126, 26)
        Me.SF_audio.TabIndex = 12
        Me.SF_audio.Text = "Audio file"
        Me.SF_audio.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.SF_audio.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.SF_audio.UseVisualStyleBackColor = True
        '
        'SF_custom
        '
        Me.SF_custom.BackColor = System.Drawing.Color.Transparent
        Me.SF_custom.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SF_custom.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SF_custom.Image = CType(resources.GetObject("SF_custom.Image"), System.Drawing.Image)
        Me.SF_custom.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SF_custom.Location = New System.Drawing.Point(9, 51)
        Me.SF_custom.Name = "SF_custom"
        Me.SF_custom.Size = New System.Drawing.Size(169, 50)
        Me.SF_custom.TabIndex = 21
        Me.SF_custom.Text = "Lista estensioni personalizzata (separare con una vigola)"
        Me.SF_custom.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.SF_custom.UseVisualStyleBackColor = False
        '
        'SF_all
        '
        Me.SF_all.BackColor = System.Drawing.Color.Transparent
        Me.SF_all.Checked = True
        Me.SF_all.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SF_all.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SF_all.Image = CType(resources.GetObject("SF_all.Image"), System.Drawing.Image)
        Me.SF_all.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SF_all.Location = New System.Drawing.Point(9, 20)
        Me.SF_all.Name = "SF_all"
        Me.SF_all.Size = New System.Drawing.Size(169, 29)
        Me.SF_all.TabIndex = 10
        Me.SF_all.TabStop = True
        Me.SF_all.Text = "Tutte le estensioni dei file"
        Me.SF_all.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.SF_all.UseVisualStyleBackColor = False
        '
        'Esegui_RadioButton
        '
        Me.Esegui_RadioButton.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Esegui_RadioButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Esegui_RadioButton.Enabled = False
        Me.Esegui_RadioButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.Esegui_RadioButton.Image = CType(resources.GetObject("Esegui_RadioButton.Image"), System.Drawing.Image)
        Me.Esegui_RadioButton.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Esegui_RadioButton.Location = New System.Drawing.Point(4, 172)
        Me.Esegui_RadioButton.Name = "Esegui_RadioButton"
        Me.Esegui_RadioButton.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Esegui_RadioButton.Size = New System.Drawing.Size(123, 33)
        Me.Esegui_RadioButton.TabIndex = 28
        Me.Esegui_RadioButton.Text = "Esegui"
        Me.Esegui_RadioButton.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.Esegui_RadioButton.UseVisualStyleBackColor = True
        '
        'Elimina_RadioButton
        '
        Me.Elimina_RadioButton.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Elimina_RadioButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Elimina_RadioButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.Elimina_RadioButton.Image = CType(resources.GetObject("Elimina_RadioButton.Image"), System.Drawing.Image)
        Me.Elimina_RadioButton.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Elimina_RadioButton.Location = New System.Drawing.Point(6, 134)
        Me.Elimina_RadioButton.Name = "Elimina_RadioButton"
        Me.Elimina_RadioButton.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Elimina_RadioButton.Size = New System.Drawing.Size(123, 32)
        Me.Elimina_RadioButton.TabIndex = 27
        Me.Elimina_RadioButton.Text = "Elimina"
        Me.Elimina_RadioButton.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.Elimina_RadioButton.UseVisualStyleBackColor = True
        '
        'Cestina_RadioButton
        '
        Me.Cestina_RadioButton.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Cestina_RadioButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Cestina_RadioButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.Cestina_RadioButton.Image = CType(resources.GetObject("Cestina_RadioButton.Image"), System.Drawing.Image)
        Me.Cestina_RadioButton.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Cestina_RadioButton.Location = New System.Drawing.Point(6, 96)
        Me.Cestina_RadioButton.Name = "Cestina_RadioButton"
        Me.Cestina_RadioButton.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Cestina_RadioButton.Size = New System.Drawing.Size(123, 32)
        Me.Cestina_RadioButton.TabIndex = 26
        Me.Cestina_RadioButton.Text = "Cestina"
        Me.Cestina_RadioButton.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.Cestina_RadioButton.UseVisualStyleBackColor = True
        '
        'Taglia_RadioButton
        '
        Me.Taglia_RadioButton.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Taglia_RadioButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Taglia_RadioButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.Taglia_RadioButton.Image = CType(resources.GetObject("Taglia_RadioButton.Image"), System.Drawing.Image)
        Me.Taglia_RadioButton.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Taglia_RadioButton.Location = New System.Drawing.Point(6, 58)
        Me.Taglia_RadioButton.Name = "Taglia_RadioButton"
        Me.Taglia_RadioButton.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Taglia_RadioButton.Size = New System.Drawing.Size(123, 32)
        Me.Taglia_RadioButton.TabIndex = 25
        Me.Taglia_RadioButton.Text = "Sposta"
        Me.Taglia_RadioButton.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.Taglia_RadioButton.UseVisualStyleBackColor = True
        '
        'Copia_RadioButton
        '
        Me.Copia_RadioButton.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Copia_RadioButton.Checked = True
        Me.Copia_RadioButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Copia_RadioButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.Copia_RadioButton.Image = CType(resources.GetObject("Copia_RadioButton.Image"), System.Drawing.Image)
        Me.Copia_RadioButton.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Copia_RadioButton.Location = New System.Drawing.Point(6, 20)
        Me.Copia_RadioButton.Name = "Copia_RadioButton"
        Me.Copia_RadioButton.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Copia_RadioButton.Size = New System.Drawing.Size(123, 32)
        Me.Copia_RadioButton.TabIndex = 24
        Me.Copia_RadioButton.TabStop = True
        Me.Copia_RadioButton.Text = "Copia"
        Me.Copia_RadioButton.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.Copia_RadioButton.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox3.Controls.Add(Me.Sblocca_Comando)
        Me.GroupBox3.Controls.Add(Me.Button8)
        Me.GroupBox3.Controls.Add(Me.Button7)
        Me.GroupBox3.Controls.Add(Me.Button5)
        Me.GroupBox3.Controls.Add(Me.EXE_TextBox)
        Me.GroupBox3.Controls.Add(Me.Copia_RadioButton)
        Me.GroupBox3.Controls.Add(Me.Esegui_RadioButton)
        Me.GroupBox3.Controls.Add(Me.Cestina_RadioButton)
        Me.GroupBox3.Controls.Add(Me.Elimina_RadioButton)
        Me.GroupBox3.Controls.Add(Me.Taglia_RadioButton)
        Me.GroupBox3.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GroupBox3.Location = New System.Drawing.Point(366, 138)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(135, 292)
        Me.GroupBox3.TabIndex = 23
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "COMANDO"
        '
        'Sblocca_Comando
        '
        Me.Sblocca_Comando.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Sblocca_Comando.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Sblocca_Comando.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Sblocca_Comando.ForeColor = System.Drawing.Color.Transparent
        Me.Sblocca_Comando.Image = CType(resources.GetObject("Sblocca_Comando.Image"), System.Drawing.Image)
        Me.Sblocca_Comando.Location = New System.Drawing.Point(97, -1)
        Me.Sblocca_Comando.Name = "Sblocca_Comando"
        Me.Sblocca_Comando.Size = New System.Drawing.Size(30, 15)
        Me.Sblocca_Comando.TabIndex = 83
        Me.Sblocca_Comando.UseVisualStyleBackColor = False
        '
        'Button8
        '
        Me.Button8.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Button8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button8.ForeColor = System.Drawing.SystemColors.ActiveBorder
        Me.Button8.Image = CType(resources.GetObject("Button8.Image"), System.Drawing.Image)
        Me.Button8.Location = New System.Drawing.Point(38, 205)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(26, 24)
        Me.Button8.TabIndex = 82
        Me.Button8.UseVisualStyleBackColor = False
        '
        'Button7
        '
        Me.Button7.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Button7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button7.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.Button7.ForeColor = System.Drawing.SystemColors.ActiveBorder
        Me.Button7.Image = CType(resources.GetObject("Button7.Image"), System.Drawing.Image)
        Me.Button7.Location = New System.Drawing.Point(100, 206)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(27, 24)
        Me.Button7.TabIndex = 81
        Me.Button7.UseVisualStyleBackColor = False
        '
        'Button5
        '
        Me.Button5.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Button5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button5.ForeColor = System.Drawing.SystemColors.ActiveBorder
        Me.Button5.Image = CType(resources.GetObject("Button5.Image"), System.Drawing.Image)
        Me.Button5.Location = New System.Drawing.Point(6, 205)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(26, 24)
        Me.Button5.TabIndex = 80
        Me.Button5.UseVisualStyleBackColor = False
        '
        'EXE_TextBox
        '
        Me.EXE_TextBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.EXE_TextBox.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.EXE_TextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EXE_TextBox.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.EXE_TextBox.Location = New System.Drawing.Point(6, 236)
        Me.EXE_TextBox.Multiline = True
        Me.EXE_TextBox.Name = "EXE_TextBox"
        Me.EXE_TextBox.ReadOnly = True
        Me.EXE_TextBox.Size = New System.Drawing.Size(123, 45)
        Me.EXE_TextBox.TabIndex = 29
        Me.EXE_TextBox.Text = "calc.exe"
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox4.Controls.Add(Me.Sblocca_Tempo)
        Me.GroupBox4.Controls.Add(Me.Button11)
        Me.GroupBox4.Controls.Add(Me.DateTimePicker4)
        Me.GroupBox4.Controls.Add(Me.All_Days_RadioButton)
        Me.GroupBox4.Controls.Add(Me.Label3)
        Me.GroupBox4.Controls.Add(Me.Data_RadioButton)
        Me.GroupBox4.Controls.Add(Me.DateTimePicker1)
        Me.GroupBox4.Controls.Add(Me.Panel1)
        Me.GroupBox4.Controls.Add(Me.Timer_RadioButton)
        Me.GroupBox4.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GroupBox4.Location = New System.Drawing.Point(507, 27)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(264, 237)
        Me.GroupBox4.TabIndex = 31
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "TEMPO"
        '
        'Sblocca_Tempo
        '
        Me.Sblocca_Tempo.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Sblocca_Tempo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Sblocca_Tempo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Sblocca_Tempo.ForeColor = System.Drawing.Color.Transparent
        Me.Sblocca_Tempo.Image = CType(resources.GetObject("Sblocca_Tempo.Image"), System.Drawing.Image)
        Me.Sblocca_Tempo.Location = New System.Drawing.Point(228, 0)
        Me.Sblocca_Tempo.Name = "Sblocca_Tempo"
        Me.Sblocca_Tempo.Size = New System.Drawing.Size(30, 15)
        Me.Sblocca_Tempo.TabIndex = 84
        Me.Sblocca_Tempo.UseVisualStyleBackColor = False
        '
        'Button11
        '
        Me.Button11.Enabled = False
        Me.Button11.Image = CType(resources.GetObject("Button11.Image"), System.Drawing.Image)
        Me.Button11.Location = New System.Drawing.Point(237, 17)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(21, 21)
        Me.Button11.TabIndex = 79
        Me.Button11.UseVisualStyleBackColor = True
        '
        'DateTimePicker4
        '
        Me.DateTimePicker4.CalendarFont = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.DateTimePicker4.Enabled = False
        Me.DateTimePicker4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.DateTimePicker4.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePicker4.Location = New System.Drawing.Point(40, 87)
        Me.DateTimePicker4.MaxDate = New Date(2048, 12, 31, 0, 0, 0, 0)
        Me.DateTimePicker4.Name = "DateTimePicker4"
        Me.DateTimePicker4.RightToLeftLayout = True
        Me.DateTimePicker4.Size = New System.Drawing.Size(126, 20)
        Me.DateTimePicker4.TabIndex = 78
        '
        'All_Days_RadioButton
        '
        Me.All_Days_RadioButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.All_Days_RadioButton.Enabled = False
        Me.All_Days_RadioButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.All_Days_RadioButton.Image = CType(resources.GetObject("All_Days_RadioButton.Image"), System.Drawing.Image)
        Me.All_Days_RadioButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.All_Days_RadioButton.Location = New System.Drawing.Point(9, 38)
        Me.All_Days_RadioButton.Name = "All_Days_RadioButton"
        Me.All_Days_RadioButton.Size = New System.Drawing.Size(250, 25)
        Me.All_Days_RadioButton.TabIndex = 33
        Me.All_Days_RadioButton.Text = "Tutti i giorni"
        Me.All_Days_RadioButton.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.All_Days_RadioButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.All_Days_RadioButton.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.Label3.Location = New System.Drawing.Point(9, 17)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(155, 18)
        Me.Label3.TabIndex = 77
        Me.Label3.Text = "Esegui alle ore:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Data_RadioButton
        '
        Me.Data_RadioButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Data_RadioButton.Enabled = False
        Me.Data_RadioButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.Data_RadioButton.Image = CType(resources.GetObject("Data_RadioButton.Image"), System.Drawing.Image)
        Me.Data_RadioButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Data_RadioButton.Location = New System.Drawing.Point(9, 59)
        Me.Data_RadioButton.Name = "Data_RadioButton"
        Me.Data_RadioButton.Size = New System.Drawing.Size(250, 29)
        Me.Data_RadioButton.TabIndex = 34
        Me.Data_RadioButton.Text = "Esclusivamente in questa data:"
        Me.Data_RadioButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Data_RadioButton.UseVisualStyleBackColor = True
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.Enabled = False
        Me.DateTimePicker1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.DateTimePicker1.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.DateTimePicker1.Location = New System.Drawing.Point(170, 18)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.ShowUpDown = True
        Me.DateTimePicker1.Size = New System.Drawing.Size(66, 20)
        Me.DateTimePicker1.TabIndex = 32
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label11)
        Me.Panel1.Controls.Add(Me.GG_RadioButton)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.HH_RadioButton)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.MM_RadioButton)
        Me.Panel1.Controls.Add(Me.NumericUpDown1)
        Me.Panel1.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.Panel1.Location = New System.Drawing.Point(3, 143)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(258, 94)
        Me.Panel1.TabIndex = 33
        '
        'Label11
        '
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Label11.Location = New System.Drawing.Point(158, 32)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(84, 18)
        Me.Label11.TabIndex = 76
        Me.Label11.Text = "0.00.00.01"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GG_RadioButton
        '
        Me.GG_RadioButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GG_RadioButton.AutoSize = True
        Me.GG_RadioButton.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.GG_RadioButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.GG_RadioButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.GG_RadioButton.Location = New System.Drawing.Point(191, 53)
        Me.GG_RadioButton.Name = "GG_RadioButton"
        Me.GG_RadioButton.Size = New System.Drawing.Size(56, 17)
        Me.GG_RadioButton.TabIndex = 40
        Me.GG_RadioButton.Text = "Giorni:"
        Me.GG_RadioButton.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.Label5.Location = New System.Drawing.Point(9, 72)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(233, 18)
        Me.Label5.TabIndex = 74
        Me.Label5.Text = "dal completamento del comando."
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'HH_RadioButton
        '
        Me.HH_RadioButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.HH_RadioButton.AutoSize = True
        Me.HH_RadioButton.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.HH_RadioButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.HH_RadioButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.HH_RadioButton.Location = New System.Drawing.Point(116, 52)
        Me.HH_RadioButton.Name = "HH_RadioButton"
        Me.HH_RadioButton.Size = New System.Drawing.Size(47, 17)
        Me.HH_RadioButton.TabIndex = 39
        Me.HH_RadioButton.Text = "Ore:"
        Me.HH_RadioButton.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.Label4.Location = New System.Drawing.Point(6, 8)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(142, 18)
        Me.Label4.TabIndex = 73
        Me.Label4.Text = "Esegui ogni:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MM_RadioButton
        '
        Me.MM_RadioButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MM_RadioButton.AutoSize = True
        Me.MM_RadioButton.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.MM_RadioButton.Checked = True
        Me.MM_RadioButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.MM_RadioButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.MM_RadioButton.Location = New System.Drawing.Point(24, 52)
        Me.MM_RadioButton.Name = "MM_RadioButton"
        Me.MM_RadioButton.Size = New System.Drawing.Size(57, 17)
        Me.MM_RadioButton.TabIndex = 38
        Me.MM_RadioButton.TabStop = True
        Me.MM_RadioButton.Text = "Minuti:"
        Me.MM_RadioButton.UseVisualStyleBackColor = True
        '
        'NumericUpDown1
        '
        Me.NumericUpDown1.BackColor = System.Drawing.SystemColors.Window
        Me.NumericUpDown1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.NumericUpDown1.Location = New System.Drawing.Point(158, 9)
        Me.NumericUpDown1.Maximum = New Decimal(New Integer() {525600, 0, 0, 0})
        Me.NumericUpDown1.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown1.Name = "NumericUpDown1"
        Me.NumericUpDown1.Size = New System.Drawing.Size(84, 20)
        Me.NumericUpDown1.TabIndex = 37
        Me.NumericUpDown1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericUpDown1.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Timer_RadioButton
        '
        Me.Timer_RadioButton.Checked = True
        Me.Timer_RadioButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Timer_RadioButton.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.Timer_RadioButton.Image = CType(resources.GetObject("Timer_RadioButton.Image"), System.Drawing.Image)
        Me.Timer_RadioButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Timer_RadioButton.Location = New System.Drawing.Point(9, 113)
        Me.Timer_RadioButton.Name = "Timer_RadioButton"
        Me.Timer_RadioButton.Size = New System.Drawing.Size(250, 30)
        Me.Timer_RadioButton.TabIndex = 36
        Me.Timer_RadioButton.TabStop = True
        Me.Timer_RadioButton.Text = "Modo timer"
        Me.Timer_RadioButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Timer_RadioButton.UseVisualStyleBackColor = True
        '
        'Sniffer_CheckBox
        '
        Me.Sniffer_CheckBox.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Sniffer_CheckBox.Enabled = False
        Me.Sniffer_CheckBox.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.Sniffer_CheckBox.Image = CType(resources.GetObject("Sniffer_CheckBox.Image"), System.Drawing.Image)
        Me.Sniffer_CheckBox.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Sniffer_CheckBox.Location = New System.Drawing.Point(9, 97)
        Me.Sniffer_CheckBox.Name = "Sniffer_CheckBox"
        Me.Sniffer_CheckBox.Size = New System.Drawing.Size(249, 54)
        Me.Sniffer_CheckBox.TabIndex = 41
        Me.Sniffer_CheckBox.Text = "Modalità Sniffer: Movebot controlla al tempo stabilito la presenza di nuovi file e " &
    "solo in caso affermativo avvia il comando."
        Me.Sniffer_CheckBox.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Sniffer_CheckBox.UseVisualStyleBackColor = True
        '
        'BTN_avvia
        '
        Me.BTN_avvia.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BTN_avvia.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.BTN_avvia.Image = CType(resources.GetObject("BTN_avvia.Image"), System.Drawing.Image)
        Me.BTN_avvia.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BTN_avvia.Location = New System.Drawing.Point(8, 45)
        Me.BTN_avvia.Name = "BTN_avvia"
        Me.BTN_avvia.Size = New System.Drawing.Size(122, 46)
        Me.BTN_avvia.TabIndex = 43
        Me.BTN_avvia.Text = "Avvia"
        Me.BTN_avvia.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BTN_avvia.UseVisualStyleBackColor = True
        '
        'BTN_ferma
        '
        Me.BTN_ferma.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BTN_ferma.Enabled = False
        Me.BTN_ferma.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.BTN_ferma.Image = CType(resources.GetObject("BTN_ferma.Image"), System.Drawing.Image)
        Me.BTN_ferma.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BTN_ferma.Location = New System.Drawing.Point(136, 45)
        Me.BTN_ferma.Name = "BTN_ferma"
        Me.BTN_ferma.Size = New System.Drawing.Size(122, 46)
        Me.BTN_ferma.TabIndex = 44
        Me.BTN_ferma.Text = "Ferma"
        Me.BTN_ferma.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BTN_ferma.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox5.Controls.Add(Me.Label13)
        Me.GroupBox5.Controls.Add(Me.Label12)
        Me.GroupBox5.Controls.Add(Me.Label10)
        Me.GroupBox5.Controls.Add(Me.Label9)
        Me.GroupBox5.Controls.Add(Me.Label8)
        Me.GroupBox5.Controls.Add(Me.Label7)
        Me.GroupBox5.Controls.Add(Me.Label6)
        Me.GroupBox5.Controls.Add(Me.Label_Progress_totale)
        Me.GroupBox5.Controls.Add(Me.Label_Progress_parziale)
        Me.GroupBox5.Controls.Add(Me.Label_PT)
        Me.GroupBox5.Controls.Add(Me.ProgressBar_totale)
        Me.GroupBox5.Controls.Add(Me.Label_PP)
        Me.GroupBox5.Controls.Add(Me.ProgressBar_parziale)
        Me.GroupBox5.Location = New System.Drawing.Point(12, 433)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(759, 82)
        Me.GroupBox5.TabIndex = 49
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "MONITOR"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(6, 17)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(11, 13)
        Me.Label13.TabIndex = 59
        Me.Label13.Text = "-"
        '
        'Label12
        '
        Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label12.Location = New System.Drawing.Point(640, 37)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(100, 15)
        Me.Label12.TabIndex = 58
        Me.Label12.Text = "-/-"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(512, 38)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(82, 13)
        Me.Label10.TabIndex = 57
        Me.Label10.Text = "Dimensione file:"
        '
        'Label9
        '
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label9.Location = New System.Drawing.Point(406, 58)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(100, 15)
        Me.Label9.TabIndex = 56
        Me.Label9.Text = "0.0 B/S"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(295, 57)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(48, 13)
        Me.Label8.TabIndex = 55
        Me.Label8.Text = "Velocità:"
        '
        'Label7
        '
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label7.Location = New System.Drawing.Point(406, 37)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(100, 15)
        Me.Label7.TabIndex = 54
        Me.Label7.Text = "-/-"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(295, 39)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(72, 13)
        Me.Label6.TabIndex = 53
        Me.Label6.Text = "File Elaborati:"
        '
        'Label_Progress_totale
        '
        Me.Label_Progress_totale.AutoSize = True
        Me.Label_Progress_totale.BackColor = System.Drawing.Color.Transparent
        Me.Label_Progress_totale.Location = New System.Drawing.Point(253, 57)
        Me.Label_Progress_totale.Name = "Label_Progress_totale"
        Me.Label_Progress_totale.Size = New System.Drawing.Size(27, 13)
        Me.Label_Progress_totale.TabIndex = 52
        Me.Label_Progress_totale.Text = "0 %"
        '
        'Label_Progress_parziale
        '
        Me.Label_Progress_parziale.AutoSize = True
        Me.Label_Progress_parziale.BackColor = System.Drawing.Color.Transparent
        Me.Label_Progress_parziale.Location = New System.Drawing.Point(253, 39)
        Me.Label_Progress_parziale.Name = "Label_Progress_parziale"
        Me.Label_Progress_parziale.Size = New System.Drawing.Size(27, 13)
        Me.Label_Progress_parziale.TabIndex = 51
        Me.Label_Progress_parziale.Text = "0 %"
        '
        'Label_PT
        '
        Me.Label_PT.AutoSize = True
        Me.Label_PT.Location = New System.Drawing.Point(6, 58)
        Me.Label_PT.Name = "Label_PT"
        Me.Label_PT.Size = New System.Drawing.Size(126, 13)
        Me.Label_PT.TabIndex = 50
        Me.Label_PT.Text = "Progressione totale (%):"
        '
        'ProgressBar_totale
        '
        Me.ProgressBar_totale.Location = New System.Drawing.Point(147, 58)
        Me.ProgressBar_totale.Name = "ProgressBar_totale"
        Me.ProgressBar_totale.Size = New System.Drawing.Size(100, 13)
        Me.ProgressBar_totale.TabIndex = 49
        '
        'Label_PP
        '
        Me.Label_PP.AutoSize = True
        Me.Label_PP.Location = New System.Drawing.Point(6, 39)
        Me.Label_PP.Name = "Label_PP"
        Me.Label_PP.Size = New System.Drawing.Size(135, 13)
        Me.Label_PP.TabIndex = 1
        Me.Label_PP.Text = "Progressione parziale (%):"
        '
        'ProgressBar_parziale
        '
        Me.ProgressBar_parziale.Location = New System.Drawing.Point(147, 39)
        Me.ProgressBar_parziale.Name = "ProgressBar_parziale"
        Me.ProgressBar_parziale.Size = New System.Drawing.Size(100, 13)
        Me.ProgressBar_parziale.TabIndex = 0
        '
        'GroupBox6
        '
        Me.GroupBox6.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox6.Controls.Add(Me.Sblocca_Job)
        Me.GroupBox6.Controls.Add(Me.ToolStrip1)
        Me.GroupBox6.Controls.Add(Me.Sniffer_CheckBox)
        Me.GroupBox6.Controls.Add(Me.BTN_avvia)
        Me.GroupBox6.Controls.Add(Me.BTN_ferma)
        Me.GroupBox6.Location = New System.Drawing.Point(507, 270)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(264, 160)
        Me.GroupBox6.TabIndex = 50
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "JOB"
        '
        'Sblocca_Job
        '
        Me.Sblocca_Job.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Sblocca_Job.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Sblocca_Job.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Sblocca_Job.ForeColor = System.Drawing.Color.Transparent
        Me.Sblocca_Job.Image = CType(resources.GetObject("Sblocca_Job.Image"), System.Drawing.Image)
        Me.Sblocca_Job.Location = New System.Drawing.Point(228, 2)
        Me.Sblocca_Job.Name = "Sblocca_Job"
        Me.Sblocca_Job.Size = New System.Drawing.Size(30, 15)
        Me.Sblocca_Job.TabIndex = 82
        Me.Sblocca_Job.UseVisualStyleBackColor = False
        '
        'ToolStrip1
        '
        Me.ToolStrip1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ToolStrip1.Enabled = False
        Me.ToolStrip1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BTN_salva_in_default, Me.BTN_salva_come, Me.BTN_carica_job})
        Me.ToolStrip1.Location = New System.Drawing.Point(3, 17)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.ToolStrip1.Size = New System.Drawing.Size(258, 25)
        Me.ToolStrip1.TabIndex = 48
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'BTN_salva_in_default
        '
        Me.BTN_salva_in_default.Image = CType(resources.GetObject("BTN_salva_in_default.Image"), System.Drawing.Image)
        Me.BTN_salva_in_default.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BTN_salva_in_default.Name = "BTN_salva_in_default"
        Me.BTN_salva_in_default.Size = New System.Drawing.Size(54, 22)
        Me.BTN_salva_in_default.Text = "Salva"
        '
        'BTN_salva_come
        '
        Me.BTN_salva_come.Image = CType(resources.GetObject("BTN_salva_come.Image"), System.Drawing.Image)
        Me.BTN_salva_come.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BTN_salva_come.Name = "BTN_salva_come"
        Me.BTN_salva_come.Size = New System.Drawing.Size(63, 22)
        Me.BTN_salva_come.Text = "Salva..."
        '
        'BTN_carica_job
        '
        Me.BTN_carica_job.Image = CType(resources.GetObject("BTN_carica_job.Image"), System.Drawing.Image)
        Me.BTN_carica_job.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BTN_carica_job.Name = "BTN_carica_job"
        Me.BTN_carica_job.Size = New System.Drawing.Size(66, 22)
        Me.BTN_carica_job.Text = "Carica..."
        '
        'ToolTip1
        '
        Me.ToolTip1.AutoPopDelay = 20000
        Me.ToolTip1.InitialDelay = 500
        Me.ToolTip1.ReshowDelay = 100
        Me.ToolTip1.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        '
        'Button4
        '
        Me.Button4.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.Button4.Image = CType(resources.GetObject("Button4.Image"), System.Drawing.Image)
        Me.Button4.Location = New System.Drawing.Point(738, 529)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(30, 23)
        Me.Button4.TabIndex = 62
        Me.Button4.UseVisualStyleBackColor = True
        '
        'ListBox1
        '
        Me.ListBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListBox1.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.ItemHeight = 12
        Me.ListBox1.Location = New System.Drawing.Point(3, 17)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(714, 114)
        Me.ListBox1.TabIndex = 61
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'GroupBox7
        '
        Me.GroupBox7.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox7.Controls.Add(Me.ListBox1)
        Me.GroupBox7.Location = New System.Drawing.Point(12, 521)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(720, 134)
        Me.GroupBox7.TabIndex = 63
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "LOG"
        '
        'Button6
        '
        Me.Button6.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Button6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button6.ForeColor = System.Drawing.SystemColors.ActiveBorder
        Me.Button6.Image = CType(resources.GetObject("Button6.Image"), System.Drawing.Image)
        Me.Button6.Location = New System.Drawing.Point(738, 558)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(30, 18)
        Me.Button6.TabIndex = 81
        Me.Button6.UseVisualStyleBackColor = False
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "bullet_red.png")
        Me.ImageList1.Images.SetKeyName(1, "bullet_purple.png")
        Me.ImageList1.Images.SetKeyName(2, "bullet_green.png")
        Me.ImageList1.Images.SetKeyName(3, "bullet_orange.png")
        Me.ImageList1.Images.SetKeyName(4, "bullet_pink.png")
        Me.ImageList1.Images.SetKeyName(5, "bullet_yellow.png")
        '
        'Timer_Conta_Tempo
        '
        Me.Timer_Conta_Tempo.Enabled = True
        Me.Timer_Conta_Tempo.Interval = 1000
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'NotifyIcon1
        '
        Me.NotifyIcon1.BalloonTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.NotifyIcon1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.NotifyIcon1.Icon = CType(resources.GetObject("NotifyIcon1.Icon"), System.Drawing.Icon)
        Me.NotifyIcon1.Text = "MoveBot © 4.0"
        Me.NotifyIcon1.Visible = True
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.ToolStripMenuItem2})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(112, 48)
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Image = CType(resources.GetObject("ToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(111, 22)
        Me.ToolStripMenuItem1.Text = "Mostra"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Image = CType(resources.GetObject("ToolStripMenuItem2.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(111, 22)
        Me.ToolStripMenuItem2.Text = "Esci"
        '
        'ToolTip2
        '
        Me.ToolTip2.AutoPopDelay = 20000
        Me.ToolTip2.InitialDelay = 500
        Me.ToolTip2.ReshowDelay = 100
        Me.ToolTip2.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        '
        'Label14
        '
        Me.Label14.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label14.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Blue
        Me.Label14.Location = New System.Drawing.Point(777, 27)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(155, 253)
        Me.Label14.TabIndex = 82
        Me.Label14.Text = "MoveBot v4.0.100 Multilanguage - Test Version. Please, reporting bugs found on: h" &
    "ttp://blog.example/movebot-free-edition-official-page"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(944, 681)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.GroupBox7)
        Me.Controls.Add(Me.GroupBox6)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.DownBar)
        Me.Controls.Add(Me.M_Principale)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "MoveBOT 4.0 Multilanguage - Test Version"
        Me.TopMost = True
        Me.M_Principale.ResumeLayout(False)
        Me.M_Principale.PerformLayout()
        Me.DownBar.ResumeLayout(False)
        Me.DownBar.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
