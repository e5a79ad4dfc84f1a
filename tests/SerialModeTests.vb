Imports System.IO

''' <summary>
''' The main panel in serial mode, on a pty that socat bridges to a board played by the test. The
''' panel opens the pty only with MONO_CONFIG naming stubs/mono-config, as the README's test command
''' does; the test ends long before eleven missed polls would close the program.
''' </summary>
Public Class SerialModeTests
    <Fact>
    Public Sub StartReplaysOverTheComPortAndTheBoardsReplyShowsTheLinkOk()
        Assert.False(String.IsNullOrEmpty(Environment.GetEnvironmentVariable("MONO_CONFIG")), "MONO_CONFIG must name stubs/mono-config")
        Dim board As New FakeHost()
        Dim link As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Using socat As Process = Process.Start("socat", "pty,raw,echo=0,link=" & link & " tcp:127.0.0.1:" & board.Port)
            Try
                Assert.True(WaitFor(Function() File.Exists(link)))
                OnUiThread(Sub()
                               Dim panel As Form1 = Shown(Of Form1)(ConfigLine("", "0", link, "1", "0100000", "0"))
                               Assert.True(WaitFor(Function() board.Received = "0316"), board.Received)
                               Assert.False(panel.ServerTextBox.Visible)
                               board.Send("03" & vbLf)
                               Assert.True(WaitFor(Function() panel.txtSerialStatusRpt.Text = "Serial Communications OK"))
                               panel.antButton2.PerformClick()
                               Assert.True(WaitFor(Function() board.Received.Contains("17")), board.Received)
                           End Sub)
            Finally
                socat.Kill()
                board.Close()
            End Try
        End Using
    End Sub
End Class
