' Stand-in for the DataReceived event of System.IO.Ports.SerialPort, which Mono never raises on
' Linux. Compiled into the program only off Windows (src/Infovesy8.vbproj), where Form1's
' New SerialPort resolves to this class; Open, Write, ReadExisting and Close stay the framework's.
Public Class SerialPort
    Inherits System.IO.Ports.SerialPort

    Public Shadows Event DataReceived As System.IO.Ports.SerialDataReceivedEventHandler

    Public Shadows Sub Open()
        MyBase.Open()
        Dim watcher As New Threading.Thread(AddressOf RaiseWhileBytesWait) With {.IsBackground = True}
        watcher.Start()
    End Sub

    ' The handler reads the waiting bytes before it returns. Its event arguments are not read, and
    ' the framework gives no way to make them, so none are passed.
    Private Sub RaiseWhileBytesWait()
        Do While IsOpen
            Try
                If BytesToRead > 0 Then RaiseEvent DataReceived(Me, Nothing)
            Catch ex As Exception
            End Try
            Threading.Thread.Sleep(10)
        Loop
    End Sub
End Class
