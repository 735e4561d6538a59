''' <summary>
''' Orders ListView rows by one column's text for an IComparer sort. Left-aligned columns compare as
''' strings, right-aligned ones as integers, and the Tag of Main.ListView sets the direction: 0
''' ascending, 1 descending.
''' </summary>
Class myComparer
    Implements System.Collections.IComparer
    Dim lvw As ListView
    Dim col As ColumnHeader

    Sub New(ByVal col As ColumnHeader)
        Me.lvw = Main.ListView
        Me.col = col
    End Sub

    Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements System.Collections.IComparer.Compare
        Dim result As Integer
        Dim int_x, int_y As Integer

        ' Each argument must be a ListViewItem that has a subitem at the column's index.
        Dim str_x = TryCast(x, ListViewItem).SubItems(col.Index).Text
        Dim str_y = TryCast(y, ListViewItem).SubItems(col.Index).Text

        Select Case col.TextAlign
            Case HorizontalAlignment.Left
                Select Case lvw.Tag
                    Case 0
                        result = str_x.CompareTo(str_y)
                    Case 1
                        result = str_y.CompareTo(str_x)
                End Select
            Case HorizontalAlignment.Right
                ' Empty cells count as 0, so "" sorts before "5" when ascending.
                int_x = If(str_x = "", 0, CInt(str_x))
                int_y = If(str_y = "", 0, CInt(str_y))

                Select Case lvw.Tag
                    Case 0
                        result = int_x.CompareTo(int_y)
                    Case 1
                        result = int_y.CompareTo(int_x)
                End Select
        End Select

        ' Any other alignment or Tag value leaves 0, so the two rows count as equal.
        Return result
    End Function
End Class
