' Stand-in for the PICAXE control board's command handling (a device, not rebuilt here), shared
' by the board and host server stand-ins in StandIns.vb.
Imports System.IO

''' <summary>
''' Keeps the seven outputs and the antenna that the two-digit codes set: 01 to 14 switch control
''' n on (2n-1) or off (2n), 15 turns all off, 16 to 21 select antenna 1 to 6, 22 grounds them
''' all, and 00 is the poll. Each code is answered with the number of outputs on, 0 to 7.
''' </summary>
Public Class BoardState
    Private ReadOnly outputs(6) As Boolean
    Private antenna As Integer = 0

    Public Function Handle(ByVal code As String, ByVal log As TextWriter) As Integer
        Dim value As Integer
        If Not Integer.TryParse(code, value) OrElse value < 0 OrElse value > 22 Then
            log.WriteLine(code & ": unknown command")
        ElseIf value >= 1 AndAlso value <= 14 Then
            outputs((value - 1) \ 2) = (value Mod 2 = 1)
        ElseIf value = 15 Then
            Array.Clear(outputs, 0, outputs.Length)
        ElseIf value >= 16 Then
            antenna = If(value = 22, 0, value - 15)
        End If
        Dim onCount As Integer = 0
        Dim state As String = ""
        For i As Integer = 0 To 6
            state &= If(outputs(i), "1", "0")
            If outputs(i) Then onCount += 1
        Next
        log.WriteLine(code & "  outputs 1-7: " & state & "  antenna: " & If(antenna = 0, "grounded", CStr(antenna)))
        log.Flush()
        Return onCount
    End Function
End Class
