<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fKantai
    Inherits System.Windows.Forms.Form

    'Form はコンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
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

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Panel_Gaikyou = New System.Windows.Forms.Panel
        Me.Chk_Toujou = New System.Windows.Forms.CheckBox
        Me.Cbo_Seiryoku = New System.Windows.Forms.ComboBox
        Me.Cbo_Teitoku = New System.Windows.Forms.ComboBox
        Me.Cbo_Kantai = New System.Windows.Forms.ComboBox
        Me.Pic_Teitoku = New System.Windows.Forms.PictureBox
        Me.Panel_Tairetsu = New System.Windows.Forms.Panel
        Me.Cbo_Gobankan = New System.Windows.Forms.ComboBox
        Me.Cbo_Yobankan = New System.Windows.Forms.ComboBox
        Me.Cbo_Sanbankan = New System.Windows.Forms.ComboBox
        Me.Cbo_Nibankan = New System.Windows.Forms.ComboBox
        Me.Cbo_Kikan = New System.Windows.Forms.ComboBox
        Me.Panel_Zahyou = New System.Windows.Forms.Panel
        Me.Txt_Keido = New System.Windows.Forms.TextBox
        Me.Txt_Ido = New System.Windows.Forms.TextBox
        Me.Chk_Youjou = New System.Windows.Forms.CheckBox
        Me.Cbo_Honkyochi = New System.Windows.Forms.ComboBox
        Me.Panel_Func = New System.Windows.Forms.Panel
        Me.Func_Apply = New System.Windows.Forms.Button
        Me.Func_Undo = New System.Windows.Forms.Button
        Me.Panel_Gaikyou.SuspendLayout()
        CType(Me.Pic_Teitoku, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_Tairetsu.SuspendLayout()
        Me.Panel_Zahyou.SuspendLayout()
        Me.Panel_Func.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel_Gaikyou
        '
        Me.Panel_Gaikyou.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_Gaikyou.Controls.Add(Me.Chk_Toujou)
        Me.Panel_Gaikyou.Controls.Add(Me.Cbo_Seiryoku)
        Me.Panel_Gaikyou.Controls.Add(Me.Cbo_Teitoku)
        Me.Panel_Gaikyou.Controls.Add(Me.Cbo_Kantai)
        Me.Panel_Gaikyou.Controls.Add(Me.Pic_Teitoku)
        Me.Panel_Gaikyou.Location = New System.Drawing.Point(4, 4)
        Me.Panel_Gaikyou.Name = "Panel_Gaikyou"
        Me.Panel_Gaikyou.Size = New System.Drawing.Size(240, 78)
        Me.Panel_Gaikyou.TabIndex = 0
        '
        'Chk_Toujou
        '
        Me.Chk_Toujou.AutoSize = True
        Me.Chk_Toujou.Location = New System.Drawing.Point(66, 55)
        Me.Chk_Toujou.Name = "Chk_Toujou"
        Me.Chk_Toujou.Size = New System.Drawing.Size(48, 16)
        Me.Chk_Toujou.TabIndex = 4
        Me.Chk_Toujou.Text = "登场"
        Me.Chk_Toujou.UseVisualStyleBackColor = True
        '
        'Cbo_Seiryoku
        '
        Me.Cbo_Seiryoku.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_Seiryoku.Enabled = False
        Me.Cbo_Seiryoku.FormattingEnabled = True
        Me.Cbo_Seiryoku.Location = New System.Drawing.Point(126, 52)
        Me.Cbo_Seiryoku.Name = "Cbo_Seiryoku"
        Me.Cbo_Seiryoku.Size = New System.Drawing.Size(108, 20)
        Me.Cbo_Seiryoku.TabIndex = 3
        '
        'Cbo_Teitoku
        '
        Me.Cbo_Teitoku.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_Teitoku.FormattingEnabled = True
        Me.Cbo_Teitoku.Location = New System.Drawing.Point(66, 28)
        Me.Cbo_Teitoku.Name = "Cbo_Teitoku"
        Me.Cbo_Teitoku.Size = New System.Drawing.Size(168, 20)
        Me.Cbo_Teitoku.TabIndex = 2
        '
        'Cbo_Kantai
        '
        Me.Cbo_Kantai.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_Kantai.Enabled = False
        Me.Cbo_Kantai.FormattingEnabled = True
        Me.Cbo_Kantai.Location = New System.Drawing.Point(66, 4)
        Me.Cbo_Kantai.Name = "Cbo_Kantai"
        Me.Cbo_Kantai.Size = New System.Drawing.Size(168, 20)
        Me.Cbo_Kantai.TabIndex = 1
        '
        'Pic_Teitoku
        '
        Me.Pic_Teitoku.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pic_Teitoku.Location = New System.Drawing.Point(4, 4)
        Me.Pic_Teitoku.Name = "Pic_Teitoku"
        Me.Pic_Teitoku.Size = New System.Drawing.Size(58, 68)
        Me.Pic_Teitoku.TabIndex = 0
        Me.Pic_Teitoku.TabStop = False
        '
        'Panel_Tairetsu
        '
        Me.Panel_Tairetsu.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_Tairetsu.Controls.Add(Me.Cbo_Gobankan)
        Me.Panel_Tairetsu.Controls.Add(Me.Cbo_Yobankan)
        Me.Panel_Tairetsu.Controls.Add(Me.Cbo_Sanbankan)
        Me.Panel_Tairetsu.Controls.Add(Me.Cbo_Nibankan)
        Me.Panel_Tairetsu.Controls.Add(Me.Cbo_Kikan)
        Me.Panel_Tairetsu.Location = New System.Drawing.Point(4, 86)
        Me.Panel_Tairetsu.Name = "Panel_Tairetsu"
        Me.Panel_Tairetsu.Size = New System.Drawing.Size(142, 126)
        Me.Panel_Tairetsu.TabIndex = 1
        '
        'Cbo_Gobankan
        '
        Me.Cbo_Gobankan.AllowDrop = True
        Me.Cbo_Gobankan.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_Gobankan.FormattingEnabled = True
        Me.Cbo_Gobankan.Location = New System.Drawing.Point(4, 100)
        Me.Cbo_Gobankan.Name = "Cbo_Gobankan"
        Me.Cbo_Gobankan.Size = New System.Drawing.Size(132, 20)
        Me.Cbo_Gobankan.TabIndex = 4
        '
        'Cbo_Yobankan
        '
        Me.Cbo_Yobankan.AllowDrop = True
        Me.Cbo_Yobankan.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_Yobankan.FormattingEnabled = True
        Me.Cbo_Yobankan.Location = New System.Drawing.Point(4, 76)
        Me.Cbo_Yobankan.Name = "Cbo_Yobankan"
        Me.Cbo_Yobankan.Size = New System.Drawing.Size(132, 20)
        Me.Cbo_Yobankan.TabIndex = 3
        '
        'Cbo_Sanbankan
        '
        Me.Cbo_Sanbankan.AllowDrop = True
        Me.Cbo_Sanbankan.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_Sanbankan.FormattingEnabled = True
        Me.Cbo_Sanbankan.Location = New System.Drawing.Point(4, 52)
        Me.Cbo_Sanbankan.Name = "Cbo_Sanbankan"
        Me.Cbo_Sanbankan.Size = New System.Drawing.Size(132, 20)
        Me.Cbo_Sanbankan.TabIndex = 2
        '
        'Cbo_Nibankan
        '
        Me.Cbo_Nibankan.AllowDrop = True
        Me.Cbo_Nibankan.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_Nibankan.FormattingEnabled = True
        Me.Cbo_Nibankan.Location = New System.Drawing.Point(4, 28)
        Me.Cbo_Nibankan.Name = "Cbo_Nibankan"
        Me.Cbo_Nibankan.Size = New System.Drawing.Size(132, 20)
        Me.Cbo_Nibankan.TabIndex = 1
        '
        'Cbo_Kikan
        '
        Me.Cbo_Kikan.AllowDrop = True
        Me.Cbo_Kikan.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_Kikan.FormattingEnabled = True
        Me.Cbo_Kikan.Location = New System.Drawing.Point(4, 4)
        Me.Cbo_Kikan.Name = "Cbo_Kikan"
        Me.Cbo_Kikan.Size = New System.Drawing.Size(132, 20)
        Me.Cbo_Kikan.TabIndex = 0
        '
        'Panel_Zahyou
        '
        Me.Panel_Zahyou.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_Zahyou.Controls.Add(Me.Txt_Keido)
        Me.Panel_Zahyou.Controls.Add(Me.Txt_Ido)
        Me.Panel_Zahyou.Controls.Add(Me.Chk_Youjou)
        Me.Panel_Zahyou.Controls.Add(Me.Cbo_Honkyochi)
        Me.Panel_Zahyou.Location = New System.Drawing.Point(150, 86)
        Me.Panel_Zahyou.Name = "Panel_Zahyou"
        Me.Panel_Zahyou.Size = New System.Drawing.Size(142, 78)
        Me.Panel_Zahyou.TabIndex = 2
        '
        'Txt_Keido
        '
        Me.Txt_Keido.Location = New System.Drawing.Point(4, 52)
        Me.Txt_Keido.Name = "Txt_Keido"
        Me.Txt_Keido.ReadOnly = True
        Me.Txt_Keido.Size = New System.Drawing.Size(82, 21)
        Me.Txt_Keido.TabIndex = 3
        '
        'Txt_Ido
        '
        Me.Txt_Ido.Location = New System.Drawing.Point(4, 28)
        Me.Txt_Ido.Name = "Txt_Ido"
        Me.Txt_Ido.ReadOnly = True
        Me.Txt_Ido.Size = New System.Drawing.Size(82, 21)
        Me.Txt_Ido.TabIndex = 2
        '
        'Chk_Youjou
        '
        Me.Chk_Youjou.AutoSize = True
        Me.Chk_Youjou.Location = New System.Drawing.Point(92, 7)
        Me.Chk_Youjou.Name = "Chk_Youjou"
        Me.Chk_Youjou.Size = New System.Drawing.Size(48, 16)
        Me.Chk_Youjou.TabIndex = 1
        Me.Chk_Youjou.Text = "出海"
        Me.Chk_Youjou.UseVisualStyleBackColor = True
        '
        'Cbo_Honkyochi
        '
        Me.Cbo_Honkyochi.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_Honkyochi.FormattingEnabled = True
        Me.Cbo_Honkyochi.Location = New System.Drawing.Point(4, 4)
        Me.Cbo_Honkyochi.Name = "Cbo_Honkyochi"
        Me.Cbo_Honkyochi.Size = New System.Drawing.Size(84, 20)
        Me.Cbo_Honkyochi.TabIndex = 0
        '
        'Panel_Func
        '
        Me.Panel_Func.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_Func.Controls.Add(Me.Func_Apply)
        Me.Panel_Func.Controls.Add(Me.Func_Undo)
        Me.Panel_Func.Location = New System.Drawing.Point(150, 168)
        Me.Panel_Func.Name = "Panel_Func"
        Me.Panel_Func.Size = New System.Drawing.Size(55, 30)
        Me.Panel_Func.TabIndex = 3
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
        'Func_Undo
        '
        Me.Func_Undo.Image = My.Resources.Resources.Func_Undo
        Me.Func_Undo.Location = New System.Drawing.Point(2, 2)
        Me.Func_Undo.Name = "Func_Undo"
        Me.Func_Undo.Size = New System.Drawing.Size(24, 24)
        Me.Func_Undo.TabIndex = 0
        Me.Func_Undo.UseVisualStyleBackColor = True
        '
        'Kantai
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(296, 216)
        Me.Controls.Add(Me.Panel_Func)
        Me.Controls.Add(Me.Panel_Zahyou)
        Me.Controls.Add(Me.Panel_Tairetsu)
        Me.Controls.Add(Me.Panel_Gaikyou)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = My.Resources.Resources.Icon
        Me.MaximizeBox = False
        Me.Name = "Kantai"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "舰队"
        Me.Panel_Gaikyou.ResumeLayout(False)
        Me.Panel_Gaikyou.PerformLayout()
        CType(Me.Pic_Teitoku, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_Tairetsu.ResumeLayout(False)
        Me.Panel_Zahyou.ResumeLayout(False)
        Me.Panel_Zahyou.PerformLayout()
        Me.Panel_Func.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel_Gaikyou As System.Windows.Forms.Panel
    Friend WithEvents Chk_Toujou As System.Windows.Forms.CheckBox
    Friend WithEvents Cbo_Seiryoku As System.Windows.Forms.ComboBox
    Friend WithEvents Cbo_Teitoku As System.Windows.Forms.ComboBox
    Friend WithEvents Cbo_Kantai As System.Windows.Forms.ComboBox
    Friend WithEvents Pic_Teitoku As System.Windows.Forms.PictureBox
    Friend WithEvents Panel_Tairetsu As System.Windows.Forms.Panel
    Friend WithEvents Cbo_Gobankan As System.Windows.Forms.ComboBox
    Friend WithEvents Cbo_Yobankan As System.Windows.Forms.ComboBox
    Friend WithEvents Cbo_Sanbankan As System.Windows.Forms.ComboBox
    Friend WithEvents Cbo_Nibankan As System.Windows.Forms.ComboBox
    Friend WithEvents Cbo_Kikan As System.Windows.Forms.ComboBox
    Friend WithEvents Panel_Zahyou As System.Windows.Forms.Panel
    Friend WithEvents Txt_Keido As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Ido As System.Windows.Forms.TextBox
    Friend WithEvents Chk_Youjou As System.Windows.Forms.CheckBox
    Friend WithEvents Cbo_Honkyochi As System.Windows.Forms.ComboBox
    Friend WithEvents Panel_Func As System.Windows.Forms.Panel
    Friend WithEvents Func_Apply As System.Windows.Forms.Button
    Friend WithEvents Func_Undo As System.Windows.Forms.Button
End Class
