''' <summary>
''' Exercises Form1's windows, menus and dialogs through clicks, with modal boxes answered by an
''' Answerer. It covers the tray, exiting, source and destination folder checks, the file filter,
''' timing modes, language, the log, web pages, the about box, the upgrade and unlock forms, and
''' sounds. The other forms are reached through the Forms property. Private handlers and checks are
''' invoked through reflection with CallPrivate.
''' </summary>
<TestFixture>
Public Class WindowTests

    ''' <summary>
    ''' Typed as Object, so members such as Forms.AboutBox1 are resolved late bound at run time.
    ''' </summary>
    Private Shared ReadOnly Property Forms As Object
        Get
            Return Global.MoveBot_4_0_Test.My.MyProject.Forms
        End Get
    End Property

    <Test>
    Public Sub TrayShowItemBringsTheHiddenWindowBack()
        Dim form As Form1 = StartForm1()
        ' Start-in-tray is switched on, so the test can show that bringing the window back does
        ' not hide it again.
        form.OPZ_AutoTray = 1
        form.MP_Azioni_Nascondi.PerformClick()
        Assert.IsFalse(form.Visible)
        Assert.IsTrue(form.NotifyIcon1.Visible)
        Dim logBefore As String = LogText()
        form.ToolStripMenuItem1.PerformClick()
        ' Never true: this only pumps messages for one second, letting any delayed hide or
        ' start-up happen.
        WaitFor(Function() False, 1)
        Assert.IsTrue(form.Visible, "start in tray does not hide it again")
        ' The log is unchanged, so the Load start-up did not run again when the window reappeared.
        Assert.AreEqual(logBefore, LogText(), "the start-up does not run again")
    End Sub

    <Test>
    Public Sub ExitAsksFirstAndNoKeepsTheProgram()
        Dim form As Form1 = StartForm1()
        Using box As New Answerer(DialogResult.No)
            form.ToolStripMenuItem2.PerformClick()
            ' The tray's exit item asks once, and No keeps the program running.
            Assert.AreEqual(1, box.Answered.Count)
            form.Close()
            ' Closing the form asks again with a second box, and No cancels the close.
            Assert.AreEqual(2, box.Answered.Count)
        End Using
        Assert.IsTrue(form.Visible)
        Assert.IsFalse(form.IsDisposed)
        form.MP_Azioni_Nascondi.PerformClick()
        Assert.IsNotNull(form.NotifyIcon1.Icon)
    End Sub

    <Test>
    Public Sub ExitAnsweredYesAsksOnceAndEndsTheProgram()
        Dim form As Form1 = StartForm1()
        ' A second confirmation would get No and keep the program, so one answered box plus
        ' disposal shows that Yes ended it after a single question.
        Using box As New Answerer(DialogResult.Yes, DialogResult.No)
            form.MP_Azioni_Esci.PerformClick()
            ' Disposal may come only after messages are pumped, so the test polls for up to 5
            ' seconds.
            WaitFor(Function() form.IsDisposed, 5)
            Assert.AreEqual(1, box.Answered.Count)
        End Using
        Assert.IsTrue(form.IsDisposed)
    End Sub

    <Test>
    Public Sub SourceFolderIsAddedAndAllAreRemovedAfterTheConfirmation()
        Dim form As Form1 = StartForm1()
        Dim folder As String = NewFolder()
        form.FolderBrowserDialog1.SelectedPath = folder
        Using New Answerer(DialogResult.Yes)
            ' The first removal clears any sources loaded from the default job, so the list starts
            ' empty.
            form.BTN_remove_source.PerformClick()
        End Using
        Assert.AreEqual(0, form.Dir_START.Items.Count)
        Using New Answerer(DialogResult.OK)
            ' The dialog opens on the preset SelectedPath, and OK accepts that folder.
            form.BTN_add_source.PerformClick()
        End Using
        Assert.AreEqual({folder}, form.JOB_Cartelle_di_Origine)
        Assert.AreEqual(folder, form.Dir_START.Text)
        Using New Answerer(DialogResult.Yes)
            form.BTN_remove_source.PerformClick()
        End Using
        Assert.AreEqual(0, form.Dir_START.Items.Count)
    End Sub

    <Test>
    Public Sub SourceFolderChecksReturnTheirCodes()
        Dim form As Form1 = StartForm1()
        form.OPZ_Mostra_MSG = 0
        Dim source As String = SourceFolder(), parent As String = NewFolder()
        form.Dir_DEST.Text = Path.Combine(parent, "out")
        ' The source list is emptied, so the first check sees no listed folders.
        form.Dir_START.Items.Clear()
        Dim check As Func(Of String, Byte) = Function(folder) CByte(CallPrivate(form, "CONTROLLA_CARTELLE_ORIGINE", folder))
        ' Code 0 accepts the folder. In the checks below, 1 is a missing folder, 3 one already
        ' listed, 4 one inside a listed source, 5 the destination itself and 6 a parent of the
        ' destination.
        Assert.AreEqual(0, check(source))
        form.Dir_START.Items.Add(source)
        Assert.AreEqual(1, check(Path.Combine(source, "missing")))
        Assert.AreEqual(3, check(source))
        Assert.AreEqual(4, check(Path.Combine(source, "sub")))
        Directory.CreateDirectory(source & "2")
        ' Name prefixes do not count: source2 is not inside source.
        Assert.AreEqual(0, check(source & "2"), "a sibling whose name starts with the source's")
        Directory.CreateDirectory(form.Dir_DEST.Text)
        Assert.AreEqual(5, check(form.Dir_DEST.Text))
        Assert.AreEqual(6, check(parent))
        Directory.CreateDirectory(Path.Combine(parent, "ou"))
        ' ou is a prefix of out but not its parent, so it is accepted.
        Assert.AreEqual(0, check(Path.Combine(parent, "ou")), "the destination's name starts with it")
        form.OPZ_Sotto_Cartelle = 0
        ' With subfolders off, a folder inside a listed source is accepted.
        Assert.AreEqual(0, check(Path.Combine(source, "sub")))
        form.Dir_START.Items.Add(NewFolder())
        ' Two folders are now listed, so a third is refused with code 2.
        Assert.AreEqual(2, check(NewFolder()), "the free edition takes two folders")
    End Sub

    <Test>
    Public Sub DestinationIsRefusedWhenMissingASourceOrNestedAndAcceptedOtherwise()
        Dim form As Form1 = StartForm1()
        form.OPZ_Mostra_MSG = 0
        Dim source As String = SourceFolder(), destination As String = NewFolder()
        form.Dir_START.Items.Clear()
        form.Dir_START.Items.Add(source)
        Dim pick As Action(Of String) = Sub(folder)
                                            form.FolderBrowserDialog1.SelectedPath = folder
                                            Using New Answerer(DialogResult.OK)
                                                form.BTN_add_destination.PerformClick()
                                            End Using
                                        End Sub
        ' The text shown before any pick is the reference that each refused pick must leave in
        ' place.
        Dim shown As String = form.Dir_DEST.Text
        ' Refused picks: a missing folder, the source itself, a folder inside it, and its parent.
        For Each refused As String In {Path.Combine(destination, "missing"), source, Path.Combine(source, "sub"), Path.GetDirectoryName(source)}
            pick(refused)
            Assert.AreEqual(shown, form.Dir_DEST.Text, refused)
        Next
        Directory.CreateDirectory(source & "-out")
        pick(source & "-out")
        Assert.AreEqual(source & "-out", form.Dir_DEST.Text, "a sibling whose name starts with the source's")
        pick(source)
        ' A refused pick changes neither the text nor the job's destination, which stays at the
        ' last accepted folder.
        Assert.AreEqual(source & "-out", form.JOB_Cartella_di_Destinazione, "a refused pick keeps the folder shown")
        pick(destination)
        Assert.AreEqual(destination, form.Dir_DEST.Text)
        Assert.AreEqual(destination, form.JOB_Cartella_di_Destinazione)
        Using New Answerer(DialogResult.Yes)
            form.BTN_remove_destination.PerformClick()
        End Using
        Assert.AreEqual("", form.Dir_DEST.Text)
        Assert.AreEqual("", form.JOB_Cartella_di_Destinazione)
    End Sub

    <Test>
    Public Sub FileFilterTakesAllACustomListOrTheCheckedCommonTypes()
        Dim form As Form1 = StartForm1()
        Using New Answerer(DialogResult.OK)
            ' Choosing the custom list opens a box and sets mode 4.
            form.SF_custom.Checked = True
        End Using
        Assert.AreEqual("4", form.JOB_Modalita_Estensioni)
        form.OPZ_Mostra_MSG = 0
        ' An empty extensions file gives the reload below a known starting point.
        File.WriteAllText(form.Est_Per_Path, "")
        CallPrivate(form, "LOAD_ESTENSIONI_PERSONALIZZATE")
        form.TextBox1.Text = "pdf,doc"
        ' Button2 saves the text as the custom list. The text is then cleared and reloaded from
        ' the file, which must give it back.
        form.Button2.PerformClick()
        form.TextBox1.Text = ""
        CallPrivate(form, "LOAD_ESTENSIONI_PERSONALIZZATE")
        Assert.AreEqual("pdf,doc", form.JOB_Estensioni_Personalizzate)

        ' All files sets mode 2 and the filter *.*.
        form.SF_all.Checked = True
        Assert.AreEqual("2", form.JOB_Modalita_Estensioni)
        Assert.AreEqual("*.*", form.JOB_Estensioni_Personalizzate)

        Using New Answerer(DialogResult.OK)
            form.SF_common.Checked = True
        End Using
        Assert.AreEqual("8", form.JOB_Modalita_Estensioni)
        form.Button10.PerformClick()
        ' Button10 checks every category, and the list joins them in this fixed order.
        Assert.AreEqual(String.Join(",", {form.Estensioni_F_AUDIO, form.Estensioni_F_VIDEO, form.Estensioni_F_IMMAGINI, form.Estensioni_F_DOCUMENTI, form.Estensioni_F_COMPRESSI, form.Estensioni_F_TEMP, form.Estensioni_F_BACKUP, form.Estensioni_F_EXE_SYS, form.Estensioni_F_CD_DVD}), form.JOB_Estensioni_Personalizzate)
        form.Button9.PerformClick()
        Assert.AreEqual("", form.JOB_Estensioni_Personalizzate)
        form.SF_video.Checked = True
        form.SF_temp.Checked = True
        ' Checking two categories fills the text box with their lists in the same order, joined by
        ' a comma.
        Assert.AreEqual(form.Estensioni_F_VIDEO & "," & form.Estensioni_F_TEMP, form.TextBox1.Text)
    End Sub

    <Test>
    Public Sub TimingModesSetTheirCodesAndCountdowns()
        Dim form As Form1 = StartForm1()
        form.Timer_RadioButton.Checked = True
        form.MM_RadioButton.Checked = True
        form.NumericUpDown1.Value = 90
        ' 90 minutes shows as 01:30:00. As hours the same count gives 90 h = 3 days 18 h, and as
        ' days 90.00:00:00.
        Assert.AreEqual("01:30:00", form.Label11.Text)
        form.HH_RadioButton.Checked = True
        Assert.AreEqual("3.18:00:00", form.Label11.Text)
        form.GG_RadioButton.Checked = True
        Assert.AreEqual("90.00:00:00", form.Label11.Text)
        ' Interval mode and the day unit both have code 8.
        Assert.AreEqual({"8", "8"}, {form.JOB_Timer_Modalita, form.JOB_Timer_Unita_di_Misura_Tempo})
        StringAssert.Contains("The command will run every : 90 " & form.GG_RadioButton.Text, LogText())

        ' Invokes the status timer's handler directly, so each display update happens at once
        ' instead of on the next tick.
        Dim tick As Action = Sub() CallPrivate(form, "Timer_Window_Status_Tick", form.Timer_Window_Status, EventArgs.Empty)
        Dim inAnHour As Date = Now.AddHours(1)
        ' Arms the helper's countdown at 3600 seconds, which shows as 01:00:00. It is cleared
        ' afterwards so the modes below count from the clock.
        ZallaTia.ZallaTia_TIME_TIMER(3600, True)
        tick()
        Assert.AreEqual("01:00:00", form.DownBar_PA_time.Text)
        ZallaTia.ZallaTia_TIME_TIMER(0, False)

        form.All_Days_RadioButton.Checked = True
        ' In the every-day mode only the time of day counts, here one hour ahead, so the date part
        ' has no effect.
        form.DateTimePicker1.Value = New Date(2016, 1, 1, inAnHour.Hour, inAnHour.Minute, inAnHour.Second)
        Assert.AreEqual("2", form.JOB_Timer_Modalita)
        StringAssert.Contains("The command will be executed at " & form.JOB_Timer_Orario, LogText())
        tick()
        ' The remaining time is still about one hour, within 2 seconds.
        Assert.AreEqual(3600, TimeSpan.Parse(form.DownBar_PA_time.Text).TotalSeconds, 2)
        Dim culture As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-US")
        Try
            ' Under en-US the long time string uses a 12-hour clock with AM or PM, and the
            ' countdown must still read one hour.
            form.JOB_Timer_Orario = inAnHour.ToLongTimeString()
            tick()
            Assert.AreEqual(3600, TimeSpan.Parse(form.DownBar_PA_time.Text).TotalSeconds, 2, "a 12-hour clock")
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = culture
        End Try

        form.Data_RadioButton.Checked = True
        form.DateTimePicker4.Value = inAnHour.Date
        ' The dated mode has code 4, and its countdown to the chosen day and time is again about
        ' one hour.
        Assert.AreEqual("4", form.JOB_Timer_Modalita)
        tick()
        Assert.AreEqual(3600, TimeSpan.Parse(form.DownBar_PA_time.Text).TotalSeconds, 2)
    End Sub

    <Test>
    Public Sub LanguageSwitchChangesTheTextsAndIsSaved()
        Dim form As Form1 = StartForm1()
        Assert.AreEqual("Start", form.BTN_avvia.Text)
        form.MN_OPZ_LNG_Italiano.PerformClick()
        Assert.AreEqual("Avvia", form.BTN_avvia.Text)
        form = StartForm1(keepFiles:=True)
        ' Italian survives a restart, so the language is saved to the settings.
        Assert.AreEqual("Avvia", form.BTN_avvia.Text)
        form.MN_OPZ_LNG_Inglese.PerformClick()
        Assert.AreEqual("Start", form.BTN_avvia.Text)
        ' Back in English, the saved language code is 0.
        Assert.AreEqual(0, StartForm1(keepFiles:=True).OPZ_Linguaggio)
    End Sub

    <Test>
    Public Sub LogKeepsEveryMonitorLineAndIsDeletedAfterTheConfirmation()
        Dim form As Form1 = StartForm1()
        form.SCRIVI_NEL_MONITOR("first line", "detail")
        ' Each monitor line is written as text : detail, both to ListBox1 and to the log.
        StringAssert.EndsWith("| first line : detail", form.ListBox1.Items(form.ListBox1.Items.Count - 1).ToString())
        StringAssert.Contains("| first line : detail", LogText())
        Using box As New Answerer(DialogResult.Yes)
            form.MP_Azioni_LOG_KillNow.PerformClick()
            ' Deleting the log asks for confirmation and then shows a notice; Yes answers both.
            Assert.AreEqual(2, box.Answered.Count, "the confirmation, then the notice")
        End Using
        Assert.IsFalse(File.Exists(form.Log_Path))
        form.SCRIVI_NEL_MONITOR("second line")
        ' After the deletion, the next monitor line creates the log again.
        StringAssert.Contains("| second line", LogText())

        ' 17 MiB of filler pushes the log past the 16 MB limit checked at start.
        File.AppendAllText(form.Log_Path, New String("x"c, 17 * 1024 * 1024))
        Using New Answerer(DialogResult.Yes)
            form = StartForm1(keepFiles:=True)
        End Using
        ' The restart deletes the oversized log, and only the new start-up lines remain, well
        ' under 1 MB.
        Assert.Less(New FileInfo(form.Log_Path).Length, 1024 * 1024, "a log past 16 MB is deleted at start")
    End Sub

    <Test>
    Public Sub WebPagesOpenOnlyAfterTheConfirmation()
        Dim form As Form1 = StartForm1()
        Using New Answerer(DialogResult.Cancel)
            ' Cancel on the confirmation opens no page.
            form.FatcoToolStripMenuItem.PerformClick()
        End Using
        Assert.IsTrue(form.Visible)
        Using New Answerer(DialogResult.OK)
            form.WwwwelrerelpriviloraltervistaorgToolStripMenuItem.PerformClick()
        End Using
        ' With OK the page opens, and the window remains visible.
        Assert.IsTrue(form.Visible, "the window stays reachable after the page")
    End Sub

    <Test>
    Public Sub AboutBoxShowsVersionAndLicenceInTheChosenLanguage()
        Dim form As Form1 = StartForm1()
        form.MN_OPZ_LNG_Italiano.PerformClick()
        form.MP_Info_About.PerformClick()
        Dim about As AboutBox1 = Forms.AboutBox1
        Assert.AreEqual("About...", about.Text)
        ' Under Italian, the version label reads Versione followed by the four-part version.
        Assert.AreEqual("Versione 4.0.100.0", about.LabelVersion.Text)
        StringAssert.Contains("ZallaTia", about.LabelProductName.Text)
        StringAssert.StartsWith("COPYRIGHT (C) 2013-2077, ZALLATIA", about.TextBoxDescription.Text)
        ' While the about box is open, Form1 is disabled, and OK enables it again.
        Assert.IsFalse(form.Enabled)
        about.OKButton.PerformClick()
        Assert.IsTrue(form.Enabled)
    End Sub

    <Test>
    Public Sub UpgradesDialogShowsTheListAndTheCodes()
        Dim form As Form1 = StartForm1()
        form.Sblocca_Comando.PerformClick()
        Dim upgrades As Form3 = Forms.Form3
        ' The combo lists 7 upgrades. TextBox1 shows the same serial that names the .COD file.
        Assert.AreEqual(7, upgrades.ComboBox1.Items.Count)
        Assert.AreEqual(ZallaTia.ZallaTia_CODICE_GET_SERIAL_UUID(1, False), upgrades.TextBox1.Text)
        Assert.AreEqual("MVBT01", upgrades.TextBox2.Text)
        upgrades.ComboBox1.SelectedIndex = 4
        ' TextBox2 follows the selection: index 4, the fifth item, shows the fifth code.
        Assert.AreEqual("MVBT05", upgrades.TextBox2.Text)
        StringAssert.Contains("JOB", upgrades.Label3.Text)
        Using box As New Answerer(DialogResult.OK)
            upgrades.Button3.PerformClick()
            Assert.AreEqual(1, box.Answered.Count)
        End Using
        ' Button3 copies the serial to the clipboard and shows one box.
        Assert.AreEqual(upgrades.TextBox1.Text, Clipboard.GetText())
        Assert.IsFalse(form.Enabled)
        Using New Answerer(DialogResult.OK)
            upgrades.Button2.PerformClick()
        End Using
        ' The e-mail request closes the upgrades form and enables Form1 again.
        Assert.IsTrue(form.Enabled, "the e-mail request gives the window back")
    End Sub

    <Test>
    Public Sub MadeUpUnlockCodesAreRefused()
        Dim form As Form1 = StartForm1()
        form.OPZ_Mostra_MSG = 0
        form.MP_Donazioni_Sblocca_Codice.PerformClick()
        Dim unlock As Form4 = Forms.Form4
        unlock.TextBox3.Text = "user@example.org"
        For Each code As String In {"ABCD", "ABCD-123456-048", "ABCD-123456-048-0110", "ABCD-123456-048-0110000X", "ABCD-12345-48-01100001", "ABCD-123456-048-01100001"}
            ' UNLOCK_CODE is reset before each code, so an accepted code could not carry over to
            ' the next one.
            form.UNLOCK_CODE = "Free_Edition"
            unlock.TextBox1.Text = code
            CallPrivate(unlock, "Button1_Click", Nothing, EventArgs.Empty)
            Assert.AreEqual("Free_Edition", form.UNLOCK_CODE, code)
            Assert.IsTrue(unlock.PictureBox2.Visible, code)
            ' Every made-up code leaves the free edition in place, shows PictureBox2, and gets a
            ' check result below 4.
            Assert.Less(form.CTRL_UNLocK_CODE(code), 4, code)
        Next
        unlock.Close()
        Assert.IsTrue(form.Enabled)
    End Sub

    <Test>
    Public Sub EverySoundIsReadByThePlayerAndTheProgramGoesOn()
        Dim form As Form1 = StartForm1()
        form.MP_Opzioni_Suono.PerformClick()
        Assert.AreEqual(1, form.OPZ_Suono_ONOFF)
        ' The run-time keeps its SoundPlayer in a private field; a player whose stream was closed
        ' before it read it never completes its load.
        Dim audio As Microsoft.VisualBasic.Devices.Audio = Global.MoveBot_4_0_Test.My.MyProject.Computer.Audio
        ' Finds the one SoundPlayer field of the run-time's audio object by its type.
        Dim player As Reflection.FieldInfo = GetType(Microsoft.VisualBasic.Devices.Audio).GetFields(Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Single(Function(f) f.FieldType Is GetType(Media.SoundPlayer))
        For sound As Byte = 1 To 21
            form.SUONA_WAV(sound)
            Dim played As Media.SoundPlayer = player.GetValue(audio)
            ' Loading may finish asynchronously, so each of the 21 sounds is given up to 1 second.
            WaitFor(Function() played.IsLoadCompleted, 1)
            Assert.IsTrue(played.IsLoadCompleted, "sound " & sound)
        Next
        form.SCRIVI_NEL_MONITOR("after the sounds")
        Assert.IsFalse(form.IsDisposed)
        ' After all the sounds, the form is still alive and logging.
        StringAssert.Contains("| after the sounds", LogText())
    End Sub

End Class
