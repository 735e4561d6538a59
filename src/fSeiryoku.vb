' An editor window for one faction record. setseiryoku copies the entry for the selected ListView
' row from iSeiryoku into the working object tmpSeiryoku and fills the controls, each change
' handler writes its edit back into that copy, and Func_Apply_Click commits the copy to iSeiryoku
' and to the Main ListView. Me.Tag works as a lock: while it is 1 the handlers ignore control
' changes, so loading values does not echo them back. In v, index 27+i holds the Cbo_Kankei value
' for faction row i and index 52+i holds its Num_Yuukou value, for i from 0 to 24.
Partial Friend Class fSeiryoku
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' OR-ing &amp;H200 into ClassStyle adds the Win32 CS_NOCLOSE class style, which disables the
    ''' window's close button.
    ''' </summary>
    Protected Overrides ReadOnly Property CreateParams() As System.Windows.Forms.CreateParams
        Get
            Dim param As CreateParams = MyBase.CreateParams
            param.ClassStyle = param.ClassStyle Or &H200
            Return param
        End Get
    End Property

    ''' <summary>
    ''' Runs once, before any setseiryoku call, so every combo box already has its items when
    ''' setseiryoku assigns SelectedIndex values.
    ''' </summary>
    Private Sub fSeiryoku_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'init combobox
        Cbo_Seiryoku.Items.AddRange(sSeiryoku)
        Cbo_Sousui.Items.AddRange(sKoukaishi)
        Cbo_Honkyochi.Items.AddRange(sMachi)
        ' When the spin button is held for seconds, the gold step grows in stages from 100 up to
        ' 100000, so large amounts can be reached quickly.
        Num_Kinka.Accelerations.AddRange( _
            New NumericUpDownAcceleration() { _
                New NumericUpDownAcceleration(3, 100), _
                New NumericUpDownAcceleration(3, 1000), _
                New NumericUpDownAcceleration(3, 10000), _
                New NumericUpDownAcceleration(3, 100000) _
            } _
        )
        Cbo_Oyaseiryoku.Items.AddRange(sSeiryoku)
        Num_Hokkai.Accelerations.Add(New NumericUpDownAcceleration(3, 100))
        Num_Chichuukai.Accelerations.Add(New NumericUpDownAcceleration(3, 100))
        Num_Afurika.Accelerations.Add(New NumericUpDownAcceleration(3, 100))
        Num_Indoyou.Accelerations.Add(New NumericUpDownAcceleration(3, 100))
        Num_Tounanajia.Accelerations.Add(New NumericUpDownAcceleration(3, 100))
        Num_Touajia.Accelerations.Add(New NumericUpDownAcceleration(3, 100))
        Num_Shintairiku.Accelerations.Add(New NumericUpDownAcceleration(3, 100))
        ' The diplomacy panel is addressed by control name, so Lab_Seiryoku0..24, Cbo_Kankei0..24
        ' and Num_Yuukou0..24 must all exist with exactly these names; row i describes faction i.
        For i As Integer = 0 To 24
            CType(Panel_Gaikou.Controls("Lab_Seiryoku" & i), Label).Text = sSeiryoku(i)
            CType(Panel_Gaikou.Controls("Cbo_Kankei" & i), ComboBox).Items.AddRange(sKankei)
        Next
    End Sub

    ''' <summary>
    ''' The caller must have selected a ListView row. Its Name is parsed as the faction index. This
    ''' method is also used as the undo path.
    ''' </summary>
    Public Sub setseiryoku()
        ' 阻止模块二联动事件
        Me.Tag = 1

        ' 取得势力
        Dim id As Integer = CInt(Main.ListView.SelectedItems(0).Name)
        ' Builds a fresh working copy from the committed data, so any edits that were not applied
        ' are dropped here.
        tmpSeiryoku = New cSeiryoku(id, iSeiryoku(id).v)
        With tmpSeiryoku
            ' 初始化颜色动态图标
            Me.Cbo_Seiryoku.SelectedIndex = .id
            ' A stored value of 236 is shown as combo index 235. The Cbo_Sousui handler maps it
            ' back, so the two places must stay in step.
            Me.Cbo_Sousui.SelectedIndex = If(.总司令 = 236, 235, .总司令)
            ' Called only after tmpSeiryoku is replaced, because setbmp reads the commander from
            ' it. Tag is still 1 here, so setting the combo above does not redraw the image a
            ' second time.
            setbmp()
            ' Stored value 98 is shown as combo index 97, and Cbo_Honkyochi_SelectedIndexChanged
            ' reverses this.
            Me.Cbo_Honkyochi.SelectedIndex = If(.根据地 = 98, 97, .根据地)
            Me.Num_Kinka.Value = .金币
            Me.Cbo_Oyaseiryoku.SelectedIndex = .头领势力
            Me.Num_Koukaishi.Value = .航海士
            Me.Num_Kantai.Value = .舰队
            Me.Num_Machi.Value = .签约港
            Me.Num_Seiryokuchi.Value = .综合势力值
            ' Region values are converted with CUShort before being assigned to the NumericUpDown
            ' controls.
            Me.Num_Hokkai.Value = CUShort(.北海势力)
            Me.Num_Chichuukai.Value = CUShort(.地中海势力)
            Me.Num_Afurika.Value = CUShort(.非洲势力)
            Me.Num_Indoyou.Value = CUShort(.印度洋势力)
            Me.Num_Tounanajia.Value = CUShort(.东南亚势力)
            Me.Num_Touajia.Value = CUShort(.东亚势力)
            Me.Num_Shintairiku.Value = CUShort(.新大陆势力)
            ' The faction's own row is disabled, so it cannot edit its relation to itself.
            ' Func_Max and Func_Min also skip that row.
            For i As Integer = 0 To 24
                If i = .id Then
                    Me.Panel_Gaikou.Controls("Cbo_Kankei" & i).Enabled = False
                    Me.Panel_Gaikou.Controls("Num_Yuukou" & i).Enabled = False
                Else
                    Me.Panel_Gaikou.Controls("Cbo_Kankei" & i).Enabled = True
                    Me.Panel_Gaikou.Controls("Num_Yuukou" & i).Enabled = True
                End If
                ' For example, faction row 3 reads its combo index from v(30) and its friendliness
                ' from v(55).
                CType(Me.Panel_Gaikou.Controls("Cbo_Kankei" & i), ComboBox).SelectedIndex = .v(i + 27)
                CType(Me.Panel_Gaikou.Controls("Num_Yuukou" & i), NumericUpDown).Value = .v(i + 52)
            Next
        End With

        ' 解除事件锁定
        Me.Tag = 0
    End Sub

#Region "初始化"
    ''' <summary>
    ''' Draws the commander portrait into Pic_Sousui. It reads tmpSeiryoku, so setseiryoku must have
    ''' run first.
    ''' </summary>
    Public Sub setbmp()
        With tmpSeiryoku
            ' The picture is cleared when the commander value is 236 or when the portrait index is
            ' 212.
            If .总司令 = 236 OrElse iKoukaishi(.总司令).头像 = 212 Then
                Me.Pic_Sousui.Image = Nothing
                Exit Sub
            End If
        End With

        ' A 56x66 crop is taken from an 80x96 source area, so the portrait is scaled down to about
        ' 0.7 of its width and 0.69 of its height.
        Dim tmp As New Bitmap(56, 66)
        With Graphics.FromImage(tmp)
            .InterpolationMode = Drawing2D.InterpolationMode.HighQualityBicubic
            Dim r1 As New Rectangle(New Point(0, 0), New Size(56, 66))
            Dim p2 As Point
            ' The offset selects where the source area starts inside the portrait bitmap. For
            ' example, offset 3 crops x 40..120 and y 16..112. Any value outside 0..6 leaves p2 at
            ' (0,0).
            Select Case iKoukaishi(tmpSeiryoku.总司令).偏移
                Case 0
                    p2 = New Point(24, 0)
                Case 1
                    p2 = New Point(40, 0)
                Case 2
                    p2 = New Point(56, 0)
                Case 3
                    p2 = New Point(40, 16)
                Case 4
                    p2 = New Point(40, 8)
                Case 5
                    p2 = New Point(36, 0)
                Case 6
                    p2 = New Point(52, 8)
            End Select
            Dim r2 As New Rectangle(p2, New Size(80, 96))
            .DrawImage(bKoukaishi(iKoukaishi(tmpSeiryoku.总司令).头像).bmp, r1, r2, GraphicsUnit.Pixel)
            ' The Graphics object is disposed once drawing is done. The bitmap itself stays alive
            ' and becomes the PictureBox image.
            .Dispose()
            ' The old image is swapped out first and disposed afterward, so Pic_Sousui never
            ' points at an image that has already been disposed.
            Dim old As Image = Me.Pic_Sousui.Image
            Me.Pic_Sousui.Image = tmp
            If old IsNot Nothing Then old.Dispose()
        End With
    End Sub
#End Region

#Region " 编集 "

    Private Sub Cbo_Sousui_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles Cbo_Sousui.SelectedIndexChanged
        If Me.Tag = 0 Then
            ' Reverses the mapping used in setseiryoku: index 235 is stored as 236, and every
            ' other index is stored unchanged.
            tmpSeiryoku.总司令 = If(Cbo_Sousui.SelectedIndex = 235, 236, Cbo_Sousui.SelectedIndex)
            setbmp()
        End If
    End Sub

    Private Sub Cbo_Honkyochi_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles Cbo_Honkyochi.SelectedIndexChanged
        If Me.Tag = 0 Then
            ' Index 97 is stored as 98, mirroring the display mapping in setseiryoku.
            tmpSeiryoku.根据地 = If(Cbo_Honkyochi.SelectedIndex = 97, 98, Cbo_Honkyochi.SelectedIndex)
        End If
    End Sub

    Private Sub Num_Kinka_ValueChanged(sender As Object, e As EventArgs) _
     Handles Num_Kinka.ValueChanged
        If Me.Tag = 0 Then
            tmpSeiryoku.金币 = Num_Kinka.Value
        End If
    End Sub

    Private Sub Cbo_Oyaseiryoku_SelectedIndexChanged(sender As Object, e As EventArgs) _
     Handles Cbo_Oyaseiryoku.SelectedIndexChanged
        If Me.Tag = 0 Then
            With tmpSeiryoku
                ' A faction cannot be its own parent. The selection is redirected to index 26,
                ' which raises this event again, and that nested call stores 26 before this call
                ' finishes.
                If Cbo_Oyaseiryoku.SelectedIndex = .id Then
                    Cbo_Oyaseiryoku.SelectedIndex = 26
                End If
                ' Index 25 is stored as 26, so both the redirect above and choosing 25 end up
                ' storing 26.
                tmpSeiryoku.头领势力 = If(Cbo_Oyaseiryoku.SelectedIndex = 25, 26, Cbo_Oyaseiryoku.SelectedIndex)
            End With
        End If
    End Sub

    ''' <summary>
    ''' One handler serves all seven region controls. It writes all seven values every time, so the
    ''' order in which events fire does not matter.
    ''' </summary>
    Private Sub Num_Seiryokuchi_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles Num_Hokkai.ValueChanged, Num_Chichuukai.ValueChanged, Num_Afurika.ValueChanged, Num_Indoyou.ValueChanged, Num_Tounanajia.ValueChanged, Num_Touajia.ValueChanged, Num_Shintairiku.ValueChanged
        If Me.Tag = 0 Then
            With tmpSeiryoku
                .北海势力 = Num_Hokkai.Value
                .地中海势力 = Num_Chichuukai.Value
                .非洲势力 = Num_Afurika.Value
                .印度洋势力 = Num_Indoyou.Value
                .东南亚势力 = Num_Tounanajia.Value
                .东亚势力 = Num_Touajia.Value
                .新大陆势力 = Num_Shintairiku.Value
                ' Num_Seiryokuchi shows the total read back from .综合势力值 after the seven region
                ' values are set.
                Num_Seiryokuchi.Value = .综合势力值
            End With
        End If
    End Sub

    Private Sub Cbo_Kankei_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles Cbo_Kankei0.SelectedIndexChanged, Cbo_Kankei1.SelectedIndexChanged, Cbo_Kankei2.SelectedIndexChanged, Cbo_Kankei3.SelectedIndexChanged, Cbo_Kankei4.SelectedIndexChanged, Cbo_Kankei5.SelectedIndexChanged, Cbo_Kankei6.SelectedIndexChanged, Cbo_Kankei7.SelectedIndexChanged, Cbo_Kankei8.SelectedIndexChanged, Cbo_Kankei9.SelectedIndexChanged, Cbo_Kankei10.SelectedIndexChanged, Cbo_Kankei11.SelectedIndexChanged, Cbo_Kankei12.SelectedIndexChanged, Cbo_Kankei13.SelectedIndexChanged, Cbo_Kankei14.SelectedIndexChanged, Cbo_Kankei15.SelectedIndexChanged, Cbo_Kankei16.SelectedIndexChanged, Cbo_Kankei17.SelectedIndexChanged, Cbo_Kankei18.SelectedIndexChanged, Cbo_Kankei19.SelectedIndexChanged, Cbo_Kankei20.SelectedIndexChanged, Cbo_Kankei21.SelectedIndexChanged, Cbo_Kankei22.SelectedIndexChanged, Cbo_Kankei23.SelectedIndexChanged, Cbo_Kankei24.SelectedIndexChanged
        If Me.Tag = 0 Then
            ' The row index comes from the sender's name. For example, "Cbo_Kankei12" gives 12,
            ' and the value is written to v(39).
            Dim i As Integer = CInt(Replace(sender.Name, "Cbo_Kankei", ""))
            tmpSeiryoku.v(i + 27) = CType(Me.Panel_Gaikou.Controls("Cbo_Kankei" & i), ComboBox).SelectedIndex
        End If
    End Sub

    Private Sub Num_Yuukou_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles Num_Yuukou0.ValueChanged, Num_Yuukou1.ValueChanged, Num_Yuukou2.ValueChanged, Num_Yuukou3.ValueChanged, Num_Yuukou4.ValueChanged, Num_Yuukou5.ValueChanged, Num_Yuukou6.ValueChanged, Num_Yuukou7.ValueChanged, Num_Yuukou8.ValueChanged, Num_Yuukou9.ValueChanged, Num_Yuukou10.ValueChanged, Num_Yuukou11.ValueChanged, Num_Yuukou12.ValueChanged, Num_Yuukou13.ValueChanged, Num_Yuukou14.ValueChanged, Num_Yuukou15.ValueChanged, Num_Yuukou16.ValueChanged, Num_Yuukou17.ValueChanged, Num_Yuukou18.ValueChanged, Num_Yuukou19.ValueChanged, Num_Yuukou20.ValueChanged, Num_Yuukou21.ValueChanged, Num_Yuukou22.ValueChanged, Num_Yuukou23.ValueChanged, Num_Yuukou24.ValueChanged
        If Me.Tag = 0 Then
            ' For example, "Num_Yuukou3" gives 3, and the value is written to v(55).
            Dim i As Integer = CInt(Replace(sender.Name, "Num_Yuukou", ""))
            tmpSeiryoku.v(i + 52) = CType(Me.Panel_Gaikou.Controls("Num_Yuukou" & i), NumericUpDown).Value
        End If
    End Sub
#End Region


#Region "对外关系的快速设置"

    ''' <summary>
    ''' Tag is not set here, so each assignment fires its change handler, and that handler writes
    ''' the value into tmpSeiryoku. Nothing reaches iSeiryoku until Apply is clicked.
    ''' </summary>
    Private Sub Func_Max_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles Func_Max.Click
        With tmpSeiryoku
            Num_Kinka.Value = Num_Kinka.Maximum
            Num_Hokkai.Value = Num_Hokkai.Maximum
            Num_Chichuukai.Value = Num_Chichuukai.Maximum
            Num_Afurika.Value = Num_Afurika.Maximum
            Num_Indoyou.Value = Num_Indoyou.Maximum
            Num_Tounanajia.Value = Num_Tounanajia.Maximum
            Num_Touajia.Value = Num_Touajia.Maximum
            Num_Shintairiku.Value = Num_Shintairiku.Maximum
            ' Every row except the faction's own gets combo index 1 and friendliness 100.
            For i As Integer = 0 To 24
                If i = .id Then Continue For
                CType(Panel_Gaikou.Controls("Cbo_Kankei" & i), ComboBox).SelectedIndex = 1
                CType(Panel_Gaikou.Controls("Num_Yuukou" & i), NumericUpDown).Value = 100
            Next
        End With
    End Sub

    ''' <summary>
    ''' Works like Func_Max_Click, but sets zeros and combo index 2, and it also depends on the
    ''' handlers to update tmpSeiryoku.
    ''' </summary>
    Private Sub Func_Min_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles Func_Min.Click
        With tmpSeiryoku
            Num_Kinka.Value = 0
            Num_Hokkai.Value = 0
            Num_Chichuukai.Value = 0
            Num_Afurika.Value = 0
            Num_Indoyou.Value = 0
            Num_Tounanajia.Value = 0
            Num_Touajia.Value = 0
            Num_Shintairiku.Value = 0
            For i As Integer = 0 To 24
                If i = .id Then Continue For
                CType(Panel_Gaikou.Controls("Cbo_Kankei" & i), ComboBox).SelectedIndex = 2
                CType(Panel_Gaikou.Controls("Num_Yuukou" & i), NumericUpDown).Value = 0
            Next
        End With
    End Sub

    ''' <summary>
    ''' Undoes edits by reloading the committed record, because setseiryoku builds a new tmpSeiryoku
    ''' from iSeiryoku.
    ''' </summary>
    Private Sub Func_Undo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles Func_Undo.Click
        setseiryoku()
    End Sub
#End Region

    ''' <summary>
    ''' Commits the working copy and writes the same values into each other faction's record, so
    ''' both sides of every pair agree.
    ''' </summary>
    Private Sub Func_Apply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles Func_Apply.Click
        Dim id As Integer
        Dim oLVItem() As String
        With tmpSeiryoku
            id = .id
            ' Copies the whole v array into the committed record, starting at index 0.
            .v.CopyTo(iSeiryoku(id).v, 0)
            For i As Integer = 0 To 24
                If i = id Then Continue For
                ' Mirroring: if faction 5 edits row 2, then v(29) of faction 5 is copied into
                ' v(32) of faction 2, and v(54) into v(57).
                iSeiryoku(i).v(id + 27) = .v(i + 27)
                iSeiryoku(i).v(id + 52) = .v(i + 52)
                ' Other rows are found by their Name key, which is the faction index as text.
                ' Column 17+id shows the relation toward faction id, and column 42+id shows the
                ' friendliness toward it.
                Main.ListView.Items(i.ToString).SubItems(id + 17).Text = Kankei(.v(i + 27))
                Main.ListView.Items(i.ToString).SubItems(id + 42).Text = .v(i + 52)
            Next
#Region "分支数量"
            ' Column k of the rebuilt row comes from element k of this array, so the order must
            ' match the ListView columns: 67 entries, numbered 0 to 66.
            oLVItem = New String() { _
                    id, _   '0
                    .名称s, _   '1
                    .总司令s, _     '2
                    .根据地s, _     '3
                    .金币, _   '4
                    .头领势力s, _     '5
                    .航海士, _  '6
                    .舰队, _    '7
                    .签约港, _  '8
                    .综合势力值, _   '9
                    CStr(.北海势力), _   '10
                    CStr(.地中海势力), _     '11
                    CStr(.非洲势力), _     '12
                    CStr(.印度洋势力), _    '13
                    CStr(.东南亚势力), _     '14
                    CStr(.东亚势力), _     '15
                    CStr(.新大陆势力), _     '16
                    .关系0s, _ '17
                    .关系1s, _     '18
                    .关系2s, _     '19
                    .关系3s, _    '20
                    .关系4s, _     '21
                    .关系5s, _  '22
                    .关系6s, _   '23
                    .关系7s, _   '24
                    .关系8s, _   '25
                    .关系9s, _  '26
                    .关系10s, _    '27
                    .关系11s, _   '28
                    .关系12s, _    '29
                    .关系13s, _    '30
                    .关系14s, _       '31
                    .关系15s, _     '32
                    .关系16s, _    '33
                    .关系17s, _  '34
                    .关系18s, _  '35
                    .关系19s, _    '36
                    .关系20s, _    '37
                    .关系21s, _    '38
                    .关系22s, _    '39
                    .关系23s, _   '40
                    .关系24s, _   '41
                    .友好度0, _    '42
                    .友好度1, _  '43
                    .友好度2, _  '44
                    .友好度3, _    '45
                    .友好度4, _  '46
                    .友好度5, _ '47
                    .友好度6, _  '48
                    .友好度7, _   '49
                    .友好度8, _  '50
                    .友好度9, _   '51
                    .友好度10, _    '52
                    .友好度11, _ '53
                    .友好度12, _    '54
                    .友好度13, _  '55
                    .友好度14, _   '56
                    .友好度15, _   '57
                    .友好度16, _    '58
                    .友好度17, _  '59
                    .友好度18, _  '60
                    .友好度19, _   '61
                    .友好度20, _   '62
                    .友好度21, _    '63
                    .友好度22, _   '64
                    .友好度23, _    '65
                    .友好度24 _   '66
            }
#End Region
            ' The row is rebuilt through FocusedItem, which is expected to be the same row that
            ' setseiryoku read through SelectedItems(0).
            With Main.ListView.FocusedItem.SubItems
                .Clear()
                .AddRange(oLVItem)
            End With
            ' Sets the Name key again, which the Items(i.ToString) lookups and the CInt(Name)
            ' parse in setseiryoku depend on.
            Main.ListView.FocusedItem.Name = id.ToString
        End With
    End Sub

End Class
