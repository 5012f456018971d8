' Lists the configuration files found in the lib folder under the application directory, and lets
' the user create, edit, rename, delete, run or pair them. FillListView parses each accepted
' file's key=value lines into the list columns and into the shared argsArray, whose entry n
' belongs to the n-th row added (entry 0 is unused). The selection handlers keep the shared
' strConfigFileName, strConfigFileNameWithPath and bMnSFileSelected fields on the single selected
' row, and enable buttons by how many rows are selected. The menu and toolbar actions all read
' those fields. Actions that change files open another form or delete a file, then call
' mnuRefresh_Click, which refills the list and reselects the earlier row by name.
Option Strict Off
Option Explicit On
Imports Microsoft.Win32
Imports System.Data.Odbc
Imports System.IO


Partial Friend Class frmConfigurationSelector
	Inherits System.Windows.Forms.Form

	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub

    ''' <summary>
    ''' Runs the message loop on the form's default instance, so the application ends when this form
    ''' closes.
    ''' </summary>
    <System.STAThread()> Public Shared Sub Main()
        System.Windows.Forms.Application.Run(frmConfigurationSelector)
    End Sub

    ''' <summary>
    ''' Captions are localized first, then the log and lib folders are made. The header must exist
    ''' before FillListView, which pads every row to the column count. Once the error handler is
    ''' set, a failure in any later step shows the error number and description and skips the rest,
    ''' so the list stays empty if, for example, the lib folder cannot be created.
    ''' </summary>
    Private Sub frmConfigurationSelector_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' The splash form is shown modally, so nothing below runs until it closes.
        frmSplash.ShowDialog()
        APPLICATION_NAME = GetI18NString("SLBL0372")
        ProductName_EServiceRemote = GetI18NString("SLBL0368")
        ProductName_EService = GetI18NString("SLBL0369")
        ProductName_BSS = GetI18NString("SLBL0370")
        New_Config_Title = GetI18NString("SLBL0371")

        With Me
            .Text = GetI18NString("SLBL0372")
            .mnuFile.Text = GetI18NString("SLBL0398")
            .mnuExit.Text = GetI18NString("SLBL0381")
            .mnuNew.Text = GetI18NString("SLBL0399")
            .mnuUpdate.Text = GetI18NString("SLBL0400")
            .mnuDelete.Text = GetI18NString("SLBL0401")
            .mnuRename.Text = GetI18NString("SLBL0458")
            .mnuView.Text = GetI18NString("SLBL0382")
            .mnuToolbar.Text = GetI18NString("SLBL0402")
            .mnuStatusbar.Text = GetI18NString("SLBL0403")
            .mnuRefresh.Text = GetI18NString("SLBL0384")
            .mnuRun.Text = GetI18NString("SLBL0404")
            .mnuExecute.Text = GetI18NString("SLBL0405")
            .mnuHelp.Text = GetI18NString("SLBL0392")
            .mnuAbout.Text = GetI18NString("SLBL0391")
            .mnuSetDefault.Text = GetI18NString("SLBL0406")
            .mnuTools.Text = GetI18NString("SLBL0390")
            .mnuOptions.Text = GetI18NString("SLBL0407")
        End With

        With Me
            ' The designer's tooltip text holds a resource key that is swapped for its
            ' translation. The extra parentheses pass the property by value rather than ByRef.
            _tbExit_Button1.ToolTipText = GetI18NString((_tbExit_Button1.ToolTipText))
            _tbExecute_Button1.ToolTipText = GetI18NString((_tbExecute_Button1.ToolTipText))
            _tbNED_Button1.ToolTipText = GetI18NString((_tbNED_Button1.ToolTipText))
            _tbNED_Button2.ToolTipText = GetI18NString((_tbNED_Button2.ToolTipText))
            _tbNED_Button3.ToolTipText = GetI18NString((_tbNED_Button3.ToolTipText))
            _tbRefresh_Button1.ToolTipText = GetI18NString((_tbRefresh_Button1.ToolTipText))
        End With

        On Error GoTo standarderror
        strDefaultLogPath = My.Application.Info.DirectoryPath & "\log"
        If Not Directory.Exists(strDefaultLogPath) Then
            Directory.CreateDirectory(strDefaultLogPath)
        End If

        strConfigFileParentFolder = My.Application.Info.DirectoryPath & "\lib"
        If Not Directory.Exists(strConfigFileParentFolder) Then
            Directory.CreateDirectory(strConfigFileParentFolder)
        End If

        CreateListViewHeader()
        FillListView()
        ' The merge-and-split button stays off until exactly two rows are selected.
        _tbNED_Button4.Enabled = False
        Exit Sub

standarderror:
        MsgBox(Str(Err.Number) & " " & Err.Description, MsgBoxStyle.Information)
    End Sub

    ''' <summary>
    ''' Rebuilds the list and argsArray from scratch on every call. It reads every file isBSSFile
    ''' accepts. Each non-blank line is split at its first "=" into a lowercased key and a trimmed
    ''' value, and the known keys fill fixed columns or argsArray fields. Ends by making the first
    ''' row current.
    ''' </summary>
    Public Sub FillListView()

        LVConfig.Items.Clear()

        ' Only files directly in the lib folder are listed, in the order the file system returns
        ' them.
        Dim strFiles() As String = Directory.GetFiles(strConfigFileParentFolder)

        Dim nextFile As String
        ' ReDim gives indexes 0 to file count. Rows are numbered from 1, so even if every file is
        ' accepted the last row still fits. Earlier entries are discarded.
        ReDim argsArray(strFiles.Length)
        Dim strValueArray() As String
        Dim intIndex As Short
        Dim strArgName As String
        Dim strArgValue As String
        Dim lvListItem As ListViewItem
        Dim intRowNumber As Short
        Dim line As String

        intRowNumber = 0

        For Each nextFile In strFiles
            If isBSSFile(nextFile) Then
                intRowNumber = intRowNumber + 1
                ' The row number doubles as the image index. With the list cleared and unsorted,
                ' row n sits at Items index n - 1, which the [SMS] bolding relies on.
                lvListItem = LVConfig.Items.Add(FileIO.FileSystem.GetName(nextFile), intRowNumber)
                argsArray(intRowNumber).sFilename = nextFile

                strValueArray = File.ReadAllLines(nextFile)

                Dim lineIndex As Integer

                For lineIndex = 0 To strValueArray.Length - 1
                    line = strValueArray(lineIndex)

                    ' The match is case-sensitive after trimming. A file with this line gets a
                    ' bold row, which the selection handlers read as a merge-and-split file, and
                    ' no lines after it are parsed.
                    If Trim(line) = "[SMS]" Then
                        LVConfig.Items(intRowNumber - 1).Font = New Font(LVConfig.Items(intRowNumber - 1).Font, FontStyle.Bold)
                        Exit For
                    ElseIf Trim(line) <> "" Then
                        ' A non-blank line with no "=" ends parsing of this file but keeps the
                        ' keys read so far. A section header such as "[Main]" on the first line
                        ' leaves the row with only its file name.
                        intIndex = InStr(1, line, "=")
                        If intIndex = 0 Then
                            Exit For
                        End If
                        ' Only the value is trimmed, not the key. "dsn=Sales" gives intIndex 4,
                        ' key "dsn" and value Right(line, 9 - 4) = "Sales". "dsn = Sales" gives
                        ' the key "dsn " (with a trailing space), which matches no case.
                        strArgName = LCase(Strings.Left(line, intIndex - 1))
                        strArgValue = Trim(Strings.Right(line, Len(line) - intIndex))
                        ' Columns are filled by position, and SubItems(0) is the file name. The
                        ' row first gets a blank subitem per column, so each key lands in its own
                        ' column whatever keys come before it. A repeated key overwrites its column.
                        Do While lvListItem.SubItems.Count < LVConfig.Columns.Count
                            lvListItem.SubItems.Add("")
                        Loop
                        Select Case strArgName
                            ' Only the three known codes set iProductID. Any other value blanks
                            ' the Application column and leaves the product ID as ReDim left it.
                            Case "satelliteappln"

                                Select Case strArgValue
                                    Case "1028"
                                        If lvListItem.SubItems.Count > 1 Then
                                            lvListItem.SubItems(1).Text = ProductName_BSS
                                        Else
                                            lvListItem.SubItems.Insert(1, New ListViewItem.ListViewSubItem(Nothing, ProductName_BSS))
                                        End If
                                        argsArray(intRowNumber).iProductID = CShort(strArgValue)
                                    Case "4010"
                                        If lvListItem.SubItems.Count > 1 Then
                                            lvListItem.SubItems(1).Text = ProductName_EService
                                        Else
                                            lvListItem.SubItems.Insert(1, New ListViewItem.ListViewSubItem(Nothing, ProductName_EService))
                                        End If
                                        argsArray(intRowNumber).iProductID = CShort(strArgValue)
                                    Case "4009"
                                        If lvListItem.SubItems.Count > 1 Then
                                            lvListItem.SubItems(1).Text = ProductName_EServiceRemote

                                        Else
                                            lvListItem.SubItems.Insert(1, New ListViewItem.ListViewSubItem(Nothing, ProductName_EServiceRemote))
                                        End If
                                        argsArray(intRowNumber).iProductID = CShort(strArgValue)
                                    Case Else
                                        If lvListItem.SubItems.Count > 1 Then
                                            lvListItem.SubItems(1).Text = ""
                                        Else
                                            lvListItem.SubItems.Insert(1, New ListViewItem.ListViewSubItem(Nothing, ""))
                                        End If
                                End Select
                            Case "dsn"
                                If lvListItem.SubItems.Count > 2 Then
                                    lvListItem.SubItems(2).Text = strArgValue

                                Else
                                    lvListItem.SubItems.Insert(2, New ListViewItem.ListViewSubItem(Nothing, strArgValue))
                                End If
                                argsArray(intRowNumber).sDsn = strArgValue
                            Case "database"
                                If lvListItem.SubItems.Count > 3 Then
                                    lvListItem.SubItems(3).Text = strArgValue

                                Else
                                    lvListItem.SubItems.Insert(3, New ListViewItem.ListViewSubItem(Nothing, strArgValue))
                                End If
                            Case "user"
                                If lvListItem.SubItems.Count > 4 Then
                                    lvListItem.SubItems(4).Text = strArgValue

                                Else
                                    lvListItem.SubItems.Insert(4, New ListViewItem.ListViewSubItem(Nothing, strArgValue))
                                End If
                                argsArray(intRowNumber).sUser = strArgValue
                            Case "owbuscomponent"
                                If lvListItem.SubItems.Count > 5 Then
                                    lvListItem.SubItems(5).Text = strArgValue
                                Else
                                    lvListItem.SubItems.Insert(5, New ListViewItem.ListViewSubItem(Nothing, strArgValue))
                                End If
                            Case "logdirectory"
                                If lvListItem.SubItems.Count > 6 Then
                                    lvListItem.SubItems(6).Text = strArgValue
                                Else
                                    lvListItem.SubItems.Insert(6, New ListViewItem.ListViewSubItem(Nothing, strArgValue))
                                End If
                            ' These keys are accepted and deliberately ignored here.
                            Case "webdirectory", "masterdatadirectory"

                            Case "ldbp"
                                ' The database type drives mnuExecuteJS_Click, where type 2
                                ' resolves the DSN through getTNSName.
                                argsArray(intRowNumber).iDBtype = CShort(strArgValue)
                            Case "password"
                                ' Only the EncodePWD result is kept. That value is what later goes
                                ' into ODBC connection strings and the RunServer.bat arguments.
                                argsArray(intRowNumber).sPwd = EncodePWD(strArgValue)
                            Case "dbmachinename"
                                argsArray(intRowNumber).sDBmachine = strArgValue
                        End Select
                    End If
                Next
            End If
        Next

        ' Selecting the first row can raise ItemSelectionChanged, which sets the same fields. They
        ' are still set here so they are valid when the list is empty or the event does not fire.
        If LVConfig.Items.Count > 0 Then
            LVConfig.Items(0).Selected = True
            LVConfig.Items(0).Focused = True
            strConfigFileName = LVConfig.Items(0).Text
            strConfigFileNameWithPath = strConfigFileParentFolder & "\" & strConfigFileName
        Else
            strConfigFileName = ""
            strConfigFileNameWithPath = ""
        End If

        HandleCoolBar()

    End Sub

    ''' <summary>
    ''' Enables edit, delete and execute only by whether any rows exist. The selection handlers then
    ''' refine this by how many rows are selected.
    ''' </summary>
    Public Sub HandleCoolBar()

        If (LVConfig.Items.Count = 0) Then
            _tbNED_Button2.Enabled = False
            _tbNED_Button3.Enabled = False
            _tbExecute_Button1.Enabled = False
            mnuExecute.Enabled = False
            mnuUpdate.Enabled = False
            mnuDelete.Enabled = False
        Else
            _tbNED_Button2.Enabled = True
            _tbNED_Button3.Enabled = True
            _tbExecute_Button1.Enabled = True
            mnuExecute.Enabled = True
            mnuUpdate.Enabled = True
            mnuDelete.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' The column order fixes the subitem indexes FillListView writes: 1 application, 2 DSN, 3
    ''' database, 4 user, 5 component, 6 log directory. Each call appends seven more columns, so it
    ''' is only called from Load.
    ''' </summary>
    Public Sub CreateListViewHeader()

        LVConfig.Columns.Add("Filename", GetI18NString("SLBL0351"), 100)
        LVConfig.Columns.Add("Application", GetI18NString("SLBL0025"), 100)
        LVConfig.Columns.Add("DSN", GetI18NString("SLBL0352"), 70)
        LVConfig.Columns.Add("Database", GetI18NString("SLBL0135"), 80)
        LVConfig.Columns.Add("User", GetI18NString("SLBL0353"), 60)
        LVConfig.Columns.Add("OW Bus Component", GetI18NString("SLBL0355"), 100)
        LVConfig.Columns.Add("Log Directory", GetI18NString("SLBL0354"), 105)

    End Sub

    ''' <summary>
    ''' Renames the current file on disk after an in-place edit. The typed label is passed through
    ''' BuildBSSFileName to get the stored file name. Only the path field is updated;
    ''' strConfigFileName keeps the old name.
    ''' </summary>
    Private Sub LVConfig_AfterLabelEdit(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.LabelEditEventArgs) Handles LVConfig.AfterLabelEdit
        Dim Cancel As Boolean = eventArgs.CancelEdit
        Dim NewString As String = eventArgs.Label

        Dim NewStringStorage As String
        Dim NewStringWithPath As String

        On Error GoTo StandardError

        ' A cancelled edit gives a Nothing label. Trim turns that into "", so pressing Esc renames
        ' nothing. "And" evaluates both sides.
        If NewString <> strConfigFileName And Len(Trim(NewString)) <> 0 Then

            NewStringStorage = BuildBSSFileName(NewString)

            NewStringWithPath = strConfigFileParentFolder & "\" & NewStringStorage


            ' Directory.Move also moves files. If the target name already exists it raises an
            ' error, which the handler shows.
            Directory.Move(strConfigFileNameWithPath, NewStringWithPath)
            strConfigFileNameWithPath = NewStringWithPath

        End If

        Exit Sub

StandardError:

        MsgBox(Err.Description)

    End Sub

    ''' <summary>
    ''' Same selection logic as LVConfig_ItemSelectionChanged. This copy has no Handles clause.
    ''' </summary>
    Private Sub LVConfig_ItemClick(ByVal Item As ListViewItem)

        Dim i As Short
        Dim intCounter As Short

        For i = 0 To LVConfig.Items.Count - 1
            If LVConfig.Items(i).Selected Then
                LVConfig.Items(i).Focused = True
                intCounter = intCounter + 1
            End If

        Next i


        ' Edit, delete and execute act on one current file, so they are disabled when more than
        ' one row is selected.
        If intCounter > 1 Then
            tbExecute.Items(0).Enabled = False
            _tbNED_Button2.Enabled = False
            _tbNED_Button3.Enabled = False
            _tbExecute_Button1.Enabled = False
        Else
            tbExecute.Items(0).Enabled = True
            _tbNED_Button2.Enabled = True
            _tbNED_Button3.Enabled = True
            _tbExecute_Button1.Enabled = True
        End If

        If intCounter = 2 Then
            _tbNED_Button4.Enabled = True

        Else
            _tbNED_Button4.Enabled = False

        End If
        ' With exactly one row selected, a bold font marks a merge-and-split file, and the current
        ' path is rebuilt from the row text.
        If intCounter = 1 Then
            If LVConfig.FocusedItem.Font.Bold = True Then
                bMnSFileSelected = True
            Else
                bMnSFileSelected = False
            End If

            strConfigFileName = LVConfig.FocusedItem.Text
            strConfigFileNameWithPath = strConfigFileParentFolder & "\" & strConfigFileName

        End If

    End Sub

    ''' <summary>
    ''' The ListView sorts by item text only, so every column click just flips the direction. This
    ''' method has no Handles clause.
    ''' </summary>
    Private Sub LVConfig_ColumnClick(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.ColumnClickEventArgs)
        Dim Column As ColumnHeader = LVConfig.Columns(eventArgs.Column)
        If LVConfig.Sorting = SortOrder.Ascending Then
            LVConfig.Sorting = SortOrder.Descending
        Else
            LVConfig.Sorting = SortOrder.Ascending
        End If
    End Sub

    Private Sub LVConfig_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LVConfig.Click


    End Sub

    ''' <summary>
    ''' Both branches make the same call; mnuExecute_Click itself chooses between merge-and-split
    ''' and the normal run.
    ''' </summary>
    Private Sub LVConfig_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles LVConfig.DoubleClick
        If LVConfig.Items.Count > 0 Then
            If bMnSFileSelected = True Then
                mnuExecute_Click(eventSender, eventArgs)
            Else
                mnuExecute_Click(eventSender, eventArgs)
            End If
        End If


    End Sub


    ''' <summary>
    ''' Pairs two selected rows of different accepted products into sFilesForMnS_SMS (product 4009)
    ''' and sFilesForMnS_SS (product 1028), then opens frmMergeAndSplit. Product 0 or 4010 rejects
    ''' the selection. argsArray(index + 1) matches list row index only while the rows keep the
    ''' order FillListView added them in.
    ''' </summary>
    Public Sub MnSConfig_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnSConfig.Click
        Dim index As Short

        Dim strProduct As String = ""
        For index = 0 To LVConfig.Items.Count - 1
            If LVConfig.Items(index).Selected Then

                ' An empty strProduct means no selected row has been accepted yet. iProductID is
                ' stored as a string, so a zero product reads as "0".
                If strProduct = "" Or strProduct = "0" Then

                    strProduct = argsArray(index + 1).iProductID
                    If strProduct = 0 Then 'invalid product
                        MsgBox("invalid products for Merge and split")
                        Exit Sub
                    ElseIf strProduct = "4010" Then
                        MsgBox("invalid products for Merge and split")
                        Exit Sub
                    ElseIf strProduct = "4009" Then
                        sFilesForMnS_SMS = argsArray(index + 1).sFilename
                    ElseIf strProduct = "1028" Then
                        sFilesForMnS_SS = argsArray(index + 1).sFilename

                    End If
                Else
                    ' The second row is rejected if it has the same product as the first, or
                    ' product 4010 or 0. Selecting two 4009 rows therefore stops here.
                    If strProduct = argsArray(index + 1).iProductID Or argsArray(index + 1).iProductID = 4010 Or argsArray(index + 1).iProductID = 0 Then 'invalid product
                        MsgBox("invalid products for Merge and split")
                        Exit Sub
                    ElseIf argsArray(index + 1).iProductID = "4009" Then
                        sFilesForMnS_SMS = argsArray(index + 1).sFilename

                    ElseIf argsArray(index + 1).iProductID = "1028" Then
                        sFilesForMnS_SS = argsArray(index + 1).sFilename

                    End If
                    ' These shared file fields are not cleared in this method, so a name kept from
                    ' an earlier call also counts. Selecting 4009 then 1028 fills both, opens the
                    ' dialog modally, and refreshes afterwards.
                    If Len(Trim(sFilesForMnS_SMS)) <> 0 And Len(Trim(sFilesForMnS_SS)) <> 0 Then
                        frmMergeAndSplit.ShowDialog()
                        Me.mnuRefresh_Click(Me.mnuRefresh, New System.EventArgs())

                    End If
                End If


            End If
        Next index

    End Sub

    Public Sub mnuAbout_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuAbout.Click
        frmAbout.ShowDialog()
    End Sub

    ''' <summary>
    ''' Deletes the current file after a localized yes/no prompt. The list is refreshed whether or
    ''' not the delete succeeded.
    ''' </summary>
    Public Sub mnuDelete_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuDelete.Click
        If MsgBox(GetI18NString("SLBL0029"), MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            'delete ini file
            DeleteConfigFile(strConfigFileNameWithPath)
            'refresh listview
            Me.mnuRefresh_Click(Me.mnuRefresh, New System.EventArgs())
        End If
    End Sub

    ''' <summary>
    ''' A bold current row goes to ExecuteMergeAndSplit. Any other row starts iBSrvSyn.exe with /F
    ''' and the quoted path, so a path with spaces stays one argument. Any failure, such as the
    ''' program not being found, lands in the handler.
    ''' </summary>
    Public Sub mnuExecute_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuExecute.Click
        On Error GoTo StandardError

        Dim strReplace As Object
        Dim strArgs As String
        Dim strFile As Object

        If bMnSFileSelected Then
            ExecuteMergeAndSplit(strConfigFileNameWithPath)

        Else
            'run the config file
            strArgs = " /F """ & strConfigFileNameWithPath & """"
            strFile = Shell("iBSrvSyn.exe " & strArgs, AppWinStyle.NormalFocus)

            If LVConfig.FocusedItem.SubItems(1).Text <> "DORVODOR eService" Then
                If bMnSFileSelected Then
                    mnuExecuteJS_Click(mnuExecuteJS, New System.EventArgs())
                End If


            End If
        End If



        Exit Sub

StandardError:
        ' The localized template takes a line break in place of %1 and the error text in place of
        ' %2.
        strReplace = Replace(GetI18NString("SLBL0126"), "%1", vbCrLf)
        strReplace = Replace(strReplace, "%2", Err.Description)
        MsgBox(strReplace, MsgBoxStyle.Critical)

    End Sub

    ''' <summary>
    ''' Builds one quoted argument per selected row, of the form "product;dsn;user;password;dbtype",
    ''' and starts RunServer.bat minimized with them. Rows with product 4010 are skipped. Any error
    ''' shows the reason and starts nothing.
    ''' </summary>
    Public Sub mnuExecuteJS_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuExecuteJS.Click
        Dim intIndex As Short
        Dim DSN As String
        On Error GoTo ErrorHandler
        Dim line As String
        For intIndex = 0 To LVConfig.Items.Count - 1
            If LVConfig.Items(intIndex).Selected Then

                If argsArray(intIndex + 1).iProductID = "4010" Then
                    Continue For
                End If

                ' For database type 2, the DSN passed on is the server name the ODBC connection
                ' reports. Other types pass the DSN name as read from the file.
                If argsArray(intIndex + 1).iDBtype = 2 Then
                    DSN = getTNSName(argsArray(intIndex + 1).sDsn, argsArray(intIndex + 1).sUser, argsArray(intIndex + 1).sPwd)
                Else
                    DSN = argsArray(intIndex + 1).sDsn
                End If
                ' One row that fails the IsLNApplication check aborts the whole launch, including
                ' rows already added.
                If IsLNApplication(argsArray(intIndex + 1).sDsn, argsArray(intIndex + 1).sUser, argsArray(intIndex + 1).sPwd) = False Then Exit Sub
                ' Each row is put in front of what came before, so rows A then B give "B..."
                ' "A..." with a trailing space. With no row selected, the batch file runs with no
                ' arguments.
                line = """" & argsArray(intIndex + 1).iProductID & ";" & DSN & ";" & argsArray(intIndex + 1).sUser & ";" & argsArray(intIndex + 1).sPwd & ";" & argsArray(intIndex + 1).iDBtype & """" & " " & line
            End If
        Next intIndex
        Shell("RunServer.bat " & line, AppWinStyle.MinimizedNoFocus)

        Exit Sub

ErrorHandler:
        MsgBox("Java Server Could Not be started..." & vbCrLf & "Reason :" & Err.Description)

    End Sub


    Public Sub mnuExit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuExit.Click
        Me.Close() : Me.Dispose()
    End Sub
    ''' <summary>
    ''' Clears the current path and uses the new-configuration title as the name before the editor
    ''' opens. The refresh afterwards picks up any file it saved.
    ''' </summary>
    Public Sub mnuNew_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuNew.Click
        strConfigFileNameWithPath = ""
        strConfigFileName = New_Config_Title
        frmEditConfiguration.ShowDialog()
        Me.mnuRefresh_Click(Me.mnuRefresh, New System.EventArgs())
    End Sub

    Public Sub mnuOptions_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuOptions.Click

    End Sub

    ''' <summary>
    ''' Rebuilds the list and restores the focused row by its file name, since FillListView
    ''' recreates every row. Rows before the match are deselected.
    ''' </summary>
    Public Sub mnuRefresh_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuRefresh.Click
        Dim bFound As Boolean
        Dim i, e As Integer
        Dim strItemName As String = ""
        If LVConfig.Items.Count > 0 Then
            strItemName = LVConfig.FocusedItem.Text
        End If

        FillListView()
        e = LVConfig.Items.Count - 1
        For i = 0 To e
            If LVConfig.Items(i).Text = strItemName Then
                LVConfig.Items(i).Selected = True
                LVConfig.Items(i).Focused = True
                bFound = True
                Exit For
            Else
                LVConfig.Items(i).Selected = False
            End If
        Next
        ' If the earlier row is gone, every row ends up deselected, but the fields keep the first
        ' row that FillListView set.
        If bFound Then
            strConfigFileName = LVConfig.FocusedItem.Text
            strConfigFileNameWithPath = strConfigFileParentFolder & "\" & strConfigFileName
        End If
        LVConfig.Focus()


    End Sub


    ''' <summary>
    ''' Starts an in-place edit of the focused row; LVConfig_AfterLabelEdit does the rename when it
    ''' ends.
    ''' </summary>
    Public Sub mnuRename_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuRename.Click
        LVConfig.FocusedItem.BeginEdit()
    End Sub

    Public Sub mnuStatusbar_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuStatusbar.Click
        If mnuStatusbar.Checked = True Then
            mnuStatusbar.Checked = False
            Me.StatusBar1.Visible = False
        Else
            mnuStatusbar.Checked = True
            Me.StatusBar1.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Hides or shows the cool bar and all four toolstrips together, keeping them in step with the
    ''' menu check mark.
    ''' </summary>
    Public Sub mnuToolbar_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuToolbar.Click

        If mnuToolbar.Checked = True Then
            mnuToolbar.Checked = False
            cbMain.Visible = False
            tbNED.Visible = False


            tbExecute.Visible = False
            tbRefresh.Visible = False
            tbExit.Visible = False
        Else
            mnuToolbar.Checked = True
            cbMain.Visible = True
            Me.tbNED.Visible = True


            tbExecute.Visible = True
            tbRefresh.Visible = True
            tbExit.Visible = True
        End If
    End Sub
    ''' <summary>
    ''' A bold row opens the merge-and-split editor, any other the normal editor. With no current
    ''' path, the new-configuration title is used. The list is refreshed after either dialog closes.
    ''' </summary>
    Public Sub mnuUpdate_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuUpdate.Click
        If bMnSFileSelected = True Then
            frmEditConfigurationMergeSplit.ShowDialog()
        Else

            If strConfigFileNameWithPath = "" Then
                strConfigFileName = New_Config_Title
            End If
            frmEditConfiguration.ShowDialog()
        End If
        Me.mnuRefresh_Click(Me.mnuRefresh, New System.EventArgs())
    End Sub
    ''' <summary>
    ''' Returns False and shows a localized message only when File.Delete raises an error. A missing
    ''' file does not raise one, so it returns True. The ByRef argument is left unchanged.
    ''' </summary>
    Public Function DeleteConfigFile(ByRef ConfigFileName As String) As Boolean

        On Error Resume Next
        DeleteConfigFile = True
        File.Delete(ConfigFileName)
        If Err.Number Then
            MsgBox(GetI18NString("SLBL0119"), MsgBoxStyle.Information)
            DeleteConfigFile = False

        End If

    End Function

    Private Sub tbExit_ButtonClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _tbExit_Button1.Click
        Me.Close()
        Me.Dispose()


    End Sub

    ''' <summary>
    ''' Routes by the lowercased Name of the clicked toolstrip item; names not listed do nothing.
    ''' This method has no Handles clause.
    ''' </summary>
    Private Sub tbNED_ButtonClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)

        Dim Button As ToolStripItem = CType(eventSender, ToolStripItem)

        Select Case LCase(Button.Name)
            Case "new"
                mnuNew_Click(mnuNew, New System.EventArgs())
            Case "edit"
                mnuUpdate_Click(mnuUpdate, New System.EventArgs())
            Case "delete"
                mnuDelete_Click(mnuDelete, New System.EventArgs())
            Case "configmns"
                MnSConfig_Click(MnSConfig, New System.EventArgs())
        End Select

    End Sub

    Private Sub tbexecute_ButtonClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _tbExecute_Button1.Click
        Dim Button As ToolStripItem = CType(eventSender, ToolStripItem)

        mnuExecute_Click(mnuExecute, New System.EventArgs())

    End Sub

    Private Sub tbRefresh_ButtonClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _tbRefresh_Button1.Click
        mnuRefresh_Click(eventSender, eventArgs)
    End Sub
    ''' <summary>
    ''' Runs mnuExecuteJS_Click only for an item named "runjs"; this method has no Handles clause.
    ''' </summary>
    Private Sub tlbJS_ButtonClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        Dim Button As ToolStripItem = CType(eventSender, ToolStripItem)

        Select Case LCase(Button.Name)
            Case "runjs"
                mnuExecuteJS_Click(mnuExecuteJS, New System.EventArgs())
        End Select

    End Sub
    ''' <summary>
    ''' Opens an ODBC connection with the given DSN, user and password and returns the server name
    ''' the connection reports (the TNS name on Oracle). On error it shows the message and returns
    ''' an empty string.
    ''' </summary>
    Public Function getTNSName(ByVal sDSNname As Object, ByVal sUsername As Object, ByVal sPassword As Object) As String
        Dim conStr As String
        On Error GoTo Errhandler
        conStr = "DSN=" & sDSNname & ";" & "UID=" & sUsername & ";" & "PWD=" & sPassword & ";"
        Dim myConnection As New OdbcConnection(conStr)

        myConnection.Open()
        getTNSName = myConnection.DataSource
        Exit Function
Errhandler:
        MsgBox(Err.Description)
        getTNSName = ""
        myConnection = Nothing

    End Function

    ''' <summary>
    ''' Returns True only when the first row of tsparameters has backendversion 6. No row leaves the
    ''' value 0, which gives False. A connection or query error shows the message and also gives
    ''' False.
    ''' </summary>
    Private Function IsLNApplication(ByVal sDSNname As Object, ByVal sUsername As Object, ByVal sPassword As Object) As Boolean

        On Error GoTo Errhandler
        Dim myCommand As OdbcCommand
        Dim myReader As OdbcDataReader
        Dim strSQL As String
        Dim intBName As Short
        Dim conStr As String
        conStr = "DSN=" & sDSNname & ";" & "UID=" & sUsername & ";" & "PWD=" & sPassword & ";"
        Dim myConnection As New OdbcConnection(conStr)
        intBName = 0
        strSQL = "SELECT backendversion FROM tsparameters"
        myCommand = myConnection.CreateCommand()
        myCommand.CommandText = strSQL
        myConnection.Open()
        myReader = myCommand.ExecuteReader()
        If myReader.Read() Then
            ' Under Option Strict Off the value is converted to Short. A non-numeric value raises
            ' an error and goes to the handler.
            intBName = myReader.Item("backendversion")
        End If
        If intBName = 6 Then
            IsLNApplication = True
        Else
            IsLNApplication = False
        End If
        myConnection.Close()
        myReader = Nothing
        Exit Function
Errhandler:
        MsgBox(Err.Description)
        IsLNApplication = False
        ' Close is allowed on a connection that never opened, so the handler can run after a
        ' failed Open.
        myConnection.Close()
        myReader = Nothing

    End Function

    ''' <summary>
    ''' Same as mnuNew_Click, but deselects the first row first. This method has no Handles clause.
    ''' </summary>
    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        LVConfig.Items(0).Selected = False
        strConfigFileNameWithPath = ""
        strConfigFileName = New_Config_Title
        frmEditConfiguration.ShowDialog()
        Me.mnuRefresh_Click(Me.mnuRefresh, New System.EventArgs())
    End Sub

    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If MsgBox(GetI18NString("SLBL0029"), MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            'delete ini file
            DeleteConfigFile(strConfigFileNameWithPath)
            'refresh listview
            Me.mnuRefresh_Click(Me.mnuRefresh, New System.EventArgs())
        End If
    End Sub

    ''' <summary>
    ''' Same branching as mnuUpdate_Click. This method has no Handles clause.
    ''' </summary>
    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)


        If bMnSFileSelected = True Then
            frmEditConfigurationMergeSplit.ShowDialog()
        Else

            If strConfigFileNameWithPath = "" Then
                strConfigFileName = New_Config_Title
            End If
            frmEditConfiguration.ShowDialog()
        End If
        Me.mnuRefresh_Click(Me.mnuRefresh, New System.EventArgs())

    End Sub

    ''' <summary>
    ''' Runs a pairing check like MnSConfig_Click, without its product-0 rejection. This method has
    ''' no Handles clause.
    ''' </summary>
    Private Sub ToolStripButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim index As Short

        Dim strProduct As String = ""
        For index = 0 To LVConfig.Items.Count - 1
            If LVConfig.Items(index).Selected Then

                If strProduct = "" Or strProduct = "0" Then

                    strProduct = argsArray(index).iProductID
                    If strProduct = "4010" Then 'invalid product
                        MsgBox("invalid products for Merge and split")
                        Exit Sub
                    ElseIf strProduct = "4009" Then
                        sFilesForMnS_SMS = argsArray(index).sFilename
                    ElseIf strProduct = "1028" Then
                        sFilesForMnS_SS = argsArray(index).sFilename

                    End If
                Else
                    If strProduct = argsArray(index).iProductID Or argsArray(index).iProductID = 4010 Then 'invalid product
                        MsgBox("invalid products for Merge and split")
                        Exit Sub
                    ElseIf argsArray(index).iProductID = "4009" Then
                        sFilesForMnS_SMS = argsArray(index).sFilename

                    ElseIf argsArray(index).iProductID = "1028" Then
                        sFilesForMnS_SS = argsArray(index).sFilename

                    End If
                    If Len(Trim(sFilesForMnS_SMS)) <> 0 And Len(Trim(sFilesForMnS_SS)) <> 0 Then
                        Show(frmMergeAndSplit)
                        Me.mnuRefresh_Click(Me.mnuRefresh, New System.EventArgs())

                    End If
                End If


            End If
        Next index
    End Sub

    ''' <summary>
    ''' Plain forwarders to the menu handlers. Neither this one nor the next three has a Handles
    ''' clause.
    ''' </summary>
    Private Sub tbNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        mnuNew_Click(sender, e)
    End Sub

    Private Sub tbConfigure_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        mnuUpdate_Click(sender, e)
    End Sub

    Private Sub tbDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        mnuDelete_Click(sender, e)
    End Sub

    Private Sub ToolStripButton4_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MnSConfig_Click(sender, e)

    End Sub

    Private Sub _tbNED_Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _tbNED_Button1.Click
        mnuNew_Click(sender, e)
    End Sub

    Private Sub _tbNED_Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _tbNED_Button2.Click
        mnuUpdate_Click(sender, e)
    End Sub

    Private Sub _tbNED_Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _tbNED_Button3.Click
        mnuDelete_Click(sender, e)
    End Sub

    ''' <summary>
    ''' This button is enabled only while exactly two rows are selected, which is the case
    ''' MnSConfig_Click pairs.
    ''' </summary>
    Private Sub _tbNED_Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _tbNED_Button4.Click
        MnSConfig_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Raised once for each row whose selection changes. It recounts the whole list each time, so
    ''' the final state matches the final selection. FillListView's selection of the first row also
    ''' raises it.
    ''' </summary>
    Private Sub LVConfig_ItemSelectionChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.ListViewItemSelectionChangedEventArgs) Handles LVConfig.ItemSelectionChanged
        Dim i As Short
        Dim intCounter As Short

        For i = 0 To LVConfig.Items.Count - 1
            If LVConfig.Items(i).Selected Then
                ' Each selected row takes focus in turn, so the last one in list order ends up
                ' focused. With one row selected, FocusedItem is that row.
                LVConfig.Items(i).Focused = True
                intCounter = intCounter + 1
            End If

        Next i


        If intCounter > 1 Then
            tbExecute.Items(0).Enabled = False
            _tbNED_Button2.Enabled = False
            _tbNED_Button3.Enabled = False
            _tbExecute_Button1.Enabled = False
        Else
            tbExecute.Items(0).Enabled = True
            _tbNED_Button2.Enabled = True
            _tbNED_Button3.Enabled = True
            _tbExecute_Button1.Enabled = True
        End If

        If intCounter = 2 Then
            _tbNED_Button4.Enabled = True

        Else
            _tbNED_Button4.Enabled = False

        End If
        If intCounter = 1 Then
            If LVConfig.FocusedItem.Font.Bold = True Then
                bMnSFileSelected = True
            Else
                bMnSFileSelected = False
            End If

            strConfigFileName = LVConfig.FocusedItem.Text
            strConfigFileNameWithPath = strConfigFileParentFolder & "\" & strConfigFileName

        End If

    End Sub

    Private Sub LVConfig_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles LVConfig.SelectedIndexChanged


    End Sub
End Class
