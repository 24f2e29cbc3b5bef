Imports Microsoft.Win32
Imports Infovesy_8

''' <summary>The jobs that talk to the board, with the test on the board's end of the cable.</summary>
Public Class BoardTests
    Implements IDisposable

    ' Settings replies: colour, protocol, brightness, kg, loss of link, font, total bytes, start
    ' byte, byte count, -, splash, version'date, -, test, blink.
    Const Series17 = "4 1 120 1 1 12 17 6 8 0 1 TEST17-reply'01.02.2026 0 1 1"
    ''' <summary>
    ''' A series 11 reply: characters 5-6 of its version read 11, and it ends at the version field,
    ''' with no test or blink fields.
    ''' </summary>
    Const Series11 = "4 1 120 1 1 12 17 6 8 0 1 INFO11'01.02"

    ''' <summary>
    ''' xUnit builds a new instance for each test, so every test gets its own cable.
    ''' </summary>
    Private ReadOnly cable As New Cable()
    Private ReadOnly f As Form1 = OpenForm1()

    ''' <summary>
    ''' Undoes the setup in reverse: the program's port, then the form, then the socat pair.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        f.SerialPort1.Close()
        f.Dispose()
        cable.Dispose()
    End Sub

    ''' <summary>
    ''' The cable's program end is no listed port, so it is added to ComboBox1 and chosen before
    ''' Inf_B1 opens it.
    ''' </summary>
    Private Sub Connect()
        f.ComboBox1.Items.Add(cable.ProgramEnd)
        f.ComboBox1.Text = cable.ProgramEnd
        f.Inf_B1.PerformClick()
        Assert.True(f.SerialPort1.IsOpen)
    End Sub

    ''' <summary>
    ''' The reply goes out only after FF8 has reached the board's end, and a filled Txt_protokol
    ''' shows the form parsed it.
    ''' </summary>
    Private Sub RequestSettings(reply As String)
        f.Inf_B3.PerformClick()
        Assert.True(WaitFor(Function() cable.Received().EndsWith("FF8")))
        cable.Send(reply)
        Assert.True(WaitFor(Function() f.Txt_protokol.Text <> ""), "the reply was not parsed")
    End Sub

    ''' <summary>
    ''' Received holds everything sent since the cable was made, so matching its end checks the
    ''' latest commands.
    ''' </summary>
    Private Sub SentLast(command As String)
        Assert.True(WaitFor(Function() cable.Received().EndsWith(command)), "sent: " & cable.Received())
    End Sub

    <Fact>
    Public Sub Connect_OpensTheChosenPortAndRemembersIt_DisconnectClosesIt()
        Connect()
        Assert.Equal(cable.ProgramEnd, Registry.CurrentUser.OpenSubKey("Software\InfoVes7").GetValue("Comport"))
        ' A second press disconnects; with no port chosen, a further press leaves the port closed
        ' and the button reading Подключить.
        f.Inf_B1.PerformClick()
        Assert.False(f.SerialPort1.IsOpen)
        f.ComboBox1.SelectedIndex = -1
        f.Inf_B1.PerformClick()
        Assert.False(f.SerialPort1.IsOpen)
        Assert.Equal("Подключить", f.Inf_B1.Text)
    End Sub

    <Fact>
    Public Sub RequestSettings_SendsFF8AndTheWholeReplyFillsTheForm()
        Connect()
        f.Inf_B3.PerformClick()
        SentLast("FF8")
        ' 49 characters of a series 17 reply are not yet enough to parse.
        cable.Send(Series17.Substring(0, 49))
        Assert.True(WaitFor(Function() f.RTB1.Text.Length = 49))
        WaitFor(Function() False, 500)          ' pumps past Timer1's 150 ms
        Assert.Equal("", f.Txt_protokol.Text)
        cable.Send(Series17.Substring(49))
        Assert.True(WaitFor(Function() f.Txt_protokol.Text = "Протокол 1"))
        Assert.Equal("TEST17-reply   дата:01.02.2026", f.Lbl_Version.Text)
        Assert.StartsWith("Программа VesySoft", f.TextBox2.Text)
        ' Each reply field picks a list entry: protocol 1 gives index 1, colour 4 Синий, kg and
        ' loss of link 1 ДА, and splash, test and blink 1 their on words.
        Assert.Equal(New Object() {1, "Синий", "120", "ДА", "ДА", "12", "Включена", "Включен", "Включено", "17", "6", "8"},
                     New Object() {f.Cmb_protokol.SelectedIndex, f.Cmb_color.Text, f.cmb_yark.Text, f.Cmb_KG.Text, f.Cmb_Err.Text, f.Cmb_font.Text,
                                   f.Cmb_Reklama.Text, f.Cmb_test.Text, f.Cmb_mig.Text, f.Cmb_b1.Text, f.Cmb_b2.Text, f.Cmb_b3.Text})
        Assert.True(f.Label2.Visible AndAlso f.Label3.Visible)
    End Sub

    <Fact>
    Public Sub ChangeSettings_SendsFFFAndThenEachChangedList()
        Connect()
        RequestSettings(Series17)
        ' Inf_B4 sends FFF; each later change sends FF, a command digit and the value, so colour
        ' index 2 gives FF13 and brightness 250 gives FF3250.
        f.Inf_B4.PerformClick()
        SentLast("FFF")
        f.Cmb_color.SelectedIndex = 2
        SentLast("FF13")
        f.cmb_yark.Text = "250"
        SentLast("FF3250")
        Assert.False(f.Panel4.Visible)
        f.Cmb_protokol.SelectedIndex = 5
        SentLast("FF25")
        Assert.True(f.Panel4.Visible)
        ' Start byte 10 goes out with total bytes 17 and byte count 8 as FF717108, the first two
        ' values in two digits each.
        f.Cmb_b2.Text = "10"
        SentLast("FF717108")
    End Sub

    <Fact>
    Public Sub ExitAndReboot_SendsFF0ThenFF8()
        Connect()
        f.Inf_B4.PerformClick()
        f.Inf_B5.PerformClick()
        ' Inf_B5 adds FF0 after the FFF of Inf_B4, and FF8 follows it.
        SentLast("FFFFF0FF8")
    End Sub

    <Fact>
    Public Sub ExitWithoutReboot_SendsFF9_AsksAgainAfter3s_ThenSendsAgain()
        Connect()
        f.CheckBox1.Checked = True
        f.Inf_B4.PerformClick()
        Assert.False(f.CheckBox1.Checked)
        f.Inf_B6.PerformClick()
        ' After FF9, FF8 is expected about 3 s later and sending resumes roughly 3 s after that,
        ' both timed from here.
        Dim left = DateTime.Now
        SentLast("FFFFF9")
        SentLast("FFFFF9FF8")
        Assert.InRange((DateTime.Now - left).TotalSeconds, 2.5, 4.5)
        Assert.True(WaitFor(Function() f.CheckBox1.Checked))
        Assert.InRange((DateTime.Now - left).TotalSeconds, 5.5, 7.5)
    End Sub

    <Theory>
    <InlineData(5, 8, 123456, "?????00123456????")>
    <InlineData(5, 1, 7, "?????7???????????")>
    <InlineData(4, 8, 123456, "ST,GS,?, 00123456 kg" & vbCrLf)>
    Public Sub Sending_EachPeriodTheProtocolPacketReachesTheBoard(protocol As Integer, count As Integer, weight As Integer, packet As String)
        Connect()
        ' Protocol 5: 17 bytes in the packet, the weight from byte 6. Protocol 4: 22 bytes, the
        ' weight in bytes 10 to 17. Filler characters and the Cyrillic letter go out as "?".
        RequestSettings($"4 {protocol} 120 1 1 12 17 6 {count} 0 1 TEST17-reply'01.02.2026 0 1 1")
        ' The packet written twice means it went out in two successive periods with the trackbar's
        ' weight.
        f.ComboBox3.SelectedIndex = 0
        f.TrackBar1.Value = weight
        f.CheckBox1.Checked = True
        SentLast(packet & packet)
    End Sub

    <Fact>
    Public Sub RequestSettings_Series11HidesTestAndBlinkButNotTheWeightDisplay()
        Connect()
        RequestSettings(Series11)
        Assert.True(f.Label2.Visible)
        Assert.False(f.Label3.Visible)
        Assert.False(f.Cmb_test.Visible)
    End Sub
End Class
