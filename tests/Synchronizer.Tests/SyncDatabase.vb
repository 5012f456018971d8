Imports System.Data.Odbc

''' <summary>
''' The test database "synctest" with SampleData.sql loaded, on the MariaDB server that
''' db/start-mariadb.sh starts. When SYNC_DB_DIR is set (the script already ran, e.g. in CI) its
''' server is used; otherwise a server is started in a temporary folder and stopped at the end.
''' </summary>
Public Class SyncDatabase
    Implements IDisposable

    Public Const DSN As String = "synctest"
    Public Const User As String = "sync"
    Public Const Password As String = "syncpw"

    ''' <summary>
    ''' Path of db/start-mariadb.sh, found by walking up from the test output folder; both starting
    ''' and stopping the server go through it.
    ''' </summary>
    Private ReadOnly sScript As String
    ''' <summary>
    ''' Folder of the server's data: SYNC_DB_DIR when that is set, otherwise a temporary folder
    ''' named by this process's id.
    ''' </summary>
    Private ReadOnly sDir As String
    ''' <summary>
    ''' True only when this fixture started the server itself, so Dispose stops and deletes only
    ''' what it created.
    ''' </summary>
    Private ReadOnly bStarted As Boolean

    Public Sub New()
        Dim sRoot As String = AppDomain.CurrentDomain.BaseDirectory
        ' Walks up one parent folder at a time from the output folder until a folder holding
        ' db/start-mariadb.sh is found.
        Do Until File.Exists(Path.Combine(sRoot, "db", "start-mariadb.sh"))
            sRoot = Path.GetDirectoryName(sRoot.TrimEnd(Path.DirectorySeparatorChar))
        Loop
        sScript = Path.Combine(sRoot, "db", "start-mariadb.sh")
        sDir = Environment.GetEnvironmentVariable("SYNC_DB_DIR")
        bStarted = String.IsNullOrEmpty(sDir)
        ' The process id in the name keeps two test runs started at the same time on separate
        ' folders.
        If bStarted Then sDir = Path.Combine(Path.GetTempPath(), "synctest-db-" & Process.GetCurrentProcess().Id)
        ' The script prints lines of the form export NAME='value'; each one is set in this
        ' process's environment, and processes started later from here inherit it too.
        For Each sLine As String In RunScript("-d '" & sDir & "' " & DSN).Split(ControlChars.Lf)
            Dim oExport = Text.RegularExpressions.Regex.Match(sLine, "^export (\w+)='(.*)'$")
            If oExport.Success Then Environment.SetEnvironmentVariable(oExport.Groups(1).Value, oExport.Groups(2).Value)
        Next
    End Sub

    ''' <summary>Reloads SampleData.sql: the sample tables empty, the mapping as shipped.</summary>
    Public Sub Reset()
        Execute(File.ReadAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "SampleData.sql")))
    End Sub

    ''' <summary>
    ''' Each call opens and closes its own connection, so no connection stays open between calls;
    ''' the connection count in XMLToDBUpdateTests relies on that.
    ''' </summary>
    Public Sub Execute(ByVal sSQL As String)
        Using oConn As New OdbcConnection(ConnectionString)
            oConn.Open()
            Using oCmd As OdbcCommand = oConn.CreateCommand()
                oCmd.CommandText = sSQL
                oCmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    ''' <summary>The rows of a query, each as its values joined by "|" (NULL as "NULL").</summary>
    Public Function Rows(ByVal sSQL As String) As List(Of String)
        Dim oRows As New List(Of String)
        Using oConn As New OdbcConnection(ConnectionString)
            oConn.Open()
            Using oCmd As OdbcCommand = oConn.CreateCommand()
                oCmd.CommandText = sSQL
                Using oReader = oCmd.ExecuteReader()
                    While oReader.Read()
                        Dim sValues(oReader.FieldCount - 1) As String
                        For i = 0 To oReader.FieldCount - 1
                            ' Dates are formatted as yyyy-MM-dd HH:mm:ss whatever the culture, so
                            ' a row with CONTRACT C001 and a NULL STDT reads C001|NULL, and a set
                            ' date reads like 2024-03-01 08:30:00.
                            sValues(i) = If(oReader.IsDBNull(i), "NULL", If(TypeOf oReader(i) Is Date, CDate(oReader(i)).ToString("yyyy-MM-dd HH:mm:ss"), oReader(i).ToString()))
                        Next
                        oRows.Add(String.Join("|", sValues))
                    End While
                End Using
            End Using
        End Using
        Return oRows
    End Function

    Private ReadOnly Property ConnectionString As String
        Get
            Return "DSN=" & DSN & ";UID=" & User & ";PWD=" & Password & ";"
        End Get
    End Property

    Private Function RunScript(ByVal sArgs As String) As String
        Dim oInfo As New ProcessStartInfo("bash", "'" & sScript & "' " & sArgs) With {.UseShellExecute = False, .RedirectStandardOutput = True}
        Using oProc As Process = Process.Start(oInfo)
            ' The output is read to its end before waiting, since waiting first could block once
            ' the script fills its output buffer.
            Dim sOut As String = oProc.StandardOutput.ReadToEnd()
            oProc.WaitForExit()
            ' A failing script stops the fixture here, so no test runs without a server.
            If oProc.ExitCode <> 0 Then Throw New InvalidOperationException("db/start-mariadb.sh failed with exit code " & oProc.ExitCode)
            Return sOut
        End Using
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        ' A server given through SYNC_DB_DIR is left running and its folder is kept.
        If bStarted Then
            RunScript("--stop -d '" & sDir & "'")
            Directory.Delete(sDir, True)
        End If
    End Sub
End Class

''' <summary>
''' As an xUnit collection fixture, one SyncDatabase is created for all test classes in the
''' SyncDatabase collection and disposed after the last of them; tests in one collection don't run
''' in parallel.
''' </summary>
<CollectionDefinition("SyncDatabase")>
Public Class SyncDatabaseCollection
    Implements ICollectionFixture(Of SyncDatabase)
End Class
