<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form2
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label
        Me.L2Jemu = New System.Windows.Forms.RadioButton
        Me.L2JOneo = New System.Windows.Forms.RadioButton
        Me.L2JFree = New System.Windows.Forms.RadioButton
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.female = New System.Windows.Forms.RadioButton
        Me.male = New System.Windows.Forms.RadioButton
        Me.Label6 = New System.Windows.Forms.Label
        Me.npctitle = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.npctemplateid = New System.Windows.Forms.TextBox
        Me.npcid = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.npcname = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Button3 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.scriptbox = New System.Windows.Forms.TextBox
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 29)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(176, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Select your database:"
        '
        'L2Jemu
        '
        Me.L2Jemu.AutoSize = True
        Me.L2Jemu.Location = New System.Drawing.Point(203, 27)
        Me.L2Jemu.Name = "L2Jemu"
        Me.L2Jemu.Size = New System.Drawing.Size(82, 20)
        Me.L2Jemu.TabIndex = 1
        Me.L2Jemu.TabStop = True
        Me.L2Jemu.Text = "L2J Emu"
        Me.L2Jemu.UseVisualStyleBackColor = True
        '
        'L2JOneo
        '
        Me.L2JOneo.AutoSize = True
        Me.L2JOneo.Location = New System.Drawing.Point(291, 27)
        Me.L2JOneo.Name = "L2JOneo"
        Me.L2JOneo.Size = New System.Drawing.Size(90, 20)
        Me.L2JOneo.TabIndex = 2
        Me.L2JOneo.TabStop = True
        Me.L2JOneo.Text = "L2J Oneo"
        Me.L2JOneo.UseVisualStyleBackColor = True
        '
        'L2JFree
        '
        Me.L2JFree.AutoSize = True
        Me.L2JFree.Location = New System.Drawing.Point(387, 27)
        Me.L2JFree.Name = "L2JFree"
        Me.L2JFree.Size = New System.Drawing.Size(82, 20)
        Me.L2JFree.TabIndex = 3
        Me.L2JFree.TabStop = True
        Me.L2JFree.Text = "L2JFree"
        Me.L2JFree.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.L2JFree)
        Me.GroupBox1.Controls.Add(Me.L2Jemu)
        Me.GroupBox1.Controls.Add(Me.L2JOneo)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(480, 57)
        Me.GroupBox1.TabIndex = 4
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "SQL Creator - DB Setup"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Button1)
        Me.GroupBox2.Controls.Add(Me.female)
        Me.GroupBox2.Controls.Add(Me.male)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.npctitle)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.npctemplateid)
        Me.GroupBox2.Controls.Add(Me.npcid)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.npcname)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 75)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(480, 200)
        Me.GroupBox2.TabIndex = 5
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "SQL Creator - Npc Setup"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(162, 167)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(122, 23)
        Me.Button1.TabIndex = 11
        Me.Button1.Text = "Generate SQL"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'female
        '
        Me.female.AutoSize = True
        Me.female.Location = New System.Drawing.Point(227, 141)
        Me.female.Name = "female"
        Me.female.Size = New System.Drawing.Size(74, 20)
        Me.female.TabIndex = 10
        Me.female.TabStop = True
        Me.female.Text = "Female"
        Me.female.UseVisualStyleBackColor = True
        '
        'male
        '
        Me.male.AutoSize = True
        Me.male.Location = New System.Drawing.Point(163, 141)
        Me.male.Name = "male"
        Me.male.Size = New System.Drawing.Size(58, 20)
        Me.male.TabIndex = 9
        Me.male.TabStop = True
        Me.male.Text = "Male"
        Me.male.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(60, 141)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(96, 16)
        Me.Label6.TabIndex = 8
        Me.Label6.Text = "Npc Gender:"
        '
        'npctitle
        '
        Me.npctitle.Location = New System.Drawing.Point(162, 109)
        Me.npctitle.Name = "npctitle"
        Me.npctitle.Size = New System.Drawing.Size(110, 22)
        Me.npctitle.TabIndex = 7
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(68, 112)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(88, 16)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "Npc Title:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(20, 84)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(136, 16)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "Npc Template Id:"
        '
        'npctemplateid
        '
        Me.npctemplateid.Location = New System.Drawing.Point(162, 81)
        Me.npctemplateid.Name = "npctemplateid"
        Me.npctemplateid.Size = New System.Drawing.Size(110, 22)
        Me.npctemplateid.TabIndex = 4
        '
        'npcid
        '
        Me.npcid.Location = New System.Drawing.Point(162, 54)
        Me.npcid.Name = "npcid"
        Me.npcid.Size = New System.Drawing.Size(110, 22)
        Me.npcid.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(92, 57)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(64, 16)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Npc id:"
        '
        'npcname
        '
        Me.npcname.Location = New System.Drawing.Point(162, 29)
        Me.npcname.Name = "npcname"
        Me.npcname.Size = New System.Drawing.Size(110, 22)
        Me.npcname.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(76, 29)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(80, 16)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Npc name:"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Button3)
        Me.GroupBox3.Controls.Add(Me.Button2)
        Me.GroupBox3.Controls.Add(Me.scriptbox)
        Me.GroupBox3.Location = New System.Drawing.Point(12, 281)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(480, 198)
        Me.GroupBox3.TabIndex = 6
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "SQL Creator - Script"
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(394, 166)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(75, 23)
        Me.Button3.TabIndex = 2
        Me.Button3.Text = "About"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(9, 166)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(118, 23)
        Me.Button2.TabIndex = 1
        Me.Button2.Text = "Save as..."
        Me.Button2.UseVisualStyleBackColor = True
        '
        'scriptbox
        '
        Me.scriptbox.Location = New System.Drawing.Point(9, 21)
        Me.scriptbox.Multiline = True
        Me.scriptbox.Name = "scriptbox"
        Me.scriptbox.ReadOnly = True
        Me.scriptbox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.scriptbox.Size = New System.Drawing.Size(460, 139)
        Me.scriptbox.TabIndex = 0
        '
        'Form2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(503, 487)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Font = New System.Drawing.Font("Courier New", 9.75!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "Form2"
        Me.Text = "Npc SQL Creator v1.0 [Part of L2JStudio]"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents L2Jemu As System.Windows.Forms.RadioButton
    Friend WithEvents L2JOneo As System.Windows.Forms.RadioButton
    Friend WithEvents L2JFree As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents npcname As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents female As System.Windows.Forms.RadioButton
    Friend WithEvents male As System.Windows.Forms.RadioButton
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents npctitle As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents npctemplateid As System.Windows.Forms.TextBox
    Friend WithEvents npcid As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents scriptbox As System.Windows.Forms.TextBox
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
End Class
