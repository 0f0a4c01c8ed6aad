''' <summary>
''' The HTML editor: an HTML text that can be saved to a file.
''' </summary>
Public Class Form4

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim savehtml As New SaveFileDialog
        savehtml.Title = "Html Editor - Save HTML File"
        savehtml.Filter = "HTML Files (*.html)|*.html;*.htm"
        If savehtml.ShowDialog = Windows.Forms.DialogResult.OK Then
            IO.File.WriteAllText(savehtml.FileName, TextBox1.Text)
        End If

    End Sub
End Class
