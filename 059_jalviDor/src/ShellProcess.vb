Option Strict Off
Option Explicit On
''' <summary>
''' Holds the Win32 process-launch structures, the shared ODBC connections, and helpers that run a
''' command line, read a pair of result log files, open or keep product database connections and
''' update publisher rows.
''' </summary>
Module ShellProcess
	''' <summary>
	''' CreateProcessA fills this with the new process and thread handles. ExecuteBatch waits on
	''' hProcess and then closes both handles.
	''' </summary>
	Public Structure PROCESS_INFORMATION
		Dim hProcess As Integer
		Dim hThread As Integer
		Dim dwProcessID As Integer
		Dim dwThreadID As Integer
	End Structure
	
	''' <summary>
	''' ExecuteBatch puts the structure size in cb and sets dwFlags to 1 so that wShowWindow is
	''' used. Its value 0 starts the process with a hidden window.
	''' </summary>
	Public Structure STARTUPINFO
		Dim cb As Integer
		Dim lpReserved As String
		Dim lpDesktop As String
		Dim lpTitle As String
		Dim dwX As Integer
		Dim dwY As Integer
		Dim dwXSize As Integer
		Dim dwYSize As Integer
		Dim dwXCountChars As Integer
		Dim dwYCountChars As Integer
		Dim dwFillAttribute As Integer
		Dim dwFlags As Integer
		Dim wShowWindow As Short
		Dim cbReserved2 As Short
		Dim lpReserved2 As Integer
		Dim hStdInput As Integer
		Dim hStdOutput As Integer
		Dim hStdError As Integer
	End Structure
	
	
	Public Declare Sub ExitProcess Lib "kernel32" (ByVal uExitCode As Integer)
	Public Const NORMAL_PRIORITY_CLASS As Integer = &H20
	Public Const INFINITE As Short = -1
	
	Public sFilesForMnS_SMS As String
	Public sFilesForMnS_SS As String
	Public oConnection As System.Data.Odbc.OdbcConnection
	''' <summary>
	''' Both connections start unopened. DatabaseConnection replaces them with an opened connection
	''' when called with bCloseConn False. UpdateDatabaseWithClientBusComponents needs the matching
	''' one opened that way before it runs.
	''' </summary>
	Public SSConnection As New System.Data.Odbc.OdbcConnection
	Public SMSConnection As New System.Data.Odbc.OdbcConnection
	
	''' <summary>
	''' Starts sCmdLine with handle inheritance and a hidden window, then blocks until it exits.
	''' When bWaitInfinite is False, it waits only up to lTimeOut milliseconds instead. sCmdLine is
	''' ByRef and is trimmed in place.
	''' </summary>
	Public Sub ExecuteBatch(ByRef sCmdLine As String, Optional ByRef bWaitInfinite As Boolean = True, Optional ByRef lTimeOut As Integer = 0)
		Dim lhProcess As Integer
		Dim udtProcess As PROCESS_INFORMATION
		Dim udtStartup As STARTUPINFO
		udtStartup.cb = Len(udtStartup)
		udtStartup.dwFlags = 1
		udtStartup.wShowWindow = 0 'vbHide
		sCmdLine = Trim(sCmdLine)
		lhProcess = CreateProcessA(0, sCmdLine, 0, 0, 1, NORMAL_PRIORITY_CLASS, 0, 0, udtStartup, udtProcess)
		If bWaitInfinite Then
			lhProcess = WaitForSingleObject(udtProcess.hProcess, INFINITE)
		Else
			lhProcess = WaitForSingleObject(udtProcess.hProcess, lTimeOut)
		End If
		lhProcess = CloseHandle(udtProcess.hProcess)
		lhProcess = CloseHandle(udtProcess.hThread)
	End Sub
	
	
	Public Function ExecuteJavaCommand(ByRef sBusCompType As String, ByRef sConnPointSvr As String, ByRef sConnPointPort As String, ByRef sLdapUID As String, ByRef sLdapPwd As String, ByRef sBusComponentName As String, ByRef sCompany As String) As Boolean
		Dim sCommand As String
		Dim strConnPoint As String
		Dim bRetVal As Boolean
		
		strConnPoint = "socket://" & Trim(sConnPointSvr) & ":" & Trim(sConnPointPort)
		sCommand = "java MyLDAP """ & sLdapUID & ";" & sLdapPwd & ";3;" & sBusComponentName & ";" & strConnPoint & ";0"""
		bRetVal = True
		Call ExecuteBatch(sCommand, bRetVal)
		ExecuteJavaCommand = ShowErrorIfFaliure(sBusComponentName)
	End Function

    ''' <summary>
    ''' faliure.log takes priority: its text is shown, the file is deleted, and False is returned.
    ''' Otherwise success.log is reported, deleted and gives True. With neither file present, the
    ''' function falls through and returns the Boolean default, False.
    ''' </summary>
    Private Function ShowErrorIfFaliure(ByRef sBusComponent As String) As Boolean
        Dim bFileExists As Boolean
        bFileExists = System.IO.File.Exists(My.Application.Info.DirectoryPath & "\faliure.log")
        If bFileExists Then
            MsgBox("Creation of Bus Component '" & sBusComponent & "' Encountered Errors!" & vbCrLf & System.IO.File.ReadAllText(My.Application.Info.DirectoryPath & "\faliure.log"))
            System.IO.File.Delete(My.Application.Info.DirectoryPath & "\faliure.log")
            Return False
        Else
            bFileExists = System.IO.File.Exists(My.Application.Info.DirectoryPath & "\success.log")
            If bFileExists Then
                MsgBox("Bus Component " & sBusComponent & " created successfully!")
                System.IO.File.Delete(My.Application.Info.DirectoryPath & "\success.log")
                Return True
            End If
        End If
    End Function
	
	Public Structure DBInfo
		Dim enumiProduct As String
		Dim enumsDBTyp As String
		Dim enumsDsn As String
		Dim enumsUser As String
		Dim enumsPwd As String
		Dim enumDBName As String
		Dim enumMachineName As String
		Dim enumBackEND As String
	End Structure

    Private DBInformation() As DBInfo

    Public Enum PRODUCT_IDENTIFIER
        enumMobileService
        enumServiceScheduler
        enumeService
    End Enum
	
	''' <summary>
	''' Opens a new connection either to test it or to keep it. With bCloseConn True it is closed
	''' again at once. With False, an SMS or SS product stores it in the matching shared field,
	''' while eService leaves it open only in oConnection.
	''' </summary>
	Public Function DatabaseConnection(ByRef iProduct As PRODUCT_IDENTIFIER, ByRef sDsn As String, ByRef sUser As String, ByRef sPwd As String, Optional ByRef bCloseConn As Boolean = True) As Boolean

        On Error GoTo ErrorHandler
        oConnection = New System.Data.Odbc.OdbcConnection
        With oConnection
            .ConnectionString = "DSN=" & sDsn & ";UID=" & sUser & ";PWD=" & sPwd & ";"
            .Open()
        End With
        If Not bCloseConn Then
            If iProduct = PRODUCT_IDENTIFIER.enumMobileService Then
                SMSConnection = oConnection
            ElseIf iProduct = PRODUCT_IDENTIFIER.enumServiceScheduler Then
                SSConnection = oConnection
            End If
            Return True
        Else
            oConnection.Close()
            oConnection = Nothing
            Return True
        End If
' A failed open shows a product-specific message, and then End stops the whole application. So
' this function never returns False to a caller.
ErrorHandler:
        If iProduct = PRODUCT_IDENTIFIER.enumMobileService Then
            MsgBox("Database connection failed for Mobile Service DSN. Program will Exit!", MsgBoxStyle.Critical)
        ElseIf iProduct = PRODUCT_IDENTIFIER.enumServiceScheduler Then
            MsgBox("Database connection failed for Service Scheduler DSN. Program will Exit!", MsgBoxStyle.Critical)
        ElseIf iProduct = PRODUCT_IDENTIFIER.enumeService Then
            MsgBox("Database connection failed for eService DSN. Program will Exit!", MsgBoxStyle.Critical)
        End If
        DatabaseConnection = False
        End
        oConnection = Nothing
    End Function

    ''' <summary>
    ''' Sets publisherBC to the trimmed publisher text from the merge-and-split form on the
    ''' S3BCDETAILS rows of one table id and product. It uses the SMS connection for the mobile
    ''' service and the SS connection for any other flag. Errors only show a message.
    ''' </summary>
    Public Function UpdateDatabaseWithClientBusComponents(ByRef iFlags As PRODUCT_IDENTIFIER, Optional ByRef iTableID As Short = 0)
        Dim sSQL As String
        Dim sProductID As String
        Dim sPublisherBusComp As String
        Dim i As Integer

        On Error GoTo ErrorHandler
        Select Case iFlags
            Case PRODUCT_IDENTIFIER.enumMobileService
                ' The product id follows iFlags: 4009 for the mobile service and 1028 for the
                ' scheduler. Any other value leaves it empty, so the filter becomes N''.
                sProductID = "4009"
            Case PRODUCT_IDENTIFIER.enumServiceScheduler
                sProductID = "1028"
        End Select

        sPublisherBusComp = Trim(frmMergeAndSplit.txtPublisherBusComp.Text)
        ' The publisher text is bound to the ? marker. ODBC parameters match by position, so the
        ' name given to AddWithValue does not decide the binding.
        sSQL = "UPDATE S3BCDETAILS SET publisherBC = ?"
        sSQL = sSQL & " WHERE tableid = " & iTableID & " and productID = N'" & sProductID & "'"
        If iFlags = PRODUCT_IDENTIFIER.enumMobileService Then
            Dim odbcComm As New System.Data.Odbc.OdbcCommand
            odbcComm = SMSConnection.CreateCommand()
            odbcComm.CommandText = sSQL
            odbcComm.Parameters.AddWithValue("publisherBC", sPublisherBusComp)
            odbcComm.ExecuteNonQuery()
        Else
            Dim odbcComm As New System.Data.Odbc.OdbcCommand
            odbcComm = SSConnection.CreateCommand()
            odbcComm.CommandText = sSQL
            odbcComm.Parameters.AddWithValue("publisherBC", sPublisherBusComp)
            odbcComm.ExecuteNonQuery()
        End If

        Exit Function
ErrorHandler:
        MsgBox("Error occured while updating database." & vbCrLf & Err.Description)
        Exit Function
    End Function

End Module
