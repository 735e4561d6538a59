<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Main
    Inherits System.Windows.Forms.Form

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

    'Windows Form 设计器所必需的
    Private components As System.ComponentModel.IContainer

    'Windows 窗体设计器需要
    '可以使用 Windows 窗体设计器修改它。  
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.StatusBar = New System.Windows.Forms.StatusStrip
        Me.Status = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolBar = New System.Windows.Forms.ToolStrip
        Me.Tool_Load = New System.Windows.Forms.ToolStripDropDownButton
        Me.Load_0 = New System.Windows.Forms.ToolStripMenuItem
        Me.Load_1 = New System.Windows.Forms.ToolStripMenuItem
        Me.Tool_Save = New System.Windows.Forms.ToolStripDropDownButton
        Me.Save_0 = New System.Windows.Forms.ToolStripMenuItem
        Me.Save_1 = New System.Windows.Forms.ToolStripMenuItem
        Me.Tool_Info = New System.Windows.Forms.ToolStripButton
        Me.Separator = New System.Windows.Forms.ToolStripSeparator
        Me.View_Koukaishi = New System.Windows.Forms.ToolStripButton
        Me.View_Kantai = New System.Windows.Forms.ToolStripButton
        Me.View_Aitemu = New System.Windows.Forms.ToolStripButton
        Me.View_Machi = New System.Windows.Forms.ToolStripButton
        Me.View_Seiryoku = New System.Windows.Forms.ToolStripButton
        Me.TabBar = New System.Windows.Forms.TabControl
        Me.Tab1 = New System.Windows.Forms.TabPage
        Me.ListView = New System.Windows.Forms.ListView
        Me.Panel_ListView = New System.Windows.Forms.Panel
        Me.StatusBar.SuspendLayout()
        Me.ToolBar.SuspendLayout()
        Me.TabBar.SuspendLayout()
        Me.Panel_ListView.SuspendLayout()
        Me.SuspendLayout()
        '
        'StatusBar
        '
        Me.StatusBar.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Status})
        Me.StatusBar.Location = New System.Drawing.Point(0, 430)
        Me.StatusBar.Name = "StatusBar"
        Me.StatusBar.Size = New System.Drawing.Size(632, 22)
        Me.StatusBar.TabIndex = 0
        '
        'Status
        '
        Me.Status.Name = "Status"
        Me.Status.Size = New System.Drawing.Size(115, 17)
        Me.Status.Text = "开局设定尚未载入..."
        '
        'ToolBar
        '
        Me.ToolBar.ImageScalingSize = New System.Drawing.Size(48, 48)
        Me.ToolBar.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Tool_Load, Me.Tool_Save, Me.Tool_Info, Me.Separator, Me.View_Koukaishi, Me.View_Kantai, Me.View_Aitemu, Me.View_Machi, Me.View_Seiryoku})
        Me.ToolBar.Location = New System.Drawing.Point(0, 0)
        Me.ToolBar.Name = "ToolBar"
        Me.ToolBar.Size = New System.Drawing.Size(632, 68)
        Me.ToolBar.TabIndex = 1
        '
        'Tool_Load
        '
        Me.Tool_Load.AutoToolTip = False
        Me.Tool_Load.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Load_0, Me.Load_1})
        Me.Tool_Load.Image = My.Resources.Resources.Tool_Load
        Me.Tool_Load.Name = "Tool_Load"
        Me.Tool_Load.Size = New System.Drawing.Size(61, 65)
        Me.Tool_Load.Text = "读盘"
        Me.Tool_Load.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Load_0
        '
        Me.Load_0.Name = "Load_0"
        Me.Load_0.Size = New System.Drawing.Size(110, 22)
        Me.Load_0.Text = "旧人物"
        '
        'Load_1
        '
        Me.Load_1.Name = "Load_1"
        Me.Load_1.Size = New System.Drawing.Size(110, 22)
        Me.Load_1.Text = "新人物"
        '
        'Tool_Save
        '
        Me.Tool_Save.AutoToolTip = False
        Me.Tool_Save.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Save_0, Me.Save_1})
        Me.Tool_Save.Enabled = False
        Me.Tool_Save.Image = My.Resources.Resources.Tool_Save
        Me.Tool_Save.Name = "Tool_Save"
        Me.Tool_Save.Size = New System.Drawing.Size(61, 65)
        Me.Tool_Save.Text = "存盘"
        Me.Tool_Save.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Save_0
        '
        Me.Save_0.Name = "Save_0"
        Me.Save_0.Size = New System.Drawing.Size(122, 22)
        Me.Save_0.Text = "保存"
        '
        'Save_1
        '
        Me.Save_1.Name = "Save_1"
        Me.Save_1.Size = New System.Drawing.Size(122, 22)
        Me.Save_1.Text = "另存为..."
        '
        'Tool_Info
        '
        Me.Tool_Info.AutoToolTip = False
        Me.Tool_Info.Image = My.Resources.Resources.Tool_Info
        Me.Tool_Info.Name = "Tool_Info"
        Me.Tool_Info.Size = New System.Drawing.Size(52, 65)
        Me.Tool_Info.Text = "关于"
        Me.Tool_Info.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Separator
        '
        Me.Separator.Name = "Separator"
        Me.Separator.Size = New System.Drawing.Size(6, 68)
        '
        'View_Koukaishi
        '
        Me.View_Koukaishi.AutoToolTip = False
        Me.View_Koukaishi.Enabled = False
        Me.View_Koukaishi.Image = My.Resources.Resources.View_Koukaishi
        Me.View_Koukaishi.Name = "View_Koukaishi"
        Me.View_Koukaishi.Size = New System.Drawing.Size(52, 65)
        Me.View_Koukaishi.Text = "航海士"
        Me.View_Koukaishi.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'View_Kantai
        '
        Me.View_Kantai.AutoToolTip = False
        Me.View_Kantai.Enabled = False
        Me.View_Kantai.Image = My.Resources.Resources.View_Kantai
        Me.View_Kantai.Name = "View_Kantai"
        Me.View_Kantai.Size = New System.Drawing.Size(52, 65)
        Me.View_Kantai.Text = "舰队"
        Me.View_Kantai.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'View_Aitemu
        '
        Me.View_Aitemu.AutoToolTip = False
        Me.View_Aitemu.Enabled = False
        Me.View_Aitemu.Image = My.Resources.Resources.View_Aitemu
        Me.View_Aitemu.Name = "View_Aitemu"
        Me.View_Aitemu.Size = New System.Drawing.Size(52, 65)
        Me.View_Aitemu.Text = "宝物"
        Me.View_Aitemu.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'View_Machi
        '
        Me.View_Machi.AutoToolTip = False
        Me.View_Machi.Enabled = False
        Me.View_Machi.Image = My.Resources.Resources.View_Machi
        Me.View_Machi.Name = "View_Machi"
        Me.View_Machi.Size = New System.Drawing.Size(52, 65)
        Me.View_Machi.Text = "港口"
        Me.View_Machi.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'View_Seiryoku
        '
        Me.View_Seiryoku.AutoToolTip = False
        Me.View_Seiryoku.Enabled = False
        Me.View_Seiryoku.Image = My.Resources.Resources.View_Seiryoku
        Me.View_Seiryoku.Name = "View_Seiryoku"
        Me.View_Seiryoku.Size = New System.Drawing.Size(52, 65)
        Me.View_Seiryoku.Text = "势力"
        Me.View_Seiryoku.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'TabBar
        '
        Me.TabBar.Controls.Add(Me.Tab1)
        Me.TabBar.Dock = System.Windows.Forms.DockStyle.Top
        Me.TabBar.Enabled = False
        Me.TabBar.Location = New System.Drawing.Point(0, 0)
        Me.TabBar.Name = "TabBar"
        Me.TabBar.SelectedIndex = 0
        Me.TabBar.Size = New System.Drawing.Size(632, 19)
        Me.TabBar.TabIndex = 3
        '
        'Tab1
        '
        Me.Tab1.Location = New System.Drawing.Point(4, 21)
        Me.Tab1.Name = "Tab1"
        Me.Tab1.Padding = New System.Windows.Forms.Padding(3)
        Me.Tab1.Size = New System.Drawing.Size(624, 0)
        Me.Tab1.TabIndex = 0
        Me.Tab1.UseVisualStyleBackColor = True
        '
        'ListView
        '
        Me.ListView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListView.Enabled = False
        Me.ListView.FullRowSelect = True
        Me.ListView.HideSelection = False
        Me.ListView.Location = New System.Drawing.Point(0, 19)
        Me.ListView.MultiSelect = False
        Me.ListView.Name = "ListView"
        Me.ListView.Size = New System.Drawing.Size(632, 343)
        Me.ListView.TabIndex = 4
        Me.ListView.UseCompatibleStateImageBehavior = False
        Me.ListView.View = System.Windows.Forms.View.Details
        '
        'Panel_ListView
        '
        Me.Panel_ListView.Controls.Add(Me.ListView)
        Me.Panel_ListView.Controls.Add(Me.TabBar)
        Me.Panel_ListView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_ListView.Location = New System.Drawing.Point(0, 68)
        Me.Panel_ListView.Name = "Panel_ListView"
        Me.Panel_ListView.Size = New System.Drawing.Size(632, 362)
        Me.Panel_ListView.TabIndex = 2
        '
        'Main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(632, 452)
        Me.Controls.Add(Me.Panel_ListView)
        Me.Controls.Add(Me.ToolBar)
        Me.Controls.Add(Me.StatusBar)
        Me.Icon = My.Resources.Resources.Icon
        Me.Name = "Main"
        Me.Text = "大4+开局设定工具v0.92"
        Me.StatusBar.ResumeLayout(False)
        Me.StatusBar.PerformLayout()
        Me.ToolBar.ResumeLayout(False)
        Me.ToolBar.PerformLayout()
        Me.TabBar.ResumeLayout(False)
        Me.Panel_ListView.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents StatusBar As System.Windows.Forms.StatusStrip
    Friend WithEvents Status As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolBar As System.Windows.Forms.ToolStrip
    Friend WithEvents Tool_Load As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents Tool_Save As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents Tool_Info As System.Windows.Forms.ToolStripButton
    Friend WithEvents Separator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents View_Koukaishi As System.Windows.Forms.ToolStripButton
    Friend WithEvents View_Kantai As System.Windows.Forms.ToolStripButton
    Friend WithEvents View_Aitemu As System.Windows.Forms.ToolStripButton
    Friend WithEvents View_Machi As System.Windows.Forms.ToolStripButton
    Friend WithEvents View_Seiryoku As System.Windows.Forms.ToolStripButton
    Friend WithEvents TabBar As System.Windows.Forms.TabControl
    Friend WithEvents Tab1 As System.Windows.Forms.TabPage
    Friend WithEvents ListView As System.Windows.Forms.ListView
    Friend WithEvents Load_0 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Load_1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Panel_ListView As System.Windows.Forms.Panel
    Friend WithEvents Save_0 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Save_1 As System.Windows.Forms.ToolStripMenuItem

End Class
