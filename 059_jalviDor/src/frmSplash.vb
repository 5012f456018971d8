Option Strict Off
Option Explicit On
Friend Class frmSplash
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Closes the splash on the first tick. Disabling the timer first stops any further ticks.
    ''' </summary>
    Private Sub tmrWait_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles tmrWait.Tick

        tmrWait.Enabled = False
        Me.Close()

    End Sub
End Class
