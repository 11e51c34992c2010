' Drives a serial-attached controller from a Windows form. Each checkbox, Enter key press and list
' change becomes a text command ending in CR LF, written to SerialPort1. Each line the device
' sends back is matched by its prefix and shown in one readout. On load the form restores the last
' port name from Dashboard.ini, probes COM1 to COM20 and opens the chosen port through
' OpenComPort, which also sends a start-up sequence. Picking another port reopens through the same
' routine, and closing the form writes the port name back to Dashboard.ini.
Imports System.IO.Ports
Imports System.IO

Public Class Dashboard
    ''' <summary>
    ''' Settings saved as XML in Dashboard.ini. XmlSerializer needs this type to be public with a
    ''' parameterless constructor, and it writes public fields such as ComPort.
    ''' </summary>
    Public Class Params
        Public ComPort As String
    End Class

    ''' <summary>
    ''' Closes the port before saving, then stores the current PortName even if that port never
    ''' opened, so the next load preselects it if it is still found. Any failure is shown in a
    ''' message box, and the form still closes because e.Cancel is never set.
    ''' </summary>
    Private Sub Form1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            SerialPort1.Close()

            Dim writer As New System.Xml.Serialization.XmlSerializer(GetType(Params))
            ' The path is relative, so the file goes to the process working folder, and this
            ' StreamWriter overwrites any earlier file.
            Dim file As New StreamWriter("Dashboard.ini")
            Dim settings As New Params

            settings.ComPort = SerialPort1.PortName

            writer.Serialize(file, settings)
            file.Close()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Fills AvailablePorts and opens one port: the saved port if it can still be opened, else the
    ''' first port listed.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim iPort As Integer

        ' A new Params has ComPort as Nothing, so if loading fails no probed name matches it and
        ' the fallback below picks the first port.
        Dim Params As New Params
        Dim SupportedPort As String = ""

        Try
            Dim reader As New System.Xml.Serialization.XmlSerializer(GetType(Params))
            ' FileMode.Open throws when the file is missing, which lands in the same Catch as
            ' malformed XML.
            Using file As New System.IO.FileStream("Dashboard.ini", IO.FileMode.Open)
                ' Deserialize returns Object, and assigning it to Params relies on implicit
                ' conversion. The Using block releases the file even if this throws.
                Params = reader.Deserialize(file)
            End Using
        Catch ex As Exception
            MsgBox("No valid Dashboard.ini file.  Please pick a comm port")
        End Try


        ' Each port is opened and closed at once. A port whose Open throws, because it is absent
        ' or held elsewhere, is skipped by the empty Catch.
        For iPort = 1 To 20
            Try
                With SerialPort1
                    ' PortName cannot be changed while the port is open, so Close runs first on
                    ' each pass.
                    .Close()
                    .PortName = "COM" & iPort.ToString
                    .Open()
                    .Close()

                    AvailablePorts.Items.Add(.PortName)
                    ' Example: with COM4 saved and COM3 and COM4 present, COM4 becomes the shown
                    ' text and SupportedPort. The loop still goes on to list later ports.
                    If (Params.ComPort = .PortName) Then
                        AvailablePorts.Text = .PortName
                        SupportedPort = .PortName
                    End If
                End With
            Catch ex As Exception
                'Port not available, skip and try next
            End Try
        Next iPort

        If (SupportedPort = "") AndAlso AvailablePorts.Items.Count > 0 Then
            ' If nothing is supported, go with the first one put in the list. Only ports that opened are listed.
            SupportedPort = AvailablePorts.Items(0)
            AvailablePorts.Text = SupportedPort
        End If

        ' With no port at all, the list stays empty and nothing is opened.
        If (SupportedPort <> "") Then Call OpenComPort(SupportedPort)

    End Sub

    ''' <summary>
    ''' Shared by Load and the port list: reopens SerialPort1 on the given name with fixed line
    ''' settings, then sends three start-up lines.
    ''' </summary>
    Private Sub OpenComPort(ByVal port As String)
        With SerialPort1
            If .IsOpen Then .Close()

            .PortName = port
            .BaudRate = 115200
            .Handshake = IO.Ports.Handshake.None
            .Parity = IO.Ports.Parity.None
            .DataBits = 8
            .StopBits = IO.Ports.StopBits.One
            ' A ReadLine that sees no line ending within 500 ms throws TimeoutException, which the
            ' Catch in the DataReceived handler absorbs.
            .ReadTimeout = 500
            ' The buffer size is set before Open because it cannot be changed while the port is
            ' open.
            .ReadBufferSize = 4000
            Try
                .Open()
            Catch ex As Exception
                MsgBox(.PortName & " is not available")
            End Try

            ' IR 1 is the same command GainSetpoint sends, here with 1. The bare CR LF sends an
            ' empty line, and C is sent without the number that Configuration adds.
            .Write("IR 1" & vbCrLf)
            .Write(vbCrLf)
            .Write("C" & vbCrLf)
        End With
    End Sub

    ''' <summary>
    ''' Closes first, then reopens on the selected name. Any exception from the reopen or the
    ''' start-up writes is shown in a message box and does not escape the event.
    ''' </summary>
    Private Sub AvailablePorts_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AvailablePorts.SelectedIndexChanged
        Try
            Dim port As String = AvailablePorts.SelectedItem

            SerialPort1.Close()

            Call OpenComPort(port)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Checking sends HE then HV for channel 1. Unchecking sends only HV 0 and puts xxx in the
    ''' readout until the next Htr1 line overwrites it. The handlers for Htr2 to Htr4 and EPC1 to
    ''' EPC2 follow this pattern with their own numbers.
    ''' </summary>
    Private Sub Htr1Enable_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Htr1Enable.CheckedChanged
        'get the checkbox state here 
        Try
            'Turn on/off the open heater loop monitoring              
            If Htr1Enable.Checked Then
                SerialPort1.Write("HE 1 1" & vbCrLf)
                SerialPort1.Write("HV 1 1" & vbCrLf)
            Else
                SerialPort1.Write("HV 1 0" & vbCrLf)
                Htr1Actual.Text = " xxx "
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Same as channel 1 with 2. A write to a closed port throws and is shown as a message.
    ''' </summary>
    Private Sub Htr2Enable_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Htr2Enable.CheckedChanged
        'get the checkbox state here     
        Try
            If Htr2Enable.Checked Then
                SerialPort1.Write("HE 2 1" & vbCrLf)
                SerialPort1.Write("HV 2 1" & vbCrLf)
            Else
                SerialPort1.Write("HV 2 0" & vbCrLf)
                Htr2Actual.Text = " xxx "
            End If
        Catch ex As Exception
            MsgBox(ex.Message)

        End Try

    End Sub

    Private Sub Htr3Enable_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Htr3Enable.CheckedChanged
        'get the checkbox state here     
        Try
            If Htr3Enable.Checked Then
                SerialPort1.Write("HE 3 1" & vbCrLf)
                SerialPort1.Write("HV 3 1" & vbCrLf)
            Else
                SerialPort1.Write("HV 3 0" & vbCrLf)
                Htr3Actual.Text = " xxx "
            End If
        Catch ex As Exception
            MsgBox(ex.Message)

        End Try


    End Sub

    Private Sub Htr4Enable_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Htr4Enable.CheckedChanged
        'get the checkbox state here 
        Try
            If Htr4Enable.Checked Then
                SerialPort1.Write("HE 4 1" & vbCrLf)
                SerialPort1.Write("HV 4 1" & vbCrLf)
            Else
                SerialPort1.Write("HV 4 0" & vbCrLf)
                Htr4Actual.Text = " xxx "
            End If
        Catch ex As Exception
            MsgBox(ex.Message)

        End Try

    End Sub


    ''' <summary>
    ''' Uses the EE and EV pair in place of HE and HV. The xxx placeholder stays until a line
    ''' containing EPC1 arrives.
    ''' </summary>
    Private Sub EPC1Enable_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EPC1Enable.CheckedChanged
        Try
            'get the checkbox state here 
            If EPC1Enable.Checked Then
                SerialPort1.Write("EE 1 1" & vbCrLf)
                SerialPort1.Write("EV 1 1" & vbCrLf)
            Else
                SerialPort1.Write("EV 1 0" & vbCrLf)
                EPC1Actual.Text = " xxx "
            End If
        Catch ex As Exception
            MsgBox(ex.Message)

        End Try

    End Sub

    Private Sub EPC2Enable_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EPC2Enable.CheckedChanged
        'get the checkbox state here 
        Try
            If EPC2Enable.Checked Then
                SerialPort1.Write("EE 2 1" & vbCrLf)
                SerialPort1.Write("EV 2 1" & vbCrLf)
            Else
                SerialPort1.Write("EV 2 0" & vbCrLf)
                EPC2Actual.Text = " xxx "
            End If
        Catch ex As Exception
            MsgBox(ex.Message)

        End Try

    End Sub

    ''' <summary>
    ''' Sends only IV, with no enable command first. Unchecking blanks IonActual until the next PID
    ''' line.
    ''' </summary>
    Private Sub IonEnable_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IonEnable.CheckedChanged
        Try
            If IonEnable.Checked Then
                SerialPort1.Write("IV 1" & vbCrLf)
            Else
                SerialPort1.Write("IV 0" & vbCrLf)
                IonActual.Text = " xxx "
            End If
        Catch ex As Exception
            MsgBox(ex.Message)

        End Try
    End Sub


    ''' <summary>
    ''' Reads every complete line buffered so far, echoes each non-empty line to Monitor and routes
    ''' it by prefix to one readout. None of the tested prefixes begins with another, so each line
    ''' matches at most one branch.
    ''' </summary>
    Private Sub SerialPort1_DataReceived(ByVal sender As Object, ByVal e As System.IO.Ports.SerialDataReceivedEventArgs) Handles SerialPort1.DataReceived
        Dim CommandLine As String

        Try
            ' DataReceived runs on a worker thread of the serial port. The handler runs again on
            ' the window's thread, so the controls and the other writes to the port are only
            ' touched there.
            If InvokeRequired Then
                ' BeginInvoke does not wait for the form, so the serial event thread is not held
                ' while the controls update.
                BeginInvoke(New SerialDataReceivedEventHandler(AddressOf SerialPort1_DataReceived), sender, e)
                Return
            End If

            ' Loops while more than one byte is waiting, which leaves a lone trailing byte for the
            ' next event. If no line ending arrives, ReadLine times out and the Catch ends this
            ' pass.
            While SerialPort1.BytesToRead > 1
                CommandLine = SerialPort1.ReadLine
                ' ReadLine stops at the port's NewLine, which is LF by default, so a CR LF line
                ' still ends in CR. Example: Htr1 215.3 followed by CR becomes Htr1 215.3.
                CommandLine = CommandLine.Replace(vbCr, "")
                CommandLine = CommandLine.Replace(vbLf, "")

                If CommandLine <> "" Then
                    'Print the line to the command window
                    Monitor.Items.Add(CommandLine)
                    ' Selecting the last item keeps the newest line scrolled into view.
                    Monitor.SelectedIndex = Monitor.Items.Count - 1

                    If CommandLine.StartsWith("Htr1") Then
                        ' Substring(5) skips the four-letter tag and one separator. Val reads the
                        ' leading number and stops at the first non-numeric character, giving 0 if
                        ' there is none. Example: Htr1 215.3 C yields 215.3. A line shorter than
                        ' five characters throws here, and the Catch ends the loop.
                        Htr1Actual.Text = Val(CommandLine.Substring(5)).ToString
                    ElseIf CommandLine.StartsWith("Htr2") Then
                        Htr2Actual.Text = Val(CommandLine.Substring(5)).ToString
                    ElseIf CommandLine.StartsWith("Htr3") Then
                        Htr3Actual.Text = Val(CommandLine.Substring(5)).ToString
                    ElseIf CommandLine.StartsWith("Htr4") Then
                        Htr4Actual.Text = Val(CommandLine.Substring(5)).ToString
                    ElseIf CommandLine.StartsWith("Oven") Then
                        Htr4Actual.Text = Val(CommandLine.Substring(5)).ToString
                    ElseIf CommandLine.StartsWith("EPC") Then
                        Dim pos As Integer
                        ' The tag is searched for anywhere in the line, and the value starts five
                        ' characters after it. Example: EPC2 12.5 gives pos 0, and Substring(5) is
                        ' 12.5. A line naming both EPC1 and EPC2 updates only EPC1.
                        pos = CommandLine.IndexOf("EPC1")
                        If (pos >= 0) Then
                            EPC1Actual.Text = Val(CommandLine.Substring(pos + 5)).ToString()
                        Else
                            pos = CommandLine.IndexOf("EPC2")
                            If (pos >= 0) Then
                                EPC2Actual.Text = Val(CommandLine.Substring(pos + 5)).ToString()
                            End If
                        End If

                    ElseIf CommandLine.StartsWith("PID") Then
                        ' PID is a three-letter tag, so the value starts at index 4. Example: PID
                        ' 0.82 gives 0.82.
                        IonActual.Text = Val(CommandLine.Substring(4)).ToString()
                    ElseIf CommandLine.StartsWith("TCD1") Then
                        TCD1Actual.Text = Val(CommandLine.Substring(5)).ToString()
                    ElseIf CommandLine.StartsWith("TCD2") Then
                        TCD2Actual.Text = Val(CommandLine.Substring(5)).ToString()
                    ElseIf CommandLine.StartsWith("Build") Then
                        'Uncheck all of the current checkboxes (when first entering, don't want oven on!)
                        Htr1Enable.CheckState = CheckState.Unchecked
                        ' Each box that goes from checked to unchecked fires its CheckedChanged
                        ' handler, which writes that box's off command from inside this loop.
                        ' Boxes already clear send nothing, and the TCD boxes are left as they
                        ' are.
                        Htr2Enable.CheckState = CheckState.Unchecked
                        Htr3Enable.CheckState = CheckState.Unchecked
                        Htr4Enable.CheckState = CheckState.Unchecked
                        EPC1Enable.CheckState = CheckState.Unchecked
                        EPC2Enable.CheckState = CheckState.Unchecked
                        IONHVEnable.CheckState = CheckState.Unchecked
                        BiasEnable.CheckState = CheckState.Unchecked
                        BeadEnable.CheckState = CheckState.Unchecked
                        IonEnable.CheckState = CheckState.Unchecked
                        ' Substring(6) drops Build and one separator, and the rest is shown as
                        ' plain text.
                        BuildDate.Text = CommandLine.Substring(6)
                    ElseIf CommandLine.StartsWith("Version") Then
                        Version.Text = CommandLine.Substring(8)
                    ElseIf CommandLine.StartsWith("Listening") Then
                        ' Substring(16) drops the nine-letter Listening tag plus the next seven
                        ' characters.
                        Slot.Text = CommandLine.Substring(16)
                    ElseIf CommandLine.StartsWith("Configuration") Then
                        ' Substring(13) is exactly the length of Configuration, and Val skips any
                        ' blanks before the number. When the index changes,
                        ' Configuration_SelectedIndexChanged writes C plus the item back to the
                        ' port. An index outside the list throws and ends the loop.
                        Configuration.SelectedIndex = CInt(Val(CommandLine.Substring(13)))
                    End If

                End If
            End While
        Catch ex As Exception

            ' Exceptions end this pass without any report. Bytes not yet read stay buffered for
            ' the next DataReceived.
            ex.ToString()

        End Try

    End Sub

    ''' <summary>
    ''' Runs on a serial worker thread rather than the form's thread, and touches no controls.
    ''' </summary>
    Private Sub SerialPort1_ErrorReceived(ByVal sender As Object, ByVal e As System.IO.Ports.SerialErrorReceivedEventArgs) Handles SerialPort1.ErrorReceived

        MsgBox(sender.ToString())

    End Sub

    ''' <summary>
    ''' Enter sends A plus the box text. The text is kept so the same value can be sent again, and
    ''' write failures are ignored.
    ''' </summary>
    Private Sub Actuator_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Actuator.KeyPress
        'use the enter key to perform these actions
        Try
            If e.KeyChar = vbCr Then
                SerialPort1.Write("A " & Actuator.Text + vbCrLf)
            End If
        Catch ex As Exception

        End Try


    End Sub

 
    ''' <summary>
    ''' Sends the typed text as a raw command line. The box is cleared only after the write
    ''' succeeds, because a throw skips the clearing.
    ''' </summary>
    Private Sub KeyboardBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles KeyboardBox.KeyPress
        Try
            If e.KeyChar = vbCr Then
                SerialPort1.Write(KeyboardBox.Text + vbCrLf)
                KeyboardBox.Text = ""
            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Enter sends three lines for channel 1: he 1 1, then h with the typed setpoint as entered,
    ''' then ha 1 1. The box is then cleared.
    ''' </summary>
    Private Sub Htr1Setpoint_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Htr1Setpoint.KeyPress

        If e.KeyChar = vbCr Then
            SerialPort1.Write("he 1 1" + vbCrLf)
            SerialPort1.Write("h 1 " & Htr1Setpoint.Text + vbCrLf)
            SerialPort1.Write("ha 1 1" + vbCrLf)
            Htr1Setpoint.Text = ""
        End If
    End Sub

    Private Sub Htr2Setpoint_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Htr2Setpoint.KeyPress

        If e.KeyChar = vbCr Then
            SerialPort1.Write("he 2 1" + vbCrLf)
            SerialPort1.Write("h 2 " & Htr2Setpoint.Text + vbCrLf)
            SerialPort1.Write("ha 2 1" + vbCrLf)
            Htr2Setpoint.Text = ""
        End If

    End Sub

    Private Sub Htr3Setpoint_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Htr3Setpoint.KeyPress

        If e.KeyChar = vbCr Then
            SerialPort1.Write("he 3 1" + vbCrLf)
            SerialPort1.Write("h 3 " & Htr3Setpoint.Text + vbCrLf)
            SerialPort1.Write("ha 3 1" + vbCrLf)
            Htr3Setpoint.Text = ""
        End If

    End Sub

    ''' <summary>
    ''' Unlike channels 1 to 3, the last line depends on Ramp. A nonzero Val of Ramp sends hr 4 with
    ''' that value and then ha 4 2; otherwise ha 4 1 is sent. Example: Ramp of 5 deg gives Val 5, so
    ''' hr 4 5 and then ha 4 2. This box is not cleared.
    ''' </summary>
    Private Sub Htr4Setpoint_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Htr4Setpoint.KeyPress
        If e.KeyChar = vbCr Then
            SerialPort1.Write("he 4 1" + vbCrLf)
            SerialPort1.Write("h 4 " + Htr4Setpoint.Text + vbCrLf)
            If Val(Ramp.Text) <> 0 Then
                'We want to ramp (make sure an oven is connected)!!
                SerialPort1.Write("hr 4 " & Val(Ramp.Text).ToString + vbCrLf)
                SerialPort1.Write("ha 4 2" + vbCrLf)
            Else
                SerialPort1.Write("ha 4 1" + vbCrLf)

            End If

        End If

    End Sub

    ''' <summary>
    ''' Sends ee and then e with the typed setpoint, and the box keeps its text.
    ''' </summary>
    Private Sub EPC1Setpoint_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles EPC1Setpoint.KeyPress

        If e.KeyChar = vbCr Then
            SerialPort1.Write("ee 1 1" + vbCrLf)
            SerialPort1.Write("e 1 " & EPC1Setpoint.Text + vbCrLf)
        End If

    End Sub

    Private Sub EPC2Setpoint_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles EPC2Setpoint.KeyPress

        If e.KeyChar = vbCr Then
            SerialPort1.Write("ee 2 1" + vbCrLf)
            SerialPort1.Write("e 2 " & EPC2Setpoint.Text + vbCrLf)
        End If

    End Sub

    ''' <summary>
    ''' IonZero sends the same IO command with the current reading.
    ''' </summary>
    Private Sub IonOffset_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles IonOffset.KeyPress
        If e.KeyChar = vbCr Then
            SerialPort1.Write("IO " & IonOffset.Text + vbCrLf)
        End If

    End Sub

    ''' <summary>
    ''' The T, TG and TO commands here and below carry channel 1 or 2 plus the box text as typed.
    ''' </summary>
    Private Sub TCD1Volts_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TCD1Volts.KeyPress
        If e.KeyChar = vbCr Then
            SerialPort1.Write("T 1 " & TCD1Volts.Text + vbCrLf)
        End If

    End Sub

    Private Sub TCD2Volts_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TCD2Volts.KeyPress
        If e.KeyChar = vbCr Then
            SerialPort1.Write("T 2 " & TCD2Volts.Text + vbCrLf)
        End If

    End Sub

    Private Sub TCD1Gain_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TCD1Gain.KeyPress
        If e.KeyChar = vbCr Then
            SerialPort1.Write("TG 1 " & TCD1Gain.Text + vbCrLf)
        End If

    End Sub

    Private Sub TCD2Gain_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TCD2Gain.KeyPress
        If e.KeyChar = vbCr Then
            SerialPort1.Write("TG 2 " & TCD2Gain.Text + vbCrLf)
        End If

    End Sub

    Private Sub TCD1Offset_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TCD1Offset.KeyPress
        If e.KeyChar = vbCr Then
            SerialPort1.Write("TO 1 " & TCD1Offset.Text + vbCrLf)
        End If

    End Sub

    Private Sub TCD2Offset_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TCD2Offset.KeyPress
        If e.KeyChar = vbCr Then
            SerialPort1.Write("TO 2 " & TCD2Offset.Text + vbCrLf)
        End If

    End Sub

    ''' <summary>
    ''' Resends through IONHVEnable_CheckedChanged. The setpoint goes out only while IONHVEnable is
    ''' checked; otherwise IH 0 is sent.
    ''' </summary>
    Private Sub IonSetpoint_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles IonSetpoint.KeyPress
        If e.KeyChar = vbCr Then
            Call IONHVEnable_CheckedChanged(sender, e)

        End If

    End Sub

    Private Sub BiasSetpoint_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles BiasSetpoint.KeyPress
        If e.KeyChar = vbCr Then
            Call BiasEnable_CheckedChanged(sender, e)

        End If
    End Sub

    Private Sub BeadSetpoint_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles BeadSetpoint.KeyPress
        If e.KeyChar = vbCr Then
            Call BeadEnable_CheckedChanged(sender, e)

        End If

    End Sub

    ''' <summary>
    ''' Unlike the HE and HV pairs, the on command carries the setpoint itself and the off command
    ''' sends 0.
    ''' </summary>
    Private Sub IONHVEnable_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IONHVEnable.CheckedChanged
        If IONHVEnable.Checked Then
            SerialPort1.Write("IH " & IonSetpoint.Text + vbCrLf)
        Else
            SerialPort1.Write("IH 0" + vbCrLf)

        End If

    End Sub

    ''' <summary>
    ''' The on line has a blank before CR LF that the off line lacks.
    ''' </summary>
    Private Sub TCD1Enable_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TCD1Enable.CheckedChanged
        If TCD1Enable.Checked Then
            SerialPort1.Write("TV 1 1 " + vbCrLf)
        Else
            SerialPort1.Write("TV 1 0" + vbCrLf)
        End If

    End Sub

    Private Sub TCD2Enable_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TCD2Enable.CheckedChanged
        If TCD2Enable.Checked Then
            SerialPort1.Write("TV 2 1 " + vbCrLf)
        Else
            SerialPort1.Write("TV 2 0" + vbCrLf)
        End If

    End Sub

    ''' <summary>
    ''' Same pattern as IONHVEnable with IB, except that write failures are shown in a message box.
    ''' </summary>
    Private Sub BiasEnable_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BiasEnable.CheckedChanged

        Try
            If BiasEnable.Checked Then
                SerialPort1.Write("IB " & BiasSetpoint.Text + vbCrLf)
            Else
                SerialPort1.Write("IB 0" + vbCrLf)

            End If

        Catch ex As Exception
            MsgBox(ex.Message)

        End Try

    End Sub

    ''' <summary>
    ''' The caption of BeadIgnitor picks the command letter: B while it reads Bead, G otherwise.
    ''' Both use BeadSetpoint when checked and 0 when not.
    ''' </summary>
    Private Sub BeadEnable_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BeadEnable.CheckedChanged

        If BeadIgnitor.Text = "Bead" Then
            If BeadEnable.Checked Then
                SerialPort1.Write("B " & BeadSetpoint.Text + vbCrLf)
            Else
                SerialPort1.Write("B 0" + vbCrLf)

            End If
        Else
            If BeadEnable.Checked Then
                SerialPort1.Write("G " & BeadSetpoint.Text + vbCrLf)
            Else
                SerialPort1.Write("G 0" + vbCrLf)

            End If


        End If

    End Sub

    ''' <summary>
    ''' Nothing is sent while the port is closed, so list changes made before a port opens are
    ''' dropped.
    ''' </summary>
    Private Sub GainSetpoint_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GainSetpoint.SelectedValueChanged
        Try
            If SerialPort1.IsOpen Then
                ' SelectedItem holds "1" to "6" as strings, so + joins them as text.
                SerialPort1.Write("IR " + GainSetpoint.SelectedItem + vbCrLf)
            End If

        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Copies the current reading into IonOffset and sends it as the offset. Example: a reading of
    ''' 0.42 sends IO 0.42, and while the readout shows xxx, Val gives 0, so IO 0 is sent.
    ''' </summary>
    Private Sub IonZero_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IonZero.Click
        Try
            IonOffset.Text = Val(IonActual.Text).ToString()
            SerialPort1.Write("IO " & IonOffset.Text + vbCrLf)
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Sends TZ for channel 1 with no value, and failures are ignored.
    ''' </summary>
    Private Sub TCD1Zero_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TCD1Zero.Click
        Try
            SerialPort1.Write("TZ 1" + vbCrLf)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub TCD2Zero_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TCD2Zero.Click
        Try
            SerialPort1.Write("TZ 2" + vbCrLf)
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Only switches the caption between Bead and Ignitor and sends nothing. The next BeadEnable
    ''' change or BeadSetpoint Enter then uses B or G to match.
    ''' </summary>
    Private Sub BeadIgnitor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BeadIgnitor.Click
        Try
            If BeadIgnitor.Text = "Bead" Then
                BeadIgnitor.Text = "Ignitor"

            Else
                BeadIgnitor.Text = "Bead"
            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Also fires when a Configuration line from the device sets SelectedIndex, so that value goes
    ''' back out as C plus the item.
    ''' </summary>
    Private Sub Configuration_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Configuration.SelectedIndexChanged
        SerialPort1.Write("C " + Configuration.SelectedItem + vbCrLf)

    End Sub

    ''' <summary>
    ''' Has an empty body, so focus on TabPage7 has no effect.
    ''' </summary>
    Private Sub TabPage7_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabPage7.GotFocus
    End Sub
End Class
