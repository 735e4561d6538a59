''' <summary>
''' Start, load, save, about and the list, through the main window.
''' </summary>
Public Class MainTests

    <Fact>
    Sub StartLoadsThePicturesOfTheGameFolder()
        ' Game.Run starts the program over Game.Folder on its first call, so gamepath should name
        ' that folder and the pictures found there should already be loaded, at these sizes.
        Game.Run(Sub()
                     Assert.Equal(Game.Folder, gamepath)
                     Assert.Equal(608, bKourozu(7).bmp.Width)
                     Assert.Equal(400, bKourozu(7).bmp.Height)
                     Assert.Equal(136, bKoukaishi(210).bmp.Width)
                     Assert.Equal(New Size(56, 56), bAitemu(207).bmp.Size)
                 End Sub)
    End Sub

    <Fact>
    Sub LoadReadsEachFileAndRefusesTheIncompatibleOne()
        Game.Run(Sub()
                     Dim m As Main = Game.Main()
                     ' Game.Load writes a fresh World0 and clicks its menu item. Tool_Load.Tag
                     ' then holds which file is loaded, and 金币 of record 1 (10000 here, 10005 in
                     ' World1) shows whose data is in memory.
                     Game.Load(0)
                     Assert.Equal(0, m.Tool_Load.Tag)
                     Assert.Equal("旧人物开局设定编辑中...", m.Status.Text)
                     Assert.True(m.Load_0.Checked)
                     Assert.Equal(10000, iSeiryoku(1).金币)
                     m.View_Koukaishi.PerformClick()
                     Assert.Equal(235, m.ListView.Items.Count)
                     ' World0 puts records 0-3 in the lead group, World1 puts 4-6 there.
                     Assert.Same(m.ListView.Groups(0), m.ListView.Items("0").Group)

                     ' Loading World1 over World0 replaces the data and clears the check mark on
                     ' Load_0.
                     Game.Load(1)
                     Assert.Equal(1, m.Tool_Load.Tag)
                     Assert.Equal("新人物开局设定编辑中...", m.Status.Text)
                     Assert.False(m.Load_0.Checked)
                     Assert.Equal(10005, iSeiryoku(1).金币)
                     Assert.Same(m.ListView.Groups(1), m.ListView.Items("0").Group)
                     Assert.Same(m.ListView.Groups(0), m.ListView.Items("4").Group)

                     ' A file of 27648 zero bytes is not loaded. The program shows a modal window
                     ' instead, which the handler notes and closes, and the checks after it find
                     ' World1 still in place.
                     File.WriteAllBytes(Game.WorldPath(0), New Byte(27647) {})
                     Dim refused As Boolean
                     Game.WhileModal(Sub() m.Load_0.PerformClick(), Sub(f)
                                                                        refused = True
                                                                        f.Close()
                                                                    End Sub)
                     Assert.True(refused)
                     Assert.Equal(1, m.Tool_Load.Tag)
                     Assert.Equal("新人物开局设定编辑中...", m.Status.Text)
                     Assert.Equal(10005, iSeiryoku(1).金币)
                 End Sub)
    End Sub

    <Fact>
    Sub SaveWritesTheEditedRecordBackIntoTheLoadedFile()
        Game.Run(Sub()
                     Game.Load(1)
                     Dim before() As Byte = File.ReadAllBytes(Game.WorldPath(1))
                     iSeiryoku(3).金币 = 123456
                     ' Save_0 writes into the file that was loaded last, here World1, as the reads
                     ' of WorldPath(1) on either side of it show.
                     Game.Main().Save_0.PerformClick()
                     Dim after() As Byte = File.ReadAllBytes(Game.WorldPath(1))
                     ' Records start at 43384 and are 80 bytes long, with 金币 eight bytes in, so
                     ' record 3's field sits at 43384 + 240 + 8 = 43632.
                     Dim at As Integer = 43384 + 3 * 80 + 8
                     Assert.Equal(BitConverter.GetBytes(123456), after.Skip(at).Take(4).ToArray())
                     ' Putting the old four bytes back must give the original file again, so a
                     ' change to any other byte fails the test.
                     Array.Copy(before, at, after, at, 4)
                     Assert.Equal(before, after)
                 End Sub)
    End Sub

    <Fact>
    Sub AboutOpensAndItsButtonHidesIt()
        Game.Run(Sub()
                     Dim about As myAbout = DK4PK_Configurator.My.MyProject.Forms.myAbout
                     Dim shown As Form = Nothing
                     ' Tool_Info shows myAbout modally. Pressing its But_OK while it is open must
                     ' both hide it and end the modal loop, or WhileModal's action would not
                     ' return.
                     Game.WhileModal(Sub() Game.Main().Tool_Info.PerformClick(), Sub(f)
                                                                                      shown = f
                                                                                      about.But_OK.PerformClick()
                                                                                  End Sub)
                     Assert.Same(about, shown)
                     Assert.False(about.Visible)
                     ' The dialog ends cleanly, so the main window takes clicks again.
                     Assert.True(Game.Main().Enabled)
                 End Sub)
    End Sub

    <Fact>
    Sub TabsShowTheirColumnsAndHeadersSort()
        Game.Run(Sub()
                     Dim m As Main = Game.Main()
                     Game.Load(0)
                     m.View_Koukaishi.PerformClick()
                     m.TabBar.SelectedIndex = 1
                     ' Setting SelectedIndex does not click the tab, so Raise runs the tab bar's
                     ' Click handlers as a user's click would.
                     Game.Raise(m.TabBar, "OnClick", EventArgs.Empty)
                     ' Columns the tab hides have width 0, so the indices left are the ones on
                     ' show.
                     Dim shown = m.ListView.Columns.Cast(Of ColumnHeader)().Where(Function(c) c.Width > 0).Select(Function(c) c.Index)
                     Assert.Equal(New Integer() {0, 1, 6, 7, 8, 9, 10, 11, 12, 13}, shown.ToArray())

                     Dim column = Function(i As Integer) m.ListView.Items.Cast(Of ListViewItem)().Select(Function(it) it.SubItems(i).Text).ToArray()
                     ' ListView.Tag picks the direction (0 up, 1 down) and flips on every click.
                     Dim sorted = Function(i As Integer, key As Func(Of String, IComparable)) As Boolean
                                      Dim v() As String = column(i)
                                      For k As Integer = 1 To v.Length - 1
                                          Dim c As Integer = key(v(k - 1)).CompareTo(key(v(k)))
                                          ' With Tag 0 any pair in falling order fails, and with
                                          ' Tag 1 any rising pair fails; equal neighbours pass
                                          ' either way.
                                          If If(m.ListView.Tag = 0, c > 0, c < 0) Then Return False
                                      Next
                                      Return True
                                  End Function
                     ' The name column sorts as text and the experience column as numbers.
                     For Each test In {Tuple.Create(1, Function(s As String) CType(s, IComparable)), Tuple.Create(7, Function(s As String) CType(CInt(s), IComparable))}
                         ' The first click sorts the column and the second reverses it. Comparing
                         ' with first shows the order really changed, which needs the column to
                         ' hold at least two different values.
                         Game.Raise(m.ListView, "OnColumnClick", New ColumnClickEventArgs(test.Item1))
                         Dim first() As String = column(test.Item1)
                         Assert.True(sorted(test.Item1, test.Item2))
                         Game.Raise(m.ListView, "OnColumnClick", New ColumnClickEventArgs(test.Item1))
                         Assert.True(sorted(test.Item1, test.Item2))
                         Assert.NotEqual(first, column(test.Item1))
                     Next
                 End Sub)
    End Sub
End Class
