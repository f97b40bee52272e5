Imports System.Net
Imports System.Net.Sockets
Imports System.Threading.Tasks
Imports Xunit

Public Class ModbusServerTests

    ''' <summary>
    ''' A single Read returns whatever bytes have already arrived, so each exchange expects the
    ''' whole reply in one piece, up to 260 bytes, and returns only the bytes read.
    ''' </summary>
    Private Shared Function Exchange(stream As NetworkStream, request() As Byte) As Byte()
        stream.Write(request, 0, request.Length)
        Dim reply(259) As Byte
        Dim count As Integer = stream.Read(reply, 0, reply.Length)
        Return reply.Take(count).ToArray()
    End Function

    <Fact>
    Public Sub ServerAnswersClientsTracesAndFreesItsPort()
        ' Binding port 0 lets the operating system pick a free port, and stopping the probe
        ' releases that port so the server can take it.
        Dim probe As New TcpListener(IPAddress.Loopback, 0)
        probe.Start()
        Dim port As Integer = CType(probe.LocalEndpoint, IPEndPoint).Port
        probe.Stop()

        Using sim = OpenSimulator()
            ' The trace window is opened before any traffic so that it records both exchanges; the
            ' same menu item is clicked again at the end, and the window is then expected to be
            ' null.
            sim.ModbusTraceToolStripMenuItem.PerformClick()
            ' The handler must be registered before the menu click, because the modal dialog
            ' blocks PerformClick until it closes; typing the port and pressing Start/Stop is
            ' expected to start the server on that port.
            WhenShown(Of AlienSimulator.ModbusServerDialog)(
                Sub(dialog)
                    dialog.ModbusServerPortTextBox.Text = port.ToString()
                    dialog.StartStopButton.PerformClick()
                End Sub)
            sim.ModbusServerToolStripMenuItem.PerformClick()
            Assert.Equal("Modbus Server listening on port " & port, sim.ModbusServerToolStripStatusLabel.Text)

            ' The client runs off the test thread, so WaitFor can keep pumping the window's
            ' messages while the server replies.
            Dim client = Task.Run(
                Function()
                    Using tcp As New TcpClient("127.0.0.1", port)
                        Dim stream = tcp.GetStream()
                        ' The first request is function 5, writing 0xFF00 (on) to coil 0, and a
                        ' write reply echoes the request unchanged; the second is function 1,
                        ' reading three coils from address 0.
                        Return {Exchange(stream, {1, 5, 0, 0, &HFF, 0, &H8C, &H3A}),
                                Exchange(stream, {1, 1, 0, 0, 0, 3, &H7C, &H3B})}
                    End Using
                End Function)
            WaitFor(Function() client.IsCompleted)
            Assert.Equal(New Byte() {1, 5, 0, 0, &HFF, 0, &H8C, &H3A}, client.Result(0))
            ' The read reply is unit 1, function 1, one data byte, then 0x01 because coil 0 (valve
            ' A) was just set, followed by the CRC bytes 0x90 0x48.
            Assert.Equal(New Byte() {1, 1, 1, 1, &H90, &H48}, client.Result(1))
            WaitFor(Function() sim.valveAStatus.Text = "Open")

            Dim trace As String = sim.modbusTraceWindow.Controls(0).Text
            ' For the read of three coils from 0, the request is traced as the range 00000 -
            ' 00002, while the reply lists all eight bits of the returned byte.
            Assert.Matches("\d\d:\d\d:\d\d RX: write 1:00000 - 00000\r\n", trace)
            Assert.Matches("\d\d:\d\d:\d\d TX: write 1\r\n", trace)
            Assert.Matches("\d\d:\d\d:\d\d RX: read  1:00000 - 00002\r\n", trace)
            Assert.Matches("\d\d:\d\d:\d\d TX: read  1: 1,0,0,0,0,0,0,0\r\n", trace)

            ' A second Start/Stop press stops the server, and the status label is expected to go
            ' back to empty.
            WhenShown(Of AlienSimulator.ModbusServerDialog)(Sub(dialog) dialog.StartStopButton.PerformClick())
            sim.ModbusServerToolStripMenuItem.PerformClick()
            Assert.Equal("", sim.ModbusServerToolStripStatusLabel.Text)
            ' Start throws if the port is still bound, so this succeeds only once the server has
            ' freed it.
            Dim again As New TcpListener(IPAddress.Any, port)
            again.Start()
            again.Stop()

            sim.ModbusTraceToolStripMenuItem.PerformClick()
            Assert.Null(sim.modbusTraceWindow)
        End Using
    End Sub

    <Fact>
    Public Sub DebugParsersDescribeRequestsAndReplies()
        ' Both constructor arguments are Nothing, because the parsers are expected to work from
        ' the frame bytes alone.
        Dim server As New AlienSimulator.ModbusServer(Nothing, Nothing)
        ' Function 3 is labelled 4; a start of 100 with a count of 2 gives the range 00100 -
        ' 00101.
        Assert.Equal("read  4:00100 - 00101", server.DebugParseModbus({1, 3, 0, 100, 0, 2, 0, 0}))
        ' The value bytes 2 and 1 give 2*256+1 = 513, and a single register gives a range whose
        ' start and end are both 00002.
        Assert.Equal("write 4:00002 - 00002: 513", server.DebugParseModbus({1, 6, 0, 2, 2, 1, 0, 0}))
        Assert.Equal("write 4:00000 - 00001: 1,2", server.DebugParseModbus({1, 16, 0, 0, 0, 2, 4, 0, 1, 0, 2, 0, 0}))
        ' Data byte 5 is binary 101, and the bits are listed from the lowest first, giving
        ' 1,0,1,0,0,0,0,0.
        Assert.Equal("read  1: 1,0,1,0,0,0,0,0", server.DebugTxParseModbus({1, 1, 1, 5, 0, 0}))
        ' A byte count of 4 holds two big-endian words, 10 and 20, and function 4 is labelled 3.
        Assert.Equal("read  3: 10,20", server.DebugTxParseModbus({1, 4, 4, 0, 10, 0, 20, 0, 0}))
    End Sub

    <Fact>
    Public Sub DebugParserTracesAnUnknownFunctionCodeAndReturnsEmpty()
        Dim server As New AlienSimulator.ModbusServer(Nothing, Nothing)
        Dim traced As String = Nothing
        AddHandler server.TraceMessage, Sub(msg) traced = msg
        ' Function code &H81 has the high bit set, as in an exception reply; the parser is
        ' expected to return an empty string and raise TraceMessage.
        Assert.Equal("", server.DebugTxParseModbus({1, &H81, 2, 0, 0}))
        Assert.NotNull(traced)
    End Sub
End Class
