' Stand-in for the synchronizer's instance handler, iBSSyInstHandler.InstanceHandle (a COM server
' of the running synchronizer, not in the repo). Not COM: CreateObject finds it by its full name.
' The message object of instance n writes each call and its arguments, one tab-separated line per
' call, to InstanceHandler-<n>.log in the folder named by the environment variable
' SYNC_STANDIN_DIR (the current folder when unset).
Imports System.IO

Public Class InstanceHandle

    ' The message object of the running synchronizer instance number iInstance.
    Public Function GetInstance(ByVal iInstance As Short) As InstanceMessages
        Return New InstanceMessages(iInstance)
    End Function
End Class

Public Class InstanceMessages

    Private ReadOnly sLog As String

    Public Sub New(ByVal iInstance As Short)
        sLog = Path.Combine(If(Environment.GetEnvironmentVariable("SYNC_STANDIN_DIR"), ""), "InstanceHandler-" & iInstance & ".log")
    End Sub

    Public Sub writeToMessageBox(ByVal dTime As Date, ByVal sMsg As String)
        Record("writeToMessageBox", dTime.ToString("HH:mm:ss"), sMsg)
    End Sub

    Public Sub UpdateSyncStatus(ByVal sTableId As String, ByVal iStatus As Integer)
        Record("UpdateSyncStatus", sTableId, iStatus)
    End Sub

    Public Sub UpdateUIForPublishUnPublish(ByVal sTableId As String, ByVal iSyncMethod As Integer, ByVal iFailed As Integer)
        Record("UpdateUIForPublishUnPublish", sTableId, iSyncMethod, iFailed)
    End Sub

    Public Sub PopForcedUnpublishMessage(ByVal sTableId As String)
        Record("PopForcedUnpublishMessage", sTableId)
    End Sub

    Public Sub PerformErrorActionsForLN()
        Record("PerformErrorActionsForLN")
    End Sub

    Private Sub Record(ByVal sCall As String, ByVal ParamArray oArgs() As Object)
        File.AppendAllText(sLog, sCall & If(oArgs.Length > 0, vbTab & String.Join(vbTab, oArgs), "") & vbLf)
    End Sub
End Class
