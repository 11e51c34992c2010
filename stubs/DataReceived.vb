' Stand-in for SerialPort.DataReceived, which Mono never raises on Linux. Compiled into the
' program only off Windows (see src/Dashboard.vbproj), where .NET raises the event itself.
' A background thread calls the form's own handler whenever the port is open and more than one
' byte waits, so the handler runs on a worker thread, as the real event does.
Partial Class Dashboard
    Private Sub DataReceivedStandIn_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim reader As New System.Threading.Thread(AddressOf WatchSerialPort)
        reader.IsBackground = True
        reader.Start()
    End Sub

    Private Sub WatchSerialPort()
        While Not IsDisposed
            Try
                If SerialPort1.IsOpen AndAlso SerialPort1.BytesToRead > 1 Then
                    SerialPort1_DataReceived1(SerialPort1, Nothing)
                End If
            Catch ex As Exception
                ' The port was closed or reopened between the look and the read: look again.
            End Try
            System.Threading.Thread.Sleep(10)
        End While
    End Sub
End Class
