' Stand-in for the weighing-scale display board (табло) on the other end of a virtual serial
' cable. It keeps a settings line in the layout the program reads, answers FF8 with it, applies
' each setting command to it and prints every message it gets. Usage: Board.exe <cable end>
Imports System.IO
Imports System.Text.RegularExpressions

Module Board
    ' Fields: 0 colour, 1 protocol, 2 brightness, 3 kg, 4 loss of link, 5 font, 6 total bytes,
    ' 7 start byte, 8 byte count, 9 unused, 10 splash, 11 version "name'date" (characters 5-6 are
    ' the series), 12 unused, 13 test, 14 blink.
    ReadOnly Settings As String() = "2 1 100 1 0 10 17 6 8 0 1 STUB17-stand-in'15.12.2026 0 0 1".Split(" "c)

    Sub Main(args As String())
        ' Mono's FileStream opened ReadWrite on a pseudo-terminal writes back what it reads, so
        ' reading and writing go through two streams.
        Using input As New FileStream(args(0), FileMode.Open, FileAccess.Read, FileShare.ReadWrite, 1),
              output As New FileStream(args(0), FileMode.Open, FileAccess.Write, FileShare.ReadWrite, 1)
            Dim buffer(1023) As Byte
            Do
                Dim count = input.Read(buffer, 0, buffer.Length)
                If count = 0 Then Exit Do
                ' Messages carry no end mark. A command is FF, one of 0-9 or A-F and its
                ' digits, so two that arrive together, such as FF0 and FF8, are told apart.
                For Each message In Regex.Split(Text.Encoding.ASCII.GetString(buffer, 0, count), "(FF[0-9A-F][0-9]*)")
                    If message = "" Then Continue For
                    Console.WriteLine("< " & message)
                    If message = "FF8" Then
                        Dim reply = String.Join(" ", Settings)
                        output.Write(Text.Encoding.ASCII.GetBytes(reply), 0, reply.Length)
                        output.Flush()
                        Console.WriteLine("> " & reply)
                    ElseIf Regex.IsMatch(message, "^FF[0-9A-F]") Then
                        Apply(message.Substring(2, 1), message.Substring(3))
                    End If
                Next
            Loop
        End Using
    End Sub

    Sub Apply(command As String, value As String)
        Select Case command
            Case "1" : Settings(0) = value
            Case "2" : Settings(1) = value
            Case "3" : Settings(2) = value
            Case "4" : Settings(3) = value
            Case "5" : Settings(4) = value
            Case "7"
                Settings(6) = CInt(value.Substring(0, 2)).ToString()
                Settings(7) = CInt(value.Substring(2, 2)).ToString()
                Settings(8) = value.Substring(4)
            Case "8" : Settings(10) = value
            Case "A" : Settings(13) = value
            Case "B" : Settings(5) = value
            Case "C" : Settings(14) = value
            Case "F" : Console.WriteLine("  settings mode")
            Case "9" : Console.WriteLine("  settings left")
            Case "0" : Console.WriteLine("  reboot")
        End Select
    End Sub
End Module
