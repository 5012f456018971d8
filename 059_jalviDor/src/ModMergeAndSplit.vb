Option Strict Off
Option Explicit On
Imports System.Data.Odbc

''' <summary>
''' Runs the merge-and-split startup. It first runs the console splitter once for each section. It
''' then launches the server batch with the arguments for each section. Finally it starts one event
''' dispatcher per publisher business component.
''' </summary>
Module ModMergeAndSplit

    ''' <summary>
    ''' Stops without launching anything when the split step reports 0. Otherwise the server batch
    ''' gets two double-quoted argument groups, SMS first and then SS, joined by one space. The
    ''' batch is started without waiting, so the dispatchers start while it is still running. Any
    ''' error raised on the way only shows a message box.
    ''' </summary>
    Public Function ExecuteMergeAndSplit(ByRef SSSFileWithPath As String)
        Dim sPropertiesSettings As String

        On Error GoTo Err_ExecuteMergeAndSplit
        If SplitSSSFiles(SSSFileWithPath) = 0 Then Exit Function

        sPropertiesSettings = PrepareArgumentsForJavaServer("SMS")
        sPropertiesSettings = sPropertiesSettings & " " & PrepareArgumentsForJavaServer("SS")

        Shell("RunServer.bat " & sPropertiesSettings, AppWinStyle.MinimizedNoFocus, False)
        ExecuteDispatcher()
        Exit Function

Err_ExecuteMergeAndSplit:
        MsgBox("Errors while starting Merge and Split configuration..." & vbCrLf & Err.Description)
    End Function

    ''' <summary>
    ''' Reads the attributes of section sApp through the merge-and-split form. It packs them into
    ''' one double-quoted token of five semicolon-separated fields: application, DSN, user, encoded
    ''' password and ldbp flag. Because there is no handler here, errors go to the caller's handler.
    ''' </summary>
    Public Function PrepareArgumentsForJavaServer(ByRef sApp As String) As String
        Dim sMnS_Appln As String
        Dim sMnSAppDB_DSN As String
        Dim sMnSAppDB_UserID As String
        Dim sMnSAppDB_Pwd As String
        Dim iispdbflag As String
        Dim sPropertiesSettings As String

        With frmEditConfigurationMergeSplit
            sMnS_Appln = .GetAttributeValueFromSSS(sApp, "SatelliteAppln")
            sMnSAppDB_UserID = .GetAttributeValueFromSSS(sApp, "user")
            sMnSAppDB_Pwd = EncodePWD(.GetAttributeValueFromSSS(sApp, "password"))
            iispdbflag = .GetAttributeValueFromSSS(sApp, "ldbp")
            ' When ldbp converts to the number 2, the stored DSN, the user and the already encoded
            ' password go to getTNSName, and its result replaces the DSN. Any other number keeps
            ' the stored DSN. An empty or non-numeric ldbp makes CDbl raise an error.
            If CDbl(.GetAttributeValueFromSSS(sApp, "ldbp")) = 2 Then
                sMnSAppDB_DSN = frmConfigurationSelector.getTNSName(.GetAttributeValueFromSSS(sApp, "dsn"), sMnSAppDB_UserID, sMnSAppDB_Pwd)
            Else
                sMnSAppDB_DSN = .GetAttributeValueFromSSS(sApp, "dsn")
            End If
        End With
        ' For example, application A, DSN D, user U, encoded password P and flag 1 give
        ' "A;D;U;P;1" with the quotes included.
        sPropertiesSettings = """" & sMnS_Appln & ";" & sMnSAppDB_DSN & ";" & sMnSAppDB_UserID & ";" & sMnSAppDB_Pwd & ";" & iispdbflag & """"
        PrepareArgumentsForJavaServer = sPropertiesSettings
    End Function

    ''' <summary>
    ''' Returns 1 only when both console runs return 1. SS is tried only after SMS succeeded. A 0
    ''' from either run exits before the result is set, so the function returns the Short default 0,
    ''' which is also what the error handler returns.
    ''' </summary>
    Public Function SplitSSSFiles(ByVal sFile As String) As Short
        On Error GoTo Error_Handler
        Dim intRetVal As Short

        intRetVal = 0
        If executeConsole(sFile, "SMS") = 0 Then Exit Function
        If executeConsole(sFile, "SS") = 0 Then Exit Function
        SplitSSSFiles = 1
        Exit Function

Error_Handler:
        MsgBox(Err.Description)
        SplitSSSFiles = intRetVal
    End Function

    ''' <summary>
    ''' Starts the splitter with /F and the quoted file path, then /C and the section name. For
    ''' example, file C:\x.sss with SS gives ' /F "C:\x.sss" /C SS'. Shell is not asked to wait, so
    ''' 1 only means the process was launched, not that it finished.
    ''' </summary>
    Public Function executeConsole(ByRef strFile As String, ByRef sApp As String) As Short
        Dim strParameters As String
        Dim RetCode As Object
        Dim intRetVal As Short


        On Error GoTo Err_handler

        intRetVal = 0

        strParameters = " /F """ & strFile & """ /C " & sApp


        RetCode = Shell("iBSrvSyn.exe " & strParameters, vbNormalFocus)


        executeConsole = 1

        Exit Function


' On a launch error, the localized text SLBL0126 gets a line break in place of %1 and the error
' description in place of %2. It is shown as critical and 0 is returned.
Err_handler:
        Dim tempMsg As Object
        tempMsg = Replace(GetI18NString("SLBL0126"), "%1", vbCrLf)
        tempMsg = Replace(CStr(tempMsg), "%2", Err.Description)
        MsgBox(tempMsg, MsgBoxStyle.Critical)
        executeConsole = intRetVal
    End Function

    ''' <summary>
    ''' Copies the key=value entries of section sApp in the shared configuration file into
    ''' lib\sFilename, overwriting that file. There is no handler, so an I/O error reaches the
    ''' caller instead of returning False.
    ''' </summary>
    Public Function WriteSectionToMNSFile(ByRef sApp As String, ByRef sFilename As String) As Boolean
        Dim sSectionReturn As String
        Dim swSection As System.IO.StreamWriter
        Dim sOutFile As String

        sOutFile = My.Application.Info.DirectoryPath & "\lib\" & sFilename
        Const Max_Profile_String_Size As Integer = 350
        WriteSectionToMNSFile = False
        Dim iSize As Integer = Max_Profile_String_Size
        Dim iLen As Integer

        ' The section API reports a buffer that is too small by returning the buffer size minus 2.
        ' So the buffer doubles (350, 700, 1400, and so on) until the length returned is below
        ' that mark. For example, a 400-character section is cut off at 350 and fits at 700.
        Do
            sSectionReturn = Space(iSize)
            iLen = GetPrivateProfileSection(sApp, sSectionReturn, iSize, strConfigFileNameWithPath)
            If iLen < iSize - 2 Then Exit Do
            iSize = iSize * 2
        Loop
        ' Entries come back separated by null characters. Keeping only iLen characters drops the
        ' space padding, and each null then becomes a CR/LF, giving one entry per line.
        sSectionReturn = Left(sSectionReturn, iLen)
        sSectionReturn = Replace(sSectionReturn, vbNullChar, vbCrLf)

        swSection = System.IO.File.CreateText(sOutFile)
        swSection.Write(sSectionReturn)
        swSection.Close()
        WriteSectionToMNSFile = True
    End Function

    ''' <summary>
    ''' Writes the merge-and-split file lib\sFilename: the lines of the mobile service file under
    ''' [SMS], then those of the scheduler file under [SS], each section marked with mns=1.
    ''' </summary>
    Public Function createSSSFileforMergeAndSplit(ByVal sSMSFile As String, ByVal sSSFile As String, ByVal sFilename As String) As Boolean
        Dim swFile As System.IO.StreamWriter
        Dim sLine As String

        swFile = System.IO.File.CreateText(My.Application.Info.DirectoryPath & "\lib\" & sFilename)
        swFile.WriteLine("[SMS]")
        ' Blank or whitespace-only lines of both input files are dropped. Every other line is
        ' copied unchanged.
        For Each sLine In System.IO.File.ReadAllLines(sSMSFile)
            If Trim(sLine) <> "" Then swFile.WriteLine(sLine)
        Next
        swFile.WriteLine("mns=1")
        swFile.WriteLine("[SS]")
        For Each sLine In System.IO.File.ReadAllLines(sSSFile)
            If Trim(sLine) <> "" Then swFile.WriteLine(sLine)
        Next
        swFile.WriteLine("mns=1")
        swFile.Close()
        createSSSFileforMergeAndSplit = True
    End Function

    ''' <summary>
    ''' Builds a table that maps each publisher component to a semicolon list of its client
    ''' components, reading the SMS database first and then the SS database. Each publisher then
    ''' gets its own folder under OAComponents, holding copied dispatcher files with a filled
    ''' properties template, and its dispatcher is started. Returns True only when every step
    ''' finishes. An error closes whatever reader and connection are open and shows a message.
    ''' </summary>
    Private Function ExecuteDispatcher() As Boolean
        On Error GoTo ErrorHanlder
        ExecuteDispatcher = False

        Dim iRowIndex As Integer
        Dim sPublisherBC As String
        Dim sClientBC As String
        Dim sFullPathName As String
        Dim sPropertiesFile As String
        Dim dRow As DataRow
        Dim oRetClientBC
        Dim sOAComponentDir As String
        Dim dColumn As DataColumn = New DataColumn
        Dim odbcCmnd As New OdbcCommand
        Dim odbcRd As OdbcDataReader
        Dim odbcConn As OdbcConnection
        Dim datRetTable As New DataTable
        Dim datTabRd As DataTableReader
        Dim aRow() As DataRow

        sOAComponentDir = My.Application.Info.DirectoryPath & "\OAComponents"
        With dColumn
            .DataType = System.Type.GetType("System.String")
            .MaxLength = 50
            .ColumnName = "PublisherBusComp"
        End With
        datRetTable.Columns.Add(dColumn)
        dColumn = New DataColumn
        With dColumn
            .DataType = System.Type.GetType("System.String")
            .MaxLength = 2000
            .ColumnName = "ClientBusComp"
        End With
        datRetTable.Columns.Add(dColumn)
        odbcConn = New OdbcConnection
        odbcCmnd.Connection = odbcConn
        With frmEditConfigurationMergeSplit
            odbcConn.ConnectionString = "DSN=" & .GetAttributeValueFromSSS("SMS", "dsn") & _
            ";UID=" & .GetAttributeValueFromSSS("SMS", "user") & _
            ";PWD=" & DecodePWD(.GetAttributeValueFromSSS("SMS", "password")) & ";"
        End With
        odbcConn.Open()
        odbcCmnd.CommandText = "SELECT DISTINCT publisherBC,BCname FROM S3BCDETAILS WHERE publisherBC !='' AND NOT (publisherBC is NULL) GROUP BY BCname,publisherBC "
        ' select all the publisher and inbound client business components from the database
        odbcRd = odbcCmnd.ExecuteReader
        While odbcRd.Read
            sPublisherBC = Trim(odbcRd.Item("publisherBC"))
            sClientBC = Trim(odbcRd.Item("BCName"))
            ' Quotes in the name are doubled so the Select filter string stays valid. The filter
            ' returns the row already created for this publisher, if there is one.
            aRow = datRetTable.Select("PublisherBusComp='" & Replace(sPublisherBC, "'", "''") & "'")
            If aRow.Length = 0 Then
                dRow = datRetTable.NewRow
                dRow("PublisherBusComp") = sPublisherBC
                dRow("ClientBusComp") = sClientBC
                datRetTable.Rows.Add(dRow)
            Else
                ' In the SMS pass, every further client is appended without checking the list. For
                ' example, publisher P with clients A and then B ends as 'A;B'.
                aRow(0)("ClientBusComp") = aRow(0)("ClientBusComp") & ";" & sClientBC
            End If
        End While
        odbcRd.Close()
        odbcConn.Close()
        With frmEditConfigurationMergeSplit
            ' The same command and connection objects are reused for the SS database after being
            ' closed; only the connection string changes.
            odbcConn.ConnectionString = "DSN=" & .GetAttributeValueFromSSS("SS", "dsn") & _
            ";UID=" & .GetAttributeValueFromSSS("SS", "user") & _
            ";PWD=" & DecodePWD(.GetAttributeValueFromSSS("SS", "password")) & ";"
        End With
        odbcConn.Open()
        odbcCmnd.CommandText = "SELECT DISTINCT publisherBC,BCname FROM S3BCDETAILS WHERE publisherBC !='' AND NOT (publisherBC is NULL) GROUP BY BCname,publisherBC "
        ' select all the publisher and inbound client business components from the database
        odbcRd = odbcCmnd.ExecuteReader
        While odbcRd.Read
            sPublisherBC = Trim(odbcRd.Item("publisherBC"))
            sClientBC = Trim(odbcRd.Item("BCName"))
            aRow = datRetTable.Select("PublisherBusComp='" & Replace(sPublisherBC, "'", "''") & "'")
            If aRow.Length = 0 Then
                dRow = datRetTable.NewRow
                dRow("PublisherBusComp") = sPublisherBC
                dRow("ClientBusComp") = sClientBC
                datRetTable.Rows.Add(dRow)
            Else
                oRetClientBC = aRow(0)("ClientBusComp")
                ' In the SS pass, a client is added only if it is not already listed. Wrapping
                ' both sides in ';' makes the test match whole names. For example, with list
                ' 'A;AB', client 'A' is found, while 'B' is not and the list becomes 'A;AB;B'.
                If InStr(";" & oRetClientBC & ";", ";" & sClientBC & ";") = 0 Then
                    aRow(0)("ClientBusComp") = oRetClientBC & ";" & sClientBC
                End If
            End If
        End While
        odbcRd.Close()
        odbcConn.Close()
        datTabRd = New DataTableReader(datRetTable)
        ' HasRows only skips the loop when the table is empty. Rows are taken by index, and
        ' datTabRd.Read just steps along beside them.
        If datTabRd.HasRows Then
            For iRowIndex = 0 To datRetTable.Rows.Count - 1
                dRow = datRetTable.Rows(iRowIndex)
                sPublisherBC = dRow("PublisherBusComp")
                sFullPathName = sOAComponentDir & "\" & sPublisherBC
                ' A publisher name that resolves outside OAComponents, or to the folder itself, is
                ' skipped with no folder, files or process. Examples are '..\x' or an empty name.
                If IsInsideFolder(sFullPathName, sOAComponentDir) Then
                    If System.IO.Directory.Exists(sFullPathName) = False Then
                        Call System.IO.Directory.CreateDirectory(sFullPathName)
                    End If
                    ' The three template files are copied with overwrite. So each run fills the
                    ' placeholders in a fresh copy of the properties template, putting in the
                    ' publisher name and the client list.
                    Call System.IO.File.Copy(sOAComponentDir & "\eventdispatcher.jar", sFullPathName & "\eventdispatcher.jar", True)
                    Call System.IO.File.Copy(sOAComponentDir & "\startEventDispatcher.bat", sFullPathName & "\startEventDispatcher.bat", True)
                    Call System.IO.File.Copy(sOAComponentDir & "\eventdispatcher.properties", sFullPathName & "\eventdispatcher.properties", True)
                    sPropertiesFile = System.IO.File.ReadAllText(sFullPathName & "\eventdispatcher.properties")
                    sPropertiesFile = Replace(sPropertiesFile, "<PublisherBuscomponent>", sPublisherBC)
                    sPropertiesFile = Replace(sPropertiesFile, "<ConsumerBusComponents>", dRow("ClientBusComp"))
                    System.IO.File.WriteAllText(sFullPathName & "\eventdispatcher.properties", sPropertiesFile)
                    ' Each dispatcher batch starts without waiting, so one dispatcher per
                    ' publisher can run at the same time.
                    Shell("""" & sFullPathName & "\startEventDispatcher.bat""", AppWinStyle.MinimizedFocus)
                End If
                datTabRd.Read()
            Next
        End If
        datTabRd.Close()
        ExecuteDispatcher = True
        Exit Function
ErrorHanlder:
        If Not odbcRd Is Nothing Then odbcRd.Close()
        If Not odbcConn Is Nothing Then odbcConn.Close()
        If Not datTabRd Is Nothing Then datTabRd.Close()
        MsgBox("Could Not Execute Dispatcher component..." & vbCrLf & _
        "Reason: " & vbCrLf & Err.Description)
    End Function

    ''' <summary>
    ''' Makes both paths absolute and gives each exactly one trailing separator before the
    ''' case-insensitive prefix test. For example, base C:\App\OAComponents accepts
    ''' C:\App\OAComponents\Pub but not C:\App\OAComponentsX\Pub. The length test rejects the base
    ''' folder itself.
    ''' </summary>
    Private Function IsInsideFolder(ByVal sPath As String, ByVal sBaseDir As String) As Boolean
        Dim sBase As String = System.IO.Path.GetFullPath(sBaseDir).TrimEnd(System.IO.Path.DirectorySeparatorChar) & System.IO.Path.DirectorySeparatorChar
        Dim sFull As String = System.IO.Path.GetFullPath(sPath).TrimEnd(System.IO.Path.DirectorySeparatorChar) & System.IO.Path.DirectorySeparatorChar
        Return sFull.StartsWith(sBase, StringComparison.OrdinalIgnoreCase) AndAlso sFull.Length > sBase.Length
    End Function
End Module
