<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fMachi
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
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

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。  
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Panel_Gaikyou = New System.Windows.Forms.Panel()
        Me.Cbo_Machi = New System.Windows.Forms.ComboBox()
        Me.Dom_Shurui = New System.Windows.Forms.DomainUpDown()
        Me.Cbo_Bunkaken = New System.Windows.Forms.ComboBox()
        Me.Chk_Kaihou = New System.Windows.Forms.CheckBox()
        Me.Lab_Hatten = New System.Windows.Forms.Label()
        Me.Num_Hatten = New System.Windows.Forms.NumericUpDown()
        Me.Lab_Busou = New System.Windows.Forms.Label()
        Me.Num_Busou = New System.Windows.Forms.NumericUpDown()
        Me.Panel_Shihai = New System.Windows.Forms.Panel()
        Me.Cbo_Seiryoku1 = New System.Windows.Forms.ComboBox()
        Me.Num_Senyuu1 = New System.Windows.Forms.NumericUpDown()
        Me.Cbo_Seiryoku2 = New System.Windows.Forms.ComboBox()
        Me.Num_Senyuu2 = New System.Windows.Forms.NumericUpDown()
        Me.Cbo_Seiryoku3 = New System.Windows.Forms.ComboBox()
        Me.Num_Senyuu3 = New System.Windows.Forms.NumericUpDown()
        Me.Lab_Yogaku = New System.Windows.Forms.Label()
        Me.Panel_Tokusan = New System.Windows.Forms.Panel()
        Me.Lab_Tokusan = New System.Windows.Forms.Label()
        Me.Lab_Shussan = New System.Windows.Forms.Label()
        Me.Lab_Joujou = New System.Windows.Forms.Label()
        Me.Lab_Kakaku = New System.Windows.Forms.Label()
        Me.Lab_Houdo = New System.Windows.Forms.Label()
        Me.Cbo_Tokusan1 = New System.Windows.Forms.ComboBox()
        Me.Chk_Shussan1 = New System.Windows.Forms.CheckBox()
        Me.Num_Joujou1 = New System.Windows.Forms.NumericUpDown()
        Me.Num_Kakaku1 = New System.Windows.Forms.NumericUpDown()
        Me.Num_Houdo1 = New System.Windows.Forms.NumericUpDown()
        Me.Cbo_Tokusan2 = New System.Windows.Forms.ComboBox()
        Me.Chk_Shussan2 = New System.Windows.Forms.CheckBox()
        Me.Num_Joujou2 = New System.Windows.Forms.NumericUpDown()
        Me.Num_Kakaku2 = New System.Windows.Forms.NumericUpDown()
        Me.Num_Houdo2 = New System.Windows.Forms.NumericUpDown()
        Me.Cbo_Tokusan3 = New System.Windows.Forms.ComboBox()
        Me.Chk_Shussan3 = New System.Windows.Forms.CheckBox()
        Me.Num_Joujou3 = New System.Windows.Forms.NumericUpDown()
        Me.Num_Kakaku3 = New System.Windows.Forms.NumericUpDown()
        Me.Num_Houdo3 = New System.Windows.Forms.NumericUpDown()
        Me.Cbo_Tokusan4 = New System.Windows.Forms.ComboBox()
        Me.Chk_Shussan4 = New System.Windows.Forms.CheckBox()
        Me.Num_Joujou4 = New System.Windows.Forms.NumericUpDown()
        Me.Num_Kakaku4 = New System.Windows.Forms.NumericUpDown()
        Me.Num_Houdo4 = New System.Windows.Forms.NumericUpDown()
        Me.Cbo_Tokusan5 = New System.Windows.Forms.ComboBox()
        Me.Chk_Shussan5 = New System.Windows.Forms.CheckBox()
        Me.Num_Joujou5 = New System.Windows.Forms.NumericUpDown()
        Me.Num_Kakaku5 = New System.Windows.Forms.NumericUpDown()
        Me.Num_Houdo5 = New System.Windows.Forms.NumericUpDown()
        Me.Panel_Kenchiku = New System.Windows.Forms.Panel()
        Me.Cbo_Shiyakusho = New System.Windows.Forms.ComboBox()
        Me.Chk_Sakaba = New System.Windows.Forms.CheckBox()
        Me.Chk_Torihikijo = New System.Windows.Forms.CheckBox()
        Me.Chk_Girudo = New System.Windows.Forms.CheckBox()
        Me.Chk_Ryokan = New System.Windows.Forms.CheckBox()
        Me.Chk_Hiroba = New System.Windows.Forms.CheckBox()
        Me.Chk_Zousenjo = New System.Windows.Forms.CheckBox()
        Me.Cbo_Iseki = New System.Windows.Forms.ComboBox()
        Me.Cbo_Isekishurui = New System.Windows.Forms.ComboBox()
        Me.Panel_Zahyou = New System.Windows.Forms.Panel()
        Me.Txt_Ido = New System.Windows.Forms.TextBox()
        Me.Txt_Keido = New System.Windows.Forms.TextBox()
        Me.Lab_Houi = New System.Windows.Forms.Label()
        Me.Panel_Houi = New System.Windows.Forms.Panel()
        Me.Item = New System.Windows.Forms.PictureBox()
        Me.Panel_Func = New System.Windows.Forms.Panel()
        Me.Func_Undo = New System.Windows.Forms.Button()
        Me.Func_Apply = New System.Windows.Forms.Button()
        Me.Panel_Gaikyou.SuspendLayout()
        CType(Me.Num_Hatten, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Num_Busou, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_Shihai.SuspendLayout()
        CType(Me.Num_Senyuu1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Num_Senyuu2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Num_Senyuu3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_Tokusan.SuspendLayout()
        CType(Me.Num_Joujou1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Num_Kakaku1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Num_Houdo1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Num_Joujou2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Num_Kakaku2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Num_Houdo2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Num_Joujou3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Num_Kakaku3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Num_Houdo3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Num_Joujou4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Num_Kakaku4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Num_Houdo4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Num_Joujou5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Num_Kakaku5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Num_Houdo5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_Kenchiku.SuspendLayout()
        Me.Panel_Zahyou.SuspendLayout()
        Me.Panel_Houi.SuspendLayout()
        CType(Me.Item, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_Func.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel_Gaikyou
        '
        Me.Panel_Gaikyou.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_Gaikyou.Controls.Add(Me.Cbo_Machi)
        Me.Panel_Gaikyou.Controls.Add(Me.Dom_Shurui)
        Me.Panel_Gaikyou.Controls.Add(Me.Cbo_Bunkaken)
        Me.Panel_Gaikyou.Controls.Add(Me.Chk_Kaihou)
        Me.Panel_Gaikyou.Controls.Add(Me.Lab_Hatten)
        Me.Panel_Gaikyou.Controls.Add(Me.Num_Hatten)
        Me.Panel_Gaikyou.Controls.Add(Me.Lab_Busou)
        Me.Panel_Gaikyou.Controls.Add(Me.Num_Busou)
        Me.Panel_Gaikyou.Location = New System.Drawing.Point(4, 4)
        Me.Panel_Gaikyou.Name = "Panel_Gaikyou"
        Me.Panel_Gaikyou.Size = New System.Drawing.Size(200, 102)
        Me.Panel_Gaikyou.TabIndex = 0
        '
        'Cbo_Machi
        '
        Me.Cbo_Machi.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_Machi.Enabled = False
        Me.Cbo_Machi.FormattingEnabled = True
        Me.Cbo_Machi.Location = New System.Drawing.Point(4, 4)
        Me.Cbo_Machi.Name = "Cbo_Machi"
        Me.Cbo_Machi.Size = New System.Drawing.Size(108, 20)
        Me.Cbo_Machi.TabIndex = 0
        '
        'Dom_Shurui
        '
        Me.Dom_Shurui.Location = New System.Drawing.Point(116, 4)
        Me.Dom_Shurui.Name = "Dom_Shurui"
        Me.Dom_Shurui.ReadOnly = True
        Me.Dom_Shurui.Size = New System.Drawing.Size(78, 21)
        Me.Dom_Shurui.TabIndex = 1
        '
        'Cbo_Bunkaken
        '
        Me.Cbo_Bunkaken.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_Bunkaken.FormattingEnabled = True
        Me.Cbo_Bunkaken.Location = New System.Drawing.Point(4, 28)
        Me.Cbo_Bunkaken.Name = "Cbo_Bunkaken"
        Me.Cbo_Bunkaken.Size = New System.Drawing.Size(108, 20)
        Me.Cbo_Bunkaken.TabIndex = 2
        '
        'Chk_Kaihou
        '
        Me.Chk_Kaihou.AutoSize = True
        Me.Chk_Kaihou.Location = New System.Drawing.Point(116, 30)
        Me.Chk_Kaihou.Name = "Chk_Kaihou"
        Me.Chk_Kaihou.Size = New System.Drawing.Size(48, 16)
        Me.Chk_Kaihou.TabIndex = 3
        Me.Chk_Kaihou.Text = "开放"
        Me.Chk_Kaihou.UseVisualStyleBackColor = True
        '
        'Lab_Hatten
        '
        Me.Lab_Hatten.AutoSize = True
        Me.Lab_Hatten.Location = New System.Drawing.Point(4, 56)
        Me.Lab_Hatten.Name = "Lab_Hatten"
        Me.Lab_Hatten.Size = New System.Drawing.Size(41, 12)
        Me.Lab_Hatten.TabIndex = 4
        Me.Lab_Hatten.Text = "发展度"
        '
        'Num_Hatten
        '
        Me.Num_Hatten.Location = New System.Drawing.Point(52, 52)
        Me.Num_Hatten.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.Num_Hatten.Name = "Num_Hatten"
        Me.Num_Hatten.Size = New System.Drawing.Size(64, 21)
        Me.Num_Hatten.TabIndex = 5
        Me.Num_Hatten.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lab_Busou
        '
        Me.Lab_Busou.AutoSize = True
        Me.Lab_Busou.Location = New System.Drawing.Point(4, 80)
        Me.Lab_Busou.Name = "Lab_Busou"
        Me.Lab_Busou.Size = New System.Drawing.Size(41, 12)
        Me.Lab_Busou.TabIndex = 6
        Me.Lab_Busou.Text = "武装度"
        '
        'Num_Busou
        '
        Me.Num_Busou.Location = New System.Drawing.Point(52, 76)
        Me.Num_Busou.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.Num_Busou.Name = "Num_Busou"
        Me.Num_Busou.Size = New System.Drawing.Size(64, 21)
        Me.Num_Busou.TabIndex = 7
        Me.Num_Busou.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Panel_Shihai
        '
        Me.Panel_Shihai.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_Shihai.Controls.Add(Me.Cbo_Seiryoku1)
        Me.Panel_Shihai.Controls.Add(Me.Num_Senyuu1)
        Me.Panel_Shihai.Controls.Add(Me.Cbo_Seiryoku2)
        Me.Panel_Shihai.Controls.Add(Me.Num_Senyuu2)
        Me.Panel_Shihai.Controls.Add(Me.Cbo_Seiryoku3)
        Me.Panel_Shihai.Controls.Add(Me.Num_Senyuu3)
        Me.Panel_Shihai.Controls.Add(Me.Lab_Yogaku)
        Me.Panel_Shihai.Location = New System.Drawing.Point(4, 110)
        Me.Panel_Shihai.Name = "Panel_Shihai"
        Me.Panel_Shihai.Size = New System.Drawing.Size(200, 104)
        Me.Panel_Shihai.TabIndex = 1
        '
        'Cbo_Seiryoku1
        '
        Me.Cbo_Seiryoku1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_Seiryoku1.FormattingEnabled = True
        Me.Cbo_Seiryoku1.Location = New System.Drawing.Point(4, 4)
        Me.Cbo_Seiryoku1.Name = "Cbo_Seiryoku1"
        Me.Cbo_Seiryoku1.Size = New System.Drawing.Size(108, 20)
        Me.Cbo_Seiryoku1.TabIndex = 0
        '
        'Num_Senyuu1
        '
        Me.Num_Senyuu1.Location = New System.Drawing.Point(116, 4)
        Me.Num_Senyuu1.Maximum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.Num_Senyuu1.Name = "Num_Senyuu1"
        Me.Num_Senyuu1.Size = New System.Drawing.Size(48, 21)
        Me.Num_Senyuu1.TabIndex = 1
        Me.Num_Senyuu1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Cbo_Seiryoku2
        '
        Me.Cbo_Seiryoku2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_Seiryoku2.FormattingEnabled = True
        Me.Cbo_Seiryoku2.Location = New System.Drawing.Point(4, 28)
        Me.Cbo_Seiryoku2.Name = "Cbo_Seiryoku2"
        Me.Cbo_Seiryoku2.Size = New System.Drawing.Size(108, 20)
        Me.Cbo_Seiryoku2.TabIndex = 2
        '
        'Num_Senyuu2
        '
        Me.Num_Senyuu2.Location = New System.Drawing.Point(116, 28)
        Me.Num_Senyuu2.Maximum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.Num_Senyuu2.Name = "Num_Senyuu2"
        Me.Num_Senyuu2.Size = New System.Drawing.Size(48, 21)
        Me.Num_Senyuu2.TabIndex = 3
        Me.Num_Senyuu2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Cbo_Seiryoku3
        '
        Me.Cbo_Seiryoku3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_Seiryoku3.FormattingEnabled = True
        Me.Cbo_Seiryoku3.Location = New System.Drawing.Point(4, 52)
        Me.Cbo_Seiryoku3.Name = "Cbo_Seiryoku3"
        Me.Cbo_Seiryoku3.Size = New System.Drawing.Size(108, 20)
        Me.Cbo_Seiryoku3.TabIndex = 4
        '
        'Num_Senyuu3
        '
        Me.Num_Senyuu3.Location = New System.Drawing.Point(116, 52)
        Me.Num_Senyuu3.Maximum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.Num_Senyuu3.Name = "Num_Senyuu3"
        Me.Num_Senyuu3.Size = New System.Drawing.Size(48, 21)
        Me.Num_Senyuu3.TabIndex = 5
        Me.Num_Senyuu3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lab_Yogaku
        '
        Me.Lab_Yogaku.AutoSize = True
        Me.Lab_Yogaku.Location = New System.Drawing.Point(4, 80)
        Me.Lab_Yogaku.Name = "Lab_Yogaku"
        Me.Lab_Yogaku.Size = New System.Drawing.Size(29, 12)
        Me.Lab_Yogaku.TabIndex = 6
        Me.Lab_Yogaku.Text = "余额"
        '
        'Panel_Tokusan
        '
        Me.Panel_Tokusan.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_Tokusan.Controls.Add(Me.Lab_Tokusan)
        Me.Panel_Tokusan.Controls.Add(Me.Lab_Shussan)
        Me.Panel_Tokusan.Controls.Add(Me.Lab_Joujou)
        Me.Panel_Tokusan.Controls.Add(Me.Lab_Kakaku)
        Me.Panel_Tokusan.Controls.Add(Me.Lab_Houdo)
        Me.Panel_Tokusan.Controls.Add(Me.Cbo_Tokusan1)
        Me.Panel_Tokusan.Controls.Add(Me.Chk_Shussan1)
        Me.Panel_Tokusan.Controls.Add(Me.Num_Joujou1)
        Me.Panel_Tokusan.Controls.Add(Me.Num_Kakaku1)
        Me.Panel_Tokusan.Controls.Add(Me.Num_Houdo1)
        Me.Panel_Tokusan.Controls.Add(Me.Cbo_Tokusan2)
        Me.Panel_Tokusan.Controls.Add(Me.Chk_Shussan2)
        Me.Panel_Tokusan.Controls.Add(Me.Num_Joujou2)
        Me.Panel_Tokusan.Controls.Add(Me.Num_Kakaku2)
        Me.Panel_Tokusan.Controls.Add(Me.Num_Houdo2)
        Me.Panel_Tokusan.Controls.Add(Me.Cbo_Tokusan3)
        Me.Panel_Tokusan.Controls.Add(Me.Chk_Shussan3)
        Me.Panel_Tokusan.Controls.Add(Me.Num_Joujou3)
        Me.Panel_Tokusan.Controls.Add(Me.Num_Kakaku3)
        Me.Panel_Tokusan.Controls.Add(Me.Num_Houdo3)
        Me.Panel_Tokusan.Controls.Add(Me.Cbo_Tokusan4)
        Me.Panel_Tokusan.Controls.Add(Me.Chk_Shussan4)
        Me.Panel_Tokusan.Controls.Add(Me.Num_Joujou4)
        Me.Panel_Tokusan.Controls.Add(Me.Num_Kakaku4)
        Me.Panel_Tokusan.Controls.Add(Me.Num_Houdo4)
        Me.Panel_Tokusan.Controls.Add(Me.Cbo_Tokusan5)
        Me.Panel_Tokusan.Controls.Add(Me.Chk_Shussan5)
        Me.Panel_Tokusan.Controls.Add(Me.Num_Joujou5)
        Me.Panel_Tokusan.Controls.Add(Me.Num_Kakaku5)
        Me.Panel_Tokusan.Controls.Add(Me.Num_Houdo5)
        Me.Panel_Tokusan.Location = New System.Drawing.Point(208, 4)
        Me.Panel_Tokusan.Name = "Panel_Tokusan"
        Me.Panel_Tokusan.Size = New System.Drawing.Size(300, 144)
        Me.Panel_Tokusan.TabIndex = 2
        '
        'Lab_Tokusan
        '
        Me.Lab_Tokusan.AutoSize = True
        Me.Lab_Tokusan.Location = New System.Drawing.Point(4, 4)
        Me.Lab_Tokusan.Name = "Lab_Tokusan"
        Me.Lab_Tokusan.Size = New System.Drawing.Size(29, 12)
        Me.Lab_Tokusan.TabIndex = 0
        Me.Lab_Tokusan.Text = "特产"
        '
        'Lab_Shussan
        '
        Me.Lab_Shussan.AutoSize = True
        Me.Lab_Shussan.Location = New System.Drawing.Point(96, 4)
        Me.Lab_Shussan.Name = "Lab_Shussan"
        Me.Lab_Shussan.Size = New System.Drawing.Size(29, 12)
        Me.Lab_Shussan.TabIndex = 1
        Me.Lab_Shussan.Text = "出产"
        '
        'Lab_Joujou
        '
        Me.Lab_Joujou.AutoSize = True
        Me.Lab_Joujou.Location = New System.Drawing.Point(130, 4)
        Me.Lab_Joujou.Name = "Lab_Joujou"
        Me.Lab_Joujou.Size = New System.Drawing.Size(53, 12)
        Me.Lab_Joujou.TabIndex = 2
        Me.Lab_Joujou.Text = "上市难度"
        '
        'Lab_Kakaku
        '
        Me.Lab_Kakaku.AutoSize = True
        Me.Lab_Kakaku.Location = New System.Drawing.Point(190, 4)
        Me.Lab_Kakaku.Name = "Lab_Kakaku"
        Me.Lab_Kakaku.Size = New System.Drawing.Size(53, 12)
        Me.Lab_Kakaku.TabIndex = 3
        Me.Lab_Kakaku.Text = "基础价格"
        '
        'Lab_Houdo
        '
        Me.Lab_Houdo.AutoSize = True
        Me.Lab_Houdo.Location = New System.Drawing.Point(250, 4)
        Me.Lab_Houdo.Name = "Lab_Houdo"
        Me.Lab_Houdo.Size = New System.Drawing.Size(29, 12)
        Me.Lab_Houdo.TabIndex = 4
        Me.Lab_Houdo.Text = "丰度"
        '
        'Cbo_Tokusan1
        '
        Me.Cbo_Tokusan1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_Tokusan1.FormattingEnabled = True
        Me.Cbo_Tokusan1.Location = New System.Drawing.Point(4, 20)
        Me.Cbo_Tokusan1.Name = "Cbo_Tokusan1"
        Me.Cbo_Tokusan1.Size = New System.Drawing.Size(88, 20)
        Me.Cbo_Tokusan1.TabIndex = 5
        '
        'Chk_Shussan1
        '
        Me.Chk_Shussan1.AutoSize = True
        Me.Chk_Shussan1.Location = New System.Drawing.Point(100, 23)
        Me.Chk_Shussan1.Name = "Chk_Shussan1"
        Me.Chk_Shussan1.Size = New System.Drawing.Size(16, 16)
        Me.Chk_Shussan1.TabIndex = 6
        Me.Chk_Shussan1.UseVisualStyleBackColor = True
        '
        'Num_Joujou1
        '
        Me.Num_Joujou1.Location = New System.Drawing.Point(130, 20)
        Me.Num_Joujou1.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.Num_Joujou1.Name = "Num_Joujou1"
        Me.Num_Joujou1.Size = New System.Drawing.Size(56, 21)
        Me.Num_Joujou1.TabIndex = 7
        Me.Num_Joujou1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Num_Kakaku1
        '
        Me.Num_Kakaku1.Location = New System.Drawing.Point(190, 20)
        Me.Num_Kakaku1.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.Num_Kakaku1.Name = "Num_Kakaku1"
        Me.Num_Kakaku1.Size = New System.Drawing.Size(56, 21)
        Me.Num_Kakaku1.TabIndex = 8
        Me.Num_Kakaku1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Num_Houdo1
        '
        Me.Num_Houdo1.Location = New System.Drawing.Point(250, 20)
        Me.Num_Houdo1.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.Num_Houdo1.Name = "Num_Houdo1"
        Me.Num_Houdo1.Size = New System.Drawing.Size(44, 21)
        Me.Num_Houdo1.TabIndex = 9
        Me.Num_Houdo1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Cbo_Tokusan2
        '
        Me.Cbo_Tokusan2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_Tokusan2.FormattingEnabled = True
        Me.Cbo_Tokusan2.Location = New System.Drawing.Point(4, 44)
        Me.Cbo_Tokusan2.Name = "Cbo_Tokusan2"
        Me.Cbo_Tokusan2.Size = New System.Drawing.Size(88, 20)
        Me.Cbo_Tokusan2.TabIndex = 10
        '
        'Chk_Shussan2
        '
        Me.Chk_Shussan2.AutoSize = True
        Me.Chk_Shussan2.Location = New System.Drawing.Point(100, 47)
        Me.Chk_Shussan2.Name = "Chk_Shussan2"
        Me.Chk_Shussan2.Size = New System.Drawing.Size(16, 16)
        Me.Chk_Shussan2.TabIndex = 11
        Me.Chk_Shussan2.UseVisualStyleBackColor = True
        '
        'Num_Joujou2
        '
        Me.Num_Joujou2.Location = New System.Drawing.Point(130, 44)
        Me.Num_Joujou2.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.Num_Joujou2.Name = "Num_Joujou2"
        Me.Num_Joujou2.Size = New System.Drawing.Size(56, 21)
        Me.Num_Joujou2.TabIndex = 12
        Me.Num_Joujou2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Num_Kakaku2
        '
        Me.Num_Kakaku2.Location = New System.Drawing.Point(190, 44)
        Me.Num_Kakaku2.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.Num_Kakaku2.Name = "Num_Kakaku2"
        Me.Num_Kakaku2.Size = New System.Drawing.Size(56, 21)
        Me.Num_Kakaku2.TabIndex = 13
        Me.Num_Kakaku2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Num_Houdo2
        '
        Me.Num_Houdo2.Location = New System.Drawing.Point(250, 44)
        Me.Num_Houdo2.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.Num_Houdo2.Name = "Num_Houdo2"
        Me.Num_Houdo2.Size = New System.Drawing.Size(44, 21)
        Me.Num_Houdo2.TabIndex = 14
        Me.Num_Houdo2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Cbo_Tokusan3
        '
        Me.Cbo_Tokusan3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_Tokusan3.FormattingEnabled = True
        Me.Cbo_Tokusan3.Location = New System.Drawing.Point(4, 68)
        Me.Cbo_Tokusan3.Name = "Cbo_Tokusan3"
        Me.Cbo_Tokusan3.Size = New System.Drawing.Size(88, 20)
        Me.Cbo_Tokusan3.TabIndex = 15
        '
        'Chk_Shussan3
        '
        Me.Chk_Shussan3.AutoSize = True
        Me.Chk_Shussan3.Location = New System.Drawing.Point(100, 71)
        Me.Chk_Shussan3.Name = "Chk_Shussan3"
        Me.Chk_Shussan3.Size = New System.Drawing.Size(16, 16)
        Me.Chk_Shussan3.TabIndex = 16
        Me.Chk_Shussan3.UseVisualStyleBackColor = True
        '
        'Num_Joujou3
        '
        Me.Num_Joujou3.Location = New System.Drawing.Point(130, 68)
        Me.Num_Joujou3.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.Num_Joujou3.Name = "Num_Joujou3"
        Me.Num_Joujou3.Size = New System.Drawing.Size(56, 21)
        Me.Num_Joujou3.TabIndex = 17
        Me.Num_Joujou3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Num_Kakaku3
        '
        Me.Num_Kakaku3.Location = New System.Drawing.Point(190, 68)
        Me.Num_Kakaku3.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.Num_Kakaku3.Name = "Num_Kakaku3"
        Me.Num_Kakaku3.Size = New System.Drawing.Size(56, 21)
        Me.Num_Kakaku3.TabIndex = 18
        Me.Num_Kakaku3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Num_Houdo3
        '
        Me.Num_Houdo3.Location = New System.Drawing.Point(250, 68)
        Me.Num_Houdo3.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.Num_Houdo3.Name = "Num_Houdo3"
        Me.Num_Houdo3.Size = New System.Drawing.Size(44, 21)
        Me.Num_Houdo3.TabIndex = 19
        Me.Num_Houdo3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Cbo_Tokusan4
        '
        Me.Cbo_Tokusan4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_Tokusan4.FormattingEnabled = True
        Me.Cbo_Tokusan4.Location = New System.Drawing.Point(4, 92)
        Me.Cbo_Tokusan4.Name = "Cbo_Tokusan4"
        Me.Cbo_Tokusan4.Size = New System.Drawing.Size(88, 20)
        Me.Cbo_Tokusan4.TabIndex = 20
        '
        'Chk_Shussan4
        '
        Me.Chk_Shussan4.AutoSize = True
        Me.Chk_Shussan4.Location = New System.Drawing.Point(100, 95)
        Me.Chk_Shussan4.Name = "Chk_Shussan4"
        Me.Chk_Shussan4.Size = New System.Drawing.Size(16, 16)
        Me.Chk_Shussan4.TabIndex = 21
        Me.Chk_Shussan4.UseVisualStyleBackColor = True
        '
        'Num_Joujou4
        '
        Me.Num_Joujou4.Location = New System.Drawing.Point(130, 92)
        Me.Num_Joujou4.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.Num_Joujou4.Name = "Num_Joujou4"
        Me.Num_Joujou4.Size = New System.Drawing.Size(56, 21)
        Me.Num_Joujou4.TabIndex = 22
        Me.Num_Joujou4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Num_Kakaku4
        '
        Me.Num_Kakaku4.Location = New System.Drawing.Point(190, 92)
        Me.Num_Kakaku4.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.Num_Kakaku4.Name = "Num_Kakaku4"
        Me.Num_Kakaku4.Size = New System.Drawing.Size(56, 21)
        Me.Num_Kakaku4.TabIndex = 23
        Me.Num_Kakaku4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Num_Houdo4
        '
        Me.Num_Houdo4.Location = New System.Drawing.Point(250, 92)
        Me.Num_Houdo4.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.Num_Houdo4.Name = "Num_Houdo4"
        Me.Num_Houdo4.Size = New System.Drawing.Size(44, 21)
        Me.Num_Houdo4.TabIndex = 24
        Me.Num_Houdo4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Cbo_Tokusan5
        '
        Me.Cbo_Tokusan5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_Tokusan5.FormattingEnabled = True
        Me.Cbo_Tokusan5.Location = New System.Drawing.Point(4, 116)
        Me.Cbo_Tokusan5.Name = "Cbo_Tokusan5"
        Me.Cbo_Tokusan5.Size = New System.Drawing.Size(88, 20)
        Me.Cbo_Tokusan5.TabIndex = 25
        '
        'Chk_Shussan5
        '
        Me.Chk_Shussan5.AutoSize = True
        Me.Chk_Shussan5.Location = New System.Drawing.Point(100, 119)
        Me.Chk_Shussan5.Name = "Chk_Shussan5"
        Me.Chk_Shussan5.Size = New System.Drawing.Size(16, 16)
        Me.Chk_Shussan5.TabIndex = 26
        Me.Chk_Shussan5.UseVisualStyleBackColor = True
        '
        'Num_Joujou5
        '
        Me.Num_Joujou5.Location = New System.Drawing.Point(130, 116)
        Me.Num_Joujou5.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.Num_Joujou5.Name = "Num_Joujou5"
        Me.Num_Joujou5.Size = New System.Drawing.Size(56, 21)
        Me.Num_Joujou5.TabIndex = 27
        Me.Num_Joujou5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Num_Kakaku5
        '
        Me.Num_Kakaku5.Location = New System.Drawing.Point(190, 116)
        Me.Num_Kakaku5.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.Num_Kakaku5.Name = "Num_Kakaku5"
        Me.Num_Kakaku5.Size = New System.Drawing.Size(56, 21)
        Me.Num_Kakaku5.TabIndex = 28
        Me.Num_Kakaku5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Num_Houdo5
        '
        Me.Num_Houdo5.Location = New System.Drawing.Point(250, 116)
        Me.Num_Houdo5.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.Num_Houdo5.Name = "Num_Houdo5"
        Me.Num_Houdo5.Size = New System.Drawing.Size(44, 21)
        Me.Num_Houdo5.TabIndex = 29
        Me.Num_Houdo5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Panel_Kenchiku
        '
        Me.Panel_Kenchiku.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_Kenchiku.Controls.Add(Me.Cbo_Shiyakusho)
        Me.Panel_Kenchiku.Controls.Add(Me.Chk_Sakaba)
        Me.Panel_Kenchiku.Controls.Add(Me.Chk_Torihikijo)
        Me.Panel_Kenchiku.Controls.Add(Me.Chk_Girudo)
        Me.Panel_Kenchiku.Controls.Add(Me.Chk_Ryokan)
        Me.Panel_Kenchiku.Controls.Add(Me.Chk_Hiroba)
        Me.Panel_Kenchiku.Controls.Add(Me.Chk_Zousenjo)
        Me.Panel_Kenchiku.Controls.Add(Me.Cbo_Iseki)
        Me.Panel_Kenchiku.Controls.Add(Me.Cbo_Isekishurui)
        Me.Panel_Kenchiku.Location = New System.Drawing.Point(208, 152)
        Me.Panel_Kenchiku.Name = "Panel_Kenchiku"
        Me.Panel_Kenchiku.Size = New System.Drawing.Size(300, 78)
        Me.Panel_Kenchiku.TabIndex = 3
        '
        'Cbo_Shiyakusho
        '
        Me.Cbo_Shiyakusho.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_Shiyakusho.FormattingEnabled = True
        Me.Cbo_Shiyakusho.Location = New System.Drawing.Point(4, 4)
        Me.Cbo_Shiyakusho.Name = "Cbo_Shiyakusho"
        Me.Cbo_Shiyakusho.Size = New System.Drawing.Size(60, 20)
        Me.Cbo_Shiyakusho.TabIndex = 0
        '
        'Chk_Sakaba
        '
        Me.Chk_Sakaba.AutoSize = True
        Me.Chk_Sakaba.Location = New System.Drawing.Point(70, 6)
        Me.Chk_Sakaba.Name = "Chk_Sakaba"
        Me.Chk_Sakaba.Size = New System.Drawing.Size(48, 16)
        Me.Chk_Sakaba.TabIndex = 1
        Me.Chk_Sakaba.Text = "酒馆"
        Me.Chk_Sakaba.UseVisualStyleBackColor = True
        '
        'Chk_Torihikijo
        '
        Me.Chk_Torihikijo.AutoSize = True
        Me.Chk_Torihikijo.Location = New System.Drawing.Point(124, 6)
        Me.Chk_Torihikijo.Name = "Chk_Torihikijo"
        Me.Chk_Torihikijo.Size = New System.Drawing.Size(60, 16)
        Me.Chk_Torihikijo.TabIndex = 2
        Me.Chk_Torihikijo.Text = "交易所"
        Me.Chk_Torihikijo.UseVisualStyleBackColor = True
        '
        'Chk_Girudo
        '
        Me.Chk_Girudo.AutoSize = True
        Me.Chk_Girudo.Location = New System.Drawing.Point(190, 6)
        Me.Chk_Girudo.Name = "Chk_Girudo"
        Me.Chk_Girudo.Size = New System.Drawing.Size(72, 16)
        Me.Chk_Girudo.TabIndex = 3
        Me.Chk_Girudo.Text = "同业公会"
        Me.Chk_Girudo.UseVisualStyleBackColor = True
        '
        'Chk_Ryokan
        '
        Me.Chk_Ryokan.AutoSize = True
        Me.Chk_Ryokan.Location = New System.Drawing.Point(4, 30)
        Me.Chk_Ryokan.Name = "Chk_Ryokan"
        Me.Chk_Ryokan.Size = New System.Drawing.Size(48, 16)
        Me.Chk_Ryokan.TabIndex = 4
        Me.Chk_Ryokan.Text = "旅馆"
        Me.Chk_Ryokan.UseVisualStyleBackColor = True
        '
        'Chk_Hiroba
        '
        Me.Chk_Hiroba.AutoSize = True
        Me.Chk_Hiroba.Location = New System.Drawing.Point(70, 30)
        Me.Chk_Hiroba.Name = "Chk_Hiroba"
        Me.Chk_Hiroba.Size = New System.Drawing.Size(48, 16)
        Me.Chk_Hiroba.TabIndex = 5
        Me.Chk_Hiroba.Text = "广场"
        Me.Chk_Hiroba.UseVisualStyleBackColor = True
        '
        'Chk_Zousenjo
        '
        Me.Chk_Zousenjo.AutoSize = True
        Me.Chk_Zousenjo.Location = New System.Drawing.Point(124, 30)
        Me.Chk_Zousenjo.Name = "Chk_Zousenjo"
        Me.Chk_Zousenjo.Size = New System.Drawing.Size(60, 16)
        Me.Chk_Zousenjo.TabIndex = 6
        Me.Chk_Zousenjo.Text = "造船厂"
        Me.Chk_Zousenjo.UseVisualStyleBackColor = True
        '
        'Cbo_Iseki
        '
        Me.Cbo_Iseki.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_Iseki.FormattingEnabled = True
        Me.Cbo_Iseki.Location = New System.Drawing.Point(4, 52)
        Me.Cbo_Iseki.Name = "Cbo_Iseki"
        Me.Cbo_Iseki.Size = New System.Drawing.Size(120, 20)
        Me.Cbo_Iseki.TabIndex = 7
        '
        'Cbo_Isekishurui
        '
        Me.Cbo_Isekishurui.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_Isekishurui.FormattingEnabled = True
        Me.Cbo_Isekishurui.Location = New System.Drawing.Point(130, 52)
        Me.Cbo_Isekishurui.Name = "Cbo_Isekishurui"
        Me.Cbo_Isekishurui.Size = New System.Drawing.Size(60, 20)
        Me.Cbo_Isekishurui.TabIndex = 8
        '
        'Panel_Zahyou
        '
        Me.Panel_Zahyou.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_Zahyou.Controls.Add(Me.Txt_Ido)
        Me.Panel_Zahyou.Controls.Add(Me.Txt_Keido)
        Me.Panel_Zahyou.Controls.Add(Me.Lab_Houi)
        Me.Panel_Zahyou.Controls.Add(Me.Panel_Houi)
        Me.Panel_Zahyou.Location = New System.Drawing.Point(4, 218)
        Me.Panel_Zahyou.Name = "Panel_Zahyou"
        Me.Panel_Zahyou.Size = New System.Drawing.Size(200, 84)
        Me.Panel_Zahyou.TabIndex = 4
        '
        'Txt_Ido
        '
        Me.Txt_Ido.Location = New System.Drawing.Point(4, 4)
        Me.Txt_Ido.Name = "Txt_Ido"
        Me.Txt_Ido.ReadOnly = True
        Me.Txt_Ido.Size = New System.Drawing.Size(82, 21)
        Me.Txt_Ido.TabIndex = 0
        '
        'Txt_Keido
        '
        Me.Txt_Keido.Location = New System.Drawing.Point(4, 28)
        Me.Txt_Keido.Name = "Txt_Keido"
        Me.Txt_Keido.ReadOnly = True
        Me.Txt_Keido.Size = New System.Drawing.Size(82, 21)
        Me.Txt_Keido.TabIndex = 1
        '
        'Lab_Houi
        '
        Me.Lab_Houi.AutoSize = True
        Me.Lab_Houi.Location = New System.Drawing.Point(4, 56)
        Me.Lab_Houi.Name = "Lab_Houi"
        Me.Lab_Houi.Size = New System.Drawing.Size(0, 12)
        Me.Lab_Houi.TabIndex = 2
        '
        'Panel_Houi
        '
        Me.Panel_Houi.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_Houi.Controls.Add(Me.Item)
        Me.Panel_Houi.Location = New System.Drawing.Point(112, 2)
        Me.Panel_Houi.Name = "Panel_Houi"
        Me.Panel_Houi.Size = New System.Drawing.Size(76, 76)
        Me.Panel_Houi.TabIndex = 3
        '
        'Item
        '
        Me.Item.Image = My.Resources.Resources.Item_Spot
        Me.Item.Location = New System.Drawing.Point(7, 7)
        Me.Item.Name = "Item"
        Me.Item.Size = New System.Drawing.Size(16, 16)
        Me.Item.TabIndex = 0
        Me.Item.TabStop = False
        '
        'Panel_Func
        '
        Me.Panel_Func.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_Func.Controls.Add(Me.Func_Undo)
        Me.Panel_Func.Controls.Add(Me.Func_Apply)
        Me.Panel_Func.Location = New System.Drawing.Point(208, 234)
        Me.Panel_Func.Name = "Panel_Func"
        Me.Panel_Func.Size = New System.Drawing.Size(55, 30)
        Me.Panel_Func.TabIndex = 5
        '
        'Func_Undo
        '
        Me.Func_Undo.Image = My.Resources.Resources.Func_Undo
        Me.Func_Undo.Location = New System.Drawing.Point(2, 2)
        Me.Func_Undo.Name = "Func_Undo"
        Me.Func_Undo.Size = New System.Drawing.Size(24, 24)
        Me.Func_Undo.TabIndex = 0
        Me.Func_Undo.UseVisualStyleBackColor = True
        '
        'Func_Apply
        '
        Me.Func_Apply.Image = My.Resources.Resources.Func_Apply
        Me.Func_Apply.Location = New System.Drawing.Point(27, 2)
        Me.Func_Apply.Name = "Func_Apply"
        Me.Func_Apply.Size = New System.Drawing.Size(24, 24)
        Me.Func_Apply.TabIndex = 1
        Me.Func_Apply.UseVisualStyleBackColor = True
        '
        'fMachi
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(512, 306)
        Me.Controls.Add(Me.Panel_Gaikyou)
        Me.Controls.Add(Me.Panel_Shihai)
        Me.Controls.Add(Me.Panel_Tokusan)
        Me.Controls.Add(Me.Panel_Kenchiku)
        Me.Controls.Add(Me.Panel_Zahyou)
        Me.Controls.Add(Me.Panel_Func)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = My.Resources.Resources.Icon
        Me.MaximizeBox = False
        Me.Name = "fMachi"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "港口"
        Me.Panel_Gaikyou.ResumeLayout(False)
        Me.Panel_Gaikyou.PerformLayout()
        CType(Me.Num_Hatten, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Num_Busou, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_Shihai.ResumeLayout(False)
        Me.Panel_Shihai.PerformLayout()
        CType(Me.Num_Senyuu1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Num_Senyuu2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Num_Senyuu3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_Tokusan.ResumeLayout(False)
        Me.Panel_Tokusan.PerformLayout()
        CType(Me.Num_Joujou1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Num_Kakaku1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Num_Houdo1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Num_Joujou2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Num_Kakaku2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Num_Houdo2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Num_Joujou3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Num_Kakaku3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Num_Houdo3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Num_Joujou4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Num_Kakaku4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Num_Houdo4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Num_Joujou5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Num_Kakaku5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Num_Houdo5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_Kenchiku.ResumeLayout(False)
        Me.Panel_Kenchiku.PerformLayout()
        Me.Panel_Zahyou.ResumeLayout(False)
        Me.Panel_Zahyou.PerformLayout()
        Me.Panel_Houi.ResumeLayout(False)
        Me.Panel_Houi.PerformLayout()
        CType(Me.Item, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_Func.ResumeLayout(False)
        Me.Panel_Func.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel_Gaikyou As System.Windows.Forms.Panel
    Friend WithEvents Cbo_Machi As System.Windows.Forms.ComboBox
    Friend WithEvents Dom_Shurui As System.Windows.Forms.DomainUpDown
    Friend WithEvents Cbo_Bunkaken As System.Windows.Forms.ComboBox
    Friend WithEvents Chk_Kaihou As System.Windows.Forms.CheckBox
    Friend WithEvents Lab_Hatten As System.Windows.Forms.Label
    Friend WithEvents Num_Hatten As System.Windows.Forms.NumericUpDown
    Friend WithEvents Lab_Busou As System.Windows.Forms.Label
    Friend WithEvents Num_Busou As System.Windows.Forms.NumericUpDown
    Friend WithEvents Panel_Shihai As System.Windows.Forms.Panel
    Friend WithEvents Cbo_Seiryoku1 As System.Windows.Forms.ComboBox
    Friend WithEvents Num_Senyuu1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Cbo_Seiryoku2 As System.Windows.Forms.ComboBox
    Friend WithEvents Num_Senyuu2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Cbo_Seiryoku3 As System.Windows.Forms.ComboBox
    Friend WithEvents Num_Senyuu3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Lab_Yogaku As System.Windows.Forms.Label
    Friend WithEvents Panel_Tokusan As System.Windows.Forms.Panel
    Friend WithEvents Lab_Tokusan As System.Windows.Forms.Label
    Friend WithEvents Lab_Shussan As System.Windows.Forms.Label
    Friend WithEvents Lab_Joujou As System.Windows.Forms.Label
    Friend WithEvents Lab_Kakaku As System.Windows.Forms.Label
    Friend WithEvents Lab_Houdo As System.Windows.Forms.Label
    Friend WithEvents Cbo_Tokusan1 As System.Windows.Forms.ComboBox
    Friend WithEvents Chk_Shussan1 As System.Windows.Forms.CheckBox
    Friend WithEvents Num_Joujou1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Num_Kakaku1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Num_Houdo1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Cbo_Tokusan2 As System.Windows.Forms.ComboBox
    Friend WithEvents Chk_Shussan2 As System.Windows.Forms.CheckBox
    Friend WithEvents Num_Joujou2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Num_Kakaku2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Num_Houdo2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Cbo_Tokusan3 As System.Windows.Forms.ComboBox
    Friend WithEvents Chk_Shussan3 As System.Windows.Forms.CheckBox
    Friend WithEvents Num_Joujou3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Num_Kakaku3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Num_Houdo3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Cbo_Tokusan4 As System.Windows.Forms.ComboBox
    Friend WithEvents Chk_Shussan4 As System.Windows.Forms.CheckBox
    Friend WithEvents Num_Joujou4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Num_Kakaku4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Num_Houdo4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Cbo_Tokusan5 As System.Windows.Forms.ComboBox
    Friend WithEvents Chk_Shussan5 As System.Windows.Forms.CheckBox
    Friend WithEvents Num_Joujou5 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Num_Kakaku5 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Num_Houdo5 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Panel_Kenchiku As System.Windows.Forms.Panel
    Friend WithEvents Cbo_Shiyakusho As System.Windows.Forms.ComboBox
    Friend WithEvents Chk_Sakaba As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_Torihikijo As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_Girudo As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_Ryokan As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_Hiroba As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_Zousenjo As System.Windows.Forms.CheckBox
    Friend WithEvents Cbo_Iseki As System.Windows.Forms.ComboBox
    Friend WithEvents Cbo_Isekishurui As System.Windows.Forms.ComboBox
    Friend WithEvents Panel_Zahyou As System.Windows.Forms.Panel
    Friend WithEvents Txt_Ido As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Keido As System.Windows.Forms.TextBox
    Friend WithEvents Lab_Houi As System.Windows.Forms.Label
    Friend WithEvents Panel_Houi As System.Windows.Forms.Panel
    Friend WithEvents Item As System.Windows.Forms.PictureBox
    Friend WithEvents Panel_Func As System.Windows.Forms.Panel
    Friend WithEvents Func_Undo As System.Windows.Forms.Button
    Friend WithEvents Func_Apply As System.Windows.Forms.Button
End Class
