' Runs as a command-line program: it splits its single argument string on "||" into thirteen fixed
' positions, stores them in module fields and packs them into a hashtable under named keys. Main
' passes that table to ProcessRequest. ProcessRequest gets an instance-handler object by its COM
' name, initializes the sync request library with the table, then sends one data copy request for
' the given table and sync method. Errors and warnings are shown through the instance handler and
' written to a log file in the folder given by the ninth argument.
Imports System.IO
Imports SyncRequestManager

Module ModStartUp

    ''' <summary>
    ''' Logging threshold: WriteToLogFile writes a message only when its level is not above this
    ''' value, so with 1 a level 2 message is dropped.
    ''' </summary>
    Public m_LogLevel As Integer
    Public LOGFILENAME As String
    Public g_LOGPATH As String

    Public sProduceID As String
    Public sTableId As String
    Public sMethod As String
    Public sDSN As String
    Public sDBType As String
    Public sUser As String
    Public sPwd As String
    Public sERPBusComponent As String
    Public sLogFile As String
    Public sDBConnectionString As String
    Public sInstanceNum As Short
    Public iLogLevel As Integer
    Public sImplimentation As String
    Public sBDEType As String
    Public sDestinationTimeOut As String

    ''' <summary>
    ''' Late-bound handler set in ProcessRequest and reused for every message-box and status call
    ''' afterwards.
    ''' </summary>
    Public oIHMessages As Object

    Public Sub Main()

        Dim sCmdLine As String = ""
        Dim cmdLineArr() As String
        On Error GoTo ErrHand

        Dim sCmd As String
        Dim OKey As System.Collections.Hashtable

        sCmdLine = "reading cmdLine"
        sCmd = Microsoft.VisualBasic.Command()

        ' A string with fewer than thirteen parts fails on the first missing index, jumping to
        ' ErrHand with the step label still "reading each entry in cmd".
        cmdLineArr = Split(sCmd, "||")
        m_LogLevel = 1 ' Default Log level
        ' Errors before the log path field is read go to the log beside the program.
        g_LOGPATH = My.Application.Info.DirectoryPath
        LOGFILENAME = "BDERequestLog.log"

        sCmdLine = "reading each entry in cmd"
        sProduceID = cmdLineArr(0)
        sTableId = cmdLineArr(1)
        sMethod = cmdLineArr(2)
        sDSN = cmdLineArr(3)
        sDBType = cmdLineArr(4)
        sUser = cmdLineArr(5)
        sPwd = cmdLineArr(6)
        sERPBusComponent = cmdLineArr(7)
        sLogFile = cmdLineArr(8)
        ' From here on, log output goes to the argument's folder, including errors raised by the
        ' parsing below.
        g_LOGPATH = sLogFile
        sInstanceNum = Int16.Parse(cmdLineArr(9))
        sImplimentation = cmdLineArr(10)
        sBDEType = cmdLineArr(11)
        sDestinationTimeOut = cmdLineArr(12)

        ' A value like "30{}" is split on "{" and keeps "30"; a value such as "30{x}" is left
        ' unchanged.
        If sDestinationTimeOut.Contains("{}") Then
            Dim array As String() = cmdLineArr(12).Split("{"c)
            sDestinationTimeOut = array(0)
        End If

        sCmdLine = "adding to Hash"
        ' ProcessRequest reads "tableid" and "syncmethod" back by these exact key names.
        OKey = New System.Collections.Hashtable
        OKey.Add("productid", sProduceID)
        OKey.Add("tableid", sTableId)
        OKey.Add("syncmethod", sMethod)
        OKey.Add("dsn", sDSN)
        OKey.Add("dbtype", sDBType)
        OKey.Add("user", sUser)
        OKey.Add("pwd", sPwd)
        OKey.Add("erpbuscomponent", sERPBusComponent)
        OKey.Add("logpath", sLogFile)
        OKey.Add("IHinstance", sInstanceNum)
        OKey.Add("logfilename", LOGFILENAME)
        OKey.Add("implimentationtype", sImplimentation)
        OKey.Add("BDEType", sBDEType)
        OKey.Add("destinationtimeout", sDestinationTimeOut)

        sCmdLine = "adding to Hash"

        sCmdLine = "calling processrequest()"
        ProcessRequest(OKey)

        Exit Sub
ErrHand:
        WriteToLogFile("Error occured in Main() at " & sCmdLine & " " & Err.Description, 1)
    End Sub

    Private Sub ProcessRequest(ByVal oArgs As Hashtable)
        On Error GoTo ErrHand
        Dim oSyncRequest As SyncRequestManager.SyncRequests
        Dim oIH As Object
        Dim sCmdLine As String

        Dim sErrMsg As String = ""
        Dim sWarningMsg As String = ""
        sCmdLine = "Creating object of SyncRequests"
        oSyncRequest = New SyncRequestManager.SyncRequests

        sCmdLine = "Creating object of IH"
        oIH = CreateObject("iBSSyInstHandler.InstanceHandle")
        oIHMessages = oIH.GetInstance(sInstanceNum)

        sCmdLine = "calling Init()"
        ' A non-empty error text from initialization is logged and shown, then End stops the
        ' process at once.
        SyncRequestManager.General.Initalize(oArgs, sErrMsg)
        If sErrMsg.Length > 0 Then
            WriteToLogFile(sErrMsg, 1)
            oIHMessages.writeToMessageBox(TimeOfDay, "Failed to initalize the request")
            End
        End If

        ' sErrMsg is still empty here because any initialization error already ended the program.
        oSyncRequest.SendDataCopyRequest(oArgs("tableid"), oArgs("syncmethod"), sWarningMsg, sErrMsg)
        If sErrMsg.Length > 0 Then
            WriteToLogFile(sErrMsg, 1)
            oIHMessages.writeToMessageBox(TimeOfDay, sErrMsg)
            oIHMessages.UpdateSyncStatus(oArgs("tableid"), 3)
            oIHMessages.UpdateUIForPublishUnPublish(oArgs("tableid"), CInt(oArgs("syncmethod")), 1)

            ' A sync method of 0 gets the forced-unpublish popup; any other value runs the error
            ' actions instead.
            If CInt(oArgs("syncmethod")) = 0 Then
                oIHMessages.PopForcedUnpublishMessage(oArgs("tableid"))
            Else
                oIHMessages.PerformErrorActionsForLN()
            End If

            End
        End If

        ' A warning does not stop the run; the UI is updated with flag 0 rather than the 1 used
        ' for errors.
        If sWarningMsg.Length > 0 Then
            oIHMessages.writeToMessageBox(TimeOfDay, sWarningMsg)
            oIHMessages.UpdateUIForPublishUnPublish(oArgs("tableid"), CInt(oArgs("syncmethod")), 0)
        End If
        Exit Sub
ErrHand:
        WriteToLogFile("Error occured in ProcessRequest() at " & sCmdLine & " " & Err.Description, 1)
    End Sub

    Public Sub WriteToLogFile(ByVal sMsg As String, Optional ByVal iLogLevel As Integer = 1, Optional ByVal bLogToUI As Boolean = False, Optional ByVal bClearLogFile As Boolean = False)
        Try

            If m_LogLevel < iLogLevel Then Exit Sub
            Dim logFile As String
            logFile = g_LOGPATH & "\" & LOGFILENAME

            ' The existing log is deleted only when it exceeds 1121040 bytes. A 2,000,000-byte log
            ' is removed and the write below starts a new file.
            If bClearLogFile Then
                If Len(Dir(logFile)) > 0 Then
                    If FileLen(logFile) > 1121040 Then
                        Kill(logFile)
                    End If
                End If
            End If
            ' Opening in append mode creates the file if it is missing. Any exception in logging
            ' is swallowed, so a bad path loses the message silently.
            Dim FileNum As New StreamWriter(logFile, True)
            FileNum.WriteLine(Date.Now & " " & sMsg)
            FileNum.Close()
        Catch ex As Exception

        End Try
    End Sub
End Module
