<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Форма переопределяет dispose для очистки списка компонентов.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Является обязательной для конструктора форм Windows Forms
    Private components As System.ComponentModel.IContainer

    'Примечание: следующая процедура является обязательной для конструктора форм Windows Forms
    'Для ее изменения используйте конструктор форм Windows Form.  
    'Не изменяйте ее в редакторе исходного кода.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txt2 = New System.Windows.Forms.StatusStrip()
        Me.txt_Time = New System.Windows.Forms.ToolStripStatusLabel()
        Me.txt1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.t_time = New System.Windows.Forms.Timer(Me.components)
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Txt_protokol = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.ComboBox3 = New System.Windows.Forms.ComboBox()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TrackBar1 = New System.Windows.Forms.TrackBar()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Timer5 = New System.Windows.Forms.Timer(Me.components)
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Cmb_protokol = New System.Windows.Forms.ComboBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Txt_G = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Cmb_b3 = New System.Windows.Forms.ComboBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Cmb_b1 = New System.Windows.Forms.ComboBox()
        Me.Cmb_b2 = New System.Windows.Forms.ComboBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.cmb_yark = New System.Windows.Forms.ComboBox()
        Me.Lbl_Version = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Cmb_color = New System.Windows.Forms.ComboBox()
        Me.Cmb_KG = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Cmb_test = New System.Windows.Forms.ComboBox()
        Me.Cmb_Err = New System.Windows.Forms.ComboBox()
        Me.Cmb_Reklama = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Cmb_mig = New System.Windows.Forms.ComboBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Cmb_font = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.RTB1 = New System.Windows.Forms.RichTextBox()
        Me.P_Tx = New System.Windows.Forms.PictureBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Txt_focus = New System.Windows.Forms.TextBox()
        Me.Inf_Panel1 = New Infovesy_8.Inf_Panel()
        Me.Inf_B9 = New Infovesy_8.Inf_B()
        Me.Inf_Panel4 = New Infovesy_8.Inf_Panel()
        Me.Inf_B5 = New Infovesy_8.Inf_B()
        Me.Inf_B6 = New Infovesy_8.Inf_B()
        Me.Inf_B8 = New Infovesy_8.Inf_B()
        Me.Inf_Panel2 = New Infovesy_8.Inf_Panel()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Inf_B2 = New Infovesy_8.Inf_B()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.Inf_B1 = New Infovesy_8.Inf_B()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Inf_B7 = New Infovesy_8.Inf_B()
        Me.Inf_Panel3 = New Infovesy_8.Inf_Panel()
        Me.Inf_B4 = New Infovesy_8.Inf_B()
        Me.Inf_B3 = New Infovesy_8.Inf_B()
        Me.txt2.SuspendLayout()
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel6.SuspendLayout()
        CType(Me.P_Tx, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Inf_Panel1.SuspendLayout()
        Me.Inf_Panel4.SuspendLayout()
        Me.Inf_Panel2.SuspendLayout()
        Me.Inf_Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Font = New System.Drawing.Font("Electron_inf", 48.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(134, 270)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(395, 62)
        Me.Label2.TabIndex = 79
        Me.Label2.Text = "---------"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt2
        '
        Me.txt2.AutoSize = False
        Me.txt2.BackColor = System.Drawing.Color.White
        Me.txt2.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txt2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.txt_Time, Me.txt1})
        Me.txt2.Location = New System.Drawing.Point(0, 397)
        Me.txt2.Name = "txt2"
        Me.txt2.Size = New System.Drawing.Size(529, 22)
        Me.txt2.SizingGrip = False
        Me.txt2.Stretch = False
        Me.txt2.TabIndex = 84
        Me.txt2.Text = "2"
        '
        'txt_Time
        '
        Me.txt_Time.AutoSize = False
        Me.txt_Time.BackColor = System.Drawing.Color.White
        Me.txt_Time.Font = New System.Drawing.Font("Electron_inf", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Time.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txt_Time.Name = "txt_Time"
        Me.txt_Time.Size = New System.Drawing.Size(150, 17)
        Me.txt_Time.TextAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'txt1
        '
        Me.txt1.ActiveLinkColor = System.Drawing.Color.Black
        Me.txt1.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Left
        Me.txt1.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.txt1.Name = "txt1"
        Me.txt1.Size = New System.Drawing.Size(150, 17)
        Me.txt1.Text = "Copyright © Welrerel"
        Me.txt1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        '
        't_time
        '
        Me.t_time.Enabled = True
        Me.t_time.Interval = 500
        '
        'TextBox2
        '
        Me.TextBox2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox2.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TextBox2.Location = New System.Drawing.Point(134, 0)
        Me.TextBox2.Multiline = True
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.ReadOnly = True
        Me.TextBox2.Size = New System.Drawing.Size(395, 66)
        Me.TextBox2.TabIndex = 98
        '
        'Txt_protokol
        '
        Me.Txt_protokol.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Txt_protokol.ForeColor = System.Drawing.Color.DarkCyan
        Me.Txt_protokol.Location = New System.Drawing.Point(1, 3)
        Me.Txt_protokol.Name = "Txt_protokol"
        Me.Txt_protokol.Size = New System.Drawing.Size(128, 25)
        Me.Txt_protokol.TabIndex = 99
        Me.Txt_protokol.Text = "-"
        Me.Txt_protokol.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Timer1
        '
        Me.Timer1.Interval = 150
        '
        'ComboBox3
        '
        Me.ComboBox3.BackColor = System.Drawing.Color.White
        Me.ComboBox3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ComboBox3.FormattingEnabled = True
        Me.ComboBox3.Items.AddRange(New Object() {"200", "400", "600", "800", "1000", "1200"})
        Me.ComboBox3.Location = New System.Drawing.Point(308, 2)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(61, 21)
        Me.ComboBox3.TabIndex = 106
        '
        'TextBox6
        '
        Me.TextBox6.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TextBox6.Location = New System.Drawing.Point(198, 25)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(171, 23)
        Me.TextBox6.TabIndex = 107
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(255, 3)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(142, 16)
        Me.Label6.TabIndex = 111
        Me.Label6.Text = "Период:                 мс."
        '
        'TrackBar1
        '
        Me.TrackBar1.Location = New System.Drawing.Point(3, 3)
        Me.TrackBar1.Maximum = 999999
        Me.TrackBar1.Name = "TrackBar1"
        Me.TrackBar1.Size = New System.Drawing.Size(190, 45)
        Me.TrackBar1.TabIndex = 108
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CheckBox1.Location = New System.Drawing.Point(199, 2)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(60, 20)
        Me.CheckBox1.TabIndex = 109
        Me.CheckBox1.Text = "Отпр."
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'Timer5
        '
        Me.Timer5.Interval = 3000
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(4, 21)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(68, 16)
        Me.Label14.TabIndex = 37
        Me.Label14.Text = "Протокол:"
        '
        'Cmb_protokol
        '
        Me.Cmb_protokol.BackColor = System.Drawing.Color.White
        Me.Cmb_protokol.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_protokol.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Cmb_protokol.FormattingEnabled = True
        Me.Cmb_protokol.Items.AddRange(New Object() {"Протокол 0", "Протокол 1", "Протокол 2", "Протокол 3", "Протокол 4", "Протокол 5", "Протокол 6", "Протокол 7", "Протокол 8"})
        Me.Cmb_protokol.Location = New System.Drawing.Point(70, 19)
        Me.Cmb_protokol.Name = "Cmb_protokol"
        Me.Cmb_protokol.Size = New System.Drawing.Size(99, 21)
        Me.Cmb_protokol.TabIndex = 19
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(254, 121)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(42, 16)
        Me.Label11.TabIndex = 26
        Me.Label11.Text = "Цвет:"
        '
        'Txt_G
        '
        Me.Txt_G.AutoSize = True
        Me.Txt_G.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Txt_G.ForeColor = System.Drawing.Color.Black
        Me.Txt_G.Location = New System.Drawing.Point(231, 97)
        Me.Txt_G.Name = "Txt_G"
        Me.Txt_G.Size = New System.Drawing.Size(65, 16)
        Me.Txt_G.TabIndex = 30
        Me.Txt_G.Text = "Показ КГ:"
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.Cmb_b3)
        Me.Panel4.Controls.Add(Me.Label15)
        Me.Panel4.Controls.Add(Me.Cmb_b1)
        Me.Panel4.Controls.Add(Me.Cmb_b2)
        Me.Panel4.Controls.Add(Me.Label12)
        Me.Panel4.Controls.Add(Me.Label13)
        Me.Panel4.Location = New System.Drawing.Point(3, 42)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(387, 24)
        Me.Panel4.TabIndex = 26
        Me.Panel4.Visible = False
        '
        'Cmb_b3
        '
        Me.Cmb_b3.BackColor = System.Drawing.Color.White
        Me.Cmb_b3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_b3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Cmb_b3.FormattingEnabled = True
        Me.Cmb_b3.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24"})
        Me.Cmb_b3.Location = New System.Drawing.Point(346, 2)
        Me.Cmb_b3.Name = "Cmb_b3"
        Me.Cmb_b3.Size = New System.Drawing.Size(36, 21)
        Me.Cmb_b3.TabIndex = 54
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(238, 4)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(112, 16)
        Me.Label15.TabIndex = 55
        Me.Label15.Text = "Количество байт:"
        '
        'Cmb_b1
        '
        Me.Cmb_b1.BackColor = System.Drawing.Color.White
        Me.Cmb_b1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_b1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Cmb_b1.FormattingEnabled = True
        Me.Cmb_b1.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30"})
        Me.Cmb_b1.Location = New System.Drawing.Point(74, 2)
        Me.Cmb_b1.Name = "Cmb_b1"
        Me.Cmb_b1.Size = New System.Drawing.Size(36, 21)
        Me.Cmb_b1.TabIndex = 48
        '
        'Cmb_b2
        '
        Me.Cmb_b2.BackColor = System.Drawing.Color.White
        Me.Cmb_b2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_b2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Cmb_b2.FormattingEnabled = True
        Me.Cmb_b2.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30"})
        Me.Cmb_b2.Location = New System.Drawing.Point(194, 2)
        Me.Cmb_b2.Name = "Cmb_b2"
        Me.Cmb_b2.Size = New System.Drawing.Size(36, 21)
        Me.Cmb_b2.TabIndex = 50
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(1, 4)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(76, 16)
        Me.Label12.TabIndex = 49
        Me.Label12.Text = "Всего байт:"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(120, 4)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(77, 16)
        Me.Label13.TabIndex = 51
        Me.Label13.Text = "Стартовый:"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(236, 73)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(60, 16)
        Me.Label10.TabIndex = 28
        Me.Label10.Text = "Яркость:"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Blue
        Me.Label9.Location = New System.Drawing.Point(1, 1)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(128, 16)
        Me.Label9.TabIndex = 29
        Me.Label9.Text = "Версия прошивки:"
        '
        'cmb_yark
        '
        Me.cmb_yark.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_yark.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.cmb_yark.FormattingEnabled = True
        Me.cmb_yark.Location = New System.Drawing.Point(292, 71)
        Me.cmb_yark.Name = "cmb_yark"
        Me.cmb_yark.Size = New System.Drawing.Size(46, 21)
        Me.cmb_yark.TabIndex = 37
        '
        'Lbl_Version
        '
        Me.Lbl_Version.AutoSize = True
        Me.Lbl_Version.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Lbl_Version.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Lbl_Version.Location = New System.Drawing.Point(125, 1)
        Me.Lbl_Version.Name = "Lbl_Version"
        Me.Lbl_Version.Size = New System.Drawing.Size(14, 16)
        Me.Lbl_Version.TabIndex = 30
        Me.Lbl_Version.Text = "-"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Black
        Me.Label22.Location = New System.Drawing.Point(65, 145)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(66, 16)
        Me.Label22.TabIndex = 49
        Me.Label22.Text = "Заставка:"
        '
        'Cmb_color
        '
        Me.Cmb_color.BackColor = System.Drawing.Color.White
        Me.Cmb_color.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_color.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Cmb_color.FormattingEnabled = True
        Me.Cmb_color.Items.AddRange(New Object() {"Красный", "Зелёный", "Жёлтый", "Синий", "Пурпурный", "Голубой", "Белый"})
        Me.Cmb_color.Location = New System.Drawing.Point(292, 119)
        Me.Cmb_color.Name = "Cmb_color"
        Me.Cmb_color.Size = New System.Drawing.Size(93, 21)
        Me.Cmb_color.TabIndex = 38
        '
        'Cmb_KG
        '
        Me.Cmb_KG.BackColor = System.Drawing.Color.White
        Me.Cmb_KG.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_KG.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Cmb_KG.FormattingEnabled = True
        Me.Cmb_KG.Items.AddRange(New Object() {"НЕТ", "ДА"})
        Me.Cmb_KG.Location = New System.Drawing.Point(292, 95)
        Me.Cmb_KG.Name = "Cmb_KG"
        Me.Cmb_KG.Size = New System.Drawing.Size(52, 21)
        Me.Cmb_KG.TabIndex = 42
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(39, 97)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(92, 16)
        Me.Label4.TabIndex = 32
        Me.Label4.Text = "Потеря связи:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(18, 72)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(113, 16)
        Me.Label3.TabIndex = 50
        Me.Label3.Text = "Тестовый режим:"
        '
        'Cmb_test
        '
        Me.Cmb_test.BackColor = System.Drawing.Color.White
        Me.Cmb_test.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_test.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Cmb_test.FormattingEnabled = True
        Me.Cmb_test.Items.AddRange(New Object() {"Выключен", "Включен"})
        Me.Cmb_test.Location = New System.Drawing.Point(127, 71)
        Me.Cmb_test.Name = "Cmb_test"
        Me.Cmb_test.Size = New System.Drawing.Size(87, 21)
        Me.Cmb_test.TabIndex = 51
        '
        'Cmb_Err
        '
        Me.Cmb_Err.BackColor = System.Drawing.Color.White
        Me.Cmb_Err.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_Err.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Cmb_Err.FormattingEnabled = True
        Me.Cmb_Err.Items.AddRange(New Object() {"НЕТ", "ДА"})
        Me.Cmb_Err.Location = New System.Drawing.Point(127, 95)
        Me.Cmb_Err.Name = "Cmb_Err"
        Me.Cmb_Err.Size = New System.Drawing.Size(52, 21)
        Me.Cmb_Err.TabIndex = 44
        '
        'Cmb_Reklama
        '
        Me.Cmb_Reklama.BackColor = System.Drawing.Color.White
        Me.Cmb_Reklama.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_Reklama.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Cmb_Reklama.FormattingEnabled = True
        Me.Cmb_Reklama.Items.AddRange(New Object() {"Отключена", "Включена"})
        Me.Cmb_Reklama.Location = New System.Drawing.Point(127, 144)
        Me.Cmb_Reklama.Name = "Cmb_Reklama"
        Me.Cmb_Reklama.Size = New System.Drawing.Size(111, 21)
        Me.Cmb_Reklama.TabIndex = 48
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(3, 121)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(128, 16)
        Me.Label8.TabIndex = 92
        Me.Label8.Text = "Мигание при прёме:"
        '
        'Cmb_mig
        '
        Me.Cmb_mig.BackColor = System.Drawing.Color.White
        Me.Cmb_mig.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_mig.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Cmb_mig.FormattingEnabled = True
        Me.Cmb_mig.Items.AddRange(New Object() {"Выключено", "Включено"})
        Me.Cmb_mig.Location = New System.Drawing.Point(127, 119)
        Me.Cmb_mig.Name = "Cmb_mig"
        Me.Cmb_mig.Size = New System.Drawing.Size(111, 21)
        Me.Cmb_mig.TabIndex = 93
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.Cmb_font)
        Me.Panel3.Controls.Add(Me.Label5)
        Me.Panel3.Controls.Add(Me.Cmb_mig)
        Me.Panel3.Controls.Add(Me.Label8)
        Me.Panel3.Controls.Add(Me.Cmb_Reklama)
        Me.Panel3.Controls.Add(Me.Cmb_Err)
        Me.Panel3.Controls.Add(Me.Cmb_test)
        Me.Panel3.Controls.Add(Me.Label3)
        Me.Panel3.Controls.Add(Me.Label4)
        Me.Panel3.Controls.Add(Me.Cmb_KG)
        Me.Panel3.Controls.Add(Me.Cmb_color)
        Me.Panel3.Controls.Add(Me.Label22)
        Me.Panel3.Controls.Add(Me.Lbl_Version)
        Me.Panel3.Controls.Add(Me.cmb_yark)
        Me.Panel3.Controls.Add(Me.Label9)
        Me.Panel3.Controls.Add(Me.Label10)
        Me.Panel3.Controls.Add(Me.Panel4)
        Me.Panel3.Controls.Add(Me.Txt_G)
        Me.Panel3.Controls.Add(Me.Label11)
        Me.Panel3.Controls.Add(Me.Cmb_protokol)
        Me.Panel3.Controls.Add(Me.Label14)
        Me.Panel3.Enabled = False
        Me.Panel3.Location = New System.Drawing.Point(134, 96)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(395, 175)
        Me.Panel3.TabIndex = 102
        '
        'Cmb_font
        '
        Me.Cmb_font.BackColor = System.Drawing.Color.White
        Me.Cmb_font.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_font.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Cmb_font.FormattingEnabled = True
        Me.Cmb_font.Items.AddRange(New Object() {"10", "12"})
        Me.Cmb_font.Location = New System.Drawing.Point(292, 144)
        Me.Cmb_font.Name = "Cmb_font"
        Me.Cmb_font.Size = New System.Drawing.Size(52, 21)
        Me.Cmb_font.TabIndex = 95
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(241, 146)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(55, 16)
        Me.Label5.TabIndex = 94
        Me.Label5.Text = "Шрифт:"
        '
        'Panel5
        '
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Controls.Add(Me.TrackBar1)
        Me.Panel5.Controls.Add(Me.ComboBox3)
        Me.Panel5.Controls.Add(Me.CheckBox1)
        Me.Panel5.Controls.Add(Me.TextBox6)
        Me.Panel5.Controls.Add(Me.Label6)
        Me.Panel5.Enabled = False
        Me.Panel5.Location = New System.Drawing.Point(134, 331)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(395, 53)
        Me.Panel5.TabIndex = 112
        '
        'Panel6
        '
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel6.Controls.Add(Me.Txt_protokol)
        Me.Panel6.Location = New System.Drawing.Point(134, 65)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(395, 32)
        Me.Panel6.TabIndex = 113
        '
        'RTB1
        '
        Me.RTB1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.RTB1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.RTB1.Location = New System.Drawing.Point(234, 464)
        Me.RTB1.Name = "RTB1"
        Me.RTB1.Size = New System.Drawing.Size(253, 18)
        Me.RTB1.TabIndex = 97
        Me.RTB1.Text = ""
        '
        'P_Tx
        '
        Me.P_Tx.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.P_Tx.Location = New System.Drawing.Point(508, 401)
        Me.P_Tx.Name = "P_Tx"
        Me.P_Tx.Size = New System.Drawing.Size(16, 16)
        Me.P_Tx.TabIndex = 110
        Me.P_Tx.TabStop = False
        '
        'TextBox1
        '
        Me.TextBox1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(234, 435)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(253, 23)
        Me.TextBox1.TabIndex = 114
        '
        'Txt_focus
        '
        Me.Txt_focus.Location = New System.Drawing.Point(74, 223)
        Me.Txt_focus.Name = "Txt_focus"
        Me.Txt_focus.Size = New System.Drawing.Size(73, 20)
        Me.Txt_focus.TabIndex = 115
        '
        'Inf_Panel1
        '
        Me.Inf_Panel1.BackColor = System.Drawing.Color.LightCyan
        Me.Inf_Panel1.Controls.Add(Me.Inf_B9)
        Me.Inf_Panel1.Controls.Add(Me.Inf_Panel4)
        Me.Inf_Panel1.Controls.Add(Me.Inf_B8)
        Me.Inf_Panel1.Controls.Add(Me.Inf_Panel2)
        Me.Inf_Panel1.Controls.Add(Me.Inf_B7)
        Me.Inf_Panel1.Controls.Add(Me.Inf_Panel3)
        Me.Inf_Panel1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Inf_Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Inf_Panel1.Name = "Inf_Panel1"
        Me.Inf_Panel1.Size = New System.Drawing.Size(135, 397)
        Me.Inf_Panel1.TabIndex = 116
        '
        'Inf_B9
        '
        Me.Inf_B9.BackColor = System.Drawing.Color.White
        Me.Inf_B9.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.Inf_B9.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Azure
        Me.Inf_B9.FlatAppearance.MouseOverBackColor = System.Drawing.Color.SeaShell
        Me.Inf_B9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Inf_B9.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Inf_B9.Location = New System.Drawing.Point(7, 365)
        Me.Inf_B9.Name = "Inf_B9"
        Me.Inf_B9.Size = New System.Drawing.Size(123, 28)
        Me.Inf_B9.TabIndex = 117
        Me.Inf_B9.Text = "Протоколы"
        Me.Inf_B9.UseVisualStyleBackColor = False
        '
        'Inf_Panel4
        '
        Me.Inf_Panel4.BackColor = System.Drawing.Color.Transparent
        Me.Inf_Panel4.Controls.Add(Me.Inf_B5)
        Me.Inf_Panel4.Controls.Add(Me.Inf_B6)
        Me.Inf_Panel4.Location = New System.Drawing.Point(0, 209)
        Me.Inf_Panel4.Name = "Inf_Panel4"
        Me.Inf_Panel4.Size = New System.Drawing.Size(135, 93)
        Me.Inf_Panel4.TabIndex = 118
        '
        'Inf_B5
        '
        Me.Inf_B5.BackColor = System.Drawing.Color.White
        Me.Inf_B5.Enabled = False
        Me.Inf_B5.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.Inf_B5.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Azure
        Me.Inf_B5.FlatAppearance.MouseOverBackColor = System.Drawing.Color.SeaShell
        Me.Inf_B5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Inf_B5.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Inf_B5.Location = New System.Drawing.Point(7, 3)
        Me.Inf_B5.Name = "Inf_B5"
        Me.Inf_B5.Size = New System.Drawing.Size(123, 40)
        Me.Inf_B5.TabIndex = 117
        Me.Inf_B5.Text = "Выход и перезагрузка"
        Me.Inf_B5.UseVisualStyleBackColor = False
        '
        'Inf_B6
        '
        Me.Inf_B6.BackColor = System.Drawing.Color.White
        Me.Inf_B6.Enabled = False
        Me.Inf_B6.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.Inf_B6.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Azure
        Me.Inf_B6.FlatAppearance.MouseOverBackColor = System.Drawing.Color.SeaShell
        Me.Inf_B6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Inf_B6.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Inf_B6.Location = New System.Drawing.Point(7, 45)
        Me.Inf_B6.Name = "Inf_B6"
        Me.Inf_B6.Size = New System.Drawing.Size(123, 45)
        Me.Inf_B6.TabIndex = 118
        Me.Inf_B6.Text = "Выход из настроек без перезагрузки"
        Me.Inf_B6.UseVisualStyleBackColor = False
        '
        'Inf_B8
        '
        Me.Inf_B8.BackColor = System.Drawing.Color.White
        Me.Inf_B8.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.Inf_B8.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Azure
        Me.Inf_B8.FlatAppearance.MouseOverBackColor = System.Drawing.Color.SeaShell
        Me.Inf_B8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Inf_B8.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Inf_B8.Location = New System.Drawing.Point(7, 335)
        Me.Inf_B8.Name = "Inf_B8"
        Me.Inf_B8.Size = New System.Drawing.Size(123, 28)
        Me.Inf_B8.TabIndex = 116
        Me.Inf_B8.Text = "Инструкция"
        Me.Inf_B8.UseVisualStyleBackColor = False
        '
        'Inf_Panel2
        '
        Me.Inf_Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Inf_Panel2.Controls.Add(Me.ComboBox1)
        Me.Inf_Panel2.Controls.Add(Me.Inf_B2)
        Me.Inf_Panel2.Controls.Add(Me.ComboBox2)
        Me.Inf_Panel2.Controls.Add(Me.Inf_B1)
        Me.Inf_Panel2.Controls.Add(Me.Label24)
        Me.Inf_Panel2.Controls.Add(Me.Label1)
        Me.Inf_Panel2.Controls.Add(Me.Label25)
        Me.Inf_Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Inf_Panel2.Name = "Inf_Panel2"
        Me.Inf_Panel2.Size = New System.Drawing.Size(135, 121)
        Me.Inf_Panel2.TabIndex = 117
        '
        'ComboBox1
        '
        Me.ComboBox1.BackColor = System.Drawing.Color.White
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(69, 20)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(60, 21)
        Me.ComboBox1.TabIndex = 16
        '
        'Inf_B2
        '
        Me.Inf_B2.BackColor = System.Drawing.Color.White
        Me.Inf_B2.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.Inf_B2.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Azure
        Me.Inf_B2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.SeaShell
        Me.Inf_B2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Inf_B2.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Inf_B2.Location = New System.Drawing.Point(7, 93)
        Me.Inf_B2.Name = "Inf_B2"
        Me.Inf_B2.Size = New System.Drawing.Size(123, 25)
        Me.Inf_B2.TabIndex = 40
        Me.Inf_B2.Text = "Обновить список"
        Me.Inf_B2.UseVisualStyleBackColor = False
        '
        'ComboBox2
        '
        Me.ComboBox2.BackColor = System.Drawing.Color.White
        Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Items.AddRange(New Object() {"2400", "9600", "19200"})
        Me.ComboBox2.Location = New System.Drawing.Point(69, 43)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(61, 21)
        Me.ComboBox2.TabIndex = 15
        '
        'Inf_B1
        '
        Me.Inf_B1.BackColor = System.Drawing.Color.White
        Me.Inf_B1.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.Inf_B1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Azure
        Me.Inf_B1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.SeaShell
        Me.Inf_B1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Inf_B1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Inf_B1.Location = New System.Drawing.Point(7, 66)
        Me.Inf_B1.Name = "Inf_B1"
        Me.Inf_B1.Size = New System.Drawing.Size(123, 25)
        Me.Inf_B1.TabIndex = 3
        Me.Inf_B1.Text = "Подключить"
        Me.Inf_B1.UseVisualStyleBackColor = False
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.Black
        Me.Label24.Location = New System.Drawing.Point(30, 21)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(41, 16)
        Me.Label24.TabIndex = 37
        Me.Label24.Text = "Порт:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label1.Location = New System.Drawing.Point(32, 2)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(68, 13)
        Me.Label1.TabIndex = 39
        Me.Label1.Text = "COM ПОРТ:"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.Black
        Me.Label25.Location = New System.Drawing.Point(4, 44)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(67, 16)
        Me.Label25.TabIndex = 38
        Me.Label25.Text = "Скорость:"
        '
        'Inf_B7
        '
        Me.Inf_B7.BackColor = System.Drawing.Color.White
        Me.Inf_B7.Enabled = False
        Me.Inf_B7.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.Inf_B7.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Azure
        Me.Inf_B7.FlatAppearance.MouseOverBackColor = System.Drawing.Color.SeaShell
        Me.Inf_B7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Inf_B7.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Inf_B7.Location = New System.Drawing.Point(7, 305)
        Me.Inf_B7.Name = "Inf_B7"
        Me.Inf_B7.Size = New System.Drawing.Size(123, 28)
        Me.Inf_B7.TabIndex = 41
        Me.Inf_B7.Text = "Режим теста"
        Me.Inf_B7.UseVisualStyleBackColor = False
        '
        'Inf_Panel3
        '
        Me.Inf_Panel3.BackColor = System.Drawing.Color.Transparent
        Me.Inf_Panel3.Controls.Add(Me.Inf_B4)
        Me.Inf_Panel3.Controls.Add(Me.Inf_B3)
        Me.Inf_Panel3.Location = New System.Drawing.Point(0, 120)
        Me.Inf_Panel3.Name = "Inf_Panel3"
        Me.Inf_Panel3.Size = New System.Drawing.Size(135, 90)
        Me.Inf_Panel3.TabIndex = 117
        '
        'Inf_B4
        '
        Me.Inf_B4.BackColor = System.Drawing.Color.White
        Me.Inf_B4.Enabled = False
        Me.Inf_B4.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.Inf_B4.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Azure
        Me.Inf_B4.FlatAppearance.MouseOverBackColor = System.Drawing.Color.SeaShell
        Me.Inf_B4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Inf_B4.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Inf_B4.Location = New System.Drawing.Point(7, 46)
        Me.Inf_B4.Name = "Inf_B4"
        Me.Inf_B4.Size = New System.Drawing.Size(123, 40)
        Me.Inf_B4.TabIndex = 116
        Me.Inf_B4.Text = "Изменить" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "настройки"
        Me.Inf_B4.UseVisualStyleBackColor = False
        '
        'Inf_B3
        '
        Me.Inf_B3.BackColor = System.Drawing.Color.White
        Me.Inf_B3.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.Inf_B3.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Azure
        Me.Inf_B3.FlatAppearance.MouseOverBackColor = System.Drawing.Color.SeaShell
        Me.Inf_B3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Inf_B3.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Inf_B3.Location = New System.Drawing.Point(7, 4)
        Me.Inf_B3.Name = "Inf_B3"
        Me.Inf_B3.Size = New System.Drawing.Size(123, 40)
        Me.Inf_B3.TabIndex = 41
        Me.Inf_B3.Text = "Запросить настройки"
        Me.Inf_B3.UseVisualStyleBackColor = False
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(529, 419)
        Me.Controls.Add(Me.Inf_Panel1)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.P_Tx)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.RTB1)
        Me.Controls.Add(Me.txt2)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Txt_focus)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ИНФОВЕСЫ 8. Конфигуратор весового табло"
        Me.txt2.ResumeLayout(False)
        Me.txt2.PerformLayout()
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        CType(Me.P_Tx, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Inf_Panel1.ResumeLayout(False)
        Me.Inf_Panel4.ResumeLayout(False)
        Me.Inf_Panel2.ResumeLayout(False)
        Me.Inf_Panel2.PerformLayout()
        Me.Inf_Panel3.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Private WithEvents txt2 As System.Windows.Forms.StatusStrip
    Private WithEvents txt_Time As System.Windows.Forms.ToolStripStatusLabel
    Private WithEvents txt1 As System.Windows.Forms.ToolStripStatusLabel
    Private WithEvents t_time As System.Windows.Forms.Timer
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_protokol As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents ComboBox3 As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents P_Tx As System.Windows.Forms.PictureBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TrackBar1 As System.Windows.Forms.TrackBar
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents Timer5 As System.Windows.Forms.Timer
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Cmb_protokol As System.Windows.Forms.ComboBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Txt_G As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Cmb_b3 As System.Windows.Forms.ComboBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Cmb_b1 As System.Windows.Forms.ComboBox
    Friend WithEvents Cmb_b2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents cmb_yark As System.Windows.Forms.ComboBox
    Friend WithEvents Lbl_Version As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Cmb_color As System.Windows.Forms.ComboBox
    Friend WithEvents Cmb_KG As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Cmb_test As System.Windows.Forms.ComboBox
    Friend WithEvents Cmb_Err As System.Windows.Forms.ComboBox
    Friend WithEvents Cmb_Reklama As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Cmb_mig As System.Windows.Forms.ComboBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents RTB1 As System.Windows.Forms.RichTextBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Cmb_font As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Txt_focus As System.Windows.Forms.TextBox
    Friend WithEvents Inf_B1 As Infovesy_8.Inf_B
    Friend WithEvents Inf_B2 As Infovesy_8.Inf_B
    Friend WithEvents Inf_B3 As Infovesy_8.Inf_B
    Friend WithEvents Inf_B4 As Infovesy_8.Inf_B
    Friend WithEvents Inf_B5 As Infovesy_8.Inf_B
    Friend WithEvents Inf_B6 As Infovesy_8.Inf_B
    Friend WithEvents Inf_B7 As Infovesy_8.Inf_B
    Friend WithEvents Inf_B8 As Infovesy_8.Inf_B
    Friend WithEvents Inf_B9 As Infovesy_8.Inf_B
    Friend WithEvents Inf_Panel1 As Infovesy_8.Inf_Panel
    Friend WithEvents Inf_Panel2 As Infovesy_8.Inf_Panel
    Friend WithEvents Inf_Panel3 As Infovesy_8.Inf_Panel
    Friend WithEvents Inf_Panel4 As Infovesy_8.Inf_Panel

End Class
