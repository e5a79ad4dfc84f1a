Imports System.Net
Imports System.Net.Sockets
Imports System.Text

''' <summary>
''' The panel's TCP link to the host server. The constructor connects, so a host that cannot be
''' reached throws there. AwaitData reads in the background and hands each message to the callback
''' as ASCII text until the host closes the link, after which Stream is Nothing.
''' </summary>
Public Class ConnectionInfo
    Public ReadOnly Property Client As TcpClient
    Public Property Stream As NetworkStream
    Private ReadOnly callback As Action(Of String)
    Private ReadOnly buffer As Byte() = New Byte(254) {}

    Public Sub New(ByVal address As IPAddress, ByVal port As Integer, ByVal callback As Action(Of String))
        Client = New TcpClient()
        Client.Connect(address, port)
        Stream = Client.GetStream()
        Me.callback = callback
    End Sub

    Public Sub AwaitData()
        Stream.BeginRead(buffer, 0, buffer.Length, AddressOf ReadData, Nothing)
    End Sub

    Private Sub ReadData(ByVal result As IAsyncResult)
        Dim count As Integer = 0
        Try
            count = Stream.EndRead(result)
        Catch ex As Exception
        End Try
        If count = 0 Then
            ' The host closed the link: the next PicaxeWrite finds no Stream and takes the "X" path.
            Stream = Nothing
            Client.Close()
            Return
        End If
        callback(Encoding.ASCII.GetString(buffer, 0, count))
        AwaitData()
    End Sub
End Class
