''' <summary>
''' Each view's editor as a user works it: select a row, change controls, apply, save.
''' </summary>
Public Class EditorTests

    <Fact>
    Sub SailorEditorDerivesLevelsAndSkillsAndApplies()
        ' Each step works the controls as a user would, then checks the working copy, the stored
        ' record, the list row and the saved bytes.
        Game.Run(Sub()
                     Game.Load(0)
                     Game.Main().View_Koukaishi.PerformClick()
                     Dim row As ListViewItem = Game.SelectRow(10)
                     Dim f As fKoukaishi = DK4PK_Configurator.My.MyProject.Forms.fKoukaishi
                     ' Max sets 航海经验 to 300000 and the derived level and life to 100 and 400. Min
                     ' then brings 担当经验 and life down to 0.
                     f.Func_Max.PerformClick()
                     Assert.Equal(300000, tmpKoukaishi.航海经验)
                     Assert.Equal(100, f.Num_Reberu1.Value)
                     Assert.Equal(400, f.Num_Seimeiryoku.Value)
                     f.Func_Min.PerformClick()
                     Assert.Equal(0, tmpKoukaishi.担当经验)
                     Assert.Equal(0, f.Num_Seimeiryoku.Value)
                     ' Undo must restore every byte, which shows that Max and Min changed only
                     ' tmpKoukaishi.
                     f.Func_Undo.PerformClick()
                     Assert.Equal(iKoukaishi(10).v, tmpKoukaishi.v)
                     Assert.Equal(iKoukaishi(10).体力, f.Num_Tairyoku.Value)

                     f.Cbo_Seiryoku.SelectedIndex = 3
                     f.Num_Tairyoku.Value = 90
                     f.Num_Reberu1.Focus()
                     f.Num_Reberu1.Value = 10
                     ' Level 10 gives experience 3000 and sets 航海等级 to 10.
                     Assert.Equal(3000, f.Num_Keiken1.Value)
                     Assert.Equal(10, tmpKoukaishi.航海等级)
                     With tmpKoukaishi
                         ' Life is (体力 + 精神) × (等级 + 100) \ 150 with integer division. For 体力 90,
                         ' 精神 60 and 等级 50 this gives 150 × 150 \ 150 = 150.
                         Assert.Equal((90 + .精神) * (.等级 + 100) \ 150, f.Num_Seimeiryoku.Value)
                         Assert.Equal(.等级, f.Num_Reberu.Value)
                     End With
                     f.Func_Apply.PerformClick()
                     Assert.Equal(3, iKoukaishi(10).势力)
                     Assert.Equal(90, iKoukaishi(10).体力)
                     ' Faction 3 shows as 李家 in column 2, and life appears in column 14.
                     Assert.Equal("李家", row.SubItems(2).Text)
                     Assert.Equal(CStr(iKoukaishi(10).生命力), row.SubItems(14).Text)
                     Game.Main().Save_0.PerformClick()
                     ' Saving writes the 40-byte record at 21176 + 10 × 40 = 21576 of file 0,
                     ' which must equal the record in memory.
                     Assert.Equal(iKoukaishi(10).v, Game.Record(0, 21176 + 10 * 40, 40))
                     ' An entry stored as another value loads back into the entry it came from.
                     f.Cbo_Seiryoku.SelectedIndex = 25
                     f.Func_Apply.PerformClick()
                     f.Func_Undo.PerformClick()
                     Assert.Equal(25, f.Cbo_Seiryoku.SelectedIndex)
                 End Sub)
    End Sub

    <Fact>
    Sub FleetEditorAppliesAdmiralShipsPortAndSea()
        Game.Run(Sub()
                     Game.Load(0)
                     Dim m As Main = Game.Main()
                     m.View_Kantai.PerformClick()
                     Dim row As ListViewItem = Game.SelectRow(3)
                     Dim f As fKantai = DK4PK_Configurator.My.MyProject.Forms.fKantai
                     ' Index 235 stores 236 in 提督. With that admiral there is no portrait and the
                     ' flagship list is disabled.
                     f.Cbo_Teitoku.SelectedIndex = 235
                     Assert.Equal(236, tmpKantai.提督)
                     Assert.Null(f.Pic_Teitoku.Image)
                     Assert.False(f.Cbo_Kikan.Enabled)
                     f.Cbo_Teitoku.SelectedIndex = 30
                     ' Choosing sailor 30 makes the faction list follow that sailor's faction and
                     ' loads a portrait.
                     Assert.Equal(iKoukaishi(30).势力, f.Cbo_Seiryoku.SelectedIndex)
                     Assert.NotNull(f.Pic_Teitoku.Image)
                     f.Cbo_Kikan.SelectedIndex = 50
                     ' A ship dragged with the right button onto another slot is copied there.
                     Game.Raise(f.Cbo_Gobankan, "OnDragDrop", New DragEventArgs(New DataObject(7), 0, 0, 0, DragDropEffects.Copy, DragDropEffects.Copy))
                     Assert.Equal(7, tmpKantai.五号舰)
                     ' Port index 97 stores 98, as the array below shows.
                     f.Cbo_Honkyochi.SelectedIndex = 97
                     ' Clearing Youjou stores 0 for both coordinates, and clearing Toujou stores 0
                     ' for 登场.
                     f.Chk_Youjou.Checked = False
                     f.Chk_Toujou.Checked = False
                     f.Func_Apply.PerformClick()
                     With iKantai(3)
                         Assert.Equal(New Integer() {30, 50, 7, 98, 0, 0, 0}, New Integer() {.提督, .旗舰, .五号舰, .根据地, .经度, .纬度, .登场})
                         ' After Apply, fleet list entry 3 matches the record's name.
                         Assert.Equal(.名称s, f.Cbo_Kantai.Items(3))
                     End With
                     Assert.Equal(sKoukaishi(30), row.SubItems(2).Text)
                     ' After Apply the row sits in group 1.
                     Assert.Same(m.ListView.Groups(1), row.Group)
                     m.Save_0.PerformClick()
                     ' The saved bytes start at 14528 + 3 × 24 = 14600.
                     Assert.Equal(iKantai(3).v, Game.Record(0, 14528 + 3 * 24, 24))
                     ' Entries stored as another value load back into the entries they came from.
                     f.Cbo_Teitoku.SelectedIndex = 235
                     f.Func_Apply.PerformClick()
                     f.Func_Undo.PerformClick()
                     ' Both indexes come back after Undo even though they are stored as other
                     ' values.
                     Assert.Equal(New Integer() {235, 97}, New Integer() {f.Cbo_Teitoku.SelectedIndex, f.Cbo_Honkyochi.SelectedIndex})
                 End Sub)
    End Sub

    <Fact>
    Sub RouteMapMarkerMovesTheFleetAtSeaOnly()
        Game.Run(Sub()
                     Game.Load(0)
                     Game.Main().View_Kantai.PerformClick()
                     Dim k As fKourozu = DK4PK_Configurator.My.MyProject.Forms.fKourozu
                     Dim f As fKantai = DK4PK_Configurator.My.MyProject.Forms.fKantai
                     Game.SelectRow(3)
                     k.Dom_Umi.SelectedIndex = 0
                     ' Sea 0 shows the first chart as the background.
                     Assert.Same(bKourozu(0).bmp, k.Pic_Kourozu.BackgroundImage)
                     k.Dom_Umi.SelectedIndex = 7
                     Dim at As Point = k.Item.Location
                     Dim x As Integer = tmpKantai.经度, y As Integer = tmpKantai.纬度
                     ' Dragging by (30, 20) moves the marker by exactly that amount and raises
                     ' both coordinates. The longitude box's Tag holds the raw 经度, and the
                     ' latitude box shows 纬度s.
                     Game.Drag(k.Item, 30, 20)
                     Assert.Equal(New Point(at.X + 30, at.Y + 20), k.Item.Location)
                     Assert.True(tmpKantai.经度 > x AndAlso tmpKantai.纬度 > y)
                     Assert.Equal(tmpKantai.经度, f.Txt_Keido.Tag)
                     Assert.Equal(tmpKantai.纬度s, f.Txt_Ido.Text)
                     f.Func_Apply.PerformClick()
                     ' Apply copies the dragged coordinates into iKantai(3).
                     Assert.Equal(tmpKantai.经度, iKantai(3).经度)
                     Assert.Equal(tmpKantai.纬度, iKantai(3).纬度)

                     Game.SelectRow(1)
                     at = k.Item.Location
                     ' For row 1 the marker stays put and 经度 stays 0, so only a fleet at sea can
                     ' be moved.
                     Game.Drag(k.Item, 30, 20)
                     Assert.Equal(at, k.Item.Location)
                     Assert.Equal(0, tmpKantai.经度)
                 End Sub)
    End Sub

    <Fact>
    Sub ItemEditorAppliesKindPostPriceAndSea()
        Game.Run(Sub()
                     Game.Load(0)
                     Dim m As Main = Game.Main()
                     m.View_Aitemu.PerformClick()
                     Dim row As ListViewItem = Game.SelectRow(4)
                     Dim f As fAitemu = DK4PK_Configurator.My.MyProject.Forms.fAitemu
                     ' Max sets 价格 to 9999999 and 效果值 to 255. Min sets 价格 to 0.
                     f.Func_Max.PerformClick()
                     Assert.Equal(9999999, tmpAitemu.价格)
                     Assert.Equal(255, tmpAitemu.效果值)
                     f.Func_Min.PerformClick()
                     Assert.Equal(0, tmpAitemu.价格)
                     f.Func_Undo.PerformClick()
                     Assert.Equal(iAitemu(4).价格, f.Num_Nedan.Value)

                     ' Posts without an effect are stored as 24 and switch the effect off.
                     f.Cbo_Yakushoku.SelectedIndex = 3
                     Assert.Equal(3, tmpAitemu.相关职务)
                     Assert.True(f.Num_Kouka.Enabled)
                     f.Cbo_Yakushoku.SelectedIndex = 10
                     Assert.Equal(24, tmpAitemu.相关职务)
                     Assert.False(f.Num_Kouka.Enabled)
                     f.Num_Nedan.Value = 5555
                     ' Sea index 7 stores 8 in 海域, and clearing Youjou stores -1 for both
                     ' coordinates.
                     f.Cbo_Umi.SelectedIndex = 7
                     f.Cbo_Uriba.SelectedIndex = 97
                     f.Chk_Youjou.Checked = False
                     f.Dom_Shurui.SelectedIndex = 2
                     f.Func_Apply.PerformClick()
                     With iAitemu(4)
                         Assert.Equal(New Integer() {2, 24, 5555, 8, -1, -1}, New Integer() {.种类, .相关职务, .价格, .海域, .经度, .纬度})
                     End With
                     Assert.Equal("5555", row.SubItems(3).Text)
                     ' After Apply the row sits in group 0.
                     Assert.Same(m.ListView.Groups(0), row.Group)
                     m.Save_0.PerformClick()
                     ' The record starts at 16184 + 4 × 24 = 16280.
                     Assert.Equal(iAitemu(4).v, Game.Record(0, 16184 + 4 * 24, 24))
                     ' Entries stored as another value load back into the entries they came from.
                     f.Func_Undo.PerformClick()
                     Assert.Equal(New Integer() {97, 7}, New Integer() {f.Cbo_Uriba.SelectedIndex, f.Cbo_Umi.SelectedIndex})
                 End Sub)
    End Sub

    <Fact>
    Sub FactionEditorKeepsRelationsSymmetric()
        Game.Run(Sub()
                     Game.Load(0)
                     Dim m As Main = Game.Main()
                     m.View_Seiryoku.PerformClick()
                     Dim row As ListViewItem = Game.SelectRow(2)
                     Dim f As fSeiryoku = DK4PK_Configurator.My.MyProject.Forms.fSeiryoku
                     ' Bytes 29 and 54 are faction 2's entries about itself. The relation table
                     ' starts at 27 and the friendship table at 52, one byte per faction.
                     Dim own() As Byte = {iSeiryoku(2).v(29), iSeiryoku(2).v(54)}
                     For Each button In {Tuple.Create(f.Func_Max, 1, 100), Tuple.Create(f.Func_Min, 2, 0)}
                         ' Max and Min leave those two bytes alone and set the other factions'
                         ' entries. Faction 5, at 32 and 57, gets relation 1 and friendship 100
                         ' from Max, and 2 and 0 from Min.
                         button.Item1.PerformClick()
                         Assert.Equal(own, New Byte() {tmpSeiryoku.v(29), tmpSeiryoku.v(54)})
                         Assert.Equal(New Integer() {button.Item2, button.Item3}, New Integer() {tmpSeiryoku.v(32), tmpSeiryoku.v(57)})
                     Next
                     f.Func_Undo.PerformClick()
                     Assert.Equal(iSeiryoku(2).v, tmpSeiryoku.v)

                     f.Num_Kinka.Value = 777777
                     f.Num_Hokkai.Value = 1234
                     Assert.Equal(tmpSeiryoku.综合势力值, f.Num_Seiryokuchi.Value)
                     ' The total rises by the new 北海势力 minus the old one.
                     Assert.Equal(1234 + iSeiryoku(2).综合势力值 - iSeiryoku(2).北海势力, tmpSeiryoku.综合势力值)
                     ' Picking the edited faction itself as leader stores 26.
                     f.Cbo_Oyaseiryoku.SelectedIndex = 2
                     Assert.Equal(26, tmpSeiryoku.头领势力)
                     f.Cbo_Kankei5.SelectedIndex = 2
                     f.Cbo_Sousui.SelectedIndex = 235
                     f.Cbo_Honkyochi.SelectedIndex = 97
                     f.Num_Yuukou5.Value = 77
                     f.Func_Apply.PerformClick()
                     Assert.Equal(777777, iSeiryoku(2).金币)
                     ' Apply also writes the pair into faction 5's record at 27 + 2 and 52 + 2, so
                     ' the relation stays symmetric.
                     Assert.Equal(New Byte() {2, 77}, New Byte() {iSeiryoku(5).v(2 + 27), iSeiryoku(5).v(2 + 52)})
                     Assert.Equal("777777", row.SubItems(4).Text)
                     ' Faction 5's row is refreshed too: column 19 shows the relation text and
                     ' column 44 shows the friendship.
                     Assert.Equal("交战中", m.ListView.Items("5").SubItems(2 + 17).Text)
                     Assert.Equal("77", m.ListView.Items("5").SubItems(2 + 42).Text)
                     m.Save_0.PerformClick()
                     ' Faction 5's record at 43384 + 5 × 80 = 43784 is saved as well, not only the
                     ' edited one.
                     Assert.Equal(iSeiryoku(5).v, Game.Record(0, 43384 + 5 * 80, 80))
                     ' Entries stored as another value load back into the entries they came from.
                     f.Func_Undo.PerformClick()
                     Assert.Equal(New Integer() {235, 97}, New Integer() {f.Cbo_Sousui.SelectedIndex, f.Cbo_Honkyochi.SelectedIndex})
                 End Sub)
    End Sub

    <Fact>
    Sub PortEditorAppliesFactionsProductsBuildingsAndDeparture()
        Game.Run(Sub()
                     Game.Load(0)
                     Dim m As Main = Game.Main()
                     m.View_Machi.PerformClick()
                     Dim f As fMachi = DK4PK_Configurator.My.MyProject.Forms.fMachi
                     ' Selecting each row loads that row's record. tmpMachi.id follows the row's
                     ' Name, and column 40 agrees with 交易所s.
                     For Each it As ListViewItem In m.ListView.Items
                         it.Selected = True
                         Assert.Equal(CInt(it.Name), tmpMachi.id)
                         Assert.Equal(tmpMachi.交易所s, it.SubItems(40).Text)
                     Next
                     Dim row As ListViewItem = Game.SelectRow(6)
                     ' Slot 3 of port 6 loads as entry 25, and the balance label reads 30.
                     Assert.Equal(25, f.Cbo_Seiryoku3.SelectedIndex)
                     Assert.Equal("余额 30", f.Lab_Yogaku.Text)
                     ' The same edit runs twice: once to be undone, and once to be applied.
                     Dim edit = Sub()
                                    f.Cbo_Seiryoku2.SelectedIndex = 25
                                    f.Cbo_Tokusan3.SelectedIndex = 50
                                    f.Num_Kakaku3.Value = 4321
                                    f.Chk_Torihikijo.Checked = Not f.Chk_Torihikijo.Checked
                                    Game.Drag(f.Item, 16, 0)
                                End Sub
                     edit()
                     ' Clearing slot 2 raises the balance to 60. The 16-pixel drag stores 经度偏移 16,
                     ' and the departure label ends in sArrow(5).
                     Assert.Equal("余额 60", f.Lab_Yogaku.Text)
                     Assert.Equal(16, tmpMachi.经度偏移)
                     Assert.EndsWith(sArrow(5), f.Lab_Houi.Text)
                     f.Func_Undo.PerformClick()
                     ' Undo brings back faction 7 in slot 2, the stored price and flag, and the
                     ' marker at Left 7, which is offset 0.
                     Assert.Equal(7, f.Cbo_Seiryoku2.SelectedIndex)
                     Assert.Equal(iMachi(6).基础价格3, f.Num_Kakaku3.Value)
                     Assert.Equal(CBool(iMachi(6).交易所), f.Chk_Torihikijo.Checked)
                     Assert.Equal(7, f.Item.Left)

                     edit()
                     ' The route map moves the port and keeps its departure offset.
                     Dim k As fKourozu = DK4PK_Configurator.My.MyProject.Forms.fKourozu
                     Dim x As Integer = tmpMachi.经度1
                     Game.Drag(k.Item, 10, 0)
                     ' The route map drag raises 经度1 but leaves 经度偏移 at 16, and Txt_Keido.Tag
                     ' follows 经度1.
                     Assert.True(tmpMachi.经度1 > x)
                     Assert.Equal(16, tmpMachi.经度偏移)
                     Assert.Equal(tmpMachi.经度1, f.Txt_Keido.Tag)
                     ' Toggling the check box stores 1 minus the original flag.
                     Dim exchange As Integer = 1 - iMachi(6).交易所
                     f.Func_Apply.PerformClick()
                     With iMachi(6)
                         Assert.Equal(New Integer() {&H1A, 50, 4321, exchange, 16, tmpMachi.经度1}, New Integer() {.势力2, .特产3, .基础价格3, .交易所, .经度偏移, .经度1})
                         ' Slot 2 set to entry 25 shows as an empty column 9. Columns 23, 26, 40
                         ' and 49 follow the order that Func_Apply builds.
                         Assert.Equal(New String() {"", sKouekihin(50), "4321", .交易所s, .出港方位s}, New String() {row.SubItems(9).Text, row.SubItems(23).Text, row.SubItems(26).Text, row.SubItems(40).Text, row.SubItems(49).Text})
                     End With
                     m.Save_0.PerformClick()
                     ' The record starts at 30576 + 6 × 132 = 31368.
                     Assert.Equal(iMachi(6).v, Game.Record(0, 30576 + 6 * 132, 132))
                 End Sub)
    End Sub
End Class
