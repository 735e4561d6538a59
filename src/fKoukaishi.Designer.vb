<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fKoukaishi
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
        Me.Panel_Gaikyou = New System.Windows.Forms.Panel
        Me.Pic_Kao = New System.Windows.Forms.PictureBox
        Me.Num_Kao2 = New System.Windows.Forms.NumericUpDown
        Me.Lab_Kao2 = New System.Windows.Forms.Label
        Me.Num_Kao = New System.Windows.Forms.NumericUpDown
        Me.Lab_Kao = New System.Windows.Forms.Label
        Me.Dom_Tantou = New System.Windows.Forms.DomainUpDown
        Me.Cbo_Seiryoku = New System.Windows.Forms.ComboBox
        Me.Cbo_Koukaishi = New System.Windows.Forms.ComboBox
        Me.Panel_Reberu = New System.Windows.Forms.Panel
        Me.Lab_Reberu = New System.Windows.Forms.Label
        Me.Num_Reberu = New System.Windows.Forms.NumericUpDown
        Me.Num_Keiken2 = New System.Windows.Forms.NumericUpDown
        Me.Num_Keiken = New System.Windows.Forms.NumericUpDown
        Me.Num_Reberu2 = New System.Windows.Forms.NumericUpDown
        Me.Lab_Reberu1 = New System.Windows.Forms.Label
        Me.Lab_Reberu2 = New System.Windows.Forms.Label
        Me.Num_Reberu1 = New System.Windows.Forms.NumericUpDown
        Me.Num_Keiken1 = New System.Windows.Forms.NumericUpDown
        Me.Panel_Nouryoku = New System.Windows.Forms.Panel
        Me.Lab_Tairyoku = New System.Windows.Forms.Label
        Me.Num_Unsei = New System.Windows.Forms.NumericUpDown
        Me.Num_Tairyoku = New System.Windows.Forms.NumericUpDown
        Me.Lab_Unsei = New System.Windows.Forms.Label
        Me.Lab_Binshou = New System.Windows.Forms.Label
        Me.Num_Chiryoku = New System.Windows.Forms.NumericUpDown
        Me.Num_Binshou = New System.Windows.Forms.NumericUpDown
        Me.Lab_Chiryoku = New System.Windows.Forms.Label
        Me.Lab_Miryoku = New System.Windows.Forms.Label
        Me.Num_Seishin = New System.Windows.Forms.NumericUpDown
        Me.Num_Miryoku = New System.Windows.Forms.NumericUpDown
        Me.Lab_Seishin = New System.Windows.Forms.Label
        Me.Panel_Ginou = New System.Windows.Forms.Panel
        Me.Lab_Kansatsuryoku = New System.Windows.Forms.Label
        Me.Num_Kansatsuryoku = New System.Windows.Forms.NumericUpDown
        Me.Lab_Bouryakujutsu = New System.Windows.Forms.Label
        Me.Num_Bouryakujutsu = New System.Windows.Forms.NumericUpDown
        Me.Lab_Settokuryoku = New System.Windows.Forms.Label
        Me.Num_Settokuryoku = New System.Windows.Forms.NumericUpDown
        Me.Lab_Meichuuryoku = New System.Windows.Forms.Label
        Me.Num_Meichuuryoku = New System.Windows.Forms.NumericUpDown
        Me.Lab_Kentoujutsu = New System.Windows.Forms.Label
        Me.Num_Kentoujutsu = New System.Windows.Forms.NumericUpDown
        Me.Lab_Kaikeijutsu = New System.Windows.Forms.Label
        Me.Num_Kaikeijutsu = New System.Windows.Forms.NumericUpDown
        Me.Lab_Sokuryoujutsu = New System.Windows.Forms.Label
        Me.Num_Sokuryoujutsu = New System.Windows.Forms.NumericUpDown
        Me.Lab_Sousenjutsu = New System.Windows.Forms.Label
        Me.Num_Sousenjutsu = New System.Windows.Forms.NumericUpDown
        Me.Lab_Tousotsuryoku = New System.Windows.Forms.Label
        Me.Num_Tousotsuryoku = New System.Windows.Forms.NumericUpDown
        Me.Lab_Seimeiryoku = New System.Windows.Forms.Label
        Me.Num_Seimeiryoku = New System.Windows.Forms.NumericUpDown
        Me.Panel_Func = New System.Windows.Forms.Panel
        Me.Func_Apply = New System.Windows.Forms.Button
        Me.Func_Undo = New System.Windows.Forms.Button
        Me.Func_Max = New System.Windows.Forms.Button
        Me.Func_Min = New System.Windows.Forms.Button
        Me.Lab_Tantou = New System.Windows.Forms.Label
        Me.Panel_Gaikyou.SuspendLayout()
        CType(Me.Pic_Kao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Num_Kao2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Num_Kao, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_Reberu.SuspendLayout()
        CType(Me.Num_Reberu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Num_Keiken2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Num_Keiken, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Num_Reberu2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Num_Reberu1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Num_Keiken1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_Nouryoku.SuspendLayout()
        CType(Me.Num_Unsei, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Num_Tairyoku, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Num_Chiryoku, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Num_Binshou, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Num_Seishin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Num_Miryoku, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_Ginou.SuspendLayout()
        CType(Me.Num_Kansatsuryoku, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Num_Bouryakujutsu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Num_Settokuryoku, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Num_Meichuuryoku, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Num_Kentoujutsu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Num_Kaikeijutsu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Num_Sokuryoujutsu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Num_Sousenjutsu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Num_Tousotsuryoku, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Num_Seimeiryoku, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_Func.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel_Gaikyou
        '
        Me.Panel_Gaikyou.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_Gaikyou.Controls.Add(Me.Lab_Tantou)
        Me.Panel_Gaikyou.Controls.Add(Me.Pic_Kao)
        Me.Panel_Gaikyou.Controls.Add(Me.Num_Kao2)
        Me.Panel_Gaikyou.Controls.Add(Me.Lab_Kao2)
        Me.Panel_Gaikyou.Controls.Add(Me.Num_Kao)
        Me.Panel_Gaikyou.Controls.Add(Me.Lab_Kao)
        Me.Panel_Gaikyou.Controls.Add(Me.Dom_Tantou)
        Me.Panel_Gaikyou.Controls.Add(Me.Cbo_Seiryoku)
        Me.Panel_Gaikyou.Controls.Add(Me.Cbo_Koukaishi)
        Me.Panel_Gaikyou.Location = New System.Drawing.Point(4, 4)
        Me.Panel_Gaikyou.Name = "Panel_Gaikyou"
        Me.Panel_Gaikyou.Size = New System.Drawing.Size(276, 78)
        Me.Panel_Gaikyou.TabIndex = 0
        '
        'Pic_Kao
        '
        Me.Pic_Kao.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pic_Kao.Location = New System.Drawing.Point(4, 4)
        Me.Pic_Kao.Name = "Pic_Kao"
        Me.Pic_Kao.Size = New System.Drawing.Size(58, 68)
        Me.Pic_Kao.TabIndex = 0
        Me.Pic_Kao.TabStop = False
        '
        'Num_Kao2
        '
        Me.Num_Kao2.Location = New System.Drawing.Point(96, 52)
        Me.Num_Kao2.Maximum = New Decimal(New Integer() {6, 0, 0, 0})
        Me.Num_Kao2.Name = "Num_Kao2"
        Me.Num_Kao2.Size = New System.Drawing.Size(40, 21)
        Me.Num_Kao2.TabIndex = 8
        Me.Num_Kao2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lab_Kao2
        '
        Me.Lab_Kao2.AutoSize = True
        Me.Lab_Kao2.Location = New System.Drawing.Point(66, 56)
        Me.Lab_Kao2.Name = "Lab_Kao2"
        Me.Lab_Kao2.Size = New System.Drawing.Size(29, 12)
        Me.Lab_Kao2.TabIndex = 7
        Me.Lab_Kao2.Text = "偏移"
        '
        'Num_Kao
        '
        Me.Num_Kao.Location = New System.Drawing.Point(96, 28)
        Me.Num_Kao.Maximum = New Decimal(New Integer() {212, 0, 0, 0})
        Me.Num_Kao.Name = "Num_Kao"
        Me.Num_Kao.Size = New System.Drawing.Size(40, 21)
        Me.Num_Kao.TabIndex = 6
        Me.Num_Kao.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lab_Kao
        '
        Me.Lab_Kao.AutoSize = True
        Me.Lab_Kao.Location = New System.Drawing.Point(66, 32)
        Me.Lab_Kao.Name = "Lab_Kao"
        Me.Lab_Kao.Size = New System.Drawing.Size(29, 12)
        Me.Lab_Kao.TabIndex = 5
        Me.Lab_Kao.Text = "头像"
        '
        'Dom_Tantou
        '
        Me.Dom_Tantou.Enabled = False
        Me.Dom_Tantou.Location = New System.Drawing.Point(202, 52)
        Me.Dom_Tantou.Name = "Dom_Tantou"
        Me.Dom_Tantou.ReadOnly = True
        Me.Dom_Tantou.Size = New System.Drawing.Size(68, 21)
        Me.Dom_Tantou.TabIndex = 4
        '
        'Cbo_Seiryoku
        '
        Me.Cbo_Seiryoku.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_Seiryoku.FormattingEnabled = True
        Me.Cbo_Seiryoku.Location = New System.Drawing.Point(162, 28)
        Me.Cbo_Seiryoku.Name = "Cbo_Seiryoku"
        Me.Cbo_Seiryoku.Size = New System.Drawing.Size(108, 20)
        Me.Cbo_Seiryoku.TabIndex = 2
        '
        'Cbo_Koukaishi
        '
        Me.Cbo_Koukaishi.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_Koukaishi.Enabled = False
        Me.Cbo_Koukaishi.FormattingEnabled = True
        Me.Cbo_Koukaishi.Location = New System.Drawing.Point(66, 4)
        Me.Cbo_Koukaishi.Name = "Cbo_Koukaishi"
        Me.Cbo_Koukaishi.Size = New System.Drawing.Size(204, 20)
        Me.Cbo_Koukaishi.TabIndex = 1
        '
        'Panel_Reberu
        '
        Me.Panel_Reberu.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_Reberu.Controls.Add(Me.Lab_Reberu)
        Me.Panel_Reberu.Controls.Add(Me.Num_Reberu)
        Me.Panel_Reberu.Controls.Add(Me.Num_Keiken2)
        Me.Panel_Reberu.Controls.Add(Me.Num_Keiken)
        Me.Panel_Reberu.Controls.Add(Me.Num_Reberu2)
        Me.Panel_Reberu.Controls.Add(Me.Lab_Reberu1)
        Me.Panel_Reberu.Controls.Add(Me.Lab_Reberu2)
        Me.Panel_Reberu.Controls.Add(Me.Num_Reberu1)
        Me.Panel_Reberu.Controls.Add(Me.Num_Keiken1)
        Me.Panel_Reberu.Location = New System.Drawing.Point(4, 86)
        Me.Panel_Reberu.Name = "Panel_Reberu"
        Me.Panel_Reberu.Size = New System.Drawing.Size(172, 78)
        Me.Panel_Reberu.TabIndex = 1
        '
        'Lab_Reberu
        '
        Me.Lab_Reberu.AutoSize = True
        Me.Lab_Reberu.Location = New System.Drawing.Point(4, 8)
        Me.Lab_Reberu.Name = "Lab_Reberu"
        Me.Lab_Reberu.Size = New System.Drawing.Size(53, 12)
        Me.Lab_Reberu.TabIndex = 0
        Me.Lab_Reberu.Text = "等　　级"
        '
        'Num_Reberu
        '
        Me.Num_Reberu.Enabled = False
        Me.Num_Reberu.Location = New System.Drawing.Point(58, 4)
        Me.Num_Reberu.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.Num_Reberu.Name = "Num_Reberu"
        Me.Num_Reberu.Size = New System.Drawing.Size(40, 21)
        Me.Num_Reberu.TabIndex = 1
        Me.Num_Reberu.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Num_Keiken2
        '
        Me.Num_Keiken2.Location = New System.Drawing.Point(102, 52)
        Me.Num_Keiken2.Maximum = New Decimal(New Integer() {300000, 0, 0, 0})
        Me.Num_Keiken2.Name = "Num_Keiken2"
        Me.Num_Keiken2.Size = New System.Drawing.Size(64, 21)
        Me.Num_Keiken2.TabIndex = 8
        Me.Num_Keiken2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Num_Keiken
        '
        Me.Num_Keiken.Enabled = False
        Me.Num_Keiken.Location = New System.Drawing.Point(102, 4)
        Me.Num_Keiken.Maximum = New Decimal(New Integer() {600000, 0, 0, 0})
        Me.Num_Keiken.Name = "Num_Keiken"
        Me.Num_Keiken.Size = New System.Drawing.Size(64, 21)
        Me.Num_Keiken.TabIndex = 2
        Me.Num_Keiken.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Num_Reberu2
        '
        Me.Num_Reberu2.Location = New System.Drawing.Point(58, 52)
        Me.Num_Reberu2.Name = "Num_Reberu2"
        Me.Num_Reberu2.Size = New System.Drawing.Size(40, 21)
        Me.Num_Reberu2.TabIndex = 7
        Me.Num_Reberu2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lab_Reberu1
        '
        Me.Lab_Reberu1.AutoSize = True
        Me.Lab_Reberu1.Location = New System.Drawing.Point(4, 32)
        Me.Lab_Reberu1.Name = "Lab_Reberu1"
        Me.Lab_Reberu1.Size = New System.Drawing.Size(53, 12)
        Me.Lab_Reberu1.TabIndex = 3
        Me.Lab_Reberu1.Text = "航海等级"
        '
        'Lab_Reberu2
        '
        Me.Lab_Reberu2.AutoSize = True
        Me.Lab_Reberu2.Location = New System.Drawing.Point(4, 56)
        Me.Lab_Reberu2.Name = "Lab_Reberu2"
        Me.Lab_Reberu2.Size = New System.Drawing.Size(53, 12)
        Me.Lab_Reberu2.TabIndex = 6
        Me.Lab_Reberu2.Text = "担当等级"
        '
        'Num_Reberu1
        '
        Me.Num_Reberu1.Location = New System.Drawing.Point(58, 28)
        Me.Num_Reberu1.Name = "Num_Reberu1"
        Me.Num_Reberu1.Size = New System.Drawing.Size(40, 21)
        Me.Num_Reberu1.TabIndex = 4
        Me.Num_Reberu1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Num_Keiken1
        '
        Me.Num_Keiken1.Location = New System.Drawing.Point(102, 28)
        Me.Num_Keiken1.Maximum = New Decimal(New Integer() {300000, 0, 0, 0})
        Me.Num_Keiken1.Name = "Num_Keiken1"
        Me.Num_Keiken1.Size = New System.Drawing.Size(64, 21)
        Me.Num_Keiken1.TabIndex = 5
        Me.Num_Keiken1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Panel_Nouryoku
        '
        Me.Panel_Nouryoku.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_Nouryoku.Controls.Add(Me.Lab_Tairyoku)
        Me.Panel_Nouryoku.Controls.Add(Me.Num_Unsei)
        Me.Panel_Nouryoku.Controls.Add(Me.Num_Tairyoku)
        Me.Panel_Nouryoku.Controls.Add(Me.Lab_Unsei)
        Me.Panel_Nouryoku.Controls.Add(Me.Lab_Binshou)
        Me.Panel_Nouryoku.Controls.Add(Me.Num_Chiryoku)
        Me.Panel_Nouryoku.Controls.Add(Me.Num_Binshou)
        Me.Panel_Nouryoku.Controls.Add(Me.Lab_Chiryoku)
        Me.Panel_Nouryoku.Controls.Add(Me.Lab_Miryoku)
        Me.Panel_Nouryoku.Controls.Add(Me.Num_Seishin)
        Me.Panel_Nouryoku.Controls.Add(Me.Num_Miryoku)
        Me.Panel_Nouryoku.Controls.Add(Me.Lab_Seishin)
        Me.Panel_Nouryoku.Location = New System.Drawing.Point(22, 168)
        Me.Panel_Nouryoku.Name = "Panel_Nouryoku"
        Me.Panel_Nouryoku.Size = New System.Drawing.Size(154, 78)
        Me.Panel_Nouryoku.TabIndex = 2
        '
        'Lab_Tairyoku
        '
        Me.Lab_Tairyoku.AutoSize = True
        Me.Lab_Tairyoku.Location = New System.Drawing.Point(4, 8)
        Me.Lab_Tairyoku.Name = "Lab_Tairyoku"
        Me.Lab_Tairyoku.Size = New System.Drawing.Size(29, 12)
        Me.Lab_Tairyoku.TabIndex = 0
        Me.Lab_Tairyoku.Text = "体力"
        '
        'Num_Unsei
        '
        Me.Num_Unsei.Location = New System.Drawing.Point(108, 52)
        Me.Num_Unsei.Name = "Num_Unsei"
        Me.Num_Unsei.Size = New System.Drawing.Size(40, 21)
        Me.Num_Unsei.TabIndex = 11
        Me.Num_Unsei.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Num_Tairyoku
        '
        Me.Num_Tairyoku.Location = New System.Drawing.Point(34, 4)
        Me.Num_Tairyoku.Name = "Num_Tairyoku"
        Me.Num_Tairyoku.Size = New System.Drawing.Size(40, 21)
        Me.Num_Tairyoku.TabIndex = 1
        Me.Num_Tairyoku.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lab_Unsei
        '
        Me.Lab_Unsei.AutoSize = True
        Me.Lab_Unsei.Location = New System.Drawing.Point(78, 56)
        Me.Lab_Unsei.Name = "Lab_Unsei"
        Me.Lab_Unsei.Size = New System.Drawing.Size(29, 12)
        Me.Lab_Unsei.TabIndex = 10
        Me.Lab_Unsei.Text = "运气"
        '
        'Lab_Binshou
        '
        Me.Lab_Binshou.AutoSize = True
        Me.Lab_Binshou.Location = New System.Drawing.Point(4, 32)
        Me.Lab_Binshou.Name = "Lab_Binshou"
        Me.Lab_Binshou.Size = New System.Drawing.Size(29, 12)
        Me.Lab_Binshou.TabIndex = 2
        Me.Lab_Binshou.Text = "敏捷"
        '
        'Num_Chiryoku
        '
        Me.Num_Chiryoku.Location = New System.Drawing.Point(108, 28)
        Me.Num_Chiryoku.Name = "Num_Chiryoku"
        Me.Num_Chiryoku.Size = New System.Drawing.Size(40, 21)
        Me.Num_Chiryoku.TabIndex = 9
        Me.Num_Chiryoku.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Num_Binshou
        '
        Me.Num_Binshou.Location = New System.Drawing.Point(34, 28)
        Me.Num_Binshou.Name = "Num_Binshou"
        Me.Num_Binshou.Size = New System.Drawing.Size(40, 21)
        Me.Num_Binshou.TabIndex = 3
        Me.Num_Binshou.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lab_Chiryoku
        '
        Me.Lab_Chiryoku.AutoSize = True
        Me.Lab_Chiryoku.Location = New System.Drawing.Point(78, 32)
        Me.Lab_Chiryoku.Name = "Lab_Chiryoku"
        Me.Lab_Chiryoku.Size = New System.Drawing.Size(29, 12)
        Me.Lab_Chiryoku.TabIndex = 8
        Me.Lab_Chiryoku.Text = "智力"
        '
        'Lab_Miryoku
        '
        Me.Lab_Miryoku.AutoSize = True
        Me.Lab_Miryoku.Location = New System.Drawing.Point(4, 56)
        Me.Lab_Miryoku.Name = "Lab_Miryoku"
        Me.Lab_Miryoku.Size = New System.Drawing.Size(29, 12)
        Me.Lab_Miryoku.TabIndex = 4
        Me.Lab_Miryoku.Text = "魅力"
        '
        'Num_Seishin
        '
        Me.Num_Seishin.Location = New System.Drawing.Point(108, 4)
        Me.Num_Seishin.Name = "Num_Seishin"
        Me.Num_Seishin.Size = New System.Drawing.Size(40, 21)
        Me.Num_Seishin.TabIndex = 7
        Me.Num_Seishin.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Num_Miryoku
        '
        Me.Num_Miryoku.Location = New System.Drawing.Point(34, 52)
        Me.Num_Miryoku.Name = "Num_Miryoku"
        Me.Num_Miryoku.Size = New System.Drawing.Size(40, 21)
        Me.Num_Miryoku.TabIndex = 5
        Me.Num_Miryoku.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lab_Seishin
        '
        Me.Lab_Seishin.AutoSize = True
        Me.Lab_Seishin.Location = New System.Drawing.Point(78, 8)
        Me.Lab_Seishin.Name = "Lab_Seishin"
        Me.Lab_Seishin.Size = New System.Drawing.Size(29, 12)
        Me.Lab_Seishin.TabIndex = 6
        Me.Lab_Seishin.Text = "精神"
        '
        'Panel_Ginou
        '
        Me.Panel_Ginou.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_Ginou.Controls.Add(Me.Lab_Kansatsuryoku)
        Me.Panel_Ginou.Controls.Add(Me.Num_Kansatsuryoku)
        Me.Panel_Ginou.Controls.Add(Me.Lab_Bouryakujutsu)
        Me.Panel_Ginou.Controls.Add(Me.Num_Bouryakujutsu)
        Me.Panel_Ginou.Controls.Add(Me.Lab_Settokuryoku)
        Me.Panel_Ginou.Controls.Add(Me.Num_Settokuryoku)
        Me.Panel_Ginou.Controls.Add(Me.Lab_Meichuuryoku)
        Me.Panel_Ginou.Controls.Add(Me.Num_Meichuuryoku)
        Me.Panel_Ginou.Controls.Add(Me.Lab_Kentoujutsu)
        Me.Panel_Ginou.Controls.Add(Me.Num_Kentoujutsu)
        Me.Panel_Ginou.Controls.Add(Me.Lab_Kaikeijutsu)
        Me.Panel_Ginou.Controls.Add(Me.Num_Kaikeijutsu)
        Me.Panel_Ginou.Controls.Add(Me.Lab_Sokuryoujutsu)
        Me.Panel_Ginou.Controls.Add(Me.Num_Sokuryoujutsu)
        Me.Panel_Ginou.Controls.Add(Me.Lab_Sousenjutsu)
        Me.Panel_Ginou.Controls.Add(Me.Num_Sousenjutsu)
        Me.Panel_Ginou.Controls.Add(Me.Lab_Tousotsuryoku)
        Me.Panel_Ginou.Controls.Add(Me.Num_Tousotsuryoku)
        Me.Panel_Ginou.Controls.Add(Me.Lab_Seimeiryoku)
        Me.Panel_Ginou.Controls.Add(Me.Num_Seimeiryoku)
        Me.Panel_Ginou.Location = New System.Drawing.Point(180, 86)
        Me.Panel_Ginou.Name = "Panel_Ginou"
        Me.Panel_Ginou.Size = New System.Drawing.Size(154, 126)
        Me.Panel_Ginou.TabIndex = 3
        '
        'Lab_Kansatsuryoku
        '
        Me.Lab_Kansatsuryoku.AutoSize = True
        Me.Lab_Kansatsuryoku.Location = New System.Drawing.Point(78, 104)
        Me.Lab_Kansatsuryoku.Name = "Lab_Kansatsuryoku"
        Me.Lab_Kansatsuryoku.Size = New System.Drawing.Size(29, 12)
        Me.Lab_Kansatsuryoku.TabIndex = 18
        Me.Lab_Kansatsuryoku.Text = "观察"
        '
        'Num_Kansatsuryoku
        '
        Me.Num_Kansatsuryoku.Enabled = False
        Me.Num_Kansatsuryoku.Location = New System.Drawing.Point(108, 100)
        Me.Num_Kansatsuryoku.Maximum = New Decimal(New Integer() {400, 0, 0, 0})
        Me.Num_Kansatsuryoku.Name = "Num_Kansatsuryoku"
        Me.Num_Kansatsuryoku.Size = New System.Drawing.Size(40, 21)
        Me.Num_Kansatsuryoku.TabIndex = 19
        Me.Num_Kansatsuryoku.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lab_Bouryakujutsu
        '
        Me.Lab_Bouryakujutsu.AutoSize = True
        Me.Lab_Bouryakujutsu.Location = New System.Drawing.Point(78, 80)
        Me.Lab_Bouryakujutsu.Name = "Lab_Bouryakujutsu"
        Me.Lab_Bouryakujutsu.Size = New System.Drawing.Size(29, 12)
        Me.Lab_Bouryakujutsu.TabIndex = 16
        Me.Lab_Bouryakujutsu.Text = "谋略"
        '
        'Num_Bouryakujutsu
        '
        Me.Num_Bouryakujutsu.Enabled = False
        Me.Num_Bouryakujutsu.Location = New System.Drawing.Point(108, 76)
        Me.Num_Bouryakujutsu.Maximum = New Decimal(New Integer() {400, 0, 0, 0})
        Me.Num_Bouryakujutsu.Name = "Num_Bouryakujutsu"
        Me.Num_Bouryakujutsu.Size = New System.Drawing.Size(40, 21)
        Me.Num_Bouryakujutsu.TabIndex = 17
        Me.Num_Bouryakujutsu.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lab_Settokuryoku
        '
        Me.Lab_Settokuryoku.AutoSize = True
        Me.Lab_Settokuryoku.Location = New System.Drawing.Point(78, 56)
        Me.Lab_Settokuryoku.Name = "Lab_Settokuryoku"
        Me.Lab_Settokuryoku.Size = New System.Drawing.Size(29, 12)
        Me.Lab_Settokuryoku.TabIndex = 14
        Me.Lab_Settokuryoku.Text = "说服"
        '
        'Num_Settokuryoku
        '
        Me.Num_Settokuryoku.Enabled = False
        Me.Num_Settokuryoku.Location = New System.Drawing.Point(108, 52)
        Me.Num_Settokuryoku.Maximum = New Decimal(New Integer() {400, 0, 0, 0})
        Me.Num_Settokuryoku.Name = "Num_Settokuryoku"
        Me.Num_Settokuryoku.Size = New System.Drawing.Size(40, 21)
        Me.Num_Settokuryoku.TabIndex = 15
        Me.Num_Settokuryoku.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lab_Meichuuryoku
        '
        Me.Lab_Meichuuryoku.AutoSize = True
        Me.Lab_Meichuuryoku.Location = New System.Drawing.Point(78, 32)
        Me.Lab_Meichuuryoku.Name = "Lab_Meichuuryoku"
        Me.Lab_Meichuuryoku.Size = New System.Drawing.Size(29, 12)
        Me.Lab_Meichuuryoku.TabIndex = 12
        Me.Lab_Meichuuryoku.Text = "命中"
        '
        'Num_Meichuuryoku
        '
        Me.Num_Meichuuryoku.Enabled = False
        Me.Num_Meichuuryoku.Location = New System.Drawing.Point(108, 28)
        Me.Num_Meichuuryoku.Maximum = New Decimal(New Integer() {400, 0, 0, 0})
        Me.Num_Meichuuryoku.Name = "Num_Meichuuryoku"
        Me.Num_Meichuuryoku.Size = New System.Drawing.Size(40, 21)
        Me.Num_Meichuuryoku.TabIndex = 13
        Me.Num_Meichuuryoku.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lab_Kentoujutsu
        '
        Me.Lab_Kentoujutsu.AutoSize = True
        Me.Lab_Kentoujutsu.Location = New System.Drawing.Point(78, 8)
        Me.Lab_Kentoujutsu.Name = "Lab_Kentoujutsu"
        Me.Lab_Kentoujutsu.Size = New System.Drawing.Size(29, 12)
        Me.Lab_Kentoujutsu.TabIndex = 10
        Me.Lab_Kentoujutsu.Text = "剑术"
        '
        'Num_Kentoujutsu
        '
        Me.Num_Kentoujutsu.Enabled = False
        Me.Num_Kentoujutsu.Location = New System.Drawing.Point(108, 4)
        Me.Num_Kentoujutsu.Maximum = New Decimal(New Integer() {400, 0, 0, 0})
        Me.Num_Kentoujutsu.Name = "Num_Kentoujutsu"
        Me.Num_Kentoujutsu.Size = New System.Drawing.Size(40, 21)
        Me.Num_Kentoujutsu.TabIndex = 11
        Me.Num_Kentoujutsu.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lab_Kaikeijutsu
        '
        Me.Lab_Kaikeijutsu.AutoSize = True
        Me.Lab_Kaikeijutsu.Location = New System.Drawing.Point(4, 104)
        Me.Lab_Kaikeijutsu.Name = "Lab_Kaikeijutsu"
        Me.Lab_Kaikeijutsu.Size = New System.Drawing.Size(29, 12)
        Me.Lab_Kaikeijutsu.TabIndex = 8
        Me.Lab_Kaikeijutsu.Text = "会计"
        '
        'Num_Kaikeijutsu
        '
        Me.Num_Kaikeijutsu.Enabled = False
        Me.Num_Kaikeijutsu.Location = New System.Drawing.Point(34, 100)
        Me.Num_Kaikeijutsu.Maximum = New Decimal(New Integer() {400, 0, 0, 0})
        Me.Num_Kaikeijutsu.Name = "Num_Kaikeijutsu"
        Me.Num_Kaikeijutsu.Size = New System.Drawing.Size(40, 21)
        Me.Num_Kaikeijutsu.TabIndex = 9
        Me.Num_Kaikeijutsu.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lab_Sokuryoujutsu
        '
        Me.Lab_Sokuryoujutsu.AutoSize = True
        Me.Lab_Sokuryoujutsu.Location = New System.Drawing.Point(4, 80)
        Me.Lab_Sokuryoujutsu.Name = "Lab_Sokuryoujutsu"
        Me.Lab_Sokuryoujutsu.Size = New System.Drawing.Size(29, 12)
        Me.Lab_Sokuryoujutsu.TabIndex = 6
        Me.Lab_Sokuryoujutsu.Text = "测量"
        '
        'Num_Sokuryoujutsu
        '
        Me.Num_Sokuryoujutsu.Enabled = False
        Me.Num_Sokuryoujutsu.Location = New System.Drawing.Point(34, 76)
        Me.Num_Sokuryoujutsu.Maximum = New Decimal(New Integer() {400, 0, 0, 0})
        Me.Num_Sokuryoujutsu.Name = "Num_Sokuryoujutsu"
        Me.Num_Sokuryoujutsu.Size = New System.Drawing.Size(40, 21)
        Me.Num_Sokuryoujutsu.TabIndex = 7
        Me.Num_Sokuryoujutsu.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lab_Sousenjutsu
        '
        Me.Lab_Sousenjutsu.AutoSize = True
        Me.Lab_Sousenjutsu.Location = New System.Drawing.Point(4, 56)
        Me.Lab_Sousenjutsu.Name = "Lab_Sousenjutsu"
        Me.Lab_Sousenjutsu.Size = New System.Drawing.Size(29, 12)
        Me.Lab_Sousenjutsu.TabIndex = 4
        Me.Lab_Sousenjutsu.Text = "驾驶"
        '
        'Num_Sousenjutsu
        '
        Me.Num_Sousenjutsu.Enabled = False
        Me.Num_Sousenjutsu.Location = New System.Drawing.Point(34, 52)
        Me.Num_Sousenjutsu.Maximum = New Decimal(New Integer() {400, 0, 0, 0})
        Me.Num_Sousenjutsu.Name = "Num_Sousenjutsu"
        Me.Num_Sousenjutsu.Size = New System.Drawing.Size(40, 21)
        Me.Num_Sousenjutsu.TabIndex = 5
        Me.Num_Sousenjutsu.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lab_Tousotsuryoku
        '
        Me.Lab_Tousotsuryoku.AutoSize = True
        Me.Lab_Tousotsuryoku.Location = New System.Drawing.Point(4, 32)
        Me.Lab_Tousotsuryoku.Name = "Lab_Tousotsuryoku"
        Me.Lab_Tousotsuryoku.Size = New System.Drawing.Size(29, 12)
        Me.Lab_Tousotsuryoku.TabIndex = 2
        Me.Lab_Tousotsuryoku.Text = "统率"
        '
        'Num_Tousotsuryoku
        '
        Me.Num_Tousotsuryoku.Enabled = False
        Me.Num_Tousotsuryoku.Location = New System.Drawing.Point(34, 28)
        Me.Num_Tousotsuryoku.Maximum = New Decimal(New Integer() {400, 0, 0, 0})
        Me.Num_Tousotsuryoku.Name = "Num_Tousotsuryoku"
        Me.Num_Tousotsuryoku.Size = New System.Drawing.Size(40, 21)
        Me.Num_Tousotsuryoku.TabIndex = 3
        Me.Num_Tousotsuryoku.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lab_Seimeiryoku
        '
        Me.Lab_Seimeiryoku.AutoSize = True
        Me.Lab_Seimeiryoku.Location = New System.Drawing.Point(4, 8)
        Me.Lab_Seimeiryoku.Name = "Lab_Seimeiryoku"
        Me.Lab_Seimeiryoku.Size = New System.Drawing.Size(29, 12)
        Me.Lab_Seimeiryoku.TabIndex = 0
        Me.Lab_Seimeiryoku.Text = "生命"
        '
        'Num_Seimeiryoku
        '
        Me.Num_Seimeiryoku.Enabled = False
        Me.Num_Seimeiryoku.Location = New System.Drawing.Point(34, 4)
        Me.Num_Seimeiryoku.Maximum = New Decimal(New Integer() {400, 0, 0, 0})
        Me.Num_Seimeiryoku.Name = "Num_Seimeiryoku"
        Me.Num_Seimeiryoku.Size = New System.Drawing.Size(40, 21)
        Me.Num_Seimeiryoku.TabIndex = 1
        Me.Num_Seimeiryoku.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Panel_Func
        '
        Me.Panel_Func.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_Func.Controls.Add(Me.Func_Apply)
        Me.Panel_Func.Controls.Add(Me.Func_Undo)
        Me.Panel_Func.Controls.Add(Me.Func_Max)
        Me.Panel_Func.Controls.Add(Me.Func_Min)
        Me.Panel_Func.Location = New System.Drawing.Point(180, 216)
        Me.Panel_Func.Name = "Panel_Func"
        Me.Panel_Func.Size = New System.Drawing.Size(105, 30)
        Me.Panel_Func.TabIndex = 4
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
        'Lab_Tantou
        '
        Me.Lab_Tantou.AutoSize = True
        Me.Lab_Tantou.Location = New System.Drawing.Point(172, 56)
        Me.Lab_Tantou.Name = "Lab_Tantou"
        Me.Lab_Tantou.Size = New System.Drawing.Size(29, 12)
        Me.Lab_Tantou.TabIndex = 3
        Me.Lab_Tantou.Text = "担当"
        '
        'fKoukaishi
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(338, 250)
        Me.Controls.Add(Me.Panel_Func)
        Me.Controls.Add(Me.Panel_Ginou)
        Me.Controls.Add(Me.Panel_Nouryoku)
        Me.Controls.Add(Me.Panel_Reberu)
        Me.Controls.Add(Me.Panel_Gaikyou)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = My.Resources.Resources.Icon
        Me.MaximizeBox = False
        Me.Name = "fKoukaishi"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "航海士"
        Me.Panel_Gaikyou.ResumeLayout(False)
        Me.Panel_Gaikyou.PerformLayout()
        CType(Me.Pic_Kao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Num_Kao2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Num_Kao, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_Reberu.ResumeLayout(False)
        Me.Panel_Reberu.PerformLayout()
        CType(Me.Num_Reberu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Num_Keiken2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Num_Keiken, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Num_Reberu2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Num_Reberu1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Num_Keiken1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_Nouryoku.ResumeLayout(False)
        Me.Panel_Nouryoku.PerformLayout()
        CType(Me.Num_Unsei, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Num_Tairyoku, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Num_Chiryoku, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Num_Binshou, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Num_Seishin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Num_Miryoku, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_Ginou.ResumeLayout(False)
        Me.Panel_Ginou.PerformLayout()
        CType(Me.Num_Kansatsuryoku, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Num_Bouryakujutsu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Num_Settokuryoku, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Num_Meichuuryoku, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Num_Kentoujutsu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Num_Kaikeijutsu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Num_Sokuryoujutsu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Num_Sousenjutsu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Num_Tousotsuryoku, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Num_Seimeiryoku, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_Func.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel_Gaikyou As System.Windows.Forms.Panel
    Friend WithEvents Pic_Kao As System.Windows.Forms.PictureBox
    Friend WithEvents Cbo_Koukaishi As System.Windows.Forms.ComboBox
    Friend WithEvents Cbo_Seiryoku As System.Windows.Forms.ComboBox
    Friend WithEvents Dom_Tantou As System.Windows.Forms.DomainUpDown
    Friend WithEvents Lab_Kao As System.Windows.Forms.Label
    Friend WithEvents Num_Kao As System.Windows.Forms.NumericUpDown
    Friend WithEvents Lab_Kao2 As System.Windows.Forms.Label
    Friend WithEvents Num_Kao2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Panel_Reberu As System.Windows.Forms.Panel
    Friend WithEvents Lab_Reberu As System.Windows.Forms.Label
    Friend WithEvents Num_Reberu As System.Windows.Forms.NumericUpDown
    Friend WithEvents Num_Keiken2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Num_Keiken As System.Windows.Forms.NumericUpDown
    Friend WithEvents Num_Reberu2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Lab_Reberu1 As System.Windows.Forms.Label
    Friend WithEvents Lab_Reberu2 As System.Windows.Forms.Label
    Friend WithEvents Num_Reberu1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Num_Keiken1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Panel_Nouryoku As System.Windows.Forms.Panel
    Friend WithEvents Lab_Tairyoku As System.Windows.Forms.Label
    Friend WithEvents Num_Unsei As System.Windows.Forms.NumericUpDown
    Friend WithEvents Num_Tairyoku As System.Windows.Forms.NumericUpDown
    Friend WithEvents Lab_Unsei As System.Windows.Forms.Label
    Friend WithEvents Lab_Binshou As System.Windows.Forms.Label
    Friend WithEvents Num_Chiryoku As System.Windows.Forms.NumericUpDown
    Friend WithEvents Num_Binshou As System.Windows.Forms.NumericUpDown
    Friend WithEvents Lab_Chiryoku As System.Windows.Forms.Label
    Friend WithEvents Lab_Miryoku As System.Windows.Forms.Label
    Friend WithEvents Num_Seishin As System.Windows.Forms.NumericUpDown
    Friend WithEvents Num_Miryoku As System.Windows.Forms.NumericUpDown
    Friend WithEvents Lab_Seishin As System.Windows.Forms.Label
    Friend WithEvents Panel_Ginou As System.Windows.Forms.Panel
    Friend WithEvents Lab_Kansatsuryoku As System.Windows.Forms.Label
    Friend WithEvents Num_Kansatsuryoku As System.Windows.Forms.NumericUpDown
    Friend WithEvents Lab_Bouryakujutsu As System.Windows.Forms.Label
    Friend WithEvents Num_Bouryakujutsu As System.Windows.Forms.NumericUpDown
    Friend WithEvents Lab_Settokuryoku As System.Windows.Forms.Label
    Friend WithEvents Num_Settokuryoku As System.Windows.Forms.NumericUpDown
    Friend WithEvents Lab_Meichuuryoku As System.Windows.Forms.Label
    Friend WithEvents Num_Meichuuryoku As System.Windows.Forms.NumericUpDown
    Friend WithEvents Lab_Kentoujutsu As System.Windows.Forms.Label
    Friend WithEvents Num_Kentoujutsu As System.Windows.Forms.NumericUpDown
    Friend WithEvents Lab_Kaikeijutsu As System.Windows.Forms.Label
    Friend WithEvents Num_Kaikeijutsu As System.Windows.Forms.NumericUpDown
    Friend WithEvents Lab_Sokuryoujutsu As System.Windows.Forms.Label
    Friend WithEvents Num_Sokuryoujutsu As System.Windows.Forms.NumericUpDown
    Friend WithEvents Lab_Sousenjutsu As System.Windows.Forms.Label
    Friend WithEvents Num_Sousenjutsu As System.Windows.Forms.NumericUpDown
    Friend WithEvents Lab_Tousotsuryoku As System.Windows.Forms.Label
    Friend WithEvents Num_Tousotsuryoku As System.Windows.Forms.NumericUpDown
    Friend WithEvents Lab_Seimeiryoku As System.Windows.Forms.Label
    Friend WithEvents Num_Seimeiryoku As System.Windows.Forms.NumericUpDown
    Friend WithEvents Panel_Func As System.Windows.Forms.Panel
    Friend WithEvents Func_Apply As System.Windows.Forms.Button
    Friend WithEvents Func_Undo As System.Windows.Forms.Button
    Friend WithEvents Func_Max As System.Windows.Forms.Button
    Friend WithEvents Func_Min As System.Windows.Forms.Button
    Friend WithEvents Lab_Tantou As System.Windows.Forms.Label

End Class
