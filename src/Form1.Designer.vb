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
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.aboutMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.OrderKyMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.UnlckMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.AddItemToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RemoveSelectedToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.EdtSelectedToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FindToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FnToolStripMenuItem = New System.Windows.Forms.ToolStripTextBox()
        Me.RemoveSelectedDescToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PreviewMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.IEshllMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FirefoxViewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PlayToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PlayAllToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PlyAlComboBox = New System.Windows.Forms.ToolStripComboBox()
        Me.ReplayToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.rplyCombobox = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.FrstMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FllToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SectionMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.theYBox = New System.Windows.Forms.TextBox()
        Me.theXBox = New System.Windows.Forms.TextBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.posTimer = New System.Windows.Forms.Timer(Me.components)
        Me.txtTime = New System.Windows.Forms.TextBox()
        Me.positnTextBox = New System.Windows.Forms.TextBox()
        Me.linksListBox = New System.Windows.Forms.ListBox()
        Me.linksContextMenuStrip = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.AddLiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CopyMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EdtLinkToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PreviewToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.RemToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.descListBox = New System.Windows.Forms.ListBox()
        Me.descripContextMenuStrip = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.adlnkmouseMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.edtdescmouseMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.IEViewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PlaymouseMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RemovemouseMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.scrnTimer = New System.Windows.Forms.Timer(Me.components)
        Me.scrnTxt = New System.Windows.Forms.TextBox()
        Me.yStrtTextBox = New System.Windows.Forms.TextBox()
        Me.xStrtTextBox = New System.Windows.Forms.TextBox()
        Me.loadTimer = New System.Windows.Forms.Timer(Me.components)
        Me.loadTxt = New System.Windows.Forms.TextBox()
        Me.dlyTextBox = New System.Windows.Forms.TextBox()
        Me.mvdCheckBox = New System.Windows.Forms.CheckBox()
        Me.secsListBox = New System.Windows.Forms.ListBox()
        Me.ContextMenuStrip3 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.edtsecsMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.cntListBox = New System.Windows.Forms.ListBox()
        Me.paidBox = New System.Windows.Forms.CheckBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.dechrsListBox = New System.Windows.Forms.ListBox()
        Me.timContextMenuStrip = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.edttimMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.hoursTextBox = New System.Windows.Forms.TextBox()
        Me.minstextbox = New System.Windows.Forms.TextBox()
        Me.secsTextBox = New System.Windows.Forms.TextBox()
        Me.minitButton = New System.Windows.Forms.Button()
        Me.hrsminsecsListBox = New System.Windows.Forms.ListBox()
        Me.hrminsecContextMenuStrip = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.hrsButton = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.List1 = New System.Windows.Forms.ListBox()
        Me.List2 = New System.Windows.Forms.ListBox()
        Me.List3 = New System.Windows.Forms.ListBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.replayCheckBox = New System.Windows.Forms.CheckBox()
        Me.plyallCheckBox = New System.Windows.Forms.CheckBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.cntfoxTextBox = New System.Windows.Forms.TextBox()
        Me.cntidsTextBox = New System.Windows.Forms.TextBox()
        Me.ListBox2 = New System.Windows.Forms.ListBox()
        Me.ListBox3 = New System.Windows.Forms.ListBox()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.repeatTimer = New System.Windows.Forms.Timer(Me.components)
        Me.repeatTxt = New System.Windows.Forms.TextBox()
        Me.hwndTextBox = New System.Windows.Forms.TextBox()
        Me.ipaddrssTextBox = New System.Windows.Forms.TextBox()
        Me.localregval = New System.Windows.Forms.TextBox()
        Me.dattdyTextBox = New System.Windows.Forms.TextBox()
        Me.datusedTextBox = New System.Windows.Forms.TextBox()
        Me.WebDateBrowser = New System.Windows.Forms.WebBrowser()
        Me.wnvrsn = New System.Windows.Forms.TextBox()
        Me.MenuStrip1.SuspendLayout()
        Me.linksContextMenuStrip.SuspendLayout()
        Me.descripContextMenuStrip.SuspendLayout()
        Me.ContextMenuStrip3.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.timContextMenuStrip.SuspendLayout()
        Me.hrminsecContextMenuStrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem4, Me.ToolStripMenuItem2, Me.ToolStripMenuItem3, Me.PreviewMenu, Me.ToolStripMenuItem5})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1218, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.aboutMenuItem1, Me.HelpMenuItem1, Me.OrderKyMenuItem1, Me.UnlckMenuItem1, Me.ExitToolStripMenuItem})
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(43, 20)
        Me.ToolStripMenuItem4.Text = "Start"
        '
        'aboutMenuItem1
        '
        Me.aboutMenuItem1.Name = "aboutMenuItem1"
        Me.aboutMenuItem1.Size = New System.Drawing.Size(126, 22)
        Me.aboutMenuItem1.Text = "About"
        '
        'HelpMenuItem1
        '
        Me.HelpMenuItem1.Name = "HelpMenuItem1"
        Me.HelpMenuItem1.Size = New System.Drawing.Size(126, 22)
        Me.HelpMenuItem1.Text = "Help"
        '
        'OrderKyMenuItem1
        '
        Me.OrderKyMenuItem1.Name = "OrderKyMenuItem1"
        Me.OrderKyMenuItem1.Size = New System.Drawing.Size(126, 22)
        Me.OrderKyMenuItem1.Text = "Order Key"
        '
        'UnlckMenuItem1
        '
        Me.UnlckMenuItem1.Name = "UnlckMenuItem1"
        Me.UnlckMenuItem1.Size = New System.Drawing.Size(126, 22)
        Me.UnlckMenuItem1.Text = "Unlock"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(126, 22)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddItemToolStripMenuItem, Me.RemoveSelectedToolStripMenuItem})
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(67, 20)
        Me.ToolStripMenuItem2.Text = "Links List"
        '
        'AddItemToolStripMenuItem
        '
        Me.AddItemToolStripMenuItem.Name = "AddItemToolStripMenuItem"
        Me.AddItemToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys)
        Me.AddItemToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.AddItemToolStripMenuItem.Text = "Add Link"
        '
        'RemoveSelectedToolStripMenuItem
        '
        Me.RemoveSelectedToolStripMenuItem.Name = "RemoveSelectedToolStripMenuItem"
        Me.RemoveSelectedToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.RemoveSelectedToolStripMenuItem.Text = "Remove Selected"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EdtSelectedToolStripMenuItem, Me.FindToolStripMenuItem, Me.RemoveSelectedDescToolStripMenuItem})
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(100, 20)
        Me.ToolStripMenuItem3.Text = "Description List"
        '
        'EdtSelectedToolStripMenuItem
        '
        Me.EdtSelectedToolStripMenuItem.Name = "EdtSelectedToolStripMenuItem"
        Me.EdtSelectedToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.EdtSelectedToolStripMenuItem.Text = "Edit Selected"
        '
        'FindToolStripMenuItem
        '
        Me.FindToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FnToolStripMenuItem})
        Me.FindToolStripMenuItem.Name = "FindToolStripMenuItem"
        Me.FindToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.FindToolStripMenuItem.Text = "Find In List  >>"
        '
        'FnToolStripMenuItem
        '
        Me.FnToolStripMenuItem.Name = "FnToolStripMenuItem"
        Me.FnToolStripMenuItem.Size = New System.Drawing.Size(152, 23)
        '
        'RemoveSelectedDescToolStripMenuItem
        '
        Me.RemoveSelectedDescToolStripMenuItem.Name = "RemoveSelectedDescToolStripMenuItem"
        Me.RemoveSelectedDescToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.RemoveSelectedDescToolStripMenuItem.Text = "Remove Selected"
        '
        'PreviewMenu
        '
        Me.PreviewMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.IEshllMenuItem, Me.FirefoxViewToolStripMenuItem, Me.PlayToolStripMenuItem, Me.PlayAllToolStripMenuItem, Me.ReplayToolStripMenuItem})
        Me.PreviewMenu.Name = "PreviewMenu"
        Me.PreviewMenu.Size = New System.Drawing.Size(41, 20)
        Me.PreviewMenu.Text = "Play"
        '
        'IEshllMenuItem
        '
        Me.IEshllMenuItem.Name = "IEshllMenuItem"
        Me.IEshllMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.IEshllMenuItem.Text = "Explorer View"
        '
        'FirefoxViewToolStripMenuItem
        '
        Me.FirefoxViewToolStripMenuItem.Name = "FirefoxViewToolStripMenuItem"
        Me.FirefoxViewToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.FirefoxViewToolStripMenuItem.Text = "Firefox View"
        '
        'PlayToolStripMenuItem
        '
        Me.PlayToolStripMenuItem.Name = "PlayToolStripMenuItem"
        Me.PlayToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.PlayToolStripMenuItem.Text = "Play"
        '
        'PlayAllToolStripMenuItem
        '
        Me.PlayAllToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PlyAlComboBox})
        Me.PlayAllToolStripMenuItem.Name = "PlayAllToolStripMenuItem"
        Me.PlayAllToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.PlayAllToolStripMenuItem.Text = "Play All"
        '
        'PlyAlComboBox
        '
        Me.PlyAlComboBox.Items.AddRange(New Object() {"Off", "On"})
        Me.PlyAlComboBox.Name = "PlyAlComboBox"
        Me.PlyAlComboBox.Size = New System.Drawing.Size(152, 23)
        Me.PlyAlComboBox.Text = "Select"
        '
        'ReplayToolStripMenuItem
        '
        Me.ReplayToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.rplyCombobox})
        Me.ReplayToolStripMenuItem.Name = "ReplayToolStripMenuItem"
        Me.ReplayToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.ReplayToolStripMenuItem.Text = "Replay"
        '
        'rplyCombobox
        '
        Me.rplyCombobox.Items.AddRange(New Object() {"Off", "On"})
        Me.rplyCombobox.Name = "rplyCombobox"
        Me.rplyCombobox.Size = New System.Drawing.Size(152, 23)
        Me.rplyCombobox.Text = "Select"
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FrstMenuItem, Me.FllToolStripMenuItem, Me.SectionMenuItem})
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(47, 20)
        Me.ToolStripMenuItem5.Text = " View"
        '
        'FrstMenuItem
        '
        Me.FrstMenuItem.Name = "FrstMenuItem"
        Me.FrstMenuItem.Size = New System.Drawing.Size(113, 22)
        Me.FrstMenuItem.Text = "First"
        '
        'FllToolStripMenuItem
        '
        Me.FllToolStripMenuItem.Name = "FllToolStripMenuItem"
        Me.FllToolStripMenuItem.Size = New System.Drawing.Size(113, 22)
        Me.FllToolStripMenuItem.Text = "Full"
        '
        'SectionMenuItem
        '
        Me.SectionMenuItem.Name = "SectionMenuItem"
        Me.SectionMenuItem.Size = New System.Drawing.Size(113, 22)
        Me.SectionMenuItem.Text = "Section"
        '
        'theYBox
        '
        Me.theYBox.Location = New System.Drawing.Point(1334, 109)
        Me.theYBox.Name = "theYBox"
        Me.theYBox.Size = New System.Drawing.Size(35, 20)
        Me.theYBox.TabIndex = 10
        Me.theYBox.Visible = False
        '
        'theXBox
        '
        Me.theXBox.Location = New System.Drawing.Point(1335, 178)
        Me.theXBox.Name = "theXBox"
        Me.theXBox.Size = New System.Drawing.Size(40, 20)
        Me.theXBox.TabIndex = 9
        Me.theXBox.Visible = False
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 1000
        '
        'posTimer
        '
        Me.posTimer.Enabled = True
        Me.posTimer.Interval = 600
        '
        'txtTime
        '
        Me.txtTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.txtTime.Location = New System.Drawing.Point(807, 1)
        Me.txtTime.Name = "txtTime"
        Me.txtTime.Size = New System.Drawing.Size(52, 20)
        Me.txtTime.TabIndex = 86
        Me.txtTime.Text = "0"
        Me.txtTime.Visible = False
        '
        'positnTextBox
        '
        Me.positnTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.positnTextBox.Location = New System.Drawing.Point(1316, 370)
        Me.positnTextBox.Name = "positnTextBox"
        Me.positnTextBox.Size = New System.Drawing.Size(53, 20)
        Me.positnTextBox.TabIndex = 87
        Me.positnTextBox.Text = "0"
        Me.positnTextBox.Visible = False
        '
        'linksListBox
        '
        Me.linksListBox.BackColor = System.Drawing.Color.DarkGreen
        Me.linksListBox.ContextMenuStrip = Me.linksContextMenuStrip
        Me.linksListBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.linksListBox.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.linksListBox.FormattingEnabled = True
        Me.linksListBox.Location = New System.Drawing.Point(114, 346)
        Me.linksListBox.Name = "linksListBox"
        Me.linksListBox.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.linksListBox.ScrollAlwaysVisible = True
        Me.linksListBox.Size = New System.Drawing.Size(168, 225)
        Me.linksListBox.TabIndex = 88
        '
        'linksContextMenuStrip
        '
        Me.linksContextMenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddLiToolStripMenuItem, Me.CopyMenuItem, Me.EdtLinkToolStripMenuItem, Me.PreviewToolStripMenuItem1, Me.RemToolStripMenuItem})
        Me.linksContextMenuStrip.Name = "ContextMenuStrip1"
        Me.linksContextMenuStrip.Size = New System.Drawing.Size(165, 114)
        '
        'AddLiToolStripMenuItem
        '
        Me.AddLiToolStripMenuItem.Name = "AddLiToolStripMenuItem"
        Me.AddLiToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.AddLiToolStripMenuItem.Text = "Add Link"
        '
        'CopyMenuItem
        '
        Me.CopyMenuItem.Name = "CopyMenuItem"
        Me.CopyMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.CopyMenuItem.Text = "Copy"
        '
        'EdtLinkToolStripMenuItem
        '
        Me.EdtLinkToolStripMenuItem.Name = "EdtLinkToolStripMenuItem"
        Me.EdtLinkToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.EdtLinkToolStripMenuItem.Text = "Edit"
        '
        'PreviewToolStripMenuItem1
        '
        Me.PreviewToolStripMenuItem1.Name = "PreviewToolStripMenuItem1"
        Me.PreviewToolStripMenuItem1.Size = New System.Drawing.Size(164, 22)
        Me.PreviewToolStripMenuItem1.Text = "Play"
        '
        'RemToolStripMenuItem
        '
        Me.RemToolStripMenuItem.Name = "RemToolStripMenuItem"
        Me.RemToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.RemToolStripMenuItem.Text = "Remove Selected"
        '
        'descListBox
        '
        Me.descListBox.BackColor = System.Drawing.Color.DarkGreen
        Me.descListBox.ContextMenuStrip = Me.descripContextMenuStrip
        Me.descListBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.descListBox.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.descListBox.FormattingEnabled = True
        Me.descListBox.Location = New System.Drawing.Point(281, 346)
        Me.descListBox.Name = "descListBox"
        Me.descListBox.ScrollAlwaysVisible = True
        Me.descListBox.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.descListBox.Size = New System.Drawing.Size(534, 225)
        Me.descListBox.TabIndex = 89
        '
        'descripContextMenuStrip
        '
        Me.descripContextMenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.adlnkmouseMenu, Me.edtdescmouseMenu, Me.IEViewToolStripMenuItem, Me.PlaymouseMenuItem, Me.RemovemouseMenuItem})
        Me.descripContextMenuStrip.Name = "ContextMenuStrip1"
        Me.descripContextMenuStrip.Size = New System.Drawing.Size(165, 114)
        '
        'adlnkmouseMenu
        '
        Me.adlnkmouseMenu.Name = "adlnkmouseMenu"
        Me.adlnkmouseMenu.Size = New System.Drawing.Size(164, 22)
        Me.adlnkmouseMenu.Text = "Add Link"
        '
        'edtdescmouseMenu
        '
        Me.edtdescmouseMenu.Name = "edtdescmouseMenu"
        Me.edtdescmouseMenu.Size = New System.Drawing.Size(164, 22)
        Me.edtdescmouseMenu.Text = "Edit"
        '
        'IEViewToolStripMenuItem
        '
        Me.IEViewToolStripMenuItem.Name = "IEViewToolStripMenuItem"
        Me.IEViewToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.IEViewToolStripMenuItem.Text = "Explorer View"
        '
        'PlaymouseMenuItem
        '
        Me.PlaymouseMenuItem.Name = "PlaymouseMenuItem"
        Me.PlaymouseMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.PlaymouseMenuItem.Text = "Play"
        '
        'RemovemouseMenuItem
        '
        Me.RemovemouseMenuItem.Name = "RemovemouseMenuItem"
        Me.RemovemouseMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.RemovemouseMenuItem.Text = "Remove Selected"
        '
        'scrnTimer
        '
        Me.scrnTimer.Interval = 1000
        '
        'scrnTxt
        '
        Me.scrnTxt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.scrnTxt.Location = New System.Drawing.Point(1324, 451)
        Me.scrnTxt.Name = "scrnTxt"
        Me.scrnTxt.Size = New System.Drawing.Size(45, 20)
        Me.scrnTxt.TabIndex = 90
        Me.scrnTxt.Text = "0"
        Me.scrnTxt.Visible = False
        '
        'yStrtTextBox
        '
        Me.yStrtTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.yStrtTextBox.Location = New System.Drawing.Point(1333, 220)
        Me.yStrtTextBox.Name = "yStrtTextBox"
        Me.yStrtTextBox.Size = New System.Drawing.Size(42, 20)
        Me.yStrtTextBox.TabIndex = 91
        Me.yStrtTextBox.Text = "0"
        Me.yStrtTextBox.Visible = False
        '
        'xStrtTextBox
        '
        Me.xStrtTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.xStrtTextBox.Location = New System.Drawing.Point(1339, 318)
        Me.xStrtTextBox.Name = "xStrtTextBox"
        Me.xStrtTextBox.Size = New System.Drawing.Size(36, 20)
        Me.xStrtTextBox.TabIndex = 92
        Me.xStrtTextBox.Text = "0"
        Me.xStrtTextBox.Visible = False
        '
        'loadTimer
        '
        Me.loadTimer.Enabled = True
        Me.loadTimer.Interval = 1000
        '
        'loadTxt
        '
        Me.loadTxt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.loadTxt.Location = New System.Drawing.Point(925, 0)
        Me.loadTxt.Name = "loadTxt"
        Me.loadTxt.Size = New System.Drawing.Size(25, 20)
        Me.loadTxt.TabIndex = 93
        Me.loadTxt.Text = "0"
        Me.loadTxt.Visible = False
        '
        'dlyTextBox
        '
        Me.dlyTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.dlyTextBox.Location = New System.Drawing.Point(634, 0)
        Me.dlyTextBox.Name = "dlyTextBox"
        Me.dlyTextBox.Size = New System.Drawing.Size(25, 20)
        Me.dlyTextBox.TabIndex = 94
        Me.dlyTextBox.Text = "0"
        Me.dlyTextBox.Visible = False
        '
        'mvdCheckBox
        '
        Me.mvdCheckBox.AutoSize = True
        Me.mvdCheckBox.Location = New System.Drawing.Point(1323, 497)
        Me.mvdCheckBox.Name = "mvdCheckBox"
        Me.mvdCheckBox.Size = New System.Drawing.Size(95, 17)
        Me.mvdCheckBox.TabIndex = 95
        Me.mvdCheckBox.Text = "mvdCheckBox"
        Me.mvdCheckBox.UseVisualStyleBackColor = True
        Me.mvdCheckBox.Visible = False
        '
        'secsListBox
        '
        Me.secsListBox.BackColor = System.Drawing.Color.DarkGreen
        Me.secsListBox.ContextMenuStrip = Me.ContextMenuStrip3
        Me.secsListBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.secsListBox.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.secsListBox.FormattingEnabled = True
        Me.secsListBox.Location = New System.Drawing.Point(1078, 346)
        Me.secsListBox.Name = "secsListBox"
        Me.secsListBox.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.secsListBox.ScrollAlwaysVisible = True
        Me.secsListBox.Size = New System.Drawing.Size(120, 225)
        Me.secsListBox.TabIndex = 96
        '
        'ContextMenuStrip3
        '
        Me.ContextMenuStrip3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.edtsecsMenuItem})
        Me.ContextMenuStrip3.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip3.Size = New System.Drawing.Size(95, 26)
        '
        'edtsecsMenuItem
        '
        Me.edtsecsMenuItem.Name = "edtsecsMenuItem"
        Me.edtsecsMenuItem.Size = New System.Drawing.Size(94, 22)
        Me.edtsecsMenuItem.Text = "Edit"
        '
        'cntListBox
        '
        Me.cntListBox.BackColor = System.Drawing.Color.DarkGreen
        Me.cntListBox.ContextMenuStrip = Me.linksContextMenuStrip
        Me.cntListBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cntListBox.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.cntListBox.FormattingEnabled = True
        Me.cntListBox.Location = New System.Drawing.Point(77, 346)
        Me.cntListBox.Name = "cntListBox"
        Me.cntListBox.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.cntListBox.ScrollAlwaysVisible = True
        Me.cntListBox.Size = New System.Drawing.Size(40, 225)
        Me.cntListBox.TabIndex = 97
        '
        'paidBox
        '
        Me.paidBox.AutoSize = True
        Me.paidBox.Enabled = False
        Me.paidBox.Location = New System.Drawing.Point(412, 2)
        Me.paidBox.Name = "paidBox"
        Me.paidBox.Size = New System.Drawing.Size(64, 17)
        Me.paidBox.TabIndex = 98
        Me.paidBox.Text = "paidBox"
        Me.paidBox.UseVisualStyleBackColor = True
        Me.paidBox.Visible = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.DarkGreen
        Me.Panel1.Controls.Add(Me.ListBox1)
        Me.Panel1.Location = New System.Drawing.Point(156, 356)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(314, 375)
        Me.Panel1.TabIndex = 99
        Me.Panel1.Visible = False
        '
        'ListBox1
        '
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.Location = New System.Drawing.Point(99, 216)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(355, 368)
        Me.ListBox1.TabIndex = 121
        Me.ListBox1.Visible = False
        '
        'dechrsListBox
        '
        Me.dechrsListBox.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.dechrsListBox.BackColor = System.Drawing.Color.DarkGreen
        Me.dechrsListBox.ContextMenuStrip = Me.timContextMenuStrip
        Me.dechrsListBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dechrsListBox.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.dechrsListBox.FormattingEnabled = True
        Me.dechrsListBox.Location = New System.Drawing.Point(959, 346)
        Me.dechrsListBox.Name = "dechrsListBox"
        Me.dechrsListBox.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.dechrsListBox.ScrollAlwaysVisible = True
        Me.dechrsListBox.Size = New System.Drawing.Size(120, 225)
        Me.dechrsListBox.TabIndex = 100
        '
        'timContextMenuStrip
        '
        Me.timContextMenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.edttimMenuItem})
        Me.timContextMenuStrip.Name = "ContextMenuStrip1"
        Me.timContextMenuStrip.Size = New System.Drawing.Size(95, 26)
        '
        'edttimMenuItem
        '
        Me.edttimMenuItem.Name = "edttimMenuItem"
        Me.edttimMenuItem.Size = New System.Drawing.Size(94, 22)
        Me.edttimMenuItem.Text = "Edit"
        '
        'hoursTextBox
        '
        Me.hoursTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.hoursTextBox.Location = New System.Drawing.Point(956, 1)
        Me.hoursTextBox.Name = "hoursTextBox"
        Me.hoursTextBox.Size = New System.Drawing.Size(45, 20)
        Me.hoursTextBox.TabIndex = 101
        Me.hoursTextBox.Text = "0"
        Me.hoursTextBox.Visible = False
        '
        'minstextbox
        '
        Me.minstextbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.minstextbox.Location = New System.Drawing.Point(1088, 1)
        Me.minstextbox.Name = "minstextbox"
        Me.minstextbox.Size = New System.Drawing.Size(49, 20)
        Me.minstextbox.TabIndex = 102
        Me.minstextbox.Text = "0"
        Me.minstextbox.Visible = False
        '
        'secsTextBox
        '
        Me.secsTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.secsTextBox.Location = New System.Drawing.Point(807, 633)
        Me.secsTextBox.Name = "secsTextBox"
        Me.secsTextBox.Size = New System.Drawing.Size(52, 20)
        Me.secsTextBox.TabIndex = 103
        Me.secsTextBox.Text = "0"
        Me.secsTextBox.Visible = False
        '
        'minitButton
        '
        Me.minitButton.Location = New System.Drawing.Point(498, 15)
        Me.minitButton.Name = "minitButton"
        Me.minitButton.Size = New System.Drawing.Size(1, 1)
        Me.minitButton.TabIndex = 104
        Me.minitButton.Text = "minitButton"
        Me.minitButton.UseVisualStyleBackColor = True
        '
        'hrsminsecsListBox
        '
        Me.hrsminsecsListBox.BackColor = System.Drawing.Color.DarkGreen
        Me.hrsminsecsListBox.ContextMenuStrip = Me.hrminsecContextMenuStrip
        Me.hrsminsecsListBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hrsminsecsListBox.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.hrsminsecsListBox.FormattingEnabled = True
        Me.hrsminsecsListBox.Location = New System.Drawing.Point(815, 346)
        Me.hrsminsecsListBox.Name = "hrsminsecsListBox"
        Me.hrsminsecsListBox.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.hrsminsecsListBox.ScrollAlwaysVisible = True
        Me.hrsminsecsListBox.Size = New System.Drawing.Size(144, 225)
        Me.hrsminsecsListBox.TabIndex = 105
        '
        'hrminsecContextMenuStrip
        '
        Me.hrminsecContextMenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem6})
        Me.hrminsecContextMenuStrip.Name = "ContextMenuStrip1"
        Me.hrminsecContextMenuStrip.Size = New System.Drawing.Size(95, 26)
        '
        'ToolStripMenuItem6
        '
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        Me.ToolStripMenuItem6.Size = New System.Drawing.Size(94, 22)
        Me.ToolStripMenuItem6.Text = "Edit"
        '
        'hrsButton
        '
        Me.hrsButton.Location = New System.Drawing.Point(1, 1)
        Me.hrsButton.Name = "hrsButton"
        Me.hrsButton.Size = New System.Drawing.Size(1, 1)
        Me.hrsButton.TabIndex = 107
        Me.hrsButton.Text = "hrsButton"
        Me.hrsButton.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(412, 67)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(76, 35)
        Me.Button1.TabIndex = 113
        Me.Button1.Text = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        Me.Button1.Visible = False
        '
        'List1
        '
        Me.List1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.List1.FormattingEnabled = True
        Me.List1.ItemHeight = 16
        Me.List1.Items.AddRange(New Object() {"1", "2", "3", "4", "5"})
        Me.List1.Location = New System.Drawing.Point(239, 206)
        Me.List1.Name = "List1"
        Me.List1.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.List1.Size = New System.Drawing.Size(214, 308)
        Me.List1.TabIndex = 114
        Me.List1.Visible = False
        '
        'List2
        '
        Me.List2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.List2.FormattingEnabled = True
        Me.List2.ItemHeight = 16
        Me.List2.Location = New System.Drawing.Point(476, 206)
        Me.List2.Name = "List2"
        Me.List2.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.List2.Size = New System.Drawing.Size(214, 308)
        Me.List2.TabIndex = 115
        Me.List2.Visible = False
        '
        'List3
        '
        Me.List3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.List3.FormattingEnabled = True
        Me.List3.ItemHeight = 16
        Me.List3.Location = New System.Drawing.Point(696, 206)
        Me.List3.Name = "List3"
        Me.List3.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.List3.Size = New System.Drawing.Size(214, 308)
        Me.List3.TabIndex = 116
        Me.List3.Visible = False
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(752, 50)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(76, 35)
        Me.Button2.TabIndex = 117
        Me.Button2.Text = "Button2"
        Me.Button2.UseVisualStyleBackColor = True
        Me.Button2.Visible = False
        '
        'replayCheckBox
        '
        Me.replayCheckBox.AutoSize = True
        Me.replayCheckBox.Location = New System.Drawing.Point(525, 7)
        Me.replayCheckBox.Name = "replayCheckBox"
        Me.replayCheckBox.Size = New System.Drawing.Size(59, 17)
        Me.replayCheckBox.TabIndex = 118
        Me.replayCheckBox.Text = "Replay"
        Me.replayCheckBox.UseVisualStyleBackColor = True
        Me.replayCheckBox.Visible = False
        '
        'plyallCheckBox
        '
        Me.plyallCheckBox.AutoSize = True
        Me.plyallCheckBox.Location = New System.Drawing.Point(740, 8)
        Me.plyallCheckBox.Name = "plyallCheckBox"
        Me.plyallCheckBox.Size = New System.Drawing.Size(60, 17)
        Me.plyallCheckBox.TabIndex = 119
        Me.plyallCheckBox.Text = "Play All"
        Me.plyallCheckBox.UseVisualStyleBackColor = True
        Me.plyallCheckBox.Visible = False
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(549, 151)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(76, 35)
        Me.Button3.TabIndex = 120
        Me.Button3.Text = "Button3"
        Me.Button3.UseVisualStyleBackColor = True
        Me.Button3.Visible = False
        '
        'cntfoxTextBox
        '
        Me.cntfoxTextBox.Location = New System.Drawing.Point(696, 681)
        Me.cntfoxTextBox.Name = "cntfoxTextBox"
        Me.cntfoxTextBox.Size = New System.Drawing.Size(36, 20)
        Me.cntfoxTextBox.TabIndex = 122
        Me.cntfoxTextBox.Visible = False
        '
        'cntidsTextBox
        '
        Me.cntidsTextBox.Location = New System.Drawing.Point(564, 568)
        Me.cntidsTextBox.Name = "cntidsTextBox"
        Me.cntidsTextBox.Size = New System.Drawing.Size(36, 20)
        Me.cntidsTextBox.TabIndex = 123
        Me.cntidsTextBox.Visible = False
        '
        'ListBox2
        '
        Me.ListBox2.FormattingEnabled = True
        Me.ListBox2.Location = New System.Drawing.Point(112, 206)
        Me.ListBox2.Name = "ListBox2"
        Me.ListBox2.ScrollAlwaysVisible = True
        Me.ListBox2.Size = New System.Drawing.Size(355, 368)
        Me.ListBox2.TabIndex = 124
        Me.ListBox2.Visible = False
        '
        'ListBox3
        '
        Me.ListBox3.FormattingEnabled = True
        Me.ListBox3.Location = New System.Drawing.Point(847, 220)
        Me.ListBox3.Name = "ListBox3"
        Me.ListBox3.ScrollAlwaysVisible = True
        Me.ListBox3.Size = New System.Drawing.Size(355, 368)
        Me.ListBox3.TabIndex = 125
        Me.ListBox3.Visible = False
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(573, 67)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(76, 35)
        Me.Button4.TabIndex = 126
        Me.Button4.Text = "Button4"
        Me.Button4.UseVisualStyleBackColor = True
        Me.Button4.Visible = False
        '
        'repeatTimer
        '
        Me.repeatTimer.Interval = 1000
        '
        'repeatTxt
        '
        Me.repeatTxt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.repeatTxt.Location = New System.Drawing.Point(1228, 4)
        Me.repeatTxt.Name = "repeatTxt"
        Me.repeatTxt.Size = New System.Drawing.Size(45, 20)
        Me.repeatTxt.TabIndex = 127
        Me.repeatTxt.Text = "0"
        Me.repeatTxt.Visible = False
        '
        'hwndTextBox
        '
        Me.hwndTextBox.Location = New System.Drawing.Point(740, 590)
        Me.hwndTextBox.Name = "hwndTextBox"
        Me.hwndTextBox.Size = New System.Drawing.Size(36, 20)
        Me.hwndTextBox.TabIndex = 128
        Me.hwndTextBox.Visible = False
        '
        'ipaddrssTextBox
        '
        Me.ipaddrssTextBox.Location = New System.Drawing.Point(549, 546)
        Me.ipaddrssTextBox.Name = "ipaddrssTextBox"
        Me.ipaddrssTextBox.Size = New System.Drawing.Size(192, 20)
        Me.ipaddrssTextBox.TabIndex = 157
        Me.ipaddrssTextBox.Visible = False
        '
        'localregval
        '
        Me.localregval.Location = New System.Drawing.Point(594, 633)
        Me.localregval.Name = "localregval"
        Me.localregval.Size = New System.Drawing.Size(85, 20)
        Me.localregval.TabIndex = 158
        Me.localregval.Visible = False
        '
        'dattdyTextBox
        '
        Me.dattdyTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.dattdyTextBox.Location = New System.Drawing.Point(653, 130)
        Me.dattdyTextBox.Name = "dattdyTextBox"
        Me.dattdyTextBox.Size = New System.Drawing.Size(123, 20)
        Me.dattdyTextBox.TabIndex = 159
        Me.dattdyTextBox.Visible = False
        '
        'datusedTextBox
        '
        Me.datusedTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.datusedTextBox.Location = New System.Drawing.Point(653, 159)
        Me.datusedTextBox.Name = "datusedTextBox"
        Me.datusedTextBox.Size = New System.Drawing.Size(123, 20)
        Me.datusedTextBox.TabIndex = 160
        Me.datusedTextBox.Visible = False
        '
        'WebDateBrowser
        '
        Me.WebDateBrowser.IsWebBrowserContextMenuEnabled = False
        Me.WebDateBrowser.Location = New System.Drawing.Point(601, 328)
        Me.WebDateBrowser.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebDateBrowser.Name = "WebDateBrowser"
        Me.WebDateBrowser.Size = New System.Drawing.Size(184, 73)
        Me.WebDateBrowser.TabIndex = 164
        Me.WebDateBrowser.TabStop = False
        Me.WebDateBrowser.Url = New System.Uri("http://www.vendor.example/dateonly.html", System.UriKind.Absolute)
        Me.WebDateBrowser.Visible = False
        Me.WebDateBrowser.WebBrowserShortcutsEnabled = False
        '
        'wnvrsn
        '
        Me.wnvrsn.Location = New System.Drawing.Point(58, 75)
        Me.wnvrsn.Name = "wnvrsn"
        Me.wnvrsn.Size = New System.Drawing.Size(32, 20)
        Me.wnvrsn.TabIndex = 175
        Me.wnvrsn.Visible = False
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.OrangeRed
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ClientSize = New System.Drawing.Size(1218, 729)
        Me.Controls.Add(Me.wnvrsn)
        Me.Controls.Add(Me.datusedTextBox)
        Me.Controls.Add(Me.dattdyTextBox)
        Me.Controls.Add(Me.localregval)
        Me.Controls.Add(Me.ipaddrssTextBox)
        Me.Controls.Add(Me.hwndTextBox)
        Me.Controls.Add(Me.repeatTxt)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.cntidsTextBox)
        Me.Controls.Add(Me.cntfoxTextBox)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.plyallCheckBox)
        Me.Controls.Add(Me.replayCheckBox)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.secsTextBox)
        Me.Controls.Add(Me.minstextbox)
        Me.Controls.Add(Me.hoursTextBox)
        Me.Controls.Add(Me.dechrsListBox)
        Me.Controls.Add(Me.linksListBox)
        Me.Controls.Add(Me.hrsminsecsListBox)
        Me.Controls.Add(Me.cntListBox)
        Me.Controls.Add(Me.secsListBox)
        Me.Controls.Add(Me.hrsButton)
        Me.Controls.Add(Me.loadTxt)
        Me.Controls.Add(Me.mvdCheckBox)
        Me.Controls.Add(Me.paidBox)
        Me.Controls.Add(Me.xStrtTextBox)
        Me.Controls.Add(Me.dlyTextBox)
        Me.Controls.Add(Me.minitButton)
        Me.Controls.Add(Me.yStrtTextBox)
        Me.Controls.Add(Me.scrnTxt)
        Me.Controls.Add(Me.theYBox)
        Me.Controls.Add(Me.theXBox)
        Me.Controls.Add(Me.positnTextBox)
        Me.Controls.Add(Me.txtTime)
        Me.Controls.Add(Me.descListBox)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.ListBox2)
        Me.Controls.Add(Me.List1)
        Me.Controls.Add(Me.List2)
        Me.Controls.Add(Me.WebDateBrowser)
        Me.Controls.Add(Me.List3)
        Me.Controls.Add(Me.ListBox3)
        Me.Controls.Add(Me.Panel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = " "
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.linksContextMenuStrip.ResumeLayout(False)
        Me.descripContextMenuStrip.ResumeLayout(False)
        Me.ContextMenuStrip3.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.timContextMenuStrip.ResumeLayout(False)
        Me.hrminsecContextMenuStrip.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
