<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form5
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.autoload = New System.Windows.Forms.CheckBox
        Me.autosave = New System.Windows.Forms.CheckBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.L2Jemu = New System.Windows.Forms.RadioButton
        Me.L2JOneo = New System.Windows.Forms.RadioButton
        Me.L2JFree = New System.Windows.Forms.RadioButton
        Me.Button1 = New System.Windows.Forms.Button
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.autoload)
        Me.GroupBox1.Controls.Add(Me.autosave)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(480, 76)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Preferences - Notes"
        '
        'autosave
        '
        Me.autosave.AutoSize = True
        Me.autosave.Location = New System.Drawing.Point(9, 21)
        Me.autosave.Name = "autosave"
        Me.autosave.Size = New System.Drawing.Size(186, 20)
        Me.autosave.TabIndex = 0
        Me.autosave.Text = "Auto save notes"
        Me.autosave.UseVisualStyleBackColor = True
        '
        'autoload
        '
        Me.autoload.AutoSize = True
        Me.autoload.Location = New System.Drawing.Point(9, 47)
        Me.autoload.Name = "autoload"
        Me.autoload.Size = New System.Drawing.Size(266, 20)
        Me.autoload.TabIndex = 1
        Me.autoload.Text = "Load saved notes at start"
        Me.autoload.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.L2JFree)
        Me.GroupBox2.Controls.Add(Me.L2Jemu)
        Me.GroupBox2.Controls.Add(Me.L2JOneo)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 94)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(480, 57)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Preferences - Default database"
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
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(12, 157)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(81, 23)
        Me.Button1.TabIndex = 2
        Me.Button1.Text = "Save"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Form5
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(503, 190)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Font = New System.Drawing.Font("Courier New", 9.75!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "Form5"
        Me.Text = "Preferences v1.0 [Part of L2JStudio]"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents autosave As System.Windows.Forms.CheckBox
    Friend WithEvents autoload As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents L2Jemu As System.Windows.Forms.RadioButton
    Friend WithEvents L2JOneo As System.Windows.Forms.RadioButton
    Friend WithEvents L2JFree As System.Windows.Forms.RadioButton
    Friend WithEvents Button1 As System.Windows.Forms.Button
End Class
