Imports System.Reflection
Imports Microsoft.Win32
Imports Infovesy_8

Public Class Form1Tests
    Implements IDisposable

    Private ReadOnly f As Form1

    ''' <summary>
    ''' The indexes are stored before the form opens so Load restores them: Baude 2 shows 19200 and
    ''' Msec 3 shows 800.
    ''' </summary>
    Public Sub New()
        Dim key = Registry.CurrentUser.CreateSubKey("Software\InfoVes7")
        key.SetValue("Baude", 2)
        key.SetValue("Msec", 3)
        f = OpenForm1()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Windows the tests open, such as Протоколы, are closed before the form itself.
        For Each other In Application.OpenForms.Cast(Of Form).Where(Function(x) x IsNot f).ToList()
            other.Dispose()
        Next
        f.Dispose()
    End Sub

    <Fact>
    Public Sub Load_FillsBrightnessAndRestoresSpeedAndPeriod()
        ' Brightness lists 10 to 250 in steps of 10.
        Assert.Equal(Enumerable.Range(1, 25).Select(Function(i) i * 10), f.cmb_yark.Items.Cast(Of Integer)())
        Assert.Equal("19200", f.ComboBox2.Text)
        Assert.Equal("800", f.ComboBox3.Text)
        ' t_time is reached through reflection; its interval follows the period, 800 ms for Msec
        ' 3.
        Assert.Equal(800, PrivateMember(Of Timer)(f, "t_time").Interval)
    End Sub

    <Fact>
    Public Sub ChoosingSpeedAndPeriod_StoresThemAndSetsTheSendInterval()
        ' Indexes are stored as chosen, and period index 4 sets t_time to 1000 ms.
        f.ComboBox2.SelectedIndex = 1
        f.ComboBox3.SelectedIndex = 4
        Dim key = Registry.CurrentUser.OpenSubKey("Software\InfoVes7")
        Assert.Equal("1", key.GetValue("Baude").ToString())
        Assert.Equal("4", key.GetValue("Msec").ToString())
        Assert.Equal(1000, PrivateMember(Of Timer)(f, "t_time").Interval)
    End Sub

    <Theory>
    <InlineData(1, 200, "00200000=", "200")>
    <InlineData(2, 200, "ww00000200kg", "200")>
    <InlineData(8, 200, "0W0,000,000,1,200", "200")>
    <InlineData(2, 0, "ww00000000kg", "")>
    Public Sub TestMode_EachPeriodBuildsThePacketOfTheChosenProtocol(protocol As Integer, weight As Integer, packet As String, shown As String)
        ' TextBox6 shows the packet built each period, and Label2 the weight, left blank for zero.
        f.ComboBox3.SelectedIndex = 0
        f.Inf_B7.Enabled = True                   ' as Подключить leaves it
        f.Inf_B7.PerformClick()
        f.Cmb_protokol.SelectedIndex = protocol
        f.TrackBar1.Value = weight
        f.CheckBox1.Checked = True
        Assert.True(WaitFor(Function() f.TextBox6.Text = packet), "packet: " & f.TextBox6.Text)
        Assert.Equal(shown, f.Label2.Text)
    End Sub

    <Fact>
    Public Sub Protocols_OpensTheProtocolsWindow()
        ' Inf_B9 opens a window titled Протоколы, looked for among the visible forms.
        f.Inf_B9.PerformClick()
        Assert.Contains("Протоколы", Application.OpenForms.Cast(Of Form).Where(Function(x) x.Visible).Select(Function(x) x.Text))
    End Sub

    <Fact>
    Public Sub WeightBox_KeepsOnlyDigitsAndPoint()
        ' Letters, the comma and spaces are dropped, so 1a2,3.4 кг5 becomes 123.45.
        f.TextBox1.Text = "1a2,3.4 кг5"
        Assert.Equal("123.45", f.TextBox1.Text)
    End Sub

    <Fact>
    Public Sub InfButton_PressShrinksItAndReleaseRestoresIt()
        Dim size = f.Inf_B9.Size
        Dim args = New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0)
        ' OnMouseDown and OnMouseUp are protected, so they are raised through reflection; a press
        ' shrinks the button by one pixel each way.
        GetType(Control).GetMethod("OnMouseDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f.Inf_B9, {args})
        Assert.Equal(New Size(size.Width - 1, size.Height - 1), f.Inf_B9.Size)
        GetType(Control).GetMethod("OnMouseUp", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f.Inf_B9, {args})
        Assert.Equal(size, f.Inf_B9.Size)
    End Sub
End Class
