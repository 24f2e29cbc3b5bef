Imports System.IO
Imports System.Text
Imports System.Threading

''' <summary>
''' A virtual serial cable (a socat pair of pseudo-terminals). The program opens ProgramEnd; the
''' test stands on the board's end, reading what the program sent and writing the replies.
''' </summary>
Class Cable
    Implements IDisposable

    Public ReadOnly ProgramEnd As String
    Private ReadOnly folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    Private ReadOnly socat As Process
    Private ReadOnly input, output As FileStream
    Private ReadOnly got As New StringBuilder()

    Public Sub New()
        Directory.CreateDirectory(folder)
        ProgramEnd = Path.Combine(folder, "program")
        Dim boardEnd = Path.Combine(folder, "board")
        socat = Process.Start(New ProcessStartInfo("socat", $"pty,rawer,link={ProgramEnd} pty,rawer,link={boardEnd}") With {.UseShellExecute = False})
        Assert.True(WaitFor(Function() File.Exists(ProgramEnd) AndAlso File.Exists(boardEnd)), "socat made no cable")
        ' Mono's FileStream opened ReadWrite on a pseudo-terminal writes back what it reads.
        input = New FileStream(boardEnd, FileMode.Open, FileAccess.Read, FileShare.ReadWrite, 1)
        output = New FileStream(boardEnd, FileMode.Open, FileAccess.Write, FileShare.ReadWrite, 1)
        Dim reader As New Thread(AddressOf Read) With {.IsBackground = True}
        reader.Start()
    End Sub

    Private Sub Read()
        Dim buffer(1023) As Byte
        Try
            Do
                Dim count = input.Read(buffer, 0, buffer.Length)
                If count = 0 Then Return
                SyncLock got
                    got.Append(Encoding.ASCII.GetString(buffer, 0, count))
                End SyncLock
            Loop
        Catch ex As IOException
        End Try
    End Sub

    ''' <summary>All that the program has sent so far.</summary>
    Public Function Received() As String
        SyncLock got
            Return got.ToString()
        End SyncLock
    End Function

    Public Sub Send(text As String)
        output.Write(Encoding.ASCII.GetBytes(text), 0, text.Length)
        output.Flush()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        socat.Kill()
        socat.WaitForExit()
        input.Dispose()
        output.Dispose()
        Directory.Delete(folder, True)
    End Sub
End Class
