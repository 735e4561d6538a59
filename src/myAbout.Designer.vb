<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class myAbout
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(myAbout))
        Me.Pic_Icon = New System.Windows.Forms.PictureBox
        Me.Lab_Title = New System.Windows.Forms.Label
        Me.Lab_Company = New System.Windows.Forms.Label
        Me.Lab_Date = New System.Windows.Forms.Label
        Me.But_OK = New System.Windows.Forms.Button
        CType(Me.Pic_Icon, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Pic_Icon
        '
        Me.Pic_Icon.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pic_Icon.Image = CType(resources.GetObject("Pic_Icon.Image"), System.Drawing.Image)
        Me.Pic_Icon.Location = New System.Drawing.Point(12, 12)
        Me.Pic_Icon.Name = "Pic_Icon"
        Me.Pic_Icon.Size = New System.Drawing.Size(50, 50)
        Me.Pic_Icon.TabIndex = 0
        Me.Pic_Icon.TabStop = False
        '
        'Lab_Title
        '
        Me.Lab_Title.AutoSize = True
        Me.Lab_Title.Location = New System.Drawing.Point(68, 14)
        Me.Lab_Title.Name = "Lab_Title"
        Me.Lab_Title.Size = New System.Drawing.Size(131, 12)
        Me.Lab_Title.TabIndex = 1
        Me.Lab_Title.Text = "大4+开局设定工具v0.92"
        '
        'Lab_Company
        '
        Me.Lab_Company.AutoSize = True
        Me.Lab_Company.Location = New System.Drawing.Point(68, 38)
        Me.Lab_Company.Name = "Lab_Company"
        Me.Lab_Company.Size = New System.Drawing.Size(65, 12)
        Me.Lab_Company.TabIndex = 2
        Me.Lab_Company.Text = "星河软件组"
        '
        'Lab_Date
        '
        Me.Lab_Date.AutoSize = True
        Me.Lab_Date.Location = New System.Drawing.Point(68, 52)
        Me.Lab_Date.Name = "Lab_Date"
        Me.Lab_Date.Size = New System.Drawing.Size(59, 12)
        Me.Lab_Date.TabIndex = 3
        Me.Lab_Date.Text = "2009.5.29"
        '
        'But_OK
        '
        Me.But_OK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.But_OK.Location = New System.Drawing.Point(148, 64)
        Me.But_OK.Name = "But_OK"
        Me.But_OK.Size = New System.Drawing.Size(48, 23)
        Me.But_OK.TabIndex = 4
        Me.But_OK.Text = "确定"
        Me.But_OK.UseVisualStyleBackColor = True
        '
        'myAbout
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(204, 94)
        Me.Controls.Add(Me.But_OK)
        Me.Controls.Add(Me.Lab_Date)
        Me.Controls.Add(Me.Lab_Company)
        Me.Controls.Add(Me.Lab_Title)
        Me.Controls.Add(Me.Pic_Icon)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = Global.DK4PK_Configurator.My.Resources.Resources.Icon
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "myAbout"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "关于"
        CType(Me.Pic_Icon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Pic_Icon As System.Windows.Forms.PictureBox
    Friend WithEvents Lab_Title As System.Windows.Forms.Label
    Friend WithEvents Lab_Company As System.Windows.Forms.Label
    Friend WithEvents Lab_Date As System.Windows.Forms.Label
    Friend WithEvents But_OK As System.Windows.Forms.Button
End Class
