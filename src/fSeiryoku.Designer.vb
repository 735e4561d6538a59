<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fSeiryoku
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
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

    Friend WithEvents Panel_Gaikyou As System.Windows.Forms.Panel
    Friend WithEvents Pic_Sousui As System.Windows.Forms.PictureBox
    Friend WithEvents Cbo_Seiryoku As System.Windows.Forms.ComboBox
    Friend WithEvents Cbo_Sousui As System.Windows.Forms.ComboBox
    Friend WithEvents Cbo_Honkyochi As System.Windows.Forms.ComboBox
    Friend WithEvents Lab_Honkyochi As System.Windows.Forms.Label
    Friend WithEvents Panel_Hani As System.Windows.Forms.Panel
    Friend WithEvents Num_Kinka As System.Windows.Forms.NumericUpDown
    Friend WithEvents Lab_Kinka As System.Windows.Forms.Label
    Friend WithEvents Lab_Koukaishi As System.Windows.Forms.Label
    Friend WithEvents Num_Koukaishi As System.Windows.Forms.NumericUpDown
    Friend WithEvents Num_Machi As System.Windows.Forms.NumericUpDown
    Friend WithEvents Lab_Machi As System.Windows.Forms.Label
    Friend WithEvents Num_Kantai As System.Windows.Forms.NumericUpDown
    Friend WithEvents Lab_Kantai As System.Windows.Forms.Label
    Friend WithEvents Lab_Oyaseiryoku As System.Windows.Forms.Label
    Friend WithEvents Cbo_Oyaseiryoku As System.Windows.Forms.ComboBox
    Friend WithEvents Panel_Seiryokuchi As System.Windows.Forms.Panel
    Friend WithEvents Num_Seiryokuchi As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label_Seiryokuchi As System.Windows.Forms.Label
    Friend WithEvents Num_Hokkai As System.Windows.Forms.NumericUpDown
    Friend WithEvents Lab_Hokkai As System.Windows.Forms.Label
    Friend WithEvents Num_Indoyou As System.Windows.Forms.NumericUpDown
    Friend WithEvents Lab_Indoyou As System.Windows.Forms.Label
    Friend WithEvents Num_Afurika As System.Windows.Forms.NumericUpDown
    Friend WithEvents Lab_Afurika As System.Windows.Forms.Label
    Friend WithEvents Num_Chichuukai As System.Windows.Forms.NumericUpDown
    Friend WithEvents Lab_Chichuukai As System.Windows.Forms.Label
    Friend WithEvents Num_Shintairiku As System.Windows.Forms.NumericUpDown
    Friend WithEvents Lab_Shintairiku As System.Windows.Forms.Label
    Friend WithEvents Num_Touajia As System.Windows.Forms.NumericUpDown
    Friend WithEvents Lab_Touajia As System.Windows.Forms.Label
    Friend WithEvents Num_Tounanajia As System.Windows.Forms.NumericUpDown
    Friend WithEvents Lab_Tounanajia As System.Windows.Forms.Label
    Friend WithEvents Panel_Gaikou As System.Windows.Forms.Panel
    Friend WithEvents Lab_Seiryoku0 As System.Windows.Forms.Label
    Friend WithEvents Num_Yuukou0 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Cbo_Kankei0 As System.Windows.Forms.ComboBox
    Friend WithEvents Num_Yuukou2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Cbo_Kankei2 As System.Windows.Forms.ComboBox
    Friend WithEvents Lab_Seiryoku2 As System.Windows.Forms.Label
    Friend WithEvents Num_Yuukou1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Cbo_Kankei1 As System.Windows.Forms.ComboBox
    Friend WithEvents Lab_Seiryoku1 As System.Windows.Forms.Label
    Friend WithEvents Num_Yuukou9 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Cbo_Kankei9 As System.Windows.Forms.ComboBox
    Friend WithEvents Lab_Seiryoku9 As System.Windows.Forms.Label
    Friend WithEvents Num_Yuukou8 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Cbo_Kankei8 As System.Windows.Forms.ComboBox
    Friend WithEvents Lab_Seiryoku8 As System.Windows.Forms.Label
    Friend WithEvents Num_Yuukou7 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Cbo_Kankei7 As System.Windows.Forms.ComboBox
    Friend WithEvents Lab_Seiryoku7 As System.Windows.Forms.Label
    Friend WithEvents Num_Yuukou6 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Cbo_Kankei6 As System.Windows.Forms.ComboBox
    Friend WithEvents Lab_Seiryoku6 As System.Windows.Forms.Label
    Friend WithEvents Num_Yuukou5 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Cbo_Kankei5 As System.Windows.Forms.ComboBox
    Friend WithEvents Lab_Seiryoku5 As System.Windows.Forms.Label
    Friend WithEvents Num_Yuukou4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Cbo_Kankei4 As System.Windows.Forms.ComboBox
    Friend WithEvents Lab_Seiryoku4 As System.Windows.Forms.Label
    Friend WithEvents Num_Yuukou3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Cbo_Kankei3 As System.Windows.Forms.ComboBox
    Friend WithEvents Lab_Seiryoku3 As System.Windows.Forms.Label
    Friend WithEvents Num_Yuukou19 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Cbo_Kankei19 As System.Windows.Forms.ComboBox
    Friend WithEvents Lab_Seiryoku19 As System.Windows.Forms.Label
    Friend WithEvents Num_Yuukou18 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Cbo_Kankei18 As System.Windows.Forms.ComboBox
    Friend WithEvents Lab_Seiryoku18 As System.Windows.Forms.Label
    Friend WithEvents Num_Yuukou17 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Cbo_Kankei17 As System.Windows.Forms.ComboBox
    Friend WithEvents Lab_Seiryoku17 As System.Windows.Forms.Label
    Friend WithEvents Num_Yuukou16 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Cbo_Kankei16 As System.Windows.Forms.ComboBox
    Friend WithEvents Lab_Seiryoku16 As System.Windows.Forms.Label
    Friend WithEvents Num_Yuukou15 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Cbo_Kankei15 As System.Windows.Forms.ComboBox
    Friend WithEvents Lab_Seiryoku15 As System.Windows.Forms.Label
    Friend WithEvents Num_Yuukou14 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Cbo_Kankei14 As System.Windows.Forms.ComboBox
    Friend WithEvents Lab_Seiryoku14 As System.Windows.Forms.Label
    Friend WithEvents Num_Yuukou13 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Cbo_Kankei13 As System.Windows.Forms.ComboBox
    Friend WithEvents Lab_Seiryoku13 As System.Windows.Forms.Label
    Friend WithEvents Num_Yuukou12 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Cbo_Kankei12 As System.Windows.Forms.ComboBox
    Friend WithEvents Lab_Seiryoku12 As System.Windows.Forms.Label
    Friend WithEvents Num_Yuukou11 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Cbo_Kankei11 As System.Windows.Forms.ComboBox
    Friend WithEvents Lab_Seiryoku11 As System.Windows.Forms.Label
    Friend WithEvents Num_Yuukou10 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Cbo_Kankei10 As System.Windows.Forms.ComboBox
    Friend WithEvents Lab_Seiryoku10 As System.Windows.Forms.Label
    Friend WithEvents Num_Yuukou24 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Cbo_Kankei24 As System.Windows.Forms.ComboBox
    Friend WithEvents Lab_Seiryoku24 As System.Windows.Forms.Label
    Friend WithEvents Num_Yuukou23 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Cbo_Kankei23 As System.Windows.Forms.ComboBox
    Friend WithEvents Lab_Seiryoku23 As System.Windows.Forms.Label
    Friend WithEvents Num_Yuukou22 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Cbo_Kankei22 As System.Windows.Forms.ComboBox
    Friend WithEvents Lab_Seiryoku22 As System.Windows.Forms.Label
    Friend WithEvents Num_Yuukou21 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Cbo_Kankei21 As System.Windows.Forms.ComboBox
    Friend WithEvents Lab_Seiryoku21 As System.Windows.Forms.Label
    Friend WithEvents Num_Yuukou20 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Cbo_Kankei20 As System.Windows.Forms.ComboBox
    Friend WithEvents Lab_Seiryoku20 As System.Windows.Forms.Label
    Friend WithEvents Panel_Container As System.Windows.Forms.Panel
    Friend WithEvents Panel_Func As System.Windows.Forms.Panel
    Friend WithEvents Func_Apply As System.Windows.Forms.Button
    Friend WithEvents Func_Undo As System.Windows.Forms.Button
    Friend WithEvents Func_Max As System.Windows.Forms.Button
    Friend WithEvents Func_Min As System.Windows.Forms.Button
End Class
