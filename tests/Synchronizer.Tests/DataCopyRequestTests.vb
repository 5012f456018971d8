
''' <summary>
''' BDEDataCopyRequest run as the synchronizer's instance handler starts it, with one argument of
''' 13 fields joined by "||". The bus and instance-handler stand-ins record what reached them in
''' the folder named by SYNC_STANDIN_DIR.
''' </summary>
<Collection("SyncDatabase")>
Public Class DataCopyRequestTests
    Implements IDisposable

    ''' <summary>
    ''' A GUID folder per test instance keeps the records of one test out of every other test.
    ''' </summary>
    Private ReadOnly sWork As String = Path.Combine(Path.GetTempPath(), "synctest-" & Guid.NewGuid().ToString("N"))

    ''' <summary>
    ''' xUnit builds a new instance for each test, so every test gets a reset database and a fresh
    ''' folder, and Dispose deletes that folder with all its contents.
    ''' </summary>
    Public Sub New(ByVal oDatabase As SyncDatabase)
        oDatabase.Reset()
        Directory.CreateDirectory(sWork)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Directory.Delete(sWork, True)
    End Sub

    ' Product, table, sync method, DSN, DB type, user, password, bus component, log path,
    ' instance, implementation type, BDE type, destination time-out.
    Private Function Arguments(ByVal sTable As String, ByVal sMethod As String, ByVal sInstance As String) As String
        ' Implementation type "0" selects the BOLBOR columns, and sWork as the log path puts
        ' BDERequestLog.log there. The test at 770 expects "timeout=30", so the trailing "{}" of
        ' the last field does not reach the bus.
        Return String.Join("||", {"4009", sTable, sMethod, SyncDatabase.DSN, "2", SyncDatabase.User, SyncDatabase.Password,
                                  "LNBUS", sWork, sInstance, "0", "BOD", "30{}"})
    End Function

    Private Sub RunRequest(ByVal sArgument As String)
        Dim sExe As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "BDEDataCopyRequest.exe")
        ' The whole "||"-joined string is quoted so that it reaches the program as a single
        ' argument.
        Dim oInfo As New ProcessStartInfo("mono", """" & sExe & """ """ & sArgument & """") With {.UseShellExecute = False}
        oInfo.EnvironmentVariables("SYNC_STANDIN_DIR") = sWork
        oInfo.EnvironmentVariables("MONO_IOMAP") = "all"
        Using oProc As Process = Process.Start(oInfo)
            ' A request still running after 60 seconds fails the test.
            Assert.True(oProc.WaitForExit(60000))
        End Using
    End Sub

    Private Function Recorded(ByVal sFile As String) As String()
        Dim sPath As String = Path.Combine(sWork, sFile)
        ' A file that was never written reads as no lines, so Assert.Empty also covers "nothing
        ' recorded".
        Return If(File.Exists(sPath), File.ReadAllLines(sPath), New String() {})
    End Function

    <Fact>
    Public Sub RequestForASynchronizedTableReachesTheBus()
        RunRequest(Arguments("ServiceContract", "1", "1"))

        Assert.Equal({"publish" & vbTab & "ServiceContract" & vbTab & "type=BOD" & vbTab & "timeout=30"}, Recorded("ERPBus-LNBUS.log"))
        Assert.Empty(Recorded("InstanceHandler-1.log"))
    End Sub

    <Fact>
    Public Sub UnknownTableIsReportedToTheInstanceHandler()
        ' Instance 1 with a publish and instance 2 with an unpublish write to separate handler
        ' logs.
        RunRequest(Arguments("NoSuchTable", "1", "1"))
        RunRequest(Arguments("NoSuchTable", "0", "2"))

        Assert.Empty(Recorded("ERPBus-LNBUS.log"))
        Dim sError As String = "Data copy request failed: table NoSuchTable is not a synchronized table"
        Dim sPublish = Recorded("InstanceHandler-1.log")
        ' The first line is writeToMessageBox with its time before the text, so only the end is
        ' compared. Status 3 and failed flag 1 follow, and then the publish ends with
        ' PerformErrorActionsForLN while the unpublish ends with PopForcedUnpublishMessage.
        Assert.EndsWith(sError, sPublish(0))
        Assert.Equal({"UpdateSyncStatus" & vbTab & "NoSuchTable" & vbTab & "3",
                      "UpdateUIForPublishUnPublish" & vbTab & "NoSuchTable" & vbTab & "1" & vbTab & "1",
                      "PerformErrorActionsForLN"}, sPublish.Skip(1))
        Dim sUnpublish = Recorded("InstanceHandler-2.log")
        Assert.EndsWith(sError, sUnpublish(0))
        Assert.Equal({"UpdateSyncStatus" & vbTab & "NoSuchTable" & vbTab & "3",
                      "UpdateUIForPublishUnPublish" & vbTab & "NoSuchTable" & vbTab & "0" & vbTab & "1",
                      "PopForcedUnpublishMessage" & vbTab & "NoSuchTable"}, sUnpublish.Skip(1))
        Assert.Contains(sError, File.ReadAllText(Path.Combine(sWork, "BDERequestLog.log")))
    End Sub

    <Fact>
    Public Sub TooFewFieldsIsLoggedAndNothingSent()
        ' With the log-path field missing, the log is written beside the executable. It is deleted
        ' first so that text from an earlier run can't satisfy the assertion.
        Dim sLog As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "BDERequestLog.log")
        If File.Exists(sLog) Then File.Delete(sLog)

        RunRequest(String.Join("||", {"4009", "ServiceContract", "1", SyncDatabase.DSN}))

        Assert.Contains("Error occured in Main() at reading each entry in cmd", File.ReadAllText(sLog))
        Assert.Empty(Directory.GetFiles(sWork))
    End Sub
End Class
