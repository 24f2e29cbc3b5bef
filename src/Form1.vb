' Drives a serial-connected device from a Windows form: it reads the device's settings, sends
' setting changes as short text commands, and can stream sample weight packets. Every command goes
' through A_sand, which clears the reply buffer Tmp_txt and writes Send_txt to the port. Replies
' arrive on the port's thread and are appended on the UI thread, which arms Timer1. When the last
' command was "FF8" and the buffer is long enough, Razloj_FF8 splits the space-separated reply
' into the controls and calls Sobranie. Setting changes go out only while Izmenenie is 1, and
' while CheckBox1 is checked each t_time tick sends a packet built from TrackBar1.
Imports System.IO.Ports
Partial Public Class Form1
    Public WithEvents SerialPort1 As New SerialPort
    ''' <summary>
    ''' Set to 1 by Inf_B7 (test mode), so that choosing a protocol in Cmb_protokol changes
    ''' P_protokol locally, even when no command is sent.
    ''' </summary>
    Dim T_test As Byte
    ''' <summary>
    ''' Send_txt is both the next text to write and the record of the last command; Timer1 only
    ''' parses a reply while it still equals "FF8".
    ''' </summary>
    Public Send_txt, TextString, Ssers As String
    Public M_but1, M_but2, M_but3 As String
    ''' <summary>
    ''' Izmenenie is 1 only between Inf_B4 and Inf_B5/Inf_B6, and gates every combo handler that
    ''' sends a command. Izmenenie2 is 1 while protocol index 5 is chosen and gates the FF7
    ''' handlers. Zapros steps 1 → 2 → 0 across Timer5 ticks after Inf_B6.
    ''' </summary>
    Public P_protokol, S_massa, S_fonts, Izmenenie, Izmenenie2, Prog_end, Zapros As Byte
    ''' <summary>
    ''' Otpravka remembers whether CheckBox1 was checked when settings mode began, so Timer5 can
    ''' re-check it afterwards. Nums is the reply length Timer1 needs before parsing. L_otpr mirrors
    ''' CheckBox1 and gates sending on t_time.
    ''' </summary>
    Public Otpravka, Nums, S_Type, G, t_nums, L_otpr As Byte
    Dim Otp As Integer
    ''' <summary>
    ''' Reply buffer: A_sand clears it before each write and ReceivedText appends every chunk, so it
    ''' holds only the reply to the latest command.
    ''' </summary>
    Dim Tmp_txt As String
    Dim Text1 As String
    ''' <summary>
    ''' Thirty identical filler characters; Sobranie takes leading runs of them with Mid to pad a
    ''' protocol-5 packet on both sides of the digits.
    ''' </summary>
    Dim Text2 As String = "хххххххххххххххххххххххххххххх"
    Public l_left As Long
    Public Delegate Sub myDelegate()

    Delegate Sub SetTextCallback(ByVal [text] As String)

    Private Sub ComboBox2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox2.SelectedIndexChanged         'Устанавливаем скорость обмена
        Inf_B1.Enabled = True
        ' The list index, not the rate text, is stored; Form1_Load restores it as SelectedIndex.
        My.Computer.Registry.CurrentUser.CreateSubKey("Software\InfoVes7").SetValue("Baude", ComboBox2.SelectedIndex)
    End Sub

    Private Sub ComboBox3_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox3.SelectedIndexChanged           'Устанавливаем скорость обновления данных
        My.Computer.Registry.CurrentUser.CreateSubKey("Software\InfoVes7").SetValue("Msec", ComboBox3.SelectedIndex)
        ' The chosen text is assigned as the tick interval, so the list entries must be whole
        ' millisecond counts.
        t_time.Interval = ComboBox3.Text
    End Sub

    ''' <summary>
    ''' One-shot step after Inf_B6. On the first tick (Zapros 1) it re-requests settings through
    ''' Inf_B3. If Otpravka is 1, it sets Zapros to 2 and re-arms, so the second tick re-checks
    ''' CheckBox1 and resumes streaming; otherwise Zapros returns to 0 after the first tick.
    ''' </summary>
    Private Sub Timer5_Tick(sender As Object, e As EventArgs) Handles Timer5.Tick
        Timer5.Enabled = False
        Tmp_txt = ""
        If Zapros = 1 Then
            Inf_B3.PerformClick()
        End If
        If Zapros = 2 Then
            Zapros = 0
            CheckBox1.Checked = True
        End If
        If Otpravka = 1 And Zapros = 1 Then
            Zapros = 2
            Timer5.Enabled = True
        Else
            Zapros = 0
        End If

    End Sub

    Private Sub Cmb_protokol_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Cmb_protokol.SelectedIndexChanged
        ' In test mode the local protocol follows the list even when Izmenenie is 0 and nothing is
        ' sent.
        If T_test = 1 Then
            P_protokol = Cmb_protokol.SelectedIndex
        End If
        If Izmenenie = 1 Then
            ' Command "FF2" followed by the index, e.g. index 3 sends "FF23".
            Send_txt = "FF2" & Cmb_protokol.SelectedIndex
            A_sand()
            If Cmb_protokol.SelectedIndex = 5 Then              'Показываем байты которые нужно отнять
                Panel4.Visible = True
                Izmenenie2 = 1
            Else
                Panel4.Visible = False
                Izmenenie2 = 0

            End If
            ' Inf_B6 is disabled after a protocol change, leaving Inf_B5 as the way out of
            ' settings.
            Inf_B6.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' The three Cmb_b handlers are identical: any change resends all three values together. The
    ''' first two are padded to two digits; e.g. 17, 6 and 8 give "FF717068".
    ''' </summary>
    Private Sub Cmb_b1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Cmb_b1.SelectedIndexChanged
        If Izmenenie2 = 1 Then
            If Cmb_b1.Text < 10 Then M_but1 = "0" & Cmb_b1.Text Else M_but1 = Cmb_b1.Text
            If Cmb_b2.Text < 10 Then M_but2 = "0" & Cmb_b2.Text Else M_but2 = Cmb_b2.Text
            M_but3 = Cmb_b3.Text
            Send_txt = "FF7" & M_but1 & M_but2 & M_but3
            A_sand()
        End If
    End Sub

    Private Sub Cmb_b2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Cmb_b2.SelectedIndexChanged
        If Izmenenie2 = 1 Then
            If Cmb_b1.Text < 10 Then M_but1 = "0" & Cmb_b1.Text Else M_but1 = Cmb_b1.Text
            If Cmb_b2.Text < 10 Then M_but2 = "0" & Cmb_b2.Text Else M_but2 = Cmb_b2.Text
            M_but3 = Cmb_b3.Text
            Send_txt = "FF7" & M_but1 & M_but2 & M_but3
            A_sand()
        End If
    End Sub

    Private Sub Cmb_b3_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Cmb_b3.SelectedIndexChanged
        If Izmenenie2 = 1 Then
            If Cmb_b1.Text < 10 Then M_but1 = "0" & Cmb_b1.Text Else M_but1 = Cmb_b1.Text
            If Cmb_b2.Text < 10 Then M_but2 = "0" & Cmb_b2.Text Else M_but2 = Cmb_b2.Text
            M_but3 = Cmb_b3.Text
            Send_txt = "FF7" & M_but1 & M_but2 & M_but3
            A_sand()
        End If
    End Sub

    Private Sub Cmb_test_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Cmb_test.SelectedIndexChanged
        If Izmenenie = 1 Then
            Send_txt = "FFA" & Cmb_test.SelectedIndex
            A_sand()
        End If
    End Sub

    Private Sub Cmb_mig_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Cmb_mig.SelectedIndexChanged
        If Izmenenie = 1 Then
            Send_txt = "FFC" & Cmb_mig.SelectedIndex
            A_sand()
        End If
    End Sub

    Private Sub Cmb_KG_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Cmb_KG.SelectedIndexChanged
        If Izmenenie = 1 Then
            Send_txt = "FF4" & Cmb_KG.SelectedIndex
            A_sand()
        End If
    End Sub

    Private Sub Cmb_color_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Cmb_color.SelectedIndexChanged
        If Izmenenie = 1 Then
            ' The device's colour number is one above the list index; Razloj_FF8 subtracts 1 when
            ' reading it back.
            Send_txt = "FF1" & (Cmb_color.SelectedIndex + 1)
            A_sand()
        End If

    End Sub

    Private Sub Cmb_Err_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Cmb_Err.SelectedIndexChanged
        If Izmenenie = 1 Then
            Send_txt = "FF5" & Cmb_Err.SelectedIndex
            A_sand()
        End If
    End Sub

    Private Sub Cmb_Reklama_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Cmb_Reklama.SelectedIndexChanged
        If Izmenenie = 1 Then
            Send_txt = "FF8" & Cmb_Reklama.SelectedIndex
            A_sand()
        End If
    End Sub

    ''' <summary>
    ''' Clearing Izmenenie and Izmenenie2 before requesting "FF8" stops the combo handlers from
    ''' echoing commands while Razloj_FF8 fills the controls.
    ''' </summary>
    Private Sub Inf_B3_Click(sender As Object, e As EventArgs) Handles Inf_B3.Click
        RTB1.Text = ""
        TextBox2.Text = ""
        Txt_protokol.Text = ""
        Izmenenie = 0
        Izmenenie2 = 0
        Send_txt = "FF8"
        Tmp_txt = ""
        A_sand()

    End Sub

    Private Sub Inf_B4_Click(sender As Object, e As EventArgs) Handles Inf_B4.Click
        ' The streaming state is captured, then streaming is stopped so packets don't interleave
        ' with setting commands.
        If CheckBox1.Checked Then
            Otpravka = 1
        Else
            Otpravka = 0
        End If
        CheckBox1.Checked = False
        Send_txt = "FFF"
        A_sand()
        ' From here on, each combo change sends its command immediately.
        Izmenenie = 1
        Panel3.Enabled = True
        Panel5.Enabled = True
        Inf_B4.Enabled = False
        Inf_B6.Enabled = True
        Inf_B5.Enabled = True
        Prog_end = 0

    End Sub

    Private Sub Inf_B5_Click(sender As Object, e As EventArgs) Handles Inf_B5.Click
        CheckBox1.Checked = False
        Send_txt = "FF0"
        A_sand()
        Inf_B6.Enabled = False
        Inf_B5.Enabled = False
        TextBox2.Text = ""
        Txt_protokol.Text = ""
        Panel3.Enabled = False
        Panel5.Enabled = False
        Izmenenie = 0
        Prog_end = 1
        ' Waits 10001 DoEvents passes before re-requesting the settings with "FF8"; any received
        ' data is still handled during the wait.
        Snooze(100)
        Send_txt = "FF8"
        A_sand()

    End Sub

    Private Sub Inf_B6_Click(sender As Object, e As EventArgs) Handles Inf_B6.Click
        CheckBox1.Checked = False
        Send_txt = "FF9"                   'Только выходят настройки но не перезагружается
        A_sand()
        Inf_B6.Enabled = False
        Inf_B5.Enabled = False
        TextBox2.Text = ""
        Txt_protokol.Text = ""
        Panel3.Enabled = False
        Panel5.Enabled = False
        Izmenenie = 0
        Prog_end = 1
        ' Timer5 re-requests the settings after its interval, instead of waiting inline as Inf_B5
        ' does.
        Zapros = 1
        Timer5.Enabled = True

    End Sub

    Private Sub Inf_B8_Click(sender As Object, e As EventArgs) Handles Inf_B8.Click        'Вывод инструкции
        Try
            ' Errors from opening the file, such as a missing file or no viewer, are swallowed
            ' silently.
            Process.Start(Application.StartupPath & "\pasp_rev17.0.2.pdf")
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Inf_B9_Click(sender As Object, e As EventArgs) Handles Inf_B9.Click        'Вкладка с протоколами
        Form2.Show()
    End Sub

    Private Sub Inf_B7_Click(sender As Object, e As EventArgs) Handles Inf_B7.Click         'Тестовый режим
        Panel3.Enabled = True
        Panel5.Enabled = True
        Inf_B3.Enabled = False
        Inf_B4.Enabled = False
        Inf_B7.Enabled = False
        T_test = 1
        ' Index 0 builds packets like protocol 1 in Sobranie. The selection is stored in
        ' P_protokol through the T_test branch.
        Cmb_protokol.SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' Rebuilds the port list and restores the saved port name; it is enabled only while
    ''' disconnected.
    ''' </summary>
    Private Sub Inf_B2_Click(sender As Object, e As EventArgs) Handles Inf_B2.Click
        ComboBox1.Items.Clear()
        For Each portName As String In My.Computer.Ports.SerialPortNames
            ComboBox1.Items.Add(portName)
        Next
        Try
            ComboBox1.Text = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\InfoVes7", "Comport", "COM1")
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Cmb_font_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Cmb_font.SelectedIndexChanged
        If Izmenenie = 1 Then
            Send_txt = "FFB" & Cmb_font.Text
            A_sand()
        End If
    End Sub

    ''' <summary>
    ''' The button caption decides whether to open or close. If Open throws, the catch leaves the
    ''' caption and controls unchanged, and the port name is saved only after a successful open.
    ''' </summary>
    Private Sub Inf_B1_Click(sender As Object, e As EventArgs) Handles Inf_B1.Click          'Подключение 
        Tmp_txt = ""
        Try
            If Inf_B1.Text = "Подключить" Then
                SerialPort1.PortName = ComboBox1.Text
                SerialPort1.BaudRate = ComboBox2.Text
                SerialPort1.Open()
                Inf_B1.Text = "Отключить"
                ComboBox1.Enabled = False
                ComboBox2.Enabled = False
                My.Computer.Registry.CurrentUser.CreateSubKey("Software\InfoVes7").SetValue("Comport", ComboBox1.Text)
                ' Only sets Send_txt; nothing is written until Inf_B3 or another command is sent.
                Send_txt = "FF8"
                Inf_B3.Enabled = True
                Inf_B4.Enabled = True
                Inf_B7.Enabled = True
                Inf_B2.Enabled = False
            Else
                Prog_end = 1
                L_otpr = 0
                CheckBox1.Checked = False
                Inf_B1.Text = "Подключить"
                SerialPort1.Close()
                ComboBox1.Enabled = True
                ComboBox2.Enabled = True
                Inf_B3.Enabled = False
                Inf_B4.Enabled = False
                Inf_B7.Enabled = False
                Inf_B2.Enabled = True

            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmb_yark_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmb_yark.SelectedIndexChanged
        If Izmenenie = 1 Then
            Send_txt = "FF3" & cmb_yark.Text
            A_sand()
        End If
    End Sub

    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox1.CheckedChanged
        If CheckBox1.Checked = True Then
            L_otpr = 1
        Else
            L_otpr = 0
        End If
    End Sub

    Private Sub TextBox1_TextChanged(sender As Object, e As EventArgs) Handles TextBox1.TextChanged
        ' Keeps only digits and dots. Assigning the filtered text raises this handler once more,
        ' and that second pass changes nothing.
        Dim sDigits As String = "", c As Char
        Dim allowed As Char() = New Char(10) {"0"c, "1"c, "2"c, "3"c, "4"c, "5"c, "6"c, "7"c, "8"c, "9"c, "."c}
        For Each c In TextBox1.Text
            If Array.IndexOf(allowed, c) <> -1 Then sDigits += c
        Next

        TextBox1.Text = sDigits
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Disabled on entry, so each arming from ReceivedText gives one check. A reply still too
        ' short is checked again when the next chunk arrives.
        Timer1.Enabled = False
        ' Field 11 of the settings reply is the firmware version in the form "name'date".
        ' Characters 5-6 of it give the series number, which sets how long the whole reply must be
        ' before it is parsed. A reply shorter than 33 characters or an unlisted series leaves
        ' Nums at 100 from A_sand, so nothing is parsed.
        If Send_txt = "FF8" And Len(Tmp_txt) >= 33 Then
            Lbl_Version.Text = Split(Tmp_txt, " ")(11)
            Lbl_Version.Text = Split(Lbl_Version.Text, "'")(0) & "   дата:" & Split(Lbl_Version.Text, "'")(1)
            Ssers = Mid(Split(Tmp_txt, " ")(11), 5, 2)
            ' Ssers is compared numerically. For example, series 17 sets Nums to 49, so the parse
            ' waits until the buffer holds more than 49 characters.
            If Ssers = 11 Then Nums = 33
            If Ssers = 12 Then Nums = 37
            If Ssers = 13 Then Nums = 40
            If Ssers = 14 Then Nums = 40
            If Ssers = 15 Then Nums = 40
            If Ssers = 17 Then Nums = 49
        End If
        ' Strictly greater than Nums, so a series-11 reply of exactly 33 characters is not parsed.
        If Send_txt = "FF8" And Len(Tmp_txt) > Nums Then
            Razloj_FF8()

        End If

    End Sub

    ''' <summary>
    ''' Fields of the space-separated reply, by position: 0 colour, 1 protocol, 2 brightness, 3 mass
    ''' units, 4 Cmb_Err, 5 font, 6–8 Cmb_b1–Cmb_b3, 10 Cmb_Reklama, 11 version, and for series
    ''' above 11, 13 and 14 for Cmb_test and Cmb_mig. Setting the controls raises their handlers,
    ''' which send nothing while Izmenenie is 0.
    ''' </summary>
    Sub Razloj_FF8()
        Txt_protokol.Text = "Протокол " & Split(Tmp_txt, " ")(1)
        P_protokol = Split(Tmp_txt, " ")(1)
        If P_protokol = 1 Then
            TextBox2.Text = "Программа VesySoft (9байт). В начале идёт равно, далее 8 символов (например 00200000=  показывает 200кг). Чтение символов справа на лево. Передние нули убираются."
        End If
        If P_protokol = 2 Then
            TextBox2.Text = "МИДЛ-12 (12байт). Первые два и последние два байта не учитываются (например ww12345678kg). Чтение символов cлева на право. Передние нули убираются."

        End If
        If P_protokol = 3 Then
            TextBox2.Text = "МИДЛ-11 (11байт). Первые два и последние два байта не учитываются (например ww1234567kg). Чтение символов cлева на право. Передние нули убираются."
        End If
        If P_protokol = 4 Then
            TextBox2.Text = "Стандарт CAS-22 (22байта). Учитываются байты с 10 по 17. Чтение символов cлева на право. Передние нули убираются."
        End If
        If P_protokol = 5 Then
            TextBox2.Text = "Пользовательский вариант. Возможность установить длину пакета до 30 байт. Также установить с какого байта начинается информация о весе и сколько байт учитывать. Например: ХХХХХ12345678ХХХХ - 17 байт в пакете. Данные начинаются с 6 байта и имеют длину 8 байт."
        End If
        If P_protokol = 6 Then
            TextBox2.Text = "Стандарт ВИП-2 1110 (18 байт). Учитываются байты с 8 по 14. Чтение символов cлева на право. Передние нули убираются."
        End If
        If P_protokol = 7 Then
            TextBox2.Text = "Стандарт Титан (12 байт). Учитываются байты с 3 по 8. Чтение символов cлева на право. Передние нули убираются."
        End If
        If P_protokol = 8 Then
            TextBox2.Text = "Стандарт: Программа UNISOFT. Учитываются байты с 15. Чтение символов cлева на право."
        End If

        If P_protokol = 5 Then
            'Панель выбора протокола 5
        Else

        End If
        Inf_B4.Visible = True
        ' Raises Cmb_protokol's handler; in test mode this also stores P_protokol.
        Cmb_protokol.SelectedIndex = P_protokol
        Inf_B4.Enabled = True
        Cmb_color.SelectedIndex = Split(Tmp_txt, " ")(0) - 1
        cmb_yark.Text = Split(Tmp_txt, " ")(2)
        S_massa = Split(Tmp_txt, " ")(3)
        Cmb_KG.SelectedIndex = S_massa
        Cmb_Err.SelectedIndex = Split(Tmp_txt, " ")(4)
        Cmb_font.Text = Split(Tmp_txt, " ")(5)
        Cmb_Reklama.SelectedIndex = Split(Tmp_txt, " ")(10)
        Cmb_test.Visible = False
        Cmb_mig.Visible = False
        Label3.Visible = False
        Label8.Visible = False
        ' If fields 13 or 14 are missing or out of range, control jumps to L_1. Cmb_test, Cmb_mig
        ' and their labels then stay hidden.
        On Error GoTo L_1:
        If Ssers > 11 Then
            Cmb_test.SelectedIndex = Split(Tmp_txt, " ")(13)
            Cmb_mig.SelectedIndex = Split(Tmp_txt, " ")(14)
            Cmb_test.Visible = True
            Cmb_mig.Visible = True
            Label3.Visible = True
            Label8.Visible = True
        End If
L_1:    Cmb_b1.SelectedIndex = Split(Tmp_txt, " ")(6)
        Cmb_b2.SelectedIndex = Split(Tmp_txt, " ")(7)
        Cmb_b3.SelectedIndex = Split(Tmp_txt, " ")(8)
        ' Two-digit forms, matching what the Cmb_b handlers send.
        M_but1 = Format(Cmb_b1.Text, "00")
        M_but2 = Format(Cmb_b2.Text, "00")
        M_but3 = Cmb_b3.Text
        Inf_B5.Enabled = True
        Inf_B6.Enabled = True
        Panel5.Enabled = True
        Inf_B7.Enabled = False


        ' Refreshes the packet preview in the protocol just read.
        Sobranie()

    End Sub

    ''' <summary>
    ''' Runs hundreds * 100 + 1 passes of Sleep(0) and DoEvents, so the pause depends on machine
    ''' speed rather than on time. Events such as received data are handled during it.
    ''' </summary>
    Sub Snooze(hundreds As Integer)
        For i = 0 To hundreds * 100
            System.Threading.Thread.Sleep(0)
            Application.DoEvents()
        Next i
    End Sub

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load           'Загружаем настройки
        For Each portName As String In My.Computer.Ports.SerialPortNames
            ComboBox1.Items.Add(portName)
        Next
        ComboBox1.Sorted = True
        Try
            ComboBox1.Text = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\InfoVes7", "Comport", "COM1")
            ' Registry.GetValue returns Nothing rather than the default when the key itself
            ' doesn't exist; the catch keeps the form loading either way.
            ComboBox2.SelectedIndex = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\InfoVes7", "Baude", "0")
            ComboBox3.SelectedIndex = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\InfoVes7", "Msec", "1")
        Catch ex As Exception
        End Try
        Inf_B3.Enabled = False
        Izmenenie = 0
        Izmenenie2 = 0
        Prog_end = 1
        TrackBar1.Value = 1
        ' Brightness list from 10 to 250 in steps of 10, 25 entries.
        For i = 10 To 250 Step 10
            cmb_yark.Items.Add(i)
        Next

        Txt_focus.Focus()

    End Sub


    Private Sub T_time_Tick(sender As Object, e As EventArgs) Handles t_time.Tick
        txt_Time.Text = Now
        If L_otpr = 1 Then
            ' Rebuilds Send_txt from the current TrackBar1 value before each write.
            Sobranie()
            A_sand()
        End If
    End Sub

    Sub A_sand()
        Try
            ' Nums = 100 blocks parsing until Timer1 reads the series from a new "FF8" reply.
            ' Write failures, such as a closed port, are swallowed, so sending while disconnected
            ' does nothing.
            Nums = 100
            Tmp_txt = ""
            SerialPort1.Write(Send_txt)
        Catch ex As Exception

        End Try

    End Sub

    Private Sub SerialPort1_DataReceived(sender As Object, e As System.IO.Ports.SerialDataReceivedEventArgs) Handles SerialPort1.DataReceived

        ' DataReceived runs on a thread-pool thread, so the text is handed to ReceivedText for
        ' marshalling.
        ReceivedText(SerialPort1.ReadExisting())
    End Sub

    Private Sub ReceivedText(ByVal [text] As String)
        ' When called off the UI thread, it re-invokes itself synchronously on the UI thread. The
        ' display, Tmp_txt and Timer1 are then touched only there.
        If RTB1.InvokeRequired Then
            Dim x As New SetTextCallback(AddressOf ReceivedText)
            Invoke(x, New Object() {(text)})
        Else
            Me.RTB1.Text &= text
            Timer1.Enabled = True
            Tmp_txt &= text
        End If
    End Sub

    ''' <summary>
    ''' Builds Send_txt and the preview from TrackBar1.Value for the current P_protokol; with no
    ''' branch for the protocol, Send_txt keeps its last value. Text1 ends up as the padded digits
    ''' shown in TextBox1 and Label2, with leading zeros trimmed.
    ''' </summary>
    Sub Sobranie()
        TextBox6.Text = ""
        Text1 = ""
        If Cmb_b1.Text <> "" And Cmb_b3.Text <> "" Then
            If P_protokol = 5 Then
                ' The list's index is the byte count: 1 to 8 give a zero-padded width of 1 to 8
                ' digits. Any other count leaves Text1 empty, so the packet carries no digits.
                Select Case Cmb_b3.SelectedIndex - 1
                    Case 0
                        Text1 = Format(TrackBar1.Value, "0")
                    Case 1
                        Text1 = Format(TrackBar1.Value, "00")
                    Case 2
                        Text1 = Format(TrackBar1.Value, "000")
                    Case 3
                        Text1 = Format(TrackBar1.Value, "0000")
                    Case 4
                        Text1 = Format(TrackBar1.Value, "00000")
                    Case 5
                        Text1 = Format(TrackBar1.Value, "000000")
                    Case 6
                        Text1 = Format(TrackBar1.Value, "0000000")
                    Case 7
                        Text1 = Format(TrackBar1.Value, "00000000")
                End Select
                Try
                    ' Cmb_b1 is the packet length, Cmb_b2 the first data position and Cmb_b3 the
                    ' digit count. For example, 17, 6 and 8 give 5 filler characters, 8 digits,
                    ' then 17−6−8+1 = 4 filler, 17 in all.
                    If Cmb_b1.Text <> "" And Cmb_b3.Text <> "" Then Send_txt = Mid(Text2, 1, Cmb_b2.Text - 1) & Text1 & Mid(Text2, 1, Cmb_b1.Text - Cmb_b2.Text - Cmb_b3.Text + 1)
                Catch ex As Exception
                End Try
            End If
        End If

        ' Digits are written in reverse order and "=" is appended; e.g. 200 pads to "00000200" and
        ' is sent as "00200000=".
        If P_protokol = 1 Or P_protokol = 0 Then
            For i = 8 To 1 Step -1
                TextBox6.Text &= Mid(Format(TrackBar1.Value, "00000000"), i, 1)
            Next
            TextBox6.Text &= "="
            Text1 = Format(TrackBar1.Value, "00000000")
            Send_txt = TextBox6.Text
        End If
        If P_protokol = 2 Then
            Text1 = "ww" & Format(TrackBar1.Value, "00000000") & "kg"
            Send_txt = Text1
            TextBox6.Text = Text1

        End If
        If P_protokol = 3 Then
            Text1 = "ww" & Format(TrackBar1.Value, "0000000") & "kg"
            Send_txt = Text1
            TextBox6.Text = Text1

        End If
        If P_protokol = 4 Then
            Text1 = "ST,GS,Д, " & Format(TrackBar1.Value, "00000000") & " kg" & vbCrLf
            Send_txt = Text1
            TextBox6.Text = Text1

        End If
        If P_protokol = 6 Then
            Text1 = "wwwwwww" & Format(TrackBar1.Value, "0000000") & "xxxx"
            Send_txt = Text1
            TextBox6.Text = Text1

        End If
        If P_protokol = 7 Then
            Text1 = "ww" & Format(TrackBar1.Value, "000000") & "xxxx"
            Send_txt = Text1
            TextBox6.Text = Text1

        End If
        If P_protokol = 8 Then
            ' The value is sent without padding here; Text1 is padded afterwards only for the
            ' on-form display.
            Text1 = "0W0,000,000,1," & TrackBar1.Value
            Send_txt = Text1
            TextBox6.Text = Text1
            Text1 = Format(TrackBar1.Value, "0000000")
        End If

        ' Toggles the indicator on every assembled packet, so it blinks while streaming.
        If P_Tx.BackColor = Color.LimeGreen Then P_Tx.BackColor = Color.White Else P_Tx.BackColor = Color.LimeGreen
        TextBox1.Text = Text1
        ' A value of 0 trims to an empty string.
        TextBox1.Text = TextBox1.Text.TrimStart("0")
        Label2.Text = TextBox1.Text


    End Sub

End Class
