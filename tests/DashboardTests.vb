Imports System.IO
Imports System.Windows.Forms
Imports Xunit

''' <summary>One test for each job of the Dashboard window, then the rules those jobs rest on.</summary>
Public Class DashboardTests
    Inherits FormBench

    ''' <summary>
    ''' Links one board as COM1, saves COM1 in Dashboard.ini and shows the form, then drains the
    ''' startup sequence it sends twice. Expect fails on any text after the expected one, so each
    ''' later test must begin with COM1's board empty.
    ''' </summary>
    Private Sub StartOnCom1()
        Board("COM1")
        Start("COM1")
        Expect(Startup & Startup)
    End Sub

    <Fact>
    Public Sub StartOpensTheDashboardWindow()
        ' No Dashboard.ini is written and no board is linked, so the port list must come up empty.
        ' The form is then closed and shown again with COM1 linked and saved.
        Start(Nothing)
        Assert.True(Form.Visible)
        Assert.Empty(Find(Of ComboBox)("AvailablePorts").Items)
        Form.Close()
        Board("COM1")
        Start("COM1")
        Assert.True(Form.Visible)
        Assert.Equal("SOLROTIA Dashboard", Form.Text)
    End Sub

    <Fact>
    Public Sub SavedPortIsPreselectedAndTheLastPortIsWrittenBack()
        Board("COM1")
        Board("COM2")
        Board("COM3")
        Start("COM2")
        Assert.Equal("COM2", Box("AvailablePorts"))
        Expect(Startup & Startup, "COM2")
        ' With COM1, COM2 and COM3 linked, index 2 is COM3, and closing the form must write that
        ' last pick into Dashboard.ini.
        Find(Of ComboBox)("AvailablePorts").SelectedIndex = 2
        Form.Close()
        Assert.Contains("<ComPort>COM3</ComPort>", File.ReadAllText("Dashboard.ini"))
    End Sub

    <Fact>
    Public Sub PortsThatOpenAreListedAndAPickedPortIsOpenedWithTheStartupSequence()
        Board("COM1")
        Board("COM3")
        Start("COM1")
        ' COM2 is never linked, so only the two names that open may appear, in order.
        Assert.Equal({"COM1", "COM3"}, Find(Of ComboBox)("AvailablePorts").Items.Cast(Of String)())
        Expect(Startup & Startup)
        Find(Of ComboBox)("AvailablePorts").SelectedIndex = 1
        ' Picking COM3 sends the startup sequence once more, this time to COM3's board.
        Expect(Startup, "COM3")
        Assert.Empty(Messages)
        ' stty reads the line settings of the COM3 link: -parenb means no parity, cs8 eight data
        ' bits and -cstopb one stop bit.
        Dim stty As New ProcessStartInfo("stty", "-F COM3 -a") With {.UseShellExecute = False, .RedirectStandardOutput = True}
        Dim settings As String = Process.Start(stty).StandardOutput.ReadToEnd()
        Assert.Contains("speed 115200 baud", settings)
        Assert.Matches("-parenb .* cs8 .* -cstopb", settings)
    End Sub

    <Fact>
    Public Sub HeaterEnabledAndSetpointSendTheirCommands()
        StartOnCom1()
        Tick("Htr2Enable")
        Expect("HE 2 1" & vbCrLf & "HV 2 1" & vbCrLf)
        For n As Integer = 1 To 3
            Enter("Htr" & n & "Setpoint", "15" & n)
            ' For n = 2 the form must send "he 2 1", "h 2 152" and "ha 2 1", in that order.
            Expect("he " & n & " 1" & vbCrLf & "h " & n & " 15" & n & vbCrLf & "ha " & n & " 1" & vbCrLf)
        Next
    End Sub

    <Fact>
    Public Sub EpcEnabledAndSetpointSendTheirCommands()
        StartOnCom1()
        Tick("EPC1Enable")
        Expect("EE 1 1" & vbCrLf & "EV 1 1" & vbCrLf)
        For n As Integer = 1 To 2
            Enter("EPC" & n & "Setpoint", "3." & n)
            Expect("ee " & n & " 1" & vbCrLf & "e " & n & " 3." & n & vbCrLf)
        Next
    End Sub

    <Fact>
    Public Sub IonAmpControlsSendTheirCommands()
        StartOnCom1()
        ' Setting Text without pressing Enter sends nothing; the value goes out only when the box
        ' is ticked.
        Find(Of TextBox)("IonSetpoint").Text = "300"
        Tick("IONHVEnable")
        Expect("IH 300" & vbCrLf)
        Find(Of TextBox)("BiasSetpoint").Text = "50"
        Tick("BiasEnable")
        Expect("IB 50" & vbCrLf)
        Enter("BeadSetpoint", "2.5")
        ' BeadEnable is not ticked yet, so entering 2.5 sends zero, and the value follows once the
        ' box is ticked.
        Expect("B 0" & vbCrLf)
        Tick("BeadEnable")
        Expect("B 2.5" & vbCrLf)
        Find(Of ComboBox)("GainSetpoint").SelectedIndex = 2
        ' Index 2 of the gain list sends range 3.
        Expect("IR 3" & vbCrLf)
        Enter("IonOffset", "1.5")
        Expect("IO 1.5" & vbCrLf)
        Tick("IonEnable")
        Expect("IV 1" & vbCrLf)
        ' WaitFor pumps messages, so the form can read the line the board sent; IonZero then sends
        ' that reading as the offset and copies it into IonOffset.
        Line("PID 12.5")
        Assert.True(WaitFor(Function() Box("IonActual") = "12.5"))
        Click("IonZero")
        Expect("IO 12.5" & vbCrLf)
        Assert.Equal("12.5", Box("IonOffset"))
    End Sub

    <Fact>
    Public Sub TcdControlsSendTheirCommands()
        StartOnCom1()
        For n As Integer = 1 To 2
            Enter("TCD" & n & "Volts", "5." & n)
            Expect("T " & n & " 5." & n & vbCrLf)
            Enter("TCD" & n & "Gain", "2" & n)
            Expect("TG " & n & " 2" & n & vbCrLf)
            Enter("TCD" & n & "Offset", "7" & n)
            Expect("TO " & n & " 7" & n & vbCrLf)
            Click("TCD" & n & "Zero")
            Expect("TZ " & n & vbCrLf)
            Tick("TCD" & n & "Enable")
            ' The text pins a trailing space after the on value; the off command has none.
            Expect("TV " & n & " 1 " & vbCrLf)
            Tick("TCD" & n & "Enable", False)
            Expect("TV " & n & " 0" & vbCrLf)
        Next
    End Sub

    <Fact>
    Public Sub ActuatorSendsItsPercentage()
        StartOnCom1()
        Enter("Actuator", "40")
        Expect("A 40" & vbCrLf)
    End Sub

    <Fact>
    Public Sub PickingADetectorTypeSendsItsName()
        StartOnCom1()
        Find(Of ComboBox)("Configuration").SelectedIndex = 1
        Expect("C FID" & vbCrLf)
    End Sub

    <Fact>
    Public Sub KeyboardSendsItsTextAndEmpties()
        StartOnCom1()
        Enter("KeyboardBox", "V")
        Expect("V" & vbCrLf)
        Assert.Equal("", Box("KeyboardBox"))
    End Sub

    <Fact>
    Public Sub BoardLinesAreListedAndFillTheirBoxes()
        StartOnCom1()
        ' These nine lines fill nine boxes, and "Configuration 3" also makes the form send "C PID"
        ' back and show PID.
        For Each text As String In {"Htr2 55", "Htr3 66", "Htr4 77", "EPC1 14.7", "TCD1 1.5", "TCD2 2.5", "Version 1.2", "Listening Slot: 3", "Configuration 3"}
            Line(text)
        Next
        Expect("C PID" & vbCrLf)
        Dim display As ListBox = Find(Of ListBox)("Monitor")
        Assert.Equal(9, display.Items.Count)
        ' Every line is listed, and the newest one, at index 8, is selected.
        Assert.Equal(8, display.SelectedIndex)
        Assert.Equal({"55", "66", "77", "14.7", "1.5", "2.5", "1.2", "3", "PID"},
                     {Box("Htr2Actual"), Box("Htr3Actual"), Box("Htr4Actual"), Box("EPC1Actual"), Box("TCD1Actual"), Box("TCD2Actual"), Box("Version"), Box("Slot"), Box("Configuration")})
        ' DataReceived is raised on a worker thread that LineOnPortThread joins. The box must
        ' still change exactly once, and on the test's own thread, which is the window's thread.
        Dim writers As New List(Of Integer)
        AddHandler Find(Of TextBox)("Htr1Actual").TextChanged, Sub() writers.Add(Threading.Thread.CurrentThread.ManagedThreadId)
        LineOnPortThread("Htr1 44")
        Assert.True(WaitFor(Function() Box("Htr1Actual") = "44"))
        Assert.Equal({Threading.Thread.CurrentThread.ManagedThreadId}, writers)
    End Sub

    <Fact>
    Public Sub OvenSetpointRampsOnlyWithANonzeroRamp()
        StartOnCom1()
        Enter("Htr4Setpoint", "200")
        Expect("he 4 1" & vbCrLf & "h 4 200" & vbCrLf & "ha 4 1" & vbCrLf)
        ' With an empty Ramp the oven sends "ha 4 1". With "10 C/min" it also sends "hr 4 10" and
        ' switches to "ha 4 2".
        Find(Of TextBox)("Ramp").Text = "10 C/min"
        Enter("Htr4Setpoint", "200")
        Expect("he 4 1" & vbCrLf & "h 4 200" & vbCrLf & "hr 4 10" & vbCrLf & "ha 4 2" & vbCrLf)
    End Sub

    <Fact>
    Public Sub UntickingSendsOnlyTheOffCommandAndBlanksTheReading()
        StartOnCom1()
        Dim rows As New List(Of String())
        For n As Integer = 1 To 4
            ' Each row holds the control prefix, the command sent before the on command when
            ' ticked (Ion has none), and the stem of the on/off command.
            rows.Add({"Htr" & n, "HE " & n & " 1" & vbCrLf, "HV " & n})
        Next
        For n As Integer = 1 To 2
            rows.Add({"EPC" & n, "EE " & n & " 1" & vbCrLf, "EV " & n})
        Next
        rows.Add({"Ion", "", "IV"})
        For Each row As String() In rows
            Tick(row(0) & "Enable")
            Expect(row(1) & row(2) & " 1" & vbCrLf)
            Tick(row(0) & "Enable", False)
            Expect(row(2) & " 0" & vbCrLf)
            ' Unticking sends only "stem 0", and the reading box shows " xxx " instead of a value.
            Assert.Equal(" xxx ", Box(row(0) & "Actual"))
        Next
        ' The ion reading was blanked above, so zeroing now sends and shows 0.
        Click("IonZero")
        Expect("IO 0" & vbCrLf)
        Assert.Equal("0", Box("IonOffset"))
    End Sub

    <Fact>
    Public Sub BeadIgnitorCaptionPicksTheCommandAndUntickedSetpointsSendZero()
        StartOnCom1()
        ' Each click swaps the caption; while it reads Ignitor the setpoint goes out as G rather
        ' than B.
        Click("BeadIgnitor")
        Assert.Equal("Ignitor", Box("BeadIgnitor"))
        Find(Of TextBox)("BeadSetpoint").Text = "3"
        Tick("BeadEnable")
        Expect("G 3" & vbCrLf)
        Tick("BeadEnable", False)
        Expect("G 0" & vbCrLf)
        Click("BeadIgnitor")
        ' BeadEnable was unticked and BiasEnable and IONHVEnable were never ticked, so all three
        ' setpoints send zero.
        Enter("BeadSetpoint", "4")
        Expect("B 0" & vbCrLf)
        Enter("BiasSetpoint", "50")
        Expect("IB 0" & vbCrLf)
        Enter("IonSetpoint", "300")
        Expect("IH 0" & vbCrLf)
    End Sub

    <Fact>
    Public Sub DisplayReadsUnitsOvenEpc2AndBuildAndSkipsBlankAndShortLines()
        StartOnCom1()
        ' "123.4C" must lose its unit, Oven must fill Htr4Actual, and the blank line must not be
        ' listed. Waiting on EPC2, the last line sent, makes sure the earlier ones were handled.
        For Each text As String In {"Htr1 123.4C", "Oven 180", "", "EPC2 14.7"}
            Line(text)
        Next
        Assert.True(WaitFor(Function() Box("EPC2Actual") = "14.7"))
        Assert.Equal({"123.4", "180", ""}, {Box("Htr1Actual"), Box("Htr4Actual"), Box("EPC1Actual")})
        Dim enabled As String() = {"Htr1Enable", "Htr2Enable", "Htr3Enable", "Htr4Enable", "EPC1Enable", "EPC2Enable", "IONHVEnable", "BiasEnable", "BeadEnable", "IonEnable"}
        For Each name As String In enabled
            Tick(name)
        Next
        ' A Build line fills BuildDate and must untick all ten enable boxes.
        Line("Build Dec 14 2026")
        Assert.True(WaitFor(Function() Box("BuildDate") = "Dec 14 2026"))
        Assert.DoesNotContain(enabled, Function(name) Find(Of CheckBox)(name).Checked)
        ' A name with no value is still listed, but it blanks Htr1Actual to " xxx ".
        Line("Htr1")
        Dim display As ListBox = Find(Of ListBox)("Monitor")
        Assert.True(WaitFor(Function() display.Items.Count = 5))
        Assert.Equal({"Htr1 123.4C", "Oven 180", "EPC2 14.7", "Build Dec 14 2026", "Htr1"}, display.Items.Cast(Of String)())
        Assert.Equal(" xxx ", Box("Htr1Actual"))
    End Sub

    <Fact>
    Public Sub WithoutAMatchingSavedPortTheFirstListedPortIsOpened()
        Board("COM2")
        Board("COM4")
        Start(Nothing)
        ' Without Dashboard.ini the form shows one message, which the bench's timer closes and
        ' records, and then opens the first listed port.
        Assert.Equal({"No valid Dashboard.ini file.  Please pick a comm port"}, Messages)
        Assert.Equal("COM2", Box("AvailablePorts"))
        Expect(Startup & Startup, "COM2")
        Form.Close()
        Messages.Clear()
        ' A saved port that is not linked falls back to the first listed port without any message.
        Start("COM9")
        Assert.Empty(Messages)
        Assert.Equal("COM2", Box("AvailablePorts"))
        Expect(Startup & Startup, "COM2")
    End Sub

    <Fact>
    Public Sub APickedPortThatDoesNotOpenIsReported()
        Board("COM1")
        Board("COM2")
        Start("COM1")
        ' Removing the COM2 link after the list is built makes opening it fail. The wait needs a
        ' second message, and the first one must name COM2.
        File.Delete("COM2")
        Find(Of ComboBox)("AvailablePorts").SelectedIndex = 1
        Assert.True(WaitFor(Function() Messages.Count > 1))
        Assert.Equal("COM2 is not available", Messages(0))
    End Sub
End Class
