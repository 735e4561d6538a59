''' <summary>
''' Models one 132-byte record of a fixed-size table in a binary file, selected by the index id, and
''' exposes its fields as typed properties. A record is either read from a BinaryReader at offset
''' 30576 + id * 132 or copied from a byte array, and Output writes it back to the same offset.
''' Every property reads or writes the shared buffer v directly, so edits stay in memory until
''' Output is called. Properties ending in "s" turn a raw value into display text through lookup
''' tables or formatting functions such as sBoolean, Kouekihin and Seiryoku. Derived properties such
''' as 出港方位, 市政厅, 遗迹类型, 势力 and 余额 combine several raw fields.
''' </summary>
Class cMachi

    ''' <summary>
    ''' Record index; it sets the file offset used by the reader constructor and by Output, and it
    ''' indexes the sMachi name table.
    ''' </summary>
    Public id As Integer
    Public br As IO.BinaryReader
    ''' <summary>
    ''' Working copy of the whole record, 132 bytes (indices 0 to 131). All property offsets below
    ''' are positions inside this buffer, not inside the file.
    ''' </summary>
    Public v(131) As Byte

    Sub New(ByVal a As Integer, ByVal r As IO.BinaryReader)
        id = a
        br = r
        ' Each record is 132 bytes long and the table starts at byte 30576. For example, id 2
        ' starts at 30576 + 264 = 30840.
        br.BaseStream.Position = 30576 + (id * 132)
        ' ReadBytes returns a new array that replaces the preallocated buffer. Near the end of the
        ' stream it can return fewer than 132 bytes, and reads at high offsets would then go out
        ' of range.
        v = br.ReadBytes(132)
    End Sub

    Sub New(ByVal a As Integer, ByVal b As Byte())
        id = a
        ' Copies into the existing 132-byte buffer, so b can be at most 132 bytes long. If b is
        ' shorter, the trailing bytes stay zero. This constructor leaves br unset.
        b.CopyTo(v, 0)
    End Sub

    Public Sub Output(ByVal w As IO.BinaryWriter)
        ' Uses the same offset formula as the reader constructor, so a record read and then
        ' written returns to its own slot in the file.
        w.BaseStream.Position = 30576 + (id * 132)
        w.Write(v)
    End Sub

#Region "基础属性"

    ReadOnly Property 名称s() As String
        Get
            ' The name comes from an external table indexed by id, not from the record bytes.
            Return sMachi(id)
        End Get
    End Property
#End Region

#Region "座標1"
    '出港時
    '19 0x0013 信号 0xFF
    '2字節 0xFFFF
    '20 0x0014 区域 0x11=巴鲁第
    'メディナ 0x1A=ナヴァル岛，ナヴァラ 0x28=阿德里夫
    'トレビゾ 0x32=罗赛琉斯，ポルティアス 0x3C=伊卡鲁斯
    '21 0x0015 無意味 0x00
    '22 0x0016 経度 下6桁 0x006A42=106, 346
    '1度=7, 200, 000 //22500だけ1度っぽい
    '23 0x0017 経度 上2桁 0x07C1=1985
    '24 0x0018 緯度 下3桁 0x23C090=2341520
    '25 0x0019 経度 上1桁0x06=6
    'メディナ(0,0) (282600, 1956000) 何度????
    'トレビゾ(1985, 6000000) (6000106, 6123136) 何度????

    Property 经度1() As Integer
        Get
            ' First coordinate pair. Longitude is a 4-byte Int32 at 0x14–0x17.
            Return BitConverter.ToInt32(v, &H14)
        End Get
        Set(ByVal value As Integer)
            ' GetBytes and ToInt32 use the same byte order, so a value written here reads back
            ' unchanged. The four bytes are copied one at a time into the buffer.
            Dim vv() As Byte = BitConverter.GetBytes(value)
            For i As Integer = 0 To 3
                v(i + &H14) = vv(i)
            Next
        End Set
    End Property
    ReadOnly Property 经度1s() As String
        Get
            Return Keido(经度1)
        End Get
    End Property

    Property 纬度1() As Integer
        Get
            ' Latitude of the first pair is a 4-byte Int32 at 0x18–0x1B, right after the
            ' longitude.
            Return BitConverter.ToInt32(v, &H18)
        End Get
        Set(ByVal value As Integer)
            Dim vv() As Byte = BitConverter.GetBytes(value)
            For i As Integer = 0 To 3
                v(i + &H18) = vv(i)
            Next
        End Set
    End Property
    ReadOnly Property 纬度1s() As String
        Get
            Return Ido(纬度1)
        End Get
    End Property
    ReadOnly Property 坐标1() As String
        Get
            ' Latitude text comes first, then longitude text, with no separator between them.
            Return 纬度1s & 经度1s
        End Get
    End Property
#End Region

#Region "座標2"
    '25 0x0019 緯度 上2桁 下1桁 0x24=36
    '26 0x0020 緯度 中3桁 0x000D=13
    '27 0x0021 緯度 上3桁 0x4FFC=20444
    '28 0x0022 経度 下4桁 0xA1C0=41408
    '29 0x0023 経度 上4桁 0x0017=23
    'メディナ(19200000, 3591132) 何度????
    'トレビゾ(145297408, 22891237) 何度????

    Property 经度2() As Integer
        Get
            ' Second coordinate pair. Longitude is at 0x1C and latitude at 0x20, each a 4-byte
            ' Int32 written the same way as the first pair.
            Return BitConverter.ToInt32(v, &H1C)
        End Get
        Set(ByVal value As Integer)
            Dim vv() As Byte = BitConverter.GetBytes(value)
            For i As Integer = 0 To 3
                v(i + &H1C) = vv(i)
            Next
        End Set
    End Property
    ReadOnly Property 经度2s() As String
        Get
            Return Keido(经度2)
        End Get
    End Property

    Property 纬度2() As Integer
        Get
            Return BitConverter.ToInt32(v, &H20)
        End Get
        Set(ByVal value As Integer)
            Dim vv() As Byte = BitConverter.GetBytes(value)
            For i As Integer = 0 To 3
                v(i + &H20) = vv(i)
            Next
        End Set
    End Property
    ReadOnly Property 纬度2s() As String
        Get
            Return Ido(纬度2)
        End Get
    End Property
    ReadOnly Property 坐标2() As String
        Get
            ' Same ordering as 坐标1: latitude text, then longitude text.
            Return 纬度2s & 经度2s
        End Get
    End Property
#End Region

#Region "座標偏移"
    Property 经度偏移() As Integer
        Get
            ' The offset is always second minus first. Its setter moves only the second coordinate
            ' and leaves the first unchanged. For example, with 经度1 = 100, setting 经度偏移 to 16
            ' stores 116 in 经度2.
            Return 经度2 - 经度1
        End Get
        Set(ByVal value As Integer)
            经度2 = 经度1 + value
        End Set
    End Property

    Property 纬度偏移() As Integer
        Get
            ' Same rule as 经度偏移, applied to latitude: only 纬度2 is rewritten, to 纬度1 + value.
            Return 纬度2 - 纬度1
        End Get
        Set(ByVal value As Integer)
            纬度2 = 纬度1 + value
        End Set
    End Property

    ReadOnly Property 出港方位() As Integer
        Get
            ' Maps the two offsets to a direction code from 0 to 7, with bands that depend on 类型.
            ' If a type other than 0 or 1 is given, or an offset falls between bands (for example
            ' 12, or 20 when the type is 0), no case matches and the getter returns Integer's
            ' default, 0.
            Select Case 类型
                ' For type 0, the bands are ≤8, exactly 16, and ≥24. For example, 纬度偏移 16 with
                ' 经度偏移 30 returns 3, and 纬度偏移 30 with 经度偏移 16 returns 5.
                Case 0 '商港
                    Select Case 纬度偏移
                        Case Is <= 8
                            Select Case 经度偏移
                                Case Is <= 8
                                    Return 0
                                ' Only the exact value 16 matches here. Values 9–15 and 17–23 fall
                                ' through.
                                Case 16
                                    Return 1
                                Case Is >= 24
                                    Return 2
                            End Select
                        Case 16
                            Select Case 经度偏移
                                Case Is >= 24
                                    Return 3
                                Case Is <= 8
                                    Return 7
                            End Select
                        Case Is >= 24
                            Select Case 经度偏移
                                Case Is >= 24
                                    Return 4
                                Case 16
                                    Return 5
                                Case Is <= 8
                                    Return 6
                            End Select
                    End Select
                ' Type 1 uses wider bands: ≤8, 16 to 32, and ≥40. In the middle latitude row, 经度偏移
                ' only needs to be ≥24 to return 3, so 24–32 counts as east here, unlike the other
                ' rows.
                Case 1  '核心城市(市政厅所在)
                    Select Case 纬度偏移
                        Case Is <= 8
                            Select Case 经度偏移
                                Case Is <= 8
                                    Return 0
                                Case 16 To 32
                                    Return 1
                                Case Is >= 40
                                    Return 2
                            End Select
                        Case 16 To 32
                            Select Case 经度偏移
                                Case Is >= 24
                                    Return 3
                                Case Is <= 8
                                    Return 7
                            End Select
                        Case Is >= 40
                            Select Case 经度偏移
                                Case Is >= 40
                                    Return 4
                                Case 16 To 32
                                    Return 5
                                Case Is <= 8
                                    Return 6
                            End Select
                    End Select
            End Select
            '发现未知港口Moc
        End Get
    End Property
    ReadOnly Property 出港方位s() As String
        Get
            ' Uses the direction code as an index into sArrow, so the table must hold an entry for
            ' every code from 0 to 7.
            Return sArrow(出港方位)
        End Get
    End Property

#End Region

    Property 类型() As Integer
        Get
            ' Single byte at 0x24. Besides its text through sMachishurui, it selects the band set
            ' used in 出港方位.
            Return v(&H24)
        End Get
        Set(ByVal value As Integer)
            ' The Integer is stored in one byte, so only values 0–255 can be stored.
            v(&H24) = value
        End Set
    End Property
    ReadOnly Property 类型s() As String
        Get
            Return sMachishurui(类型)
        End Get
    End Property

    Property 文化圈() As Integer
        Get
            ' Single byte at 0x25, displayed through sBunkaken.
            Return v(&H25)
        End Get
        Set(ByVal value As Integer)
            v(&H25) = value
        End Set
    End Property
    ReadOnly Property 文化圈s() As String
        Get
            Return sBunkaken(文化圈)
        End Get
    End Property


#Region "遗迹"
    Property 遗迹名() As Integer
        Get
            ' Single byte at 0x26. Besides naming the ruin through Iseki, it blanks 遗迹开放s when it
            ' equals 26.
            Return v(&H26)
        End Get
        Set(ByVal value As Integer)
            v(&H26) = value
        End Set
    End Property
    ReadOnly Property 遗迹名s() As String
        Get
            Return Iseki(遗迹名)
        End Get
    End Property
#End Region

#Region "特产1"
    '38 0x0038 上市する交易品1 Dominica 0xC2
    '39 0x0039 無意味 0x00
    '40 0x003A 上市難易度1 0464=1124

    Property 特产1() As Integer
        Get
            ' The five trade-good slots each use 6 bytes starting at 0x28: the good at +0, the
            ' 2-byte 上市难度 at +2, and 丰度 at +4. Slot k therefore starts at 0x28 + 6k, which gives
            ' 0x28, 0x2E, 0x34, 0x3A and 0x40.
            Return v(&H28)
        End Get
        Set(ByVal value As Integer)
            v(&H28) = value
        End Set
    End Property
    ReadOnly Property 特产1s() As String
        Get
            Return Kouekihin(特产1)
        End Get
    End Property

    Property 上市难度1() As UInt16
        Get
            ' A 2-byte unsigned value at 0x2A–0x2B. It is read and written with BitConverter in
            ' the same byte order.
            Return BitConverter.ToUInt16(v, &H2A)
        End Get
        Set(ByVal value As UInt16)
            ' GetBytes on a UInt16 gives exactly two bytes, which are copied into 0x2A and 0x2B.
            Dim vv() As Byte = BitConverter.GetBytes(value)
            For i As Integer = 0 To 1
                v(i + &H2A) = vv(i)
            Next
        End Set
    End Property
#End Region

#Region "丰度1"
    '42 0x002A 无意味 0x13E8=5000
    Property 丰度1() As Integer
        Get
            ' Only one byte is read. The byte at 0x2D is not part of this value.
            Return v(&H2C)
        End Get
        Set(ByVal value As Integer)
            v(&H2C) = value
        End Set
    End Property
#End Region

#Region "特产2"
    '43 0x002B 上市する交易品2 Leobre 0x69
    '44 0x002C 無意味 0x00
    '45 0x002D 上市難易度2 0601=1537

    Property 特产2() As Integer
        Get
            ' Slot 2 = 0x28 + 6: good at 0x2E, difficulty at 0x30, 丰度 at 0x32.
            Return v(&H2E)
        End Get
        Set(ByVal value As Integer)
            v(&H2E) = value
        End Set
    End Property
    ReadOnly Property 特产2s() As String
        Get
            Return Kouekihin(特产2)
        End Get
    End Property

    Property 上市难度2() As UInt16
        Get
            Return BitConverter.ToUInt16(v, &H30)
        End Get
        Set(ByVal value As UInt16)
            Dim vv() As Byte = BitConverter.GetBytes(value)
            For i As Integer = 0 To 1
                v(i + &H30) = vv(i)
            Next
        End Set
    End Property
#End Region

#Region "丰度2"
    '47 0x002F 无意味 0x1388=5000
    Property 丰度2() As Integer
        Get
            Return v(&H32)
        End Get
        Set(ByVal value As Integer)
            v(&H32) = value
        End Set
    End Property
#End Region

    '内容はテーブルの80ページ

#Region "特产3"
    '48 0x0030 上市する交易品3 Hanover 0xB3
    '49 0x0031 無意味 0x00
    '50 0x0032 上市難易度3 04DD=1245

    Property 特产3() As Integer
        Get
            ' Slot 3: good at 0x34, difficulty at 0x36, 丰度 at 0x38.
            Return v(&H34)
        End Get
        Set(ByVal value As Integer)
            v(&H34) = value
        End Set
    End Property
    ReadOnly Property 特产3s() As String
        Get
            Return Kouekihin(特产3)
        End Get
    End Property

    Property 上市难度3() As UInt16
        Get
            Return BitConverter.ToUInt16(v, &H36)
        End Get
        Set(ByVal value As UInt16)
            Dim vv() As Byte = BitConverter.GetBytes(value)
            For i As Integer = 0 To 1
                v(i + &H36) = vv(i)
            Next
        End Set
    End Property
#End Region

#Region "丰度3"
    '52 0x0034 无意味 0x1388=5000
    Property 丰度3() As Integer
        Get
            Return v(&H38)
        End Get
        Set(ByVal value As Integer)
            v(&H38) = value
        End Set
    End Property
#End Region

#Region "特产4"
    '53 0x0035 上市する交易品4 Milan 0xAE
    '54 0x0036 無意味 0x00
    '55 0x0037 上市難易度4 04D8=1240

    Property 特产4() As Integer
        Get
            ' Slot 4: good at 0x3A, difficulty at 0x3C, 丰度 at 0x3E.
            Return v(&H3A)
        End Get
        Set(ByVal value As Integer)
            v(&H3A) = value
        End Set
    End Property
    ReadOnly Property 特产4s() As String
        Get
            Return Kouekihin(特产4)
        End Get
    End Property

    Property 上市难度4() As UInt16
        Get
            Return BitConverter.ToUInt16(v, &H3C)
        End Get
        Set(ByVal value As UInt16)
            Dim vv() As Byte = BitConverter.GetBytes(value)
            For i As Integer = 0 To 1
                v(i + &H3C) = vv(i)
            Next
        End Set
    End Property
#End Region

#Region "丰度4"
    '57 0x0039 无意味 0x1388=5000
    Property 丰度4() As Integer
        Get
            Return v(&H3E)
        End Get
        Set(ByVal value As Integer)
            v(&H3E) = value
        End Set
    End Property
#End Region

#Region "特产5"
    '58 0x003A 上市する交易品5 Venice 0xB7
    '59 0x003B 無意味 0x00
    '60 0x003C 上市難易度5 04B0=1200

    Property 特产5() As Integer
        Get
            ' Slot 5, the last one: good at 0x40, difficulty at 0x42, 丰度 at 0x44.
            Return v(&H40)
        End Get
        Set(ByVal value As Integer)
            v(&H40) = value
        End Set
    End Property
    ReadOnly Property 特产5s() As String
        Get
            Return Kouekihin(特产5)
        End Get
    End Property

    Property 上市难度5() As UInt16
        Get
            Return BitConverter.ToUInt16(v, &H42)
        End Get
        Set(ByVal value As UInt16)
            Dim vv() As Byte = BitConverter.GetBytes(value)
            For i As Integer = 0 To 1
                v(i + &H42) = vv(i)
            Next
        End Set
    End Property
#End Region

#Region "丰度5"
    '62 0x003E 无意味 0x0064=100
    Property 丰度5() As Integer
        Get
            Return v(&H44)
        End Get
        Set(ByVal value As Integer)
            v(&H44) = value
        End Set
    End Property
#End Region

#Region "场所开放"
    '63 0x003F 場所開放フラグ 0x01=開放
    Property 开放() As Integer
        Get
            ' Whole byte at 0x46, passed to sBoolean as is. It is not limited to 0 or 1.
            Return v(&H46)
        End Get
        Set(ByVal value As Integer)
            v(&H46) = value
        End Set
    End Property
    ReadOnly Property 开放s() As String
        Get
            Return sBoolean(开放)
        End Get
    End Property
#End Region

#Region "广场"
    '64 0x0040 広場 0xFF
    Property 广场() As Integer
        Get
            ' The byte at 0x48 holds several facility flags. The second argument, 0 to 7, picks
            ' the flag: 广场 0, 交易所 1, 造船厂 2, 码头 3, 酒馆 4, 同业公会 5, 王宫 6, 总督府 7.
            Return BAnd(v(&H48), 0)
        End Get
        Set(ByVal value As Integer)
            ' The current byte is passed in and the result is written back, so each setter derives
            ' the new byte from the old one instead of overwriting 0x48 with the value alone.
            v(&H48) = BOr(v(&H48), 0, value)
        End Set
    End Property
    ReadOnly Property 广场s() As String
        Get
            Return sBoolean(广场)
        End Get
    End Property
#End Region

#Region "交易所"
    '65 0x0041 交易所 0x02
    Property 交易所() As Integer
        Get
            Return BAnd(v(&H48), 1)
        End Get
        Set(ByVal value As Integer)
            v(&H48) = BOr(v(&H48), 1, value)
        End Set
    End Property
    ReadOnly Property 交易所s() As String
        Get
            Return sBoolean(交易所)
        End Get
    End Property
#End Region

#Region "造船厂"
    '66 0x0042 造船所 0x04
    Property 造船厂() As Integer
        Get
            Return BAnd(v(&H48), 2)
        End Get
        Set(ByVal value As Integer)
            v(&H48) = BOr(v(&H48), 2, value)
        End Set
    End Property
    ReadOnly Property 造船厂s() As String
        Get
            Return sBoolean(造船厂)
        End Get
    End Property
#End Region

#Region "码头"
    '67 0x0043 码头 0x08
    Property 码头() As Integer
        Get
            Return BAnd(v(&H48), 3)
        End Get
        Set(ByVal value As Integer)
            v(&H48) = BOr(v(&H48), 3, value)
        End Set
    End Property
    ReadOnly Property 码头s() As String
        Get
            Return sBoolean(码头)
        End Get
    End Property
#End Region

#Region "酒馆"
    '68 0x0044 酒馆 Gaststube 0x10
    Property 酒馆() As Integer
        Get
            Return BAnd(v(&H48), 4)
        End Get
        Set(ByVal value As Integer)
            v(&H48) = BOr(v(&H48), 4, value)
        End Set
    End Property
    ReadOnly Property 酒馆s() As String
        Get
            Return sBoolean(酒馆)
        End Get
    End Property
#End Region

#Region "同业公会"
    '69 0x0045 冒险者公立所 0x20
    Property 同业公会() As Integer
        Get
            Return BAnd(v(&H48), 5)
        End Get
        Set(ByVal value As Integer)
            v(&H48) = BOr(v(&H48), 5, value)
        End Set
    End Property
    ReadOnly Property 同业公会s() As String
        Get
            Return sBoolean(同业公会)
        End Get
    End Property
#End Region

#Region "王宫"
    '70 0x0046 王宫/总督府 Palast/Statthalterpalast 0x40/0x80
    Property 王宫() As Integer
        Get
            ' Flag 6 of byte 0x48. 市政厅 reads it together with flag 7 as one three-state value.
            Return BAnd(v(&H48), 6)
        End Get
        Set(ByVal value As Integer)
            v(&H48) = BOr(v(&H48), 6, value)
        End Set
    End Property
    ReadOnly Property 王宫s() As String
        Get
            Return sBoolean(王宫)
        End Get
    End Property
#End Region

#Region "总督府"
    '70 0x0046 王宫/总督府 Palast/Statthalterpalast 0x40/0x80
    Property 总督府() As Integer
        Get
            ' Flag 7 of byte 0x48. 市政厅 checks it before 王宫.
            Return BAnd(v(&H48), 7)
        End Get
        Set(ByVal value As Integer)
            v(&H48) = BOr(v(&H48), 7, value)
        End Set
    End Property
    ReadOnly Property 总督府s() As String
        Get
            Return sBoolean(总督府)
        End Get
    End Property
#End Region

#Region "市政厅"
    Property 市政厅 As Integer
        Get
            ' 总督府 wins if both flags are set, so a byte with both flags set reads as 2. The setter
            ' writes both flags: value 2 clears 王宫 and sets 总督府, and any value other than 1 or 2
            ' clears both, which reads back as 0.
            Return If(总督府 = 1, 2, If(王宫 = 1, 1, 0))
        End Get
        Set(ByVal value As Integer)
            王宫 = If(value = 1, 1, 0)
            总督府 = If(value = 2, 1, 0)
        End Set
    End Property
    ReadOnly Property 市政厅s() As String
        Get
            ' The returned element is converted with CStr, so sShiyakusho may hold values that are
            ' not strings.
            Return CStr(sShiyakusho(市政厅))
        End Get
    End Property
#End Region

#Region "旅馆"
    '71 0x0047 旅馆 museifa? 0x01
    Property 旅馆() As Integer
        Get
            ' The byte at 0x49 is a second flag byte, using the same BAnd/BOr scheme. 旅馆 is flag
            ' 0.
            Return BAnd(v(&H49), 0)
        End Get
        Set(ByVal value As Integer)
            v(&H49) = BOr(v(&H49), 0, value)
        End Set
    End Property
    ReadOnly Property 旅馆s() As String
        Get
            Return sBoolean(旅馆)
        End Get
    End Property
#End Region

#Region "遗迹"
    '72 0x0048 未確定 0x02(温泉等 教会離れるとけっこう0x00になってる)
    'ミラノ 0x82 ミラノ0x80 ジューコフ0x82 アトレコイ0x84 リスボン0xA2
    '神殿/教会 0x04，城門(?)/港都 0x08，
    '各勢力の港都バーレスク 0x06

    Property 遗迹() As Integer
        Get
            ' Flags 1, 2 and 3 of byte 0x49 are 遗迹, 教堂 and 城门. 遗迹类型 reads them as one value.
            Return BAnd(v(&H49), 1)
        End Get
        Set(ByVal value As Integer)
            v(&H49) = BOr(v(&H49), 1, value)
        End Set
    End Property
    ReadOnly Property 遗迹s() As String
        Get
            Return sBoolean(遗迹)
        End Get
    End Property
    Property 教堂() As Integer
        Get
            Return BAnd(v(&H49), 2)
        End Get
        Set(ByVal value As Integer)
            v(&H49) = BOr(v(&H49), 2, value)
        End Set
    End Property
    ReadOnly Property 教堂s() As String
        Get
            Return sBoolean(教堂)
        End Get
    End Property

    Property 城门() As Integer
        Get
            Return BAnd(v(&H49), 3)
        End Get
        Set(ByVal value As Integer)
            v(&H49) = BOr(v(&H49), 3, value)
        End Set
    End Property
    ReadOnly Property 城门s() As String
        Get
            Return sBoolean(城门)
        End Get
    End Property

    Property 遗迹类型 As Integer
        Get
            ' Checked in the order 城门, then 教堂, then 遗迹, so if several flags are set the highest
            ' wins. The setter writes all three: for example, value 2 sets only 教堂, and any value
            ' outside 1–3 clears all three, which reads back as 0.
            Return If(城门 = 1, 3, If(教堂 = 1, 2, If(遗迹 = 1, 1, 0)))
        End Get
        Set(ByVal value As Integer)
            遗迹 = If(value = 1, 1, 0)
            教堂 = If(value = 2, 1, 0)
            城门 = If(value = 3, 1, 0)
        End Set
    End Property
    ReadOnly Property 遗迹类型s() As String
        Get
            Return sIsekishurui(遗迹类型)
        End Get
    End Property

    ReadOnly Property 遗迹开放() As Integer
        Get
            ' Returns 1 when any of the three flags is set.
            Return If(遗迹类型 = 0, 0, 1)
        End Get
    End Property
    ReadOnly Property 遗迹开放s() As String
        Get
            ' When 遗迹名 is 26, an empty string is returned, whatever the flags say.
            Return If(遗迹名 = 26, "", sBoolean(遗迹开放))
        End Get
    End Property
#End Region

#Region "城市势力支配者"
    '80 0x0050 支配1 0x1A=未支配
    Property 势力1() As Integer
        Get
            ' Three owner slots, each a faction byte followed by a share byte: 0x4C/0x4D,
            ' 0x4E/0x4F and 0x50/0x51.
            Return v(&H4C)
        End Get
        Set(ByVal value As Integer)
            v(&H4C) = value
        End Set
    End Property
    ReadOnly Property 势力1s() As String
        Get
            Return Seiryoku(势力1)
        End Get
    End Property

    '81 0x0051 支配1占率
    Property 占有率1() As Integer
        Get
            Return v(&H4D)
        End Get
        Set(ByVal value As Integer)
            v(&H4D) = value
        End Set
    End Property
    ReadOnly Property 占有率1s() As String
        Get
            ' The share is shown only when the slot's faction is not &H1A. Otherwise the text is
            ' empty, even if the share byte is nonzero.
            Return If(势力1 = &H1A, "", 占有率1.ToString)
        End Get
    End Property


    '82 0x0052 支配2 0x1A=未支配
    Property 势力2() As Integer
        Get
            Return v(&H4E)
        End Get
        Set(ByVal value As Integer)
            v(&H4E) = value
        End Set
    End Property
    ReadOnly Property 势力2s() As String
        Get
            Return Seiryoku(势力2)
        End Get
    End Property

    '83 0x0053 支配2占率
    Property 占有率2() As Integer
        Get
            Return v(&H4F)
        End Get
        Set(ByVal value As Integer)
            v(&H4F) = value
        End Set
    End Property
    ReadOnly Property 占有率2s() As String
        Get
            ' Same rule for slot 2: no text when 势力2 is &H1A.
            Return If(势力2 = &H1A, "", 占有率2.ToString)
        End Get
    End Property

    '84 0x0054 支配3 0x1A=未支配
    Property 势力3() As Integer
        Get
            Return v(&H50)
        End Get
        Set(ByVal value As Integer)
            v(&H50) = value
        End Set
    End Property
    ReadOnly Property 势力3s() As String
        Get
            Return Seiryoku(势力3)
        End Get
    End Property

    '85 0x0055 支配3占率
    Property 占有率3() As Integer
        Get
            Return v(&H51)
        End Get
        Set(ByVal value As Integer)
            v(&H51) = value
        End Set
    End Property
    ReadOnly Property 占有率3s() As String
        Get
            ' Same rule for slot 3.
            Return If(势力3 = &H1A, "", 占有率3.ToString)
        End Get
    End Property

    ReadOnly Property 势力() As Integer
        Get
            ' Counts the slots whose faction byte is not &H1A, giving a result from 0 to 3.
            Return If(势力1 = &H1A, 0, 1) + If(势力2 = &H1A, 0, 1) + If(势力3 = &H1A, 0, 1)
        End Get
    End Property
    ReadOnly Property 余额() As Integer
        Get
            ' Subtracts only the shares of slots whose faction is not &H1A. For example, slot 1
            ' with share 60, slot 2 set to &H1A with share 30, and slot 3 with share 25 gives 100
            ' − 60 − 25 = 15. The result is not clamped and goes below zero if the counted shares
            ' add up to more than 100.
            Return 100 - If(势力1 = &H1A, 0, 占有率1) - If(势力2 = &H1A, 0, 占有率2) - If(势力3 = &H1A, 0, 占有率3)
        End Get
    End Property

#End Region

#Region "城市发展度&武装度"

    '86 0x0056 都市 発展度(小城_100以下)
    Property 发展度() As UInt16
        Get
            ' 2-byte unsigned value at 0x52–0x53.
            Return BitConverter.ToUInt16(v, &H52)
        End Get
        Set(ByVal value As UInt16)
            Dim vv() As Byte = BitConverter.GetBytes(value)
            For i As Integer = 0 To 1
                v(i + &H52) = vv(i)
            Next
        End Set
    End Property

    '88 0x0058 都市 武装度(低)
    Property 武装度() As UInt16
        Get
            ' 2-byte unsigned value at 0x54–0x55, right after 发展度.
            Return BitConverter.ToUInt16(v, &H54)
        End Get
        Set(ByVal value As UInt16)
            Dim vv() As Byte = BitConverter.GetBytes(value)
            For i As Integer = 0 To 1
                v(i + &H54) = vv(i)
            Next
        End Set
    End Property
#End Region

#Region "出产1"
    '104 0x0068 出産1 0x00/0x01 1=出産 0=なし

    Property 出产1() As Integer
        Get
            ' The byte is stored inverted: byte 0 reads as 1 and byte 1 reads as 0. Other byte
            ' values give numbers outside 0–1; for example, 2 reads as −1. The five production
            ' slots use 6 bytes each starting at 0x60: flag at +0, 2-byte price at +2, one-byte 库存
            ' at +4.
            Return 1 - v(&H60)
        End Get
        Set(ByVal value As Integer)
            ' Writes the inverse, so setting 1 stores byte 0. The value must give a result from 0
            ' to 255 to fit in the byte.
            v(&H60) = 1 - value
        End Set
    End Property
    ReadOnly Property 出产1s() As String
        Get
            Return sBoolean(出产1)
        End Get
    End Property
#End Region

#Region "出产1价格"
    '105 0x0069 出産1基本価格 0x4510 4068

    Property 基础价格1() As UInt16
        Get
            ' 2-byte unsigned price at 0x62, two bytes after the slot-1 flag.
            Return BitConverter.ToUInt16(v, &H62)
        End Get
        Set(ByVal value As UInt16)
            Dim vv() As Byte = BitConverter.GetBytes(value)
            For i As Integer = 0 To 1
                v(i + &H62) = vv(i)
            Next
        End Set
    End Property
#End Region

#Region "出产1库存(仅限西欧)"
    '107 0x006B 出産1値段(仅限西欧)
    Property 库存1() As Integer
        Get
            ' One byte at 0x64, the +4 position of slot 1.
            Return v(&H64)
        End Get
        Set(ByVal value As Integer)
            v(&H64) = value
        End Set
    End Property
#End Region

#Region "出产2"
    '108 0x006C 出産2 0x00/0x01
    Property 出产2() As Integer
        Get
            ' Slot 2 = 0x60 + 6: flag at 0x66, read inverted like 出产1.
            Return 1 - v(&H66)
        End Get
        Set(ByVal value As Integer)
            v(&H66) = 1 - value
        End Set
    End Property
    ReadOnly Property 出产2s() As String
        Get
            Return sBoolean(出产2)
        End Get
    End Property
#End Region

#Region "出产2价格"
    '109 0x006D 出産2基本価格
    Property 基础价格2() As UInt16
        Get
            ' Slot-2 price at 0x68–0x69.
            Return BitConverter.ToUInt16(v, &H68)
        End Get
        Set(ByVal value As UInt16)
            Dim vv() As Byte = BitConverter.GetBytes(value)
            For i As Integer = 0 To 1
                v(i + &H68) = vv(i)
            Next
        End Set
    End Property
#End Region

#Region "出产2库存(仅限西欧)"
    '111 0x006F 出産2値段(仅限西欧) 
    Property 库存2() As Integer
        Get
            ' Slot-2 stock byte at 0x6A.
            Return v(&H6A)
        End Get
        Set(ByVal value As Integer)
            v(&H6A) = value
        End Set
    End Property
#End Region

#Region "出产3"
    '112 0x0070 出産3
    Property 出产3() As Integer
        Get
            ' Slot 3: inverted flag at 0x6C, price at 0x6E, stock at 0x70.
            Return 1 - v(&H6C)
        End Get
        Set(ByVal value As Integer)
            v(&H6C) = 1 - value
        End Set
    End Property
    ReadOnly Property 出产3s() As String
        Get
            Return sBoolean(出产3)
        End Get
    End Property
#End Region

#Region "出产3价格"
    '113 0x0071 出産3基本価格
    Property 基础价格3() As UInt16
        Get
            Return BitConverter.ToUInt16(v, &H6E)
        End Get
        Set(ByVal value As UInt16)
            Dim vv() As Byte = BitConverter.GetBytes(value)
            For i As Integer = 0 To 1
                v(i + &H6E) = vv(i)
            Next
        End Set
    End Property
#End Region

#Region "出产3库存(仅限西欧)"
    '115 0x0073 出産3値段(仅限西欧)
    Property 库存3() As Integer
        Get
            Return v(&H70)
        End Get
        Set(ByVal value As Integer)
            v(&H70) = value
        End Set
    End Property
#End Region

#Region "出产4"
    '116 0x0074 出産4
    Property 出产4() As Integer
        Get
            ' Slot 4: inverted flag at 0x72, price at 0x74, stock at 0x76.
            Return 1 - v(&H72)
        End Get
        Set(ByVal value As Integer)
            v(&H72) = 1 - value
        End Set
    End Property
    ReadOnly Property 出产4s() As String
        Get
            Return sBoolean(出产4)
        End Get
    End Property
#End Region

#Region "出产4价格"
    '117 0x0075 出産4基本価格
    Property 基础价格4() As UInt16
        Get
            Return BitConverter.ToUInt16(v, &H74)
        End Get
        Set(ByVal value As UInt16)
            Dim vv() As Byte = BitConverter.GetBytes(value)
            For i As Integer = 0 To 1
                v(i + &H74) = vv(i)
            Next
        End Set
    End Property
#End Region

#Region "出产4库存(仅限西欧)"
    '119 0x0077 出産4値段(仅限西欧)
    Property 库存4() As Integer
        Get
            Return v(&H76)
        End Get
        Set(ByVal value As Integer)
            v(&H76) = value
        End Set
    End Property
#End Region

#Region "出产5"
    '120 0x0078 出産5
    Property 出产5() As Integer
        Get
            ' Slot 5, the last one: inverted flag at 0x78, price at 0x7A, stock at 0x7C.
            Return 1 - v(&H78)
        End Get
        Set(ByVal value As Integer)
            v(&H78) = 1 - value
        End Set
    End Property
    ReadOnly Property 出产5s() As String
        Get
            Return sBoolean(出产5)
        End Get
    End Property
#End Region

#Region "出产5价格"
    '121 0x0079 出産5基本価格
    Property 基础价格5() As UInt16
        Get
            Return BitConverter.ToUInt16(v, &H7A)
        End Get
        Set(ByVal value As UInt16)
            Dim vv() As Byte = BitConverter.GetBytes(value)
            For i As Integer = 0 To 1
                v(i + &H7A) = vv(i)
            Next
        End Set
    End Property
#End Region

#Region "出产5库存(仅限西欧)"
    '123 0x007B 出産1値段(仅限西欧)
    Property 库存5() As Integer
        Get
            ' The final field used by this class, at 0x7C. Bytes 0x7D to 0x83 are still written
            ' back by Output exactly as they were loaded.
            Return v(&H7C)
        End Get
        Set(ByVal value As Integer)
            v(&H7C) = value
        End Set
    End Property
#End Region

End Class
