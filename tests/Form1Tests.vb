Imports System.Net
Imports System.Net.Sockets

''' <summary>
''' The main panel in TCP client mode, started from a configuration line against a host played by
''' the test, which sees the exact "NN$" commands that each start and click send.
''' </summary>
Public Class Form1Tests
    ''' <summary>
    ''' Starts the panel against a new host, waits for the start's commands, runs the test's body
    ''' and closes the host.
    ''' </summary>
    Private Shared Sub WithPanel(ByVal antenna As String, ByVal conts As String, ByVal all As String, ByVal start As String,
                                 ByVal body As Action(Of FakeHost, Form1))
        ' The body runs on its own pumping thread, so any exception it throws, an assert included,
        ' is rethrown by OnUiThread and fails the test.
        OnUiThread(Sub()
                       ' The host is made first because its listener takes a free port, and that
                       ' port has to go into the configuration line.
                       Dim host As New FakeHost()
                       ' Client mode "1" with an empty serial port name makes the panel connect to
                       ' the host over TCP at 127.0.0.1.
                       Dim panel As Form1 = Shown(Of Form1)(ConfigLine(CStr(host.Port), "1", "", antenna, conts, all))
                       ' The host's text must equal the start sequence exactly, so a missing,
                       ' extra or reordered command fails, and the message shows what arrived.
                       Assert.True(WaitFor(Function() host.Received = start), host.Received)
                       body(host, panel)
                       host.Close()
                   End Sub)
    End Sub

    <Fact>
    Public Sub StartReplaysAllOffThenEachControlOnThenTheAntenna()
        ' With all "1", antenna "0" and controls 1 and 7 on, the expected start is 15 (all off),
        ' 01 (2×1−1), 13 (2×7−1) and 22 (ground).
        WithPanel("0", "1000001", "1", "15$01$13$22$",
                  Sub(host, panel)
                      Assert.Equal("127.0.0.1", panel.ServerTextBox.Text)
                      Assert.Equal(CStr(host.Port), panel.PortTextBox.Text)
                      ' Dipole is the second antenna name in ConfigLine.
                      Assert.Equal("Dipole", panel.antTextBox2.Text)
                      Assert.True(panel.antButton3.Enabled)
                      ' Antenna 4 and control 4 have empty names in ConfigLine, so their buttons
                      ' are expected to be disabled.
                      Assert.False(panel.antButton4.Enabled)
                      Assert.False(panel.ctrlButton4.Enabled)
                      ' A black button marks an on control, and a red name marks the chosen one.
                      Assert.Equal(Color.Black, panel.ctrlButton1.BackColor)
                      Assert.Equal(Color.Red, panel.ctrlTextBox7.ForeColor)
                      ' While any control is on, the all-off row offers to turn them off.
                      Assert.Equal("Turn Off All Controls?", panel.ctrlTextBoxAll.Text)
                      Assert.Equal(Color.Black, panel.antButtonGnd.BackColor)
                      Assert.Equal("All Antennas Grounded", panel.antTextBoxGnd.Text)
                  End Sub)
    End Sub

    <Fact>
    Public Sub SelectingAnAntennaSendsItsCodeAndMovesTheMark()
        ' Antenna "1" replays as 16 (15+1), and clicking antenna 3 is expected to send 18 (15+3).
        WithPanel("1", "0000000", "1", "15$16$",
                  Sub(host, panel)
                      panel.antButton3.PerformClick()
                      Assert.True(WaitFor(Function() host.Received = "15$16$18$"), host.Received)
                      Assert.Equal(Color.Black, panel.antButton3.BackColor)
                      Assert.Equal(Color.Red, panel.antTextBox3.ForeColor)
                      ' The previous antenna loses its mark: a transparent button and black text.
                      Assert.Equal(Color.Transparent, panel.antButton1.BackColor)
                      Assert.Equal(Color.Black, panel.antTextBox1.ForeColor)
                      Assert.Equal("Ground All Antennas?", panel.antTextBoxGnd.Text)
                  End Sub)
    End Sub

    <Fact>
    Public Sub GroundingSendsCode22()
        ' Antenna "3" starts as 18, and grounding sends 22 whatever antenna was chosen.
        WithPanel("3", "0000000", "1", "15$18$",
                  Sub(host, panel)
                      panel.antButtonGnd.PerformClick()
                      Assert.True(WaitFor(Function() host.Received = "15$18$22$"), host.Received)
                      Assert.Equal(Color.Black, panel.antButtonGnd.BackColor)
                      Assert.Equal(Color.Red, panel.antTextBoxGnd.ForeColor)
                      Assert.Equal(Color.Transparent, panel.antButton3.BackColor)
                      Assert.Equal("All Antennas Grounded", panel.antTextBoxGnd.Text)
                  End Sub)
    End Sub

    <Fact>
    Public Sub ControlClicksSendOnAndOffCodesAndTheAllOffRowFollows()
        ' With every control off and all "1", only 15 is sent before the ground code, because
        ' there are no control codes to replay.
        WithPanel("0", "0000000", "1", "15$22$",
                  Sub(host, panel)
                      Assert.Equal("No Controls Selected", panel.ctrlTextBoxAll.Text)
                      ' The first click on control 7 sends 13 (on, 2×7−1), and the second sends 14
                      ' (off, 2×7).
                      panel.ctrlButton7.PerformClick()
                      Assert.True(WaitFor(Function() host.Received = "15$22$13$"), host.Received)
                      Assert.Equal(Color.Black, panel.ctrlButton7.BackColor)
                      Assert.Equal(Color.Transparent, panel.ctrlButtonAll.BackColor)
                      Assert.Equal("Turn Off All Controls?", panel.ctrlTextBoxAll.Text)
                      panel.ctrlButton7.PerformClick()
                      Assert.True(WaitFor(Function() host.Received = "15$22$13$14$"), host.Received)
                      Assert.Equal(Color.Transparent, panel.ctrlButton7.BackColor)
                      ' When the last control goes off, the all-off row takes the mark again.
                      Assert.Equal(Color.Black, panel.ctrlButtonAll.BackColor)
                      Assert.Equal(Color.Red, panel.ctrlTextBoxAll.ForeColor)
                      Assert.Equal("No Controls Selected", panel.ctrlTextBoxAll.Text)
                  End Sub)
    End Sub

    <Fact>
    Public Sub TurningOffAllControlsSends15AndClearsEveryRow()
        ' With all "0" no 15 leads the start, and controls 1 and 3 replay as 01 and 05.
        WithPanel("0", "1010000", "0", "01$05$22$",
                  Sub(host, panel)
                      panel.ctrlButtonAll.PerformClick()
                      Assert.True(WaitFor(Function() host.Received = "01$05$22$15$"), host.Received)
                      Assert.Equal(Color.Transparent, panel.ctrlButton1.BackColor)
                      Assert.Equal(Color.Black, panel.ctrlTextBox3.ForeColor)
                      Assert.Equal(Color.Black, panel.ctrlButtonAll.BackColor)
                      Assert.Equal("No Controls Selected", panel.ctrlTextBoxAll.Text)
                      ' Once all are off, a control's next click turns it on again.
                      panel.ctrlButton1.PerformClick()
                      ' Only the tail is checked; 01 is control 1's on code.
                      Assert.True(WaitFor(Function() host.Received.EndsWith("15$01$")), host.Received)
                  End Sub)
    End Sub

    <Fact>
    Public Sub HostReplyShowsTheLinkOkAndQueuesTheNextPoll()
        ' Antenna "2" replays as 17.
        WithPanel("2", "0000000", "1", "15$17$",
                  Sub(host, panel)
                      ' Only the first character of the host's message counts.
                      host.Send("7 outputs")
                      ' The reply is read on ConnectionInfo's background read, so the test pumps
                      ' messages until the status text changes.
                      Assert.True(WaitFor(Function() panel.txtSerialStatusRpt.Text = "Serial Communications OK"))
                      ' Code 00 is the poll, and it is expected to follow the host's reply.
                      Assert.True(WaitFor(Function() host.Received = "15$17$00$"), host.Received)
                  End Sub)
    End Sub

    <Fact>
    Public Sub HoverTurnsTheNameBlueAndLeavingRestoresItsColour()
        WithPanel("1", "0100000", "0", "03$16$",
                  Sub(host, panel)
                      ' Raise calls the protected OnMouseHover through reflection, as a real
                      ' pointer would trigger it.
                      Raise(panel.antButton1, "OnMouseHover")
                      Assert.Equal(Color.Blue, panel.antTextBox1.ForeColor)
                      Raise(panel.antButton1, "OnMouseLeave")
                      ' Antenna 1 is the chosen one, so leaving restores red; antenna 2 is not
                      ' chosen, so it returns to black.
                      Assert.Equal(Color.Red, panel.antTextBox1.ForeColor)
                      Raise(panel.antButton2, "OnMouseHover")
                      Raise(panel.antButton2, "OnMouseLeave")
                      Assert.Equal(Color.Black, panel.antTextBox2.ForeColor)
                      ' Control 2 is on in "0100000", so its name goes back to red after the
                      ' hover.
                      Raise(panel.ctrlButton2, "OnMouseHover")
                      Assert.Equal(Color.Blue, panel.ctrlTextBox2.ForeColor)
                      Raise(panel.ctrlButton2, "OnMouseLeave")
                      Assert.Equal(Color.Red, panel.ctrlTextBox2.ForeColor)
                      Raise(panel.ctrlButtonAll, "OnMouseHover")
                      Raise(panel.ctrlButtonAll, "OnMouseLeave")
                      ' With all "0" the all-off row is unmarked, so its text returns to black.
                      Assert.Equal(Color.Black, panel.ctrlTextBoxAll.ForeColor)
                  End Sub)
    End Sub

    <Fact>
    Public Sub ConnectionHandsOnEachMessageAndDropsTheStreamWhenTheHostCloses()
        ' Port 0 lets the system pick a free port, which is read back from LocalEndpoint.
        Dim listener As New TcpListener(IPAddress.Loopback, 0)
        listener.Start()
        Dim port As Integer = CType(listener.LocalEndpoint, IPEndPoint).Port
        Dim messages As New List(Of String)
        ' The constructor connects at once; the listener's backlog takes the connection before
        ' AcceptTcpClient runs.
        Dim connection As New ConnectionInfo(IPAddress.Loopback, port, Sub(m) messages.Add(m))
        connection.AwaitData()
        Using peer As TcpClient = listener.AcceptTcpClient()
            ' Each byte is awaited before the next is written, so that one read cannot return both
            ' as a single message "35".
            peer.GetStream().Write({AscW("3"c)}, 0, 1)
            Assert.True(WaitFor(Function() messages.Count = 1))
            peer.GetStream().Write({AscW("5"c)}, 0, 1)
            Assert.True(WaitFor(Function() messages.Count = 2))
            Assert.Equal({"3", "5"}, messages)
            ' While the peer stays open, the stream is kept.
            Assert.NotNull(connection.Stream)
        End Using
        ' Disposing the peer closes its socket, so EndRead returns 0 and ReadData sets Stream to
        ' Nothing.
        Assert.True(WaitFor(Function() connection.Stream Is Nothing))
        listener.Stop()
        ' With the listener stopped nothing accepts on the port, so the constructor's Connect
        ' throws; ThrowsAny also accepts derived exception types.
        Assert.ThrowsAny(Of SocketException)(Function() New ConnectionInfo(IPAddress.Loopback, port, Sub(m) messages.Add(m)))
    End Sub
End Class
