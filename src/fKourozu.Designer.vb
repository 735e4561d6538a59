<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fKourozu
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
        Me.Pic_Kourozu = New System.Windows.Forms.PictureBox()
        Me.Panel_Kourozu_Func = New System.Windows.Forms.Panel()
        Me.Dom_Umi = New System.Windows.Forms.DomainUpDown()
        CType(Me.Pic_Kourozu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_Kourozu_Func.SuspendLayout()
        Me.SuspendLayout()
        '
        'Pic_Kourozu
        '
        Me.Pic_Kourozu.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pic_Kourozu.Location = New System.Drawing.Point(4, 4)
        Me.Pic_Kourozu.Name = "Pic_Kourozu"
        Me.Pic_Kourozu.Size = New System.Drawing.Size(608, 400)
        Me.Pic_Kourozu.TabIndex = 0
        Me.Pic_Kourozu.TabStop = False
        '
        'Panel_Kourozu_Func
        '
        Me.Panel_Kourozu_Func.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_Kourozu_Func.Controls.Add(Me.Dom_Umi)
        Me.Panel_Kourozu_Func.Location = New System.Drawing.Point(4, 408)
        Me.Panel_Kourozu_Func.Name = "Panel_Kourozu_Func"
        Me.Panel_Kourozu_Func.Size = New System.Drawing.Size(608, 30)
        Me.Panel_Kourozu_Func.TabIndex = 1
        '
        'Dom_Umi
        '
        Me.Dom_Umi.Location = New System.Drawing.Point(4, 4)
        Me.Dom_Umi.Name = "Dom_Umi"
        Me.Dom_Umi.ReadOnly = True
        Me.Dom_Umi.Size = New System.Drawing.Size(56, 21)
        Me.Dom_Umi.TabIndex = 2
        Me.Dom_Umi.Wrap = True
        '
        'fKourozu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(616, 442)
        Me.Controls.Add(Me.Panel_Kourozu_Func)
        Me.Controls.Add(Me.Pic_Kourozu)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = My.Resources.Icon
        Me.MaximizeBox = False
        Me.Name = "fKourozu"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "航线图"
        CType(Me.Pic_Kourozu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_Kourozu_Func.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Pic_Kourozu As System.Windows.Forms.PictureBox
    Friend WithEvents Panel_Kourozu_Func As System.Windows.Forms.Panel
    Friend WithEvents Dom_Umi As System.Windows.Forms.DomainUpDown
    Friend WithEvents Item As System.Windows.Forms.PictureBox
End Class
