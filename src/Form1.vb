Imports System.IO

Public Class Form1

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click

        ' Settings are written to disk before the form closes, so the notes and preferences
        ' changed in this session are kept. The tray menu's exit handler further down closes the
        ' form without this explicit save.
        My.Settings.Save()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Clears the clock box. While Timer1 is running, its next tick writes the time back, so the
    ''' box is empty only until then.
    ''' </summary>
    Private Sub Status1ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Status1ToolStripMenuItem.Click

        TextBox1.Text = ""

    End Sub

    ''' <summary>
    ''' Clears the status log. Entries are appended to this text, so clearing it also empties what
    ''' the next "Save Log" writes.
    ''' </summary>
    Private Sub Status2ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Status2ToolStripMenuItem.Click
        status.Text = ""

    End Sub

    Private Sub BothToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BothToolStripMenuItem.Click


        TextBox1.Text = ""
        status.Text = ""
    End Sub

    ''' <summary>
    ''' Shows the current date and time on each tick, using the culture's default Date-to-String
    ''' conversion.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        TextBox1.Text = Date.Now
    End Sub

    ''' <summary>
    ''' Offers .log files from the L2JStudio folder next to the executable. The chosen file is not
    ''' read here: Process.Start on a document path hands it to the shell, which opens it with the
    ''' program associated with that extension. If the user cancels, only the status line is added.
    ''' </summary>
    Private Sub OpenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenToolStripMenuItem.Click
        status.Text = status.Text + vbNewLine + "Opening Log..."

        Dim dialog As OpenFileDialog = New OpenFileDialog()

        dialog.Title = "Open Log - L2J Studio v1"
        dialog.Filter = "Log Files (*.log)|*.log"
        dialog.InitialDirectory = My.Application.Info.DirectoryPath + "\L2JStudio"
        Dim result As DialogResult = dialog.ShowDialog()

        If result = DialogResult.OK Then
            Process.Start(dialog.FileName)

        End If

    End Sub

    ''' <summary>
    ''' Appends one entry to L2JStudio\Log.log. File.AppendText creates the file if needed but not
    ''' its folder, so the Else branch creates the folder first. Both branches write the same block:
    ''' a blank line, the timestamp, a separator, "Arguments:" followed by the application's stack
    ''' trace, a separator, "Log:", then the whole status text. Because the file is appended to,
    ''' each save adds another block. The status text already includes the "Saving Log..." line
    ''' added just above.
    ''' </summary>
    Private Sub SaveToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToolStripMenuItem.Click
        status.Text = status.Text + vbNewLine + "Saving Log..."
        If Directory.Exists(My.Application.Info.DirectoryPath + "\L2JStudio") Then


            Dim sw As StreamWriter = IO.File.AppendText(My.Application.Info.DirectoryPath + "\L2JStudio\Log.log")
            sw.WriteLine(" ")
            sw.WriteLine("Created at: " & Date.Now)
            sw.WriteLine("#######################################")
            sw.WriteLine("Arguments:")
            sw.WriteLine(My.Application.Info.StackTrace)
            sw.WriteLine("#######################################")
            sw.WriteLine("Log:")
            sw.WriteLine(status.Text)
            sw.Close()

        Else

            IO.Directory.CreateDirectory(My.Application.Info.DirectoryPath + "\L2JStudio")


            Dim sw As StreamWriter = IO.File.AppendText(My.Application.Info.DirectoryPath + "\L2JStudio\Log.log")
            sw.WriteLine(" ")
            sw.WriteLine("Created at: " & Date.Now)
            sw.WriteLine("#######################################")
            sw.WriteLine("Arguments:")
            sw.WriteLine(My.Application.Info.StackTrace)
            sw.WriteLine("#######################################")
            sw.WriteLine("Log:")
            sw.WriteLine(status.Text)
            sw.Close()

        End If

    End Sub

    ''' <summary>
    ''' Each "New" menu item toggles its editor window. A click shows it when hidden and hides it
    ''' when shown. The status line is logged in both cases, even when the click hides the window.
    ''' </summary>
    Private Sub NewSQLToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewSQLToolStripMenuItem.Click
        status.Text = status.Text + vbNewLine + "Creating new SQL..."
        If Form2.Visible = True Then

            Form2.Visible = False

        ElseIf Form2.Visible = False Then

            Form2.Visible = True

        End If

    End Sub

    Private Sub NewMultisellToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewMultisellToolStripMenuItem.Click
        status.Text = status.Text + vbNewLine + "Creating new multisell..."
        If Form3.Visible = True Then

            Form3.Visible = False

        ElseIf Form3.Visible = False Then

            Form3.Visible = True

        End If

    End Sub

    Private Sub NewHtmlToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewHtmlToolStripMenuItem.Click
        status.Text = status.Text + vbNewLine + "Creating new HTML..."
        If Form4.Visible = True Then

            Form4.Visible = False

        ElseIf Form4.Visible = False Then

            Form4.Visible = True

        End If

    End Sub

    ''' <summary>
    ''' Reads the whole chosen .sql file into Form2's script box, then shows Form2. Only this loader
    ''' and its tray twin record the file path in the file label; the HTML and XML loaders do not.
    ''' If the user cancels, nothing changes.
    ''' </summary>
    Private Sub LoadSQLToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoadSQLToolStripMenuItem.Click
        Dim dialog As OpenFileDialog = New OpenFileDialog()

        dialog.Title = "Load SQL File - L2J Studio"
        dialog.Filter = "SQL File (*.sql)|*.sql"
        Dim result As DialogResult = dialog.ShowDialog()

        If result = DialogResult.OK Then
            Form2.scriptbox.Text = IO.File.ReadAllText(dialog.FileName)
            Form2.Visible = True
            Me.file.Text = dialog.FileName
            status.Text = status.Text + vbNewLine + "SQL File Loaded!"
        End If

    End Sub

    ''' <summary>
    ''' Stores the editor text in the SavedNotes setting and saves it at once. Form1_Load can reload
    ''' it at startup, and the Load menu item can reload it at any time.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        My.Settings.SavedNotes = Editor.Text()
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' Accepts both .html and .htm through a single filter entry whose patterns are separated by a
    ''' semicolon. The text goes into Form4's TextBox1 unchanged.
    ''' </summary>
    Private Sub LoadHtmlToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoadHtmlToolStripMenuItem.Click
        Dim dialog As OpenFileDialog = New OpenFileDialog()

        dialog.Title = "HTML Load File"
        dialog.Filter = "HTML Files (*.html)|*.html;*.htm"
        Dim result As DialogResult = dialog.ShowDialog()

        If result = DialogResult.OK Then
            Form4.TextBox1.Text = IO.File.ReadAllText(dialog.FileName)
            Form4.Visible = True
            status.Text = status.Text + vbNewLine + "HTML File Loaded!"
        End If
    End Sub

    ''' <summary>
    ''' Loads the XML file as plain text into Form3's TextBox1; the content is not parsed or
    ''' validated.
    ''' </summary>
    Private Sub LoadMultisellToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoadMultisellToolStripMenuItem.Click
        Dim dialog As OpenFileDialog = New OpenFileDialog()

        dialog.Title = "XML Load File"
        dialog.Filter = "XML Files (*.xml)|*.xml"
        Dim result As DialogResult = dialog.ShowDialog()

        If result = DialogResult.OK Then
            Form3.TextBox1.Text = IO.File.ReadAllText(dialog.FileName)
            Form3.Visible = True
            status.Text = status.Text + vbNewLine + "XML / Multisell File Loaded!"
        End If
    End Sub

    ''' <summary>
    ''' FilterIndex is 1-based, so 4 preselects "Notes (*.txt)", the fourth pair in the filter
    ''' string. Whatever type is chosen, the editor text is what gets written. File.CreateText
    ''' overwrites an existing file, and WriteLine adds a trailing line break after the text.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim dialog As SaveFileDialog = New SaveFileDialog()

        dialog.Title = "Save as - L2JStudio"
        dialog.FilterIndex = 4
        dialog.Filter = "SQL File (*.sql)|*.sql|Multisell File (*.xml)|*.xml|HTML File (*.html)|*.html|Notes (*.txt)|*.txt"
        Dim result As DialogResult = dialog.ShowDialog()

        If result = DialogResult.OK Then
            Dim sw As StreamWriter = IO.File.CreateText(dialog.FileName)
            sw.WriteLine(Editor.Text())
            sw.Close()
            status.Text = status.Text + vbNewLine + "Saved as : " & dialog.FileName
        End If
    End Sub

    ''' <summary>
    ''' Toggles the preferences window the same way as the editor toggles above.
    ''' </summary>
    Private Sub PreferencesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PreferencesToolStripMenuItem.Click
        status.Text = status.Text + vbNewLine + "Starting Preferences / Options"
        If Form5.Visible = True Then

            Form5.Visible = False

        ElseIf Form5.Visible = False Then

            Form5.Visible = True

        End If

    End Sub

    ''' <summary>
    ''' The settings are strings compared with "1" and "0". For any other value, Timer2 keeps the
    ''' Enabled state set in the designer and the editor keeps its text. In the "0" branch of the
    ''' auto-load check, the editor text is assigned to itself, so the text is left as it is. The
    ''' tray icon starts hidden; Timer3 shows it when the window is minimized.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        NotifyIcon1.Visible = False

        If My.Settings.NoteAutoSave = "1" Then
            Timer2.Enabled = True
        ElseIf My.Settings.NoteAutoSave = "0" Then
            Timer2.Enabled = False
        End If

        If My.Settings.NoteAutoLoad = "1" Then
            Editor.Text = My.Settings.SavedNotes
        ElseIf My.Settings.NoteAutoLoad = "0" Then
            Editor.Text = Editor.Text
        End If
    End Sub

    ''' <summary>
    ''' Auto-save of the notes runs at Timer2's interval, and only while Form1_Load has enabled it.
    ''' Each tick persists the settings file.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        My.Settings.SavedNotes = Editor.Text()
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' Replaces the editor text with the last saved notes, discarding unsaved edits.
    ''' </summary>
    Private Sub LoadToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoadToolStripMenuItem.Click
        Editor.Text = My.Settings.SavedNotes
    End Sub

    Private Sub SaveToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToolStripMenuItem1.Click
        My.Settings.SavedNotes = Editor.Text()
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' Starts a separate command prompt process; nothing is passed to it or read back.
    ''' </summary>
    Private Sub CommandLineToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CommandLineToolStripMenuItem1.Click
        Process.Start("cmd.exe")
    End Sub

    Private Sub InformationToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InformationToolStripMenuItem.Click
        If Form6.Visible = True Then

            Form6.Visible = False

        ElseIf Form6.Visible = False Then

            Form6.Visible = True

        End If

    End Sub

    ''' <summary>
    ''' Restores the window from the tray. Timer3 is paused while the form is shown and set back to
    ''' Normal, then re-enabled so the minimize check resumes. The tray icon is hidden again once
    ''' the window is back.
    ''' </summary>
    Private Sub NotifyIcon1_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NotifyIcon1.MouseDoubleClick
        Timer3.Enabled = False
        Me.Visible = True
        Me.WindowState = FormWindowState.Normal
        Me.Focus()
        Timer3.Enabled = True
        NotifyIcon1.Visible = False
    End Sub

    ''' <summary>
    ''' Polls the window state rather than handling a resize event. A minimized window is hidden
    ''' from view and the tray icon is shown, leaving the icon as the way back through the handlers
    ''' above.
    ''' </summary>
    Private Sub Timer3_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer3.Tick
        If Me.WindowState = FormWindowState.Minimized Then
            Me.Visible = False
            NotifyIcon1.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Kills every running process whose name is "L2J Studio". If Kill throws for one of them, a
    ''' critical message asks the user to end it in Task Manager, and the loop goes on to the next
    ''' match.
    ''' </summary>
    Private Sub Form1_FormClosing(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.FormClosing
        For Each p As Process In Process.GetProcessesByName("L2J Studio")
            Try
                p.Kill()
            Catch ex As Exception
                MsgBox("Process L2J Studio.exe wasn't terminated , please terminate it from Task Manager , thank you!", MsgBoxStyle.Critical)
            End Try
        Next
    End Sub

    ''' <summary>
    ''' Same restore steps as the tray double-click, reached from the tray's context menu.
    ''' </summary>
    Private Sub RestoreToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RestoreToolStripMenuItem.Click
        Timer3.Enabled = False
        Me.Visible = True
        Me.WindowState = FormWindowState.Normal
        Me.Focus()
        Timer3.Enabled = True
        NotifyIcon1.Visible = False
    End Sub

    ''' <summary>
    ''' Tray version of the SQL toggle. After toggling, it also sets Form2 to Normal and requests
    ''' focus, whether the click showed the window or hid it.
    ''' </summary>
    Private Sub SQLToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SQLToolStripMenuItem1.Click
        If Form2.Visible = True Then

            Form2.Visible = False

        ElseIf Form2.Visible = False Then

            Form2.Visible = True

        End If
        Form2.WindowState = FormWindowState.Normal
        Form2.Focus()

    End Sub

    ''' <summary>
    ''' Tray toggle for the HTML editor. Like the SQL toggle above, it restores Form4 and focuses it
    ''' after the visibility change.
    ''' </summary>
    Private Sub HTMLToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HTMLToolStripMenuItem1.Click
        If Form4.Visible = True Then

            Form4.Visible = False

        ElseIf Form4.Visible = False Then

            Form4.Visible = True

        End If
        Form4.WindowState = FormWindowState.Normal
        Form4.Focus()
    End Sub

    ''' <summary>
    ''' Tray toggle for the multisell/XML editor, following the same toggle, restore and focus order
    ''' for Form3.
    ''' </summary>
    Private Sub XMLToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles XMLToolStripMenuItem.Click
        If Form3.Visible = True Then

            Form3.Visible = False

        ElseIf Form3.Visible = False Then

            Form3.Visible = True

        End If
        Form3.WindowState = FormWindowState.Normal
        Form3.Focus()
    End Sub

    ''' <summary>
    ''' Closes the form without calling My.Settings.Save first.
    ''' </summary>
    Private Sub ExitToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem1.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Same load as the menu-bar SQL loader. Afterwards, Form2 is restored and focused even when
    ''' the dialog was cancelled.
    ''' </summary>
    Private Sub LoadSQLToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoadSQLToolStripMenuItem1.Click
        Dim dialog As OpenFileDialog = New OpenFileDialog()

        dialog.Title = "Load SQL File - L2J Studio"
        dialog.Filter = "SQL File (*.sql)|*.sql"
        Dim result As DialogResult = dialog.ShowDialog()

        If result = DialogResult.OK Then
            Form2.scriptbox.Text = IO.File.ReadAllText(dialog.FileName)
            Form2.Visible = True
            Me.file.Text = dialog.FileName
            status.Text = status.Text + vbNewLine + "SQL File Loaded!"
        End If
        Form2.WindowState = FormWindowState.Normal
        Form2.Focus()
    End Sub

    ''' <summary>
    ''' Tray version of the HTML loader. Form4 is restored and focused whether or not a file was
    ''' chosen.
    ''' </summary>
    Private Sub LoadHTMLToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoadHTMLToolStripMenuItem1.Click
        Dim dialog As OpenFileDialog = New OpenFileDialog()

        dialog.Title = "HTML Load File"
        dialog.Filter = "HTML Files (*.html)|*.html;*.htm"
        Dim result As DialogResult = dialog.ShowDialog()

        If result = DialogResult.OK Then
            Form4.TextBox1.Text = IO.File.ReadAllText(dialog.FileName)
            Form4.Visible = True
            status.Text = status.Text + vbNewLine + "HTML File Loaded!"
        End If
        Form4.WindowState = FormWindowState.Normal
        Form4.Focus()
    End Sub

    ''' <summary>
    ''' Tray version of the XML/multisell loader. Form3 is restored and focused after the dialog
    ''' closes, on both OK and cancel.
    ''' </summary>
    Private Sub LoadMultisellToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoadMultisellToolStripMenuItem1.Click
        Dim dialog As OpenFileDialog = New OpenFileDialog()

        dialog.Title = "XML Load File"
        dialog.Filter = "XML Files (*.xml)|*.xml"
        Dim result As DialogResult = dialog.ShowDialog()

        If result = DialogResult.OK Then
            Form3.TextBox1.Text = IO.File.ReadAllText(dialog.FileName)
            Form3.Visible = True
            status.Text = status.Text + vbNewLine + "XML / Multisell File Loaded!"
        End If
        Form3.WindowState = FormWindowState.Normal
        Form3.Focus()
    End Sub


End Class
