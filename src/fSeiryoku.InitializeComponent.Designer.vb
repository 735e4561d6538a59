Partial Class fSeiryoku
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Panel_Gaikyou = New System.Windows.Forms.Panel
        Me.Lab_Honkyochi = New System.Windows.Forms.Label
        Me.Cbo_Honkyochi = New System.Windows.Forms.ComboBox
        Me.Cbo_Sousui = New System.Windows.Forms.ComboBox
        Me.Cbo_Seiryoku = New System.Windows.Forms.ComboBox
        Me.Pic_Sousui = New System.Windows.Forms.PictureBox
        Me.Panel_Hani = New System.Windows.Forms.Panel
        Me.Cbo_Oyaseiryoku = New System.Windows.Forms.ComboBox
        Me.Lab_Oyaseiryoku = New System.Windows.Forms.Label
        Me.Num_Machi = New System.Windows.Forms.NumericUpDown
        Me.Lab_Machi = New System.Windows.Forms.Label
        Me.Num_Kantai = New System.Windows.Forms.NumericUpDown
        Me.Lab_Kantai = New System.Windows.Forms.Label
        Me.Num_Koukaishi = New System.Windows.Forms.NumericUpDown
        Me.Lab_Koukaishi = New System.Windows.Forms.Label
        Me.Num_Kinka = New System.Windows.Forms.NumericUpDown
        Me.Lab_Kinka = New System.Windows.Forms.Label
        Me.Panel_Seiryokuchi = New System.Windows.Forms.Panel
        Me.Num_Shintairiku = New System.Windows.Forms.NumericUpDown
        Me.Lab_Shintairiku = New System.Windows.Forms.Label
        Me.Num_Touajia = New System.Windows.Forms.NumericUpDown
        Me.Lab_Touajia = New System.Windows.Forms.Label
        Me.Num_Tounanajia = New System.Windows.Forms.NumericUpDown
        Me.Lab_Tounanajia = New System.Windows.Forms.Label
        Me.Num_Indoyou = New System.Windows.Forms.NumericUpDown
        Me.Lab_Indoyou = New System.Windows.Forms.Label
        Me.Num_Afurika = New System.Windows.Forms.NumericUpDown
        Me.Lab_Afurika = New System.Windows.Forms.Label
        Me.Num_Chichuukai = New System.Windows.Forms.NumericUpDown
        Me.Lab_Chichuukai = New System.Windows.Forms.Label
        Me.Num_Hokkai = New System.Windows.Forms.NumericUpDown
        Me.Lab_Hokkai = New System.Windows.Forms.Label
        Me.Num_Seiryokuchi = New System.Windows.Forms.NumericUpDown
        Me.Label_Seiryokuchi = New System.Windows.Forms.Label
        Me.Panel_Gaikou = New System.Windows.Forms.Panel
        Me.Num_Yuukou24 = New System.Windows.Forms.NumericUpDown
        Me.Cbo_Kankei24 = New System.Windows.Forms.ComboBox
        Me.Lab_Seiryoku24 = New System.Windows.Forms.Label
        Me.Num_Yuukou23 = New System.Windows.Forms.NumericUpDown
        Me.Cbo_Kankei23 = New System.Windows.Forms.ComboBox
        Me.Lab_Seiryoku23 = New System.Windows.Forms.Label
        Me.Num_Yuukou22 = New System.Windows.Forms.NumericUpDown
        Me.Cbo_Kankei22 = New System.Windows.Forms.ComboBox
        Me.Lab_Seiryoku22 = New System.Windows.Forms.Label
        Me.Num_Yuukou21 = New System.Windows.Forms.NumericUpDown
        Me.Cbo_Kankei21 = New System.Windows.Forms.ComboBox
        Me.Lab_Seiryoku21 = New System.Windows.Forms.Label
        Me.Num_Yuukou20 = New System.Windows.Forms.NumericUpDown
        Me.Cbo_Kankei20 = New System.Windows.Forms.ComboBox
        Me.Lab_Seiryoku20 = New System.Windows.Forms.Label
        Me.Num_Yuukou19 = New System.Windows.Forms.NumericUpDown
        Me.Cbo_Kankei19 = New System.Windows.Forms.ComboBox
        Me.Lab_Seiryoku19 = New System.Windows.Forms.Label
        Me.Num_Yuukou18 = New System.Windows.Forms.NumericUpDown
        Me.Cbo_Kankei18 = New System.Windows.Forms.ComboBox
        Me.Lab_Seiryoku18 = New System.Windows.Forms.Label
        Me.Num_Yuukou17 = New System.Windows.Forms.NumericUpDown
        Me.Cbo_Kankei17 = New System.Windows.Forms.ComboBox
        Me.Lab_Seiryoku17 = New System.Windows.Forms.Label
        Me.Num_Yuukou16 = New System.Windows.Forms.NumericUpDown
        Me.Cbo_Kankei16 = New System.Windows.Forms.ComboBox
        Me.Lab_Seiryoku16 = New System.Windows.Forms.Label
        Me.Num_Yuukou15 = New System.Windows.Forms.NumericUpDown
        Me.Cbo_Kankei15 = New System.Windows.Forms.ComboBox
        Me.Lab_Seiryoku15 = New System.Windows.Forms.Label
        Me.Num_Yuukou14 = New System.Windows.Forms.NumericUpDown
        Me.Cbo_Kankei14 = New System.Windows.Forms.ComboBox
        Me.Lab_Seiryoku14 = New System.Windows.Forms.Label
        Me.Num_Yuukou13 = New System.Windows.Forms.NumericUpDown
        Me.Cbo_Kankei13 = New System.Windows.Forms.ComboBox
        Me.Lab_Seiryoku13 = New System.Windows.Forms.Label
        Me.Num_Yuukou12 = New System.Windows.Forms.NumericUpDown
        Me.Cbo_Kankei12 = New System.Windows.Forms.ComboBox
        Me.Lab_Seiryoku12 = New System.Windows.Forms.Label
        Me.Num_Yuukou11 = New System.Windows.Forms.NumericUpDown
        Me.Cbo_Kankei11 = New System.Windows.Forms.ComboBox
        Me.Lab_Seiryoku11 = New System.Windows.Forms.Label
        Me.Num_Yuukou10 = New System.Windows.Forms.NumericUpDown
        Me.Cbo_Kankei10 = New System.Windows.Forms.ComboBox
        Me.Lab_Seiryoku10 = New System.Windows.Forms.Label
        Me.Num_Yuukou9 = New System.Windows.Forms.NumericUpDown
        Me.Cbo_Kankei9 = New System.Windows.Forms.ComboBox
        Me.Lab_Seiryoku9 = New System.Windows.Forms.Label
        Me.Num_Yuukou8 = New System.Windows.Forms.NumericUpDown
        Me.Cbo_Kankei8 = New System.Windows.Forms.ComboBox
        Me.Lab_Seiryoku8 = New System.Windows.Forms.Label
        Me.Num_Yuukou7 = New System.Windows.Forms.NumericUpDown
        Me.Cbo_Kankei7 = New System.Windows.Forms.ComboBox
        Me.Lab_Seiryoku7 = New System.Windows.Forms.Label
        Me.Num_Yuukou6 = New System.Windows.Forms.NumericUpDown
        Me.Cbo_Kankei6 = New System.Windows.Forms.ComboBox
        Me.Lab_Seiryoku6 = New System.Windows.Forms.Label
        Me.Num_Yuukou5 = New System.Windows.Forms.NumericUpDown
        Me.Cbo_Kankei5 = New System.Windows.Forms.ComboBox
        Me.Lab_Seiryoku5 = New System.Windows.Forms.Label
        Me.Num_Yuukou4 = New System.Windows.Forms.NumericUpDown
        Me.Cbo_Kankei4 = New System.Windows.Forms.ComboBox
        Me.Lab_Seiryoku4 = New System.Windows.Forms.Label
        Me.Num_Yuukou3 = New System.Windows.Forms.NumericUpDown
        Me.Cbo_Kankei3 = New System.Windows.Forms.ComboBox
        Me.Lab_Seiryoku3 = New System.Windows.Forms.Label
        Me.Num_Yuukou2 = New System.Windows.Forms.NumericUpDown
        Me.Cbo_Kankei2 = New System.Windows.Forms.ComboBox
        Me.Lab_Seiryoku2 = New System.Windows.Forms.Label
        Me.Num_Yuukou1 = New System.Windows.Forms.NumericUpDown
        Me.Cbo_Kankei1 = New System.Windows.Forms.ComboBox
        Me.Lab_Seiryoku1 = New System.Windows.Forms.Label
        Me.Num_Yuukou0 = New System.Windows.Forms.NumericUpDown
        Me.Cbo_Kankei0 = New System.Windows.Forms.ComboBox
        Me.Lab_Seiryoku0 = New System.Windows.Forms.Label
        Me.Panel_Container = New System.Windows.Forms.Panel
        Me.Panel_Func = New System.Windows.Forms.Panel
        Me.Func_Apply = New System.Windows.Forms.Button
        Me.Func_Undo = New System.Windows.Forms.Button
        Me.Func_Max = New System.Windows.Forms.Button
        Me.Func_Min = New System.Windows.Forms.Button
        Me.Panel_Gaikyou.SuspendLayout()
        CType(Me.Pic_Sousui, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_Hani.SuspendLayout()
        CType(Me.Num_Machi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Num_Kantai, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Num_Koukaishi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Num_Kinka, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_Seiryokuchi.SuspendLayout()
        CType(Me.Num_Shintairiku, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Num_Touajia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Num_Tounanajia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Num_Indoyou, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Num_Afurika, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Num_Chichuukai, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Num_Hokkai, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Num_Seiryokuchi, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_Gaikou.SuspendLayout()
        CType(Me.Num_Yuukou24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Num_Yuukou23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Num_Yuukou22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Num_Yuukou21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Num_Yuukou20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Num_Yuukou19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Num_Yuukou18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Num_Yuukou17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Num_Yuukou16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Num_Yuukou15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Num_Yuukou14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Num_Yuukou13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Num_Yuukou12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Num_Yuukou11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Num_Yuukou10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Num_Yuukou9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Num_Yuukou8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Num_Yuukou7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Num_Yuukou6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Num_Yuukou5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Num_Yuukou4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Num_Yuukou3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Num_Yuukou2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Num_Yuukou1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Num_Yuukou0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_Container.SuspendLayout()
        Me.Panel_Func.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel_Gaikyou
        '
        Me.Panel_Gaikyou.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_Gaikyou.Controls.Add(Me.Lab_Honkyochi)
        Me.Panel_Gaikyou.Controls.Add(Me.Cbo_Honkyochi)
        Me.Panel_Gaikyou.Controls.Add(Me.Cbo_Sousui)
        Me.Panel_Gaikyou.Controls.Add(Me.Cbo_Seiryoku)
        Me.Panel_Gaikyou.Controls.Add(Me.Pic_Sousui)
        Me.Panel_Gaikyou.Location = New System.Drawing.Point(4, 4)
        Me.Panel_Gaikyou.Name = "Panel_Gaikyou"
        Me.Panel_Gaikyou.Size = New System.Drawing.Size(240, 78)
        Me.Panel_Gaikyou.TabIndex = 0
        '
        'Lab_Honkyochi
        '
        Me.Lab_Honkyochi.AutoSize = True
        Me.Lab_Honkyochi.Location = New System.Drawing.Point(108, 56)
        Me.Lab_Honkyochi.Name = "Lab_Honkyochi"
        Me.Lab_Honkyochi.Size = New System.Drawing.Size(41, 12)
        Me.Lab_Honkyochi.TabIndex = 3
        Me.Lab_Honkyochi.Text = "根据地"
        '
        'Cbo_Honkyochi
        '
        Me.Cbo_Honkyochi.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_Honkyochi.FormattingEnabled = True
        Me.Cbo_Honkyochi.Location = New System.Drawing.Point(150, 52)
        Me.Cbo_Honkyochi.Name = "Cbo_Honkyochi"
        Me.Cbo_Honkyochi.Size = New System.Drawing.Size(84, 20)
        Me.Cbo_Honkyochi.TabIndex = 4
        '
        'Cbo_Sousui
        '
        Me.Cbo_Sousui.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_Sousui.FormattingEnabled = True
        Me.Cbo_Sousui.Location = New System.Drawing.Point(66, 28)
        Me.Cbo_Sousui.Name = "Cbo_Sousui"
        Me.Cbo_Sousui.Size = New System.Drawing.Size(168, 20)
        Me.Cbo_Sousui.TabIndex = 2
        '
        'Cbo_Seiryoku
        '
        Me.Cbo_Seiryoku.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_Seiryoku.Enabled = False
        Me.Cbo_Seiryoku.FormattingEnabled = True
        Me.Cbo_Seiryoku.Location = New System.Drawing.Point(66, 4)
        Me.Cbo_Seiryoku.Name = "Cbo_Seiryoku"
        Me.Cbo_Seiryoku.Size = New System.Drawing.Size(168, 20)
        Me.Cbo_Seiryoku.TabIndex = 1
        '
        'Pic_Sousui
        '
        Me.Pic_Sousui.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pic_Sousui.Location = New System.Drawing.Point(4, 4)
        Me.Pic_Sousui.Name = "Pic_Sousui"
        Me.Pic_Sousui.Size = New System.Drawing.Size(58, 68)
        Me.Pic_Sousui.TabIndex = 0
        Me.Pic_Sousui.TabStop = False
        '
        'Panel_Hani
        '
        Me.Panel_Hani.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_Hani.Controls.Add(Me.Cbo_Oyaseiryoku)
        Me.Panel_Hani.Controls.Add(Me.Lab_Oyaseiryoku)
        Me.Panel_Hani.Controls.Add(Me.Num_Machi)
        Me.Panel_Hani.Controls.Add(Me.Lab_Machi)
        Me.Panel_Hani.Controls.Add(Me.Num_Kantai)
        Me.Panel_Hani.Controls.Add(Me.Lab_Kantai)
        Me.Panel_Hani.Controls.Add(Me.Num_Koukaishi)
        Me.Panel_Hani.Controls.Add(Me.Lab_Koukaishi)
        Me.Panel_Hani.Controls.Add(Me.Num_Kinka)
        Me.Panel_Hani.Controls.Add(Me.Lab_Kinka)
        Me.Panel_Hani.Location = New System.Drawing.Point(4, 86)
        Me.Panel_Hani.Name = "Panel_Hani"
        Me.Panel_Hani.Size = New System.Drawing.Size(258, 54)
        Me.Panel_Hani.TabIndex = 1
        '
        'Cbo_Oyaseiryoku
        '
        Me.Cbo_Oyaseiryoku.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_Oyaseiryoku.FormattingEnabled = True
        Me.Cbo_Oyaseiryoku.Location = New System.Drawing.Point(144, 4)
        Me.Cbo_Oyaseiryoku.Name = "Cbo_Oyaseiryoku"
        Me.Cbo_Oyaseiryoku.Size = New System.Drawing.Size(108, 20)
        Me.Cbo_Oyaseiryoku.TabIndex = 3
        '
        'Lab_Oyaseiryoku
        '
        Me.Lab_Oyaseiryoku.AutoSize = True
        Me.Lab_Oyaseiryoku.Location = New System.Drawing.Point(114, 8)
        Me.Lab_Oyaseiryoku.Name = "Lab_Oyaseiryoku"
        Me.Lab_Oyaseiryoku.Size = New System.Drawing.Size(29, 12)
        Me.Lab_Oyaseiryoku.TabIndex = 2
        Me.Lab_Oyaseiryoku.Text = "头领"
        '
        'Num_Machi
        '
        Me.Num_Machi.Enabled = False
        Me.Num_Machi.Location = New System.Drawing.Point(212, 28)
        Me.Num_Machi.Maximum = New Decimal(New Integer() {97, 0, 0, 0})
        Me.Num_Machi.Name = "Num_Machi"
        Me.Num_Machi.Size = New System.Drawing.Size(40, 21)
        Me.Num_Machi.TabIndex = 9
        Me.Num_Machi.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lab_Machi
        '
        Me.Lab_Machi.AutoSize = True
        Me.Lab_Machi.Location = New System.Drawing.Point(170, 32)
        Me.Lab_Machi.Name = "Lab_Machi"
        Me.Lab_Machi.Size = New System.Drawing.Size(41, 12)
        Me.Lab_Machi.TabIndex = 8
        Me.Lab_Machi.Text = "签约港"
        '
        'Num_Kantai
        '
        Me.Num_Kantai.Enabled = False
        Me.Num_Kantai.Location = New System.Drawing.Point(126, 28)
        Me.Num_Kantai.Maximum = New Decimal(New Integer() {69, 0, 0, 0})
        Me.Num_Kantai.Name = "Num_Kantai"
        Me.Num_Kantai.Size = New System.Drawing.Size(40, 21)
        Me.Num_Kantai.TabIndex = 7
        Me.Num_Kantai.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lab_Kantai
        '
        Me.Lab_Kantai.AutoSize = True
        Me.Lab_Kantai.Location = New System.Drawing.Point(96, 32)
        Me.Lab_Kantai.Name = "Lab_Kantai"
        Me.Lab_Kantai.Size = New System.Drawing.Size(29, 12)
        Me.Lab_Kantai.TabIndex = 6
        Me.Lab_Kantai.Text = "舰队"
        '
        'Num_Koukaishi
        '
        Me.Num_Koukaishi.Enabled = False
        Me.Num_Koukaishi.Location = New System.Drawing.Point(52, 28)
        Me.Num_Koukaishi.Maximum = New Decimal(New Integer() {235, 0, 0, 0})
        Me.Num_Koukaishi.Name = "Num_Koukaishi"
        Me.Num_Koukaishi.Size = New System.Drawing.Size(40, 21)
        Me.Num_Koukaishi.TabIndex = 5
        Me.Num_Koukaishi.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lab_Koukaishi
        '
        Me.Lab_Koukaishi.AutoSize = True
        Me.Lab_Koukaishi.Location = New System.Drawing.Point(10, 32)
        Me.Lab_Koukaishi.Name = "Lab_Koukaishi"
        Me.Lab_Koukaishi.Size = New System.Drawing.Size(41, 12)
        Me.Lab_Koukaishi.TabIndex = 4
        Me.Lab_Koukaishi.Text = "航海士"
        '
        'Num_Kinka
        '
        Me.Num_Kinka.Location = New System.Drawing.Point(34, 4)
        Me.Num_Kinka.Maximum = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.Num_Kinka.Name = "Num_Kinka"
        Me.Num_Kinka.Size = New System.Drawing.Size(76, 21)
        Me.Num_Kinka.TabIndex = 1
        Me.Num_Kinka.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lab_Kinka
        '
        Me.Lab_Kinka.AutoSize = True
        Me.Lab_Kinka.Location = New System.Drawing.Point(4, 8)
        Me.Lab_Kinka.Name = "Lab_Kinka"
        Me.Lab_Kinka.Size = New System.Drawing.Size(29, 12)
        Me.Lab_Kinka.TabIndex = 0
        Me.Lab_Kinka.Text = "金币"
        '
        'Panel_Seiryokuchi
        '
        Me.Panel_Seiryokuchi.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_Seiryokuchi.Controls.Add(Me.Num_Shintairiku)
        Me.Panel_Seiryokuchi.Controls.Add(Me.Lab_Shintairiku)
        Me.Panel_Seiryokuchi.Controls.Add(Me.Num_Touajia)
        Me.Panel_Seiryokuchi.Controls.Add(Me.Lab_Touajia)
        Me.Panel_Seiryokuchi.Controls.Add(Me.Num_Tounanajia)
        Me.Panel_Seiryokuchi.Controls.Add(Me.Lab_Tounanajia)
        Me.Panel_Seiryokuchi.Controls.Add(Me.Num_Indoyou)
        Me.Panel_Seiryokuchi.Controls.Add(Me.Lab_Indoyou)
        Me.Panel_Seiryokuchi.Controls.Add(Me.Num_Afurika)
        Me.Panel_Seiryokuchi.Controls.Add(Me.Lab_Afurika)
        Me.Panel_Seiryokuchi.Controls.Add(Me.Num_Chichuukai)
        Me.Panel_Seiryokuchi.Controls.Add(Me.Lab_Chichuukai)
        Me.Panel_Seiryokuchi.Controls.Add(Me.Num_Hokkai)
        Me.Panel_Seiryokuchi.Controls.Add(Me.Lab_Hokkai)
        Me.Panel_Seiryokuchi.Controls.Add(Me.Num_Seiryokuchi)
        Me.Panel_Seiryokuchi.Controls.Add(Me.Label_Seiryokuchi)
        Me.Panel_Seiryokuchi.Location = New System.Drawing.Point(4, 144)
        Me.Panel_Seiryokuchi.Name = "Panel_Seiryokuchi"
        Me.Panel_Seiryokuchi.Size = New System.Drawing.Size(202, 126)
        Me.Panel_Seiryokuchi.TabIndex = 2
        '
        'Num_Shintairiku
        '
        Me.Num_Shintairiku.Location = New System.Drawing.Point(144, 76)
        Me.Num_Shintairiku.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.Num_Shintairiku.Name = "Num_Shintairiku"
        Me.Num_Shintairiku.Size = New System.Drawing.Size(52, 21)
        Me.Num_Shintairiku.TabIndex = 15
        Me.Num_Shintairiku.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lab_Shintairiku
        '
        Me.Lab_Shintairiku.AutoSize = True
        Me.Lab_Shintairiku.Location = New System.Drawing.Point(102, 80)
        Me.Lab_Shintairiku.Name = "Lab_Shintairiku"
        Me.Lab_Shintairiku.Size = New System.Drawing.Size(41, 12)
        Me.Lab_Shintairiku.TabIndex = 14
        Me.Lab_Shintairiku.Text = "新大陆"
        '
        'Num_Touajia
        '
        Me.Num_Touajia.Location = New System.Drawing.Point(144, 52)
        Me.Num_Touajia.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.Num_Touajia.Name = "Num_Touajia"
        Me.Num_Touajia.Size = New System.Drawing.Size(52, 21)
        Me.Num_Touajia.TabIndex = 13
        Me.Num_Touajia.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lab_Touajia
        '
        Me.Lab_Touajia.AutoSize = True
        Me.Lab_Touajia.Location = New System.Drawing.Point(114, 56)
        Me.Lab_Touajia.Name = "Lab_Touajia"
        Me.Lab_Touajia.Size = New System.Drawing.Size(29, 12)
        Me.Lab_Touajia.TabIndex = 12
        Me.Lab_Touajia.Text = "东亚"
        '
        'Num_Tounanajia
        '
        Me.Num_Tounanajia.Location = New System.Drawing.Point(144, 28)
        Me.Num_Tounanajia.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.Num_Tounanajia.Name = "Num_Tounanajia"
        Me.Num_Tounanajia.Size = New System.Drawing.Size(52, 21)
        Me.Num_Tounanajia.TabIndex = 11
        Me.Num_Tounanajia.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lab_Tounanajia
        '
        Me.Lab_Tounanajia.AutoSize = True
        Me.Lab_Tounanajia.Location = New System.Drawing.Point(102, 32)
        Me.Lab_Tounanajia.Name = "Lab_Tounanajia"
        Me.Lab_Tounanajia.Size = New System.Drawing.Size(41, 12)
        Me.Lab_Tounanajia.TabIndex = 10
        Me.Lab_Tounanajia.Text = "东南亚"
        '
        'Num_Indoyou
        '
        Me.Num_Indoyou.Location = New System.Drawing.Point(46, 100)
        Me.Num_Indoyou.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.Num_Indoyou.Name = "Num_Indoyou"
        Me.Num_Indoyou.Size = New System.Drawing.Size(52, 21)
        Me.Num_Indoyou.TabIndex = 9
        Me.Num_Indoyou.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lab_Indoyou
        '
        Me.Lab_Indoyou.AutoSize = True
        Me.Lab_Indoyou.Location = New System.Drawing.Point(4, 104)
        Me.Lab_Indoyou.Name = "Lab_Indoyou"
        Me.Lab_Indoyou.Size = New System.Drawing.Size(41, 12)
        Me.Lab_Indoyou.TabIndex = 8
        Me.Lab_Indoyou.Text = "印度洋"
        '
        'Num_Afurika
        '
        Me.Num_Afurika.Location = New System.Drawing.Point(46, 76)
        Me.Num_Afurika.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.Num_Afurika.Name = "Num_Afurika"
        Me.Num_Afurika.Size = New System.Drawing.Size(52, 21)
        Me.Num_Afurika.TabIndex = 7
        Me.Num_Afurika.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lab_Afurika
        '
        Me.Lab_Afurika.AutoSize = True
        Me.Lab_Afurika.Location = New System.Drawing.Point(16, 80)
        Me.Lab_Afurika.Name = "Lab_Afurika"
        Me.Lab_Afurika.Size = New System.Drawing.Size(29, 12)
        Me.Lab_Afurika.TabIndex = 6
        Me.Lab_Afurika.Text = "非洲"
        '
        'Num_Chichuukai
        '
        Me.Num_Chichuukai.Location = New System.Drawing.Point(46, 52)
        Me.Num_Chichuukai.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.Num_Chichuukai.Name = "Num_Chichuukai"
        Me.Num_Chichuukai.Size = New System.Drawing.Size(52, 21)
        Me.Num_Chichuukai.TabIndex = 5
        Me.Num_Chichuukai.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lab_Chichuukai
        '
        Me.Lab_Chichuukai.AutoSize = True
        Me.Lab_Chichuukai.Location = New System.Drawing.Point(4, 56)
        Me.Lab_Chichuukai.Name = "Lab_Chichuukai"
        Me.Lab_Chichuukai.Size = New System.Drawing.Size(41, 12)
        Me.Lab_Chichuukai.TabIndex = 4
        Me.Lab_Chichuukai.Text = "地中海"
        '
        'Num_Hokkai
        '
        Me.Num_Hokkai.Location = New System.Drawing.Point(46, 28)
        Me.Num_Hokkai.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.Num_Hokkai.Name = "Num_Hokkai"
        Me.Num_Hokkai.Size = New System.Drawing.Size(52, 21)
        Me.Num_Hokkai.TabIndex = 3
        Me.Num_Hokkai.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lab_Hokkai
        '
        Me.Lab_Hokkai.AutoSize = True
        Me.Lab_Hokkai.Location = New System.Drawing.Point(16, 32)
        Me.Lab_Hokkai.Name = "Lab_Hokkai"
        Me.Lab_Hokkai.Size = New System.Drawing.Size(29, 12)
        Me.Lab_Hokkai.TabIndex = 2
        Me.Lab_Hokkai.Text = "北海"
        '
        'Num_Seiryokuchi
        '
        Me.Num_Seiryokuchi.Enabled = False
        Me.Num_Seiryokuchi.Location = New System.Drawing.Point(70, 4)
        Me.Num_Seiryokuchi.Maximum = New Decimal(New Integer() {69993, 0, 0, 0})
        Me.Num_Seiryokuchi.Name = "Num_Seiryokuchi"
        Me.Num_Seiryokuchi.Size = New System.Drawing.Size(58, 21)
        Me.Num_Seiryokuchi.TabIndex = 1
        Me.Num_Seiryokuchi.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label_Seiryokuchi
        '
        Me.Label_Seiryokuchi.AutoSize = True
        Me.Label_Seiryokuchi.Location = New System.Drawing.Point(4, 8)
        Me.Label_Seiryokuchi.Name = "Label_Seiryokuchi"
        Me.Label_Seiryokuchi.Size = New System.Drawing.Size(65, 12)
        Me.Label_Seiryokuchi.TabIndex = 0
        Me.Label_Seiryokuchi.Text = "综合势力值"
        '
        'Panel_Gaikou
        '
        Me.Panel_Gaikou.Controls.Add(Me.Num_Yuukou24)
        Me.Panel_Gaikou.Controls.Add(Me.Cbo_Kankei24)
        Me.Panel_Gaikou.Controls.Add(Me.Lab_Seiryoku24)
        Me.Panel_Gaikou.Controls.Add(Me.Num_Yuukou23)
        Me.Panel_Gaikou.Controls.Add(Me.Cbo_Kankei23)
        Me.Panel_Gaikou.Controls.Add(Me.Lab_Seiryoku23)
        Me.Panel_Gaikou.Controls.Add(Me.Num_Yuukou22)
        Me.Panel_Gaikou.Controls.Add(Me.Cbo_Kankei22)
        Me.Panel_Gaikou.Controls.Add(Me.Lab_Seiryoku22)
        Me.Panel_Gaikou.Controls.Add(Me.Num_Yuukou21)
        Me.Panel_Gaikou.Controls.Add(Me.Cbo_Kankei21)
        Me.Panel_Gaikou.Controls.Add(Me.Lab_Seiryoku21)
        Me.Panel_Gaikou.Controls.Add(Me.Num_Yuukou20)
        Me.Panel_Gaikou.Controls.Add(Me.Cbo_Kankei20)
        Me.Panel_Gaikou.Controls.Add(Me.Lab_Seiryoku20)
        Me.Panel_Gaikou.Controls.Add(Me.Num_Yuukou19)
        Me.Panel_Gaikou.Controls.Add(Me.Cbo_Kankei19)
        Me.Panel_Gaikou.Controls.Add(Me.Lab_Seiryoku19)
        Me.Panel_Gaikou.Controls.Add(Me.Num_Yuukou18)
        Me.Panel_Gaikou.Controls.Add(Me.Cbo_Kankei18)
        Me.Panel_Gaikou.Controls.Add(Me.Lab_Seiryoku18)
        Me.Panel_Gaikou.Controls.Add(Me.Num_Yuukou17)
        Me.Panel_Gaikou.Controls.Add(Me.Cbo_Kankei17)
        Me.Panel_Gaikou.Controls.Add(Me.Lab_Seiryoku17)
        Me.Panel_Gaikou.Controls.Add(Me.Num_Yuukou16)
        Me.Panel_Gaikou.Controls.Add(Me.Cbo_Kankei16)
        Me.Panel_Gaikou.Controls.Add(Me.Lab_Seiryoku16)
        Me.Panel_Gaikou.Controls.Add(Me.Num_Yuukou15)
        Me.Panel_Gaikou.Controls.Add(Me.Cbo_Kankei15)
        Me.Panel_Gaikou.Controls.Add(Me.Lab_Seiryoku15)
        Me.Panel_Gaikou.Controls.Add(Me.Num_Yuukou14)
        Me.Panel_Gaikou.Controls.Add(Me.Cbo_Kankei14)
        Me.Panel_Gaikou.Controls.Add(Me.Lab_Seiryoku14)
        Me.Panel_Gaikou.Controls.Add(Me.Num_Yuukou13)
        Me.Panel_Gaikou.Controls.Add(Me.Cbo_Kankei13)
        Me.Panel_Gaikou.Controls.Add(Me.Lab_Seiryoku13)
        Me.Panel_Gaikou.Controls.Add(Me.Num_Yuukou12)
        Me.Panel_Gaikou.Controls.Add(Me.Cbo_Kankei12)
        Me.Panel_Gaikou.Controls.Add(Me.Lab_Seiryoku12)
        Me.Panel_Gaikou.Controls.Add(Me.Num_Yuukou11)
        Me.Panel_Gaikou.Controls.Add(Me.Cbo_Kankei11)
        Me.Panel_Gaikou.Controls.Add(Me.Lab_Seiryoku11)
        Me.Panel_Gaikou.Controls.Add(Me.Num_Yuukou10)
        Me.Panel_Gaikou.Controls.Add(Me.Cbo_Kankei10)
        Me.Panel_Gaikou.Controls.Add(Me.Lab_Seiryoku10)
        Me.Panel_Gaikou.Controls.Add(Me.Num_Yuukou9)
        Me.Panel_Gaikou.Controls.Add(Me.Cbo_Kankei9)
        Me.Panel_Gaikou.Controls.Add(Me.Lab_Seiryoku9)
        Me.Panel_Gaikou.Controls.Add(Me.Num_Yuukou8)
        Me.Panel_Gaikou.Controls.Add(Me.Cbo_Kankei8)
        Me.Panel_Gaikou.Controls.Add(Me.Lab_Seiryoku8)
        Me.Panel_Gaikou.Controls.Add(Me.Num_Yuukou7)
        Me.Panel_Gaikou.Controls.Add(Me.Cbo_Kankei7)
        Me.Panel_Gaikou.Controls.Add(Me.Lab_Seiryoku7)
        Me.Panel_Gaikou.Controls.Add(Me.Num_Yuukou6)
        Me.Panel_Gaikou.Controls.Add(Me.Cbo_Kankei6)
        Me.Panel_Gaikou.Controls.Add(Me.Lab_Seiryoku6)
        Me.Panel_Gaikou.Controls.Add(Me.Num_Yuukou5)
        Me.Panel_Gaikou.Controls.Add(Me.Cbo_Kankei5)
        Me.Panel_Gaikou.Controls.Add(Me.Lab_Seiryoku5)
        Me.Panel_Gaikou.Controls.Add(Me.Num_Yuukou4)
        Me.Panel_Gaikou.Controls.Add(Me.Cbo_Kankei4)
        Me.Panel_Gaikou.Controls.Add(Me.Lab_Seiryoku4)
        Me.Panel_Gaikou.Controls.Add(Me.Num_Yuukou3)
        Me.Panel_Gaikou.Controls.Add(Me.Cbo_Kankei3)
        Me.Panel_Gaikou.Controls.Add(Me.Lab_Seiryoku3)
        Me.Panel_Gaikou.Controls.Add(Me.Num_Yuukou2)
        Me.Panel_Gaikou.Controls.Add(Me.Cbo_Kankei2)
        Me.Panel_Gaikou.Controls.Add(Me.Lab_Seiryoku2)
        Me.Panel_Gaikou.Controls.Add(Me.Num_Yuukou1)
        Me.Panel_Gaikou.Controls.Add(Me.Cbo_Kankei1)
        Me.Panel_Gaikou.Controls.Add(Me.Lab_Seiryoku1)
        Me.Panel_Gaikou.Controls.Add(Me.Num_Yuukou0)
        Me.Panel_Gaikou.Controls.Add(Me.Cbo_Kankei0)
        Me.Panel_Gaikou.Controls.Add(Me.Lab_Seiryoku0)
        Me.Panel_Gaikou.Location = New System.Drawing.Point(0, 0)
        Me.Panel_Gaikou.Name = "Panel_Gaikou"
        Me.Panel_Gaikou.Size = New System.Drawing.Size(204, 604)
        Me.Panel_Gaikou.TabIndex = 4
        '
        'Num_Yuukou24
        '
        Me.Num_Yuukou24.Location = New System.Drawing.Point(158, 580)
        Me.Num_Yuukou24.Name = "Num_Yuukou24"
        Me.Num_Yuukou24.Size = New System.Drawing.Size(40, 21)
        Me.Num_Yuukou24.TabIndex = 74
        Me.Num_Yuukou24.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Cbo_Kankei24
        '
        Me.Cbo_Kankei24.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_Kankei24.FormattingEnabled = True
        Me.Cbo_Kankei24.Location = New System.Drawing.Point(94, 580)
        Me.Cbo_Kankei24.Name = "Cbo_Kankei24"
        Me.Cbo_Kankei24.Size = New System.Drawing.Size(60, 20)
        Me.Cbo_Kankei24.TabIndex = 73
        '
        'Lab_Seiryoku24
        '
        Me.Lab_Seiryoku24.Location = New System.Drawing.Point(4, 584)
        Me.Lab_Seiryoku24.Name = "Lab_Seiryoku24"
        Me.Lab_Seiryoku24.Size = New System.Drawing.Size(89, 12)
        Me.Lab_Seiryoku24.TabIndex = 72
        Me.Lab_Seiryoku24.Text = "势力24"
        Me.Lab_Seiryoku24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Num_Yuukou23
        '
        Me.Num_Yuukou23.Location = New System.Drawing.Point(158, 556)
        Me.Num_Yuukou23.Name = "Num_Yuukou23"
        Me.Num_Yuukou23.Size = New System.Drawing.Size(40, 21)
        Me.Num_Yuukou23.TabIndex = 71
        Me.Num_Yuukou23.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Cbo_Kankei23
        '
        Me.Cbo_Kankei23.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_Kankei23.FormattingEnabled = True
        Me.Cbo_Kankei23.Location = New System.Drawing.Point(94, 556)
        Me.Cbo_Kankei23.Name = "Cbo_Kankei23"
        Me.Cbo_Kankei23.Size = New System.Drawing.Size(60, 20)
        Me.Cbo_Kankei23.TabIndex = 70
        '
        'Lab_Seiryoku23
        '
        Me.Lab_Seiryoku23.Location = New System.Drawing.Point(4, 560)
        Me.Lab_Seiryoku23.Name = "Lab_Seiryoku23"
        Me.Lab_Seiryoku23.Size = New System.Drawing.Size(89, 12)
        Me.Lab_Seiryoku23.TabIndex = 69
        Me.Lab_Seiryoku23.Text = "势力23"
        Me.Lab_Seiryoku23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Num_Yuukou22
        '
        Me.Num_Yuukou22.Location = New System.Drawing.Point(158, 532)
        Me.Num_Yuukou22.Name = "Num_Yuukou22"
        Me.Num_Yuukou22.Size = New System.Drawing.Size(40, 21)
        Me.Num_Yuukou22.TabIndex = 68
        Me.Num_Yuukou22.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Cbo_Kankei22
        '
        Me.Cbo_Kankei22.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_Kankei22.FormattingEnabled = True
        Me.Cbo_Kankei22.Location = New System.Drawing.Point(94, 532)
        Me.Cbo_Kankei22.Name = "Cbo_Kankei22"
        Me.Cbo_Kankei22.Size = New System.Drawing.Size(60, 20)
        Me.Cbo_Kankei22.TabIndex = 67
        '
        'Lab_Seiryoku22
        '
        Me.Lab_Seiryoku22.Location = New System.Drawing.Point(4, 536)
        Me.Lab_Seiryoku22.Name = "Lab_Seiryoku22"
        Me.Lab_Seiryoku22.Size = New System.Drawing.Size(89, 12)
        Me.Lab_Seiryoku22.TabIndex = 66
        Me.Lab_Seiryoku22.Text = "势力22"
        Me.Lab_Seiryoku22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Num_Yuukou21
        '
        Me.Num_Yuukou21.Location = New System.Drawing.Point(158, 508)
        Me.Num_Yuukou21.Name = "Num_Yuukou21"
        Me.Num_Yuukou21.Size = New System.Drawing.Size(40, 21)
        Me.Num_Yuukou21.TabIndex = 65
        Me.Num_Yuukou21.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Cbo_Kankei21
        '
        Me.Cbo_Kankei21.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_Kankei21.FormattingEnabled = True
        Me.Cbo_Kankei21.Location = New System.Drawing.Point(94, 508)
        Me.Cbo_Kankei21.Name = "Cbo_Kankei21"
        Me.Cbo_Kankei21.Size = New System.Drawing.Size(60, 20)
        Me.Cbo_Kankei21.TabIndex = 64
        '
        'Lab_Seiryoku21
        '
        Me.Lab_Seiryoku21.Location = New System.Drawing.Point(4, 512)
        Me.Lab_Seiryoku21.Name = "Lab_Seiryoku21"
        Me.Lab_Seiryoku21.Size = New System.Drawing.Size(89, 12)
        Me.Lab_Seiryoku21.TabIndex = 63
        Me.Lab_Seiryoku21.Text = "势力21"
        Me.Lab_Seiryoku21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Num_Yuukou20
        '
        Me.Num_Yuukou20.Location = New System.Drawing.Point(158, 484)
        Me.Num_Yuukou20.Name = "Num_Yuukou20"
        Me.Num_Yuukou20.Size = New System.Drawing.Size(40, 21)
        Me.Num_Yuukou20.TabIndex = 62
        Me.Num_Yuukou20.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Cbo_Kankei20
        '
        Me.Cbo_Kankei20.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_Kankei20.FormattingEnabled = True
        Me.Cbo_Kankei20.Location = New System.Drawing.Point(94, 484)
        Me.Cbo_Kankei20.Name = "Cbo_Kankei20"
        Me.Cbo_Kankei20.Size = New System.Drawing.Size(60, 20)
        Me.Cbo_Kankei20.TabIndex = 61
        '
        'Lab_Seiryoku20
        '
        Me.Lab_Seiryoku20.Location = New System.Drawing.Point(4, 488)
        Me.Lab_Seiryoku20.Name = "Lab_Seiryoku20"
        Me.Lab_Seiryoku20.Size = New System.Drawing.Size(89, 12)
        Me.Lab_Seiryoku20.TabIndex = 60
        Me.Lab_Seiryoku20.Text = "势力20"
        Me.Lab_Seiryoku20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Num_Yuukou19
        '
        Me.Num_Yuukou19.Location = New System.Drawing.Point(158, 460)
        Me.Num_Yuukou19.Name = "Num_Yuukou19"
        Me.Num_Yuukou19.Size = New System.Drawing.Size(40, 21)
        Me.Num_Yuukou19.TabIndex = 59
        Me.Num_Yuukou19.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Cbo_Kankei19
        '
        Me.Cbo_Kankei19.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_Kankei19.FormattingEnabled = True
        Me.Cbo_Kankei19.Location = New System.Drawing.Point(94, 460)
        Me.Cbo_Kankei19.Name = "Cbo_Kankei19"
        Me.Cbo_Kankei19.Size = New System.Drawing.Size(60, 20)
        Me.Cbo_Kankei19.TabIndex = 58
        '
        'Lab_Seiryoku19
        '
        Me.Lab_Seiryoku19.Location = New System.Drawing.Point(4, 464)
        Me.Lab_Seiryoku19.Name = "Lab_Seiryoku19"
        Me.Lab_Seiryoku19.Size = New System.Drawing.Size(89, 12)
        Me.Lab_Seiryoku19.TabIndex = 57
        Me.Lab_Seiryoku19.Text = "势力19"
        Me.Lab_Seiryoku19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Num_Yuukou18
        '
        Me.Num_Yuukou18.Location = New System.Drawing.Point(158, 436)
        Me.Num_Yuukou18.Name = "Num_Yuukou18"
        Me.Num_Yuukou18.Size = New System.Drawing.Size(40, 21)
        Me.Num_Yuukou18.TabIndex = 56
        Me.Num_Yuukou18.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Cbo_Kankei18
        '
        Me.Cbo_Kankei18.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_Kankei18.FormattingEnabled = True
        Me.Cbo_Kankei18.Location = New System.Drawing.Point(94, 436)
        Me.Cbo_Kankei18.Name = "Cbo_Kankei18"
        Me.Cbo_Kankei18.Size = New System.Drawing.Size(60, 20)
        Me.Cbo_Kankei18.TabIndex = 55
        '
        'Lab_Seiryoku18
        '
        Me.Lab_Seiryoku18.Location = New System.Drawing.Point(4, 440)
        Me.Lab_Seiryoku18.Name = "Lab_Seiryoku18"
        Me.Lab_Seiryoku18.Size = New System.Drawing.Size(89, 12)
        Me.Lab_Seiryoku18.TabIndex = 54
        Me.Lab_Seiryoku18.Text = "势力18"
        Me.Lab_Seiryoku18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Num_Yuukou17
        '
        Me.Num_Yuukou17.Location = New System.Drawing.Point(158, 412)
        Me.Num_Yuukou17.Name = "Num_Yuukou17"
        Me.Num_Yuukou17.Size = New System.Drawing.Size(40, 21)
        Me.Num_Yuukou17.TabIndex = 53
        Me.Num_Yuukou17.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Cbo_Kankei17
        '
        Me.Cbo_Kankei17.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_Kankei17.FormattingEnabled = True
        Me.Cbo_Kankei17.Location = New System.Drawing.Point(94, 412)
        Me.Cbo_Kankei17.Name = "Cbo_Kankei17"
        Me.Cbo_Kankei17.Size = New System.Drawing.Size(60, 20)
        Me.Cbo_Kankei17.TabIndex = 52
        '
        'Lab_Seiryoku17
        '
        Me.Lab_Seiryoku17.Location = New System.Drawing.Point(4, 416)
        Me.Lab_Seiryoku17.Name = "Lab_Seiryoku17"
        Me.Lab_Seiryoku17.Size = New System.Drawing.Size(89, 12)
        Me.Lab_Seiryoku17.TabIndex = 51
        Me.Lab_Seiryoku17.Text = "势力17"
        Me.Lab_Seiryoku17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Num_Yuukou16
        '
        Me.Num_Yuukou16.Location = New System.Drawing.Point(158, 388)
        Me.Num_Yuukou16.Name = "Num_Yuukou16"
        Me.Num_Yuukou16.Size = New System.Drawing.Size(40, 21)
        Me.Num_Yuukou16.TabIndex = 50
        Me.Num_Yuukou16.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Cbo_Kankei16
        '
        Me.Cbo_Kankei16.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_Kankei16.FormattingEnabled = True
        Me.Cbo_Kankei16.Location = New System.Drawing.Point(94, 388)
        Me.Cbo_Kankei16.Name = "Cbo_Kankei16"
        Me.Cbo_Kankei16.Size = New System.Drawing.Size(60, 20)
        Me.Cbo_Kankei16.TabIndex = 49
        '
        'Lab_Seiryoku16
        '
        Me.Lab_Seiryoku16.Location = New System.Drawing.Point(4, 392)
        Me.Lab_Seiryoku16.Name = "Lab_Seiryoku16"
        Me.Lab_Seiryoku16.Size = New System.Drawing.Size(89, 12)
        Me.Lab_Seiryoku16.TabIndex = 48
        Me.Lab_Seiryoku16.Text = "势力16"
        Me.Lab_Seiryoku16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Num_Yuukou15
        '
        Me.Num_Yuukou15.Location = New System.Drawing.Point(158, 364)
        Me.Num_Yuukou15.Name = "Num_Yuukou15"
        Me.Num_Yuukou15.Size = New System.Drawing.Size(40, 21)
        Me.Num_Yuukou15.TabIndex = 47
        Me.Num_Yuukou15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Cbo_Kankei15
        '
        Me.Cbo_Kankei15.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_Kankei15.FormattingEnabled = True
        Me.Cbo_Kankei15.Location = New System.Drawing.Point(94, 364)
        Me.Cbo_Kankei15.Name = "Cbo_Kankei15"
        Me.Cbo_Kankei15.Size = New System.Drawing.Size(60, 20)
        Me.Cbo_Kankei15.TabIndex = 46
        '
        'Lab_Seiryoku15
        '
        Me.Lab_Seiryoku15.Location = New System.Drawing.Point(4, 368)
        Me.Lab_Seiryoku15.Name = "Lab_Seiryoku15"
        Me.Lab_Seiryoku15.Size = New System.Drawing.Size(89, 12)
        Me.Lab_Seiryoku15.TabIndex = 45
        Me.Lab_Seiryoku15.Text = "势力15"
        Me.Lab_Seiryoku15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Num_Yuukou14
        '
        Me.Num_Yuukou14.Location = New System.Drawing.Point(158, 340)
        Me.Num_Yuukou14.Name = "Num_Yuukou14"
        Me.Num_Yuukou14.Size = New System.Drawing.Size(40, 21)
        Me.Num_Yuukou14.TabIndex = 44
        Me.Num_Yuukou14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Cbo_Kankei14
        '
        Me.Cbo_Kankei14.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_Kankei14.FormattingEnabled = True
        Me.Cbo_Kankei14.Location = New System.Drawing.Point(94, 340)
        Me.Cbo_Kankei14.Name = "Cbo_Kankei14"
        Me.Cbo_Kankei14.Size = New System.Drawing.Size(60, 20)
        Me.Cbo_Kankei14.TabIndex = 43
        '
        'Lab_Seiryoku14
        '
        Me.Lab_Seiryoku14.Location = New System.Drawing.Point(4, 344)
        Me.Lab_Seiryoku14.Name = "Lab_Seiryoku14"
        Me.Lab_Seiryoku14.Size = New System.Drawing.Size(89, 12)
        Me.Lab_Seiryoku14.TabIndex = 42
        Me.Lab_Seiryoku14.Text = "势力14"
        Me.Lab_Seiryoku14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Num_Yuukou13
        '
        Me.Num_Yuukou13.Location = New System.Drawing.Point(158, 316)
        Me.Num_Yuukou13.Name = "Num_Yuukou13"
        Me.Num_Yuukou13.Size = New System.Drawing.Size(40, 21)
        Me.Num_Yuukou13.TabIndex = 41
        Me.Num_Yuukou13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Cbo_Kankei13
        '
        Me.Cbo_Kankei13.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_Kankei13.FormattingEnabled = True
        Me.Cbo_Kankei13.Location = New System.Drawing.Point(94, 316)
        Me.Cbo_Kankei13.Name = "Cbo_Kankei13"
        Me.Cbo_Kankei13.Size = New System.Drawing.Size(60, 20)
        Me.Cbo_Kankei13.TabIndex = 40
        '
        'Lab_Seiryoku13
        '
        Me.Lab_Seiryoku13.Location = New System.Drawing.Point(4, 320)
        Me.Lab_Seiryoku13.Name = "Lab_Seiryoku13"
        Me.Lab_Seiryoku13.Size = New System.Drawing.Size(89, 12)
        Me.Lab_Seiryoku13.TabIndex = 39
        Me.Lab_Seiryoku13.Text = "势力13"
        Me.Lab_Seiryoku13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Num_Yuukou12
        '
        Me.Num_Yuukou12.Location = New System.Drawing.Point(158, 292)
        Me.Num_Yuukou12.Name = "Num_Yuukou12"
        Me.Num_Yuukou12.Size = New System.Drawing.Size(40, 21)
        Me.Num_Yuukou12.TabIndex = 38
        Me.Num_Yuukou12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Cbo_Kankei12
        '
        Me.Cbo_Kankei12.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_Kankei12.FormattingEnabled = True
        Me.Cbo_Kankei12.Location = New System.Drawing.Point(94, 292)
        Me.Cbo_Kankei12.Name = "Cbo_Kankei12"
        Me.Cbo_Kankei12.Size = New System.Drawing.Size(60, 20)
        Me.Cbo_Kankei12.TabIndex = 37
        '
        'Lab_Seiryoku12
        '
        Me.Lab_Seiryoku12.Location = New System.Drawing.Point(4, 296)
        Me.Lab_Seiryoku12.Name = "Lab_Seiryoku12"
        Me.Lab_Seiryoku12.Size = New System.Drawing.Size(89, 12)
        Me.Lab_Seiryoku12.TabIndex = 36
        Me.Lab_Seiryoku12.Text = "势力12"
        Me.Lab_Seiryoku12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Num_Yuukou11
        '
        Me.Num_Yuukou11.Location = New System.Drawing.Point(158, 268)
        Me.Num_Yuukou11.Name = "Num_Yuukou11"
        Me.Num_Yuukou11.Size = New System.Drawing.Size(40, 21)
        Me.Num_Yuukou11.TabIndex = 35
        Me.Num_Yuukou11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Cbo_Kankei11
        '
        Me.Cbo_Kankei11.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_Kankei11.FormattingEnabled = True
        Me.Cbo_Kankei11.Location = New System.Drawing.Point(94, 268)
        Me.Cbo_Kankei11.Name = "Cbo_Kankei11"
        Me.Cbo_Kankei11.Size = New System.Drawing.Size(60, 20)
        Me.Cbo_Kankei11.TabIndex = 34
        '
        'Lab_Seiryoku11
        '
        Me.Lab_Seiryoku11.Location = New System.Drawing.Point(4, 272)
        Me.Lab_Seiryoku11.Name = "Lab_Seiryoku11"
        Me.Lab_Seiryoku11.Size = New System.Drawing.Size(89, 12)
        Me.Lab_Seiryoku11.TabIndex = 33
        Me.Lab_Seiryoku11.Text = "势力11"
        Me.Lab_Seiryoku11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Num_Yuukou10
        '
        Me.Num_Yuukou10.Location = New System.Drawing.Point(158, 244)
        Me.Num_Yuukou10.Name = "Num_Yuukou10"
        Me.Num_Yuukou10.Size = New System.Drawing.Size(40, 21)
        Me.Num_Yuukou10.TabIndex = 32
        Me.Num_Yuukou10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Cbo_Kankei10
        '
        Me.Cbo_Kankei10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_Kankei10.FormattingEnabled = True
        Me.Cbo_Kankei10.Location = New System.Drawing.Point(94, 244)
        Me.Cbo_Kankei10.Name = "Cbo_Kankei10"
        Me.Cbo_Kankei10.Size = New System.Drawing.Size(60, 20)
        Me.Cbo_Kankei10.TabIndex = 31
        '
        'Lab_Seiryoku10
        '
        Me.Lab_Seiryoku10.Location = New System.Drawing.Point(4, 248)
        Me.Lab_Seiryoku10.Name = "Lab_Seiryoku10"
        Me.Lab_Seiryoku10.Size = New System.Drawing.Size(89, 12)
        Me.Lab_Seiryoku10.TabIndex = 30
        Me.Lab_Seiryoku10.Text = "势力10"
        Me.Lab_Seiryoku10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Num_Yuukou9
        '
        Me.Num_Yuukou9.Location = New System.Drawing.Point(158, 220)
        Me.Num_Yuukou9.Name = "Num_Yuukou9"
        Me.Num_Yuukou9.Size = New System.Drawing.Size(40, 21)
        Me.Num_Yuukou9.TabIndex = 29
        Me.Num_Yuukou9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Cbo_Kankei9
        '
        Me.Cbo_Kankei9.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_Kankei9.FormattingEnabled = True
        Me.Cbo_Kankei9.Location = New System.Drawing.Point(94, 220)
        Me.Cbo_Kankei9.Name = "Cbo_Kankei9"
        Me.Cbo_Kankei9.Size = New System.Drawing.Size(60, 20)
        Me.Cbo_Kankei9.TabIndex = 28
        '
        'Lab_Seiryoku9
        '
        Me.Lab_Seiryoku9.Location = New System.Drawing.Point(4, 224)
        Me.Lab_Seiryoku9.Name = "Lab_Seiryoku9"
        Me.Lab_Seiryoku9.Size = New System.Drawing.Size(89, 12)
        Me.Lab_Seiryoku9.TabIndex = 27
        Me.Lab_Seiryoku9.Text = "势力9"
        Me.Lab_Seiryoku9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Num_Yuukou8
        '
        Me.Num_Yuukou8.Location = New System.Drawing.Point(158, 196)
        Me.Num_Yuukou8.Name = "Num_Yuukou8"
        Me.Num_Yuukou8.Size = New System.Drawing.Size(40, 21)
        Me.Num_Yuukou8.TabIndex = 26
        Me.Num_Yuukou8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Cbo_Kankei8
        '
        Me.Cbo_Kankei8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_Kankei8.FormattingEnabled = True
        Me.Cbo_Kankei8.Location = New System.Drawing.Point(94, 196)
        Me.Cbo_Kankei8.Name = "Cbo_Kankei8"
        Me.Cbo_Kankei8.Size = New System.Drawing.Size(60, 20)
        Me.Cbo_Kankei8.TabIndex = 25
        '
        'Lab_Seiryoku8
        '
        Me.Lab_Seiryoku8.Location = New System.Drawing.Point(4, 200)
        Me.Lab_Seiryoku8.Name = "Lab_Seiryoku8"
        Me.Lab_Seiryoku8.Size = New System.Drawing.Size(89, 12)
        Me.Lab_Seiryoku8.TabIndex = 24
        Me.Lab_Seiryoku8.Text = "势力8"
        Me.Lab_Seiryoku8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Num_Yuukou7
        '
        Me.Num_Yuukou7.Location = New System.Drawing.Point(158, 172)
        Me.Num_Yuukou7.Name = "Num_Yuukou7"
        Me.Num_Yuukou7.Size = New System.Drawing.Size(40, 21)
        Me.Num_Yuukou7.TabIndex = 23
        Me.Num_Yuukou7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Cbo_Kankei7
        '
        Me.Cbo_Kankei7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_Kankei7.FormattingEnabled = True
        Me.Cbo_Kankei7.Location = New System.Drawing.Point(94, 172)
        Me.Cbo_Kankei7.Name = "Cbo_Kankei7"
        Me.Cbo_Kankei7.Size = New System.Drawing.Size(60, 20)
        Me.Cbo_Kankei7.TabIndex = 22
        '
        'Lab_Seiryoku7
        '
        Me.Lab_Seiryoku7.Location = New System.Drawing.Point(4, 176)
        Me.Lab_Seiryoku7.Name = "Lab_Seiryoku7"
        Me.Lab_Seiryoku7.Size = New System.Drawing.Size(89, 12)
        Me.Lab_Seiryoku7.TabIndex = 21
        Me.Lab_Seiryoku7.Text = "势力7"
        Me.Lab_Seiryoku7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Num_Yuukou6
        '
        Me.Num_Yuukou6.Location = New System.Drawing.Point(158, 148)
        Me.Num_Yuukou6.Name = "Num_Yuukou6"
        Me.Num_Yuukou6.Size = New System.Drawing.Size(40, 21)
        Me.Num_Yuukou6.TabIndex = 20
        Me.Num_Yuukou6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Cbo_Kankei6
        '
        Me.Cbo_Kankei6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_Kankei6.FormattingEnabled = True
        Me.Cbo_Kankei6.Location = New System.Drawing.Point(94, 148)
        Me.Cbo_Kankei6.Name = "Cbo_Kankei6"
        Me.Cbo_Kankei6.Size = New System.Drawing.Size(60, 20)
        Me.Cbo_Kankei6.TabIndex = 19
        '
        'Lab_Seiryoku6
        '
        Me.Lab_Seiryoku6.Location = New System.Drawing.Point(4, 152)
        Me.Lab_Seiryoku6.Name = "Lab_Seiryoku6"
        Me.Lab_Seiryoku6.Size = New System.Drawing.Size(89, 12)
        Me.Lab_Seiryoku6.TabIndex = 18
        Me.Lab_Seiryoku6.Text = "势力6"
        Me.Lab_Seiryoku6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Num_Yuukou5
        '
        Me.Num_Yuukou5.Location = New System.Drawing.Point(158, 124)
        Me.Num_Yuukou5.Name = "Num_Yuukou5"
        Me.Num_Yuukou5.Size = New System.Drawing.Size(40, 21)
        Me.Num_Yuukou5.TabIndex = 17
        Me.Num_Yuukou5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Cbo_Kankei5
        '
        Me.Cbo_Kankei5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_Kankei5.FormattingEnabled = True
        Me.Cbo_Kankei5.Location = New System.Drawing.Point(94, 124)
        Me.Cbo_Kankei5.Name = "Cbo_Kankei5"
        Me.Cbo_Kankei5.Size = New System.Drawing.Size(60, 20)
        Me.Cbo_Kankei5.TabIndex = 16
        '
        'Lab_Seiryoku5
        '
        Me.Lab_Seiryoku5.Location = New System.Drawing.Point(4, 128)
        Me.Lab_Seiryoku5.Name = "Lab_Seiryoku5"
        Me.Lab_Seiryoku5.Size = New System.Drawing.Size(89, 12)
        Me.Lab_Seiryoku5.TabIndex = 15
        Me.Lab_Seiryoku5.Text = "势力5"
        Me.Lab_Seiryoku5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Num_Yuukou4
        '
        Me.Num_Yuukou4.Location = New System.Drawing.Point(158, 100)
        Me.Num_Yuukou4.Name = "Num_Yuukou4"
        Me.Num_Yuukou4.Size = New System.Drawing.Size(40, 21)
        Me.Num_Yuukou4.TabIndex = 14
        Me.Num_Yuukou4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Cbo_Kankei4
        '
        Me.Cbo_Kankei4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_Kankei4.FormattingEnabled = True
        Me.Cbo_Kankei4.Location = New System.Drawing.Point(94, 100)
        Me.Cbo_Kankei4.Name = "Cbo_Kankei4"
        Me.Cbo_Kankei4.Size = New System.Drawing.Size(60, 20)
        Me.Cbo_Kankei4.TabIndex = 13
        '
        'Lab_Seiryoku4
        '
        Me.Lab_Seiryoku4.Location = New System.Drawing.Point(4, 104)
        Me.Lab_Seiryoku4.Name = "Lab_Seiryoku4"
        Me.Lab_Seiryoku4.Size = New System.Drawing.Size(89, 12)
        Me.Lab_Seiryoku4.TabIndex = 12
        Me.Lab_Seiryoku4.Text = "势力4"
        Me.Lab_Seiryoku4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Num_Yuukou3
        '
        Me.Num_Yuukou3.Location = New System.Drawing.Point(158, 76)
        Me.Num_Yuukou3.Name = "Num_Yuukou3"
        Me.Num_Yuukou3.Size = New System.Drawing.Size(40, 21)
        Me.Num_Yuukou3.TabIndex = 11
        Me.Num_Yuukou3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Cbo_Kankei3
        '
        Me.Cbo_Kankei3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_Kankei3.FormattingEnabled = True
        Me.Cbo_Kankei3.Location = New System.Drawing.Point(94, 76)
        Me.Cbo_Kankei3.Name = "Cbo_Kankei3"
        Me.Cbo_Kankei3.Size = New System.Drawing.Size(60, 20)
        Me.Cbo_Kankei3.TabIndex = 10
        '
        'Lab_Seiryoku3
        '
        Me.Lab_Seiryoku3.Location = New System.Drawing.Point(4, 80)
        Me.Lab_Seiryoku3.Name = "Lab_Seiryoku3"
        Me.Lab_Seiryoku3.Size = New System.Drawing.Size(89, 12)
        Me.Lab_Seiryoku3.TabIndex = 9
        Me.Lab_Seiryoku3.Text = "势力3"
        Me.Lab_Seiryoku3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Num_Yuukou2
        '
        Me.Num_Yuukou2.Location = New System.Drawing.Point(158, 52)
        Me.Num_Yuukou2.Name = "Num_Yuukou2"
        Me.Num_Yuukou2.Size = New System.Drawing.Size(40, 21)
        Me.Num_Yuukou2.TabIndex = 8
        Me.Num_Yuukou2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Cbo_Kankei2
        '
        Me.Cbo_Kankei2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_Kankei2.FormattingEnabled = True
        Me.Cbo_Kankei2.Location = New System.Drawing.Point(94, 52)
        Me.Cbo_Kankei2.Name = "Cbo_Kankei2"
        Me.Cbo_Kankei2.Size = New System.Drawing.Size(60, 20)
        Me.Cbo_Kankei2.TabIndex = 7
        '
        'Lab_Seiryoku2
        '
        Me.Lab_Seiryoku2.Location = New System.Drawing.Point(4, 56)
        Me.Lab_Seiryoku2.Name = "Lab_Seiryoku2"
        Me.Lab_Seiryoku2.Size = New System.Drawing.Size(89, 12)
        Me.Lab_Seiryoku2.TabIndex = 6
        Me.Lab_Seiryoku2.Text = "势力2"
        Me.Lab_Seiryoku2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Num_Yuukou1
        '
        Me.Num_Yuukou1.Location = New System.Drawing.Point(158, 28)
        Me.Num_Yuukou1.Name = "Num_Yuukou1"
        Me.Num_Yuukou1.Size = New System.Drawing.Size(40, 21)
        Me.Num_Yuukou1.TabIndex = 5
        Me.Num_Yuukou1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Cbo_Kankei1
        '
        Me.Cbo_Kankei1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_Kankei1.FormattingEnabled = True
        Me.Cbo_Kankei1.Location = New System.Drawing.Point(94, 28)
        Me.Cbo_Kankei1.Name = "Cbo_Kankei1"
        Me.Cbo_Kankei1.Size = New System.Drawing.Size(60, 20)
        Me.Cbo_Kankei1.TabIndex = 4
        '
        'Lab_Seiryoku1
        '
        Me.Lab_Seiryoku1.Location = New System.Drawing.Point(4, 32)
        Me.Lab_Seiryoku1.Name = "Lab_Seiryoku1"
        Me.Lab_Seiryoku1.Size = New System.Drawing.Size(89, 12)
        Me.Lab_Seiryoku1.TabIndex = 3
        Me.Lab_Seiryoku1.Text = "势力1"
        Me.Lab_Seiryoku1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Num_Yuukou0
        '
        Me.Num_Yuukou0.Location = New System.Drawing.Point(158, 4)
        Me.Num_Yuukou0.Name = "Num_Yuukou0"
        Me.Num_Yuukou0.Size = New System.Drawing.Size(40, 21)
        Me.Num_Yuukou0.TabIndex = 2
        Me.Num_Yuukou0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Cbo_Kankei0
        '
        Me.Cbo_Kankei0.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_Kankei0.FormattingEnabled = True
        Me.Cbo_Kankei0.Location = New System.Drawing.Point(94, 4)
        Me.Cbo_Kankei0.Name = "Cbo_Kankei0"
        Me.Cbo_Kankei0.Size = New System.Drawing.Size(60, 20)
        Me.Cbo_Kankei0.TabIndex = 1
        '
        'Lab_Seiryoku0
        '
        Me.Lab_Seiryoku0.Location = New System.Drawing.Point(4, 8)
        Me.Lab_Seiryoku0.Name = "Lab_Seiryoku0"
        Me.Lab_Seiryoku0.Size = New System.Drawing.Size(89, 12)
        Me.Lab_Seiryoku0.TabIndex = 0
        Me.Lab_Seiryoku0.Text = "势力0"
        Me.Lab_Seiryoku0.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_Container
        '
        Me.Panel_Container.AutoScroll = True
        Me.Panel_Container.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_Container.Controls.Add(Me.Panel_Gaikou)
        Me.Panel_Container.Location = New System.Drawing.Point(210, 144)
        Me.Panel_Container.Name = "Panel_Container"
        Me.Panel_Container.Size = New System.Drawing.Size(223, 126)
        Me.Panel_Container.TabIndex = 3
        '
        'Panel_Func
        '
        Me.Panel_Func.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_Func.Controls.Add(Me.Func_Apply)
        Me.Panel_Func.Controls.Add(Me.Func_Undo)
        Me.Panel_Func.Controls.Add(Me.Func_Max)
        Me.Panel_Func.Controls.Add(Me.Func_Min)
        Me.Panel_Func.Location = New System.Drawing.Point(266, 110)
        Me.Panel_Func.Name = "Panel_Func"
        Me.Panel_Func.Size = New System.Drawing.Size(105, 30)
        Me.Panel_Func.TabIndex = 5
        '
        'Func_Apply
        '
        Me.Func_Apply.Image = My.Resources.Resources.Func_Apply
        Me.Func_Apply.Location = New System.Drawing.Point(77, 2)
        Me.Func_Apply.Name = "Func_Apply"
        Me.Func_Apply.Size = New System.Drawing.Size(24, 24)
        Me.Func_Apply.TabIndex = 3
        Me.Func_Apply.UseVisualStyleBackColor = True
        '
        'Func_Undo
        '
        Me.Func_Undo.Image = My.Resources.Resources.Func_Undo
        Me.Func_Undo.Location = New System.Drawing.Point(52, 2)
        Me.Func_Undo.Name = "Func_Undo"
        Me.Func_Undo.Size = New System.Drawing.Size(24, 24)
        Me.Func_Undo.TabIndex = 2
        Me.Func_Undo.UseVisualStyleBackColor = True
        '
        'Func_Max
        '
        Me.Func_Max.Image = My.Resources.Resources.Func_Max
        Me.Func_Max.Location = New System.Drawing.Point(2, 2)
        Me.Func_Max.Name = "Func_Max"
        Me.Func_Max.Size = New System.Drawing.Size(24, 24)
        Me.Func_Max.TabIndex = 0
        Me.Func_Max.UseVisualStyleBackColor = True
        '
        'Func_Min
        '
        Me.Func_Min.Image = My.Resources.Resources.Func_Min
        Me.Func_Min.Location = New System.Drawing.Point(27, 2)
        Me.Func_Min.Name = "Func_Min"
        Me.Func_Min.Size = New System.Drawing.Size(24, 24)
        Me.Func_Min.TabIndex = 1
        Me.Func_Min.UseVisualStyleBackColor = True
        '
        'fSeiryoku
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(437, 274)
        Me.Controls.Add(Me.Panel_Func)
        Me.Controls.Add(Me.Panel_Container)
        Me.Controls.Add(Me.Panel_Seiryokuchi)
        Me.Controls.Add(Me.Panel_Hani)
        Me.Controls.Add(Me.Panel_Gaikyou)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = My.Resources.Resources.Icon
        Me.MaximizeBox = False
        Me.Name = "fSeiryoku"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "势力"
        Me.Panel_Gaikyou.ResumeLayout(False)
        Me.Panel_Gaikyou.PerformLayout()
        CType(Me.Pic_Sousui, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_Hani.ResumeLayout(False)
        Me.Panel_Hani.PerformLayout()
        CType(Me.Num_Machi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Num_Kantai, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Num_Koukaishi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Num_Kinka, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_Seiryokuchi.ResumeLayout(False)
        Me.Panel_Seiryokuchi.PerformLayout()
        CType(Me.Num_Shintairiku, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Num_Touajia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Num_Tounanajia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Num_Indoyou, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Num_Afurika, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Num_Chichuukai, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Num_Hokkai, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Num_Seiryokuchi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_Gaikou.ResumeLayout(False)
        CType(Me.Num_Yuukou24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Num_Yuukou23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Num_Yuukou22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Num_Yuukou21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Num_Yuukou20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Num_Yuukou19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Num_Yuukou18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Num_Yuukou17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Num_Yuukou16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Num_Yuukou15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Num_Yuukou14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Num_Yuukou13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Num_Yuukou12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Num_Yuukou11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Num_Yuukou10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Num_Yuukou9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Num_Yuukou8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Num_Yuukou7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Num_Yuukou6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Num_Yuukou5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Num_Yuukou4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Num_Yuukou3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Num_Yuukou2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Num_Yuukou1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Num_Yuukou0, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_Container.ResumeLayout(False)
        Me.Panel_Func.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
