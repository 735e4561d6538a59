''' <summary>
''' The picture formats that start-up reads, on bytes built here.
''' </summary>
Public Class PictureTests

    ''' <summary>
    ''' An LS12 archive of one entry: dictionary at 16, entry table at 272, data at 284.
    ''' </summary>
    Shared Function Ls12(ByVal dic() As Byte, ByVal src() As Byte, ByVal destlen As Integer) As BinaryReader
        Dim ms As New MemoryStream()
        ms.Write(New Byte(15) {}, 0, 16)
        ms.Write(dic, 0, 256)
        For Each n As Integer In New Integer() {src.Length, destlen, 284}
            ms.Write(New Byte() {0, CByte(n >> 16), CByte((n >> 8) And 255), CByte(n And 255)}, 0, 4)
        Next
        ms.Write(src, 0, src.Length)
        Return New BinaryReader(New MemoryStream(ms.ToArray()))
    End Function

    ''' <summary>
    ''' The format's code for v: n - 1 one bits and a zero, then v - (2^n - 2) in n bits.
    ''' </summary>
    Shared Function Code(ByVal v As Integer) As String
        Dim n As Integer = 1
        Do While v > 2 ^ (n + 1) - 3
            n += 1
        Loop
        Return New String("1"c, n - 1) & "0" & Convert.ToString(CInt(v - (2 ^ n - 2)), 2).PadLeft(n, "0"c)
    End Function

    <Fact>
    Sub Ls12DecodesCompressedAndStoredEntries()
        Dim dic(255) As Byte
        For i As Integer = 0 To 255
            dic(i) = CByte(255 - i)
        Next
        ' Literals 0, 5 and 200, then a back-reference of distance 2 and length 3 that overlaps
        ' the bytes it writes.
        Dim bits As String = Code(0) & Code(5) & Code(200) & Code(256 + 2) & Code(3 - 3)
        bits = bits.PadRight(((bits.Length + 7) \ 8) * 8, "0"c)
        Dim src(bits.Length \ 8 - 1) As Byte
        For i As Integer = 0 To src.Length - 1
            src(i) = Convert.ToByte(bits.Substring(i * 8, 8), 2)
        Next
        Dim e As New cLs12(0, Ls12(dic, src, 6))
        Assert.Equal(New Byte() {255, 250, 55, 250, 55, 250}, e.dest)

        Dim stored() As Byte = {1, 2, 3, 4}
        Assert.Equal(stored, New cLs12(0, Ls12(dic, stored, 4)).dest)
    End Sub

    <Fact>
    Sub Ls12PBMakesABitmapFromThePalettedEntry()
        ' 3 x 2 pixels, top row first, over a 256-colour palette of RGB triples.
        Dim ms As New MemoryStream()
        Dim bw As New BinaryWriter(ms)
        bw.Write(CUShort(0)) : bw.Write(CUShort(256)) : bw.Write(3) : bw.Write(2)
        For c As Integer = 0 To 255
            bw.Write(New Byte() {CByte(c), CByte(c \ 2), CByte(255 - c)})
        Next
        bw.Write(New Byte() {0, 1, 2, 10, 20, 30})
        Dim b() As Byte = ms.ToArray()
        Dim dic(255) As Byte
        Dim bmp As Bitmap = New cLs12PB(0, Ls12(dic, b, b.Length)).bmp
        Assert.Equal(New Size(3, 2), bmp.Size)
        For Each px In {Tuple.Create(0, 0, 0), Tuple.Create(2, 0, 2), Tuple.Create(0, 1, 10), Tuple.Create(2, 1, 30)}
            Dim c As Integer = px.Item3
            Assert.Equal(Color.FromArgb(c, c \ 2, 255 - c).ToArgb(), bmp.GetPixel(px.Item1, px.Item2).ToArgb())
        Next
    End Sub

    <Fact>
    Sub IlnkReadsPictureNBetweenOffsetsNAndNPlusOne()
        Dim pics As New List(Of Byte())
        For w As Integer = 5 To 7
            Using bmp As New Bitmap(w, 4), s As New MemoryStream()
                bmp.Save(s, Imaging.ImageFormat.Bmp)
                pics.Add(s.ToArray())
            End Using
        Next
        Dim ms As New MemoryStream()
        Dim bw As New BinaryWriter(ms)
        bw.Write(New Byte(7) {})
        Dim pos As Integer = 24
        For Each pic In pics
            bw.Write(pos)
            pos += pic.Length
        Next
        bw.Write(pos)
        For Each pic In pics
            bw.Write(pic)
        Next
        Dim ilnk As New cILNK(1, New BinaryReader(New MemoryStream(ms.ToArray())))
        Assert.Equal(pics(1), ilnk.dest)
        Assert.Equal(6, ilnk.bmp.Width)
    End Sub
End Class
