<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEditConfigurationMergeSplit
#Region "Windows Form Designer generated code "
    <System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub
    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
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
    Public WithEvents bCancel As System.Windows.Forms.Button
    Public WithEvents bOk As System.Windows.Forms.Button
    Public WithEvents ComboPlatform_MS As System.Windows.Forms.ComboBox
    Public WithEvents txtdsn_MS As System.Windows.Forms.TextBox
    Public WithEvents txtdatabase_MS As System.Windows.Forms.TextBox
    Public WithEvents txtusername_MS As System.Windows.Forms.TextBox
    Public WithEvents txtpassword_MS As System.Windows.Forms.TextBox
    Public WithEvents txtmachine_MS As System.Windows.Forms.TextBox
    Public WithEvents lblmachine_MS As System.Windows.Forms.Label
    Public WithEvents lblPlatform_MS As System.Windows.Forms.Label
    Public WithEvents lblDSN_MS As System.Windows.Forms.Label
    Public WithEvents lblDatabase_MS As System.Windows.Forms.Label
    Public WithEvents lblUsername_MS As System.Windows.Forms.Label
    Public WithEvents lblPassword_MS As System.Windows.Forms.Label
    Public WithEvents fraDBDetails As System.Windows.Forms.GroupBox
    Public WithEvents fraAppSetting As System.Windows.Forms.GroupBox
    Public WithEvents cmdBrowse2 As System.Windows.Forms.Button
    Public WithEvents txtwebdirectory As System.Windows.Forms.TextBox
    Public WithEvents lblwebdirectory As System.Windows.Forms.Label
    Public WithEvents lblAppSetting As System.Windows.Forms.Label
    Public WithEvents txtLogpath_MS As System.Windows.Forms.TextBox
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents BtnBrowseLog_MS As System.Windows.Forms.Button
    Public WithEvents Frame3 As System.Windows.Forms.GroupBox
    Public WithEvents _SSTab1_TabPage0 As System.Windows.Forms.TabPage
    Public WithEvents txtmachine_SS As System.Windows.Forms.TextBox
    Public WithEvents txtpassword_SS As System.Windows.Forms.TextBox
    Public WithEvents txtusername_SS As System.Windows.Forms.TextBox
    Public WithEvents txtdatabase_SS As System.Windows.Forms.TextBox
    Public WithEvents txtdsn_SS As System.Windows.Forms.TextBox
    Public WithEvents ComboPlatform_SS As System.Windows.Forms.ComboBox
    Public WithEvents lblPassword_SS As System.Windows.Forms.Label
    Public WithEvents lblUsername_SS As System.Windows.Forms.Label
    Public WithEvents lblDatabase_SS As System.Windows.Forms.Label
    Public WithEvents lblDSN_SS As System.Windows.Forms.Label
    Public WithEvents lblPlatform_SS As System.Windows.Forms.Label
    Public WithEvents lblmachine_SS As System.Windows.Forms.Label
    Public WithEvents Frame1 As System.Windows.Forms.GroupBox
    Public WithEvents txtLogpath_SS As System.Windows.Forms.TextBox
    Public WithEvents BtnBrowseLog_SS As System.Windows.Forms.Button
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Frame2 As System.Windows.Forms.GroupBox
    Public WithEvents _SSTab1_TabPage1 As System.Windows.Forms.TabPage
    Public WithEvents txtDelay_MS As System.Windows.Forms.TextBox
    Public WithEvents txtBatch_MS As System.Windows.Forms.TextBox
    Public WithEvents Label11 As System.Windows.Forms.Label
    Public WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents Label8 As System.Windows.Forms.Label
    Public WithEvents txtconnection_MS As System.Windows.Forms.TextBox
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents fraOWsettings As System.Windows.Forms.GroupBox
    Public WithEvents txtBatch_SS As System.Windows.Forms.TextBox
    Public WithEvents Label9 As System.Windows.Forms.Label
    Public WithEvents txtconnection_SS As System.Windows.Forms.TextBox
    Public WithEvents Label7 As System.Windows.Forms.Label
    Public WithEvents Frame4 As System.Windows.Forms.GroupBox
    Public WithEvents _SSTab1_TabPage2 As System.Windows.Forms.TabPage
    Public WithEvents SSTab1 As System.Windows.Forms.TabControl
    Public WithEvents ChkSavePass As System.Windows.Forms.CheckBox
    Public WithEvents ChkAutoLogin As System.Windows.Forms.CheckBox
    Public WithEvents ComboPlatform As System.Windows.Forms.ComboBox
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEditConfigurationMergeSplit))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.bCancel = New System.Windows.Forms.Button()
        Me.bOk = New System.Windows.Forms.Button()
        Me.SSTab1 = New System.Windows.Forms.TabControl()
        Me._SSTab1_TabPage0 = New System.Windows.Forms.TabPage()
        Me.fraDBDetails = New System.Windows.Forms.GroupBox()
        Me.ComboPlatform_MS = New System.Windows.Forms.ComboBox()
        Me.txtdsn_MS = New System.Windows.Forms.TextBox()
        Me.txtdatabase_MS = New System.Windows.Forms.TextBox()
        Me.txtusername_MS = New System.Windows.Forms.TextBox()
        Me.txtpassword_MS = New System.Windows.Forms.TextBox()
        Me.txtmachine_MS = New System.Windows.Forms.TextBox()
        Me.lblmachine_MS = New System.Windows.Forms.Label()
        Me.lblPlatform_MS = New System.Windows.Forms.Label()
        Me.lblDSN_MS = New System.Windows.Forms.Label()
        Me.lblDatabase_MS = New System.Windows.Forms.Label()
        Me.lblUsername_MS = New System.Windows.Forms.Label()
        Me.lblPassword_MS = New System.Windows.Forms.Label()
        Me.fraAppSetting = New System.Windows.Forms.GroupBox()
        Me.cmdBrowse2 = New System.Windows.Forms.Button()
        Me.txtwebdirectory = New System.Windows.Forms.TextBox()
        Me.lblwebdirectory = New System.Windows.Forms.Label()
        Me.lblAppSetting = New System.Windows.Forms.Label()
        Me.Frame3 = New System.Windows.Forms.GroupBox()
        Me.txtLogpath_MS = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.BtnBrowseLog_MS = New System.Windows.Forms.Button()
        Me._SSTab1_TabPage1 = New System.Windows.Forms.TabPage()
        Me.Frame1 = New System.Windows.Forms.GroupBox()
        Me.txtmachine_SS = New System.Windows.Forms.TextBox()
        Me.txtpassword_SS = New System.Windows.Forms.TextBox()
        Me.txtusername_SS = New System.Windows.Forms.TextBox()
        Me.txtdatabase_SS = New System.Windows.Forms.TextBox()
        Me.txtdsn_SS = New System.Windows.Forms.TextBox()
        Me.ComboPlatform_SS = New System.Windows.Forms.ComboBox()
        Me.lblPassword_SS = New System.Windows.Forms.Label()
        Me.lblUsername_SS = New System.Windows.Forms.Label()
        Me.lblDatabase_SS = New System.Windows.Forms.Label()
        Me.lblDSN_SS = New System.Windows.Forms.Label()
        Me.lblPlatform_SS = New System.Windows.Forms.Label()
        Me.lblmachine_SS = New System.Windows.Forms.Label()
        Me.Frame2 = New System.Windows.Forms.GroupBox()
        Me.txtLogpath_SS = New System.Windows.Forms.TextBox()
        Me.BtnBrowseLog_SS = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me._SSTab1_TabPage2 = New System.Windows.Forms.TabPage()
        Me.fraOWsettings = New System.Windows.Forms.GroupBox()
        Me.txtDelay_MS = New System.Windows.Forms.TextBox()
        Me.txtBatch_MS = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtconnection_MS = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Frame4 = New System.Windows.Forms.GroupBox()
        Me.txtBatch_SS = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtconnection_SS = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.ChkSavePass = New System.Windows.Forms.CheckBox()
        Me.ChkAutoLogin = New System.Windows.Forms.CheckBox()
        Me.ComboPlatform = New System.Windows.Forms.ComboBox()
        Me.oBrowseFolder = New System.Windows.Forms.FolderBrowserDialog()
        Me.SSTab1.SuspendLayout()
        Me._SSTab1_TabPage0.SuspendLayout()
        Me.fraDBDetails.SuspendLayout()
        Me.fraAppSetting.SuspendLayout()
        Me.Frame3.SuspendLayout()
        Me._SSTab1_TabPage1.SuspendLayout()
        Me.Frame1.SuspendLayout()
        Me.Frame2.SuspendLayout()
        Me._SSTab1_TabPage2.SuspendLayout()
        Me.fraOWsettings.SuspendLayout()
        Me.Frame4.SuspendLayout()
        Me.SuspendLayout()
        '
        'bCancel
        '
        Me.bCancel.BackColor = System.Drawing.SystemColors.Control
        Me.bCancel.Cursor = System.Windows.Forms.Cursors.Default
        Me.bCancel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bCancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.bCancel.Location = New System.Drawing.Point(287, 507)
        Me.bCancel.Name = "bCancel"
        Me.bCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.bCancel.Size = New System.Drawing.Size(97, 25)
        Me.bCancel.TabIndex = 26
        Me.bCancel.Text = "&Cancel"
        Me.bCancel.UseVisualStyleBackColor = False
        '
        'bOk
        '
        Me.bOk.BackColor = System.Drawing.SystemColors.Control
        Me.bOk.Cursor = System.Windows.Forms.Cursors.Default
        Me.bOk.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bOk.ForeColor = System.Drawing.SystemColors.ControlText
        Me.bOk.Location = New System.Drawing.Point(200, 507)
        Me.bOk.Name = "bOk"
        Me.bOk.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.bOk.Size = New System.Drawing.Size(81, 25)
        Me.bOk.TabIndex = 25
        Me.bOk.Text = "&OK"
        Me.bOk.UseVisualStyleBackColor = False
        '
        'SSTab1
        '
        Me.SSTab1.Controls.Add(Me._SSTab1_TabPage0)
        Me.SSTab1.Controls.Add(Me._SSTab1_TabPage1)
        Me.SSTab1.Controls.Add(Me._SSTab1_TabPage2)
        Me.SSTab1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSTab1.ItemSize = New System.Drawing.Size(42, 18)
        Me.SSTab1.Location = New System.Drawing.Point(8, 16)
        Me.SSTab1.Name = "SSTab1"
        Me.SSTab1.SelectedIndex = 0
        Me.SSTab1.Size = New System.Drawing.Size(368, 454)
        Me.SSTab1.TabIndex = 0
        '
        '_SSTab1_TabPage0
        '
        Me._SSTab1_TabPage0.Controls.Add(Me.fraDBDetails)
        Me._SSTab1_TabPage0.Controls.Add(Me.fraAppSetting)
        Me._SSTab1_TabPage0.Controls.Add(Me.Frame3)
        Me._SSTab1_TabPage0.Location = New System.Drawing.Point(4, 22)
        Me._SSTab1_TabPage0.Name = "_SSTab1_TabPage0"
        Me._SSTab1_TabPage0.Size = New System.Drawing.Size(360, 428)
        Me._SSTab1_TabPage0.TabIndex = 0
        Me._SSTab1_TabPage0.Text = "Mobile Service"
        '
        'fraDBDetails
        '
        Me.fraDBDetails.BackColor = System.Drawing.SystemColors.Control
        Me.fraDBDetails.Controls.Add(Me.ComboPlatform_MS)
        Me.fraDBDetails.Controls.Add(Me.txtdsn_MS)
        Me.fraDBDetails.Controls.Add(Me.txtdatabase_MS)
        Me.fraDBDetails.Controls.Add(Me.txtusername_MS)
        Me.fraDBDetails.Controls.Add(Me.txtpassword_MS)
        Me.fraDBDetails.Controls.Add(Me.txtmachine_MS)
        Me.fraDBDetails.Controls.Add(Me.lblmachine_MS)
        Me.fraDBDetails.Controls.Add(Me.lblPlatform_MS)
        Me.fraDBDetails.Controls.Add(Me.lblDSN_MS)
        Me.fraDBDetails.Controls.Add(Me.lblDatabase_MS)
        Me.fraDBDetails.Controls.Add(Me.lblUsername_MS)
        Me.fraDBDetails.Controls.Add(Me.lblPassword_MS)
        Me.fraDBDetails.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraDBDetails.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fraDBDetails.Location = New System.Drawing.Point(8, 32)
        Me.fraDBDetails.Name = "fraDBDetails"
        Me.fraDBDetails.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraDBDetails.Size = New System.Drawing.Size(345, 227)
        Me.fraDBDetails.TabIndex = 27
        Me.fraDBDetails.TabStop = False
        '
        'ComboPlatform_MS
        '
        Me.ComboPlatform_MS.Location = New System.Drawing.Point(128, 24)
        Me.ComboPlatform_MS.Name = "ComboPlatform_MS"
        Me.ComboPlatform_MS.Size = New System.Drawing.Size(201, 22)
        Me.ComboPlatform_MS.TabIndex = 28
        '
        'txtdsn_MS
        '
        Me.txtdsn_MS.Location = New System.Drawing.Point(128, 56)
        Me.txtdsn_MS.Name = "txtdsn_MS"
        Me.txtdsn_MS.Size = New System.Drawing.Size(201, 20)
        Me.txtdsn_MS.TabIndex = 1
        '
        'txtdatabase_MS
        '
        Me.txtdatabase_MS.Location = New System.Drawing.Point(128, 88)
        Me.txtdatabase_MS.Name = "txtdatabase_MS"
        Me.txtdatabase_MS.Size = New System.Drawing.Size(201, 20)
        Me.txtdatabase_MS.TabIndex = 2
        '
        'txtusername_MS
        '
        Me.txtusername_MS.Location = New System.Drawing.Point(128, 152)
        Me.txtusername_MS.Name = "txtusername_MS"
        Me.txtusername_MS.Size = New System.Drawing.Size(201, 20)
        Me.txtusername_MS.TabIndex = 4
        '
        'txtpassword_MS
        '
        Me.txtpassword_MS.Location = New System.Drawing.Point(128, 184)
        Me.txtpassword_MS.Name = "txtpassword_MS"
        Me.txtpassword_MS.PasswordChar = "*"c
        Me.txtpassword_MS.Size = New System.Drawing.Size(201, 20)
        Me.txtpassword_MS.TabIndex = 5
        '
        'txtmachine_MS
        '
        Me.txtmachine_MS.Location = New System.Drawing.Point(128, 120)
        Me.txtmachine_MS.Name = "txtmachine_MS"
        Me.txtmachine_MS.Size = New System.Drawing.Size(201, 20)
        Me.txtmachine_MS.TabIndex = 3
        '
        'lblmachine_MS
        '
        Me.lblmachine_MS.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblmachine_MS.Location = New System.Drawing.Point(8, 120)
        Me.lblmachine_MS.Name = "lblmachine_MS"
        Me.lblmachine_MS.Size = New System.Drawing.Size(121, 25)
        Me.lblmachine_MS.TabIndex = 34
        Me.lblmachine_MS.Text = "Database Server Name"
        '
        'lblPlatform_MS
        '
        Me.lblPlatform_MS.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPlatform_MS.Location = New System.Drawing.Point(8, 24)
        Me.lblPlatform_MS.Name = "lblPlatform_MS"
        Me.lblPlatform_MS.Size = New System.Drawing.Size(129, 25)
        Me.lblPlatform_MS.TabIndex = 33
        Me.lblPlatform_MS.Text = "Platform"
        '
        'lblDSN_MS
        '
        Me.lblDSN_MS.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDSN_MS.Location = New System.Drawing.Point(8, 56)
        Me.lblDSN_MS.Name = "lblDSN_MS"
        Me.lblDSN_MS.Size = New System.Drawing.Size(129, 25)
        Me.lblDSN_MS.TabIndex = 32
        Me.lblDSN_MS.Text = "DSN"
        '
        'lblDatabase_MS
        '
        Me.lblDatabase_MS.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDatabase_MS.Location = New System.Drawing.Point(8, 88)
        Me.lblDatabase_MS.Name = "lblDatabase_MS"
        Me.lblDatabase_MS.Size = New System.Drawing.Size(129, 25)
        Me.lblDatabase_MS.TabIndex = 31
        Me.lblDatabase_MS.Text = "Database"
        '
        'lblUsername_MS
        '
        Me.lblUsername_MS.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUsername_MS.Location = New System.Drawing.Point(8, 152)
        Me.lblUsername_MS.Name = "lblUsername_MS"
        Me.lblUsername_MS.Size = New System.Drawing.Size(129, 25)
        Me.lblUsername_MS.TabIndex = 30
        Me.lblUsername_MS.Text = "User Name"
        '
        'lblPassword_MS
        '
        Me.lblPassword_MS.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPassword_MS.Location = New System.Drawing.Point(8, 184)
        Me.lblPassword_MS.Name = "lblPassword_MS"
        Me.lblPassword_MS.Size = New System.Drawing.Size(129, 25)
        Me.lblPassword_MS.TabIndex = 29
        Me.lblPassword_MS.Text = "Password"
        '
        'fraAppSetting
        '
        Me.fraAppSetting.BackColor = System.Drawing.SystemColors.Control
        Me.fraAppSetting.Controls.Add(Me.cmdBrowse2)
        Me.fraAppSetting.Controls.Add(Me.txtwebdirectory)
        Me.fraAppSetting.Controls.Add(Me.lblwebdirectory)
        Me.fraAppSetting.Controls.Add(Me.lblAppSetting)
        Me.fraAppSetting.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraAppSetting.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fraAppSetting.Location = New System.Drawing.Point(8, 264)
        Me.fraAppSetting.Name = "fraAppSetting"
        Me.fraAppSetting.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraAppSetting.Size = New System.Drawing.Size(345, 83)
        Me.fraAppSetting.TabIndex = 44
        Me.fraAppSetting.TabStop = False
        Me.fraAppSetting.Text = "Application Settings"
        '
        'cmdBrowse2
        '
        Me.cmdBrowse2.Location = New System.Drawing.Point(304, 48)
        Me.cmdBrowse2.Name = "cmdBrowse2"
        Me.cmdBrowse2.Size = New System.Drawing.Size(25, 25)
        Me.cmdBrowse2.TabIndex = 7
        Me.cmdBrowse2.Text = "..."
        '
        'txtwebdirectory
        '
        Me.txtwebdirectory.Location = New System.Drawing.Point(16, 48)
        Me.txtwebdirectory.Name = "txtwebdirectory"
        Me.txtwebdirectory.Size = New System.Drawing.Size(281, 20)
        Me.txtwebdirectory.TabIndex = 6
        '
        'lblwebdirectory
        '
        Me.lblwebdirectory.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblwebdirectory.Location = New System.Drawing.Point(16, 24)
        Me.lblwebdirectory.Name = "lblwebdirectory"
        Me.lblwebdirectory.Size = New System.Drawing.Size(113, 17)
        Me.lblwebdirectory.TabIndex = 46
        Me.lblwebdirectory.Text = "Web Directory"
        '
        'lblAppSetting
        '
        Me.lblAppSetting.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAppSetting.Location = New System.Drawing.Point(8, 0)
        Me.lblAppSetting.Name = "lblAppSetting"
        Me.lblAppSetting.Size = New System.Drawing.Size(113, 17)
        Me.lblAppSetting.TabIndex = 45
        Me.lblAppSetting.Text = "Application Settings"
        '
        'Frame3
        '
        Me.Frame3.BackColor = System.Drawing.SystemColors.Control
        Me.Frame3.Controls.Add(Me.txtLogpath_MS)
        Me.Frame3.Controls.Add(Me.Label5)
        Me.Frame3.Controls.Add(Me.Label4)
        Me.Frame3.Controls.Add(Me.BtnBrowseLog_MS)
        Me.Frame3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame3.Location = New System.Drawing.Point(8, 352)
        Me.Frame3.Name = "Frame3"
        Me.Frame3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame3.Size = New System.Drawing.Size(345, 73)
        Me.Frame3.TabIndex = 47
        Me.Frame3.TabStop = False
        Me.Frame3.Text = "Log Settings"
        '
        'txtLogpath_MS
        '
        Me.txtLogpath_MS.Location = New System.Drawing.Point(16, 40)
        Me.txtLogpath_MS.Name = "txtLogpath_MS"
        Me.txtLogpath_MS.Size = New System.Drawing.Size(281, 20)
        Me.txtLogpath_MS.TabIndex = 8
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(8, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(73, 17)
        Me.Label5.TabIndex = 49
        Me.Label5.Text = "Log Settings"
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(16, 24)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(137, 17)
        Me.Label4.TabIndex = 48
        Me.Label4.Text = "Log Directory"
        '
        'BtnBrowseLog_MS
        '
        Me.BtnBrowseLog_MS.Location = New System.Drawing.Point(304, 40)
        Me.BtnBrowseLog_MS.Name = "BtnBrowseLog_MS"
        Me.BtnBrowseLog_MS.Size = New System.Drawing.Size(25, 25)
        Me.BtnBrowseLog_MS.TabIndex = 9
        Me.BtnBrowseLog_MS.Text = "..."
        '
        '_SSTab1_TabPage1
        '
        Me._SSTab1_TabPage1.Controls.Add(Me.Frame1)
        Me._SSTab1_TabPage1.Controls.Add(Me.Frame2)
        Me._SSTab1_TabPage1.Location = New System.Drawing.Point(4, 22)
        Me._SSTab1_TabPage1.Name = "_SSTab1_TabPage1"
        Me._SSTab1_TabPage1.Size = New System.Drawing.Size(360, 428)
        Me._SSTab1_TabPage1.TabIndex = 1
        Me._SSTab1_TabPage1.Text = "Service Scheduler"
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me.txtmachine_SS)
        Me.Frame1.Controls.Add(Me.txtpassword_SS)
        Me.Frame1.Controls.Add(Me.txtusername_SS)
        Me.Frame1.Controls.Add(Me.txtdatabase_SS)
        Me.Frame1.Controls.Add(Me.txtdsn_SS)
        Me.Frame1.Controls.Add(Me.ComboPlatform_SS)
        Me.Frame1.Controls.Add(Me.lblPassword_SS)
        Me.Frame1.Controls.Add(Me.lblUsername_SS)
        Me.Frame1.Controls.Add(Me.lblDatabase_SS)
        Me.Frame1.Controls.Add(Me.lblDSN_SS)
        Me.Frame1.Controls.Add(Me.lblPlatform_SS)
        Me.Frame1.Controls.Add(Me.lblmachine_SS)
        Me.Frame1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(8, 32)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(345, 227)
        Me.Frame1.TabIndex = 37
        Me.Frame1.TabStop = False
        '
        'txtmachine_SS
        '
        Me.txtmachine_SS.Location = New System.Drawing.Point(128, 120)
        Me.txtmachine_SS.Name = "txtmachine_SS"
        Me.txtmachine_SS.Size = New System.Drawing.Size(201, 20)
        Me.txtmachine_SS.TabIndex = 13
        '
        'txtpassword_SS
        '
        Me.txtpassword_SS.Location = New System.Drawing.Point(128, 184)
        Me.txtpassword_SS.Name = "txtpassword_SS"
        Me.txtpassword_SS.PasswordChar = "*"c
        Me.txtpassword_SS.Size = New System.Drawing.Size(201, 20)
        Me.txtpassword_SS.TabIndex = 15
        '
        'txtusername_SS
        '
        Me.txtusername_SS.Location = New System.Drawing.Point(128, 152)
        Me.txtusername_SS.Name = "txtusername_SS"
        Me.txtusername_SS.Size = New System.Drawing.Size(201, 20)
        Me.txtusername_SS.TabIndex = 14
        '
        'txtdatabase_SS
        '
        Me.txtdatabase_SS.Location = New System.Drawing.Point(128, 88)
        Me.txtdatabase_SS.Name = "txtdatabase_SS"
        Me.txtdatabase_SS.Size = New System.Drawing.Size(201, 20)
        Me.txtdatabase_SS.TabIndex = 12
        '
        'txtdsn_SS
        '
        Me.txtdsn_SS.Location = New System.Drawing.Point(128, 56)
        Me.txtdsn_SS.Name = "txtdsn_SS"
        Me.txtdsn_SS.Size = New System.Drawing.Size(201, 20)
        Me.txtdsn_SS.TabIndex = 11
        '
        'ComboPlatform_SS
        '
        Me.ComboPlatform_SS.Location = New System.Drawing.Point(128, 24)
        Me.ComboPlatform_SS.Name = "ComboPlatform_SS"
        Me.ComboPlatform_SS.Size = New System.Drawing.Size(201, 22)
        Me.ComboPlatform_SS.TabIndex = 10
        '
        'lblPassword_SS
        '
        Me.lblPassword_SS.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPassword_SS.Location = New System.Drawing.Point(8, 184)
        Me.lblPassword_SS.Name = "lblPassword_SS"
        Me.lblPassword_SS.Size = New System.Drawing.Size(129, 25)
        Me.lblPassword_SS.TabIndex = 43
        Me.lblPassword_SS.Text = "Password"
        '
        'lblUsername_SS
        '
        Me.lblUsername_SS.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUsername_SS.Location = New System.Drawing.Point(8, 152)
        Me.lblUsername_SS.Name = "lblUsername_SS"
        Me.lblUsername_SS.Size = New System.Drawing.Size(129, 25)
        Me.lblUsername_SS.TabIndex = 42
        Me.lblUsername_SS.Text = "User Name"
        '
        'lblDatabase_SS
        '
        Me.lblDatabase_SS.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDatabase_SS.Location = New System.Drawing.Point(8, 88)
        Me.lblDatabase_SS.Name = "lblDatabase_SS"
        Me.lblDatabase_SS.Size = New System.Drawing.Size(129, 25)
        Me.lblDatabase_SS.TabIndex = 41
        Me.lblDatabase_SS.Text = "Database"
        '
        'lblDSN_SS
        '
        Me.lblDSN_SS.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDSN_SS.Location = New System.Drawing.Point(8, 56)
        Me.lblDSN_SS.Name = "lblDSN_SS"
        Me.lblDSN_SS.Size = New System.Drawing.Size(129, 25)
        Me.lblDSN_SS.TabIndex = 40
        Me.lblDSN_SS.Text = "DSN"
        '
        'lblPlatform_SS
        '
        Me.lblPlatform_SS.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPlatform_SS.Location = New System.Drawing.Point(8, 24)
        Me.lblPlatform_SS.Name = "lblPlatform_SS"
        Me.lblPlatform_SS.Size = New System.Drawing.Size(129, 25)
        Me.lblPlatform_SS.TabIndex = 39
        Me.lblPlatform_SS.Text = "Platform"
        '
        'lblmachine_SS
        '
        Me.lblmachine_SS.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblmachine_SS.Location = New System.Drawing.Point(8, 120)
        Me.lblmachine_SS.Name = "lblmachine_SS"
        Me.lblmachine_SS.Size = New System.Drawing.Size(121, 25)
        Me.lblmachine_SS.TabIndex = 38
        Me.lblmachine_SS.Text = "Database Server Name"
        '
        'Frame2
        '
        Me.Frame2.BackColor = System.Drawing.SystemColors.Control
        Me.Frame2.Controls.Add(Me.txtLogpath_SS)
        Me.Frame2.Controls.Add(Me.BtnBrowseLog_SS)
        Me.Frame2.Controls.Add(Me.Label3)
        Me.Frame2.Controls.Add(Me.Label2)
        Me.Frame2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame2.Location = New System.Drawing.Point(8, 264)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame2.Size = New System.Drawing.Size(345, 83)
        Me.Frame2.TabIndex = 50
        Me.Frame2.TabStop = False
        Me.Frame2.Text = "Log Settings"
        '
        'txtLogpath_SS
        '
        Me.txtLogpath_SS.Location = New System.Drawing.Point(16, 40)
        Me.txtLogpath_SS.Name = "txtLogpath_SS"
        Me.txtLogpath_SS.Size = New System.Drawing.Size(281, 20)
        Me.txtLogpath_SS.TabIndex = 16
        '
        'BtnBrowseLog_SS
        '
        Me.BtnBrowseLog_SS.Location = New System.Drawing.Point(304, 40)
        Me.BtnBrowseLog_SS.Name = "BtnBrowseLog_SS"
        Me.BtnBrowseLog_SS.Size = New System.Drawing.Size(25, 25)
        Me.BtnBrowseLog_SS.TabIndex = 17
        Me.BtnBrowseLog_SS.Text = "..."
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(16, 24)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(137, 17)
        Me.Label3.TabIndex = 52
        Me.Label3.Text = "Log Directory"
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(8, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(73, 17)
        Me.Label2.TabIndex = 51
        Me.Label2.Text = "Log Settings"
        '
        '_SSTab1_TabPage2
        '
        Me._SSTab1_TabPage2.Controls.Add(Me.fraOWsettings)
        Me._SSTab1_TabPage2.Controls.Add(Me.Frame4)
        Me._SSTab1_TabPage2.Location = New System.Drawing.Point(4, 22)
        Me._SSTab1_TabPage2.Name = "_SSTab1_TabPage2"
        Me._SSTab1_TabPage2.Size = New System.Drawing.Size(360, 428)
        Me._SSTab1_TabPage2.TabIndex = 2
        Me._SSTab1_TabPage2.Text = "OpenWorld/Other Settings"
        '
        'fraOWsettings
        '
        Me.fraOWsettings.BackColor = System.Drawing.SystemColors.Control
        Me.fraOWsettings.Controls.Add(Me.txtDelay_MS)
        Me.fraOWsettings.Controls.Add(Me.txtBatch_MS)
        Me.fraOWsettings.Controls.Add(Me.Label11)
        Me.fraOWsettings.Controls.Add(Me.Label6)
        Me.fraOWsettings.Controls.Add(Me.Label8)
        Me.fraOWsettings.Controls.Add(Me.txtconnection_MS)
        Me.fraOWsettings.Controls.Add(Me.Label1)
        Me.fraOWsettings.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraOWsettings.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fraOWsettings.Location = New System.Drawing.Point(16, 40)
        Me.fraOWsettings.Name = "fraOWsettings"
        Me.fraOWsettings.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraOWsettings.Size = New System.Drawing.Size(340, 107)
        Me.fraOWsettings.TabIndex = 35
        Me.fraOWsettings.TabStop = False
        Me.fraOWsettings.Text = "Mobile Service"
        '
        'txtDelay_MS
        '
        Me.txtDelay_MS.AcceptsReturn = True
        Me.txtDelay_MS.BackColor = System.Drawing.SystemColors.Window
        Me.txtDelay_MS.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtDelay_MS.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDelay_MS.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDelay_MS.Location = New System.Drawing.Point(104, 67)
        Me.txtDelay_MS.MaxLength = 0
        Me.txtDelay_MS.Name = "txtDelay_MS"
        Me.txtDelay_MS.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtDelay_MS.Size = New System.Drawing.Size(49, 20)
        Me.txtDelay_MS.TabIndex = 20
        '
        'txtBatch_MS
        '
        Me.txtBatch_MS.AcceptsReturn = True
        Me.txtBatch_MS.BackColor = System.Drawing.SystemColors.Window
        Me.txtBatch_MS.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtBatch_MS.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBatch_MS.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtBatch_MS.Location = New System.Drawing.Point(104, 42)
        Me.txtBatch_MS.MaxLength = 0
        Me.txtBatch_MS.Name = "txtBatch_MS"
        Me.txtBatch_MS.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtBatch_MS.Size = New System.Drawing.Size(49, 20)
        Me.txtBatch_MS.TabIndex = 19
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.SystemColors.Control
        Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label11.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(160, 77)
        Me.Label11.Name = "Label11"
        Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label11.Size = New System.Drawing.Size(49, 17)
        Me.Label11.TabIndex = 58
        Me.Label11.Text = "Minutes"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.SystemColors.Control
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(8, 69)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(89, 33)
        Me.Label6.TabIndex = 57
        Me.Label6.Text = "Get XML after every"
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.SystemColors.Control
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(8, 48)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(65, 17)
        Me.Label8.TabIndex = 55
        Me.Label8.Text = "Batch Size: "
        '
        'txtconnection_MS
        '
        Me.txtconnection_MS.Location = New System.Drawing.Point(104, 16)
        Me.txtconnection_MS.Name = "txtconnection_MS"
        Me.txtconnection_MS.Size = New System.Drawing.Size(225, 21)
        Me.txtconnection_MS.TabIndex = 18
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(105, 17)
        Me.Label1.TabIndex = 36
        Me.Label1.Text = "Component String:"
        '
        'Frame4
        '
        Me.Frame4.BackColor = System.Drawing.SystemColors.Control
        Me.Frame4.Controls.Add(Me.txtBatch_SS)
        Me.Frame4.Controls.Add(Me.Label9)
        Me.Frame4.Controls.Add(Me.txtconnection_SS)
        Me.Frame4.Controls.Add(Me.Label7)
        Me.Frame4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame4.Location = New System.Drawing.Point(16, 152)
        Me.Frame4.Name = "Frame4"
        Me.Frame4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame4.Size = New System.Drawing.Size(340, 107)
        Me.Frame4.TabIndex = 53
        Me.Frame4.TabStop = False
        Me.Frame4.Text = "Service Scheduler"
        '
        'txtBatch_SS
        '
        Me.txtBatch_SS.AcceptsReturn = True
        Me.txtBatch_SS.BackColor = System.Drawing.SystemColors.Window
        Me.txtBatch_SS.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtBatch_SS.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBatch_SS.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtBatch_SS.Location = New System.Drawing.Point(104, 42)
        Me.txtBatch_SS.MaxLength = 0
        Me.txtBatch_SS.Name = "txtBatch_SS"
        Me.txtBatch_SS.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtBatch_SS.Size = New System.Drawing.Size(49, 20)
        Me.txtBatch_SS.TabIndex = 22
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.SystemColors.Control
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(8, 47)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.Size = New System.Drawing.Size(65, 17)
        Me.Label9.TabIndex = 56
        Me.Label9.Text = "Batch Size: "
        '
        'txtconnection_SS
        '
        Me.txtconnection_SS.Location = New System.Drawing.Point(104, 16)
        Me.txtconnection_SS.Name = "txtconnection_SS"
        Me.txtconnection_SS.Size = New System.Drawing.Size(225, 21)
        Me.txtconnection_SS.TabIndex = 21
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(8, 24)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(105, 17)
        Me.Label7.TabIndex = 54
        Me.Label7.Text = "Component String:"
        '
        'ChkSavePass
        '
        Me.ChkSavePass.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkSavePass.Location = New System.Drawing.Point(77, 476)
        Me.ChkSavePass.Name = "ChkSavePass"
        Me.ChkSavePass.Size = New System.Drawing.Size(145, 25)
        Me.ChkSavePass.TabIndex = 23
        Me.ChkSavePass.Text = "Save Password"
        '
        'ChkAutoLogin
        '
        Me.ChkAutoLogin.Enabled = False
        Me.ChkAutoLogin.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkAutoLogin.Location = New System.Drawing.Point(227, 476)
        Me.ChkAutoLogin.Name = "ChkAutoLogin"
        Me.ChkAutoLogin.Size = New System.Drawing.Size(145, 25)
        Me.ChkAutoLogin.TabIndex = 24
        Me.ChkAutoLogin.Text = "Auto Login"
        '
        'ComboPlatform
        '
        Me.ComboPlatform.Location = New System.Drawing.Point(0, 0)
        Me.ComboPlatform.Name = "ComboPlatform"
        Me.ComboPlatform.Size = New System.Drawing.Size(121, 21)
        Me.ComboPlatform.TabIndex = 0
        '
        'frmEditConfigurationMergeSplit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(388, 542)
        Me.Controls.Add(Me.bCancel)
        Me.Controls.Add(Me.bOk)
        Me.Controls.Add(Me.SSTab1)
        Me.Controls.Add(Me.ChkSavePass)
        Me.Controls.Add(Me.ChkAutoLogin)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(20, 24)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmEditConfigurationMergeSplit"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Tag = "SLBL0496"
        Me.Text = "Configuration Editor"
        Me.SSTab1.ResumeLayout(False)
        Me._SSTab1_TabPage0.ResumeLayout(False)
        Me.fraDBDetails.ResumeLayout(False)
        Me.fraDBDetails.PerformLayout()
        Me.fraAppSetting.ResumeLayout(False)
        Me.fraAppSetting.PerformLayout()
        Me.Frame3.ResumeLayout(False)
        Me.Frame3.PerformLayout()
        Me._SSTab1_TabPage1.ResumeLayout(False)
        Me.Frame1.ResumeLayout(False)
        Me.Frame1.PerformLayout()
        Me.Frame2.ResumeLayout(False)
        Me.Frame2.PerformLayout()
        Me._SSTab1_TabPage2.ResumeLayout(False)
        Me.fraOWsettings.ResumeLayout(False)
        Me.fraOWsettings.PerformLayout()
        Me.Frame4.ResumeLayout(False)
        Me.Frame4.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents oBrowseFolder As System.Windows.Forms.FolderBrowserDialog
#End Region

End Class
