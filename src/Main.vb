' Runs the main window of an editor for a game's starting-scenario data. On load it finds the game
' folder and reads picture archives; on a Load click it reads a World file into memory and builds
' record objects for five categories. The shared view value picks the category and drives a
' rebuild chain (settab, setcol, setitem, setgrp, setcolwidth) that fills the tab bar and the
' ListView, where each tab shows its own subset of columns. Selecting a row shows and refreshes
' the matching owned detail form. Saving has every record Output into the same in-memory stream,
' then writes the resulting bytes back to the loaded World file or to a chosen path.
Option Explicit On
Imports System.IO
Friend Class Main

    ''' <summary>
    ''' Runs once at startup: resolves the game folder, loads the picture archives the detail forms
    ''' use, then makes those forms owned windows.
    ''' </summary>
    Private Sub Main_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Path of a text file beside the program's own executable that remembers the game folder
        ' between runs.
        Dim gamepathtxt As String = My.Application.Info.DirectoryPath & "\" & "gamepath.txt"
        ' An empty file is created on first run so the read below cannot fail on a missing file;
        ' the empty path then fails the executable check and triggers the folder prompt.
        If File.Exists(gamepathtxt) = False Then
            File.WriteAllText(gamepathtxt, Nothing)
        End If
        gamepath = File.ReadAllText(gamepathtxt)
        ' A folder is accepted only if it holds the game executable, so a stale or empty saved
        ' path leads to the prompt.
        If File.Exists(gamepath & "\" & "DK4PK.exe") = False Then
            ' The new-folder button is hidden because the chosen folder must already contain the
            ' executable.
            With New FolderBrowserDialog
                .Description = "请选择大4+所在路径..."
                .ShowNewFolderButton = False
                ' Keeps prompting until the chosen folder holds the executable; Cancel ends the
                ' whole application, so no later code runs without a valid folder.
                Do While File.Exists(gamepath & "\" & "DK4PK.exe") = False
                    Me.BringToFront()
                    If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                        gamepath = .SelectedPath
                    Else
                        End
                    End If
                Loop
                ' Written only after a valid folder was found, so the file never keeps a rejected
                ' path.
                File.WriteAllText(gamepathtxt, gamepath)
            End With
        End If

        ' getbmp reads its archives from gamepath, so it must run after the folder check.
        getbmp()

        ' Owned forms stay in front of this window and are minimized and closed with it; the view
        ' and selection handlers show and hide them later.
        AddOwnedForm(fKourozu)
        AddOwnedForm(fKoukaishi)
        AddOwnedForm(fKantai)
        AddOwnedForm(fAitemu)
        AddOwnedForm(fMachi)
        AddOwnedForm(fSeiryoku)
    End Sub

    Private Sub Load_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Load_0.Click, Load_1.Click
        ' The clicked item's position in Tool_Load's drop-down becomes the World file number, so
        ' Load_0 must be first and Load_1 second in that list.
        Dim worldno As Integer = Tool_Load.DropDownItems.IndexOf(sender)

        ' The whole file is read into memory; edits then go into a memory buffer, and the file on
        ' disk changes only on Save.
        Dim world_b() As Byte = File.ReadAllBytes(gamepath & "\" & "World" & worldno & ".dll")

        ' A file of exactly 27648 bytes is refused before any state changes, so the previously
        ' loaded data, Tag and menu checks stay as they were.
        If world_b.Length = 27648 Then
            MsgBox("本工具和猪猪版开局文件不兼容！")
            Exit Sub
        End If

        ' Tool_Load.Tag keeps the loaded number: Save_Click's overwrite path writes back to
        ' World{Tag}.dll, and setgrp uses it to decide which group the first navigator rows join.
        Tool_Load.Tag = worldno

        Select Case Tool_Load.Tag
            Case 0
                Status.Text = "旧人物开局设定编辑中..."
                Load_0.Checked = True
                Load_1.Checked = False
            Case 1
                Status.Text = "新人物开局设定编辑中..."
                Load_0.Checked = False
                Load_1.Checked = True
        End Select

        ' The shared reader wraps the buffer; each constructor below reads from it, and Save_Click
        ' later writes through the same stream, so it must stay open.
        world = New BinaryReader(New MemoryStream(world_b))

        ' Each constructor receives its index and the shared reader. The counts here (235, 69,
        ' 208, 97, 25) must match the loops in Save_Click, setitem and setgrp.
        For i As Integer = 0 To 234
            iKoukaishi(i) = New cKoukaishi(i, world)
        Next i

        ' The fleet combo on fKantai is refilled with the 69 fleet names in index order, so combo
        ' position i matches iKantai(i).
        With fKantai.Cbo_Kantai.Items
            .Clear()

            Dim ks(68) As String

            For i As Integer = 0 To 68
                iKantai(i) = New cKantai(i, world)
                ks(i) = iKantai(i).名称s
            Next i

            .AddRange(ks)
        End With

        For i As Integer = 0 To 207
            iAitemu(i) = New cAitemu(i, world)
        Next i

        For i As Integer = 0 To 96
            iMachi(i) = New cMachi(i, world)
        Next i

        For i As Integer = 0 To 24
            iSeiryoku(i) = New cSeiryoku(i, world)
        Next i

        ' Saving and the view menu are only enabled once a file is loaded, because they all read
        ' the record arrays filled above.
        Tool_Save.Enabled = True

        View_Koukaishi.Enabled = True
        View_Kantai.Enabled = True
        View_Aitemu.Enabled = True
        View_Machi.Enabled = True
        View_Seiryoku.Enabled = True

        TabBar.Enabled = True

        ListView.Enabled = True

        ' Re-clicks the current view so the tabs, list and groups are rebuilt from the newly
        ' loaded records; view keeps the choice made before the reload.
        Select Case view
            Case 0
                View_Koukaishi.PerformClick()
            Case 1
                View_Kantai.PerformClick()
            Case 2
                View_Aitemu.PerformClick()
            Case 3
                View_Machi.PerformClick()
            Case 4
                View_Seiryoku.PerformClick()
        End Select

    End Sub

    Private Sub Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Save_0.Click, Save_1.Click

        ' The clicked item's index picks the target: 0 overwrites the loaded World file, 1 asks
        ' for a path.
        Tool_Save.Tag = Tool_Save.DropDownItems.IndexOf(sender)

        ' The writer wraps the same memory stream the records were read from, so the Output calls
        ' change that buffer. Closing a BinaryWriter also closes its stream, which the shared
        ' reader still needs, so the writer is left open.
        Dim wr As BinaryWriter = New BinaryWriter(world.BaseStream)

        ' Records are written in the same category order and counts that Load_Click reads them.
        For i As Integer = 0 To 234
            iKoukaishi(i).Output(wr)
        Next i

        For i As Integer = 0 To 68
            iKantai(i).Output(wr)
        Next i

        For i As Integer = 0 To 207
            iAitemu(i).Output(wr)
        Next i

        For i As Integer = 0 To 96
            iMachi(i).Output(wr)
        Next i

        For i As Integer = 0 To 24
            iSeiryoku(i).Output(wr)
        Next i

        ' Rewinds to the start so ReadBytes returns the whole buffer from its first byte.
        world.BaseStream.Position = 0L
        Dim world_b() As Byte = world.ReadBytes(world.BaseStream.Length)

        Select Case Tool_Save.Tag
            Case 0
                ' Overwrites World0.dll or World1.dll in the game folder, chosen by the number
                ' stored in Tool_Load.Tag at load time; this path shows no confirmation.
                File.WriteAllBytes(gamepath & "\World" & Tool_Load.Tag & ".dll", world_b)
            Case 1
                With New SaveFileDialog
                    .DefaultExt = "dll"
                    ' With OverwritePrompt off, an existing file at the chosen path is replaced
                    ' without asking; cancelling the dialog writes nothing.
                    .OverwritePrompt = False
                    If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                        File.WriteAllBytes(.FileName, world_b)
                        MsgBox("保存完毕！")
                    End If
                End With
        End Select

    End Sub

    Private Sub Tool_Info_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tool_Info.Click
        myAbout.ShowDialog()
    End Sub

    ''' <summary>
    ''' Switches to the navigator list (view 0). It hides the other detail forms, checks only this
    ''' menu item and rebuilds the tabs and list. It then selects the first row of the first group,
    ''' which raises SelectedIndexChanged and shows the detail form.
    ''' </summary>
    Private Sub View_Koukaishi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles View_Koukaishi.Click
        fKourozu.Hide()
        fKantai.Hide()
        fAitemu.Hide()
        fMachi.Hide()
        fSeiryoku.Hide()

        View_Koukaishi.Checked = True
        View_Kantai.Checked = False
        View_Aitemu.Checked = False
        View_Machi.Checked = False
        View_Seiryoku.Checked = False

        ' view is shared state read by every set routine and by the selection handler, so it must
        ' be set before they run.
        view = 0

        ' Order matters. setcol clears the ListView, items included, and adds the columns; setitem
        ' appends rows matching those columns; setgrp groups the rows; setcolwidth shows the
        ' columns of the tab restored from TabBar.Tag.
        settab()
        setcol()
        setitem()
        setgrp()
        ' TabBar.Tag holds the last tab clicked, so the same tab position is reselected after the
        ' tab pages are replaced.
        TabBar.SelectedIndex = TabBar.Tag
        setcolwidth()

        Dim i As Integer = 0
        With ListView
            ' Finds the first item, in Items order, that belongs to group 0, and selects it. Group
            ' 0 must hold at least one item, or i runs past the end of Items.
            While Not .Groups.Item(0).Items.Contains(.Items.Item(i))
                i += 1
            End While
            .Items.Item(i).Selected = True
            .Items.Item(i).Focused = True
        End With

        ' Restores the detail form if it had been minimized.
        fKoukaishi.WindowState = FormWindowState.Normal
    End Sub

    ''' <summary>
    ''' Same rebuild-and-select sequence as the navigator view, for fleets (view 1).
    ''' </summary>
    Private Sub View_Kantai_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles View_Kantai.Click
        fKoukaishi.Hide()
        fAitemu.Hide()
        fMachi.Hide()
        fSeiryoku.Hide()

        View_Koukaishi.Checked = False
        View_Kantai.Checked = True
        View_Aitemu.Checked = False
        View_Machi.Checked = False
        View_Seiryoku.Checked = False

        view = 1

        settab()
        setcol()
        setitem()
        setgrp()
        TabBar.SelectedIndex = TabBar.Tag
        setcolwidth()

        Dim i As Integer = 0
        With ListView
            While Not .Groups.Item(0).Items.Contains(.Items.Item(i))
                i += 1
            End While
            .Items.Item(i).Selected = True
            .Items.Item(i).Focused = True
        End With

        fKantai.WindowState = FormWindowState.Normal
    End Sub

    ''' <summary>
    ''' Same rebuild-and-select sequence, for items (view 2).
    ''' </summary>
    Private Sub View_Aitemu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles View_Aitemu.Click
        fKoukaishi.Hide()
        fKantai.Hide()
        fMachi.Hide()
        fSeiryoku.Hide()

        View_Koukaishi.Checked = False
        View_Kantai.Checked = False
        View_Aitemu.Checked = True
        View_Machi.Checked = False
        View_Seiryoku.Checked = False

        view = 2

        settab()
        setcol()
        setitem()
        setgrp()
        TabBar.SelectedIndex = TabBar.Tag
        setcolwidth()

        Dim i As Integer = 0
        With ListView
            While Not .Groups.Item(0).Items.Contains(.Items.Item(i))
                i += 1
            End While
            .Items.Item(i).Selected = True
            .Items.Item(i).Focused = True
        End With

        fAitemu.WindowState = FormWindowState.Normal
    End Sub

    ''' <summary>
    ''' Same rebuild-and-select sequence, for ports (view 3).
    ''' </summary>
    Private Sub View_Machi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles View_Machi.Click
        fKoukaishi.Hide()
        fKantai.Hide()
        fAitemu.Hide()
        fSeiryoku.Hide()

        View_Koukaishi.Checked = False
        View_Kantai.Checked = False
        View_Aitemu.Checked = False
        View_Machi.Checked = True
        View_Seiryoku.Checked = False

        view = 3

        settab()
        setcol()
        setitem()
        setgrp()
        TabBar.SelectedIndex = TabBar.Tag
        setcolwidth()

        Dim i As Integer = 0
        With ListView
            While Not .Groups.Item(0).Items.Contains(.Items.Item(i))
                i += 1
            End While
            .Items.Item(i).Selected = True
            .Items.Item(i).Focused = True
        End With


    End Sub

    ''' <summary>
    ''' Same rebuild-and-select sequence, for factions (view 4); fKourozu is hidden too, since the
    ''' selection handler never shows it for this view.
    ''' </summary>
    Private Sub View_Seiryoku_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles View_Seiryoku.Click
        fKourozu.Hide()
        fKoukaishi.Hide()
        fKantai.Hide()
        fAitemu.Hide()
        fMachi.Hide()

        View_Koukaishi.Checked = False
        View_Kantai.Checked = False
        View_Aitemu.Checked = False
        View_Machi.Checked = False
        View_Seiryoku.Checked = True

        view = 4

        settab()
        setcol()
        setitem()
        setgrp()
        TabBar.SelectedIndex = TabBar.Tag
        setcolwidth()

        Dim i As Integer = 0
        With ListView
            While Not .Groups.Item(0).Items.Contains(.Items.Item(i))
                i += 1
            End While
            .Items.Item(i).Selected = True
            .Items.Item(i).Focused = True
        End With

    End Sub

    ''' <summary>
    ''' Replaces the tab pages with the set for the current view: three tabs for views 0 to 2, nine
    ''' for view 3 and five for view 4. setcolwidth reads the tab index to pick the columns shown.
    ''' </summary>
    Sub settab()
        With Me.TabBar.TabPages
            .Clear()

            Select Case view
                Case 0
                    Dim t(2) As TabPage
                    Dim s() As String = {"航海士", "能力", "技能"}

                    For i As Integer = 0 To 2
                        t(i) = New TabPage(s(i))
                    Next i

                    .AddRange(t)
                Case 1
                    Dim t(2) As TabPage
                    Dim s() As String = {"舰队", "队列", "坐标"}

                    For i As Integer = 0 To 2
                        t(i) = New TabPage(s(i))
                    Next i

                    .AddRange(t)
                Case 2
                    Dim t(2) As TabPage
                    Dim s() As String = {"宝物", "效果", "坐标"}

                    For i As Integer = 0 To 2
                        t(i) = New TabPage(s(i))
                    Next i

                    .AddRange(t)
                Case 3
                    Dim t(8) As TabPage
                    ' Tabs 2 to 6 stand for the five specialty slots, in the same order as the
                    ' five-column specialty blocks that setcol builds.
                    Dim s() As String = {"港口", "签约", "特产1", "特产2", "特产3", "特产4", "特产5", "建筑", "坐标"}

                    For i As Integer = 0 To 8
                        t(i) = New TabPage(s(i))
                    Next i

                    .AddRange(t)
                Case 4
                    Dim t(4) As TabPage
                    Dim s() As String = {"势力", "势力范围", "势力值", "关系", "友好度"}

                    For i As Integer = 0 To 4
                        t(i) = New TabPage(s(i))
                    Next i

                    .AddRange(t)
            End Select
        End With
    End Sub

    ''' <summary>
    ''' Rebuilds the columns for the current view. ListView.Clear also removes the items, so setitem
    ''' must run afterwards. Every column starts at width 0 and stays hidden until setcolwidth
    ''' widens the ones the current tab shows.
    ''' </summary>
    Sub setcol()
        With ListView
            .Clear()

            Select Case view
                Case 0
                    Dim columnh(24) As ColumnHeader
                    ' 25 headers: 24 data fields plus a trailing empty header. Columns 0 and 4 to
                    ' 23 are right aligned.
                    Dim columns() As String = {"编号", "航海士", "势力", "担当", "头像", "偏移", "等级", "经验值", "体力", "敏捷", "魅力", "智力", "精神", "运气", "生命", "统率", "驾驶", "测量", "会计", "剑术", "命中", "说服", "谋略", "观察", ""}

                    For i As Integer = 0 To 24
                        columnh(i) = New ColumnHeader()
                        With columnh(i)
                            If i = 0 OrElse (i >= 4 AndAlso i <= 23) Then .TextAlign = HorizontalAlignment.Right
                            .Text = columns(i)
                            .Width = 0
                        End With
                    Next i

                    .Columns.AddRange(columnh)
                Case 1
                    Dim columnh(13) As ColumnHeader
                    Dim columns() As String = {"编号", "舰队", "提督", "势力", "旗舰", "二号舰", "三号舰", "四号舰", "五号舰", "根据地", "出海", "纬度", "经度", ""}

                    For i As Integer = 0 To 13
                        columnh(i) = New ColumnHeader()
                        With columnh(i)
                            If i = 0 Then .TextAlign = HorizontalAlignment.Right
                            .Text = columns(i)
                            .Width = 0
                        End With
                    Next i

                    .Columns.AddRange(columnh)
                Case 2
                    Dim columnh(13) As ColumnHeader
                    Dim columns() As String = {"编号", "宝物", "种类", "价格", "卖场", "相关职务", "对应技能", "效果值", "登场", "情报入手", "海域", "纬度", "经度", ""}

                    For i As Integer = 0 To 13
                        columnh(i) = New ColumnHeader()
                        With columnh(i)
                            Select Case i
                                Case 0, 3, 7
                                    .TextAlign = HorizontalAlignment.Right
                            End Select
                            .Text = columns(i)
                            .Width = 0
                        End With
                    Next i

                    .Columns.AddRange(columnh)
                Case 3
                    Dim columnh(50) As ColumnHeader
                    ' 51 headers: a seven-column port block, three faction/share pairs, five
                    ' five-column specialty blocks (13 to 37), building and ruin columns (38 to
                    ' 46), position columns (47 to 49) and a trailing empty header.
                    Dim columns() As String = {"编号", "港口", "类型", "文化圈", "开放", "发展度", "武装度", "势力1", "占有率", "势力2", "占有率", "势力3", "占有率", "特产1", "出产", "上市难度", "基础价格", "丰度", "特产2", "出产", "上市难度", "基础价格", "丰度", "特产3", "出产", "上市难度", "基础价格", "丰度", "特产4", "出产", "上市难度", "基础价格", "丰度", "特产5", "出产", "上市难度", "基础价格", "丰度", "市政厅", "酒馆", "交易所", "同业公会", "旅馆", "广场", "造船厂", "遗迹", "开放", "纬度", "经度", "出港方位", ""}

                    For i As Integer = 0 To 50
                        columnh(i) = New ColumnHeader()
                        With columnh(i)
                            Select Case i
                                Case 0, 5, 6, 8, 10, 12, 15, 16, 17, 20, 21, 22, 25, 26, 27, 30, 31, 32, 35, 36, 37
                                    .TextAlign = HorizontalAlignment.Right
                            End Select
                            .Text = columns(i)
                            .Width = 0
                        End With
                    Next i

                    .Columns.AddRange(columnh)
                Case 4
                    Dim columnh(67) As ColumnHeader
                    Dim columns() As String = {"编号", "势力", "总司令", "根据地", "金币", "头领势力", "航海士", "舰队", "签约港", "综合势力值", "北海", "地中海", "非洲", "印度洋", "东南亚", "东亚", "新大陆"}
                    ' Only 17 headers are listed. ReDim Preserve extends the array to 68 slots,
                    ' and the loop fills 17 to 41 and 42 to 66 with the 25 faction names from
                    ' sSeiryoku, one block for relations and one for friendship. Slot 67 is left
                    ' unset.
                    ReDim Preserve columns(67)

                    For i As Integer = 0 To 24
                        columns(i + 17) = sSeiryoku(i)
                        columns(i + 42) = sSeiryoku(i)
                    Next i

                    For i As Integer = 0 To 67
                        columnh(i) = New ColumnHeader()
                        With columnh(i)
                            Select Case i
                                ' The friendship block 42 to 66 is right aligned, while the
                                ' relation block 17 to 41 keeps the default alignment.
                                Case 0, 4, 9 To 16, 42 To 66
                                    .TextAlign = HorizontalAlignment.Right
                            End Select
                            .Text = columns(i)
                            .Width = 0
                        End With
                    Next i

                    .Columns.AddRange(columnh)
            End Select
        End With
    End Sub

    ''' <summary>
    ''' Appends one row per record for the current view, with cells in the same order as setcol's
    ''' headers. It does not clear the list itself and relies on setcol having run first.
    ''' </summary>
    Sub setitem()

        With ListView

            Select Case view
                Case 0
                    Dim kt(234) As ListViewItem

                    For i As Integer = 0 To 234
                        With iKoukaishi(i)
                            ' Each value, including the index i in the first cell, becomes text as
                            ' it goes into the String array.
                            kt(i) = New ListViewItem(New String() {i,
                                                                     .姓名s,
                                                                     .势力s,
                                                                     .担当s,
                                                                     .头像,
                                                                     .偏移,
                                                                     .等级,
                                                                     .经验值,
                                                                     .体力,
                                                                     .敏捷,
                                                                     .魅力,
                                                                     .智力,
                                                                     .精神,
                                                                     .运气,
                                                                     .生命力,
                                                                     .统率力,
                                                                     .驾驶术,
                                                                     .测量术,
                                                                     .会计术,
                                                                     .剑术,
                                                                     .命中力,
                                                                     .说服力,
                                                                     .谋略术,
                                                                     .观察力})
                        End With
                        ' Name holds the record's array index as text. setgrp parses it back to
                        ' find the record, so a row still maps to the right record after sorting
                        ' reorders Items.
                        kt(i).Name = i
                    Next i

                    .Items.AddRange(kt)
                Case 1
                    Dim kt(68) As ListViewItem

                    For i As Integer = 0 To 68
                        With iKantai(i)
                            kt(i) = New ListViewItem(New String() {i, .名称s, .提督s, .势力s, .旗舰s, .二号舰s, .三号舰s, .四号舰s, .五号舰s, .根据地s, .出海s, .纬度s, .经度s})
                        End With
                        kt(i).Name = i
                    Next i

                    .Items.AddRange(kt)
                Case 2
                    Dim kt(207) As ListViewItem

                    For i As Integer = 0 To 207
                        With iAitemu(i)
                            kt(i) = New ListViewItem(New String() {i, .名称s, .种类s, .价格, .卖场s, .相关职务s, .对应技能s, .效果值s, .登场s, .情报入手s, .海域s, .纬度s, .经度s})
                        End With
                        kt(i).Name = i
                    Next i

                    .Items.AddRange(kt)
                Case 3
                    Dim kt(96) As ListViewItem

                    For i As Integer = 0 To 96
                        With iMachi(i)
                            kt(i) = New ListViewItem(New String() {i, .名称s, .类型s, .文化圈s, .开放s, .发展度, .武装度, .势力1s, .占有率1s, .势力2s, .占有率2s, .势力3s, .占有率3s, .特产1s, .出产1s, .上市难度1, .基础价格1, .丰度1, .特产2s, .出产2s, .上市难度2, .基础价格2, .丰度2, .特产3s, .出产3s, .上市难度3, .基础价格3, .丰度3, .特产4s, .出产4s, .上市难度4, .基础价格4, .丰度4, .特产5s, .出产5s, .上市难度5, .基础价格5, .丰度5, .市政厅s, .酒馆s, .交易所s, .同业公会s, .旅馆s, .广场s, .造船厂s, .遗迹名s, .遗迹开放s, .纬度1s, .经度1s, .出港方位s})
                        End With
                        kt(i).Name = i
                    Next i

                    .Items.AddRange(kt)
                Case 4
                    Dim kt(24) As ListViewItem

                    For i As Integer = 0 To 24
                        With iSeiryoku(i)
                            kt(i) = New ListViewItem(New String() {i,
                                                                     .名称s, .总司令s, .根据地s, .金币, .头领势力s, .航海士, .舰队, .签约港,
                                                                     .综合势力值, .北海势力, .地中海势力, .非洲势力, .印度洋势力, .东南亚势力, .东亚势力, .新大陆势力,
                                                                     .关系0s,
                                                                     .关系1s,
                                                                     .关系2s,
                                                                     .关系3s,
                                                                     .关系4s,
                                                                     .关系5s,
                                                                     .关系6s,
                                                                     .关系7s,
                                                                     .关系8s,
                                                                     .关系9s,
                                                                     .关系10s,
                                                                     .关系11s,
                                                                     .关系12s,
                                                                     .关系13s,
                                                                     .关系14s,
                                                                     .关系15s,
                                                                     .关系16s,
                                                                     .关系17s,
                                                                     .关系18s,
                                                                     .关系19s,
                                                                     .关系20s,
                                                                     .关系21s,
                                                                     .关系22s,
                                                                     .关系23s,
                                                                     .关系24s,
                                                                     .友好度0,
                                                                     .友好度1,
                                                                     .友好度2,
                                                                     .友好度3,
                                                                     .友好度4,
                                                                     .友好度5,
                                                                     .友好度6,
                                                                     .友好度7,
                                                                     .友好度8,
                                                                     .友好度9,
                                                                     .友好度10,
                                                                     .友好度11,
                                                                     .友好度12,
                                                                     .友好度13,
                                                                     .友好度14,
                                                                     .友好度15,
                                                                     .友好度16,
                                                                     .友好度17,
                                                                     .友好度18,
                                                                     .友好度19,
                                                                     .友好度20,
                                                                     .友好度21,
                                                                     .友好度22,
                                                                     .友好度23,
                                                                     .友好度24})
                        End With
                        kt(i).Name = i
                    Next i

                    .Items.AddRange(kt)
            End Select
        End With
    End Sub

    ''' <summary>
    ''' Rebuilds the groups from scratch and puts each row into one. Navigators are grouped by
    ''' index; the other views are grouped by a record field. BeginUpdate and EndUpdate hold
    ''' repainting until all rows are placed.
    ''' </summary>
    Sub setgrp()
        With ListView
            .BeginUpdate()
            .Groups.Clear()

            Select Case view
                Case 0
                    Dim g(3) As ListViewGroup
                    Dim k() As String = {"主角", "电脑", "酒吧女", "大众脸"}

                    For i As Integer = 0 To 3
                        g(i) = New ListViewGroup(k(i))
                    Next i

                    .Groups.AddRange(g)

                    For Each lvi As ListViewItem In .Items
                        With lvi
                            ' Example: with World1 loaded (Tool_Load.Tag = 1), rows 0 to 3 join
                            ' the second group and rows 4 to 6 the first; with World0 it is the
                            ' other way round. Rows 7 to 97 and the listed single indexes go to
                            ' the second group, 214 to 234 to the third, and every other index to
                            ' the fourth.
                            Select Case CType(.Name, Integer)
                                Case 0 To 3
                                    Select Case Tool_Load.Tag
                                        Case 0
                                            .Group = g(0)
                                        Case 1
                                            .Group = g(1)
                                    End Select
                                Case 4 To 6
                                    Select Case Tool_Load.Tag
                                        Case 0
                                            .Group = g(1)
                                        Case 1
                                            .Group = g(0)
                                    End Select
                                Case 7 To 97, 192, 197, 199 To 201, 213
                                    .Group = g(1)
                                Case 214 To 234
                                    .Group = g(2)
                                Case Else
                                    .Group = g(3)
                            End Select
                        End With
                    Next lvi
                Case 1
                    Dim g(1) As ListViewGroup
                    Dim k() As String = {"登场", "不登场"}

                    For i As Integer = 0 To 1
                        g(i) = New ListViewGroup(k(i))
                    Next i

                    .Groups.AddRange(g)

                    For Each lvi As ListViewItem In .Items
                        With lvi
                            ' 登场 = 1 puts the fleet in the first group and 0 in the second; any
                            ' other value leaves the row without a group.
                            Select Case iKantai(CType(.Name, Integer)).登场
                                Case 0
                                    .Group = g(1)
                                Case 1
                                    .Group = g(0)
                            End Select
                        End With
                    Next lvi
                Case 2
                    Dim g(5) As ListViewGroup
                    Dim k() As String = {"武器", "防具", "装备品", "航海用具", "其他", "地图和证"}

                    For i As Integer = 0 To 5
                        g(i) = New ListViewGroup(k(i))
                    Next i

                    .Groups.AddRange(g)

                    For Each lvi As ListViewItem In .Items
                        With lvi
                            ' Type codes 2, 3 and 4 each get their own group, 1 and 5 share the
                            ' fourth, and 0 and 7 share the fifth. Every other code, for example
                            ' 6, falls into the last group.
                            Select Case iAitemu(CType(.Name, Integer)).种类
                                Case 2
                                    .Group = g(0)
                                Case 3
                                    .Group = g(1)
                                Case 4
                                    .Group = g(2)
                                Case 1, 5
                                    .Group = g(3)
                                Case 0, 7
                                    .Group = g(4)
                                Case Else
                                    .Group = g(5)
                            End Select
                        End With
                    Next lvi
                Case 3
                    Dim g(6) As ListViewGroup
                    Dim k() As String = {"北海", "地中海", "非洲", "印度洋", "东南亚", "东亚", "新大陆"}

                    For i As Integer = 0 To 6
                        g(i) = New ListViewGroup(k(i))
                    Next i

                    .Groups.AddRange(g)

                    For Each lvi As ListViewItem In .Items
                        With lvi
                            ' Values 0 to 20 map to seven groups by range; for example, 12 goes to
                            ' the fourth group. A value outside 0 to 20 leaves the row ungrouped.
                            Select Case iMachi(CType(.Name, Integer)).文化圈
                                Case 0 To 3
                                    .Group = g(0)
                                Case 4 To 9
                                    .Group = g(1)
                                Case 10 To 11
                                    .Group = g(2)
                                Case 12 To 13
                                    .Group = g(3)
                                Case 14 To 15
                                    .Group = g(4)
                                Case 16 To 18
                                    .Group = g(5)
                                Case 19 To 20
                                    .Group = g(6)
                            End Select
                        End With
                    Next lvi
                Case 4
                    Dim g(1) As ListViewGroup
                    Dim k() As String = {"登场", "解散"}

                    For i As Integer = 0 To 1
                        g(i) = New ListViewGroup(k(i))
                    Next i

                    .Groups.AddRange(g)

                    For Each lvi As ListViewItem In .Items
                        With lvi
                            ' 解散 = 0 goes to the first group and 1 to the second; other values
                            ' leave the row ungrouped.
                            Select Case iSeiryoku(CType(.Name, Integer)).解散
                                Case 0
                                    .Group = g(0)
                                Case 1
                                    .Group = g(1)
                            End Select
                        End With
                    Next lvi

            End Select
            .EndUpdate()

            ' Keeps the selected row on screen after regrouping may have moved it.
            If .SelectedItems.Count > 0 Then .SelectedItems(0).EnsureVisible()
        End With
    End Sub

    Private Sub TabBar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabBar.Click
        ' Stores the clicked tab in TabBar.Tag, because setcolwidth and the view handlers read Tag
        ' rather than SelectedIndex.
        TabBar.Tag = TabBar.SelectedIndex
        setcolwidth()
    End Sub

    ''' <summary>
    ''' Shows only the columns for the current view and tab: width -2 sizes a column to fit its
    ''' header and contents, and 0 hides it. Apart from the first tab, every tab shows columns 0 and
    ''' 1 plus its own block.
    ''' </summary>
    Sub setcolwidth()
        With ListView
            .BeginUpdate()
            For Each ch As ColumnHeader In .Columns
                With ch
                    Select Case view
                        Case 0
                            Select Case TabBar.Tag
                                ' Views 0 to 2 have three tabs, so a Tag above 2, left over from a
                                ' view with more tabs, falls back to the first tab's columns.
                                Case 0, Is > 2
                                    Select Case .Index
                                        Case 0 To 5
                                            .Width = -2
                                        Case Else
                                            .Width = 0
                                    End Select
                                Case 1
                                    Select Case .Index
                                        Case 0 To 1, 6 To 13
                                            .Width = -2
                                        Case Else
                                            .Width = 0
                                    End Select
                                Case 2
                                    Select Case .Index
                                        Case 0 To 1, 14 To 23
                                            .Width = -2
                                        Case Else
                                            .Width = 0
                                    End Select
                            End Select
                        Case 1
                            Select Case TabBar.Tag
                                Case 0, Is > 2
                                    Select Case .Index
                                        Case 0 To 3
                                            .Width = -2
                                        Case Else
                                            .Width = 0
                                    End Select
                                Case 1
                                    Select Case .Index
                                        Case 0 To 1, 4 To 8
                                            .Width = -2
                                        Case Else
                                            .Width = 0
                                    End Select
                                Case 2
                                    Select Case .Index
                                        Case 0 To 1, 9 To 12
                                            .Width = -2
                                        Case Else
                                            .Width = 0
                                    End Select
                            End Select
                        Case 2
                            Select Case TabBar.Tag
                                Case 0, Is > 2
                                    Select Case .Index
                                        Case 0 To 4
                                            .Width = -2
                                        Case Else
                                            .Width = 0
                                    End Select
                                Case 1
                                    Select Case .Index
                                        Case 0 To 1, 5 To 7
                                            .Width = -2
                                        Case Else
                                            .Width = 0
                                    End Select
                                Case 2
                                    Select Case .Index
                                        Case 0 To 1, 8 To 12
                                            .Width = -2
                                        Case Else
                                            .Width = 0
                                    End Select
                            End Select
                        Case 3
                            ' In the port view, tabs 2 to 6 each show one specialty block starting
                            ' at column 13 + 5 × (tab − 2). For example, tab 4 shows columns 0 to
                            ' 1 and 23 to 27.
                            Select Case TabBar.Tag
                                Case 0
                                    Select Case .Index
                                        Case 0 To 6
                                            .Width = -2
                                        Case Else
                                            .Width = 0
                                    End Select
                                Case 1
                                    Select Case .Index
                                        Case 0 To 1, 7 To 12
                                            .Width = -2
                                        Case Else
                                            .Width = 0
                                    End Select
                                Case 2
                                    Select Case .Index
                                        Case 0 To 1, 13 To 17
                                            .Width = -2
                                        Case Else
                                            .Width = 0
                                    End Select
                                Case 3
                                    Select Case .Index
                                        Case 0 To 1, 18 To 22
                                            .Width = -2
                                        Case Else
                                            .Width = 0
                                    End Select
                                Case 4
                                    Select Case .Index
                                        Case 0 To 1, 23 To 27
                                            .Width = -2
                                        Case Else
                                            .Width = 0
                                    End Select
                                Case 5
                                    Select Case .Index
                                        Case 0 To 1, 28 To 32
                                            .Width = -2
                                        Case Else
                                            .Width = 0
                                    End Select
                                Case 6
                                    Select Case .Index
                                        Case 0 To 1, 33 To 37
                                            .Width = -2
                                        Case Else
                                            .Width = 0
                                    End Select
                                Case 7
                                    Select Case .Index
                                        Case 0 To 1, 38 To 46
                                            .Width = -2
                                        Case Else
                                            .Width = 0
                                    End Select
                                Case 8
                                    Select Case .Index
                                        Case 0 To 1, 47 To 49
                                            .Width = -2
                                        Case Else
                                            .Width = 0
                                    End Select
                            End Select
                        Case 4
                            Select Case TabBar.Tag
                                ' A Tag above 4 falls back to the first tab. Tab 3 shows the
                                ' relation block 17 to 41 and tab 4 the friendship block 42 to 66.
                                Case 0, Is > 4
                                    Select Case .Index
                                        Case 0 To 4
                                            .Width = -2
                                        Case Else
                                            .Width = 0
                                    End Select
                                Case 1
                                    Select Case .Index
                                        Case 0 To 1, 5 To 8
                                            .Width = -2
                                        Case Else
                                            .Width = 0
                                    End Select
                                Case 2
                                    Select Case .Index
                                        Case 0 To 1, 9 To 16
                                            .Width = -2
                                        Case Else
                                            .Width = 0
                                    End Select
                                Case 3
                                    Select Case .Index
                                        Case 0 To 1, 17 To 41
                                            .Width = -2
                                        Case Else
                                            .Width = 0
                                    End Select
                                Case 4
                                    Select Case .Index
                                        Case 0 To 1, 42 To 66
                                            .Width = -2
                                        Case Else
                                            .Width = 0
                                    End Select
                            End Select
                    End Select
                End With
            Next ch
            .EndUpdate()

            ' Returns focus to the list so keyboard navigation continues there after a tab click.
            .Focus()
        End With
    End Sub

    Private Sub ListView_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles ListView.ColumnClick
        With ListView
            ' Tag alternates between 0 and 1 on each header click. Assigning a comparer sorts the
            ' list at once; clearing it right after means later additions are not re-sorted.
            .Tag = 1 - .Tag
            .ListViewItemSorter = New myComparer(.Columns.Item(e.Column))
            .ListViewItemSorter = Nothing
        End With
        ' Groups are rebuilt and reassigned over the new item order, and the selection is scrolled
        ' back into view.
        setgrp()
    End Sub

    Private Sub ListView_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView.SelectedIndexChanged
        ' SelectedIndexChanged also fires when the selection is cleared, so nothing is refreshed
        ' when no row is selected.
        If ListView.SelectedItems.Count > 0 Then
            Select Case view
                Case 0
                    With fKoukaishi
                        If .Visible = False Then
                            ' On first show, the detail form is placed so its right and bottom
                            ' edges line up with the main window's.
                            .Location = New Point(Me.Left + Me.Width - .Width, Me.Top + Me.Height - .Height)
                            .Show()
                        End If
                        ' Runs on every selection change, whether or not the form was just shown.
                        .setkoukaishi()
                    End With
                Case 1
                    With fKourozu
                        If .Visible = False Then
                            ' Route map placement example: with Left 100 and Width 600, the centre
                            ' is 400; on a 1920-wide working area, half is 960. Since 400 < 960,
                            ' the map opens at x = 700, just right of the main window; otherwise
                            ' it opens to the left.
                            .Location = New Point(If(Me.Left + Me.Width / 2 < Screen.PrimaryScreen.WorkingArea.Width / 2, Me.Left + Me.Width, Me.Left - .Width), Me.Top)
                            .Show()
                        End If
                    End With
                    With fKantai
                        If .Visible = False Then
                            .Location = New Point(Me.Left + Me.Width - .Width, Me.Top + Me.Height - .Height)
                            .Show()
                        End If
                        .setkantai()
                    End With
                Case 2
                    With fKourozu
                        If .Visible = False Then
                            .Location = New Point(If(Me.Left + Me.Width / 2 < Screen.PrimaryScreen.WorkingArea.Width / 2, Me.Left + Me.Width, Me.Left - .Width), Me.Top)
                            .Show()
                        End If
                    End With
                    With fAitemu
                        If .Visible = False Then
                            .Location = New Point(Me.Left + Me.Width - .Width, Me.Top + Me.Height - .Height)
                            .Show()
                        End If
                        .setaitemu()
                    End With
                Case 3
                    With fKourozu
                        If .Visible = False Then
                            .Location = New Point(If(Me.Left + Me.Width / 2 < Screen.PrimaryScreen.WorkingArea.Width / 2, Me.Left + Me.Width, Me.Left - .Width), Me.Top)
                            .Show()
                        End If
                    End With
                    With fMachi
                        If .Visible = False Then
                            .Location = New Point(Me.Left + Me.Width - .Width, Me.Top + Me.Height - .Height)
                            .Show()
                        End If
                        .setmachi()
                    End With
                Case 4
                    With fSeiryoku
                        If .Visible = False Then
                            .Location = New Point(Me.Left + Me.Width - .Width, Me.Top + Me.Height - .Height)
                            .Show()
                        End If
                        .setseiryoku()
                    End With
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Loads three archives from the game folder into shared arrays: 8 route-map images, 211
    ''' portraits and 208 item pictures.
    ''' </summary>
    Sub getbmp()
        getbmpkourozu()
        getbmpkoukaishi()
        getbmpaitemu()
    End Sub

    Sub getbmpkourozu()
        Dim dk4_b() As Byte = File.ReadAllBytes(gamepath & "\" & "RouteMap.dk4")
        ' Each constructor gets its index and the shared reader over the whole archive. The file
        ' was already read fully into memory, so closing the reader does not touch the file on
        ' disk.
        Dim br As BinaryReader = New BinaryReader(New MemoryStream(dk4_b))
        For i As Integer = 0 To 7
            bKourozu(i) = New cILNK(i, br)
        Next i

        br.Close()
    End Sub

    Sub getbmpkoukaishi()
        Dim dk4_b() As Byte = File.ReadAllBytes(gamepath & "\" & "bustup.dk4")
        Dim br As BinaryReader = New BinaryReader(New MemoryStream(dk4_b))
        For i As Integer = 0 To 210
            bKoukaishi(i) = New cLs12BMP(i, br)
        Next i

        br.Close()
    End Sub

    Sub getbmpaitemu()
        Dim dk4_b() As Byte = File.ReadAllBytes(gamepath & "\" & "item56.dk4")
        Dim br As BinaryReader = New BinaryReader(New MemoryStream(dk4_b))
        For i As Integer = 0 To 207
            bAitemu(i) = New cLs12PB(i, br)
        Next i

        br.Close()
    End Sub
End Class
