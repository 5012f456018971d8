Imports System.Data.Odbc

''' <summary>
''' Asks the ERP, through its bus, for a data copy of one synchronized table: a publish when the
''' sync method is 1, a forced unpublish when it is 0. General.Initalize must have succeeded first.
''' </summary>
Public Class SyncRequests

    ''' <summary>
    ''' Both out messages are cleared on entry, so the caller can treat "" as success; sCheckPoint
    ''' names the step in progress so the catch can say where the failure happened.
    ''' </summary>
    Public Sub SendDataCopyRequest(ByVal sTableId As String, ByVal sSyncMethod As String, ByRef sWarningMsg As String, ByRef sErrMsg As String)
        Dim sCheckPoint As String = ""
        Dim sBDE As String
        sWarningMsg = ""
        sErrMsg = ""
        Try
            sCheckPoint = "finding the BDE of table " & sTableId
            Dim oCmd As OdbcCommand = g_Connection.CreateCommand
            ' The implementation type that Initalize set chooses which pair of columns is read:
            ' BOLBOR reads the BOLBOR columns, and any other value reads the BStudio ones.
            If iImplimentationType = IMPLIMENTATIONTYPE.BOLBOR Then
                oCmd.CommandText = "SELECT BDENameBOLBOR FROM tstables WHERE ERPTableIDBOLBOR = ?"
            Else
                oCmd.CommandText = "SELECT BDENameBStudio FROM tstables WHERE ERPTableIDBStudio = ?"
            End If
            oCmd.Parameters.AddWithValue("ERPTableID", If(sTableId, ""))
            ' Convert.ToString turns both "no row" (Nothing) and DBNull into "", so a table that
            ' isn't in tstables ends up at the length check.
            sBDE = Convert.ToString(oCmd.ExecuteScalar())
            If sBDE.Length = 0 Then
                sErrMsg = "Data copy request failed: table " & sTableId & " is not a synchronized table"
                Exit Sub
            End If

            sCheckPoint = "sending the request for " & sBDE & " to bus component " & g_RequestArgs("erpbuscomponent")
            Dim oBus As New ERPBus.BusComponent(g_RequestArgs("erpbuscomponent"))
            ' Only a sync method of exactly "1" asks for a publish; "0" and any other value ask
            ' for an unpublish. Whatever the bus returns becomes the warning.
            sWarningMsg = oBus.RequestDataCopy(sBDE, sSyncMethod = "1", g_RequestArgs("BDEType"), g_RequestArgs("destinationtimeout"))
            WriteToLogFile("Data copy request sent for table " & sTableId & " (" & sBDE & "), sync method " & sSyncMethod, 1)
        Catch ex As Exception
            ' For example: "Data copy request failed at finding the BDE of table X: <exception
            ' message>".
            sErrMsg = "Data copy request failed at " & sCheckPoint & ": " & ex.Message
        End Try
    End Sub
End Class
