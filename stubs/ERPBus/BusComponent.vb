' Stand-in for the ERP bus component (the ERP's message bus client), which can't be had here.
' It takes data copy requests for one named bus component and records each one as a line in
' ERPBus-<component>.log, in the folder named by the environment variable SYNC_STANDIN_DIR
' (the current folder when unset). The same file is its memory of what is published.
Imports System.IO

Public Class BusComponent

    Private ReadOnly sName As String

    Public Sub New(ByVal sComponentName As String)
        sName = If(sComponentName, "").Trim()
    End Sub

    ''' <summary>
    ''' Records a publish (bPublish) or forced unpublish of the BDE. Returns a warning when the BDE
    ''' already is in the state asked for, "" otherwise; refuses, by throwing, a request without a
    ''' bus component or a BDE.
    ''' </summary>
    Public Function RequestDataCopy(ByVal sBDE As String, ByVal bPublish As Boolean, ByVal sBDEType As String, ByVal sTimeOut As String) As String
        If sName.Length = 0 Then Throw New InvalidOperationException("no bus component named")
        If String.IsNullOrEmpty(sBDE) Then Throw New ArgumentException("no BDE named")

        Dim sAction As String = If(bPublish, "publish", "unpublish")
        Dim sLog As String = Path.Combine(If(Environment.GetEnvironmentVariable("SYNC_STANDIN_DIR"), ""), "ERPBus-" & sName & ".log")
        Dim sWarning As String = ""
        If LastAction(sLog, sBDE) = sAction Then
            sWarning = sBDE & " is already " & sAction & "ed on bus component " & sName
        End If

        File.AppendAllText(sLog, sAction & vbTab & sBDE & vbTab & "type=" & sBDEType & vbTab & "timeout=" & sTimeOut & vbLf)
        Return sWarning
    End Function

    ' The action of the last request recorded for the BDE, "" when there is none.
    Private Function LastAction(ByVal sLog As String, ByVal sBDE As String) As String
        LastAction = ""
        If Not File.Exists(sLog) Then Exit Function
        For Each sLine As String In File.ReadAllLines(sLog)
            Dim sParts() As String = sLine.Split(vbTab)
            If sParts.Length > 1 AndAlso sParts(1) = sBDE Then LastAction = sParts(0)
        Next
    End Function
End Class
