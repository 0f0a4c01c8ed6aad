''' <summary>The multisell editor (Form3) and the HTML editor (Form4), reached from the main window.</summary>
Public Class EditorTests

    ''' <summary>
    ''' Any number other than 3 gives Form4; the cast gives both branches of If the common type
    ''' Form.
    ''' </summary>
    Private Shared Function Editor(ByVal number As Integer) As Form
        Return If(number = 3, CType(My.Forms.Form3, Form), My.Forms.Form4)
    End Function

    ''' <summary>
    ''' Each editor has two menu items on the main window, and the tests expect both to behave
    ''' alike.
    ''' </summary>
    Private Shared Function NewItems(ByVal number As Integer) As ToolStripMenuItem()
        Dim main As Form1 = My.Forms.Form1
        Return If(number = 3, {main.NewMultisellToolStripMenuItem, main.XMLToolStripMenuItem}, {main.NewHtmlToolStripMenuItem, main.HTMLToolStripMenuItem1})
    End Function

    Private Shared Function LoadItems(ByVal number As Integer) As ToolStripMenuItem()
        Dim main As Form1 = My.Forms.Form1
        Return If(number = 3, {main.LoadMultisellToolStripMenuItem, main.LoadMultisellToolStripMenuItem1}, {main.LoadHtmlToolStripMenuItem, main.LoadHTMLToolStripMenuItem1})
    End Function

    <Theory>
    <InlineData(3)>
    <InlineData(4)>
    Sub NewAndTheTrayToggleTheEditor(ByVal number As Integer)
        ' Each item is clicked twice, so the editor ends hidden and the next item starts from the
        ' same state.
        Ui.Run(Sub()
                   For Each item As ToolStripMenuItem In NewItems(number)
                       item.PerformClick()
                       Assert.True(Editor(number).Visible)
                       item.PerformClick()
                       Assert.False(Editor(number).Visible)
                   Next
               End Sub)
    End Sub

    <Theory>
    <InlineData(3, "Multisell Editor - Save XML File", ".xml")>
    <InlineData(4, "Html Editor - Save HTML File", ".html")>
    Sub SaveAsWritesTheTextToTheChosenFile(ByVal number As Integer, ByVal title As String, ByVal extension As String)
        ' The path is made on the test thread, so it can be read and deleted after Run has joined
        ' the worker.
        Dim chosen As String = TempFile(extension)
        Ui.Run(Sub()
                   Editor(number).Show()
                   Editor(number).Controls("TextBox1").Text = "<list>" & vbCrLf & "</list>"
                   ' ChooseFile must come before the click: ShowDialog blocks, and only the
                   ' already-started timer can answer the dialog from inside its modal loop.
                   ChooseFile(title, chosen)
                   CType(Editor(number).Controls("Button1"), Button).PerformClick()
               End Sub)
        Assert.Equal("<list>" & vbCrLf & "</list>", File.ReadAllText(chosen))
        File.Delete(chosen)
    End Sub

    <Theory>
    <InlineData(3, "XML Load File", ".xml")>
    <InlineData(4, "HTML Load File", ".htm")>
    Sub LoadPutsTheFileInTheEditorAndShowsIt(ByVal number As Integer, ByVal title As String, ByVal extension As String)
        Dim chosen As String = TempFile(extension)
        File.WriteAllText(chosen, "<loaded/>")
        Ui.Run(Sub()
                   ' Visibility and text are reset on each pass, so the second item cannot pass on
                   ' what the first one loaded.
                   For Each item As ToolStripMenuItem In LoadItems(number)
                       Editor(number).Visible = False
                       Editor(number).Controls("TextBox1").Text = ""
                       ChooseFile(title, chosen)
                       item.PerformClick()
                       Assert.True(Editor(number).Visible)
                       Assert.Equal("<loaded/>", Editor(number).Controls("TextBox1").Text)
                   Next
               End Sub)
        File.Delete(chosen)
    End Sub

    <Fact>
    Sub AFileLoadedEditedAndSavedBackHoldsTheEditedTextOnce()
        Dim chosen As String = TempFile(".xml")
        File.WriteAllText(chosen, "<list/>")
        Ui.Run(Sub()
                   ChooseFile("XML Load File", chosen)
                   My.Forms.Form1.LoadMultisellToolStripMenuItem.PerformClick()
                   My.Forms.Form3.TextBox1.Text = "<list><item/></list>"
                   ChooseFile("Multisell Editor - Save XML File", chosen)
                   ' The file already exists, so the save dialog asks about overwriting. This
                   ' handler and the ChooseFile one are armed before the click, and each stops
                   ' after its first match.
                   ConfirmOverwrite()
                   My.Forms.Form3.Button1.PerformClick()
               End Sub)
        ' Exact equality shows the save replaced the loaded text rather than appending to it.
        Assert.Equal("<list><item/></list>", File.ReadAllText(chosen))
        File.Delete(chosen)
    End Sub
End Class
