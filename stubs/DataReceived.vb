' Stand-in for SerialPort.DataReceived, which Mono never raises on Linux. Compiled into the
' program only off Windows (see src/Dashboard.vbproj), where .NET raises the event itself.
' A Windows Forms Timer of the form calls the form's own handler whenever the port is open and
' more than one byte waits. It runs on the window's thread, where the handler itself moves a
' worker thread's call with BeginInvoke.
Partial Class Dashboard
    Private WithEvents DataReceivedStandIn As New Timer With {.Interval = 10, .Enabled = True}

    Private Sub DataReceivedStandIn_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataReceivedStandIn.Tick
        If SerialPort1.IsOpen AndAlso SerialPort1.BytesToRead > 1 Then
            SerialPort1_DataReceived(SerialPort1, Nothing)
        End If
    End Sub
End Class
