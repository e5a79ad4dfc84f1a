' Stand-ins for the station's hardware side, which is not rebuilt here: "board" is the PICAXE
' control board on standard input and output (board.sh puts it on a pty with socat), "host PORT"
' is the host server that the panel reaches over TCP in client mode.
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text

Public Module StandIns
    Public Sub Main(ByVal args As String())
        Dim board As New BoardState()
        If args.Length > 0 AndAlso args(0) = "host" Then
            RunHost(board, If(args.Length > 1, CInt(args(1)), 5000))
        Else
            RunBoard(board)
        End If
    End Sub

    ''' <summary>
    ''' Takes two-character commands with no terminator and answers each with a line "00" to "07".
    ''' The state goes to standard error, since standard output is the serial line.
    ''' </summary>
    Private Sub RunBoard(ByVal board As BoardState)
        Dim input As Stream = Console.OpenStandardInput()
        Dim output As Stream = Console.OpenStandardOutput()
        Dim code As String = ""
        Do
            Dim b As Integer = input.ReadByte()
            If b < 0 Then Exit Do
            code &= ChrW(b)
            If code.Length = 2 Then
                Dim reply As Byte() = Encoding.ASCII.GetBytes("0" & board.Handle(code, Console.Error) & vbLf)
                output.Write(reply, 0, reply.Length)
                output.Flush()
                code = ""
            End If
        Loop
    End Sub

    ''' <summary>
    ''' Listens on 127.0.0.1, serves one panel at a time, takes commands closed by "$" and answers
    ''' each with the number of outputs on, "0" to "7".
    ''' </summary>
    Private Sub RunHost(ByVal board As BoardState, ByVal port As Integer)
        Dim listener As New TcpListener(IPAddress.Loopback, port)
        listener.Start()
        Console.WriteLine("Host server stand-in listening on 127.0.0.1:" & port)
        Do
            Using client As TcpClient = listener.AcceptTcpClient(), stream As NetworkStream = client.GetStream()
                Console.WriteLine("Panel connected")
                Dim code As String = ""
                Try
                    Do
                        Dim b As Integer = stream.ReadByte()
                        If b < 0 Then Exit Do
                        If ChrW(b) = "$"c Then
                            Dim reply As Byte() = Encoding.ASCII.GetBytes(CStr(board.Handle(code, Console.Out)))
                            stream.Write(reply, 0, reply.Length)
                            code = ""
                        Else
                            code &= ChrW(b)
                        End If
                    Loop
                Catch ex As IOException
                End Try
                Console.WriteLine("Panel disconnected")
            End Using
        Loop
    End Sub
End Module
