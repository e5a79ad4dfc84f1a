Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Reflection
Imports System.Text
Imports System.Threading

' The forms share the working folder, where the configuration file lies.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs each test's forms on a thread of their own, which pumps their messages and timers while it
''' waits. Once the thread ends, nothing pumps them again, so a form's timers never reach the
''' message boxes and End of its lost-link paths. Forms stay referenced, so Mono never finalizes
''' them during the run.
''' </summary>
Friend Module Harness
    Public Const ConfigName As String = "c:\Remote Station Control\SOLDAVIOStaAntContConfig.txt"
    Private ReadOnly Kept As New List(Of Form)

    Public Sub OnUiThread(ByVal body As Action)
        Dim failure As Exception = Nothing
        Dim worker As New Thread(Sub()
                                     Try
                                         body()
                                     Catch ex As Exception
                                         failure = ex
                                     End Try
                                 End Sub)
        worker.IsBackground = True
        worker.Start()
        worker.Join()
        If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
    End Sub

    ''' <summary>
    ''' A configuration line: antennas Yagi, Dipole and Vertical, controls Amp, Rotor, Tuner and
    ''' Heater (7), conts one "0" or "1" for each of the seven controls.
    ''' </summary>
    Public Function ConfigLine(ByVal port As String, ByVal client As String, ByVal comport As String,
                               ByVal antenna As String, ByVal conts As String, ByVal all As String) As String
        Dim fields As New List(Of String) From {port, "127.0.0.1", client, "Yagi", "Dipole", "Vertical", "", "", "",
            "Amp", "Rotor", "Tuner", "", "", "", "Heater", comport, antenna}
        fields.AddRange(conts.Select(Function(c) CStr(c)))
        fields.Add(all)
        Return String.Concat(fields.Select(Function(f) f & ";"))
    End Function

    ''' <summary>Writes the line into a new working folder, or no file when it is Nothing, and shows the form there.</summary>
    Public Function Shown(Of T As {Form, New})(ByVal line As String) As T
        Dim folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(folder)
        Environment.CurrentDirectory = folder
        If line IsNot Nothing Then File.WriteAllText(ConfigName, line)
        Dim form As New T()
        Kept.Add(form)
        form.Show()
        Application.DoEvents()
        Return form
    End Function

    Public Function WaitFor(ByVal condition As Func(Of Boolean), Optional ByVal milliseconds As Integer = 5000) As Boolean
        Dim watch As Stopwatch = Stopwatch.StartNew()
        Do
            Application.DoEvents()
            If condition() Then Return True
            Thread.Sleep(10)
        Loop While watch.ElapsedMilliseconds < milliseconds
        Return condition()
    End Function

    ''' <summary>Raises a control's event as the user would, through its protected On method.</summary>
    Public Sub Raise(ByVal control As Control, ByVal onMethod As String)
        GetType(Control).GetMethod(onMethod, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(control, {EventArgs.Empty})
    End Sub
End Module

''' <summary>
''' Plays the host server, or the board behind socat's pty: listens on 127.0.0.1, keeps all that the
''' panel writes, and answers only when the test says so.
''' </summary>
Friend Class FakeHost
    Private ReadOnly listener As New TcpListener(IPAddress.Loopback, 0)
    Private ReadOnly text As New StringBuilder()
    Private client As TcpClient

    Public Sub New()
        listener.Start()
        listener.BeginAcceptTcpClient(AddressOf Accepted, Nothing)
    End Sub

    Public ReadOnly Property Port As Integer
        Get
            Return CType(listener.LocalEndpoint, IPEndPoint).Port
        End Get
    End Property

    Public ReadOnly Property Received As String
        Get
            SyncLock text
                Return text.ToString()
            End SyncLock
        End Get
    End Property

    Private Sub Accepted(ByVal result As IAsyncResult)
        client = listener.EndAcceptTcpClient(result)
        Dim buffer(255) As Byte
        Try
            Do
                Dim count As Integer = client.GetStream().Read(buffer, 0, buffer.Length)
                If count = 0 Then Exit Do
                SyncLock text
                    text.Append(Encoding.ASCII.GetString(buffer, 0, count))
                End SyncLock
            Loop
        Catch ex As Exception
        End Try
    End Sub

    Public Sub Send(ByVal message As String)
        Dim bytes As Byte() = Encoding.ASCII.GetBytes(message)
        client.GetStream().Write(bytes, 0, bytes.Length)
    End Sub

    Public Sub Close()
        client.Close()
        listener.Stop()
    End Sub
End Class
