''' <summary>
''' Checks the Npc SQL Creator, Form2: opening it from the main window, building an INSERT from the
''' NPC boxes, the chosen database and gender, escaping quotes and backslashes, preselecting the
''' database stored as SelectedDB, and saving and loading script files. Tests that change SelectedDB
''' wrap themselves in KeptSettings, so the user's choice comes back afterwards. Form2WithNpc opens
''' the creator through the New SQL item and fills the same four boxes, so every expected insert
''' starts with id 7, template 8, name Bob and title Guard.
''' </summary>
Public Class SqlCreatorTests

    ''' <summary>
    ''' Must be called inside Ui.Run, since it clicks a menu item and uses that thread's default
    ''' forms.
    ''' </summary>
    Private Shared Function Form2WithNpc() As Form2
        My.Forms.Form1.NewSQLToolStripMenuItem.PerformClick()
        Dim creator As Form2 = My.Forms.Form2
        creator.npcname.Text = "Bob"
        creator.npcid.Text = "7"
        creator.npctemplateid.Text = "8"
        creator.npctitle.Text = "Guard"
        Return creator
    End Function

    <Fact>
    Sub NewSqlAndTheTrayToggleTheSqlCreator()
        Ui.Run(Sub()
                   Dim main As Form1 = My.Forms.Form1
                   ' For both items, the first click must show the creator and the second hide it.
                   For Each item As ToolStripMenuItem In {main.NewSQLToolStripMenuItem, main.SQLToolStripMenuItem1}
                       item.PerformClick()
                       Assert.True(My.Forms.Form2.Visible)
                       item.PerformClick()
                       Assert.False(My.Forms.Form2.Visible)
                   Next
               End Sub)
    End Sub

    <Fact>
    Sub GenerateWritesTheInsertForTheNpc()
        Using New KeptSettings()
            ' An empty SelectedDB preselects no database, so the test ticks emu itself.
            My.Settings.SelectedDB = ""
            Ui.Run(Sub()
                       Dim creator As Form2 = Form2WithNpc()
                       creator.L2Jemu.Checked = True
                       creator.male.Checked = True
                       creator.Button1.PerformClick()
                       ' The whole emu insert for a male NPC is compared here; the other database
                       ' tests check only its start and end.
                       Assert.Equal("INSERT INTO `costum_npc` VALUES ('7', '8', 'Bob', '1', 'Guard', '1', 'NPC.a_casino_FDarkElf', '8.00', '23.00', '70', 'Male', 'L2Merchant', '40', '3862', '1493', '11.85', '2.78', '40', '43', '30', '21', '35', '10', '5879', '590', '1314', '470', '780', '382', '278', '0', '253', '0', '0', '0', '80', '120', null, '0', '1', '0', 'LAST_HIT');", creator.scriptbox.Text)
                   End Sub)
        End Using
    End Sub

    ''' <summary>
    ''' The database comes through the setting that Form2 preselects at load; emu and oneo quote
    ''' every value with a space after each comma, l2jfree leaves numbers bare with no spaces, and
    ''' only emu writes to costum_npc.
    ''' </summary>
    <Theory>
    <InlineData("emu", "Female", "INSERT INTO `costum_npc` VALUES ('7', '8', 'Bob', '1', 'Guard', '1', 'NPC.a_casino_FDarkElf', '8.00', '23.00', '70', 'Female', ")>
    <InlineData("l2jfree", "Male", "INSERT INTO `npc` VALUES ('7','8','Bob',1,'Guard',1,'NPC.a_traderA_MHuman',10.00,24.00,70,'Male',")>
    <InlineData("l2jfree", "Female", "INSERT INTO `npc` VALUES ('7','8','Bob',1,'Guard',1,'NPC.a_traderA_MHuman',10.00,24.00,70,'Female',")>
    <InlineData("oneo", "Male", "INSERT INTO `npc` VALUES ('7', '8', 'Bob', '1', 'Guard', '1', 'NPC.a_traderA_FHuman', '20.00', '25.00', '70', 'Male', ")>
    <InlineData("oneo", "Female", "INSERT INTO `npc` VALUES ('7', '8', 'Bob', '1', 'Guard', '1', 'NPC.a_traderA_FHuman', '20.00', '25.00', '70', 'Female', ")>
    Sub EachDatabaseAndGenderHasItsOwnInsert(ByVal database As String, ByVal gender As String, ByVal start As String)
        Using New KeptSettings()
            My.Settings.SelectedDB = database
            Ui.Run(Sub()
                       Dim creator As Form2 = Form2WithNpc()
                       ' Both gender options are set, so the result does not rest on which one
                       ' starts ticked.
                       creator.male.Checked = (gender = "Male")
                       creator.female.Checked = (gender = "Female")
                       creator.Button1.PerformClick()
                       Assert.StartsWith(start, creator.scriptbox.Text)
                       Assert.EndsWith("'LAST_HIT');", creator.scriptbox.Text)
                   End Sub)
        End Using
    End Sub

    <Fact>
    Sub QuotesAndBackslashesAreEscaped()
        Using New KeptSettings()
            My.Settings.SelectedDB = "oneo"
            Ui.Run(Sub()
                       Dim creator As Form2 = Form2WithNpc()
                       ' A quote must be doubled and a backslash doubled too: O'Neil\ becomes
                       ' O''Neil\\ in the script.
                       creator.npcname.Text = "O'Neil\"
                       creator.npctitle.Text = "it's"
                       creator.male.Checked = True
                       creator.Button1.PerformClick()
                       Assert.StartsWith("INSERT INTO `npc` VALUES ('7', '8', 'O''Neil\\', '1', 'it''s', ", creator.scriptbox.Text)
                   End Sub)
        End Using
    End Sub

    <Fact>
    Sub WithoutADatabaseOrAGenderTheScriptStaysAsItWas()
        ' Two cases: a gender but no database, then a database but no gender; in each the click
        ' must leave the script box untouched.
        Using New KeptSettings()
            My.Settings.SelectedDB = ""
            Ui.Run(Sub()
                       Dim creator As Form2 = Form2WithNpc()
                       ' Mono checks the first option when it takes the focus as the form shows.
                       creator.L2Jemu.Checked = False
                       creator.scriptbox.Text = "before"
                       creator.male.Checked = True
                       creator.Button1.PerformClick()
                       Assert.Equal("before", creator.scriptbox.Text)
                       ' Unticking male leaves no gender chosen for the second case.
                       creator.male.Checked = False
                       creator.L2JFree.Checked = True
                       creator.Button1.PerformClick()
                       Assert.Equal("before", creator.scriptbox.Text)
                   End Sub)
        End Using
    End Sub

    <Theory>
    <InlineData("emu", "L2Jemu")>
    <InlineData("l2jfree", "L2JFree")>
    <InlineData("oneo", "L2JOneo")>
    <InlineData("other", Nothing)>
    Sub OnLoadTheSelectedDatabaseIsPreselected(ByVal selected As String, ByVal checkedOption As String)
        ' The "other" row matches no option, so no radio button in GroupBox1 is checked and the
        ' Name is Nothing; the "none yet" start shows the handler ran at all.
        Using New KeptSettings()
            My.Settings.SelectedDB = selected
            Dim preselected As String = "none yet"
            Ui.Run(Sub()
                       ' Read as Form2_Load leaves it, before Mono checks the option that takes the focus.
                       AddHandler My.Forms.Form2.Load, Sub() preselected = Controls(Of RadioButton)(My.Forms.Form2.GroupBox1).SingleOrDefault(Function(r) r.Checked)?.Name
                       My.Forms.Form2.Show()
                   End Sub)
            Assert.Equal(checkedOption, preselected)
        End Using
    End Sub

    <Fact>
    Sub SaveAsReplacesTheFileWithTheScriptAndAboutShowsItsBox()
        ' The about flag is set in the OnWindow callback, which also closes the About box so that
        ' the click returns.
        Dim chosen As String = TempFile(".sql"), about As Boolean
        File.WriteAllText(chosen, "-- old")
        Ui.Run(Sub()
                   Dim creator As Form2 = Form2WithNpc()
                   creator.scriptbox.Text = "INSERT 1;"
                   ChooseFile("SQL Creator - Save SQL File", chosen)
                   ' The .sql file already exists, so the overwrite question must be answered; the
                   ' saved file must end with a line break after the script.
                   ConfirmOverwrite()
                   creator.Button2.PerformClick()
                   ' Armed just before Button3, so its timer fires while the About box is showing.
                   OnWindow("About - Npc SQL Creator v1.0", Sub(box)
                                                                about = True
                                                                box.Close()
                                                            End Sub)
                   creator.Button3.PerformClick()
               End Sub)
        Assert.Equal("INSERT 1;" & Environment.NewLine, File.ReadAllText(chosen))
        Assert.True(about)
        File.Delete(chosen)
    End Sub

    <Fact>
    Sub LoadSqlShowsTheFileInTheSqlCreator()
        Dim chosen As String = TempFile(".sql")
        File.WriteAllText(chosen, "INSERT 2;")
        Ui.Run(Sub()
                   Dim main As Form1 = My.Forms.Form1
                   For Each item As ToolStripMenuItem In {main.LoadSQLToolStripMenuItem, main.LoadSQLToolStripMenuItem1}
                       My.Forms.Form2.Visible = False
                       ' The main window's file box is emptied first, so holding the chosen path
                       ' afterwards shows that loading recorded it.
                       main.file.Text = ""
                       ChooseFile("Load SQL File - L2J Studio", chosen)
                       item.PerformClick()
                       Assert.True(My.Forms.Form2.Visible)
                       Assert.Equal("INSERT 2;", My.Forms.Form2.scriptbox.Text)
                       Assert.Equal(chosen, main.file.Text)
                   Next
               End Sub)
        File.Delete(chosen)
    End Sub
End Class
