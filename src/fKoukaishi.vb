' Lets the user edit one list entry, chosen from the main form's list view, through a working copy
' held in tmpKoukaishi. setkoukaishi loads the copy and fills every control while Me.Tag is 1, so
' the ValueChanged handlers, which only act when Tag is 0, do not write the values back during
' loading. After loading, each control edit writes its value into the copy and calls setreberu,
' setginou or setbmp to redisplay the values read back from it. Nothing reaches iKoukaishi or the
' list row until Func_Apply_Click runs.
Option Explicit On

Public Class fKoukaishi

#Region "窗框类"

    Protected Overrides ReadOnly Property CreateParams() As System.Windows.Forms.CreateParams
        Get
            ' CS_NOCLOSE is the Win32 class style that disables Close on the window menu, so the
            ' title-bar close button is greyed out.
            Const CS_NOCLOSE As Integer = &H200

            Dim ReturnParams As CreateParams = MyBase.CreateParams
            ReturnParams.ClassStyle = ReturnParams.ClassStyle Or CS_NOCLOSE
            Return ReturnParams
        End Get
    End Property
#End Region


    Private Sub fKoukaishi_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Cbo_Koukaishi.Items.AddRange(sKoukaishi2)
        Cbo_Seiryoku.Items.AddRange(sSeiryoku)
        Dom_Tantou.Items.AddRange(sTantou)

        ' NumericUpDownAcceleration(3, 100) makes the spinner step by 100 once an arrow has been
        ' held for 3 seconds.
        Num_Keiken1.Accelerations.Add(New NumericUpDownAcceleration(3, 100))
        Num_Keiken2.Accelerations.Add(New NumericUpDownAcceleration(3, 100))

    End Sub
    Public Sub setkoukaishi()
        Dim s As Integer
        ' Tag set to 1 turns every ValueChanged handler into a no-op while the controls are
        ' filled.
        Me.Tag = 1
        ' The selected row's Name holds the entry's index, which is also used as its combo
        ' position below.
        s = CInt(My.Forms.Main.ListView.SelectedItems(0).Name)
        tmpKoukaishi = New cKoukaishi(s, iKoukaishi(s).v)

        With tmpKoukaishi
            Cbo_Koukaishi.SelectedIndex = s
            ' A stored faction of 26 shows at combo index 25, and the handler maps 25 back to 26,
            ' so a stored 25 is never produced by the combo.
            Cbo_Seiryoku.SelectedIndex = If(.势力 = 26, 25, .势力)
            Dom_Tantou.SelectedIndex = .担当

            Num_Kao.Value = .头像
            Num_Kao2.Value = .偏移
            setbmp()

            Num_Keiken1.Value = .航海经验
            Num_Keiken2.Value = .担当经验
            setreberu()

            Num_Tairyoku.Value = .体力
            Num_Binshou.Value = .敏捷
            Num_Miryoku.Value = .魅力
            Num_Seishin.Value = .精神
            Num_Chiryoku.Value = .智力
            Num_Unsei.Value = .运气
            setginou()

        End With

        Me.Tag = 0
    End Sub

    Private Sub Cbo_Seiryoku_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cbo_Seiryoku.SelectedIndexChanged
        If Me.Tag = 0 Then
            tmpKoukaishi.势力 = If(Cbo_Seiryoku.SelectedIndex = 25, 26, Cbo_Seiryoku.SelectedIndex)
        End If
    End Sub


    Private Sub Num_Kao_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Num_Kao.ValueChanged
        If Me.Tag = 0 Then
            ' Picking 211 stores 212, and setbmp shows no portrait for 212.
            tmpKoukaishi.头像 = CInt(If(Num_Kao.Value = 211, 212, Num_Kao.Value))
            setbmp()
        End If
    End Sub
    Private Sub Num_Kao2_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Num_Kao2.ValueChanged
        If Me.Tag = 0 Then
            tmpKoukaishi.偏移 = CInt(Num_Kao2.Value)
            setbmp()
        End If
    End Sub
    Public Sub setbmp()
        With tmpKoukaishi
            If .头像 = 212 Then
                Pic_Kao.Image = Nothing
                Exit Sub
            End If
            ' The portrait is an 80x96 source region scaled down to 56x66 with bicubic
            ' interpolation.
            Dim pImage As New Bitmap(56, 66)
            With Graphics.FromImage(pImage)
                .InterpolationMode = Drawing2D.InterpolationMode.HighQualityBicubic
                Dim dRect As New Rectangle(New Point(0, 0), New Size(56, 66))

                Dim Dp As Point
                ' Offsets 0 to 6 choose the crop origin; any other value leaves Dp at (0,0).
                Select Case tmpKoukaishi.偏移
                    Case 0
                        Dp = New Point(24, 0)
                    Case 1
                        Dp = New Point(40, 0)
                    Case 2
                        Dp = New Point(56, 0)
                    Case 3
                        Dp = New Point(40, 16)
                    Case 4
                        Dp = New Point(40, 8)
                    Case 5
                        Dp = New Point(36, 0)
                    Case 6
                        Dp = New Point(52, 8)
                End Select

                Dim sRect As New Rectangle(Dp, New Size(80, 96))
                .DrawImage(bKoukaishi(tmpKoukaishi.头像).bmp, dRect, sRect, GraphicsUnit.Pixel)
                .Dispose()
            End With
            ' The old bitmap is disposed only after the new one is assigned, so the PictureBox
            ' never holds a disposed image.
            Dim old As Image = Pic_Kao.Image
            Pic_Kao.Image = pImage
            If old IsNot Nothing Then old.Dispose()
        End With
    End Sub
    Private Sub Num_Reberu_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Num_Reberu1.ValueChanged, Num_Reberu2.ValueChanged
        If Me.Tag = 0 Then
            ' The Focused checks act only on the user's own edits; when setreberu sets these
            ' controls in code, they do not write experience back.
            If Num_Reberu1.Focused Then
                ' Level to experience: below 2 it is L^2*60, otherwise L^2*30. For example, level
                ' 1 gives 60, level 2 gives 120 and level 10 gives 3000. Setting Num_Keiken fires
                ' Num_Keiken_ValueChanged, which stores the value and refreshes the levels.
                Num_Keiken1.Value = CDec(If(Num_Reberu1.Value < 2, Num_Reberu1.Value ^ 2 * 60, Num_Reberu1.Value ^ 2 * 30))
            End If
            If Num_Reberu2.Focused Then
                Num_Keiken2.Value = CDec(If(Num_Reberu2.Value < 2, Num_Reberu2.Value ^ 2 * 60, Num_Reberu2.Value ^ 2 * 30))
            End If
        End If
    End Sub

    Private Sub Num_Keiken_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Num_Keiken1.ValueChanged, _
                                                                                                            Num_Keiken2.ValueChanged
        If Me.Tag = 0 Then
            With tmpKoukaishi
                ' Both experience fields are copied together, whichever control changed, and then
                ' the derived levels and skills are redisplayed.
                .航海经验 = CInt(Num_Keiken1.Value)
                .担当经验 = CInt(Num_Keiken2.Value)
                setreberu()
                setginou()
            End With
        End If
    End Sub
    Private Sub Num_Nouryoku_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Num_Tairyoku.ValueChanged, _
                                                                                                                Num_Binshou.ValueChanged, _
                                                                                                                Num_Miryoku.ValueChanged, _
                                                                                                                Num_Chiryoku.ValueChanged, _
                                                                                                                Num_Seishin.ValueChanged, _
                                                                                                                Num_Unsei.ValueChanged
        If Me.Tag = 0 Then
            With tmpKoukaishi
                ' All six stats are re-read on any one change, so the copy always matches the
                ' controls.
                .体力 = CInt(Num_Tairyoku.Value)
                .敏捷 = CInt(Num_Binshou.Value)
                .魅力 = CInt(Num_Miryoku.Value)
                .精神 = CInt(Num_Seishin.Value)
                .智力 = CInt(Num_Chiryoku.Value)
                .运气 = CInt(Num_Unsei.Value)
                setginou()
            End With
        End If

    End Sub

    ''' <summary>
    ''' Shows the total experience and the three levels as read back from the copy after its
    ''' experience fields were set.
    ''' </summary>
    Public Sub setreberu()
        With tmpKoukaishi
            Num_Keiken.Value = .经验值
            Num_Reberu1.Value = .航海等级
            Num_Reberu2.Value = .担当等级
            Num_Reberu.Value = .等级
        End With
    End Sub
    ''' <summary>
    ''' Shows the ten skill values as read back from the copy after its experience or stats were
    ''' set.
    ''' </summary>
    Public Sub setginou()
        With tmpKoukaishi
            Num_Seimeiryoku.Value = .生命力
            Num_Tousotsuryoku.Value = .统率力
            Num_Sousenjutsu.Value = .驾驶术
            Num_Sokuryoujutsu.Value = .测量术
            Num_Kaikeijutsu.Value = .会计术
            Num_Kentoujutsu.Value = .剑术
            Num_Meichuuryoku.Value = .命中力
            Num_Settokuryoku.Value = .说服力
            Num_Bouryakujutsu.Value = .谋略术
            Num_Kansatsuryoku.Value = .观察力
        End With
    End Sub

    Private Sub Func_Max_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Func_Max.Click
        ' Each assignment fires its ValueChanged handler, which updates the copy, because Tag is 0
        ' here.
        Num_Keiken1.Value = Num_Keiken1.Maximum
        Num_Keiken2.Value = Num_Keiken2.Maximum
        Num_Tairyoku.Value = 100
        Num_Binshou.Value = 100
        Num_Miryoku.Value = 100
        Num_Seishin.Value = 100
        Num_Chiryoku.Value = 100
        Num_Unsei.Value = 100
    End Sub

    Private Sub Func_Min_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Func_Min.Click
        Num_Keiken1.Value = 0
        Num_Keiken2.Value = 0
        Num_Tairyoku.Value = 0
        Num_Binshou.Value = 0
        Num_Miryoku.Value = 0
        Num_Seishin.Value = 0
        Num_Chiryoku.Value = 0
        Num_Unsei.Value = 0
    End Sub

    Private Sub Func_Undo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Func_Undo.Click
        ' Reloads from iKoukaishi, which changes only on Apply, so all unapplied edits are
        ' dropped.
        setkoukaishi()
    End Sub


    Private Sub Func_Apply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Func_Apply.Click
        Dim num As Integer
        Dim tmp As String()
        With tmpKoukaishi
            num = .id
            ' Writes the edited bytes back into the shared array entry; until this line, edits
            ' exist only in tmpKoukaishi.
            .v.CopyTo(iKoukaishi(num).v, 0)
            ' Builds 24 column texts in display order, starting with the id and ending with the
            ' last skill.
            tmp = New String() {num.ToString, _
                .姓名s, _
                .势力s, _
                .担当s, _
                .头像.ToString, _
                .偏移.ToString, _
                .等级.ToString, _
                .经验值.ToString, _
                .体力.ToString, _
                .敏捷.ToString, _
                .魅力.ToString, _
                .智力.ToString, _
                .精神.ToString, _
                .运气.ToString, _
                .生命力.ToString, _
                .统率力.ToString, _
                .驾驶术.ToString, _
                .测量术.ToString, _
                .会计术.ToString, _
                .剑术.ToString, _
                .命中力.ToString, _
                .说服力.ToString, _
                .谋略术.ToString, _
                .观察力.ToString}
        End With
        With My.Forms.Main.ListView.FocusedItem.SubItems
            .Clear()
            .AddRange(tmp)
        End With
        ' Name is set again to the index, so a later setkoukaishi on this row finds the same
        ' entry.
        My.Forms.Main.ListView.FocusedItem.Name = num.ToString
    End Sub


End Class
