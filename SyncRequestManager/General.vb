Imports System.Data.Odbc
Imports System.IO

''' <summary>
''' State and helpers shared by a data copy request (SyncRequests) and by the synchronizer's
''' message library (SynchronizerDataCopyLN.XMLToDBUpdate): the log, the ODBC connection, the
''' loaded mapping and the types they are kept in.
''' </summary>
Public Module General

    Public Enum IMPLIMENTATIONTYPE
        BOLBOR = 0
        BSTUDIO = 1
    End Enum

    ' The ldbp value of a configuration: 1 SQL Server, 2 Oracle.
    Public Enum DB_TYPE
        MSSQL = 1
        ORACLE = 2
    End Enum

    ' Stored as a number in the PK column of tsERPBDEDBMAPLN.
    Public Enum Field_Type
        NONE = 0
        PK = 1
        REFKey = 2
        DuplicateField = 3
    End Enum

    ' One row of tsERPBDEDBMAPLN; oEnum maps ERP enum names to stored values.
    Public Structure MAPPINGSCHEMA
        Public BDEXMLTagName As String
        Public BDEFieldName As String
        Public DBTableName As String
        Public DBFieldName As String
        Public DBIsPKKey As Field_Type
        Public sDataType As String
        Public sBDEDataType As String
        Public oEnum As Collection
    End Structure

    ' One field of one record of a message, with its mapped column and SQL value.
    Public Structure TABLEDATA
        Public RowPointer As Integer
        Public FieldName As String
        Public FieldValue As String
        Public BDEName As String
        Public BDEFieldName As String
        Public BDEActionType As String
        Public DBTableName As String
        Public DBFieldName As String
        Public DBFieldValue As String
        Public DBFieldActualValue As String
        Public DBIsPKKey As Field_Type
    End Structure

    ' The statements of one row.
    Public Structure CMDSQL
        Public eType As String
        Public sSelectStmt As String
        Public sInsertStmt As String
        Public sUpdateStmt As String
        Public sDeleteStmt As String
    End Structure

    Public m_LogLevel As Integer = 1
    Public g_LOGPATH As String = ""
    Public LOGFILENAME As String = ""

    Public g_Connection As OdbcConnection
    Public g_DBConnString As String = ""
    Public g_DatabaseType As Integer
    Public iImplimentationType As IMPLIMENTATIONTYPE

    Public g_WebDirectoryPath As String = ""
    Public g_CurrentAppln As Integer
    Public g_CompanyNumber As String = ""
    Public g_BDEActionTaken As String = ""

    Public g_MappingSchemaColl As Collection
    Public g_PKCollection As Collection
    Public g_DuplicateFieldCollection As Collection

    ' The arguments of the data copy request Initalize was given.
    Public g_RequestArgs As Hashtable

    ''' <summary>
    ''' Prepares a data copy request: log path and file from the arguments, log level 1, the
    ''' implementation type, and the ODBC connection to the DSN with the user and password given.
    ''' sErrMsg is empty on success and tells what failed otherwise.
    ''' </summary>
    Public Sub Initalize(ByVal oArgs As Hashtable, ByRef sErrMsg As String)
        sErrMsg = ""
        Try
            g_LOGPATH = oArgs("logpath")
            LOGFILENAME = oArgs("logfilename")
            m_LogLevel = 1
            g_RequestArgs = oArgs

            If oArgs("implimentationtype") = "0" Then
                iImplimentationType = IMPLIMENTATIONTYPE.BOLBOR
            Else
                iImplimentationType = IMPLIMENTATIONTYPE.BSTUDIO
            End If

            g_Connection = OpenDatabaseConnection(oArgs("dsn"), oArgs("user"), oArgs("pwd"))
            If g_Connection Is Nothing Then
                sErrMsg = "Connection with database " & oArgs("dsn") & " failed"
            End If
        Catch ex As Exception
            sErrMsg = "Error in Initalize " & ex.Message
        End Try
    End Sub

    ''' <summary>
    ''' Opens an ODBC connection to the DSN and keeps its connection string in g_DBConnString.
    ''' Returns Nothing, and logs why, when it cannot be opened.
    ''' </summary>
    Public Function OpenDatabaseConnection(ByVal sDSN As String, ByVal sUser As String, ByVal sPwd As String) As OdbcConnection
        g_DBConnString = "DSN=" & sDSN & ";UID=" & sUser & ";PWD=" & sPwd & ";"
        Try
            Dim oConnection As New OdbcConnection(g_DBConnString)
            oConnection.Open()
            Return oConnection
        Catch ex As Exception
            WriteToLogFile("Error in OpenDatabaseConnection for DSN " & sDSN & " " & ex.Message, 1)
            Return Nothing
        End Try
    End Function

    Public Sub WriteToLogFile(ByVal sMsg As String, Optional ByVal iLogLevel As Integer = 1, Optional ByVal bLogToUI As Boolean = False, Optional ByVal bClearLogFile As Boolean = False)
        Try
            If m_LogLevel < iLogLevel Then Exit Sub
            Dim logFile As String = g_LOGPATH & "\" & LOGFILENAME
            Dim oWriter As New StreamWriter(logFile, True)
            oWriter.WriteLine(Date.Now & " " & sMsg)
            oWriter.Close()
        Catch ex As Exception

        End Try
    End Sub
End Module
