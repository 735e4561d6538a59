<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fAitemu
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
        Me.Dom_Shurui = New System.Windows.Forms.DomainUpDown()
        Me.Cbo_Aitemu = New System.Windows.Forms.ComboBox()
        Me.Pic_Aitemu = New System.Windows.Forms.PictureBox()
        Me.Num_Nedan = New System.Windows.Forms.NumericUpDown()
        Me.Lab_Nedan = New System.Windows.Forms.Label()
        Me.Panel_Kouka = New System.Windows.Forms.Panel()
        Me.Lab_Uriba = New System.Windows.Forms.Label()
        Me.Cbo_Uriba = New System.Windows.Forms.ComboBox()
        Me.Dom_Ginou = New System.Windows.Forms.DomainUpDown()
        Me.Cbo_Yakushoku = New System.Windows.Forms.ComboBox()
        Me.Lab_Yakushoku = New System.Windows.Forms.Label()
        Me.Num_Kouka = New System.Windows.Forms.NumericUpDown()
        Me.Lab_Ginou = New System.Windows.Forms.Label()
        Me.Lab_Kouka = New System.Windows.Forms.Label()
        Me.Panel_Zahyou = New System.Windows.Forms.Panel()
        Me.Chk_Ryoukai = New System.Windows.Forms.CheckBox()
        Me.Chk_Toujou = New System.Windows.Forms.CheckBox()
        Me.Txt_Keido = New System.Windows.Forms.TextBox()
        Me.Txt_Ido = New System.Windows.Forms.TextBox()
        Me.Chk_Youjou = New System.Windows.Forms.CheckBox()
        Me.Cbo_Umi = New System.Windows.Forms.ComboBox()
        Me.Panel_Func = New System.Windows.Forms.Panel()
        Me.Func_Apply = New System.Windows.Forms.Button()
        Me.Func_Undo = New System.Windows.Forms.Button()
        Me.Func_Max = New System.Windows.Forms.Button()
        Me.Func_Min = New System.Windows.Forms.Button()
        Me.Panel_Gaikyou.SuspendLayout()
        CType(Me.Pic_Aitemu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Num_Nedan, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_Kouka.SuspendLayout()
        CType(Me.Num_Kouka, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_Zahyou.SuspendLayout()
        Me.Panel_Func.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel_Gaikyou
        '
        Me.Panel_Gaikyou.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_Gaikyou.Controls.Add(Me.Dom_Shurui)
        Me.Panel_Gaikyou.Controls.Add(Me.Cbo_Aitemu)
        Me.Panel_Gaikyou.Controls.Add(Me.Pic_Aitemu)
        Me.Panel_Gaikyou.Location = New System.Drawing.Point(4, 4)
        Me.Panel_Gaikyou.Name = "Panel_Gaikyou"
        Me.Panel_Gaikyou.Size = New System.Drawing.Size(202, 54)
        Me.Panel_Gaikyou.TabIndex = 0
        '
        'Dom_Shurui
        '
        Me.Dom_Shurui.Location = New System.Drawing.Point(52, 28)
        Me.Dom_Shurui.Name = "Dom_Shurui"
        Me.Dom_Shurui.ReadOnly = True
        Me.Dom_Shurui.Size = New System.Drawing.Size(92, 21)
        Me.Dom_Shurui.TabIndex = 2
        '
        'Cbo_Aitemu
        '
        Me.Cbo_Aitemu.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_Aitemu.Enabled = False
        Me.Cbo_Aitemu.FormattingEnabled = True
        Me.Cbo_Aitemu.Location = New System.Drawing.Point(52, 4)
        Me.Cbo_Aitemu.Name = "Cbo_Aitemu"
        Me.Cbo_Aitemu.Size = New System.Drawing.Size(144, 20)
        Me.Cbo_Aitemu.TabIndex = 1
        '
        'Pic_Aitemu
        '
        Me.Pic_Aitemu.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pic_Aitemu.Location = New System.Drawing.Point(4, 4)
        Me.Pic_Aitemu.Name = "Pic_Aitemu"
        Me.Pic_Aitemu.Size = New System.Drawing.Size(44, 44)
        Me.Pic_Aitemu.TabIndex = 0
        Me.Pic_Aitemu.TabStop = False
        '
        'Num_Nedan
        '
        Me.Num_Nedan.Location = New System.Drawing.Point(34, 4)
        Me.Num_Nedan.Maximum = New Decimal(New Integer() {9999999, 0, 0, 0})
        Me.Num_Nedan.Name = "Num_Nedan"
        Me.Num_Nedan.Size = New System.Drawing.Size(64, 21)
        Me.Num_Nedan.TabIndex = 1
        Me.Num_Nedan.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lab_Nedan
        '
        Me.Lab_Nedan.AutoSize = True
        Me.Lab_Nedan.Location = New System.Drawing.Point(4, 8)
        Me.Lab_Nedan.Name = "Lab_Nedan"
        Me.Lab_Nedan.Size = New System.Drawing.Size(29, 12)
        Me.Lab_Nedan.TabIndex = 0
        Me.Lab_Nedan.Text = "价格"
        '
        'Panel_Kouka
        '
        Me.Panel_Kouka.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_Kouka.Controls.Add(Me.Lab_Uriba)
        Me.Panel_Kouka.Controls.Add(Me.Num_Nedan)
        Me.Panel_Kouka.Controls.Add(Me.Cbo_Uriba)
        Me.Panel_Kouka.Controls.Add(Me.Lab_Nedan)
        Me.Panel_Kouka.Controls.Add(Me.Dom_Ginou)
        Me.Panel_Kouka.Controls.Add(Me.Cbo_Yakushoku)
        Me.Panel_Kouka.Controls.Add(Me.Lab_Yakushoku)
        Me.Panel_Kouka.Controls.Add(Me.Num_Kouka)
        Me.Panel_Kouka.Controls.Add(Me.Lab_Ginou)
        Me.Panel_Kouka.Controls.Add(Me.Lab_Kouka)
        Me.Panel_Kouka.Location = New System.Drawing.Point(4, 62)
        Me.Panel_Kouka.Name = "Panel_Kouka"
        Me.Panel_Kouka.Size = New System.Drawing.Size(136, 126)
        Me.Panel_Kouka.TabIndex = 1
        '
        'Lab_Uriba
        '
        Me.Lab_Uriba.AutoSize = True
        Me.Lab_Uriba.Location = New System.Drawing.Point(4, 32)
        Me.Lab_Uriba.Name = "Lab_Uriba"
        Me.Lab_Uriba.Size = New System.Drawing.Size(29, 12)
        Me.Lab_Uriba.TabIndex = 2
        Me.Lab_Uriba.Text = "卖场"
        '
        'Cbo_Uriba
        '
        Me.Cbo_Uriba.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_Uriba.FormattingEnabled = True
        Me.Cbo_Uriba.Location = New System.Drawing.Point(34, 28)
        Me.Cbo_Uriba.Name = "Cbo_Uriba"
        Me.Cbo_Uriba.Size = New System.Drawing.Size(84, 20)
        Me.Cbo_Uriba.TabIndex = 3
        '
        'Dom_Ginou
        '
        Me.Dom_Ginou.Enabled = False
        Me.Dom_Ginou.Location = New System.Drawing.Point(58, 76)
        Me.Dom_Ginou.Name = "Dom_Ginou"
        Me.Dom_Ginou.ReadOnly = True
        Me.Dom_Ginou.Size = New System.Drawing.Size(44, 21)
        Me.Dom_Ginou.TabIndex = 7
        '
        'Cbo_Yakushoku
        '
        Me.Cbo_Yakushoku.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_Yakushoku.FormattingEnabled = True
        Me.Cbo_Yakushoku.Location = New System.Drawing.Point(58, 52)
        Me.Cbo_Yakushoku.Name = "Cbo_Yakushoku"
        Me.Cbo_Yakushoku.Size = New System.Drawing.Size(72, 20)
        Me.Cbo_Yakushoku.TabIndex = 5
        '
        'Lab_Yakushoku
        '
        Me.Lab_Yakushoku.AutoSize = True
        Me.Lab_Yakushoku.Location = New System.Drawing.Point(4, 56)
        Me.Lab_Yakushoku.Name = "Lab_Yakushoku"
        Me.Lab_Yakushoku.Size = New System.Drawing.Size(53, 12)
        Me.Lab_Yakushoku.TabIndex = 4
        Me.Lab_Yakushoku.Text = "相关职务"
        '
        'Num_Kouka
        '
        Me.Num_Kouka.Location = New System.Drawing.Point(58, 100)
        Me.Num_Kouka.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.Num_Kouka.Name = "Num_Kouka"
        Me.Num_Kouka.Size = New System.Drawing.Size(44, 21)
        Me.Num_Kouka.TabIndex = 9
        Me.Num_Kouka.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lab_Ginou
        '
        Me.Lab_Ginou.AutoSize = True
        Me.Lab_Ginou.Location = New System.Drawing.Point(4, 80)
        Me.Lab_Ginou.Name = "Lab_Ginou"
        Me.Lab_Ginou.Size = New System.Drawing.Size(53, 12)
        Me.Lab_Ginou.TabIndex = 6
        Me.Lab_Ginou.Text = "对应技能"
        '
        'Lab_Kouka
        '
        Me.Lab_Kouka.AutoSize = True
        Me.Lab_Kouka.Location = New System.Drawing.Point(16, 104)
        Me.Lab_Kouka.Name = "Lab_Kouka"
        Me.Lab_Kouka.Size = New System.Drawing.Size(41, 12)
        Me.Lab_Kouka.TabIndex = 8
        Me.Lab_Kouka.Text = "效果值"
        '
        'Panel_Zahyou
        '
        Me.Panel_Zahyou.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_Zahyou.Controls.Add(Me.Chk_Ryoukai)
        Me.Panel_Zahyou.Controls.Add(Me.Chk_Toujou)
        Me.Panel_Zahyou.Controls.Add(Me.Txt_Keido)
        Me.Panel_Zahyou.Controls.Add(Me.Txt_Ido)
        Me.Panel_Zahyou.Controls.Add(Me.Chk_Youjou)
        Me.Panel_Zahyou.Controls.Add(Me.Cbo_Umi)
        Me.Panel_Zahyou.Location = New System.Drawing.Point(144, 62)
        Me.Panel_Zahyou.Name = "Panel_Zahyou"
        Me.Panel_Zahyou.Size = New System.Drawing.Size(142, 102)
        Me.Panel_Zahyou.TabIndex = 2
        '
        'Chk_Ryoukai
        '
        Me.Chk_Ryoukai.AutoSize = True
        Me.Chk_Ryoukai.Location = New System.Drawing.Point(68, 7)
        Me.Chk_Ryoukai.Name = "Chk_Ryoukai"
        Me.Chk_Ryoukai.Size = New System.Drawing.Size(72, 16)
        Me.Chk_Ryoukai.TabIndex = 1
        Me.Chk_Ryoukai.Text = "情报入手"
        Me.Chk_Ryoukai.UseVisualStyleBackColor = True
        '
        'Chk_Toujou
        '
        Me.Chk_Toujou.AutoSize = True
        Me.Chk_Toujou.Location = New System.Drawing.Point(4, 7)
        Me.Chk_Toujou.Name = "Chk_Toujou"
        Me.Chk_Toujou.Size = New System.Drawing.Size(48, 16)
        Me.Chk_Toujou.TabIndex = 0
        Me.Chk_Toujou.Text = "登场"
        Me.Chk_Toujou.UseVisualStyleBackColor = True
        '
        'Txt_Keido
        '
        Me.Txt_Keido.Location = New System.Drawing.Point(4, 76)
        Me.Txt_Keido.Name = "Txt_Keido"
        Me.Txt_Keido.ReadOnly = True
        Me.Txt_Keido.Size = New System.Drawing.Size(82, 21)
        Me.Txt_Keido.TabIndex = 5
        '
        'Txt_Ido
        '
        Me.Txt_Ido.Location = New System.Drawing.Point(4, 52)
        Me.Txt_Ido.Name = "Txt_Ido"
        Me.Txt_Ido.ReadOnly = True
        Me.Txt_Ido.Size = New System.Drawing.Size(82, 21)
        Me.Txt_Ido.TabIndex = 4
        '
        'Chk_Youjou
        '
        Me.Chk_Youjou.AutoSize = True
        Me.Chk_Youjou.Location = New System.Drawing.Point(92, 31)
        Me.Chk_Youjou.Name = "Chk_Youjou"
        Me.Chk_Youjou.Size = New System.Drawing.Size(48, 16)
        Me.Chk_Youjou.TabIndex = 3
        Me.Chk_Youjou.Text = "海上"
        Me.Chk_Youjou.UseVisualStyleBackColor = True
        '
        'Cbo_Umi
        '
        Me.Cbo_Umi.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_Umi.FormattingEnabled = True
        Me.Cbo_Umi.Location = New System.Drawing.Point(4, 28)
        Me.Cbo_Umi.Name = "Cbo_Umi"
        Me.Cbo_Umi.Size = New System.Drawing.Size(60, 20)
        Me.Cbo_Umi.TabIndex = 2
        '
        'Panel_Func
        '
        Me.Panel_Func.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_Func.Controls.Add(Me.Func_Apply)
        Me.Panel_Func.Controls.Add(Me.Func_Undo)
        Me.Panel_Func.Controls.Add(Me.Func_Max)
        Me.Panel_Func.Controls.Add(Me.Func_Min)
        Me.Panel_Func.Location = New System.Drawing.Point(144, 168)
        Me.Panel_Func.Name = "Panel_Func"
        Me.Panel_Func.Size = New System.Drawing.Size(105, 30)
        Me.Panel_Func.TabIndex = 3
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
        'fAitemu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(290, 202)
        Me.Controls.Add(Me.Panel_Func)
        Me.Controls.Add(Me.Panel_Zahyou)
        Me.Controls.Add(Me.Panel_Kouka)
        Me.Controls.Add(Me.Panel_Gaikyou)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = My.Resources.Resources.Icon
        Me.MaximizeBox = False
        Me.Name = "fAitemu"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "宝物"
        Me.Panel_Gaikyou.ResumeLayout(False)
        CType(Me.Pic_Aitemu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Num_Nedan, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_Kouka.ResumeLayout(False)
        Me.Panel_Kouka.PerformLayout()
        CType(Me.Num_Kouka, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_Zahyou.ResumeLayout(False)
        Me.Panel_Zahyou.PerformLayout()
        Me.Panel_Func.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel_Gaikyou As System.Windows.Forms.Panel
    Friend WithEvents Cbo_Aitemu As System.Windows.Forms.ComboBox
    Friend WithEvents Pic_Aitemu As System.Windows.Forms.PictureBox
    Friend WithEvents Dom_Shurui As System.Windows.Forms.DomainUpDown
    Friend WithEvents Num_Nedan As System.Windows.Forms.NumericUpDown
    Friend WithEvents Lab_Nedan As System.Windows.Forms.Label
    Friend WithEvents Panel_Kouka As System.Windows.Forms.Panel
    Friend WithEvents Lab_Yakushoku As System.Windows.Forms.Label
    Friend WithEvents Num_Kouka As System.Windows.Forms.NumericUpDown
    Friend WithEvents Lab_Ginou As System.Windows.Forms.Label
    Friend WithEvents Lab_Kouka As System.Windows.Forms.Label
    Friend WithEvents Cbo_Yakushoku As System.Windows.Forms.ComboBox
    Friend WithEvents Dom_Ginou As System.Windows.Forms.DomainUpDown
    Friend WithEvents Panel_Zahyou As System.Windows.Forms.Panel
    Friend WithEvents Txt_Keido As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Ido As System.Windows.Forms.TextBox
    Friend WithEvents Chk_Youjou As System.Windows.Forms.CheckBox
    Friend WithEvents Cbo_Umi As System.Windows.Forms.ComboBox
    Friend WithEvents Chk_Ryoukai As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_Toujou As System.Windows.Forms.CheckBox
    Friend WithEvents Lab_Uriba As System.Windows.Forms.Label
    Friend WithEvents Cbo_Uriba As System.Windows.Forms.ComboBox
    Friend WithEvents Panel_Func As System.Windows.Forms.Panel
    Friend WithEvents Func_Apply As System.Windows.Forms.Button
    Friend WithEvents Func_Undo As System.Windows.Forms.Button
    Friend WithEvents Func_Max As System.Windows.Forms.Button
    Friend WithEvents Func_Min As System.Windows.Forms.Button
End Class
