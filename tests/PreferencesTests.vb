''' <summary>Preferences (Form5) and Information (Form6).</summary>
Public Class PreferencesTests

    ''' <summary>
    ''' Each menu item must show its window on the first click and hide it on the second; the
    ''' Information window's three labels must hold the expected name and credits.
    ''' </summary>
    <Fact>
    Sub PreferencesAndInformationToggleTheirWindows()
        Ui.Run(Sub()
                   Dim main As Form1 = My.Forms.Form1
                   main.PreferencesToolStripMenuItem.PerformClick()
                   Assert.True(My.Forms.Form5.Visible)
                   main.PreferencesToolStripMenuItem.PerformClick()
                   Assert.False(My.Forms.Form5.Visible)
                   main.InformationToolStripMenuItem.PerformClick()
                   Assert.True(My.Forms.Form6.Visible)
                   Assert.Equal({"L2J Studio v1.1", "Coded by Renmevik", "2008"}, {My.Forms.Form6.Label1.Text, My.Forms.Form6.Label2.Text, My.Forms.Form6.Label3.Text})
                   main.InformationToolStripMenuItem.PerformClick()
                   Assert.False(My.Forms.Form6.Visible)
               End Sub)
    End Sub

    <Fact>
    Sub PreferencesShowTheCurrentSettings()
        ' Settings are set before Form5 loads, so its check boxes must mirror them; "oneo" ticks
        ' only the L2JOneo option.
        Using New KeptSettings()
            My.Settings.NoteAutoSave = "1"
            My.Settings.NoteAutoLoad = "0"
            My.Settings.SelectedDB = "oneo"
            Ui.Run(Sub()
                       My.Forms.Form1.PreferencesToolStripMenuItem.PerformClick()
                       Dim preferences As Form5 = My.Forms.Form5
                       ' Order: auto save, auto load, then the emu, oneo and l2jfree options.
                       Assert.Equal({True, False, False, True, False}, {preferences.autosave.Checked, preferences.autoload.Checked, preferences.L2Jemu.Checked, preferences.L2JOneo.Checked, preferences.L2JFree.Checked})
                   End Sub)
        End Using
    End Sub

    <Fact>
    Sub SavedPreferencesTakeEffectInTheNextMainWindowAndSqlCreator()
        ' Form5 saves in a first Ui.Run; after Reload, a second Ui.Run gets new forms that must
        ' read the saved settings as they load.
        Using New KeptSettings()
            My.Settings.SavedNotes = "kept notes"
            Ui.Run(Sub()
                       My.Forms.Form1.PreferencesToolStripMenuItem.PerformClick()
                       My.Forms.Form5.autosave.Checked = True
                       My.Forms.Form5.autoload.Checked = True
                       My.Forms.Form5.L2JFree.Checked = True
                       My.Forms.Form5.Button1.PerformClick()
                   End Sub)
            My.Settings.Reload()
            Dim preselected As Boolean
            Ui.Run(Sub()
                       My.Forms.Form1.Show()
                       Assert.Equal("kept notes", My.Forms.Form1.Editor.Text)
                       Assert.True(My.Forms.Form1.Timer2.Enabled)
                       ' Attached before the menu item opens Form2, so the option is read as
                       ' Form2's load leaves it.
                       AddHandler My.Forms.Form2.Load, Sub() preselected = My.Forms.Form2.L2JFree.Checked
                       My.Forms.Form1.NewSQLToolStripMenuItem.PerformClick()
                   End Sub)
            Assert.True(preselected)
        End Using
    End Sub

    <Fact>
    Sub UntickedNotesOptionsAreSavedAsZero()
        ' Both options start at "1" and are unticked, so stored "0" values prove that saving
        ' writes them, not that the settings stayed as they were.
        Using New KeptSettings()
            My.Settings.NoteAutoSave = "1"
            My.Settings.NoteAutoLoad = "1"
            Ui.Run(Sub()
                       My.Forms.Form1.PreferencesToolStripMenuItem.PerformClick()
                       My.Forms.Form5.autosave.Checked = False
                       My.Forms.Form5.autoload.Checked = False
                       My.Forms.Form5.Button1.PerformClick()
                   End Sub)
            My.Settings.Reload()
            Assert.Equal({"0", "0"}, {My.Settings.NoteAutoSave, My.Settings.NoteAutoLoad})
        End Using
    End Sub
End Class
