Option Strict Off
Option Explicit On
''' <summary>
''' Help > About: the application name and the program's version.
''' </summary>
Friend Class frmAbout
	Inherits System.Windows.Forms.Form

	Private Sub frmAbout_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Me.Text = GetI18NString("SLBL0391")
		lblTitle.Text = APPLICATION_NAME
		lblVersion.Text = My.Application.Info.Version.ToString()
	End Sub
End Class
