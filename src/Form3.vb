''' <summary>
''' The multisell editor: a multisell (XML) text that can be saved to a file.
''' </summary>
Public Class Form3

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim savemultisell As New SaveFileDialog
        savemultisell.Title = "Multisell Editor - Save XML File"
        savemultisell.Filter = "XML Files (*.xml)|*.xml"
        If savemultisell.ShowDialog = Windows.Forms.DialogResult.OK Then
            IO.File.WriteAllText(savemultisell.FileName, TextBox1.Text)
        End If

    End Sub
End Class
