''' <summary>
''' Checks the main window, Form1, through its menus, buttons and tray icon: start-up, the log file
''' in an L2JStudio folder beside the program, the status and clock boxes, the notes editor and its
''' auto save and load settings, Save as, the command line, minimising to the tray and closing. Each
''' test runs its steps inside Ui.Run and arms dialog answers with OnWindow, ChooseFile or
''' ConfirmOverwrite before the click that opens the dialog. Timers and started processes are
''' awaited with WaitFor. Tests that touch settings or the log folder wrap themselves in
''' KeptSettings or KeptFolder, so the user's own values and files come back afterwards. Several
''' tests need a POSIX host, since they use /bin/sh scripts, chmod and /bin/sleep.
''' </summary>
Public Class MainWindowTests

    ''' <summary>
    ''' The folder the log tests expect Form1 to write into: L2JStudio inside the program's own
    ''' directory.
    ''' </summary>
    Private ReadOnly logFolder As String = Path.Combine(My.Application.Info.DirectoryPath, "L2JStudio")

    ''' <summary>
    ''' Serialises an icon to bytes so that two icons, loaded separately, can be compared by their
    ''' content.
    ''' </summary>
    Private Shared Function Bytes(ByVal icon As Drawing.Icon) As Byte()
        Dim stream As New MemoryStream()
        icon.Save(stream)
        Return stream.ToArray()
    End Function

    <Fact>
    Sub StartOpensTheMainWindowWithItsStatusClockAndIcons()
        ' These values are filled inside the window callback and asserted only after Ui.Run
        ' returns, because the callback closes the window itself.
        Dim shown As String = Nothing, ticked As Boolean, icons As Byte()() = Nothing
        Ui.Run(Sub()
                   ' Armed before My.Application.Run, so it fires from the application's own
                   ' message loop once the main window is visible; closing the window ends Run and
                   ' with it the test body.
                   OnWindow("L2J Studio v1.1", Sub(window)
                                                   Dim main As Form1 = CType(window, Form1)
                                                   shown = main.status.Text
                                                   ' The clock box is emptied first, so only a fresh
                                                   ' tick can turn it back into a date.
                                                   main.TextBox1.Text = ""
                                                   ticked = WaitFor(Function() IsDate(main.TextBox1.Text))
                                                   icons = {Bytes(main.Icon), Bytes(main.NotifyIcon1.Icon)}
                                                   main.Close()
                                               End Sub)
                   My.Application.Run(New String() {})
               End Sub)
        Assert.Equal("L2J Studio Started", shown)
        Assert.True(ticked)
        ' The expected icons come from Form1's resources under their designer keys, so the window
        ' and tray icons must be exactly those.
        Dim resources As New ComponentModel.ComponentResourceManager(GetType(Form1))
        Assert.Equal(Bytes(CType(resources.GetObject("$this.Icon"), Drawing.Icon)), icons(0))
        Assert.Equal(Bytes(CType(resources.GetObject("NotifyIcon1.Icon"), Drawing.Icon)), icons(1))
    End Sub

    <Fact>
    Sub SaveLogMakesTheFolderThenAppendsAnEntry()
        ' Any real log folder is moved aside, so the first click must create the folder itself.
        Using New KeptFolder(logFolder)
            Ui.Run(Sub()
                       My.Forms.Form1.SaveToolStripMenuItem.PerformClick()
                       My.Forms.Form1.SaveToolStripMenuItem.PerformClick()
                       Assert.EndsWith("Saving Log...", My.Forms.Form1.status.Text)
                   End Sub)
            Dim log As String = File.ReadAllText(Path.Combine(logFolder, "Log.log"))
            ' Two clicks must give two entries; splitting on the "Created at: " header gives one
            ' more piece than there are headers.
            Assert.Equal(2, log.Split({"Created at: "}, StringSplitOptions.None).Length - 1)
            Assert.Contains("Arguments:", log)
            Assert.Contains("Log:" & Environment.NewLine & "L2J Studio Started" & vbNewLine & "Saving Log...", log)
        End Using
    End Sub

    <Fact>
    Sub OpenLogChoosesALogInTheFolderAndHandsItToTheSystem()
        Using New KeptFolder(logFolder)
            ' The log is really a shell script; when the system opens it, it runs and leaves
            ' Log.log.ran as proof.
            Directory.CreateDirectory(logFolder)
            WriteRecordingScript(Path.Combine(logFolder, "Log.log"))
            Dim folderShown As String = Nothing, filterShown As String = Nothing
            Ui.Run(Sub()
                       ' Reads the Open dialog's folder box, found by its type name, and its
                       ' filter list while the dialog is showing.
                       OnWindow("Open Log - L2J Studio v1", Sub(dialog)
                                                                folderShown = Controls(Of ComboBox)(dialog).First(Function(c) c.GetType().Name = "DirComboBox").Text
                                                                filterShown = Controls(Of ComboBox)(dialog).First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDownList).Text
                                                            End Sub)
                       ' Only the bare file name is typed, so the dialog has to open in the log
                       ' folder already.
                       ChooseFile("Open Log - L2J Studio v1", "Log.log")
                       My.Forms.Form1.OpenToolStripMenuItem.PerformClick()
                   End Sub)
            Assert.Equal("L2JStudio", folderShown)
            Assert.Equal("Log Files (*.log)", filterShown)
            Assert.True(WaitFor(Function() File.Exists(Path.Combine(logFolder, "Log.log.ran"))))
        End Using
    End Sub

    ''' <summary>
    ''' Each step fills the box the next item should leave alone: Status2 clears only the status,
    ''' Status1 only the clock, and Both clears both.
    ''' </summary>
    <Fact>
    Sub ClearStatusClearsTheClockTheStatusOrBoth()
        Ui.Run(Sub()
                   Dim main As Form1 = My.Forms.Form1
                   main.TextBox1.Text = "clock"
                   main.Status2ToolStripMenuItem.PerformClick()
                   Assert.Equal({"clock", ""}, {main.TextBox1.Text, main.status.Text})
                   main.status.Text = "status"
                   main.Status1ToolStripMenuItem.PerformClick()
                   Assert.Equal({"", "status"}, {main.TextBox1.Text, main.status.Text})
                   main.TextBox1.Text = "clock"
                   main.BothToolStripMenuItem.PerformClick()
                   Assert.Equal({"", ""}, {main.TextBox1.Text, main.status.Text})
               End Sub)
    End Sub

    <Fact>
    Sub NotesAreSavedLoadedAndSavedOnExit()
        Using New KeptSettings()
            Ui.Run(Sub()
                       Dim main As Form1 = My.Forms.Form1
                       main.Show()
                       main.Editor.Text = "saved by the button"
                       main.Button1.PerformClick()
                       main.Editor.Text = ""
                       main.LoadToolStripMenuItem.PerformClick()
                       Assert.Equal("saved by the button", main.Editor.Text)
                       main.Editor.Text = "saved by the menu"
                       main.SaveToolStripMenuItem1.PerformClick()
                       ' Reload reads the stored settings back, so this passes only if the menu
                       ' item really saved, not merely set the value in memory.
                       My.Settings.Reload()
                       Assert.Equal("saved by the menu", My.Settings.SavedNotes)
                       ' Set in memory but not saved, so after exit and Reload this value shows
                       ' that exiting saved the settings.
                       My.Settings.SavedNotes = "saved on exit"
                       main.ExitToolStripMenuItem.PerformClick()
                       Assert.True(main.IsDisposed)
                       My.Settings.Reload()
                       Assert.Equal("saved on exit", My.Settings.SavedNotes)
                   End Sub)
        End Using
    End Sub

    ''' <summary>
    ''' With both options at "1", the kept notes must appear at start, and a timer must copy the
    ''' editor into SavedNotes, which WaitFor watches for up to five seconds.
    ''' </summary>
    <Fact>
    Sub NotesAreLoadedAtStartAndSavedOnEachTickWhenTheSettingsSayOne()
        Using New KeptSettings()
            My.Settings.SavedNotes = "kept notes"
            My.Settings.NoteAutoLoad = "1"
            My.Settings.NoteAutoSave = "1"
            Ui.Run(Sub()
                       Dim main As Form1 = My.Forms.Form1
                       main.Show()
                       Assert.Equal("kept notes", main.Editor.Text)
                       main.Editor.Text = "typed"
                       Assert.True(WaitFor(Function() My.Settings.SavedNotes = "typed"))
                   End Sub)
        End Using
    End Sub

    <Fact>
    Sub NotesAreNeitherLoadedNorSavedWhenTheSettingsSayZero()
        Using New KeptSettings()
            My.Settings.SavedNotes = "kept notes"
            My.Settings.NoteAutoLoad = "0"
            My.Settings.NoteAutoSave = "0"
            Ui.Run(Sub()
                       Dim main As Form1 = My.Forms.Form1
                       main.Show()
                       ' With auto load off, the editor keeps its default text and the auto save
                       ' timer stays off.
                       Assert.Equal("Notebook , keep notes and be organised!", main.Editor.Text)
                       Assert.False(main.Timer2.Enabled)
                   End Sub)
        End Using
    End Sub

    <Fact>
    Sub SaveAsReplacesTheChosenFileWithTheNotes()
        ' The file already holds other text, so the save must ask about overwriting and then
        ' replace the text; the expected file ends with a line break after the notes.
        Dim chosen As String = TempFile(".txt")
        File.WriteAllText(chosen, "old notes")
        Ui.Run(Sub()
                   My.Forms.Form1.Show()
                   My.Forms.Form1.Editor.Text = "my notes"
                   ChooseFile("Save as - L2JStudio", chosen)
                   ConfirmOverwrite()
                   My.Forms.Form1.Button2.PerformClick()
                   ' EndsWith, because the status box may hold earlier lines above the newest one.
                   Assert.EndsWith("Saved as : " & chosen, My.Forms.Form1.status.Text)
               End Sub)
        Assert.Equal("my notes" & Environment.NewLine, File.ReadAllText(chosen))
        File.Delete(chosen)
    End Sub

    <Fact>
    Sub CommandLineStartsCmdFoundOnThePath()
        ' A fake cmd.exe script is put first on PATH, so starting cmd leaves cmd.exe.ran behind;
        ' PATH and the folder are restored even if the test fails.
        Dim folder As String = TempFile("")
        Directory.CreateDirectory(folder)
        WriteRecordingScript(Path.Combine(folder, "cmd.exe"))
        Dim searched As String = Environment.GetEnvironmentVariable("PATH")
        Environment.SetEnvironmentVariable("PATH", folder & Path.PathSeparator & searched)
        Try
            Ui.Run(Sub() My.Forms.Form1.CommandLineToolStripMenuItem1.PerformClick())
            Assert.True(WaitFor(Function() File.Exists(Path.Combine(folder, "cmd.exe.ran"))))
        Finally
            Environment.SetEnvironmentVariable("PATH", searched)
            Directory.Delete(folder, True)
        End Try
    End Sub

    <Fact>
    Sub MinimisingHidesTheWindowInTheTrayAndRestoreBringsItBack()
        Ui.Run(Sub()
                   Dim main As Form1 = My.Forms.Form1
                   main.Show()
                   Assert.False(main.NotifyIcon1.Visible)
                   main.WindowState = FormWindowState.Minimized
                   ' Hiding and showing the tray icon happen through events the message loop
                   ' handles, hence WaitFor rather than an immediate check.
                   Assert.True(WaitFor(Function() Not main.Visible AndAlso main.NotifyIcon1.Visible))
                   main.RestoreToolStripMenuItem.PerformClick()
                   Assert.True(WaitFor(Function() main.Visible AndAlso main.WindowState = FormWindowState.Normal))
                   Assert.False(main.NotifyIcon1.Visible)
                   main.ExitToolStripMenuItem1.PerformClick()
                   Assert.True(main.IsDisposed)
               End Sub)
    End Sub

    <Fact>
    Sub ClosingEndsLeftoverProcessesOfTheProgramsName()
        Dim folder As String = TempFile("")
        Directory.CreateDirectory(folder)
        ' A copy of sleep carrying the program's name runs for sixty seconds; closing the main
        ' window is expected to end it within five, and Finally kills it if not.
        File.Copy("/bin/sleep", Path.Combine(folder, "L2J Studio"))
        Dim leftover As Process = Process.Start(Path.Combine(folder, "L2J Studio"), "60")
        Try
            Ui.Run(Sub()
                       My.Forms.Form1.Show()
                       My.Forms.Form1.Close()
                   End Sub)
            Assert.True(leftover.WaitForExit(5000))
        Finally
            If Not leftover.HasExited Then leftover.Kill()
            Directory.Delete(folder, True)
        End Try
    End Sub
End Class
