''' <summary>
''' A dialog that edits one fleet record taken from the main list view. setkantai fills the controls
''' from a working object, tmpKantai, while Me.Tag is 1; every change handler acts only when Tag is
''' 0, so loading never writes back into the record. User edits go into tmpKantai. Func_Undo_Click
''' reloads the record, and Func_Apply_Click copies tmpKantai's bytes into the stored array and then
''' refreshes the list row. The leader value 236 is shown as combo entry 235, and the base value 98
''' is shown as entry 97.
''' </summary>
Friend Class fKantai
    Protected Overrides ReadOnly Property CreateParams() As System.Windows.Forms.CreateParams
        Get
            Dim cp As CreateParams = MyBase.CreateParams
            ' 512 is 0x200, the Win32 CS_NOCLOSE class style, which is added to the existing class
            ' style bits.
            cp.ClassStyle = cp.ClassStyle Or 512 '重写窗体关闭按钮 禁用 
            Return cp
        End Get
    End Property

    Private Sub fKantai_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        With Cbo_Teitoku : .Items.AddRange(sKoukaishi) : End With
        With Cbo_Seiryoku : .Items.AddRange(sSeiryoku) : End With
        With Cbo_Kikan : .Items.AddRange(sSentai) : End With
        With Cbo_Nibankan : .Items.AddRange(sSentai) : End With
        With Cbo_Sanbankan : .Items.AddRange(sSentai) : End With
        With Cbo_Yobankan : .Items.AddRange(sSentai) : End With
        With Cbo_Gobankan : .Items.AddRange(sSentai) : End With
        With Cbo_Honkyochi : .Items.AddRange(sMachi) : End With

        With New ToolTip
            .IsBalloon = True
            .ToolTipIcon = ToolTipIcon.Info
            .ToolTipTitle = "温馨提示"
            .SetToolTip(Cbo_Kikan, "可以用右键拖放复制")
            .SetToolTip(Cbo_Nibankan, "可以用右键拖放复制")
            .SetToolTip(Cbo_Sanbankan, "可以用右键拖放复制")
            .SetToolTip(Cbo_Yobankan, "可以用右键拖放复制")
            .SetToolTip(Cbo_Gobankan, "可以用右键拖放复制")
        End With
    End Sub


    Public Sub setkantai()
        Me.Tag = 1
        ' This needs a selected list item whose Name holds a numeric index into iKantai; otherwise
        ' SelectedItems(0) throws or the conversion fails.
        Dim i As Integer = Main.ListView.SelectedItems(0).Name

        ' Handlers change tmpKantai, and Func_Apply_Click copies its v back into iKantai(i).v.
        tmpKantai = New cKantai(i, iKantai(i).v)

        With tmpKantai
            Cbo_Kantai.SelectedIndex = .id
            ' Value 236 maps to combo entry 235. setenable treats index 235 and above as disabling
            ' the fleet controls.
            Cbo_Teitoku.SelectedIndex = If(.提督 = 236, 235, .提督)
            Call setbmp()
            Cbo_Seiryoku.SelectedIndex = .势力
            Chk_Youjou.Checked = CBool(.出海)
            ' This runs after Chk_Youjou is set, so setenable reads the loaded at-sea state and
            ' not the previous one.
            Call setenable()
            Chk_Toujou.Checked = CBool(.登场)
            Cbo_Kikan.SelectedIndex = .旗舰
            Cbo_Nibankan.SelectedIndex = .二号舰
            Cbo_Sanbankan.SelectedIndex = .三号舰
            Cbo_Yobankan.SelectedIndex = .四号舰
            Cbo_Gobankan.SelectedIndex = .五号舰
            Cbo_Honkyochi.SelectedIndex = If(.根据地 = 98, 97, .根据地)

            ' At sea, or with base 98, the record's own coordinates are shown. Otherwise the base
            ' town's coordinates from iMachi are shown. The numeric values go in Tag and the text
            ' goes in Text.
            If Chk_Youjou.Checked = True Or .根据地 = 98 Then
                Txt_Ido.Text = .纬度s : Txt_Keido.Text = .经度s
                Txt_Ido.Tag = .纬度 : Txt_Keido.Tag = .经度
            Else
                Txt_Ido.Text = iMachi(.根据地).纬度2s : Txt_Keido.Text = iMachi(.根据地).经度2s
                Txt_Ido.Tag = iMachi(.根据地).纬度2 : Txt_Keido.Tag = iMachi(.根据地).经度2
            End If

            ' fKourozu.setitempos is called only after both coordinate boxes are filled.
            fKourozu.setitempos()

        End With
        ' Handlers are enabled again here. Every SelectedIndexChanged and CheckedChanged raised
        ' above was ignored.
        Me.Tag = 0
    End Sub


    '提督立绘
    Public Sub setbmp()
        With tmpKantai
            ' Leader 236, or portrait index 212, clears the picture and returns before any bitmap
            ' is made.
            If .提督 = 236 OrElse iKoukaishi(.提督).头像 = 212 Then Pic_Teitoku.Image = Nothing : Exit Sub

            Dim bmp As New Bitmap(56, 66)
            Dim ddg As Graphics = Graphics.FromImage(bmp)
            ddg.InterpolationMode = Drawing2D.InterpolationMode.HighQualityBicubic

            Dim rectDest As New Rectangle(New Point(0, 0), New Size(56, 66))
            Dim offset As Point
            ' The offset is the top-left of an 80x96 source region that is scaled into 56x66. For
            ' example, 偏移 3 takes x 40–120 and y 16–112. A 偏移 outside 0–6 leaves the offset at
            ' (0,0).
            Select Case iKoukaishi(.提督).偏移
                Case 0 : offset = New Point(24, 0)
                Case 1 : offset = New Point(40, 0)
                Case 2 : offset = New Point(56, 0)
                Case 3 : offset = New Point(40, 16)
                Case 4 : offset = New Point(40, 8)
                Case 5 : offset = New Point(36, 0)
                Case 6 : offset = New Point(52, 8)
            End Select
            Dim rectSrc As New Rectangle(offset, New Size(80, 96))
            ddg.DrawImage(bKoukaishi(iKoukaishi(.提督).头像).bmp, rectDest, rectSrc, GraphicsUnit.Pixel)
            ddg.Dispose()
            ' The new image is assigned first and the old one is disposed after, so the PictureBox
            ' never holds a disposed image.
            Dim old As Image = Pic_Teitoku.Image
            Pic_Teitoku.Image = bmp
            If old IsNot Nothing Then old.Dispose()
        End With
    End Sub


    Public Sub setenable()
        ' Index -1, when nothing is selected, also falls into the enabled branch. The coordinate
        ' boxes and fKourozu.Item are editable only while at sea.
        If Cbo_Teitoku.SelectedIndex < 235 Then
            Chk_Toujou.Enabled = True
            Cbo_Kikan.Enabled = True
            Cbo_Nibankan.Enabled = True
            Cbo_Sanbankan.Enabled = True
            Cbo_Yobankan.Enabled = True
            Cbo_Gobankan.Enabled = True
            Cbo_Honkyochi.Enabled = True

            Chk_Youjou.Enabled = True
            If Chk_Youjou.Checked = True Then
                Txt_Ido.Enabled = True
                Txt_Keido.Enabled = True
                fKourozu.Item.Enabled = True
            Else
                Txt_Ido.Enabled = False
                Txt_Keido.Enabled = False
                fKourozu.Item.Enabled = False
            End If
        Else
            Chk_Toujou.Enabled = False
            Cbo_Kikan.Enabled = False
            Cbo_Nibankan.Enabled = False
            Cbo_Sanbankan.Enabled = False
            Cbo_Yobankan.Enabled = False
            Cbo_Gobankan.Enabled = False
            Cbo_Honkyochi.Enabled = False

            Chk_Youjou.Enabled = False
            Txt_Ido.Enabled = False
            Txt_Keido.Enabled = False
            fKourozu.Item.Enabled = False
        End If
    End Sub


    Private Sub Cbo_Teitoku_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles Cbo_Teitoku.SelectedIndexChanged
        If Me.Tag = 0 Then
            With tmpKantai
                ' This is the reverse of the load mapping: entry 235 is stored as 236.
                .提督 = If(Cbo_Teitoku.SelectedIndex = 235, 236, Cbo_Teitoku.SelectedIndex)
                Call setbmp()
                Cbo_Seiryoku.SelectedIndex = .势力
                Call setenable()
            End With
        End If
    End Sub

    Private Sub Chk_Toujou_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles Chk_Toujou.CheckedChanged
        If Me.Tag = 0 Then
            ' Convert.ToByte gives 1 for checked and 0 for unchecked.
            tmpKantai.登场 = Convert.ToByte(Chk_Toujou.Checked)
        End If
    End Sub

    Private Sub Panel_Tairetsu_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Cbo_Kikan.MouseDown, Cbo_Nibankan.MouseDown, Cbo_Sanbankan.MouseDown, Cbo_Yobankan.MouseDown, Cbo_Gobankan.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            ' A right-button press starts a copy drag carrying the combo's SelectedIndex as an
            ' Int32. The late-bound sender is used so that one handler serves all five slots.
            sender.DoDragDrop(sender.selectedindex, DragDropEffects.Copy)
        End If
    End Sub

    Private Sub Panel_Tairetsu_DragEnter(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles Cbo_Kikan.DragEnter, Cbo_Nibankan.DragEnter, Cbo_Sanbankan.DragEnter, Cbo_Yobankan.DragEnter, Cbo_Gobankan.DragEnter
        ' Only Int32 payloads are accepted, which are those produced by the MouseDown handler
        ' above. Focus moves to the target combo.
        If e.Data.GetDataPresent(Type.GetType("System.Int32")) Then
            sender.Focus()
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    Private Sub Panel_Tairetsu_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Cbo_Kikan.DragDrop, Cbo_Nibankan.DragDrop, Cbo_Sanbankan.DragDrop, Cbo_Yobankan.DragDrop, Cbo_Gobankan.DragDrop
        ' Setting SelectedIndex raises SelectedIndexChanged, which stores the dropped value in
        ' tmpKantai.
        sender.selectedindex = e.Data.GetData(Type.GetType("System.Int32"))
    End Sub

    Private Sub Panel_Tairetsu_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles Cbo_Kikan.SelectedIndexChanged, Cbo_Nibankan.SelectedIndexChanged, Cbo_Sanbankan.SelectedIndexChanged, Cbo_Yobankan.SelectedIndexChanged, Cbo_Gobankan.SelectedIndexChanged
        ' All five slots are re-read on any single change, so the handler does not need to know
        ' which combo fired.
        If Me.Tag = 0 Then
            With tmpKantai
                .旗舰 = Cbo_Kikan.SelectedIndex
                .二号舰 = Cbo_Nibankan.SelectedIndex
                .三号舰 = Cbo_Sanbankan.SelectedIndex
                .四号舰 = Cbo_Yobankan.SelectedIndex
                .五号舰 = Cbo_Gobankan.SelectedIndex
            End With
        End If
    End Sub

    Private Sub Cbo_Honkyochi_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles Cbo_Honkyochi.SelectedIndexChanged
        If Me.Tag = 0 Then
            With tmpKantai
                ' Entry 97 is stored as base 98, mirroring setkantai.
                .根据地 = If(Cbo_Honkyochi.SelectedIndex = 97, 98, Cbo_Honkyochi.SelectedIndex)
                ' While at sea the shown coordinates stay the record's own, so a base change does
                ' not move them.
                If Chk_Youjou.Checked = False Then
                    If .根据地 = 98 Then
                        Txt_Ido.Text = .纬度s : Txt_Keido.Text = .经度s
                        Txt_Ido.Tag = .纬度 : Txt_Keido.Tag = .经度
                    Else
                        Txt_Ido.Text = iMachi(.根据地).纬度2s : Txt_Keido.Text = iMachi(.根据地).经度2s
                        Txt_Ido.Tag = iMachi(.根据地).纬度2 : Txt_Keido.Tag = iMachi(.根据地).经度2
                    End If
                    fKourozu.setitempos()
                End If
            End With
        End If
    End Sub

    Private Sub Chk_Youjou_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles Chk_Youjou.CheckedChanged
        If Me.Tag = 0 Then
            With tmpKantai
                setenable()
                ' Checking "at sea" keeps the stored coordinates if the record was already at sea
                ' (出海 = 1). Otherwise it starts from the base town's position, so the user edits
                ' from there.
                If Chk_Youjou.Checked = True Then
                    If .出海 = 1 Then
                        Txt_Ido.Text = .纬度s : Txt_Keido.Text = .经度s
                        Txt_Ido.Tag = .纬度 : Txt_Keido.Tag = .经度
                    Else
                        If .根据地 = 98 Then
                            Txt_Ido.Text = .纬度s : Txt_Keido.Text = .经度s
                            Txt_Ido.Tag = .纬度 : Txt_Keido.Tag = .经度
                        Else
                            Txt_Ido.Text = iMachi(.根据地).纬度2s : Txt_Keido.Text = iMachi(.根据地).经度2s
                            Txt_Ido.Tag = iMachi(.根据地).纬度2 : Txt_Keido.Tag = iMachi(.根据地).经度2
                        End If
                    End If
                Else
                    ' Unchecking always shows the base position, or the record's own coordinates
                    ' for base 98.
                    If .根据地 = 98 Then
                        Txt_Ido.Text = .纬度s : Txt_Keido.Text = .经度s
                        Txt_Ido.Tag = .纬度 : Txt_Keido.Tag = .经度
                    Else
                        Txt_Ido.Text = iMachi(.根据地).纬度2s : Txt_Keido.Text = iMachi(.根据地).经度2s
                        Txt_Ido.Tag = iMachi(.根据地).纬度2 : Txt_Keido.Tag = iMachi(.根据地).经度2
                    End If
                End If
                fKourozu.setitempos()
            End With
        End If
    End Sub


    Private Sub Func_Undo_Click(sender As System.Object, e As System.EventArgs) Handles Func_Undo.Click
        Call setkantai()
    End Sub

    Private Sub Func_Apply_Click(sender As System.Object, e As System.EventArgs) Handles Func_Apply.Click
        With tmpKantai
            ' The at-sea coordinates come from the Tags, which hold numeric values and not the
            ' text. In port, latitude and longitude are stored as 0.
            If Chk_Youjou.Checked = True Then
                .纬度 = Txt_Ido.Tag : .经度 = Txt_Keido.Tag
            Else
                .纬度 = 0 : .经度 = 0
            End If

            Dim i As Integer = .id
            ' The raw bytes of tmpKantai overwrite the stored record at its own id.
            .v.CopyTo(iKantai(i).v, 0)

            ' The row strings are listed in the column order of the main list view, starting with
            ' the index.
            Dim s() As String = {i, .名称s, .提督s, .势力s, .旗舰s, _
                                 .二号舰s, .三号舰s, .四号舰s, .五号舰s, _
                                 .根据地s, .出海s, .纬度s, .经度s}

            Cbo_Kantai.Items(i) = .名称s
            ' This relies on the focused item being the row that setkantai loaded. Its subitems
            ' are rebuilt from s.
            With Main.ListView.FocusedItem.SubItems : .Clear() : .AddRange(s) : End With
            ' Name is set again to the index, because setkantai reads it back.
            Main.ListView.FocusedItem.Name = i
        End With

        ' Main.setgrp runs only after the stored record and the list row are both updated.
        Call Main.setgrp()
    End Sub

End Class
