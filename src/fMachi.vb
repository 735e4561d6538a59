''' <summary>
''' Edits one port record through the working copy tmpMachi. setmachi copies the record selected in
''' the main list out of iMachi and fills every control while Tag is 1. The change handlers write
''' their controls back into tmpMachi only when Tag is 0, so setmachi must run before any edit.
''' Dragging the Item marker turns its position into the departure offsets. Func_Apply copies
''' tmpMachi's bytes over the stored record and rebuilds the focused list row, and Func_Undo reloads
''' the record by running setmachi again.
''' </summary>
Friend Class fMachi
    ''' <summary>
    ''' The base value is extended with Or rather than replaced, so its other styles stay in place.
    ''' </summary>
    Protected Overrides ReadOnly Property CreateParams() As System.Windows.Forms.CreateParams
        Get
            Dim cp As CreateParams = MyBase.CreateParams
            cp.ClassStyle = cp.ClassStyle Or &H200 '去掉关闭按钮的样式
            Return cp
        End Get
    End Property

    ''' <summary>
    ''' The lists are filled once, before any record loads. setmachi assigns stored numbers straight
    ''' to SelectedIndex, so each list's order must match the numbering of its field. The numbered
    ''' controls are looked up by name inside Panel_Shihai and Panel_Tokusan, so they must sit
    ''' directly in those panels.
    ''' </summary>
    Private Sub fMachi_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Cbo_Machi.Items.AddRange(sMachi)
        Dom_Shurui.Items.AddRange(sMachishurui)
        Cbo_Bunkaken.Items.AddRange(sBunkaken)
        For n As Integer = 1 To 3
            CType(Panel_Shihai.Controls("Cbo_Seiryoku" & n), ComboBox).Items.AddRange(sSeiryoku)
        Next
        For n As Integer = 1 To 5
            CType(Panel_Tokusan.Controls("Cbo_Tokusan" & n), ComboBox).Items.AddRange(sKouekihin)
        Next
        Cbo_Shiyakusho.Items.AddRange(sShiyakusho)
        Cbo_Iseki.Items.AddRange(sIseki)
        Cbo_Isekishurui.Items.AddRange(sIsekishurui)
    End Sub

    ''' <summary>
    ''' Loads the port selected in the main list into tmpMachi and the controls. Tag is 1 while the
    ''' controls are filled, so the change handlers do not write back.
    ''' </summary>
    Public Sub setmachi()
        Tag = 1
        ' The row's Name holds the record index, which Func_Apply sets to id. This line needs a
        ' row to be selected.
        Dim i As Integer = CInt(Main.ListView.SelectedItems(0).Name)
        tmpMachi = New cMachi(i, iMachi(i).v)
        With tmpMachi
            Cbo_Machi.SelectedIndex = .id
            Dom_Shurui.SelectedIndex = .类型
            Cbo_Bunkaken.SelectedIndex = .文化圈
            Chk_Kaihou.Checked = CBool(.开放)
            Num_Hatten.Value = .发展度
            Num_Busou.Value = .武装度
            For n As Integer = 1 To 3
                ' The unused slot &H1A shows as "(无效)", list entry 25.
                Dim s As Integer = CallByName(tmpMachi, "势力" & n, CallType.Get)
                CType(Panel_Shihai.Controls("Cbo_Seiryoku" & n), ComboBox).SelectedIndex = If(s = &H1A, 25, s)
                ' CallByName reads the property by a composed name, so for n = 2 it reads 占有率2.
                ' The properties must exist under exactly these names.
                CType(Panel_Shihai.Controls("Num_Senyuu" & n), NumericUpDown).Value = CallByName(tmpMachi, "占有率" & n, CallType.Get)
            Next
            Lab_Yogaku.Text = "余额 " & .余额
            For n As Integer = 1 To 5
                CType(Panel_Tokusan.Controls("Cbo_Tokusan" & n), ComboBox).SelectedIndex = CallByName(tmpMachi, "特产" & n, CallType.Get)
                CType(Panel_Tokusan.Controls("Chk_Shussan" & n), CheckBox).Checked = CBool(CallByName(tmpMachi, "出产" & n, CallType.Get))
                CType(Panel_Tokusan.Controls("Num_Joujou" & n), NumericUpDown).Value = CallByName(tmpMachi, "上市难度" & n, CallType.Get)
                CType(Panel_Tokusan.Controls("Num_Kakaku" & n), NumericUpDown).Value = CallByName(tmpMachi, "基础价格" & n, CallType.Get)
                CType(Panel_Tokusan.Controls("Num_Houdo" & n), NumericUpDown).Value = CallByName(tmpMachi, "丰度" & n, CallType.Get)
            Next
            Cbo_Shiyakusho.SelectedIndex = .市政厅
            Chk_Sakaba.Checked = CBool(.酒馆)
            Chk_Torihikijo.Checked = CBool(.交易所)
            Chk_Girudo.Checked = CBool(.同业公会)
            Chk_Ryokan.Checked = CBool(.旅馆)
            Chk_Hiroba.Checked = CBool(.广场)
            Chk_Zousenjo.Checked = CBool(.造船厂)
            Cbo_Iseki.SelectedIndex = .遗迹名
            Cbo_Isekishurui.SelectedIndex = .遗迹类型

            Txt_Ido.Text = .纬度1s : Txt_Keido.Text = .经度1s
            ' The text boxes show formatted strings, while their Tags keep the raw values. The
            ' port editor test compares Txt_Keido.Tag with 经度1.
            Txt_Ido.Tag = .纬度1 : Txt_Keido.Tag = .经度1
            ' fKourozu.getitempos reads the offsets back as Item.Left - 7 and Item.Top - 7.
            Item.Location = New Point(.经度偏移 + 7, .纬度偏移 + 7)
            Lab_Houi.Text = "出港方位 " & .出港方位s
        End With
        ' A port always has a position, so its marker can always be moved.
        fKourozu.Item.Enabled = True
        fKourozu.setitempos()

        ' From here on the change handlers write to tmpMachi again.
        Tag = 0
    End Sub

    ''' <summary>
    ''' Whichever control fires, all five fields are rewritten from the controls, so one handler
    ''' serves them all. The departure label is rebuilt after these fields change.
    ''' </summary>
    Private Sub Gaikyou_Changed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Dom_Shurui.SelectedItemChanged, Cbo_Bunkaken.SelectedIndexChanged, Chk_Kaihou.CheckedChanged, Num_Hatten.ValueChanged, Num_Busou.ValueChanged
        If Tag = 0 Then
            With tmpMachi
                .类型 = Dom_Shurui.SelectedIndex
                .文化圈 = Cbo_Bunkaken.SelectedIndex
                .开放 = Convert.ToByte(Chk_Kaihou.Checked)
                .发展度 = Num_Hatten.Value
                .武装度 = Num_Busou.Value
                Lab_Houi.Text = "出港方位 " & .出港方位s
            End With
        End If
    End Sub

    ''' <summary>
    ''' Any change rewrites all three slots and shares, then refreshes the balance label. In the
    ''' port editor test, setting slot 2 of port 6 to entry 25 raises the label from "余额 30" to "余额
    ''' 60".
    ''' </summary>
    Private Sub Shihai_Changed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cbo_Seiryoku1.SelectedIndexChanged, Cbo_Seiryoku2.SelectedIndexChanged, Cbo_Seiryoku3.SelectedIndexChanged, Num_Senyuu1.ValueChanged, Num_Senyuu2.ValueChanged, Num_Senyuu3.ValueChanged
        If Tag = 0 Then
            For n As Integer = 1 To 3
                ' List entry 25, "(无效)", stores &H1A, the unused slot.
                Dim s As Integer = CType(Panel_Shihai.Controls("Cbo_Seiryoku" & n), ComboBox).SelectedIndex
                CallByName(tmpMachi, "势力" & n, CallType.Let, If(s = 25, &H1A, s))
                CallByName(tmpMachi, "占有率" & n, CallType.Let, CType(Panel_Shihai.Controls("Num_Senyuu" & n), NumericUpDown).Value)
            Next
            Lab_Yogaku.Text = "余额 " & tmpMachi.余额
        End If
    End Sub

    ''' <summary>
    ''' The product number is the last character of the control's name, so Num_Kakaku3 gives 3.
    ''' </summary>
    Private Sub Tokusan_Changed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cbo_Tokusan1.SelectedIndexChanged, Cbo_Tokusan2.SelectedIndexChanged, Cbo_Tokusan3.SelectedIndexChanged, Cbo_Tokusan4.SelectedIndexChanged, Cbo_Tokusan5.SelectedIndexChanged, Chk_Shussan1.CheckedChanged, Chk_Shussan2.CheckedChanged, Chk_Shussan3.CheckedChanged, Chk_Shussan4.CheckedChanged, Chk_Shussan5.CheckedChanged, Num_Joujou1.ValueChanged, Num_Joujou2.ValueChanged, Num_Joujou3.ValueChanged, Num_Joujou4.ValueChanged, Num_Joujou5.ValueChanged, Num_Kakaku1.ValueChanged, Num_Kakaku2.ValueChanged, Num_Kakaku3.ValueChanged, Num_Kakaku4.ValueChanged, Num_Kakaku5.ValueChanged, Num_Houdo1.ValueChanged, Num_Houdo2.ValueChanged, Num_Houdo3.ValueChanged, Num_Houdo4.ValueChanged, Num_Houdo5.ValueChanged
        ' Only the product that changed is written, but all five of its fields are taken from that
        ' product's controls.
        If Tag = 0 Then
            ' Taking one character works only while product numbers stay single digits, here 1 to
            ' 5.
            Dim n As String = Strings.Right(sender.Name, 1)
            CallByName(tmpMachi, "特产" & n, CallType.Let, CType(Panel_Tokusan.Controls("Cbo_Tokusan" & n), ComboBox).SelectedIndex)
            CallByName(tmpMachi, "出产" & n, CallType.Let, Convert.ToByte(CType(Panel_Tokusan.Controls("Chk_Shussan" & n), CheckBox).Checked))
            CallByName(tmpMachi, "上市难度" & n, CallType.Let, CType(Panel_Tokusan.Controls("Num_Joujou" & n), NumericUpDown).Value)
            CallByName(tmpMachi, "基础价格" & n, CallType.Let, CType(Panel_Tokusan.Controls("Num_Kakaku" & n), NumericUpDown).Value)
            CallByName(tmpMachi, "丰度" & n, CallType.Let, CType(Panel_Tokusan.Controls("Num_Houdo" & n), NumericUpDown).Value)
        End If
    End Sub

    ''' <summary>
    ''' Convert.ToByte stores each check box as 1 or 0.
    ''' </summary>
    Private Sub Kenchiku_Changed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cbo_Shiyakusho.SelectedIndexChanged, Chk_Sakaba.CheckedChanged, Chk_Torihikijo.CheckedChanged, Chk_Girudo.CheckedChanged, Chk_Ryokan.CheckedChanged, Chk_Hiroba.CheckedChanged, Chk_Zousenjo.CheckedChanged, Cbo_Iseki.SelectedIndexChanged, Cbo_Isekishurui.SelectedIndexChanged
        If Tag = 0 Then
            With tmpMachi
                .市政厅 = Cbo_Shiyakusho.SelectedIndex
                .酒馆 = Convert.ToByte(Chk_Sakaba.Checked)
                .交易所 = Convert.ToByte(Chk_Torihikijo.Checked)
                .同业公会 = Convert.ToByte(Chk_Girudo.Checked)
                .旅馆 = Convert.ToByte(Chk_Ryokan.Checked)
                .广场 = Convert.ToByte(Chk_Hiroba.Checked)
                .造船厂 = Convert.ToByte(Chk_Zousenjo.Checked)
                .遗迹名 = Cbo_Iseki.SelectedIndex
                .遗迹类型 = Cbo_Isekishurui.SelectedIndex
            End With
        End If
    End Sub

#Region " 出港方位 "
    ''' <summary>
    ''' grabpoint is where inside the marker the button went down. Item.Tag = 1 marks a drag until
    ''' MouseUp.
    ''' </summary>
    Private Sub Item_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Item.MouseDown
        grabpoint = e.Location
        Item.Tag = 1
    End Sub

    Private Sub Item_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Item.MouseMove
        If Item.Tag = 1 Then
            ' e is relative to the marker, so the marker moves by e minus grabpoint and the
            ' grabbed point stays under the cursor. For example, if the marker was grabbed at (3,
            ' 4), a move event at (8, 4) shifts it 5 pixels right.
            Item.Location = New Point(Item.Left - grabpoint.X + e.X, Item.Top - grabpoint.Y + e.Y)
            With tmpMachi
                ' Subtracting 7 undoes setmachi's +7, so Left 7 means offset 0. Dragging 16 pixels
                ' right to Left 23 stores 经度偏移 16. The copy is updated on every move, not only on
                ' release.
                .经度偏移 = Item.Left - 7
                .纬度偏移 = Item.Top - 7
                Lab_Houi.Text = "出港方位 " & .出港方位s
            End With
        End If
    End Sub

    Private Sub Item_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Item.MouseUp
        Item.Tag = 0
    End Sub
#End Region

    ''' <summary>
    ''' Drops every edit made to tmpMachi since the last Apply.
    ''' </summary>
    Private Sub Func_Undo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Func_Undo.Click
        setmachi()
    End Sub

    ''' <summary>
    ''' Writes tmpMachi back into iMachi and redraws the focused list row in the column order of
    ''' Main.setitem.
    ''' </summary>
    Private Sub Func_Apply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Func_Apply.Click
        With tmpMachi
            Dim id As Integer = .id
            ' tmpMachi's own id chooses the target, so the record setmachi loaded is the one
            ' overwritten.
            .v.CopyTo(iMachi(id).v, 0)

            ' The column indexes follow this order: 9 is 势力2s, 23 is 特产3s, 26 is 基础价格3, 40 is 交易所s
            ' and 49 is 出港方位s. Non-string members become strings as the array is built.
            Dim s() As String = {id, .名称s, .类型s, .文化圈s, .开放s, .发展度, .武装度, .势力1s, .占有率1s, .势力2s, .占有率2s, .势力3s, .占有率3s, .特产1s, .出产1s, .上市难度1, .基础价格1, .丰度1, .特产2s, .出产2s, .上市难度2, .基础价格2, .丰度2, .特产3s, .出产3s, .上市难度3, .基础价格3, .丰度3, .特产4s, .出产4s, .上市难度4, .基础价格4, .丰度4, .特产5s, .出产5s, .上市难度5, .基础价格5, .丰度5, .市政厅s, .酒馆s, .交易所s, .同业公会s, .旅馆s, .广场s, .造船厂s, .遗迹名s, .遗迹开放s, .纬度1s, .经度1s, .出港方位s}
            ' Clear also removes the first subitem, so the row's text becomes id, the first
            ' element.
            With Main.ListView.FocusedItem.SubItems : .Clear() : .AddRange(s) : End With
            ' Restores the Name that setmachi parses, so selecting the row again finds the same
            ' record.
            Main.ListView.FocusedItem.Name = id
        End With

        Main.setgrp()
    End Sub

End Class
