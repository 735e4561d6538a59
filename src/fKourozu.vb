''' <summary>
''' Shows a map image chosen from a dropdown and places a draggable marker on it for one of three
''' forms picked by view, converting between the values held in that form's Txt_Keido and Txt_Ido
''' Tag properties and pixel positions on the 608 by 400 picture box. setitempos runs the forward
''' conversion and draws a dotted crosshair with the form's text. Dragging the marker calls
''' getitempos on each move for the reverse conversion into tmpKantai, tmpAitemu or tmpMachi, and
''' MouseUp copies that result back to the form. Item.Tag flags a drag in progress, and grabpoint,
''' set on MouseDown, is read on every move.
''' </summary>
Friend Class fKourozu

    ''' <summary>
    ''' The window reads CreateParams when its handle is created, so the extra class style is in
    ''' place from the first display.
    ''' </summary>
    Protected Overrides ReadOnly Property CreateParams() As System.Windows.Forms.CreateParams
        Get
            Dim cp As System.Windows.Forms.CreateParams = MyBase.CreateParams
            cp.ClassStyle = cp.ClassStyle Or &H200 '去掉关闭按钮的样式
            Return cp
        End Get
    End Property

    ''' <summary>
    ''' Selecting index 7 can raise SelectedItemChanged before Item is created below, which is why
    ''' that handler checks Item for Nothing.
    ''' </summary>
    Private Sub fKourozu_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        With Dom_Umi
            .Items.AddRange(sUmi)
            ' The ninth entry of sUmi is dropped from the list, so list indexes match sUmi only up
            ' to index 7.
            .Items.RemoveAt(8)
            .SelectedIndex = 7
        End With
        ' Item is a child of the picture box, so its Location is measured in the picture box's own
        ' pixels, the space the 608 and 400 factors scale into.
        Item = New PictureBox
        Item.BackColor = Color.Transparent
        Pic_Kourozu.Controls.Add(Item)
    End Sub
    Private Sub Dom_Umi_SelectedItemChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Dom_Umi.SelectedItemChanged
        Pic_Kourozu.BackgroundImage = bKourozu(Dom_Umi.SelectedIndex).bmp
        If Item IsNot Nothing Then setitempos()
    End Sub
    ''' <summary>
    ''' When view is not 1, 2 or 3, the marker keeps its old image and place, and str_temp stays
    ''' Nothing, so no text is drawn.
    ''' </summary>
    Sub setitempos()
        Dim i As Integer = Dom_Umi.SelectedIndex
        With Item
            Select Case view
                Case 1
                    .Image = My.Resources.Item_Kantai
                    .Size = .Image.Size
                    ' A Tag value halfway between X1(i) and X2(i) gives 304, and half the marker
                    ' width is then subtracted so the image centre, not its corner, sits on that
                    ' pixel.
                    .Location = New Point( _
                    CInt((My.Forms.fKantai.Txt_Keido.Tag - X1(i)) * 608 / (X2(i) - X1(i))) - .Width / 2, _
                    CInt((My.Forms.fKantai.Txt_Ido.Tag - Y1(i)) * 400 / (Y2(i) - Y1(i))) - .Height / 2)
                Case 2
                    .Image = My.Resources.Item_Aitemu
                    .Size = .Image.Size
                    .Location = New Point( _
                    CInt((My.Forms.fAitemu.Txt_Keido.Tag - X1(i)) * 608 / (X2(i) - X1(i))) - .Width / 2, _
                    CInt((My.Forms.fAitemu.Txt_Ido.Tag - Y1(i)) * 400 / (Y2(i) - Y1(i))) - .Height / 2)
                Case 3
                    .Image = My.Resources.Item_Machi
                    .Size = .Image.Size
                    .Location = New Point( _
                    CInt((My.Forms.fMachi.Txt_Keido.Tag - X1(i)) * 608 / (X2(i) - X1(i))) - .Width / 2, _
                    CInt((My.Forms.fMachi.Txt_Ido.Tag - Y1(i)) * 400 / (Y2(i) - Y1(i))) - .Height / 2)
            End Select
            ' Refresh repaints the box first, wiping the earlier crosshair, since anything drawn
            ' through CreateGraphics is lost on the next repaint.
            Pic_Kourozu.Refresh()
            Dim itempos_x As Integer = .Left + .Width / 2
            Dim itempos_y As Integer = .Top + .Height / 2
            Dim str_temp As String
            Select Case view
                Case 1
                    str_temp = My.Forms.fKantai.Txt_Ido.Text & My.Forms.fKantai.Txt_Keido.Text
                Case 2
                    str_temp = My.Forms.fAitemu.Txt_Ido.Text & My.Forms.fAitemu.Txt_Keido.Text
                Case 3
                    str_temp = My.Forms.fMachi.Txt_Ido.Text & My.Forms.fMachi.Txt_Keido.Text
            End Select

            Dim pen As New Pen(Color.Black)
            pen.DashStyle = System.Drawing.Drawing2D.DashStyle.Dot
            Dim g As Graphics = Pic_Kourozu.CreateGraphics()

            ' Each dotted line runs from an edge to 8 pixels short of the centre, and the 16 by 16
            ' square spans exactly that gap.
            With g
                .DrawLine(pen, 0, itempos_y, itempos_x - 8, itempos_y)
                .DrawLine(pen, 608, itempos_y, itempos_x + 8, itempos_y)
                .DrawLine(pen, itempos_x, 0, itempos_x, itempos_y - 8)
                .DrawLine(pen, itempos_x, 400, itempos_x, itempos_y + 8)
                .DrawRectangle(pen, itempos_x - 8, itempos_y - 8, 16, 16)
                .DrawString(str_temp, Me.Font, Brushes.Black, 0, 0)
                .Dispose()
                pen.Dispose()
            End With
        End With
    End Sub

    ''' <summary>
    ''' Inverts the mapping in setitempos: for example, a marker centre at x 304 gives X1(i) plus
    ''' half of X2(i) minus X1(i).
    ''' </summary>
    Public Sub getitempos()
        Dim i As Integer = Dom_Umi.SelectedIndex
        Select Case view
            Case 1
                With tmpKantai
                    .经度 = (Item.Left + Item.Width / 2) * (X2(i) - X1(i)) / 608 + X1(i)
                    .纬度 = (Item.Top + Item.Height / 2) * (Y2(i) - Y1(i)) / 400 + Y1(i)
                End With
            Case 2
                With tmpAitemu
                    .经度 = (Item.Left + Item.Width / 2) * (X2(i) - X1(i)) / 608 + X1(i)
                    .纬度 = (Item.Top + Item.Height / 2) * (Y2(i) - Y1(i)) / 400 + Y1(i)
                End With
            Case 3
                With tmpMachi
                    .经度1 = (Item.Left + Item.Width / 2) * (X2(i) - X1(i)) / 608 + X1(i)
                    .纬度1 = (Item.Top + Item.Height / 2) * (Y2(i) - Y1(i)) / 400 + Y1(i)
                    ' The second pair is the first pair shifted by the marker position on the
                    ' fMachi form, less 7 in each direction.
                    .经度2 = .经度1 + My.Forms.fMachi.Item.Left - 7
                    .纬度2 = .纬度1 + My.Forms.fMachi.Item.Top - 7
                End With
        End Select

    End Sub


    Private Sub Item_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Item.MouseDown
        ' Keeps the grab point so the marker moves with the cursor, not by its corner.
        If Item.Enabled Then
            grabpoint = e.Location
            Item.Tag = 1
        End If
    End Sub

    Private Sub Item_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Item.MouseMove
        If Item.Tag = 1 Then
            ' e is relative to the marker, so the marker moves by the cursor's offset from
            ' grabpoint: grabbed at (5,5) with the cursor now at (9,7), it shifts by (4,2).
            Item.Location = New Point(Item.Left - grabpoint.X + e.X, Item.Top - grabpoint.Y + e.Y)
            getitempos()
            ' The temp values are updated before drawing, so the text follows the marker while it
            ' is dragged instead of showing the form's old text.
            Pic_Kourozu.Refresh()
            Dim itempos_x As Integer = Item.Left + Item.Width / 2
            Dim itempos_y As Integer = Item.Top + Item.Height / 2
            Dim str_temp As String
            Select Case view
                Case 1
                    str_temp = tmpKantai.坐标
                Case 2
                    str_temp = tmpAitemu.坐标
                Case 3
                    str_temp = tmpMachi.坐标1
            End Select

            Dim pen As New Pen(Color.Black)
            pen.DashStyle = System.Drawing.Drawing2D.DashStyle.Dot
            Dim g As Graphics = Pic_Kourozu.CreateGraphics()
            With g
                .DrawLine(pen, 0, itempos_y, itempos_x - 8, itempos_y)
                .DrawLine(pen, 608, itempos_y, itempos_x + 8, itempos_y)
                .DrawLine(pen, itempos_x, 0, itempos_x, itempos_y - 8)
                .DrawLine(pen, itempos_x, 400, itempos_x, itempos_y + 8)
                .DrawRectangle(pen, itempos_x - 8, itempos_y - 8, 16, 16)
                .DrawString(str_temp, Me.Font, Brushes.Black, 0, 0)
                .Dispose()
                pen.Dispose()
            End With
        End If
    End Sub

    ''' <summary>
    ''' Text gets the formatted strings and Tag gets the raw values, and setitempos reads the Tag
    ''' values, so the next redraw puts the marker where it was dropped.
    ''' </summary>
    Private Sub Item_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Item.MouseUp
        If Item.Tag = 1 Then
            Select Case view
                Case 1
                    With tmpKantai
                        My.Forms.fKantai.Txt_Ido.Text = .纬度s
                        My.Forms.fKantai.Txt_Keido.Text = .经度s
                        My.Forms.fKantai.Txt_Ido.Tag = .纬度
                        My.Forms.fKantai.Txt_Keido.Tag = .经度
                    End With
                Case 2
                    With tmpAitemu
                        My.Forms.fAitemu.Txt_Ido.Text = .纬度s
                        My.Forms.fAitemu.Txt_Keido.Text = .经度s
                        My.Forms.fAitemu.Txt_Ido.Tag = .纬度
                        My.Forms.fAitemu.Txt_Keido.Tag = .经度
                    End With
                Case 3
                    With tmpMachi
                        My.Forms.fMachi.Txt_Ido.Text = .纬度1s
                        My.Forms.fMachi.Txt_Keido.Text = .经度1s
                        My.Forms.fMachi.Txt_Ido.Tag = .纬度1
                        My.Forms.fMachi.Txt_Keido.Tag = .经度1
                    End With
            End Select
            ' Resetting the flag stops MouseMove from moving the marker until the next MouseDown.
            Item.Tag = 0
        End If
    End Sub
End Class
