' Dialog that edits two sections, "SMS" and "SS", of an INI-style configuration file at
' strConfigFileNameWithPath; each section holds connection, log-path, batch and login settings for
' its own tab. On load the controls are filled from both sections through
' GetAttributeValueFromSSS, SMS first and SS second. OK validates the inputs, then writes SMS and
' then SS through SaveAttributeValueToSSS. Any write that fails sets blnSaveFailed, which
' bOk_Click clears before saving and checks afterwards. The save-password and auto-login check
' boxes are shared by both sections, so one choice is written to both.
Option Strict Off
Option Explicit On
Friend Class frmEditConfigurationMergeSplit
    Inherits System.Windows.Forms.Form
    Dim intflg As Short
    ''' <summary>
    ''' Set by SaveAttributeValueToSSS when any single write returns 0, and only cleared by
    ''' bOk_Click before a save, so it reports whether the whole SMS and SS save succeeded.
    ''' </summary>
    Dim blnSaveFailed As Boolean


    Private Sub bCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles bCancel.Click
        Me.Close()
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' The form closes after OK only when validation passes and every write succeeds. When
    ''' validation fails, nothing is written to the file.
    ''' </summary>
    Private Sub bOk_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles bOk.Click
        Dim strError As String
        If ValidateInputs() Then
            blnSaveFailed = False
            ' SMS is saved with index 0 so that webdirectory is written only into the SMS section,
            ' the same section LoadMergeSplitConfiguration reads it back from.
            SaveMergeAndSplitConfiguration("SMS", 0)
            SaveMergeAndSplitConfiguration("SS", 1)
            ' A failed write does not stop the later writes, so the file may hold some new values
            ' when this message appears; the form stays open so the user can retry.
            If blnSaveFailed Then
                MsgBox("The configuration file could not be written.", MsgBoxStyle.Critical)
            Else
                Me.Close()
                Me.Dispose()
            End If
        End If
    End Sub

    Private Sub BtnBrowseLog_SS_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BtnBrowseLog_SS.Leave
        ' Selecting the third tab before calling SSTab1_Leave routes focus to txtconnection_MS
        ' when the user tabs off this button.
        SSTab1.SelectedIndex = 2
        SSTab1_Leave(SSTab1, New System.EventArgs())
    End Sub

    Private Sub BtnBrowseLog_MS_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BtnBrowseLog_MS.Leave
        ' Selecting the second tab makes SSTab1_Leave move focus to txtdsn_SS when the user tabs
        ' off this button.
        SSTab1.SelectedIndex = 1
        SSTab1_Leave(SSTab1, New System.EventArgs())
    End Sub

    Private Sub ChkSavePass_ClickEvent(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ChkSavePass.Click
        'dont enable autologin unless save password option is enabled
        If ChkSavePass.Checked = True Then
            ' Only the enabled state changes here, so a checked auto-login box stays checked; it
            ' is written as "1" only while save-password is also checked.
            ChkAutoLogin.Enabled = True
        Else
            ChkAutoLogin.Enabled = False
        End If
    End Sub

    Private Sub cmdBrowse2_ClickEvent(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdBrowse2.Click
        Dim strDay As String
        Dim strError As String

        '-- File/folder dialog to retrieve the path for logging
        strCommand = System.Enum.GetName(GetType(enumCommads), enumCommads.Command_Save)
        ' On any error control jumps to the label below; on success execution simply falls through
        ' to it, where Err.Description is empty.
        On Error GoTo Dialog_Command_Error
        oBrowseFolder.Description = "Mobile Service Masterdata Folder" & vbCrLf & "Change data XML are generated as a result of change data sync. select the location of mobile service masterdata directory"
        If Len(txtwebdirectory.Text) > 0 Then
            ' The dialog starts at the current text, or at the startup folder when the box is
            ' empty; after a cancel SelectedPath keeps that start value, so an empty box then
            ' receives Application.StartupPath.
            oBrowseFolder.SelectedPath = txtwebdirectory.Text
        Else
            oBrowseFolder.SelectedPath = Application.StartupPath
        End If
        oBrowseFolder.ShowDialog(Me)

        txtwebdirectory.Text = oBrowseFolder.SelectedPath
Dialog_Command_Error:
        If Err.Description <> vbNullString Then
            strError = Err.Description
        End If
    End Sub

    Private Sub ComboPlatform_Change(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ComboPlatform_SS.TextChanged
        ' The labels depend on whether the second platform item is selected; setting
        ' ComboPlatform_SS.SelectedIndex during load also raises this handler, so the labels
        ' follow the saved platform.
        If ComboPlatform_SS.Text = GetI18NString("SLBL0259") Then
            lblDatabase_SS.Text = GetI18NString("SLBL0285")
            lblmachine_SS.Text = GetI18NString("SLBL0509")
        Else
            lblDatabase_SS.Text = GetI18NString("SLBL0135")
            lblmachine_SS.Text = GetI18NString("SLBL0508")
        End If
    End Sub

    Private Sub frmEditConfigurationMergeSplit_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        InitalizeSettings()
        ' Without a selected merge-and-split file the controls keep the defaults set by
        ' InitalizeSettings. SS is loaded after SMS, so the shared check boxes end up showing the
        ' SS section's values.
        If bMnSFileSelected Then
            LoadMergeSplitConfiguration("SMS")
            LoadMergeSplitConfiguration("SS")
        End If
    End Sub

    Private Function LoadMergeSplitConfiguration(ByVal sApp As String) As Integer
        Dim strDummy As String
        Dim txtdsn As TextBox
        Dim txtDatabase As TextBox
        Dim txtMachineName As TextBox
        Dim txtLogPath As TextBox
        Dim txtUserName As TextBox
        Dim txtPassword As TextBox

        If sApp = "SS" Then
            ' Load reads ldbp back and starts at the first item unless the second was saved.
            If GetAttributeValueFromSSS(sApp, "ldbp") = "2" Then
                ComboPlatform_SS.SelectedIndex = 1
            Else
                ComboPlatform_SS.SelectedIndex = 0
            End If
        End If
        Select Case sApp
            Case "SS"
                txtdsn_SS.Text = GetAttributeValueFromSSS(sApp, "dsn")
                txtdatabase_SS.Text = GetAttributeValueFromSSS(sApp, "database")
                txtmachine_SS.Text = GetAttributeValueFromSSS(sApp, "dbmachinename")
                txtusername_SS.Text = GetAttributeValueFromSSS(sApp, "user")
                txtLogpath_SS.Text = GetAttributeValueFromSSS(sApp, "logdirectory")
                txtconnection_SS.Text = GetAttributeValueFromSSS(sApp, "owbuscomponent")
                txtBatch_SS.Text = GetAttributeValueFromSSS(sApp, "batchSize")
            Case "SMS"
                txtdsn_MS.Text = GetAttributeValueFromSSS(sApp, "dsn")
                txtdatabase_MS.Text = GetAttributeValueFromSSS(sApp, "database")
                txtmachine_MS.Text = GetAttributeValueFromSSS(sApp, "dbmachinename")
                txtusername_MS.Text = GetAttributeValueFromSSS(sApp, "user")
                txtLogpath_MS.Text = GetAttributeValueFromSSS(sApp, "logdirectory")
                txtconnection_MS.Text = GetAttributeValueFromSSS(sApp, "owbuscomponent")
                txtBatch_MS.Text = GetAttributeValueFromSSS(sApp, "batchSize")
        End Select

        If sApp = "SMS" Then
            ' Delay exists only for SMS; the SS tab has no such field.
            txtDelay_MS.Text = GetAttributeValueFromSSS(sApp, "Delay")
        End If


        'Code added to load Auto and Save pass settings
        strDummy = GetAttributeValueFromSSS(sApp, "savepass")

        ' Password text is filled only when savepass is "1". Otherwise it is cleared, even if the
        ' file still holds a password.
        If strDummy = "1" Then
            ChkSavePass.Checked = True
            ChkAutoLogin.Enabled = True
            If sApp = "SS" Then
                ' The stored value is passed through EncodePWD before display, the same function
                ' SaveMergeAndSplitConfiguration applies before writing.
                txtpassword_SS.Text = EncodePWD(GetAttributeValueFromSSS(sApp, "password"))
            ElseIf sApp = "SMS" Then
                txtpassword_MS.Text = EncodePWD(GetAttributeValueFromSSS(sApp, "password"))
            End If
        Else
            ChkSavePass.Checked = False
            ChkAutoLogin.Enabled = False
            If sApp = "SS" Then
                txtpassword_SS.Text = vbNullString
            ElseIf sApp = "SMS" Then
                txtpassword_MS.Text = vbNullString
            End If
        End If

        strDummy = GetAttributeValueFromSSS(sApp, "autologin")

        If strDummy = "1" Then
            ChkAutoLogin.Checked = True
        Else
            ChkAutoLogin.Checked = False
        End If
        If (sApp = "SMS") Then
            ' webdirectory is kept only in the SMS section, matching the iIndex = 0 write in
            ' SaveMergeAndSplitConfiguration.
            txtwebdirectory.Text = GetAttributeValueFromSSS(sApp, "webdirectory")
        End If

        Select Case sApp
            Case "SMS"
                txtdsn = txtdsn_MS
                txtDatabase = txtdatabase_MS
                txtMachineName = txtmachine_MS
                txtUserName = txtusername_MS
                txtLogPath = txtLogpath_MS
                txtPassword = txtpassword_MS
            Case "SS"
                txtdsn = txtdsn_SS
                txtDatabase = txtdatabase_SS
                txtMachineName = txtmachine_SS
                txtUserName = txtusername_SS
                txtLogPath = txtLogpath_SS
                txtPassword = txtpassword_SS
        End Select

        LoadMergeSplitConfiguration = True
    End Function

    ''' <summary>
    ''' Returns an empty string when the key or section is missing, because the API default passed
    ''' here is "".
    ''' </summary>
    Public Function GetAttributeValueFromSSS(ByRef sApp As String, ByRef sKeyName As String) As String
        Dim strDefault As String
        Dim strTemp As String
        ' A 255-character buffer is preallocated for the API to fill, so longer values come back
        ' cut short.
        strTemp = Space(255)
        GetPrivateProfileString(sApp, sKeyName, "", strTemp, 255, strConfigFileNameWithPath)
        '-- Retrieve value
        GetAttributeValueFromSSS = Mid(strTemp, 1, InStr(strTemp, Chr(0)) - 1)
    End Function

    Private Function SaveAttributeValueToSSS(ByRef sApp As String, ByRef sKeyName As String, ByRef sValue As String) As Integer
        ' WritePrivateProfileString returns 0 on failure, which is recorded in blnSaveFailed; the
        ' result is also returned to the caller.
        SaveAttributeValueToSSS = WritePrivateProfileString(sApp, sKeyName, sValue, strConfigFileNameWithPath)
        If SaveAttributeValueToSSS = 0 Then blnSaveFailed = True
    End Function

    Private Function SaveMergeAndSplitConfiguration(ByVal sApp As String, ByVal iIndex As Short) As Integer

        Select Case sApp
            Case "SMS"
                SaveAttributeValueToSSS(sApp, "dsn", txtdsn_MS.Text)
                SaveAttributeValueToSSS(sApp, "database", txtdatabase_MS.Text)
                SaveAttributeValueToSSS(sApp, "dbmachinename", txtmachine_MS.Text)
                SaveAttributeValueToSSS(sApp, "user", txtusername_MS.Text)
                SaveAttributeValueToSSS(sApp, "owbuscomponent", txtconnection_MS.Text)
                SaveAttributeValueToSSS(sApp, "logdirectory", txtLogpath_MS.Text)
            Case "SS"
                SaveAttributeValueToSSS(sApp, "dsn", txtdsn_SS.Text)
                SaveAttributeValueToSSS(sApp, "database", txtdatabase_SS.Text)
                SaveAttributeValueToSSS(sApp, "dbmachinename", txtmachine_SS.Text)
                SaveAttributeValueToSSS(sApp, "user", txtusername_SS.Text)
                SaveAttributeValueToSSS(sApp, "owbuscomponent", txtconnection_SS.Text)
                SaveAttributeValueToSSS(sApp, "logdirectory", txtLogpath_SS.Text)
        End Select

        If sApp = "SS" Then
            ' SelectedIndex 0 is written as "1" and index 1 as "2", the encoding the load step
            ' reads back from ldbp.
            SaveAttributeValueToSSS(sApp, "ldbp", CStr(ComboPlatform_SS.SelectedIndex + 1))
        End If

        If sApp = "SMS" Then
            SaveAttributeValueToSSS(sApp, "Delay", txtDelay_MS.Text)
            SaveAttributeValueToSSS(sApp, "batchSize", txtBatch_MS.Text)
        End If

        If sApp = "SS" Then
            SaveAttributeValueToSSS(sApp, "batchSize", txtBatch_SS.Text)
        End If

        ' Only the SMS call passes 0, so webdirectory goes into the SMS section alone.
        If iIndex = 0 Then
            SaveAttributeValueToSSS(sApp, "webdirectory", (txtwebdirectory.Text))
        End If


        'When user want to save password, write it encoded
        If ChkSavePass.Checked = True Then
            If sApp = "SS" Then
                SaveAttributeValueToSSS(sApp, "password", EncodePWD(txtpassword_SS.Text))
            ElseIf sApp = "SMS" Then
                SaveAttributeValueToSSS(sApp, "password", EncodePWD(txtpassword_MS.Text))
            End If
            SaveAttributeValueToSSS(sApp, "savepass", "1")
        Else
            ' When save-password is off, any stored password is overwritten with an empty value
            ' rather than left in the file.
            SaveAttributeValueToSSS(sApp, "password", "")
            SaveAttributeValueToSSS(sApp, "savepass", "0")
        End If

        ' Auto-login is written as "1" only when save-password is also checked, whatever the
        ' auto-login box shows.
        If ChkSavePass.Checked And ChkAutoLogin.Checked Then
            SaveAttributeValueToSSS(sApp, "autologin", "1")
        Else
            SaveAttributeValueToSSS(sApp, "autologin", "0")
        End If
        'Write to sss file
        SaveAttributeValueToSSS(sApp, "mns", "1")

        SaveMergeAndSplitConfiguration = 1
    End Function

    Private Sub InitalizeSettings()
        'Code Added
        ComboPlatform_SS.Items.Clear()
        ComboPlatform_SS.Items.Add(GetI18NString("SLBL0464"))
        ComboPlatform_SS.Items.Add(GetI18NString("SLBL0259"))
        ComboPlatform_MS.Items.Add(GetI18NString("SLBL0464"))
        ComboPlatform_MS.Items.Add(GetI18NString("SLBL0259"))
        ComboPlatform_MS.SelectedIndex = 0
        ComboPlatform_MS.Enabled = False

        If ComboPlatform_SS.Text = GetI18NString("SLBL0259") Then
            lblDatabase_SS.Text = GetI18NString("SLBL0285")
            lblmachine_SS.Text = GetI18NString("SLBL0509")
        Else
            lblDatabase_SS.Text = GetI18NString("SLBL0135")
            lblmachine_SS.Text = GetI18NString("SLBL0508")
        End If
    End Sub

    Private Function ValidateInputs() As Boolean
        Dim strError As String

        ' Starts as False so each early Exit Function reports failure after its message; the
        ' checks run in order and stop at the first failure.
        ValidateInputs = False


        If Len(txtwebdirectory.Text) = 0 Then
            MsgBox(GetI18NString("SLBL0494"), MsgBoxStyle.Critical)
            Exit Function
        End If

        ' Dir with FileAttribute.Directory returns an empty string when the trimmed path is not an
        ' existing directory.
        If Len(Dir(Trim(txtwebdirectory.Text), FileAttribute.Directory)) = 0 Then
            MsgBox(GetI18NString("SLBL0498"), MsgBoxStyle.Critical)
            Exit Function
        End If

        ' Both connection fields must be non-blank after trimming; either one empty fails the
        ' check.
        If ((Len(Trim(txtconnection_MS.Text)) = 0) Or (Len(Trim(txtconnection_SS.Text)) = 0)) Then
            MsgBox("Please fill valid data in Openworld tab", MsgBoxStyle.Critical)
            Exit Function
        End If

        ValidateInputs = True
    End Function


    Private Sub SSTab1_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SSTab1.Leave
        ' Moves focus to the first field of the tab selected when focus leaves the tab control;
        ' the browse buttons' Leave handlers call this after choosing the tab.
        If SSTab1.SelectedIndex = 0 Then
            txtdsn_MS.Focus()
        ElseIf SSTab1.SelectedIndex = 1 Then
            txtdsn_SS.Focus()
        ElseIf SSTab1.SelectedIndex = 2 Then
            txtconnection_MS.Focus()
        End If
    End Sub
    Public Function ExecuteDispatcher() As Object
        ' Always returns 0.
        ExecuteDispatcher = 0
    End Function

    Private Sub BtnBrowseLog_MS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBrowseLog_MS.Click
        Dim strDay As String
        Dim strError As String

        '-- File/folder dialog to retrieve the path for logging
        strCommand = System.Enum.GetName(GetType(enumCommads), enumCommads.Command_Save)
        On Error GoTo Dialog_Command_Error
        oBrowseFolder.Description = "Select Log Directory" & vbCrLf & "specifies the path where the application log files are created"
        If Len(txtLogpath_MS.Text) > 0 Then
            oBrowseFolder.SelectedPath = txtLogpath_MS.Text
        Else
            ' When the box is empty the dialog starts at the Log folder under the startup path,
            ' and a cancel writes that path into the box.
            oBrowseFolder.SelectedPath = Application.StartupPath & "\Log"
        End If
        oBrowseFolder.ShowDialog(Me)

        txtLogpath_MS.Text = oBrowseFolder.SelectedPath
Dialog_Command_Error:
        If Err.Description <> vbNullString Then
            strError = Err.Description
        End If
    End Sub

    Private Sub BtnBrowseLog_SS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBrowseLog_SS.Click
        Dim strDay As String
        Dim strError As String

        '-- File/folder dialog to retrieve the path for logging
        strCommand = System.Enum.GetName(GetType(enumCommads), enumCommads.Command_Save)
        On Error GoTo Dialog_Command_Error
        oBrowseFolder.Description = "Select Log Directory" & vbCrLf & "specifies the path where the application log files are created"
        If Len(txtLogpath_SS.Text) > 0 Then
            oBrowseFolder.SelectedPath = txtLogpath_SS.Text
        Else
            ' As on the MS tab, an empty box makes the dialog start at the Log folder under the
            ' startup path, which is kept if the user cancels.
            oBrowseFolder.SelectedPath = Application.StartupPath & "\Log"
        End If
        oBrowseFolder.ShowDialog(Me)

        txtLogpath_SS.Text = oBrowseFolder.SelectedPath
Dialog_Command_Error:
        If Err.Description <> vbNullString Then
            strError = Err.Description
        End If
    End Sub

    Private Sub fraOWsettings_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fraOWsettings.Enter

    End Sub
End Class
