''' <summary>
''' The host's status listener. XMLToDBUpdate calls it when the last batch of a message has been
''' applied; the synchronizer sets it before the first message.
''' </summary>
Public Module StatusCallBack
    Public g_oStatusCallBack As UpdateSyncStatus
End Module
