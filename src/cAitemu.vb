''' <summary>
''' Holds one 24-byte record and exposes its fields as properties that read and write the byte array
''' v in place. A record is either read from a reader at offset 16184 + id * 24 or copied from a
''' given array. Changes made through the setters reach the file only when Output writes all 24
''' bytes back at that same offset. Properties ending in s turn raw values into text through members
''' such as Umi and Machi.
''' </summary>
Class cAitemu
    Public id As Integer
    Public br As System.IO.BinaryReader
    Public v(23) As Byte
    Public Sub New(ByVal a As Integer, ByVal r As System.IO.BinaryReader)
        id = a
        br = r
        ' Records lie 24 bytes apart from offset 16184, so for id 2 the read starts at 16184 + 48
        ' = 16232.
        br.BaseStream.Position = 16184 + id * 24
        v = br.ReadBytes(24)
    End Sub
    Public Sub New(ByVal a As Integer, ByVal b() As Byte)
        id = a
        ' CopyTo fails if b holds more than 24 bytes, and a shorter array leaves the rest zero; br
        ' stays Nothing here, which Output does not need.
        b.CopyTo(v, 0)
    End Sub
    Public Sub Output(ByVal w As System.IO.BinaryWriter)
        ' The whole array is written, so bytes 0 to 3 and 22 to 23, which no property covers, go
        ' back as they were.
        w.BaseStream.Position = 16184 + id * 24
        w.Write(v)
    End Sub
    Public ReadOnly Property 名称s() As String
        Get
            Return sAitemu(id)
        End Get
    End Property
    Public ReadOnly Property 图片() As Integer
        Get
            Return id
        End Get
    End Property
    Public Property 价格() As Integer
        Get
            ' Bytes 4 to 7 hold a 32-bit integer in machine byte order; the setter splits it with
            ' GetBytes the same way, so get and set round-trip.
            Return BitConverter.ToInt32(v, 4)
        End Get
        Set(ByVal Value As Integer)
            Dim b() As Byte = BitConverter.GetBytes(Value)
            For i = 0 To 3
                v(i + 4) = b(i)
            Next
        End Set
    End Property
    Public Property 经度() As Integer
        Get
            Return BitConverter.ToInt32(v, 8)
        End Get
        Set(ByVal Value As Integer)
            Dim b() As Byte = BitConverter.GetBytes(Value)
            For i = 0 To 3
                v(i + 8) = b(i)
            Next
        End Set
    End Property
    Public ReadOnly Property 经度s() As String
        Get
            ' -1 marks an empty coordinate and yields an empty string instead of calling Keido.
            If 经度 = -1 Then
                Return ""
            Else
                Return Keido(经度)
            End If
        End Get
    End Property
    Public Property 纬度() As Integer
        Get
            Return BitConverter.ToInt32(v, 12)
        End Get
        Set(ByVal Value As Integer)
            Dim b() As Byte = BitConverter.GetBytes(Value)
            For i = 0 To 3
                v(i + 12) = b(i)
            Next
        End Set
    End Property
    Public ReadOnly Property 纬度s() As String
        Get
            If 纬度 = -1 Then
                Return ""
            Else
                Return Ido(纬度)
            End If
        End Get
    End Property
    Public ReadOnly Property 坐标() As String
        Get
            Return 纬度s & 经度s
        End Get
    End Property
    Public ReadOnly Property 海上() As Integer
        Get
            ' Returns 0 only when both 经度 and 纬度 are -1; a record with just one of them set still
            ' gives 1.
            Return If(经度 = -1 And 纬度 = -1, 0, 1)
        End Get
    End Property
    Public Property 种类() As Integer
        Get
            Return v(16)
        End Get
        Set(ByVal Value As Integer)
            ' Value is narrowed to a Byte, so only 0 to 255 fit.
            v(16) = Value
        End Set
    End Property
    Public ReadOnly Property 种类s() As String
        Get
            Return sAitemushurui(种类)
        End Get
    End Property
    Public Property 海域() As Integer
        Get
            Return v(17)
        End Get
        Set(ByVal Value As Integer)
            v(17) = Value
        End Set
    End Property
    Public ReadOnly Property 海域s() As String
        Get
            Return Umi(海域)
        End Get
    End Property
    Public Property 相关职务() As Integer
        Get
            Return v(18)
        End Get
        Set(ByVal Value As Integer)
            v(18) = Value
        End Set
    End Property
    Public ReadOnly Property 相关职务s() As String
        Get
            Return Yakushoku(相关职务)
        End Get
    End Property
    ''' <summary>
    ''' 配管0，环1，针2，空白3；船员0-航海员，1-航机员，2-炮术员,3-运输员，4-护卫员，5-工程员，6-医疗员，7-通信员，8-特殊员
    ''' 对应技能:商人:交易0，搬运1，谈判2；船:航海3，操船4，帆装5，测量6，导航7，航机8，舾装9，机关10，电信11，医疗12，炮术13，魔法14
    ''' </summary>
    Public ReadOnly Property 对应技能() As Integer
        Get
            ' 种类 2 and 3 map to 5, and 种类 4 chooses by 相关职务: for example, 17 gives 0 and 19 gives
            ' 8. Any other 种类 or unlisted 相关职务 gives 10.
            Select Case 种类
                Case 2, 3
                    Return 5
                Case 4
                    Select Case 相关职务
                        Case 2, 17
                            Return 0
                        Case 5
                            Return 1
                        Case 0, 4
                            Return 2
                        Case 3, 13
                            Return 3
                        Case 20
                            Return 4
                        Case 7
                            Return 5
                        Case 8, 15
                            Return 6
                        Case 6, 18
                            Return 7
                        Case 19
                            Return 8
                        Case 1, 14
                            Return 9
                        Case Else
                            Return 10
                    End Select
                Case Else
                    Return 10
            End Select
        End Get
    End Property
    Public ReadOnly Property 对应技能s() As String
        Get
            Return Ginou(对应技能)
        End Get
    End Property
    Public Property 效果值() As Integer
        Get
            Return v(19)
        End Get
        Set(ByVal Value As Integer)
            v(19) = Value
        End Set
    End Property
    Public ReadOnly Property 效果值s() As String
        Get
            ' Only 种类 2, 3 and 4 show the effect value, converted implicitly to String; other
            ' kinds show nothing.
            Select Case 种类
                Case 2, 3, 4
                    Return 效果值
                Case Else
                    Return ""
            End Select
        End Get
    End Property
    Public Property 卖场() As Integer
        Get
            Return v(20)
        End Get
        Set(ByVal Value As Integer)
            v(20) = Value
        End Set
    End Property
    Public ReadOnly Property 卖场s() As String
        Get
            Return Machi(卖场)
        End Get
    End Property
    Public Property 情报入手() As Integer
        Get
            ' 情报入手 and 登场 both use byte 21 and differ only in the argument 0 or 1 given to BAnd
            ' and BOr; the setter rebuilds the byte from its current value instead of assigning
            ' Value.
            Return BAnd(v(21), 0)
        End Get
        Set(ByVal Value As Integer)
            v(21) = BOr(v(21), 0, Value)
        End Set
    End Property
    Public ReadOnly Property 情报入手s() As String
        Get
            Return sBoolean(情报入手)
        End Get
    End Property
    Public Property 登场() As Integer
        Get
            ' 登场 is inverted from what BAnd returns: a result of 0 reads as 1, and the setter
            ' passes 1 - Value, so writing 1 hands 0 to BOr.
            Return 1 - BAnd(v(21), 1)
        End Get
        Set(ByVal Value As Integer)
            v(21) = BOr(v(21), 1, 1 - Value)
        End Set
    End Property
    Public ReadOnly Property 登场s() As String
        Get
            Return sBoolean(登场)
        End Get
    End Property
End Class
