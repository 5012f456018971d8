<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmConfigurationSelector
	Inherits System.Windows.Forms.Form

	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> _
	Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub

	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer

	Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents imgToolBarExitIcons As System.Windows.Forms.ImageList
    Public WithEvents _tbExecute_Button1 As System.Windows.Forms.ToolStripButton
    Public WithEvents tbExecute As System.Windows.Forms.ToolStrip
    Public WithEvents _tbRefresh_Button1 As System.Windows.Forms.ToolStripButton
    Public WithEvents tbRefresh As System.Windows.Forms.ToolStrip
    Public WithEvents imgToolBarRefreshIcons As System.Windows.Forms.ImageList
    Public WithEvents imgToolBarExecuteIcons As System.Windows.Forms.ImageList
    Public WithEvents imgToolBarIcons As System.Windows.Forms.ImageList

	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmConfigurationSelector))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.imgToolBarExitIcons = New System.Windows.Forms.ImageList(Me.components)
        Me.imgToolBarExecuteIcons = New System.Windows.Forms.ImageList(Me.components)
        Me.tbExecute = New System.Windows.Forms.ToolStrip
        Me._tbExecute_Button1 = New System.Windows.Forms.ToolStripButton
        Me.tbRefresh = New System.Windows.Forms.ToolStrip
        Me.imgToolBarRefreshIcons = New System.Windows.Forms.ImageList(Me.components)
        Me._tbRefresh_Button1 = New System.Windows.Forms.ToolStripButton
        Me.imgToolBarIcons = New System.Windows.Forms.ImageList(Me.components)
        Me.StatusBar1 = New System.Windows.Forms.StatusStrip
        Me._StatusBar1_Panel1 = New System.Windows.Forms.ToolStripStatusLabel
        Me.MainMenu1 = New System.Windows.Forms.MenuStrip
        Me.mnuFile = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuNew = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSep1 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuSetDefault = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSep2 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuUpdate = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuRename = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuDelete = New System.Windows.Forms.ToolStripMenuItem
        Me.MnSConfig = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSep3 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuExit = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuView = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuToolbar = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuStatusbar = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSep4 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuRefresh = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuRun = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuExecute = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuExecuteJS = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuTools = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuOptions = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuHelp = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuAbout = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripContainer2 = New System.Windows.Forms.ToolStripContainer
        Me.tbNED = New System.Windows.Forms.ToolStrip
        Me._tbNED_Button1 = New System.Windows.Forms.ToolStripButton
        Me._tbNED_Button2 = New System.Windows.Forms.ToolStripButton
        Me._tbNED_Button3 = New System.Windows.Forms.ToolStripButton
        Me._tbNED_Button4 = New System.Windows.Forms.ToolStripButton
        Me.tbExit = New System.Windows.Forms.ToolStrip
        Me._tbExit_Button1 = New System.Windows.Forms.ToolStripButton
        Me.LVConfig = New System.Windows.Forms.ListView
        Me.ToolStripContainer4 = New System.Windows.Forms.ToolStripContainer
        Me.ToolStripContainer3 = New System.Windows.Forms.ToolStripContainer
        Me.ToolStripContainer1 = New System.Windows.Forms.ToolStripContainer
        Me.cbMain = New System.Windows.Forms.ToolStrip
        Me.tlbJS = New System.Windows.Forms.ToolStrip
        Me._tlbJS_Button1 = New System.Windows.Forms.ToolStripButton
        Me.tbExecute.SuspendLayout()
        Me.tbRefresh.SuspendLayout()
        Me.StatusBar1.SuspendLayout()
        Me.MainMenu1.SuspendLayout()
        Me.ToolStripContainer2.BottomToolStripPanel.SuspendLayout()
        Me.ToolStripContainer2.ContentPanel.SuspendLayout()
        Me.ToolStripContainer2.TopToolStripPanel.SuspendLayout()
        Me.ToolStripContainer2.SuspendLayout()
        Me.tbNED.SuspendLayout()
        Me.tbExit.SuspendLayout()
        Me.ToolStripContainer4.SuspendLayout()
        Me.ToolStripContainer3.SuspendLayout()
        Me.ToolStripContainer1.SuspendLayout()
        Me.tlbJS.SuspendLayout()
        Me.SuspendLayout()
        '
        'imgToolBarExitIcons
        '
        Me.imgToolBarExitIcons.ImageStream = CType(resources.GetObject("imgToolBarExitIcons.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgToolBarExitIcons.TransparentColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.imgToolBarExitIcons.Images.SetKeyName(0, "")
        '
        'imgToolBarExecuteIcons
        '
        Me.imgToolBarExecuteIcons.ImageStream = CType(resources.GetObject("imgToolBarExecuteIcons.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgToolBarExecuteIcons.TransparentColor = System.Drawing.Color.Transparent
        Me.imgToolBarExecuteIcons.Images.SetKeyName(0, "")
        Me.imgToolBarExecuteIcons.Images.SetKeyName(1, "")
        '
        'tbExecute
        '
        Me.tbExecute.Dock = System.Windows.Forms.DockStyle.None
        Me.tbExecute.ImageList = Me.imgToolBarExecuteIcons
        Me.tbExecute.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._tbExecute_Button1})
        Me.tbExecute.Location = New System.Drawing.Point(109, 0)
        Me.tbExecute.Name = "tbExecute"
        Me.tbExecute.Size = New System.Drawing.Size(34, 25)
        Me.tbExecute.TabIndex = 3
        '
        '_tbExecute_Button1
        '
        Me._tbExecute_Button1.AutoSize = False
        Me._tbExecute_Button1.ImageIndex = 0
        Me._tbExecute_Button1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me._tbExecute_Button1.ImageTransparentColor = System.Drawing.Color.Transparent
        Me._tbExecute_Button1.Name = "_tbExecute_Button1"
        Me._tbExecute_Button1.Size = New System.Drawing.Size(24, 22)
        Me._tbExecute_Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me._tbExecute_Button1.ToolTipText = "SLBL0444"
        '
        'tbRefresh
        '
        Me.tbRefresh.Dock = System.Windows.Forms.DockStyle.None
        Me.tbRefresh.ImageList = Me.imgToolBarRefreshIcons
        Me.tbRefresh.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._tbRefresh_Button1})
        Me.tbRefresh.Location = New System.Drawing.Point(143, 0)
        Me.tbRefresh.Name = "tbRefresh"
        Me.tbRefresh.Size = New System.Drawing.Size(34, 25)
        Me.tbRefresh.TabIndex = 5
        '
        'imgToolBarRefreshIcons
        '
        Me.imgToolBarRefreshIcons.ImageStream = CType(resources.GetObject("imgToolBarRefreshIcons.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgToolBarRefreshIcons.TransparentColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.imgToolBarRefreshIcons.Images.SetKeyName(0, "")
        '
        '_tbRefresh_Button1
        '
        Me._tbRefresh_Button1.AutoSize = False
        Me._tbRefresh_Button1.ImageIndex = 0
        Me._tbRefresh_Button1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me._tbRefresh_Button1.Name = "_tbRefresh_Button1"
        Me._tbRefresh_Button1.Size = New System.Drawing.Size(24, 22)
        Me._tbRefresh_Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me._tbRefresh_Button1.ToolTipText = "SLBL0445"
        '
        'imgToolBarIcons
        '
        Me.imgToolBarIcons.ImageStream = CType(resources.GetObject("imgToolBarIcons.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgToolBarIcons.TransparentColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.imgToolBarIcons.Images.SetKeyName(0, "")
        Me.imgToolBarIcons.Images.SetKeyName(1, "")
        Me.imgToolBarIcons.Images.SetKeyName(2, "")
        Me.imgToolBarIcons.Images.SetKeyName(3, "")
        '
        'StatusBar1
        '
        Me.StatusBar1.Dock = System.Windows.Forms.DockStyle.None
        Me.StatusBar1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StatusBar1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._StatusBar1_Panel1})
        Me.StatusBar1.Location = New System.Drawing.Point(0, 0)
        Me.StatusBar1.Name = "StatusBar1"
        Me.StatusBar1.Size = New System.Drawing.Size(113, 27)
        Me.StatusBar1.TabIndex = 1
        Me.StatusBar1.Visible = False
        '
        '_StatusBar1_Panel1
        '
        Me._StatusBar1_Panel1.AutoSize = False
        Me._StatusBar1_Panel1.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me._StatusBar1_Panel1.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
        Me._StatusBar1_Panel1.Margin = New System.Windows.Forms.Padding(0)
        Me._StatusBar1_Panel1.Name = "_StatusBar1_Panel1"
        Me._StatusBar1_Panel1.Size = New System.Drawing.Size(96, 27)
        Me._StatusBar1_Panel1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MainMenu1
        '
        Me.MainMenu1.Dock = System.Windows.Forms.DockStyle.None
        Me.MainMenu1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFile, Me.mnuView, Me.mnuRun, Me.mnuTools, Me.mnuHelp})
        Me.MainMenu1.Location = New System.Drawing.Point(0, 0)
        Me.MainMenu1.Name = "MainMenu1"
        Me.MainMenu1.Size = New System.Drawing.Size(620, 24)
        Me.MainMenu1.TabIndex = 3
        '
        'mnuFile
        '
        Me.mnuFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuNew, Me.mnuSep1, Me.mnuSetDefault, Me.mnuSep2, Me.mnuUpdate, Me.mnuRename, Me.mnuDelete, Me.MnSConfig, Me.mnuSep3, Me.mnuExit})
        Me.mnuFile.Name = "mnuFile"
        Me.mnuFile.Size = New System.Drawing.Size(35, 20)
        Me.mnuFile.Text = "&File"
        '
        'mnuNew
        '
        Me.mnuNew.Name = "mnuNew"
        Me.mnuNew.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.mnuNew.Size = New System.Drawing.Size(227, 22)
        Me.mnuNew.Text = "New"
        '
        'mnuSep1
        '
        Me.mnuSep1.Name = "mnuSep1"
        Me.mnuSep1.Size = New System.Drawing.Size(224, 6)
        Me.mnuSep1.Visible = False
        '
        'mnuSetDefault
        '
        Me.mnuSetDefault.Enabled = False
        Me.mnuSetDefault.Name = "mnuSetDefault"
        Me.mnuSetDefault.Size = New System.Drawing.Size(227, 22)
        Me.mnuSetDefault.Text = "Set as &Default"
        Me.mnuSetDefault.Visible = False
        '
        'mnuSep2
        '
        Me.mnuSep2.Name = "mnuSep2"
        Me.mnuSep2.Size = New System.Drawing.Size(224, 6)
        '
        'mnuUpdate
        '
        Me.mnuUpdate.Name = "mnuUpdate"
        Me.mnuUpdate.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.E), System.Windows.Forms.Keys)
        Me.mnuUpdate.Size = New System.Drawing.Size(227, 22)
        Me.mnuUpdate.Text = "Update"
        '
        'mnuRename
        '
        Me.mnuRename.Name = "mnuRename"
        Me.mnuRename.ShortcutKeys = System.Windows.Forms.Keys.F2
        Me.mnuRename.Size = New System.Drawing.Size(227, 22)
        Me.mnuRename.Text = "Rename"
        '
        'mnuDelete
        '
        Me.mnuDelete.Name = "mnuDelete"
        Me.mnuDelete.ShortcutKeys = System.Windows.Forms.Keys.Delete
        Me.mnuDelete.Size = New System.Drawing.Size(227, 22)
        Me.mnuDelete.Text = "Delete"
        '
        'MnSConfig
        '
        Me.MnSConfig.Name = "MnSConfig"
        Me.MnSConfig.Size = New System.Drawing.Size(227, 22)
        Me.MnSConfig.Text = "Merge and Split Configuration"
        '
        'mnuSep3
        '
        Me.mnuSep3.Name = "mnuSep3"
        Me.mnuSep3.Size = New System.Drawing.Size(224, 6)
        '
        'mnuExit
        '
        Me.mnuExit.Name = "mnuExit"
        Me.mnuExit.Size = New System.Drawing.Size(227, 22)
        Me.mnuExit.Text = "Exit"
        '
        'mnuView
        '
        Me.mnuView.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuToolbar, Me.mnuStatusbar, Me.mnuSep4, Me.mnuRefresh})
        Me.mnuView.Name = "mnuView"
        Me.mnuView.Size = New System.Drawing.Size(41, 20)
        Me.mnuView.Text = "&View"
        '
        'mnuToolbar
        '
        Me.mnuToolbar.Checked = True
        Me.mnuToolbar.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuToolbar.Name = "mnuToolbar"
        Me.mnuToolbar.Size = New System.Drawing.Size(142, 22)
        Me.mnuToolbar.Text = "Tool bar"
        '
        'mnuStatusbar
        '
        Me.mnuStatusbar.Checked = True
        Me.mnuStatusbar.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuStatusbar.Name = "mnuStatusbar"
        Me.mnuStatusbar.Size = New System.Drawing.Size(142, 22)
        Me.mnuStatusbar.Text = "Status bar"
        Me.mnuStatusbar.Visible = False
        '
        'mnuSep4
        '
        Me.mnuSep4.Name = "mnuSep4"
        Me.mnuSep4.Size = New System.Drawing.Size(139, 6)
        '
        'mnuRefresh
        '
        Me.mnuRefresh.Name = "mnuRefresh"
        Me.mnuRefresh.ShortcutKeys = System.Windows.Forms.Keys.F5
        Me.mnuRefresh.Size = New System.Drawing.Size(142, 22)
        Me.mnuRefresh.Text = "Refresh"
        '
        'mnuRun
        '
        Me.mnuRun.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuExecute, Me.mnuExecuteJS})
        Me.mnuRun.Name = "mnuRun"
        Me.mnuRun.Size = New System.Drawing.Size(38, 20)
        Me.mnuRun.Text = "&Run"
        '
        'mnuExecute
        '
        Me.mnuExecute.Name = "mnuExecute"
        Me.mnuExecute.Size = New System.Drawing.Size(180, 22)
        Me.mnuExecute.Text = "Run Server Console"
        '
        'mnuExecuteJS
        '
        Me.mnuExecuteJS.Name = "mnuExecuteJS"
        Me.mnuExecuteJS.Size = New System.Drawing.Size(180, 22)
        Me.mnuExecuteJS.Text = "Run Java Server"
        Me.mnuExecuteJS.Visible = False
        '
        'mnuTools
        '
        Me.mnuTools.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuOptions})
        Me.mnuTools.Name = "mnuTools"
        Me.mnuTools.Size = New System.Drawing.Size(44, 20)
        Me.mnuTools.Text = "&Tools"
        Me.mnuTools.Visible = False
        '
        'mnuOptions
        '
        Me.mnuOptions.Name = "mnuOptions"
        Me.mnuOptions.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.mnuOptions.Size = New System.Drawing.Size(162, 22)
        Me.mnuOptions.Text = "Options"
        '
        'mnuHelp
        '
        Me.mnuHelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuAbout})
        Me.mnuHelp.Name = "mnuHelp"
        Me.mnuHelp.Size = New System.Drawing.Size(40, 20)
        Me.mnuHelp.Text = "&Help"
        '
        'mnuAbout
        '
        Me.mnuAbout.Name = "mnuAbout"
        Me.mnuAbout.Size = New System.Drawing.Size(114, 22)
        Me.mnuAbout.Text = "About"
        '
        'ToolStripContainer2
        '
        '
        'ToolStripContainer2.BottomToolStripPanel
        '
        Me.ToolStripContainer2.BottomToolStripPanel.Controls.Add(Me.StatusBar1)
        Me.ToolStripContainer2.BottomToolStripPanelVisible = False
        '
        'ToolStripContainer2.ContentPanel
        '
        Me.ToolStripContainer2.ContentPanel.AutoScroll = True
        Me.ToolStripContainer2.ContentPanel.Controls.Add(Me.tbNED)
        Me.ToolStripContainer2.ContentPanel.Controls.Add(Me.tbExit)
        Me.ToolStripContainer2.ContentPanel.Controls.Add(Me.LVConfig)
        Me.ToolStripContainer2.ContentPanel.Controls.Add(Me.tbExecute)
        Me.ToolStripContainer2.ContentPanel.Controls.Add(Me.ToolStripContainer4)
        Me.ToolStripContainer2.ContentPanel.Controls.Add(Me.tbRefresh)
        Me.ToolStripContainer2.ContentPanel.Controls.Add(Me.ToolStripContainer3)
        Me.ToolStripContainer2.ContentPanel.Controls.Add(Me.ToolStripContainer1)
        Me.ToolStripContainer2.ContentPanel.Controls.Add(Me.cbMain)
        Me.ToolStripContainer2.ContentPanel.Size = New System.Drawing.Size(620, 264)
        Me.ToolStripContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ToolStripContainer2.LeftToolStripPanelVisible = False
        Me.ToolStripContainer2.Location = New System.Drawing.Point(0, 0)
        Me.ToolStripContainer2.Name = "ToolStripContainer2"
        Me.ToolStripContainer2.RightToolStripPanelVisible = False
        Me.ToolStripContainer2.Size = New System.Drawing.Size(620, 288)
        Me.ToolStripContainer2.TabIndex = 11
        Me.ToolStripContainer2.Text = "ToolStripContainer2"
        '
        'ToolStripContainer2.TopToolStripPanel
        '
        Me.ToolStripContainer2.TopToolStripPanel.Controls.Add(Me.MainMenu1)
        '
        'tbNED
        '
        Me.tbNED.Dock = System.Windows.Forms.DockStyle.None
        Me.tbNED.ImageList = Me.imgToolBarIcons
        Me.tbNED.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._tbNED_Button1, Me._tbNED_Button2, Me._tbNED_Button3, Me._tbNED_Button4})
        Me.tbNED.Location = New System.Drawing.Point(0, 0)
        Me.tbNED.Name = "tbNED"
        Me.tbNED.Size = New System.Drawing.Size(106, 25)
        Me.tbNED.TabIndex = 13
        '
        '_tbNED_Button1
        '
        Me._tbNED_Button1.AutoSize = False
        Me._tbNED_Button1.ImageIndex = 0
        Me._tbNED_Button1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me._tbNED_Button1.Name = "_tbNED_Button1"
        Me._tbNED_Button1.Size = New System.Drawing.Size(24, 22)
        Me._tbNED_Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me._tbNED_Button1.ToolTipText = "SLBL0440"
        '
        '_tbNED_Button2
        '
        Me._tbNED_Button2.AutoSize = False
        Me._tbNED_Button2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me._tbNED_Button2.ImageIndex = 1
        Me._tbNED_Button2.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me._tbNED_Button2.Name = "_tbNED_Button2"
        Me._tbNED_Button2.Size = New System.Drawing.Size(24, 22)
        Me._tbNED_Button2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me._tbNED_Button2.ToolTipText = "SLBL0441"
        '
        '_tbNED_Button3
        '
        Me._tbNED_Button3.AutoSize = False
        Me._tbNED_Button3.ImageIndex = 2
        Me._tbNED_Button3.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me._tbNED_Button3.Name = "_tbNED_Button3"
        Me._tbNED_Button3.Size = New System.Drawing.Size(24, 22)
        Me._tbNED_Button3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me._tbNED_Button3.ToolTipText = "SLBL0442"
        '
        '_tbNED_Button4
        '
        Me._tbNED_Button4.AutoSize = False
        Me._tbNED_Button4.ImageIndex = 3
        Me._tbNED_Button4.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me._tbNED_Button4.Name = "_tbNED_Button4"
        Me._tbNED_Button4.Size = New System.Drawing.Size(24, 22)
        Me._tbNED_Button4.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me._tbNED_Button4.ToolTipText = "Configure Merge and Split"
        '
        'tbExit
        '
        Me.tbExit.CanOverflow = False
        Me.tbExit.Dock = System.Windows.Forms.DockStyle.None
        Me.tbExit.ImageList = Me.imgToolBarExitIcons
        Me.tbExit.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._tbExit_Button1})
        Me.tbExit.Location = New System.Drawing.Point(177, 0)
        Me.tbExit.Name = "tbExit"
        Me.tbExit.Size = New System.Drawing.Size(34, 25)
        Me.tbExit.TabIndex = 6
        '
        '_tbExit_Button1
        '
        Me._tbExit_Button1.AutoSize = False
        Me._tbExit_Button1.ImageIndex = 0
        Me._tbExit_Button1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me._tbExit_Button1.Name = "_tbExit_Button1"
        Me._tbExit_Button1.Size = New System.Drawing.Size(24, 22)
        Me._tbExit_Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me._tbExit_Button1.ToolTipText = "SLBL0443"
        '
        'LVConfig
        '
        Me.LVConfig.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LVConfig.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LVConfig.FullRowSelect = True
        Me.LVConfig.HideSelection = False
        Me.LVConfig.LabelEdit = True
        Me.LVConfig.Location = New System.Drawing.Point(0, 25)
        Me.LVConfig.Name = "LVConfig"
        Me.LVConfig.Size = New System.Drawing.Size(620, 239)
        Me.LVConfig.TabIndex = 13
        Me.LVConfig.UseCompatibleStateImageBehavior = False
        Me.LVConfig.View = System.Windows.Forms.View.Details
        '
        'ToolStripContainer4
        '
        '
        'ToolStripContainer4.ContentPanel
        '
        Me.ToolStripContainer4.ContentPanel.Size = New System.Drawing.Size(31, 0)
        Me.ToolStripContainer4.Location = New System.Drawing.Point(180, 0)
        Me.ToolStripContainer4.Name = "ToolStripContainer4"
        Me.ToolStripContainer4.Size = New System.Drawing.Size(31, 23)
        Me.ToolStripContainer4.TabIndex = 12
        Me.ToolStripContainer4.Text = "ToolStripContainer4"
        '
        'ToolStripContainer3
        '
        '
        'ToolStripContainer3.ContentPanel
        '
        Me.ToolStripContainer3.ContentPanel.Size = New System.Drawing.Size(37, 0)
        Me.ToolStripContainer3.Location = New System.Drawing.Point(145, 3)
        Me.ToolStripContainer3.Name = "ToolStripContainer3"
        Me.ToolStripContainer3.Size = New System.Drawing.Size(37, 18)
        Me.ToolStripContainer3.TabIndex = 12
        Me.ToolStripContainer3.Text = "ToolStripContainer3"
        '
        'ToolStripContainer1
        '
        '
        'ToolStripContainer1.ContentPanel
        '
        Me.ToolStripContainer1.ContentPanel.Size = New System.Drawing.Size(36, 0)
        Me.ToolStripContainer1.Location = New System.Drawing.Point(109, 3)
        Me.ToolStripContainer1.Name = "ToolStripContainer1"
        Me.ToolStripContainer1.Size = New System.Drawing.Size(36, 20)
        Me.ToolStripContainer1.TabIndex = 12
        Me.ToolStripContainer1.Text = "ToolStripContainer1"
        '
        'cbMain
        '
        Me.cbMain.Location = New System.Drawing.Point(0, 0)
        Me.cbMain.Name = "cbMain"
        Me.cbMain.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.cbMain.Size = New System.Drawing.Size(620, 25)
        Me.cbMain.TabIndex = 11
        Me.cbMain.Text = "ToolStrip1"
        '
        'tlbJS
        '
        Me.tlbJS.Enabled = False
        Me.tlbJS.ImageList = Me.imgToolBarExecuteIcons
        Me.tlbJS.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._tlbJS_Button1})
        Me.tlbJS.Location = New System.Drawing.Point(0, 0)
        Me.tlbJS.Name = "tlbJS"
        Me.tlbJS.Size = New System.Drawing.Size(620, 25)
        Me.tlbJS.TabIndex = 12
        Me.tlbJS.Visible = False
        '
        '_tlbJS_Button1
        '
        Me._tlbJS_Button1.AutoSize = False
        Me._tlbJS_Button1.ImageIndex = 1
        Me._tlbJS_Button1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me._tlbJS_Button1.Name = "_tlbJS_Button1"
        Me._tlbJS_Button1.Size = New System.Drawing.Size(24, 22)
        Me._tlbJS_Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me._tlbJS_Button1.ToolTipText = "Run Java Server"
        Me._tlbJS_Button1.Visible = False
        '
        'frmConfigurationSelector
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(620, 288)
        Me.Controls.Add(Me.tlbJS)
        Me.Controls.Add(Me.ToolStripContainer2)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(80, 155)
        Me.Name = "frmConfigurationSelector"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "iGaldera Service Synchronizer - Configuration Selector"
        Me.tbExecute.ResumeLayout(False)
        Me.tbExecute.PerformLayout()
        Me.tbRefresh.ResumeLayout(False)
        Me.tbRefresh.PerformLayout()
        Me.StatusBar1.ResumeLayout(False)
        Me.StatusBar1.PerformLayout()
        Me.MainMenu1.ResumeLayout(False)
        Me.MainMenu1.PerformLayout()
        Me.ToolStripContainer2.BottomToolStripPanel.ResumeLayout(False)
        Me.ToolStripContainer2.BottomToolStripPanel.PerformLayout()
        Me.ToolStripContainer2.ContentPanel.ResumeLayout(False)
        Me.ToolStripContainer2.ContentPanel.PerformLayout()
        Me.ToolStripContainer2.TopToolStripPanel.ResumeLayout(False)
        Me.ToolStripContainer2.TopToolStripPanel.PerformLayout()
        Me.ToolStripContainer2.ResumeLayout(False)
        Me.ToolStripContainer2.PerformLayout()
        Me.tbNED.ResumeLayout(False)
        Me.tbNED.PerformLayout()
        Me.tbExit.ResumeLayout(False)
        Me.tbExit.PerformLayout()
        Me.ToolStripContainer4.ResumeLayout(False)
        Me.ToolStripContainer4.PerformLayout()
        Me.ToolStripContainer3.ResumeLayout(False)
        Me.ToolStripContainer3.PerformLayout()
        Me.ToolStripContainer1.ResumeLayout(False)
        Me.ToolStripContainer1.PerformLayout()
        Me.tlbJS.ResumeLayout(False)
        Me.tlbJS.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents StatusBar1 As System.Windows.Forms.StatusStrip
    Public WithEvents _StatusBar1_Panel1 As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents MainMenu1 As System.Windows.Forms.MenuStrip
    Public WithEvents mnuFile As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuNew As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuSep1 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents mnuSetDefault As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuSep2 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents mnuUpdate As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuRename As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuDelete As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MnSConfig As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuSep3 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents mnuExit As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuView As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuToolbar As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuStatusbar As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuSep4 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents mnuRefresh As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuRun As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuExecute As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuExecuteJS As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuTools As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuOptions As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuHelp As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuAbout As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripContainer2 As System.Windows.Forms.ToolStripContainer
    Friend WithEvents ToolStripContainer1 As System.Windows.Forms.ToolStripContainer
    Friend WithEvents ToolStripContainer3 As System.Windows.Forms.ToolStripContainer
    Friend WithEvents ToolStripContainer4 As System.Windows.Forms.ToolStripContainer
    Public WithEvents tbExit As System.Windows.Forms.ToolStrip
    Public WithEvents _tbExit_Button1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents LVConfig As System.Windows.Forms.ListView
    Public WithEvents tlbJS As System.Windows.Forms.ToolStrip
    Public WithEvents _tlbJS_Button1 As System.Windows.Forms.ToolStripButton
    Public WithEvents tbNED As System.Windows.Forms.ToolStrip
    Public WithEvents _tbNED_Button1 As System.Windows.Forms.ToolStripButton
    Public WithEvents _tbNED_Button2 As System.Windows.Forms.ToolStripButton
    Public WithEvents _tbNED_Button3 As System.Windows.Forms.ToolStripButton
    Public WithEvents _tbNED_Button4 As System.Windows.Forms.ToolStripButton
    Friend WithEvents cbMain As System.Windows.Forms.ToolStrip
End Class
