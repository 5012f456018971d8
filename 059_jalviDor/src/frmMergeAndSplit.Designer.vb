<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmMergeAndSplit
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
	Public WithEvents BtnCancel As System.Windows.Forms.Button
	Public WithEvents txtMnSFileName As System.Windows.Forms.TextBox
	Public WithEvents txt_ldapPwd As System.Windows.Forms.TextBox
	Public WithEvents txt_ldapAdmin As System.Windows.Forms.TextBox
	Public WithEvents txtMnSHost As System.Windows.Forms.TextBox
	Public WithEvents txtpublisherBusPortNum As System.Windows.Forms.TextBox
	Public WithEvents txtPublisherBusComp As System.Windows.Forms.TextBox
	Public WithEvents lblMnSHost As System.Windows.Forms.Label
	Public WithEvents lblPublisherBusPortNum As System.Windows.Forms.Label
	Public WithEvents lblPublisherBusComp As System.Windows.Forms.Label
	Public WithEvents framePublisherBusComponent As System.Windows.Forms.GroupBox
	Public WithEvents cmdPublisherOK As System.Windows.Forms.Button
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents Label1 As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
		Me.BtnCancel = New System.Windows.Forms.Button
		Me.txtMnSFileName = New System.Windows.Forms.TextBox
		Me.txt_ldapPwd = New System.Windows.Forms.TextBox
		Me.txt_ldapAdmin = New System.Windows.Forms.TextBox
		Me.framePublisherBusComponent = New System.Windows.Forms.GroupBox
		Me.txtMnSHost = New System.Windows.Forms.TextBox
		Me.txtpublisherBusPortNum = New System.Windows.Forms.TextBox
		Me.txtPublisherBusComp = New System.Windows.Forms.TextBox
		Me.lblMnSHost = New System.Windows.Forms.Label
		Me.lblPublisherBusPortNum = New System.Windows.Forms.Label
		Me.lblPublisherBusComp = New System.Windows.Forms.Label
		Me.cmdPublisherOK = New System.Windows.Forms.Button
		Me.Label3 = New System.Windows.Forms.Label
		Me.Label2 = New System.Windows.Forms.Label
		Me.Label1 = New System.Windows.Forms.Label
		Me.framePublisherBusComponent.SuspendLayout()
		Me.SuspendLayout()
		Me.BtnCancel.BackColor = System.Drawing.SystemColors.Control
		Me.BtnCancel.Cursor = System.Windows.Forms.Cursors.Default
		Me.BtnCancel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.BtnCancel.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BtnCancel.Location = New System.Drawing.Point(328, 208)
		Me.BtnCancel.Name = "BtnCancel"
		Me.BtnCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.BtnCancel.Size = New System.Drawing.Size(89, 25)
		Me.BtnCancel.TabIndex = 7
		Me.BtnCancel.Text = "Cancel"
		Me.BtnCancel.UseVisualStyleBackColor = False
		Me.txtMnSFileName.AcceptsReturn = True
		Me.txtMnSFileName.BackColor = System.Drawing.SystemColors.Window
		Me.txtMnSFileName.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtMnSFileName.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtMnSFileName.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtMnSFileName.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txtMnSFileName.Location = New System.Drawing.Point(112, 56)
		Me.txtMnSFileName.MaxLength = 0
		Me.txtMnSFileName.Name = "txtMnSFileName"
		Me.txtMnSFileName.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtMnSFileName.Size = New System.Drawing.Size(249, 21)
		Me.txtMnSFileName.TabIndex = 2
		Me.txt_ldapPwd.AcceptsReturn = True
		Me.txt_ldapPwd.BackColor = System.Drawing.SystemColors.Window
		Me.txt_ldapPwd.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txt_ldapPwd.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txt_ldapPwd.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txt_ldapPwd.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txt_ldapPwd.Location = New System.Drawing.Point(112, 32)
		Me.txt_ldapPwd.MaxLength = 0
		Me.txt_ldapPwd.Name = "txt_ldapPwd"
		Me.txt_ldapPwd.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
		Me.txt_ldapPwd.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txt_ldapPwd.Size = New System.Drawing.Size(249, 21)
		Me.txt_ldapPwd.TabIndex = 1
		Me.txt_ldapAdmin.AcceptsReturn = True
		Me.txt_ldapAdmin.BackColor = System.Drawing.SystemColors.Window
		Me.txt_ldapAdmin.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txt_ldapAdmin.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txt_ldapAdmin.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txt_ldapAdmin.Location = New System.Drawing.Point(112, 8)
		Me.txt_ldapAdmin.MaxLength = 0
		Me.txt_ldapAdmin.Name = "txt_ldapAdmin"
		Me.txt_ldapAdmin.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txt_ldapAdmin.Size = New System.Drawing.Size(297, 21)
		Me.txt_ldapAdmin.TabIndex = 0
		Me.framePublisherBusComponent.BackColor = System.Drawing.SystemColors.Control
		Me.framePublisherBusComponent.Controls.Add(Me.txtMnSHost)
		Me.framePublisherBusComponent.Controls.Add(Me.txtpublisherBusPortNum)
		Me.framePublisherBusComponent.Controls.Add(Me.txtPublisherBusComp)
		Me.framePublisherBusComponent.Controls.Add(Me.lblMnSHost)
		Me.framePublisherBusComponent.Controls.Add(Me.lblPublisherBusPortNum)
		Me.framePublisherBusComponent.Controls.Add(Me.lblPublisherBusComp)
		Me.framePublisherBusComponent.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.framePublisherBusComponent.ForeColor = System.Drawing.SystemColors.ControlText
		Me.framePublisherBusComponent.Location = New System.Drawing.Point(8, 88)
		Me.framePublisherBusComponent.Name = "framePublisherBusComponent"
		Me.framePublisherBusComponent.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.framePublisherBusComponent.Size = New System.Drawing.Size(409, 113)
		Me.framePublisherBusComponent.TabIndex = 8
		Me.framePublisherBusComponent.TabStop = False
		Me.framePublisherBusComponent.Text = "Publisher Bus Component"
		Me.txtMnSHost.AcceptsReturn = True
		Me.txtMnSHost.BackColor = System.Drawing.SystemColors.Window
		Me.txtMnSHost.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtMnSHost.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtMnSHost.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtMnSHost.Location = New System.Drawing.Point(144, 24)
		Me.txtMnSHost.MaxLength = 0
		Me.txtMnSHost.Name = "txtMnSHost"
		Me.txtMnSHost.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtMnSHost.Size = New System.Drawing.Size(249, 21)
		Me.txtMnSHost.TabIndex = 3
		Me.txtpublisherBusPortNum.AcceptsReturn = True
		Me.txtpublisherBusPortNum.BackColor = System.Drawing.SystemColors.Window
		Me.txtpublisherBusPortNum.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtpublisherBusPortNum.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtpublisherBusPortNum.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtpublisherBusPortNum.Location = New System.Drawing.Point(144, 72)
		Me.txtpublisherBusPortNum.MaxLength = 0
		Me.txtpublisherBusPortNum.Name = "txtpublisherBusPortNum"
		Me.txtpublisherBusPortNum.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtpublisherBusPortNum.Size = New System.Drawing.Size(81, 21)
		Me.txtpublisherBusPortNum.TabIndex = 5
		Me.txtPublisherBusComp.AcceptsReturn = True
		Me.txtPublisherBusComp.BackColor = System.Drawing.SystemColors.Window
		Me.txtPublisherBusComp.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtPublisherBusComp.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtPublisherBusComp.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtPublisherBusComp.Location = New System.Drawing.Point(144, 48)
		Me.txtPublisherBusComp.MaxLength = 0
		Me.txtPublisherBusComp.Name = "txtPublisherBusComp"
		Me.txtPublisherBusComp.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtPublisherBusComp.Size = New System.Drawing.Size(249, 21)
		Me.txtPublisherBusComp.TabIndex = 4
		Me.lblMnSHost.BackColor = System.Drawing.SystemColors.Control
		Me.lblMnSHost.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblMnSHost.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblMnSHost.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblMnSHost.Location = New System.Drawing.Point(8, 29)
		Me.lblMnSHost.Name = "lblMnSHost"
		Me.lblMnSHost.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblMnSHost.Size = New System.Drawing.Size(137, 17)
		Me.lblMnSHost.TabIndex = 13
		Me.lblMnSHost.Text = "Merge && Split Host Name:"
		Me.lblPublisherBusPortNum.BackColor = System.Drawing.SystemColors.Control
		Me.lblPublisherBusPortNum.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblPublisherBusPortNum.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblPublisherBusPortNum.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblPublisherBusPortNum.Location = New System.Drawing.Point(8, 80)
		Me.lblPublisherBusPortNum.Name = "lblPublisherBusPortNum"
		Me.lblPublisherBusPortNum.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblPublisherBusPortNum.Size = New System.Drawing.Size(89, 17)
		Me.lblPublisherBusPortNum.TabIndex = 10
		Me.lblPublisherBusPortNum.Text = "Port Number: "
		Me.lblPublisherBusComp.BackColor = System.Drawing.SystemColors.Control
		Me.lblPublisherBusComp.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblPublisherBusComp.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblPublisherBusComp.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblPublisherBusComp.Location = New System.Drawing.Point(8, 56)
		Me.lblPublisherBusComp.Name = "lblPublisherBusComp"
		Me.lblPublisherBusComp.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblPublisherBusComp.Size = New System.Drawing.Size(129, 17)
		Me.lblPublisherBusComp.TabIndex = 9
		Me.lblPublisherBusComp.Text = "Bus Component Name: "
		Me.cmdPublisherOK.BackColor = System.Drawing.SystemColors.Control
		Me.cmdPublisherOK.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdPublisherOK.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdPublisherOK.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdPublisherOK.Location = New System.Drawing.Point(232, 208)
		Me.cmdPublisherOK.Name = "cmdPublisherOK"
		Me.cmdPublisherOK.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdPublisherOK.Size = New System.Drawing.Size(89, 25)
		Me.cmdPublisherOK.TabIndex = 6
		Me.cmdPublisherOK.Text = "&OK"
		Me.cmdPublisherOK.UseVisualStyleBackColor = False
		Me.Label3.BackColor = System.Drawing.SystemColors.Control
		Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label3.Location = New System.Drawing.Point(8, 56)
		Me.Label3.Name = "Label3"
		Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label3.Size = New System.Drawing.Size(121, 17)
		Me.Label3.TabIndex = 14
		Me.Label3.Text = "M&&S File Name: "
		Me.Label2.BackColor = System.Drawing.SystemColors.Control
		Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2.Location = New System.Drawing.Point(8, 32)
		Me.Label2.Name = "Label2"
		Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2.Size = New System.Drawing.Size(121, 17)
		Me.Label2.TabIndex = 12
		Me.Label2.Text = "Password: "
		Me.Label1.BackColor = System.Drawing.SystemColors.Control
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.Location = New System.Drawing.Point(8, 8)
		Me.Label1.Name = "Label1"
		Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label1.Size = New System.Drawing.Size(113, 17)
		Me.Label1.TabIndex = 11
		Me.Label1.Text = "Directory Admin:"
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(424, 242)
		Me.Controls.Add(Me.BtnCancel)
		Me.Controls.Add(Me.txtMnSFileName)
		Me.Controls.Add(Me.txt_ldapPwd)
		Me.Controls.Add(Me.txt_ldapAdmin)
		Me.Controls.Add(Me.framePublisherBusComponent)
		Me.Controls.Add(Me.cmdPublisherOK)
		Me.Controls.Add(Me.Label3)
		Me.Controls.Add(Me.Label2)
		Me.Controls.Add(Me.Label1)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.Location = New System.Drawing.Point(3, 22)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "frmMergeAndSplit"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
		Me.Text = "Merge and Split Configuration"
		Me.framePublisherBusComponent.ResumeLayout(False)
		Me.ResumeLayout(False)
	End Sub
#End Region 
End Class
