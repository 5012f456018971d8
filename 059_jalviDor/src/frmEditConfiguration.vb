' Edits a key=value configuration file through a dialog. On load it fills the combo boxes with
' localized items, then reads the file named by strConfigFileNameWithPath into both the controls
' and the shared PC record. On OK it writes the file back only when some control differs from PC.
' LoadConfiguration, UpdatePC and ConfigDataChanged share one mapping between control states and
' stored codes: application index to satellite code, platform item to ldbp, and check boxes to "1"
' or "0". A change to that mapping must be made in all three. Change handlers keep dependent
' controls in step: the platform combo, the web directory frame, the implementation type and the
' auto-login box.
Option Strict Off
Option Explicit On

Imports System.Data
Imports System.Data.Odbc
Imports System.Threading
Imports System.IO

Friend Class frmEditConfiguration
    Inherits System.Windows.Forms.Form

    Const Button_Gap As Short = 700

    Private bInsideResize As Boolean
    Private intFillflg As Short

    ''' <summary>
    ''' Set by IsLNBackend to the same value that function returns, so it holds the result of the
    ''' last check.
    ''' </summary>
    Private bLNbackend As Boolean

    ''' <summary>
    ''' Closes without calling UpdatePC or SaveConfiguration, so PC keeps the values read from the
    ''' file and nothing is written.
    ''' </summary>
    Private Sub cmdcancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
        Dim bres As Boolean

        ' Index 3 is the fourth application item, stored as code 4009. It is the only selection
        ' that enables the web directory frame, so only then must the directory be filled in and
        ' exist.
        If ComboApplication.SelectedIndex = 3 Then
            If Len(txtwebdirectory.Text) = 0 Then
                MsgBox(GetI18NString("SLBL0494"), MsgBoxStyle.Critical)
                Exit Sub
            End If

            ' Dir with the Directory attribute returns an empty string when nothing matches the
            ' trimmed path, so a missing folder stops OK with a message.
            If Len(Dir(Trim(txtwebdirectory.Text), FileAttribute.Directory)) = 0 Then
                MsgBox(GetI18NString("SLBL0498"), MsgBoxStyle.Critical)
                Exit Sub
            End If

        End If

        ' ConfigDataChanged is called here as a function. Saving happens only when some control
        ' differs from PC. If SaveConfiguration fails, it has already shown its own message and
        ' returns False, so the form stays open for another try.
        If ConfigDataChanged = True Then
            bres = SaveConfiguration(strConfigFileNameWithPath)
            If bres = True Then
                Me.Close()
                Me.Dispose()
            End If
        Else
            Me.Close()
            Me.Dispose()
        End If
    End Sub

    Private Sub ChkSavePass_ClickEvent(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)

        If ChkSavePass.Checked = True Then
            ChkAutoLogin.Enabled = True
        Else
            ChkAutoLogin.Checked = False
            ChkAutoLogin.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Keeps dependent controls consistent with the chosen application. This also runs whenever
    ''' LoadConfiguration sets SelectedIndex, which resets the platform and implementation type
    ''' before later file lines set them again.
    ''' </summary>
    Private Sub ComboApplication_ClickEvent(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ComboApplication.SelectedIndexChanged

        If ComboApplication.SelectedIndex = 1 Then
            ComboPlatform.Enabled = True
        Else
            ' Every application except index 1 is forced to the first platform item, so UpdatePC
            ' will store ldbp "1" for them.
            ComboPlatform.SelectedIndex = 0
            ComboPlatform.Enabled = False
        End If
        If ComboApplication.SelectedIndex = 3 Then
            fralWebDir.Enabled = True
        Else
            fralWebDir.Enabled = False
        End If

        If ComboApplication.SelectedIndex = 2 Then
            ' Index 2 pins the implementation type to the third item and locks it. Any other index
            ' restores the type from PC.ImplimentationType, undoing a value forced earlier.
            cmbImplimentationType.SelectedIndex = 2
            cmbImplimentationType.Enabled = False
            fraLNSettings.Enabled = False
        Else
            cmbImplimentationType.SelectedIndex = PC.ImplimentationType
            cmbImplimentationType.Enabled = True
            fraLNSettings.Enabled = True
        End If
        ' Setting ComboPlatform.SelectedIndex in code does not raise its Leave event, so the
        ' labels are refreshed explicitly here.
        AdjustPlatform()
    End Sub


    Private Sub frmEditConfiguration_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyUp
        Dim KeyCode As Short = eventArgs.KeyCode
        ' KeyData carries the modifier flags above the low 16 bits, so dividing by &H10000 gives 1
        ' for Shift, 2 for Ctrl and 4 for Alt. For example, Ctrl+Tab is &H20009, giving 2, while
        ' Ctrl+Shift+Tab gives 3 and does not match.
        Dim Shift As Short = eventArgs.KeyData \ &H10000

        ' Ctrl+Tab toggles between tab pages 1 and 2, and from any other page it goes to page 1.
        If KeyCode = System.Windows.Forms.Keys.Tab And Shift = 2 Then
            If TSConfig.SelectedIndex = 1 Then
                TSConfig.SelectedIndex = 2
            Else
                TSConfig.SelectedIndex = 1
            End If

        End If
    End Sub

    Private Sub frmEditConfiguration_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        ' The product names are set first because InitializeComboBoxControls adds them as the
        ' application items.
        APPLICATION_NAME = GetI18NString("SLBL0372")
        ProductName_EServiceRemote = GetI18NString("SLBL0368")
        ProductName_EService = GetI18NString("SLBL0369")
        ProductName_BSS = GetI18NString("SLBL0370")
        New_Config_Title = GetI18NString("SLBL0371")

        SetToolTipTexts()

        InitializeComboBoxControls()
        SetI18NLabel_frmEditConf()

        Me.Text = Me.Text + " (" + strConfigFileName + ")"
        ' A default log path is shown before loading and is replaced only if the file has a
        ' logdirectory line.
        txtLog.Text = strDefaultLogPath
        cmdBrowse1.Enabled = False
        ' Must run after the combos are filled, because loading selects items by index and by
        ' localized text.
        LoadConfiguration(strConfigFileNameWithPath)

        ' Repeats the save-password rule for files with no autologin line, since the autologin
        ' case is otherwise what sets this state.
        If ChkSavePass.Checked = True Then
            ChkAutoLogin.Enabled = True
        Else
            ChkAutoLogin.Enabled = False
        End If

        AdjustPlatform()

        ' KeyPreview lets the form's KeyUp handler see Ctrl+Tab even while a child control has
        ' focus.
        Me.KeyPreview = True

    End Sub

    Private Sub ComboPlatform_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ComboPlatform.Leave
        AdjustPlatform()
    End Sub


    Private Sub txtconnection_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        ' Selects from the 4th character up to the first comma after it, leaving a leading
        ' three-character prefix unselected.
        txtconnection.Select(3, determineComponentLength(txtconnection.Text))
    End Sub

    ' This function returns the component length for the BUS Component setting
    Private Function determineComponentLength(ByVal i_buscomp As String) As Integer
        Dim intTestChar As Integer
        Dim ibuscomplen As Integer
        Dim intChar As Integer
        Dim x As Integer

        ' Counts characters from 1-based position 4 up to the first comma. For example,
        ' "ab=xyz,rest" counts x, y and z, then finds the comma at position 7 and returns 3, so
        ' Select(3, 3) covers "xyz".
        intChar = 4
        x = 0
        intTestChar = Len(i_buscomp)

        ' If no comma follows position 4, or the text is shorter than 4 characters, the loop ends
        ' without assigning a result and the function returns 0, giving an empty selection.
        For ibuscomplen = intChar To intTestChar
            If Mid(i_buscomp, ibuscomplen, 1) = "," Then
                determineComponentLength = x
                Exit Function
            Else
                x = x + 1
            End If

        Next

    End Function


    Private Sub txtdatabase_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        txtdatabase.Select(0, Len(txtdatabase.Text))
    End Sub


    Private Sub txtdsn_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        txtdsn.Select(0, Len(txtdsn.Text))
    End Sub


    Private Sub txtlog_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtLog.Enter
        txtLog.Select(0, Len(txtLog.Text))
    End Sub

    Private Sub txtPassword_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtpassword.Enter
        txtpassword.Select(0, Len(txtpassword.Text))
    End Sub

    Private Sub txtUserName_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtusername.Enter
        txtusername.Select(0, Len(txtusername.Text))
    End Sub

    Private Sub SetToolTipTexts()

        ToolTip1.SetToolTip(txtdsn, GetI18NString("SLBL0305"))

        ToolTip1.SetToolTip(ComboPlatform, GetI18NString("SLBL0306"))

        ToolTip1.SetToolTip(txtdatabase, GetI18NString("SLBL0313"))
        ToolTip1.SetToolTip(txtusername, GetI18NString("SLBL0314"))
        ToolTip1.SetToolTip(txtpassword, GetI18NString("SLBL0260"))
        ToolTip1.SetToolTip(ChkSavePass, GetI18NString("SLBL0040"))
        ToolTip1.SetToolTip(ChkAutoLogin, GetI18NString("SLBL0038"))

        ToolTip1.SetToolTip(txtconnection, GetI18NString("SLBL0309"))
        ToolTip1.SetToolTip(txtLog, GetI18NString("SLBL0307"))

    End Sub

    ''' <summary>
    ''' Item order matters: application indexes 1, 2 and 3 map to codes 1028, 4010 and 4009
    ''' elsewhere in this form. Platform index 0 maps to ldbp "1" and index 1 to "2".
    ''' </summary>
    Private Sub InitializeComboBoxControls()
        ComboPlatform.Items.Clear()
        ComboPlatform.Items.Add(GetI18NString("SLBL0464"))
        ComboPlatform.Items.Add(GetI18NString("SLBL0259"))

        ComboApplication.Items.Clear()
        ' The blank first item means no application; it is stored as an empty SatelliteAppln.
        ComboApplication.Items.Add("")
        ComboApplication.Items.Add(ProductName_BSS)
        ComboApplication.Items.Add(ProductName_EService)
        ComboApplication.Items.Add(ProductName_EServiceRemote)

        cmbImplimentationType.Items.Clear()
        cmbImplimentationType.Items.Add(GetI18NString("SLBL0528"))
        cmbImplimentationType.Items.Add(GetI18NString("SLBL0529"))
        cmbImplimentationType.Items.Add(GetI18NString("SLBL0535"))

        ' Starts at the first type until LoadConfiguration or the application handler selects
        ' another.
        cmbImplimentationType.SelectedIndex = 0
    End Sub

    Private Sub AdjustPlatform()

        ' Compares the displayed text with the second platform item's localized string and swaps
        ' the database and machine labels to match.
        If ComboPlatform.Text = GetI18NString("SLBL0259") Then
            lblDatabase.Text = GetI18NString("SLBL0285")
            lblmachine.Text = GetI18NString("SLBL0509")
        Else
            lblDatabase.Text = GetI18NString("SLBL0135")
            lblmachine.Text = GetI18NString("SLBL0508")
        End If

    End Sub


    Private Sub txtwebdirectory_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        txtwebdirectory.Select(0, Len(txtwebdirectory.Text))
    End Sub

    Public Function LoadConfiguration(ByRef ConfigFilePath As String) As Boolean
        Dim ConfigText As StreamReader
        Dim CodeLine As String
        Dim Position As Integer
        Dim Property_Renamed As String
        Dim datavalue As String
        Dim ivalue As Integer
        Dim bresultCode As Boolean

        ' Any runtime error in the rest of the function jumps to LoadConfiguration_Error, which
        ' shows a message and returns False.
        On Error GoTo LoadConfiguration_Error

        ' initialize default values
        LoadConfiguration = False

        ' make sure a valid path (shouldn't happen)
        If ConfigFilePath = "" Then
            ' With no path, PC is seeded from the current control contents plus fixed defaults,
            ' and the function returns False without reading anything.
            InitializePC()
            Exit Function
        End If

        ConfigText = File.OpenText(ConfigFilePath)

        ' read a line of text
        Do While ConfigText.EndOfStream = False
            CodeLine = ConfigText.ReadLine
            ' check for blank line
            If Trim(CodeLine) <> "" Then
                ' parse the line to get the property and the value
                Position = InStr(1, CodeLine, "=")
                ' The key is the text before the first "=", lowercased but not trimmed, so "dsn =
                ' x" yields the key "dsn " and matches no case. The value is everything after the
                ' first "=", trimmed, so "owbuscomponent=a=b,c" gives "a=b,c". A line with no "="
                ' gives Position 0, and Left with length -1 raises an error that ends the load
                ' through the handler.
                Property_Renamed = LCase(Strings.Left(CodeLine, Position - 1))
                datavalue = Trim(Strings.Right(CodeLine, Len(CodeLine) - Position))
                ' assign the value to the appropriate control

                Select Case Property_Renamed
                    Case "satelliteappln"
                        ' Setting SelectedIndex fires ComboApplication_ClickEvent, which resets
                        ' the platform and implementation type. The ldbp and implementationtype
                        ' lines written after SatelliteAppln by SaveConfiguration then set them
                        ' again.
                        If Trim(datavalue) = "1028" Then
                            ComboApplication.SelectedIndex = 1
                            fralWebDir.Enabled = False
                        Else
                            If Trim(datavalue) = "4010" Then
                                ComboApplication.SelectedIndex = 2
                                fralWebDir.Enabled = False
                            Else
                                If Trim(datavalue) = "4009" Then
                                    ComboApplication.SelectedIndex = 3
                                    fralWebDir.Enabled = True
                                Else
                                    ' An unrecognized code selects the blank item while PC keeps
                                    ' the raw code. ConfigDataChanged then compares "" with that
                                    ' code and reports a change.
                                    ComboApplication.SelectedIndex = 0
                                End If
                            End If
                        End If
                        PC.SatelliteAppln = Trim(datavalue)
                    Case "ldbp"
                        ' Val returns 0 for non-numeric text, so any value other than 1 selects
                        ' the second platform item.
                        ivalue = Val(datavalue)
                        If ivalue = 1 Then
                            ComboPlatform.SelectedIndex = 0
                        Else
                            ComboPlatform.SelectedIndex = 1
                        End If
                        PC.ldbp = datavalue

                    Case "dsn"
                        txtdsn.Text = datavalue
                        PC.dsn = datavalue

                    Case "database"
                        txtdatabase.Text = datavalue
                        PC.database = datavalue

                    Case "dbmachinename"
                        txtmachine.Text = datavalue
                        PC.DBMachineName = datavalue

                    Case "user"
                        txtusername.Text = datavalue
                        PC.user = datavalue

                    Case "password"
                        ' The decoded text is stored in both the box and PC, so ConfigDataChanged
                        ' compares plain text with plain text.
                        txtpassword.Text = DecodePWD(datavalue)
                        PC.password = DecodePWD(datavalue)

                    Case "savepass"
                        If Val(datavalue) = 1 Then
                            ChkSavePass.Checked = True
                        Else
                            ChkSavePass.Checked = False
                        End If
                        PC.savepass = datavalue

                    Case "autologin"
                        ivalue = Val(datavalue)
                        If ivalue = 1 Then
                            ChkAutoLogin.Checked = True
                        Else
                            ChkAutoLogin.Checked = False
                        End If
                        ' The enabled state depends on a savepass line having been read earlier.
                        ' SaveConfiguration writes savepass before autologin for this reason.
                        If ChkSavePass.Checked = True Then
                            ChkAutoLogin.Enabled = True
                        Else
                            ChkAutoLogin.Enabled = False
                        End If
                        PC.autologin = datavalue

                    Case "owbuscomponent"
                        txtconnection.Text = datavalue
                        PC.owbuscomponent = datavalue

                    Case "implementationtype"
                        ' With Option Strict Off, the trimmed text is converted to a number for
                        ' the comparison, and non-numeric text raises an error that lands in the
                        ' handler. A value of 0 selects the first item, 1 the second, and anything
                        ' else the third.
                        If Trim(datavalue) = 0 Then
                            cmbImplimentationType.SelectedItem = GetI18NString("SLBL0528")
                        Else
                            If Trim(datavalue) = 1 Then
                                cmbImplimentationType.SelectedItem = GetI18NString("SLBL0529")
                            Else
                                cmbImplimentationType.SelectedItem = GetI18NString("SLBL0535")
                            End If
                        End If
                        PC.ImplimentationType = datavalue

                    Case "logdirectory"
                        txtLog.Text = datavalue
                        PC.logdirectory = datavalue

                    Case "webdirectory"
                        txtwebdirectory.Text = datavalue
                        PC.webdirectory = datavalue

                        '----- non-visible fields; visible thru convert application -----
                    Case "currenttable"
                        ' These values go only to PC, so SaveConfiguration can write them back
                        ' unchanged; UpdatePC never touches them.
                        PC.currenttable = datavalue

                    Case "gridcols"
                        PC.gridcols = datavalue

                    Case "paneratio"
                        PC.paneratio = datavalue

                    Case "screen"
                        PC.screen = datavalue

                    Case "tablequeuetimer"
                        PC.tablequeuetimer = datavalue

                    Case "timer"
                        PC.Timer_Renamed = datavalue

                    Case "batchsize"
                        PC.batchSize = datavalue

                    Case "delay"
                        PC.Delay = datavalue

                End Select
            End If
        Loop

        '----- no problems encountered in loading the config file -----
        bresultCode = True

        ConfigText.Close()

        LoadConfiguration = bresultCode

        Exit Function

        '----- problem encountered in loading the config file -----
LoadConfiguration_Error:
        bresultCode = False
        ' Closes the reader only if the file was opened before the error.
        If ConfigText IsNot Nothing Then ConfigText.Close()
        MsgBox(GetI18NString("SLBL0167"))
        LoadConfiguration = bresultCode
        Exit Function

    End Function


    Public Function SaveConfiguration(ByRef ConfigFilePath As String) As Boolean
        Dim ConfigText As StreamWriter
        Dim results As Boolean
        Dim result As Boolean
        Dim strencpwd As String

        ' Any error from here on, including one raised while writing, jumps to
        ' SaveConfiguration_Error.
        On Error GoTo SaveConfiguration_Error

        ' initialize default return
        SaveConfiguration = False

        ' make sure a valid path
        If ConfigFilePath = "" Then
            ' The path is passed ByRef to GetConfigFileNameWithPath; if that call returns False,
            ' nothing is written and the result stays False.
            result = GetConfigFileNameWithPath(ConfigFilePath)
            If result = False Then
                Exit Function
            End If
            ConfigText = File.CreateText(ConfigFilePath)
        Else
            ' Both branches create the file or overwrite an existing one from the start.
            ConfigText = New StreamWriter(ConfigFilePath)
        End If

        '' create/save PC object with data from form
        UpdatePC()

        '----- write each property and value to line -----
        WritePropertyToFile(ConfigText, "SatelliteAppln", PC.SatelliteAppln)
        ' Key order matters on reload: ldbp follows SatelliteAppln, so the platform choice
        ' survives the reset done by the application combo's handler.
        WritePropertyToFile(ConfigText, "ldbp", PC.ldbp)
        WritePropertyToFile(ConfigText, "dsn", PC.dsn)
        WritePropertyToFile(ConfigText, "database", PC.database)
        WritePropertyToFile(ConfigText, "dbmachinename", PC.DBMachineName)

        WritePropertyToFile(ConfigText, "user", PC.user)
        WritePropertyToFile(ConfigText, "savepass", PC.savepass)

        ' The password is written, encoded, only when savepass is 1; otherwise an empty value is
        ' stored under the key.
        If Val(PC.savepass) = 1 Then
            strencpwd = EncodePWD(PC.password)
            WritePropertyToFile(ConfigText, "password", strencpwd)
        Else
            WritePropertyToFile(ConfigText, "password", "")
        End If

        WritePropertyToFile(ConfigText, "autologin", PC.autologin)
        WritePropertyToFile(ConfigText, "owbuscomponent", PC.owbuscomponent)
        ' Written as "ImplementationType", but LoadConfiguration lowercases keys, so it still
        ' matches "implementationtype".
        WritePropertyToFile(ConfigText, "ImplementationType", PC.ImplimentationType)
        WritePropertyToFile(ConfigText, "logdirectory", PC.logdirectory)
        WritePropertyToFile(ConfigText, "webdirectory", PC.webdirectory)

        '----- non-visible objects/fields added to file during conversion -----
        WritePropertyToFile(ConfigText, "tablequeuetimer", PC.tablequeuetimer)
        WritePropertyToFile(ConfigText, "timer", PC.Timer_Renamed)
        WritePropertyToFile(ConfigText, "gridcols", PC.gridcols)
        WritePropertyToFile(ConfigText, "paneratio", PC.paneratio)
        WritePropertyToFile(ConfigText, "currenttable", PC.currenttable)
        WritePropertyToFile(ConfigText, "screen", PC.screen)
        WritePropertyToFile(ConfigText, "batchsize", PC.batchSize)
        WritePropertyToFile(ConfigText, "delay", PC.Delay)

        results = True
        SaveConfiguration = results
        ConfigText.Close()
        Exit Function

SaveConfiguration_Error:
        results = False

        ' Clears the shared path and returns False, so cmdOK_Click keeps the form open.
        strConfigFileNameWithPath = ""
        MsgBox(GetI18NString("SLBL0356"))
        SaveConfiguration = results
        Exit Function

    End Function


    ''' <summary>
    ''' Writes one "property=value" line and returns True. If the write fails, it closes the writer
    ''' and returns False.
    ''' </summary>
    Public Function WritePropertyToFile(ByRef ConfigText As StreamWriter, ByRef strProperty As String, ByRef strValue As String) As Boolean
        Dim line As String
        Dim lreturn As Boolean

        '---- default setting -----
        lreturn = True

        On Error GoTo WritePropertyToFile_err

        '----- format line for property=value -----
        line = strProperty & "=" & strValue

        '----- write formatted line to file stream -----
        ConfigText.WriteLine(line)

WritePropertyToFile_happypath:
        WritePropertyToFile = lreturn

        Exit Function

WritePropertyToFile_err:
        '----- problem encountered in saving the config file -----
        ConfigText.Close()

        WritePropertyToFile = False
    End Function

    ''' <summary>
    ''' Fills PC for a configuration that has no file. Visible fields come from the controls as they
    ''' stand, and the hidden fields get fixed defaults such as tablequeuetimer "1", batchSize "100"
    ''' and Delay "30".
    ''' </summary>
    Public Sub InitializePC()
        PC.autologin = "0"
        PC.savepass = "0"
        PC.ldbp = "1"
        PC.database = Trim(txtdatabase.Text)
        PC.DBMachineName = Trim(txtmachine.Text)
        PC.dsn = Trim(txtdsn.Text)
        PC.logdirectory = Trim(txtLog.Text)
        PC.owbuscomponent = Trim(txtconnection.Text)
        PC.ImplimentationType = cmbImplimentationType.SelectedIndex
        PC.password = Trim(txtpassword.Text)
        PC.user = Trim(txtusername.Text)
        PC.webdirectory = Trim(txtwebdirectory.Text)
        PC.currenttable = ""
        PC.paneratio = ""
        PC.screen = ""
        PC.tablequeuetimer = "1"
        PC.Timer_Renamed = ""
        PC.gridcols = ""
        PC.batchSize = "100"
        PC.Delay = "30"

    End Sub

    ''' <summary>
    ''' Copies the controls into PC using the same code mapping as LoadConfiguration. The hidden
    ''' fields are left as loaded, so they pass through a save unchanged.
    ''' </summary>
    Public Sub UpdatePC()
        Dim cvalue As String

        If ComboApplication.SelectedIndex = 1 Then
            PC.SatelliteAppln = "1028"
        Else
            If ComboApplication.SelectedIndex = 2 Then
                PC.SatelliteAppln = "4010"
            Else
                If ComboApplication.SelectedIndex = 3 Then
                    PC.SatelliteAppln = "4009"
                Else
                    PC.SatelliteAppln = ""
                End If
            End If
        End If

        If ChkAutoLogin.Checked = True Then
            cvalue = "1"
        Else
            cvalue = "0"
        End If
        PC.autologin = cvalue

        If ChkSavePass.Checked = True Then
            cvalue = "1"
        Else
            cvalue = "0"
        End If
        PC.savepass = cvalue

        If Trim(ComboPlatform.Text) = GetI18NString("SLBL0259") Then
            cvalue = "2"
        Else
            cvalue = "1"
        End If
        PC.ldbp = cvalue

        PC.database = Trim(txtdatabase.Text)
        PC.DBMachineName = Trim(txtmachine.Text)
        PC.dsn = Trim(txtdsn.Text)
        PC.logdirectory = Trim(txtLog.Text)
        PC.owbuscomponent = Trim(txtconnection.Text)
        PC.ImplimentationType = cmbImplimentationType.SelectedIndex
        PC.password = Trim(txtpassword.Text)
        PC.user = Trim(txtusername.Text)
        PC.webdirectory = Trim(txtwebdirectory.Text)

    End Sub


    ''' <summary>
    ''' Rebuilds each stored value from the controls with the same mapping as UpdatePC; any single
    ''' difference makes the result True.
    ''' </summary>
    Public Function ConfigDataChanged() As Boolean
        Dim cvalue As String
        Dim DataChanged As Boolean

        DataChanged = False
        If PC.database <> Trim(txtdatabase.Text) Then DataChanged = True
        If PC.DBMachineName <> Trim(txtmachine.Text) Then DataChanged = True
        If PC.dsn <> Trim(txtdsn.Text) Then DataChanged = True
        If PC.logdirectory <> Trim(txtLog.Text) Then DataChanged = True
        If PC.owbuscomponent <> Trim(txtconnection.Text) Then DataChanged = True
        ' Trim turns the selected index into text, so index 2 is compared as "2".
        If PC.ImplimentationType <> Trim(cmbImplimentationType.SelectedIndex) Then DataChanged = True
        If PC.password <> txtpassword.Text Then DataChanged = True
        If PC.user <> Trim(txtusername.Text) Then DataChanged = True
        If PC.webdirectory <> Trim(txtwebdirectory.Text) Then DataChanged = True

        If ChkAutoLogin.Checked = True Then
            cvalue = "1"
        Else
            cvalue = "0"
        End If
        If PC.autologin <> cvalue Then DataChanged = True

        If ChkSavePass.Checked = True Then
            cvalue = "1"
        Else
            cvalue = "0"
        End If
        If PC.savepass <> cvalue Then DataChanged = True

        If Trim(ComboPlatform.Text) = GetI18NString("SLBL0259") Then
            cvalue = "2"
        Else
            cvalue = "1"
        End If
        ' The platform maps back to "2" only for the second item's text; everything else is "1".
        If PC.ldbp <> cvalue Then DataChanged = True

        If ComboApplication.SelectedIndex = 1 Then
            cvalue = "1028"
        Else
            If ComboApplication.SelectedIndex = 2 Then
                cvalue = "4010"
            Else
                If ComboApplication.SelectedIndex = 3 Then
                    cvalue = "4009"
                Else
                    cvalue = ""
                End If
            End If
        End If
        If PC.SatelliteAppln <> cvalue Then DataChanged = True

        ConfigDataChanged = DataChanged
    End Function


    Private Sub cmdBrowse2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBrowse2.Click
        On Error GoTo cmdBrowseWebDir_Click_Error

        ' Starts the folder dialog at the current web directory, or at the application folder when
        ' the box is empty.
        oBrowseFolder.Description = "Mobile Service Masterdata Folder" & vbCrLf & "Change data XML are generated as a result of change data sync. select the location of mobile service masterdata directory"
        If txtwebdirectory.Text.Length > 0 Then
            oBrowseFolder.SelectedPath = txtwebdirectory.Text
        Else
            oBrowseFolder.SelectedPath = My.Application.Info.DirectoryPath
        End If

        ' The dialog's result is not checked. After Cancel, SelectedPath keeps its starting value,
        ' so the box is either unchanged or set to the application folder if it was empty.
        oBrowseFolder.ShowDialog(Me)
        txtwebdirectory.Text = oBrowseFolder.SelectedPath

' Reached both after success and after any error; nothing is done here, so errors end the handler
' silently.
cmdBrowseWebDir_Click_Error:
        If Err.Description <> vbNullString Then
        End If

    End Sub

    ''' <summary>
    ''' Auto-login can be changed only while save password is checked. Disabling it does not clear
    ''' its check mark.
    ''' </summary>
    Private Sub ChkSavePass_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkSavePass.CheckedChanged

        If ChkSavePass.Checked = True Then
            ChkAutoLogin.Enabled = True
        Else
            ChkAutoLogin.Enabled = False
        End If

    End Sub

    Private Sub cmdBrowse1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBrowse1.Click

        oBrowseFolder.Description = "Select Log Directory" & vbCrLf & "specifies the path where the application log files are created"
        If txtLog.Text.Length > 0 Then
            oBrowseFolder.SelectedPath = txtLog.Text
        Else
            ' With an empty box, the dialog starts at a "log" subfolder of the application folder.
            oBrowseFolder.SelectedPath = My.Application.Info.DirectoryPath & "\log"
        End If
        oBrowseFolder.ShowDialog(Me)
        txtLog.Text = oBrowseFolder.SelectedPath

    End Sub

    ''' <summary>
    ''' Disposes the form whenever it closes, whether through OK, Cancel or the window's close box.
    ''' </summary>
    Private Sub frmClose(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Me.Dispose()
    End Sub

    Private Sub picHelpImplType_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picHelpImplType.Click
        MsgBox(GetI18NString("SLBL0530"))
    End Sub

    Private Sub TSConfig_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TSConfig.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Tests the database reached through the DSN for backendversion "6", returning the result and
    ''' also storing it in bLNbackend.
    ''' </summary>
    Public Function IsLNBackend() As Boolean
        Dim OdbcConn As OdbcConnection
        Dim OdbcCmd As OdbcCommand
        Dim strquery As String
        Dim strconnection As String
        Dim backend As String

        On Error GoTo IsLNBackendErr

        IsLNBackend = False
        bLNbackend = False
        strquery = "SELECT backendversion FROM tsparameters"
        ' Uses the values currently in the text boxes, not the saved ones, so unsaved edits are
        ' tested.
        strconnection = "DSN=" & txtdsn.Text & ";UID=" & txtusername.Text & ";PWD=" & txtpassword.Text & ";"
        OdbcConn = New OdbcConnection(strconnection)
        OdbcConn.Open()
        OdbcCmd = OdbcConn.CreateCommand
        OdbcCmd.CommandText = strquery
        ' ExecuteScalar returns the first column of the first row. With no row it returns Nothing,
        ' ToString raises an error, and control jumps to the label with False.
        backend = OdbcCmd.ExecuteScalar.ToString

        ' Only the exact text "6" counts; any other version leaves the result False.
        If backend = "6" Then
            IsLNBackend = True
            bLNbackend = True
        End If
' Reached after both success and error, so the connection is closed in either case when it was
' created.
IsLNBackendErr:
        If OdbcConn IsNot Nothing Then OdbcConn.Close()
        Exit Function
    End Function


    Private Sub cmbImplimentationType_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbImplimentationType.Click

    End Sub
End Class
