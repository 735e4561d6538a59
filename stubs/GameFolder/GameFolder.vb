' Stand-in for the game's install folder. The game is a host program that is not rebuilt here;
' this program writes a folder that DK4PK Configurator accepts: an empty DK4PK.exe, the two
' scenario files World0.dll and World1.dll with records at the offsets the record classes read,
' and the picture files RouteMap.dk4, bustup.dk4 and item56.dk4 in the layouts that cILNK and
' cLs12 read. All values are made up; usage: mono GameFolder.exe FOLDER
Public Module GameFolder

    Sub Main(ByVal args() As String)
        Make(args(0))
    End Sub

    Public Sub Make(ByVal folder As String)
        Directory.CreateDirectory(folder)
        File.WriteAllBytes(Path.Combine(folder, "DK4PK.exe"), New Byte() {})
        For w As Integer = 0 To 1
            File.WriteAllBytes(Path.Combine(folder, "World" & w & ".dll"), World(w))
        Next
        File.WriteAllBytes(Path.Combine(folder, "RouteMap.dk4"), RouteMap())
        File.WriteAllBytes(Path.Combine(folder, "bustup.dk4"), Ls12(Pictures(211, AddressOf Portrait)))
        File.WriteAllBytes(Path.Combine(folder, "item56.dk4"), Ls12(Pictures(208, AddressOf ItemPicture)))
    End Sub

    ''' <summary>
    ''' One scenario file. w shifts the values so that World0 and World1 differ.
    ''' </summary>
    Function World(ByVal w As Integer) As Byte()
        Dim b(46079) As Byte
        Dim ms As New MemoryStream(b)
        Dim bw As New BinaryWriter(ms)
        ' Sailors: 235 records of 40 bytes from 21176.
        For i As Integer = 0 To 234
            ms.Position = 21176 + i * 40 + 12
            bw.Write((i * 37 + w * 11) Mod 3000)         ' 航海经验
            bw.Write((i * 53 + w * 7) Mod 2000)          ' 担当经验
            For k As Integer = 0 To 5                    ' 体力 .. 运气
                bw.Write(CByte(20 + (i * 7 + k * 13 + w * 5) Mod 81))
            Next
            ms.Position = 21176 + i * 40 + 30
            bw.Write(CByte(If(i < 97, i Mod 25, 26)))    ' 势力
            bw.Write(CByte(i Mod 211))                   ' 头像
            bw.Write(CByte(i Mod 7))                     ' 偏移
        Next
        ' Fleets: 69 records of 24 bytes from 14528.
        For f As Integer = 0 To 68
            ms.Position = 14528 + f * 24
            bw.Write(CByte(7 + f))                       ' 提督
            For k As Integer = 0 To 4                    ' ships, stored plus 100
                bw.Write(CByte(100 + (f * 3 + k + w) Mod 107))
            Next
            ms.Position = 14528 + f * 24 + 8
            Dim atsea As Boolean = f Mod 3 = 0
            bw.Write(If(atsea, 10000 + f * 300, 0))      ' 经度
            bw.Write(If(atsea, 5000 + f * 100 + w * 50, 0)) ' 纬度
            bw.Write(CByte(f Mod 97))                    ' 根据地
            ms.Position = 14528 + f * 24 + 22
            bw.Write(CByte(If(f Mod 5 = 4, 1, 0)))       ' 登场, stored inverted
        Next
        ' Items: 208 records of 24 bytes from 16184.
        For i As Integer = 0 To 207
            ms.Position = 16184 + i * 24 + 4
            bw.Write(i * 1000 + w * 10)                  ' 价格
            Dim atsea As Boolean = i Mod 4 = 0
            bw.Write(If(atsea, 12000 + i * 100, -1))     ' 经度
            bw.Write(If(atsea, 6000 + i * 30, -1))       ' 纬度
            bw.Write(CByte(i Mod 13))                    ' 种类
            bw.Write(CByte(i Mod 9))                     ' 海域
            bw.Write(CByte(i Mod 25))                    ' 相关职务
            bw.Write(CByte((i * 3 + w) Mod 100))         ' 效果值
            bw.Write(CByte(i Mod 99))                    ' 卖场
            bw.Write(CByte(i Mod 4))                     ' 情报入手 and 登场 flags
        Next
        ' Ports: 97 records of 132 bytes from 30576.
        For m As Integer = 0 To 96
            Dim r As Integer = 30576 + m * 132
            Dim x As Integer = 2000 + m * 380, y As Integer = 3000 + (m Mod 40) * 350
            ms.Position = r + &H14
            bw.Write(x) : bw.Write(y)                    ' 经度1, 纬度1
            bw.Write(x + (m Mod 3) * 16)                 ' 经度2
            bw.Write(y + ((m \ 3) Mod 3) * 16)           ' 纬度2
            bw.Write(CByte(m Mod 2))                     ' 类型
            bw.Write(CByte(m Mod 21))                    ' 文化圈
            bw.Write(CByte(m Mod 27))                    ' 遗迹名
            For k As Integer = 0 To 4                    ' products
                ms.Position = r + &H28 + k * 6
                bw.Write(CByte((m + k * 20 + w) Mod 107))
                ms.Position += 1
                bw.Write(CUShort(m * 10 + k))
                bw.Write(CByte(k * 10 + w))
                ms.Position = r + &H60 + k * 6           ' 出产 (inverted), price, stock
                bw.Write(CByte((m + k) Mod 2))
                ms.Position += 1
                bw.Write(CUShort(1000 + m * 20 + k))
                bw.Write(CByte(m))
            Next
            ms.Position = r + &H46
            bw.Write(CByte(m Mod 2))                     ' 开放
            ms.Position = r + &H48
            bw.Write(CByte((m * 53) Mod 256))            ' building flags
            bw.Write(CByte(m Mod 16))                    ' 旅馆 and ruin flags
            ms.Position = r + &H4C
            bw.Write(CByte(m Mod 25)) : bw.Write(CByte(40 + w))
            bw.Write(CByte(If(m Mod 2 = 0, (m + 1) Mod 25, &H1A))) : bw.Write(CByte(30))
            bw.Write(CByte(&H1A)) : bw.Write(CByte(0))
            bw.Write(CUShort(m * 100)) : bw.Write(CUShort(m * 50)) ' 发展度, 武装度
        Next
        ' Factions: 25 records of 80 bytes from 43384.
        For s As Integer = 0 To 24
            Dim r As Integer = 43384 + s * 80
            ms.Position = r + 4
            bw.Write(CByte(s))                           ' 总司令
            ms.Position = r + 6
            bw.Write(CByte(s))                           ' 根据地
            ms.Position = r + 8
            bw.Write(s * 10000 + w * 5)                  ' 金币
            For k As Integer = 0 To 6
                bw.Write(CUShort((s * 100 + k * 10 + w) Mod 10000))
            Next
            bw.Write(CByte(If(s Mod 5 = 1, s - 1, 26)))  ' 头领势力
            For k As Integer = 0 To 24                   ' relations, then friendship
                ms.Position = r + 27 + k
                bw.Write(CByte(If(k = s, 4, (s + k) Mod 3)))
                ms.Position = r + 52 + k
                bw.Write(CByte(If(k = s, 0, (s + k) * 2)))
            Next
        Next
        Return b
    End Function

    ''' <summary>
    ''' Eight sea-area charts of 608x400 behind an Int32 offset table that starts at byte 8.
    ''' </summary>
    Function RouteMap() As Byte()
        Dim pics As New List(Of Byte())
        For a As Integer = 0 To 7
            Using bmp As New Bitmap(608, 400), g As Graphics = Graphics.FromImage(bmp)
                g.Clear(Color.FromArgb(160, 200, 230 - a * 10))
                g.DrawString("RouteMap " & a, SystemFonts.DefaultFont, Brushes.Black, 250, 190)
                pics.Add(Save(bmp))
            End Using
        Next
        Dim ms As New MemoryStream()
        Dim bw As New BinaryWriter(ms)
        bw.Write(New Byte(7) {})
        Dim pos As Integer = 8 + 4 * (pics.Count + 1)
        bw.Write(pos)
        For Each p As Byte() In pics
            pos += p.Length
            bw.Write(pos)
        Next
        For Each p As Byte() In pics
            bw.Write(p)
        Next
        Return ms.ToArray()
    End Function

    Function Pictures(ByVal count As Integer, ByVal make As Func(Of Integer, Byte())) As List(Of Byte())
        Dim l As New List(Of Byte())
        For i As Integer = 0 To count - 1
            l.Add(make(i))
        Next
        Return l
    End Function

    Function Portrait(ByVal i As Integer) As Byte()
        Using bmp As New Bitmap(136, 112), g As Graphics = Graphics.FromImage(bmp)
            g.Clear(Color.FromArgb((i * 40) Mod 256, (i * 90) Mod 256, (i * 150) Mod 256))
            g.DrawString(CStr(i), SystemFonts.DefaultFont, Brushes.White, 60, 40)
            Return Save(bmp)
        End Using
    End Function

    ''' <summary>
    ''' A 56x56 item picture in the paletted layout cLs12PB reads: UInt16 colour count at 2, Int32
    ''' width at 4 and height at 8, RGB triples from 12, then one byte a pixel, top row first.
    ''' </summary>
    Function ItemPicture(ByVal i As Integer) As Byte()
        Dim ms As New MemoryStream()
        Dim bw As New BinaryWriter(ms)
        bw.Write(CUShort(0)) : bw.Write(CUShort(256)) : bw.Write(56) : bw.Write(56)
        For c As Integer = 0 To 255
            bw.Write(New Byte() {CByte(c), CByte((c + i) Mod 256), CByte(255 - c)})
        Next
        For y As Integer = 0 To 55
            For x As Integer = 0 To 55
                bw.Write(CByte((x * 4 + y + i) Mod 256))
            Next
        Next
        Return ms.ToArray()
    End Function

    Function Save(ByVal bmp As Bitmap) As Byte()
        Dim ms As New MemoryStream()
        bmp.Save(ms, Imaging.ImageFormat.Bmp)
        Return ms.ToArray()
    End Function

    ''' <summary>
    ''' An LS12 archive: a 256-byte dictionary at 16, then a 12-byte entry table at 272 whose fields
    ''' are 24-bit big-endian. Entries are stored whole, which the format marks with equal lengths.
    ''' </summary>
    Function Ls12(ByVal entries As List(Of Byte())) As Byte()
        Dim ms As New MemoryStream()
        Dim bw As New BinaryWriter(ms)
        bw.Write(New Byte(15) {})
        For c As Integer = 0 To 255
            bw.Write(CByte(c))
        Next
        Dim pos As Integer = 272 + 12 * entries.Count
        For Each e As Byte() In entries
            For Each n As Integer In New Integer() {e.Length, e.Length, pos}
                bw.Write(New Byte() {0, CByte(n >> 16), CByte((n >> 8) And 255), CByte(n And 255)})
            Next
            pos += e.Length
        Next
        For Each e As Byte() In entries
            bw.Write(e)
        Next
        Return ms.ToArray()
    End Function
End Module
