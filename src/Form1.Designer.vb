<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LogToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StatusToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClearAllToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Status1ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Status2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BothToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NotesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LoadToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NPCToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SQLToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NewSQLToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HtmlToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NewHtmlToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MultiSellToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NewMultisellToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditorToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.NpcToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.LoadSQLToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LoadHtmlToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MultisellToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.LoadMultisellToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OptionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PreferencesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShellToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CommandLineToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CommandLineToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InformationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Editor = New System.Windows.Forms.TextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.file = New System.Windows.Forms.TextBox()
        Me.status = New System.Windows.Forms.TextBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.RestoreToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SQLToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HTMLToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.XMLToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LoadSQLToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.LoadHTMLToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.LoadMultisellToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Timer3 = New System.Windows.Forms.Timer(Me.components)
        Me.MenuStrip1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Enabled = False
        Me.Label1.Location = New System.Drawing.Point(314, 503)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(128, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Coded by Renmevik"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.EditorToolStripMenuItem, Me.EditorToolStripMenuItem1, Me.OptionsToolStripMenuItem, Me.ShellToolStripMenuItem, Me.AboutToolStripMenuItem, Me.ToolStripMenuItem1})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Padding = New System.Windows.Forms.Padding(5, 2, 0, 2)
        Me.MenuStrip1.Size = New System.Drawing.Size(780, 24)
        Me.MenuStrip1.TabIndex = 1
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LogToolStripMenuItem, Me.StatusToolStripMenuItem, Me.NotesToolStripMenuItem, Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(52, 20)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'LogToolStripMenuItem
        '
        Me.LogToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenToolStripMenuItem, Me.SaveToolStripMenuItem})
        Me.LogToolStripMenuItem.Name = "LogToolStripMenuItem"
        Me.LogToolStripMenuItem.Size = New System.Drawing.Size(132, 22)
        Me.LogToolStripMenuItem.Text = "Log"
        '
        'OpenToolStripMenuItem
        '
        Me.OpenToolStripMenuItem.Name = "OpenToolStripMenuItem"
        Me.OpenToolStripMenuItem.Size = New System.Drawing.Size(116, 22)
        Me.OpenToolStripMenuItem.Text = "Open"
        '
        'SaveToolStripMenuItem
        '
        Me.SaveToolStripMenuItem.Name = "SaveToolStripMenuItem"
        Me.SaveToolStripMenuItem.Size = New System.Drawing.Size(116, 22)
        Me.SaveToolStripMenuItem.Text = "Save"
        '
        'StatusToolStripMenuItem
        '
        Me.StatusToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ClearAllToolStripMenuItem})
        Me.StatusToolStripMenuItem.Name = "StatusToolStripMenuItem"
        Me.StatusToolStripMenuItem.Size = New System.Drawing.Size(132, 22)
        Me.StatusToolStripMenuItem.Text = "Status"
        '
        'ClearAllToolStripMenuItem
        '
        Me.ClearAllToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Status1ToolStripMenuItem, Me.Status2ToolStripMenuItem, Me.BothToolStripMenuItem})
        Me.ClearAllToolStripMenuItem.Name = "ClearAllToolStripMenuItem"
        Me.ClearAllToolStripMenuItem.Size = New System.Drawing.Size(156, 22)
        Me.ClearAllToolStripMenuItem.Text = "Clear All"
        '
        'Status1ToolStripMenuItem
        '
        Me.Status1ToolStripMenuItem.Name = "Status1ToolStripMenuItem"
        Me.Status1ToolStripMenuItem.Size = New System.Drawing.Size(148, 22)
        Me.Status1ToolStripMenuItem.Text = "Status 1"
        '
        'Status2ToolStripMenuItem
        '
        Me.Status2ToolStripMenuItem.Name = "Status2ToolStripMenuItem"
        Me.Status2ToolStripMenuItem.Size = New System.Drawing.Size(148, 22)
        Me.Status2ToolStripMenuItem.Text = "Status 2"
        '
        'BothToolStripMenuItem
        '
        Me.BothToolStripMenuItem.Name = "BothToolStripMenuItem"
        Me.BothToolStripMenuItem.Size = New System.Drawing.Size(148, 22)
        Me.BothToolStripMenuItem.Text = "Both"
        '
        'NotesToolStripMenuItem
        '
        Me.NotesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LoadToolStripMenuItem, Me.SaveToolStripMenuItem1})
        Me.NotesToolStripMenuItem.Name = "NotesToolStripMenuItem"
        Me.NotesToolStripMenuItem.Size = New System.Drawing.Size(132, 22)
        Me.NotesToolStripMenuItem.Text = "Notes"
        '
        'LoadToolStripMenuItem
        '
        Me.LoadToolStripMenuItem.Name = "LoadToolStripMenuItem"
        Me.LoadToolStripMenuItem.Size = New System.Drawing.Size(116, 22)
        Me.LoadToolStripMenuItem.Text = "Load"
        '
        'SaveToolStripMenuItem1
        '
        Me.SaveToolStripMenuItem1.Name = "SaveToolStripMenuItem1"
        Me.SaveToolStripMenuItem1.Size = New System.Drawing.Size(116, 22)
        Me.SaveToolStripMenuItem1.Text = "Save"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(132, 22)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'EditorToolStripMenuItem
        '
        Me.EditorToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NPCToolStripMenuItem, Me.MultiSellToolStripMenuItem})
        Me.EditorToolStripMenuItem.Name = "EditorToolStripMenuItem"
        Me.EditorToolStripMenuItem.Size = New System.Drawing.Size(68, 20)
        Me.EditorToolStripMenuItem.Text = "Create"
        '
        'NPCToolStripMenuItem
        '
        Me.NPCToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SQLToolStripMenuItem, Me.HtmlToolStripMenuItem})
        Me.NPCToolStripMenuItem.Name = "NPCToolStripMenuItem"
        Me.NPCToolStripMenuItem.Size = New System.Drawing.Size(156, 22)
        Me.NPCToolStripMenuItem.Text = "Npc"
        '
        'SQLToolStripMenuItem
        '
        Me.SQLToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewSQLToolStripMenuItem})
        Me.SQLToolStripMenuItem.Name = "SQLToolStripMenuItem"
        Me.SQLToolStripMenuItem.Size = New System.Drawing.Size(116, 22)
        Me.SQLToolStripMenuItem.Text = "SQL"
        '
        'NewSQLToolStripMenuItem
        '
        Me.NewSQLToolStripMenuItem.Name = "NewSQLToolStripMenuItem"
        Me.NewSQLToolStripMenuItem.Size = New System.Drawing.Size(140, 22)
        Me.NewSQLToolStripMenuItem.Text = "New SQL"
        '
        'HtmlToolStripMenuItem
        '
        Me.HtmlToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewHtmlToolStripMenuItem})
        Me.HtmlToolStripMenuItem.Name = "HtmlToolStripMenuItem"
        Me.HtmlToolStripMenuItem.Size = New System.Drawing.Size(116, 22)
        Me.HtmlToolStripMenuItem.Text = "Html"
        '
        'NewHtmlToolStripMenuItem
        '
        Me.NewHtmlToolStripMenuItem.Name = "NewHtmlToolStripMenuItem"
        Me.NewHtmlToolStripMenuItem.Size = New System.Drawing.Size(148, 22)
        Me.NewHtmlToolStripMenuItem.Text = "New Html"
        '
        'MultiSellToolStripMenuItem
        '
        Me.MultiSellToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewMultisellToolStripMenuItem})
        Me.MultiSellToolStripMenuItem.Name = "MultiSellToolStripMenuItem"
        Me.MultiSellToolStripMenuItem.Size = New System.Drawing.Size(156, 22)
        Me.MultiSellToolStripMenuItem.Text = "Multisell"
        '
        'NewMultisellToolStripMenuItem
        '
        Me.NewMultisellToolStripMenuItem.Name = "NewMultisellToolStripMenuItem"
        Me.NewMultisellToolStripMenuItem.Size = New System.Drawing.Size(188, 22)
        Me.NewMultisellToolStripMenuItem.Text = "New Multisell"
        '
        'EditorToolStripMenuItem1
        '
        Me.EditorToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NpcToolStripMenuItem1, Me.MultisellToolStripMenuItem1})
        Me.EditorToolStripMenuItem1.Name = "EditorToolStripMenuItem1"
        Me.EditorToolStripMenuItem1.Size = New System.Drawing.Size(68, 20)
        Me.EditorToolStripMenuItem1.Text = "Editor"
        '
        'NpcToolStripMenuItem1
        '
        Me.NpcToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LoadSQLToolStripMenuItem, Me.LoadHtmlToolStripMenuItem})
        Me.NpcToolStripMenuItem1.Name = "NpcToolStripMenuItem1"
        Me.NpcToolStripMenuItem1.Size = New System.Drawing.Size(156, 22)
        Me.NpcToolStripMenuItem1.Text = "Npc"
        '
        'LoadSQLToolStripMenuItem
        '
        Me.LoadSQLToolStripMenuItem.Name = "LoadSQLToolStripMenuItem"
        Me.LoadSQLToolStripMenuItem.Size = New System.Drawing.Size(156, 22)
        Me.LoadSQLToolStripMenuItem.Text = "Load SQL"
        '
        'LoadHtmlToolStripMenuItem
        '
        Me.LoadHtmlToolStripMenuItem.Name = "LoadHtmlToolStripMenuItem"
        Me.LoadHtmlToolStripMenuItem.Size = New System.Drawing.Size(156, 22)
        Me.LoadHtmlToolStripMenuItem.Text = "Load Html"
        '
        'MultisellToolStripMenuItem1
        '
        Me.MultisellToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LoadMultisellToolStripMenuItem})
        Me.MultisellToolStripMenuItem1.Name = "MultisellToolStripMenuItem1"
        Me.MultisellToolStripMenuItem1.Size = New System.Drawing.Size(156, 22)
        Me.MultisellToolStripMenuItem1.Text = "Multisell"
        '
        'LoadMultisellToolStripMenuItem
        '
        Me.LoadMultisellToolStripMenuItem.Name = "LoadMultisellToolStripMenuItem"
        Me.LoadMultisellToolStripMenuItem.Size = New System.Drawing.Size(196, 22)
        Me.LoadMultisellToolStripMenuItem.Text = "Load Multisell"
        '
        'OptionsToolStripMenuItem
        '
        Me.OptionsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PreferencesToolStripMenuItem})
        Me.OptionsToolStripMenuItem.Name = "OptionsToolStripMenuItem"
        Me.OptionsToolStripMenuItem.Size = New System.Drawing.Size(76, 20)
        Me.OptionsToolStripMenuItem.Text = "Options"
        '
        'PreferencesToolStripMenuItem
        '
        Me.PreferencesToolStripMenuItem.Name = "PreferencesToolStripMenuItem"
        Me.PreferencesToolStripMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.PreferencesToolStripMenuItem.Text = "Preferences"
        '
        'ShellToolStripMenuItem
        '
        Me.ShellToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CommandLineToolStripMenuItem})
        Me.ShellToolStripMenuItem.Name = "ShellToolStripMenuItem"
        Me.ShellToolStripMenuItem.Size = New System.Drawing.Size(60, 20)
        Me.ShellToolStripMenuItem.Text = "Shell"
        '
        'CommandLineToolStripMenuItem
        '
        Me.CommandLineToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CommandLineToolStripMenuItem1})
        Me.CommandLineToolStripMenuItem.Name = "CommandLineToolStripMenuItem"
        Me.CommandLineToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.CommandLineToolStripMenuItem.Text = "L2J Studio"
        '
        'CommandLineToolStripMenuItem1
        '
        Me.CommandLineToolStripMenuItem1.Name = "CommandLineToolStripMenuItem1"
        Me.CommandLineToolStripMenuItem1.Size = New System.Drawing.Size(180, 22)
        Me.CommandLineToolStripMenuItem1.Text = "Command Line"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.InformationToolStripMenuItem})
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(60, 20)
        Me.AboutToolStripMenuItem.Text = "About"
        '
        'InformationToolStripMenuItem
        '
        Me.InformationToolStripMenuItem.Name = "InformationToolStripMenuItem"
        Me.InformationToolStripMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.InformationToolStripMenuItem.Text = "Information"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(12, 20)
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Enabled = False
        Me.Label2.Location = New System.Drawing.Point(355, 519)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(40, 16)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "2008"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Button1)
        Me.GroupBox1.Controls.Add(Me.Button2)
        Me.GroupBox1.Controls.Add(Me.Editor)
        Me.GroupBox1.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 27)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(756, 473)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Main Panel"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(6, 245)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(81, 23)
        Me.Button1.TabIndex = 5
        Me.Button1.Text = "Save"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(93, 245)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(100, 23)
        Me.Button2.TabIndex = 4
        Me.Button2.Text = "Save as..."
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Editor
        '
        Me.Editor.Location = New System.Drawing.Point(6, 21)
        Me.Editor.Multiline = True
        Me.Editor.Name = "Editor"
        Me.Editor.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.Editor.Size = New System.Drawing.Size(732, 218)
        Me.Editor.TabIndex = 2
        Me.Editor.Text = "Notebook , keep notes and be organised!"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.file)
        Me.GroupBox2.Controls.Add(Me.status)
        Me.GroupBox2.Controls.Add(Me.TextBox1)
        Me.GroupBox2.Location = New System.Drawing.Point(6, 355)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(744, 112)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Status:"
        '
        'file
        '
        Me.file.Location = New System.Drawing.Point(6, 84)
        Me.file.Name = "file"
        Me.file.ReadOnly = True
        Me.file.Size = New System.Drawing.Size(424, 22)
        Me.file.TabIndex = 5
        '
        'status
        '
        Me.status.Location = New System.Drawing.Point(6, 15)
        Me.status.Multiline = True
        Me.status.Name = "status"
        Me.status.ReadOnly = True
        Me.status.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.status.Size = New System.Drawing.Size(424, 63)
        Me.status.TabIndex = 1
        Me.status.Text = "L2J Studio Started"
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(436, 15)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox1.Size = New System.Drawing.Size(302, 91)
        Me.TextBox1.TabIndex = 0
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        '
        'NotifyIcon1
        '
        Me.NotifyIcon1.BalloonTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.NotifyIcon1.BalloonTipText = "L2JStudio minimized"
        Me.NotifyIcon1.BalloonTipTitle = "L2JStudio says:"
        Me.NotifyIcon1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.NotifyIcon1.Icon = CType(resources.GetObject("NotifyIcon1.Icon"), System.Drawing.Icon)
        Me.NotifyIcon1.Text = "L2JStudio"
        Me.NotifyIcon1.Visible = True
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RestoreToolStripMenuItem, Me.NewToolStripMenuItem, Me.EditToolStripMenuItem, Me.ExitToolStripMenuItem1})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(124, 92)
        '
        'RestoreToolStripMenuItem
        '
        Me.RestoreToolStripMenuItem.Name = "RestoreToolStripMenuItem"
        Me.RestoreToolStripMenuItem.Size = New System.Drawing.Size(123, 22)
        Me.RestoreToolStripMenuItem.Text = "Restore"
        '
        'NewToolStripMenuItem
        '
        Me.NewToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SQLToolStripMenuItem1, Me.HTMLToolStripMenuItem1, Me.XMLToolStripMenuItem})
        Me.NewToolStripMenuItem.Name = "NewToolStripMenuItem"
        Me.NewToolStripMenuItem.Size = New System.Drawing.Size(123, 22)
        Me.NewToolStripMenuItem.Text = "New"
        '
        'SQLToolStripMenuItem1
        '
        Me.SQLToolStripMenuItem1.Name = "SQLToolStripMenuItem1"
        Me.SQLToolStripMenuItem1.Size = New System.Drawing.Size(111, 22)
        Me.SQLToolStripMenuItem1.Text = "SQL"
        '
        'HTMLToolStripMenuItem1
        '
        Me.HTMLToolStripMenuItem1.Name = "HTMLToolStripMenuItem1"
        Me.HTMLToolStripMenuItem1.Size = New System.Drawing.Size(111, 22)
        Me.HTMLToolStripMenuItem1.Text = "HTML"
        '
        'XMLToolStripMenuItem
        '
        Me.XMLToolStripMenuItem.Name = "XMLToolStripMenuItem"
        Me.XMLToolStripMenuItem.Size = New System.Drawing.Size(111, 22)
        Me.XMLToolStripMenuItem.Text = "XML"
        '
        'EditToolStripMenuItem
        '
        Me.EditToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LoadSQLToolStripMenuItem1, Me.LoadHTMLToolStripMenuItem1, Me.LoadMultisellToolStripMenuItem1})
        Me.EditToolStripMenuItem.Name = "EditToolStripMenuItem"
        Me.EditToolStripMenuItem.Size = New System.Drawing.Size(123, 22)
        Me.EditToolStripMenuItem.Text = "Edit"
        '
        'LoadSQLToolStripMenuItem1
        '
        Me.LoadSQLToolStripMenuItem1.Name = "LoadSQLToolStripMenuItem1"
        Me.LoadSQLToolStripMenuItem1.Size = New System.Drawing.Size(148, 22)
        Me.LoadSQLToolStripMenuItem1.Text = "Load SQL"
        '
        'LoadHTMLToolStripMenuItem1
        '
        Me.LoadHTMLToolStripMenuItem1.Name = "LoadHTMLToolStripMenuItem1"
        Me.LoadHTMLToolStripMenuItem1.Size = New System.Drawing.Size(148, 22)
        Me.LoadHTMLToolStripMenuItem1.Text = "Load HTML"
        '
        'LoadMultisellToolStripMenuItem1
        '
        Me.LoadMultisellToolStripMenuItem1.Name = "LoadMultisellToolStripMenuItem1"
        Me.LoadMultisellToolStripMenuItem1.Size = New System.Drawing.Size(148, 22)
        Me.LoadMultisellToolStripMenuItem1.Text = "Load Multisell"
        '
        'ExitToolStripMenuItem1
        '
        Me.ExitToolStripMenuItem1.Name = "ExitToolStripMenuItem1"
        Me.ExitToolStripMenuItem1.Size = New System.Drawing.Size(123, 22)
        Me.ExitToolStripMenuItem1.Text = "Exit"
        '
        'Timer3
        '
        Me.Timer3.Enabled = True
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(780, 540)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.Text = "L2J Studio v1.1"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LogToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditorToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NPCToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SQLToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HtmlToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MultiSellToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NewMultisellToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditorToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NpcToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LoadSQLToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LoadHtmlToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MultisellToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LoadMultisellToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OptionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PreferencesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShellToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CommandLineToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NewHtmlToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CommandLineToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InformationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents StatusToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClearAllToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Status1ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Status2ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BothToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents status As System.Windows.Forms.TextBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Editor As System.Windows.Forms.TextBox
    Friend WithEvents file As System.Windows.Forms.TextBox
    Friend WithEvents NewSQLToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents NotesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LoadToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NotifyIcon1 As System.Windows.Forms.NotifyIcon
    Friend WithEvents Timer3 As System.Windows.Forms.Timer
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents RestoreToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SQLToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HTMLToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents XMLToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LoadSQLToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LoadHTMLToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LoadMultisellToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem

End Class
