''' <summary>
''' Builds a MySQL INSERT statement for a merchant NPC and lets the user save it as a .sql file.
''' Button1 reads four text boxes and the server and gender radio buttons, and writes the statement
''' into scriptbox. Button2 writes whatever scriptbox holds at that moment, so the statement must be
''' generated first. On load, the server choice is taken from the SelectedDB setting.
''' </summary>
Public Class Form2

    ''' <summary>
    ''' Doubles each backslash and each single quote so the value fits inside a single-quoted MySQL
    ''' literal; for example, Jo's\x becomes Jo''s\\x.
    ''' </summary>
    Private Function SqlText(ByVal value As String) As String
        Return value.Replace("\", "\\").Replace("'", "''")
    End Function

    ''' <summary>
    ''' Only id, template id, name and title come from the user; every other column is a fixed
    ''' literal for that server. If no server or no gender is checked, scriptbox keeps its previous
    ''' text. Within each server, the male and female statements differ only in the gender word.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        If L2Jemu.Checked Then
            If male.Checked Then
                ' The emu layout targets costum_npc and quotes every value, numbers included.
                scriptbox.Text = "INSERT INTO `costum_npc` VALUES ('" & SqlText(npcid.Text) & "', '" & SqlText(npctemplateid.Text) & "', '" & SqlText(npcname.Text) & "', '1', '" & SqlText(npctitle.Text) & _
                "', '1', 'NPC.a_casino_FDarkElf', '8.00', '23.00', '70', 'Male', 'L2Merchant', '40', '3862', '1493', '11.85', '2.78', '40', '43', '30', '21', '35', '10', '5879', '590', '1314', '470', '780', '382', '278', '0', '253', '0', '0', '0', '80', '120', null, '0', '1', '0', 'LAST_HIT');"
            ElseIf female.Checked Then
                scriptbox.Text = "INSERT INTO `costum_npc` VALUES ('" & SqlText(npcid.Text) & "', '" & SqlText(npctemplateid.Text) & "', '" & SqlText(npcname.Text) & "', '1', '" & SqlText(npctitle.Text) & _
                "', '1', 'NPC.a_casino_FDarkElf', '8.00', '23.00', '70', 'Female', 'L2Merchant', '40', '3862', '1493', '11.85', '2.78', '40', '43', '30', '21', '35', '10', '5879', '590', '1314', '470', '780', '382', '278', '0', '253', '0', '0', '0', '80', '120', null, '0', '1', '0', 'LAST_HIT');"
            End If
        ElseIf L2JFree.Checked Then
            If male.Checked Then
                ' The L2JFree statement leaves numeric columns unquoted and has no spaces after
                ' commas, unlike the other two servers.
                scriptbox.Text = "INSERT INTO `npc` VALUES ('" & SqlText(npcid.Text) & "','" & SqlText(npctemplateid.Text) & "','" & SqlText(npcname.Text) & "',1,'" & SqlText(npctitle.Text) & _
                "',1,'NPC.a_traderA_MHuman',10.00,24.00,70,'Male','L2Merchant',40,3862,1493,11.85,2.78,40,43,30,21,20,10,0,0,1314,470,780,382,278,0,333,0,0,0,55,132,NULL,0,1,0,'LAST_HIT');"
            ElseIf female.Checked Then
                scriptbox.Text = "INSERT INTO `npc` VALUES ('" & SqlText(npcid.Text) & "','" & SqlText(npctemplateid.Text) & "','" & SqlText(npcname.Text) & "',1,'" & SqlText(npctitle.Text) & _
                "',1,'NPC.a_traderA_MHuman',10.00,24.00,70,'Female','L2Merchant',40,3862,1493,11.85,2.78,40,43,30,21,20,10,0,0,1314,470,780,382,278,0,333,0,0,0,55,132,NULL,0,1,0,'LAST_HIT');"
            End If
        ElseIf L2JOneo.Checked Then
            If male.Checked Then
                ' The Oneo statement also targets npc but uses a different model, collision sizes
                ' and stats from L2JFree.
                scriptbox.Text = "INSERT INTO `npc` VALUES ('" & SqlText(npcid.Text) & "', '" & SqlText(npctemplateid.Text) & "', '" & SqlText(npcname.Text) & "', '1', '" & SqlText(npctitle.Text) & _
                "', '1', 'NPC.a_traderA_FHuman', '20.00', '25.00', '70', 'Male', 'L2Merchant', '40', '3862', '1493', '13.43', '3.09', '40', '43', '30', '21', '35', '10', '0', '0', '1314', '470', '780', '382', '278', '0', '253', '0', '0', '0', '80', '120', null, '0', '0', '0', 'LAST_HIT');"
            ElseIf female.Checked Then
                scriptbox.Text = "INSERT INTO `npc` VALUES ('" & SqlText(npcid.Text) & "', '" & SqlText(npctemplateid.Text) & "', '" & SqlText(npcname.Text) & "', '1', '" & SqlText(npctitle.Text) & _
                "', '1', 'NPC.a_traderA_FHuman', '20.00', '25.00', '70', 'Female', 'L2Merchant', '40', '3862', '1493', '13.43', '3.09', '40', '43', '30', '21', '35', '10', '0', '0', '1314', '470', '780', '382', '278', '0', '253', '0', '0', '0', '80', '120', null, '0', '0', '0', 'LAST_HIT');"
            End If
        End If


End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim savecustomize As New SaveFileDialog
        savecustomize.Title = "SQL Creator - Save SQL File"
        savecustomize.Filter = "SQL Files (*.sql)|*.sql"
        ' A cancelled dialog writes nothing.
        If savecustomize.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' CreateText replaces an existing file, as the dialog's overwrite question says. A
            ' missing file is created.
            Dim sw As IO.StreamWriter = IO.File.CreateText(savecustomize.FileName)
            ' WriteLine adds a line break after the script text.
            sw.WriteLine(scriptbox.Text)
            ' Closing flushes the buffered text to disk and releases the file.
            sw.Close()
        End If

    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' The message box shows only fixed about text and leaves the form unchanged.
        MsgBox("Npc SQL Creator v1.0 - Part of L2JStudio", MsgBoxStyle.Information, "About - Npc SQL Creator v1.0")
    End Sub

    Private Sub Form2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' A nonzero Length converts to True, so an empty setting skips the selection. A value
        ' other than the three names also leaves every server button as the designer set it.
        If My.Settings.SelectedDB.Length Then
            If My.Settings.SelectedDB = "emu" Then
                L2Jemu.Checked = True
            ElseIf My.Settings.SelectedDB = "l2jfree" Then
                L2JFree.Checked = True
            ElseIf My.Settings.SelectedDB = "oneo" Then
                L2JOneo.Checked = True
            End If
        End If
    End Sub
End Class
