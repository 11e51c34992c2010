Imports System.IO
Imports System.IO.Ports
Imports System.Reflection
Imports System.Windows.Forms
Imports Xunit

' The form, Dashboard.ini and the COMn links share one working folder, so tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives the Dashboard form as the program joins it: COMn links in a fresh working folder to
''' socat pty pairs whose other ends are the boards, a Dashboard.ini, and the controls' own events.
''' </summary>
Public MustInherit Class FormBench
    Implements IDisposable

    Protected Const Startup As String = "IR 1" & vbCrLf & vbCrLf & "C" & vbCrLf
    Protected ReadOnly Messages As New List(Of String)
    Protected Form As Dashboard
    Private ReadOnly folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    Private ReadOnly links As New List(Of Process)
    Private ReadOnly boards As New Dictionary(Of String, SerialPort)
    Private messageCloser As Timer

    Protected Sub New()
        Directory.CreateDirectory(folder)
        Directory.SetCurrentDirectory(folder)
    End Sub

    ''' <summary>Links the port name in the working folder to a new board.</summary>
    Protected Sub Board(ByVal port As String)
        Dim socat As New ProcessStartInfo("socat", "pty,raw,echo=0,link=" & port & " pty,raw,echo=0,link=board" & port)
        socat.UseShellExecute = False
        links.Add(Process.Start(socat))
        WaitFor(Function() File.Exists(port) AndAlso File.Exists("board" & port))
        boards(port) = New SerialPort(Path.Combine(folder, "board" & port))
        boards(port).Open()
    End Sub

    ''' <summary>Writes Dashboard.ini naming the port (none for Nothing) and shows the form.
    ''' Every message box it shows is closed and its text kept in Messages.</summary>
    Protected Sub Start(ByVal savedPort As String)
        If savedPort IsNot Nothing Then
            File.WriteAllText("Dashboard.ini", "<Params><ComPort>" & savedPort & "</ComPort></Params>")
        End If
        If messageCloser Is Nothing Then
            messageCloser = New Timer With {.Interval = 100}
            AddHandler messageCloser.Tick, AddressOf CloseMessages
            messageCloser.Start()
        End If
        Form = New Dashboard()
        Form.Show()
    End Sub

    Private Sub CloseMessages(ByVal sender As Object, ByVal e As EventArgs)
        For Each box As Form In Application.OpenForms.OfType(Of Form)().Where(Function(f) TypeOf f IsNot Dashboard).ToList()
            Messages.Add(box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box))
            box.Close()
        Next
    End Sub

    ''' <summary>Pumps messages until the condition holds, for three seconds at most.</summary>
    Protected Shared Function WaitFor(ByVal condition As Func(Of Boolean)) As Boolean
        Dim deadline As Date = Now.AddSeconds(3)
        Do
            Application.DoEvents()
            If condition() Then Return True
            Threading.Thread.Sleep(10)
        Loop While Now < deadline
        Return False
    End Function

    ''' <summary>Checks that the board got exactly the expected text, and nothing after it.</summary>
    Protected Sub Expect(ByVal expected As String, Optional ByVal port As String = "COM1")
        Dim got As String = ""
        WaitFor(Function()
                    got &= Received(port)
                    Return got.Length >= expected.Length
                End Function)
        Threading.Thread.Sleep(100)
        Assert.Equal(expected, got & Received(port))
    End Sub

    ' Mono's ReadExisting waits for a byte when none is there.
    Private Function Received(ByVal port As String) As String
        Return If(boards(port).BytesToRead > 0, boards(port).ReadExisting(), "")
    End Function

    ''' <summary>Sends one line from the board to the program.</summary>
    Protected Sub Line(ByVal text As String)
        boards("COM1").Write(text & vbCrLf)
    End Sub

    ''' <summary>Sends one line from the board and raises the port's DataReceived on a worker
    ''' thread, as .NET does; Mono raises none on Linux. No messages are pumped until the
    ''' worker ends, so the stand-in's timer leaves the line to it.</summary>
    Protected Sub LineOnPortThread(ByVal text As String)
        Dim port As SerialPort = GetType(Dashboard).GetProperty("SerialPort1", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(Form)
        Line(text)
        Dim deadline As Date = Now.AddSeconds(3)
        Do While port.BytesToRead < text.Length + 2 AndAlso Now < deadline
            Threading.Thread.Sleep(10)
        Loop
        Dim raise As MethodInfo = GetType(SerialPort).GetMethod("OnDataReceived", BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, {GetType(SerialDataReceivedEventArgs)}, Nothing)
        Dim worker As New Threading.Thread(Sub() raise.Invoke(port, {Nothing})) With {.IsBackground = True}
        worker.Start()
        worker.Join(3000)
    End Sub

    Protected Function Find(Of T As Control)(ByVal name As String) As T
        Return Form.Controls.Find(name, True)(0)
    End Function

    Protected Function Box(ByVal name As String) As String
        Return Find(Of Control)(name).Text
    End Function

    Protected Sub Tick(ByVal name As String, Optional ByVal value As Boolean = True)
        Find(Of CheckBox)(name).Checked = value
    End Sub

    ''' <summary>Brings the button's tab to the front, as a user would, and clicks it.</summary>
    Protected Sub Click(ByVal name As String)
        Dim button As Button = Find(Of Button)(name)
        Find(Of TabControl)("TabControl1").SelectedTab = button.Parent
        button.PerformClick()
    End Sub

    ''' <summary>Types the text into the box and presses Enter there.</summary>
    Protected Sub Enter(ByVal name As String, ByVal text As String)
        Dim target As Control = Find(Of Control)(name)
        target.Text = text
        GetType(Control).GetMethod("OnKeyPress", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, {New KeyPressEventArgs(Chr(13))})
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If messageCloser IsNot Nothing Then messageCloser.Dispose()
        If Form IsNot Nothing AndAlso Not Form.IsDisposed Then Form.Close()
        For Each port As SerialPort In boards.Values
            port.Close()
        Next
        For Each link As Process In links
            link.Kill()
        Next
        Directory.SetCurrentDirectory(Path.GetTempPath())
        Directory.Delete(folder, True)
    End Sub
End Class
