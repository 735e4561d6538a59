' Edits one item record through a form. setaitemu copies the selected list entry into the working
' copy tmpAitemu and fills the controls while Tag is 1; the change handlers act only when Tag is
' 0, so loading does not write back into the copy. After that, each handler writes one control's
' value into tmpAitemu, and setenable turns controls on or off to match 种类 and the sea checkbox.
' Func_Apply copies the working values into iAitemu, rebuilds the focused list row and calls
' Main.setgrp, while Func_Undo reloads from the stored entry.
Imports System.drawing.imaging
Imports System.drawing.drawing2d
Friend Class fAitemu
    Protected Overrides ReadOnly Property CreateParams() As System.Windows.Forms.CreateParams
        Get
            Dim myCreateParams As System.Windows.Forms.CreateParams = MyBase.CreateParams
            ' OR-ing keeps the base class styles and adds bit &H200 to them.
            myCreateParams.ClassStyle = myCreateParams.ClassStyle Or &H200
            Return myCreateParams
        End Get
    End Property

    Private Sub fAitemu_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Cbo_Aitemu.Items.AddRange(sAitemu)

        Dom_Shurui.Items.AddRange(sAitemushurui)

        ' Each entry pairs a 3-second hold with a larger step of 100, 1000, 10000 or 100000, so
        ' long holds move the price faster.
        Num_Nedan.Accelerations.AddRange(New NumericUpDownAcceleration() {New NumericUpDownAcceleration(3, 100), New NumericUpDownAcceleration(3, 1000), New NumericUpDownAcceleration(3, 10000), New NumericUpDownAcceleration(3, 100000)})

        Cbo_Yakushoku.Items.AddRange(sYakushoku)

        Dom_Ginou.Items.AddRange(sGinou)

        Cbo_Umi.Items.AddRange(sUmi)

        Cbo_Uriba.Items.AddRange(sMachi)
    End Sub

#Region " 编集窗口设置 "
    Public Sub setaitemu()
        Tag = 1
        ' The list item's Name holds the array index, so there must be a selected item.
        Dim i As Integer = CInt(Main.ListView.SelectedItems(0).Name)
        ' Edits go to this copy, and iAitemu(i) stays unchanged until Func_Apply runs.
        tmpAitemu = New cAitemu(i, iAitemu(i).v)
        With tmpAitemu
            Cbo_Aitemu.SelectedIndex = .id
            ' This call needs tmpAitemu to be set, because it reads .图片 from it.
            setbmp()
            Dom_Shurui.SelectedIndex = .种类
            Chk_Youjou.Checked = CBool(.海上)
            ' This comes after Chk_Youjou is set, because setenable reads that checkbox.
            setenable()
            Num_Nedan.Value = .价格
            ' A stored 98 is shown at list index 97, and Cbo_Uriba_SelectedIndexChanged maps 97
            ' back to 98.
            Cbo_Uriba.SelectedIndex = If(.卖场 = 98, 97, .卖场)
            Cbo_Yakushoku.SelectedIndex = .相关职务
            Dom_Ginou.SelectedIndex = .对应技能
            Num_Kouka.Value = .效果值
            Chk_Toujou.Checked = CBool(.登场)
            Chk_Ryoukai.Checked = CBool(.情报入手)
            ' A stored 海域 of 8 is shown at index 7, and the handler maps it back the same way.
            Cbo_Umi.SelectedIndex = If(.海域 = 8, 7, .海域)

            Txt_Ido.Text = .纬度s
            Txt_Keido.Text = .经度s
            ' The Tags hold the numeric coordinates that Func_Apply stores.
            Txt_Ido.Tag = .纬度
            Txt_Keido.Tag = .经度
        End With
        fKourozu.setitempos()

        Tag = 0
    End Sub
    Public Sub setbmp()
        With tmpAitemu
            ' The source image is scaled with bicubic interpolation to fit the 42x42 picture box.
            Dim bmp As New Bitmap(42, 42)
            Dim g As Graphics = Graphics.FromImage(bmp)
            g.InterpolationMode = InterpolationMode.HighQualityBicubic
            g.DrawImage(bAitemu(.图片).bmp, New Rectangle(New Point(0, 0), New Size(42, 42)))
            g.Dispose()
            ' The old image is swapped out first and then disposed, so the picture box never shows
            ' a disposed image.
            Dim old As Image = Pic_Aitemu.Image
            Pic_Aitemu.Image = bmp
            If old IsNot Nothing Then old.Dispose()
        End With
    End Sub
    Public Sub setenable()
        ' 种类 2 or 3 enables only the effect value. 种类 4 also enables the role, but the effect
        ' stays off when the role is 24. Any other 种类 turns both off.
        Select Case tmpAitemu.种类
            Case 2, 3
                Cbo_Yakushoku.Enabled = False
                Num_Kouka.Enabled = True
            Case 4
                Cbo_Yakushoku.Enabled = True
                Num_Kouka.Enabled = If(tmpAitemu.相关职务 = 24, False, True)
            Case Else
                Cbo_Yakushoku.Enabled = False
                Num_Kouka.Enabled = False
        End Select
        If Chk_Youjou.Checked = True Then

            Txt_Ido.Enabled = True
            Txt_Keido.Enabled = True

            fKourozu.Item.Enabled = True
        Else

            Txt_Ido.Enabled = False
            Txt_Keido.Enabled = False

            fKourozu.Item.Enabled = False
        End If

    End Sub
#End Region

#Region " 编集 "
    Private Sub Dom_Shurui_SelectedItemChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Dom_Shurui.SelectedItemChanged
        ' A Tag of 1 means setaitemu is filling the controls, so the handler skips the write.
        If Tag = 0 Then
            tmpAitemu.种类 = Dom_Shurui.SelectedIndex

            setenable()
        End If
    End Sub
    Private Sub Num_Nedan_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Num_Nedan.ValueChanged
        If Tag = 0 Then
            tmpAitemu.价格 = CInt(Num_Nedan.Value)
        End If
    End Sub
    Private Sub Cbo_Uriba_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cbo_Uriba.SelectedIndexChanged
        If Tag = 0 Then
            ' This mirrors the mapping in setaitemu: index 97 is stored as 98.
            tmpAitemu.卖场 = If(Cbo_Uriba.SelectedIndex = 97, 98, Cbo_Uriba.SelectedIndex)
        End If
    End Sub
    Private Sub Cbo_Yakushoku_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cbo_Yakushoku.SelectedIndexChanged
        If Tag = 0 Then
            With tmpAitemu
                Select Case Cbo_Yakushoku.SelectedIndex
                    ' These indices are all stored as 24, and the effect value is turned off. For
                    ' example, picking index 10 stores 24.
                    Case 9, 10, 11, 12, 16, 21, 22, 23, 24
                        .相关职务 = 24
                        Num_Kouka.Enabled = False
                    Case Else
                        .相关职务 = Cbo_Yakushoku.SelectedIndex
                        Num_Kouka.Enabled = True
                End Select

                ' The skill box is set back to the stored 对应技能.
                Dom_Ginou.SelectedIndex = .对应技能

            End With
        End If
    End Sub
    Private Sub Num_Kouka_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Num_Kouka.ValueChanged
        If Tag = 0 Then
            tmpAitemu.效果值 = CInt(Num_Kouka.Value)
        End If
    End Sub
    Private Sub Chk_ToujouRyoukai_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Chk_Toujou.CheckedChanged, Chk_Ryoukai.CheckedChanged
        If Tag = 0 Then
            With tmpAitemu
                ' Both checkboxes share this handler, so both flags are rewritten as 0 or 1 each
                ' time.
                .登场 = Convert.ToByte(Chk_Toujou.Checked)
                .情报入手 = Convert.ToByte(Chk_Ryoukai.Checked)
            End With
        End If
    End Sub
    Private Sub Cbo_Umi_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cbo_Umi.SelectedIndexChanged
        If Tag = 0 Then
            tmpAitemu.海域 = If(Cbo_Umi.SelectedIndex = 7, 8, Cbo_Umi.SelectedIndex)
        End If
    End Sub
    Private Sub Chk_Youjou_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Chk_Youjou.CheckedChanged
        If Tag = 0 Then
            With tmpAitemu

                setenable()

                ' When checked, the Tags get the stored coordinates. When unchecked they get -1,
                ' and fKourozu is then refreshed.
                If Chk_Youjou.Checked Then
                    Txt_Ido.Tag = .纬度
                    Txt_Keido.Tag = .经度
                Else
                    Txt_Ido.Tag = -1
                    Txt_Keido.Tag = -1
                End If
                fKourozu.setitempos()
            End With
        End If
    End Sub
#End Region

#Region " 功能按钮 "
    Private Sub Func_Max_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Func_Max.Click
        ' Setting Value fires ValueChanged, which stores the new value in tmpAitemu. The effect
        ' value is set to 255 only when it applies.
        Num_Nedan.Value = 9999999
        If Num_Kouka.Enabled = True Then
            Num_Kouka.Value = 255
        End If
    End Sub
    Private Sub Func_Min_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Func_Min.Click
        Num_Nedan.Value = 0
        If Num_Kouka.Enabled = True Then
            Num_Kouka.Value = 0
        End If
    End Sub
    Private Sub Func_Undo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Func_Undo.Click
        ' Reloading from iAitemu discards every unapplied edit.
        setaitemu()
    End Sub
    Private Sub Func_Apply_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Func_Apply.Click
        With tmpAitemu
            ' Disabled fields are forced to role 24 and effect 0 through the controls, so their
            ' handlers store those values.
            If Cbo_Yakushoku.Enabled = False Then
                Cbo_Yakushoku.SelectedIndex = 24
            End If
            If Num_Kouka.Enabled = False Then
                Num_Kouka.Value = 0
            End If

            If Chk_Youjou.Checked Then
                .纬度 = CInt(Txt_Ido.Tag)
                .经度 = CInt(Txt_Keido.Tag)
            Else
                .纬度 = -1
                .经度 = -1

                Txt_Ido.Text = .纬度s
                Txt_Keido.Text = .经度s
            End If

            Dim id As Integer = .id
            ' This commits the working copy into the shared array entry.
            .v.CopyTo(iAitemu(id).v, 0)

            ' The cells follow the list's column order, with the id first.
            Dim aa() As String = New String() {CStr(id), .名称s, .种类s, CStr(.价格), .卖场s, .相关职务s, .对应技能s, .效果值s, .登场s, .情报入手s, .海域s, .纬度s, .经度s}
            With Main.ListView.FocusedItem.SubItems
                .Clear()
                .AddRange(aa)
            End With
            ' Name is set back to the id, so setaitemu can find the index again.
            Main.ListView.FocusedItem.Name = CStr(id)
        End With

        ' Main.setgrp runs after the row has been rebuilt.
        Main.setgrp()

    End Sub
#End Region

End Class
