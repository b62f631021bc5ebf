''' <summary>
''' Drives Form1 from start to finish through the Harness helpers. Each test starts a fresh default
''' instance in the program folder with its files deleted, then sets job fields or clicks menu items
''' and controls, and checks the form's fields, the files on disk and mvbt.log. Jobs run
''' synchronously through RunJob, which calls the private COMANDANTE_CHE_QUEVARA. Modal boxes are
''' answered by an Answerer kept alive only around the call that opens them. Saved settings are
''' checked by a second StartForm1 with keepFiles. The TearDown stops the timers of the last form,
''' so a job armed by one test cannot fire during the next.
''' </summary>
<TestFixture>
Public Class JobTests

    <TearDown>
    Public Sub StopJob()
        ' Tests the m_Form1 backing field instead of the Form1 property, because reading the
        ' default-instance property when it is Nothing would create and load a new form just to
        ' stop it.
        If Global.MoveBot_4_0_Test.My.MyProject.Forms.m_Form1 IsNot Nothing Then CallPrivate(Global.MoveBot_4_0_Test.My.MyProject.Forms.Form1, "STOP_ALL_TIMERs")
    End Sub

    <Test>
    Public Sub OptionsMenuItemsAreSavedAndReadBackAtTheNextStart()
        Dim form As Form1 = StartForm1()
        ' Both lists are functions, so they can be evaluated again on the form created by the
        ' restart. Their entries pair up by index: each menu item with the option value it
        ' toggles.
        Dim items As Func(Of Form1, ToolStripMenuItem()) = Function(f) {f.MP_Opzioni_Sovrascrivi, f.MP_Opzioni_Suono, f.MP_Opzioni_AutoKill_LOG, f.MP_Opzioni_Mostra_MSG, f.MP_Opzioni_AutoTray, f.MP_Opzioni_Sottocartelle}
        Dim values As Func(Of Form1, Integer()) = Function(f) {f.OPZ_Sovrascrittura, f.OPZ_Suono_ONOFF, f.OPZ_AutoKill_LOG_file, f.OPZ_Mostra_MSG, f.OPZ_AutoTray, f.OPZ_Sotto_Cartelle}
        Dim before As Integer() = values(form)
        For Each item As ToolStripMenuItem In items(form)
            ' Each click flips one option between 0 and 1 and saves the settings. The asserts
            ' after the restart depend on that save.
            item.PerformClick()
        Next
        form = StartForm1(keepFiles:=True)
        ' Each saved value must come back as its opposite. For example, a starting 0 reads back as
        ' 1.
        Assert.AreEqual(before.Select(Function(v) 1 - v), values(form))
        ' A menu item is checked exactly where its option started at 0. This shows that the checks
        ' are rebuilt from the values read at start.
        Assert.AreEqual(before.Select(Function(v) v = 0), items(form).Select(Function(i) i.Checked))
        ' The window hides after Load, not during Show, so the test polls for up to 5 seconds. It
        ' can hide only if start-in-tray was off before the clicks and the flip turned it on.
        WaitFor(Function() Not form.Visible, 5)
        Assert.IsFalse(form.Visible, "start in tray hides the window")
    End Sub

    <Test>
    Public Sub StartWithTheSystemWritesAndRemovesTheRunValue()
        Dim form As Form1 = StartForm1()
        form.MP_Opzioni_Autostart.PerformClick()
        ' The first click writes the program's value under HKCU's Run key, holding a quoted path
        ' to the executable.
        StringAssert.EndsWith(".exe""", CStr(RunValue()))
        form.MP_Opzioni_Autostart.PerformClick()
        Assert.IsNull(RunValue())
        ' A restart with the files kept reads 0, so switching autostart off was also saved to the
        ' settings file.
        Assert.AreEqual(0, StartForm1(keepFiles:=True).OPZ_AutoStart_Windows)
    End Sub

    <Test>
    Public Sub DefaultsRestoreTheOptionsAfterTheConfirmation()
        Dim form As Form1 = StartForm1()
        ' The overwrite option, the language and autostart are all moved away from their defaults,
        ' so the reset has something to undo in each of them.
        form.MP_Opzioni_Sovrascrivi.PerformClick()
        form.MN_OPZ_LNG_Italiano.PerformClick()
        form.MP_Opzioni_Autostart.PerformClick()
        ' The Yes answers the confirmation box that Defaults opens. Without it the call would
        ' block on the modal box.
        Using New Answerer(DialogResult.Yes)
            form.MP_Opzioni_Default.PerformClick()
        End Using
        Assert.AreEqual(1, form.OPZ_Sovrascrittura)
        ' A language code of 0 is English, as LanguageSwitchChangesTheTextsAndIsSaved also shows.
        Assert.AreEqual(0, form.OPZ_Linguaggio)
        Assert.IsNull(RunValue(), "the Run value is gone")
        ' The restored defaults are written to disk, not only set in memory.
        Assert.AreEqual(1, StartForm1(keepFiles:=True).OPZ_Sovrascrittura)
    End Sub

    <Test>
    Public Sub JobSavedAsMjfIsLoadedBackIntoTheControls()
        Dim form As Form1 = StartForm1()
        Dim folder As String = NewFolder()
        Dim mjf As String = Path.Combine(folder, "job.mjf"), other As String = Path.Combine(folder, "other.mjf")
        Dim bad As String = Path.Combine(folder, "bad.mjf")
        File.WriteAllText(bad, "not a job file")
        ' Sets both dialogs' FileName, so whichever dialog the handler opens starts on the given
        ' file. The private Click handler is invoked with no sender, and the Answerer presses OK
        ' through the file dialog's own button so that the file name is read.
        Dim useDialog As Action(Of String, String, DialogResult) = Sub(handler, file, answer)
                                                                       form.SaveFileDialog1.FileName = file
                                                                       form.OpenFileDialog1.FileName = file
                                                                       Using New Answerer(answer)
                                                                           CallPrivate(form, handler, Nothing, EventArgs.Empty)
                                                                       End Using
                                                                   End Sub
        form.JOB_Cartelle_di_Origine = {"/data/other"}
        ' A different job is saved first, so a later load of job.mjf has to replace what this file
        ' set.
        useDialog("BTN_salva_come_Click", other, DialogResult.OK)
        form.JOB_Cartelle_di_Origine = {"/data/in", "/data/more"}
        form.Dir_DEST.Text = "/data/out"
        form.JOB_Cartella_di_Destinazione = "/data/out"
        form.Taglia_RadioButton.Checked = True
        form.Timer_RadioButton.Checked = True
        form.GG_RadioButton.Checked = True
        form.NumericUpDown1.Value = 3
        form.Sniffer_CheckBox.Checked = True
        useDialog("BTN_salva_come_Click", mjf, DialogResult.Cancel)
        Assert.IsFalse(File.Exists(mjf), "Cancel saves nothing")
        useDialog("BTN_salva_come_Click", mjf, DialogResult.OK)

        ' This start does not keep files, but the .mjf files live in the test's own folder and
        ' survive it.
        form = StartForm1()
        useDialog("BTN_carica_job_Click", other, DialogResult.OK)
        ' The second load must fully overwrite the first: every assert below expects job.mjf's
        ' values, not other.mjf's.
        useDialog("BTN_carica_job_Click", mjf, DialogResult.OK)
        Assert.AreEqual({"/data/in", "/data/more"}, form.JOB_Cartelle_di_Origine)
        Assert.AreEqual({"/data/in", "/data/more"}, form.Dir_START.Items.Cast(Of String)())
        Assert.AreEqual("/data/out", form.Dir_DEST.Text)
        Assert.IsTrue(form.Taglia_RadioButton.Checked)
        Assert.IsTrue(form.Timer_RadioButton.Checked)
        Assert.IsTrue(form.GG_RadioButton.Checked, "the unit after the days count")
        Assert.AreEqual(3, form.NumericUpDown1.Value)
        ' Label11 shows the interval as a TimeSpan, so 3 days reads 3.00:00:00.
        Assert.AreEqual("3.00:00:00", form.Label11.Text)
        Assert.IsTrue(form.Sniffer_CheckBox.Checked)
        useDialog("BTN_carica_job_Click", other, DialogResult.Cancel)
        Assert.AreEqual({"/data/in", "/data/more"}, form.JOB_Cartelle_di_Origine, "Cancel loads nothing")
        useDialog("BTN_carica_job_Click", bad, DialogResult.OK)
        ' A file that is not a job gets an error line in the log instead of an exception escaping
        ' the handler.
        StringAssert.Contains("{ LOAD_JOB } :Error Message: ", LogText())

        ' A job saved on an earlier day: the lines after its date load too.
        form.NumericUpDown1.Value = 7
        form.HH_RadioButton.Checked = True
        form.Sniffer_CheckBox.Checked = True
        ' The slashes are quoted literals, so the current culture cannot change the date separator
        ' written into the job.
        form.JOB_Timer_Data = Now.AddDays(-1).ToString("dd'/'MM'/'yyyy")
        CallPrivate(form, "SALVA_JOB", mjf)
        ' A fresh start deletes mvbt.log, so the check on the log below sees only this load.
        form = StartForm1()
        form.OPZ_Mostra_MSG = 0
        ' SALVA_JOB and LOAD_JOB are called directly with the path, with no dialog involved.
        CallPrivate(form, "LOAD_JOB", mjf)
        Assert.AreEqual(7, form.NumericUpDown1.Value)
        Assert.IsTrue(form.HH_RadioButton.Checked)
        Assert.IsTrue(form.Sniffer_CheckBox.Checked)
        StringAssert.DoesNotContain("{ LOAD_JOB }", LogText())
    End Sub

    <Test>
    Public Sub CopyJobCopiesTheFilteredFilesWithTheirSubfolders()
        Dim form As Form1 = StartForm1()
        Dim source As String = SourceFolder(), destination As String = NewFolder()
        ' Command 2 copies. With the filter txt, only a.txt and sub/c.TXT match; the match ignores
        ' case.
        RunJob(form, "2", source, destination)
        Assert.IsTrue(File.Exists(Path.Combine(destination, "a.txt")))
        Assert.IsTrue(File.Exists(Path.Combine(destination, "sub", "c.TXT")))
        Assert.IsFalse(File.Exists(Path.Combine(destination, "b.jpg")))
        Assert.IsTrue(File.Exists(Path.Combine(source, "a.txt")))
        ' The result line carries the count of the two matched files.
        StringAssert.Contains("OK 2   2", LogText())
        ' After the run, PROCESS_JOB_STATUS returns to 1, so the job waits for its next trigger.
        Assert.AreEqual(1, form.PROCESS_JOB_STATUS, "the job is armed again")
    End Sub

    <Test>
    Public Sub SnifferRunsTheCommandOnlyWhenAFileIsNew()
        Dim form As Form1 = StartForm1()
        Dim source As String = SourceFolder(), destination As String = NewFolder()
        form.Sniffer_CheckBox.Checked = True
        ' The first run with the sniffer on copies both files and records what the source held.
        RunJob(form, "2", source, destination)
        File.Delete(Path.Combine(destination, "a.txt"))
        ' No source file is new since the last run, so the command does not run at all and the
        ' deleted copy is not restored. The sniffer looks at the source, not the destination.
        RunJob(form, "2", source, destination)
        Assert.IsFalse(File.Exists(Path.Combine(destination, "a.txt")), "no new file, no command")
        Assert.AreEqual(1, form.PROCESS_JOB_STATUS, "the job is armed again")
        File.WriteAllText(Path.Combine(source, "new.txt"), "n")
        RunJob(form, "2", source, destination)
        Assert.IsTrue(File.Exists(Path.Combine(destination, "new.txt")))
    End Sub

    <Test>
    Public Sub MoveJobMovesTheFilesAndClearsTheEmptiedSubfolders()
        Dim form As Form1 = StartForm1()
        Dim source As String = SourceFolder(), destination As String = NewFolder()
        ' Command 4 moves. Subfolder sub is emptied by the move and removed, while b.jpg, which
        ' the filter skips, stays in place.
        RunJob(form, "4", source, destination)
        Assert.IsTrue(File.Exists(Path.Combine(destination, "sub", "c.TXT")))
        Assert.IsFalse(File.Exists(Path.Combine(source, "a.txt")))
        Assert.IsFalse(Directory.Exists(Path.Combine(source, "sub")))
        Assert.IsTrue(File.Exists(Path.Combine(source, "b.jpg")))
        StringAssert.Contains("OK 2   2", LogText())
    End Sub

    <Test>
    Public Sub RecycleJobSendsTheFilesToTheTrash()
        Dim form As Form1 = StartForm1()
        Dim source As String = SourceFolder(), dataHome As String = NewFolder()
        ' Points the trash at a temporary data home, so files land under Trash/files and
        ' Trash/info there, in the freedesktop trash layout.
        Environment.SetEnvironmentVariable("XDG_DATA_HOME", dataHome)
        form.Cestina_RadioButton.Checked = True
        ' Selecting the recycle radio button sets JOB_Comando_Da_Eseguire, which RunJob passes on
        ' unchanged.
        RunJob(form, form.JOB_Comando_Da_Eseguire, source, NewFolder())
        Assert.IsFalse(File.Exists(Path.Combine(source, "a.txt")))
        Assert.IsFalse(File.Exists(Path.Combine(source, "sub", "c.TXT")))
        Assert.IsTrue(File.Exists(Path.Combine(source, "b.jpg")))
        Assert.AreEqual("a", File.ReadAllText(Path.Combine(dataHome, "Trash", "files", "a.txt")))
        ' The .trashinfo Path key records the original location, including the subfolder.
        StringAssert.Contains("Path=" & source & "/sub/c.TXT", File.ReadAllText(Path.Combine(dataHome, "Trash", "info", "c.TXT.trashinfo")))
        StringAssert.Contains("OK 2   2", LogText())
    End Sub

    <Test>
    Public Sub DeleteJobRemovesExactlyTheListedFiles()
        Dim form As Form1 = StartForm1()
        Dim source As String = SourceFolder()
        form.Elimina_RadioButton.Checked = True
        ' With the filter jpg, only b.jpg is listed, and the result line counts one file.
        RunJob(form, form.JOB_Comando_Da_Eseguire, source, NewFolder(), "jpg")
        Assert.IsFalse(File.Exists(Path.Combine(source, "b.jpg")))
        Assert.IsTrue(File.Exists(Path.Combine(source, "a.txt")))
        Assert.IsTrue(File.Exists(Path.Combine(source, "sub", "c.TXT")))
        StringAssert.Contains("OK 1   1", LogText())
    End Sub

    <Test>
    Public Sub RunJobStartsTheChosenFile()
        Dim form As Form1 = StartForm1()
        Dim folder As String = NewFolder()
        Dim script As String = Path.Combine(folder, "job.sh")
        File.WriteAllText(script, "#!/bin/sh" & vbLf & "touch " & folder & "/ran" & vbLf)
        ' The script must be executable before it can be started.
        Process.Start("chmod", "+x " & script).WaitForExit()
        ' A copy run first puts result lines in the log. copyLog marks where the text of the later
        ' run begins.
        RunJob(form, "2", SourceFolder(), NewFolder())
        Dim copyLog As Integer = LogText().Length
        Using New Answerer(DialogResult.OK)
            ' Checking the run option opens a modal box, which is answered with OK.
            form.Esegui_RadioButton.Checked = True
        End Using
        form.EXE_TextBox.Text = script
        form.JOB_File_Da_Eseguire = script
        RunJob(form, form.JOB_Comando_Da_Eseguire, folder, folder)
        ' The started script runs on its own, so the test polls for its marker file for up to 10
        ' seconds.
        WaitFor(Function() File.Exists(Path.Combine(folder, "ran")), 10)
        Assert.IsTrue(File.Exists(Path.Combine(folder, "ran")))
        ' Only the log written after copyLog is checked: a run command adds no OK or ERRORE result
        ' line.
        StringAssert.DoesNotMatch("OK |ERRORE ", LogText().Substring(copyLog), "no result line for a run")
    End Sub

    <Test>
    Public Sub IntervalTimerRunsTheJobWhenTheCountdownEnds()
        Dim form As Form1 = StartForm1()
        Dim source As String = SourceFolder(), destination As String = NewFolder()
        form.Timer_RadioButton.Checked = True
        form.OPZ_Mostra_MSG = 0
        form.JOB_Cartelle_di_Origine = {source}
        form.JOB_Cartella_di_Destinazione = destination
        form.JOB_Estensioni_Personalizzate = "txt"
        ' Arms the countdown directly through the private START_ALL_TIMERs, so the job fires about
        ' 2 seconds later.
        CallPrivate(form, "START_ALL_TIMERs", 2L)
        ' Right after arming, nothing has been copied yet.
        Assert.IsFalse(File.Exists(Path.Combine(destination, "a.txt")))
        WaitFor(Function() File.Exists(Path.Combine(destination, "a.txt")), 10)
        Assert.IsTrue(File.Exists(Path.Combine(destination, "a.txt")))
        ' After the run, the countdown restarts from the form's interval of one minute, within 1
        ' second.
        Assert.AreEqual(60, ZallaTia.ZallaTia_Status_TIME_TIMER_now, 1, "armed again for one minute")
    End Sub

    <Test>
    Public Sub DatedJobRunsOnceAtItsDueTime()
        Dim form As Form1 = StartForm1()
        Dim due As Date = Now.AddSeconds(3)
        form.Data_RadioButton.Checked = True
        form.DateTimePicker4.Value = due.Date
        ' DateTimePicker4 gives the day and DateTimePicker1 the time of the single run, 3 seconds
        ' from now.
        form.DateTimePicker1.Value = due
        form.OPZ_Mostra_MSG = 0
        form.JOB_Cartelle_di_Origine = {SourceFolder()}
        form.JOB_Cartella_di_Destinazione = NewFolder()
        form.BTN_avvia.PerformClick()
        ' Waits until 3 seconds past the due time, so a repeated run would have had time to
        ' happen.
        WaitFor(Function() Now > due.AddSeconds(3), 10)
        ' Splitting on the end marker gives 2 parts only when the marker occurs exactly once.
        Assert.AreEqual(2, Split(LogText(), "Procedure ended").Length, "one run")
        Assert.IsTrue(File.Exists(Path.Combine(form.JOB_Cartella_di_Destinazione, "a.txt")))
    End Sub

    <Test>
    Public Sub JobStopsOnMissingDestinationMissingSourceOrDestinationInsideSource()
        Dim form As Form1 = StartForm1()
        Dim source As String = SourceFolder()
        RunJob(form, "2", source, "")
        ' The log holds this message in lower case.
        StringAssert.Contains("It is not specified a valid destination folder".ToLower, LogText())
        ' A refused run ends the job: PROCESS_JOB_STATUS goes to 0 instead of back to 1.
        Assert.AreEqual(0, form.PROCESS_JOB_STATUS)

        RunJob(form, "2", Path.Combine(source, "missing"), NewFolder())
        StringAssert.Contains("missing -> source folder not found.", LogText())
        Assert.AreEqual(0, form.PROCESS_JOB_STATUS)

        RunJob(form, "2", source, Path.Combine(source, "sub"))
        StringAssert.Contains("The destination folder is contained in the source folder", LogText())
        Assert.AreEqual(0, form.PROCESS_JOB_STATUS)
        ' sub still holds only c.TXT, so nothing was copied into the destination inside the
        ' source.
        Assert.AreEqual(1, Directory.GetFiles(Path.Combine(source, "sub")).Length)

        RunJob(form, "2", source, source & "-copy")
        ' A sibling whose name merely starts with the source path is not treated as inside the
        ' source.
        Assert.IsTrue(File.Exists(Path.Combine(source & "-copy", "a.txt")), "a sibling whose name starts with the source's")
    End Sub

    <Test>
    Public Sub StopEndsAnArmedJob()
        Dim form As Form1 = StartForm1()
        ' With the default settings, Start arms the job and starts the status timer.
        form.BTN_avvia.PerformClick()
        Assert.AreEqual(1, form.PROCESS_JOB_STATUS)
        Assert.IsTrue(form.Timer_Window_Status.Enabled)
        form.BTN_ferma.PerformClick()
        Assert.AreEqual(0, form.PROCESS_JOB_STATUS)
        Assert.IsFalse(form.Timer_Window_Status.Enabled)
        Assert.IsTrue(form.BTN_avvia.Enabled)

        ' A stop while the job counts, lists or copies ends it there: nothing more is logged and it
        ' is not armed again.
        Dim stopAt As String = Nothing
        AddHandler form.ListBox1.SelectedIndexChanged, Sub()
                                                           ' Monitor lines are selected in ListBox1 as they are
                                                           ' written, so this handler sees each new line.
                                                           ' stopAt is cleared before the stop call, so each
                                                           ' stage stops only once.
                                                           If stopAt IsNot Nothing AndAlso form.ListBox1.SelectedItem.ToString().EndsWith(stopAt) Then stopAt = Nothing : CallPrivate(form, "BTN_ferma_Click", Nothing, EventArgs.Empty)
                                                       End Sub
        ' Stops at three points in turn: the start of the procedure, the building of the file
        ' list, and the start of the copy.
        For Each stage As String In {"| Procedure started", "| Creating file list origin / destination", "| Copy : Procedure started"}
            stopAt = stage
            RunJob(form, "2", SourceFolder(), NewFolder())
            Assert.AreEqual(0, form.PROCESS_JOB_STATUS, stage)
            Assert.IsFalse(form.Timer1.Enabled, stage)
            ' The stage line is still the last line in the monitor, so nothing was logged after
            ' the stop.
            StringAssert.EndsWith(stage, form.ListBox1.Items(form.ListBox1.Items.Count - 1).ToString())
        Next
    End Sub

End Class
