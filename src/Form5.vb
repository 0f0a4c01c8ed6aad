''' <summary>
''' Preferences: the notes' auto save and auto load ("1" or "0") and the database that the Npc SQL
''' Creator preselects ("emu", "oneo" or "l2jfree").
''' </summary>
Public Class Form5

    Private Sub Form5_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        autosave.Checked = (My.Settings.NoteAutoSave = "1")
        autoload.Checked = (My.Settings.NoteAutoLoad = "1")
        L2Jemu.Checked = (My.Settings.SelectedDB = "emu")
        L2JOneo.Checked = (My.Settings.SelectedDB = "oneo")
        L2JFree.Checked = (My.Settings.SelectedDB = "l2jfree")
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If autosave.Checked Then
            My.Settings.NoteAutoSave = "1"
        Else
            My.Settings.NoteAutoSave = "0"
        End If
        If autoload.Checked Then
            My.Settings.NoteAutoLoad = "1"
        Else
            My.Settings.NoteAutoLoad = "0"
        End If

        If L2Jemu.Checked Then
            My.Settings.SelectedDB = "emu"
        ElseIf L2JOneo.Checked Then
            My.Settings.SelectedDB = "oneo"
        ElseIf L2JFree.Checked Then
            My.Settings.SelectedDB = "l2jfree"
        End If
        My.Settings.Save()
    End Sub
End Class
