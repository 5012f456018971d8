' Collects host, port, LDAP credentials, a bus component path and an output file name, then runs a
' Java command through ShellProcess, writes client bus component rows for the mobile and scheduler
' products, and builds an .sss file with autologin switched on. On load it fills in a default host
' and file name and opens a database connection for each selected configuration whose product ID
' is 4009 or 1028. The OK handler works in a fixed order: validate, run the Java command, update
' the database, create the .sss file, set its keys, then clear the ShellProcess file lists. Those
' shared lists are the hand-off between ShellProcess and the .sss file step.
Option Strict Off
Option Explicit On
Friend Class frmMergeAndSplit
	Inherits System.Windows.Forms.Form
	

    ''' <summary>
    ''' Closing here skips the Java command, the database updates and the .sss file.
    ''' </summary>
    Private Sub BtnCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BtnCancel.Click
		Me.Close()
	End Sub
	
	''' <summary>
	''' The fields are checked in a fixed order: bus component, port, then file name. The first
	''' failure shows a message, focuses that box and exits before anything runs or is written.
	''' </summary>
	Private Sub cmdPublisherOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdPublisherOK.Click
		Dim sOutputFile As String
        Dim LDAPAdmin As String
        Dim LDAPPassword As String
		Dim HostName As String
		Dim Port As String
		Dim BusComponent As String
		
		If Len(Trim(txtPublisherBusComp.Text)) = 0 Then
			MsgBox("Please enter valid data for Publish Bus Component", MsgBoxStyle.Critical)
			txtPublisherBusComp.Focus()
			Exit Sub
		End If
		
		' IsNumeric accepts any numeric text, so a value such as "12.5" passes. The port gets no
		' integer or range check.
		If Not IsNumeric(txtpublisherBusPortNum.Text) Then
			MsgBox("Please enter valid data for Port Number", MsgBoxStyle.Critical)
			txtpublisherBusPortNum.Focus()
			Exit Sub
		End If

        If Len(Trim(txtMnSFileName.Text)) = 0 Then
            MsgBox("Please enter valid data for Merge and Split File Name", MsgBoxStyle.Critical)
            txtMnSFileName.Focus()
            Exit Sub
        End If

        'MnS Component...
        BusComponent = "PUBLBUSCOMP"
        HostName = Me.txtMnSHost.Text
        Port = Me.txtpublisherBusPortNum.Text
        LDAPAdmin = Me.txt_ldapAdmin.Text
        LDAPPassword = Me.txt_ldapPwd.Text
        Dim WFPath As String = Me.txtPublisherBusComp.Text
        sOutputFile = ""
        ' An empty string is passed as the output file argument.
        ShellProcess.ExecuteJavaCommand(BusComponent, HostName, Port, LDAPAdmin, LDAPPassword, WFPath, sOutputFile)

        'Update the database with MnS components information...
        '----------------------------------------
        UpdateDatabaseWithMnSComponents()
        '----------------------------------------

        createSSSFileforMergeAndSplit(ShellProcess.sFilesForMnS_SMS, ShellProcess.sFilesForMnS_SS, (Me.txtMnSFileName.Text))
        ' These keys are written only after the file has been created. The same key goes into both
        ' the SS and SMS sections.
        SaveAttributeValueToSSS("SS", "autologin", "1", (Me.txtMnSFileName.Text))
        SaveAttributeValueToSSS("SMS", "autologin", "1", (Me.txtMnSFileName.Text))
        ShellProcess.sFilesForMnS_SMS = ""
        ShellProcess.sFilesForMnS_SS = ""
        Me.Close()
    End Sub
	
    ''' <summary>
    ''' Writes key=value under [sApp] in an INI-style file in the lib folder next to the executable.
    ''' For example, ("SS","autologin","1","Default_M&amp;S.sss") writes autologin=1 under [SS]. The
    ''' API returns zero on failure, and both callers ignore the result.
    ''' </summary>
    Private Function SaveAttributeValueToSSS(ByRef sApp As String, ByRef sKeyName As String, ByRef sValue As String, ByRef sFilename As String) As Integer
        Return WritePrivateProfileString(sApp, sKeyName, sValue, My.Application.Info.DirectoryPath & "\lib\" & sFilename)
    End Function
	
    ''' <summary>
    ''' Has no declared return type and returns nothing. Its calls alternate between mobile service
    ''' and service scheduler, one pair per block.
    ''' </summary>
    Private Function UpdateDatabaseWithMnSComponents()


        'This code is in connection for MNS configuration...

        'To update Clientbuscomponent table for Service Scheduler and Mobile services...
        '--------------------------------------------------------------------------------
        ShellProcess.UpdateDatabaseWithClientBusComponents(ShellProcess.PRODUCT_IDENTIFIER.enumMobileService, 230)
        ShellProcess.UpdateDatabaseWithClientBusComponents(ShellProcess.PRODUCT_IDENTIFIER.enumServiceScheduler, 203)

        ShellProcess.UpdateDatabaseWithClientBusComponents(ShellProcess.PRODUCT_IDENTIFIER.enumMobileService, 240)
        ShellProcess.UpdateDatabaseWithClientBusComponents(ShellProcess.PRODUCT_IDENTIFIER.enumServiceScheduler, 216)

        ShellProcess.UpdateDatabaseWithClientBusComponents(ShellProcess.PRODUCT_IDENTIFIER.enumMobileService, 224)
        ShellProcess.UpdateDatabaseWithClientBusComponents(ShellProcess.PRODUCT_IDENTIFIER.enumServiceScheduler, 204)

        ShellProcess.UpdateDatabaseWithClientBusComponents(ShellProcess.PRODUCT_IDENTIFIER.enumMobileService, 220)
        ShellProcess.UpdateDatabaseWithClientBusComponents(ShellProcess.PRODUCT_IDENTIFIER.enumServiceScheduler, 209)

        ShellProcess.UpdateDatabaseWithClientBusComponents(ShellProcess.PRODUCT_IDENTIFIER.enumMobileService, 229)
        ShellProcess.UpdateDatabaseWithClientBusComponents(ShellProcess.PRODUCT_IDENTIFIER.enumServiceScheduler, 205)

        ShellProcess.UpdateDatabaseWithClientBusComponents(ShellProcess.PRODUCT_IDENTIFIER.enumMobileService, 234)
        ShellProcess.UpdateDatabaseWithClientBusComponents(ShellProcess.PRODUCT_IDENTIFIER.enumServiceScheduler, 208)

        ShellProcess.UpdateDatabaseWithClientBusComponents(ShellProcess.PRODUCT_IDENTIFIER.enumMobileService, 236)
        ShellProcess.UpdateDatabaseWithClientBusComponents(ShellProcess.PRODUCT_IDENTIFIER.enumServiceScheduler, 210)

        ShellProcess.UpdateDatabaseWithClientBusComponents(ShellProcess.PRODUCT_IDENTIFIER.enumMobileService, 235)
        ShellProcess.UpdateDatabaseWithClientBusComponents(ShellProcess.PRODUCT_IDENTIFIER.enumServiceScheduler, 211)

        '-----------------------------------        
    End Function

    Private Sub frmMergeAndSplit_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim j As Short
        ' The local machine name becomes the default host.
        Me.txtMnSHost.Text = Environ("ComputerName")
        Me.txtMnSFileName.Text = "Default_M&S.sss"
        ' List item j is matched with argsArray(j + 1), so argsArray is offset by one from the
        ' list.
        For j = 0 To frmConfigurationSelector.LVConfig.Items.Count - 1
            If frmConfigurationSelector.LVConfig.Items.Item(j).Selected = True Then
                Dim i As Integer = j + 1
                ' Product IDs are compared as text, and items with any other ID are skipped. Each
                ' selected item that matches makes its own connection call, in list order.
                If argsArray(i).iProductID = "4009" Then
                    'Get the database connect (for mobile)...
                    ShellProcess.DatabaseConnection(ShellProcess.PRODUCT_IDENTIFIER.enumMobileService, argsArray(i).sDsn, argsArray(i).sUser, argsArray(i).sPwd, False)
                ElseIf argsArray(i).iProductID = "1028" Then
                    ShellProcess.DatabaseConnection(ShellProcess.PRODUCT_IDENTIFIER.enumServiceScheduler, argsArray(i).sDsn, argsArray(i).sUser, argsArray(i).sPwd, False)
                End If
            End If
        Next j
    End Sub
End Class
