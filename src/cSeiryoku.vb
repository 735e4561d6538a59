' Wraps one 80-byte record of a binary file and exposes its bytes as typed properties. The record
' for index id sits at 43384 + id * 80. It is either read from a stream or copied from a byte
' array, edited in memory through the property setters, and written back to the same offset by
' Output. A few read-only properties compute values by scanning the global arrays iKoukaishi,
' iKantai and iMachi for entries whose faction field equals id. The String-suffixed properties
' turn stored indices into text through the global tables sSeiryoku, sKoukaishi, Machi and Kankei.
Option Strict Off

''' <summary>
''' Byte layout of v used by the properties: 4 and 6 are single-byte indices, 8 to 11 a signed
''' 32-bit value, 12 to 25 seven UInt16 values, 26 a faction index, 27 to 51 twenty-five relation
''' bytes and 52 to 76 twenty-five friendship bytes. Bytes 0 to 3, 5, 7 and 77 to 79 have no
''' property, but they are still written back by Output.
''' </summary>
Friend Class cSeiryoku

    ''' <summary>
    ''' Record index; it fixes the file offset, picks the name in sSeiryoku, and is the value the
    ''' counting properties compare against other records' 势力 fields.
    ''' </summary>
    Public id As Integer
    ''' <summary>
    ''' Only the stream constructor sets this, so it stays Nothing for objects built from a byte
    ''' array; no other member here uses it.
    ''' </summary>
    Public br As System.IO.BinaryReader
    ''' <summary>
    ''' The only storage for the record; every property reads and writes these 80 bytes directly, so
    ''' edits stay in memory until Output is called.
    ''' </summary>
    Public v(79) As Byte

    ''' <summary>
    ''' Seeks the reader to this record's slot and loads it; for example id 3 gives 43384 + 240 =
    ''' 43624, so bytes 43624 to 43703 are read.
    ''' </summary>
    Sub New(ByVal a As Integer, ByVal r As System.IO.BinaryReader)
        id = a
        br = r
        br.BaseStream.Position = 43384 + id * 80
        ' ReadBytes returns a new array that replaces v rather than filling the existing one; near
        ' the end of the stream it can return fewer than 80 bytes.
        v = br.ReadBytes(80)
    End Sub

    ''' <summary>
    ''' Copies the caller's bytes into the existing 80-byte v. The stream is not touched and br
    ''' stays Nothing. A longer array makes CopyTo throw; a shorter one leaves the remaining bytes
    ''' zero.
    ''' </summary>
    Sub New(ByVal a As Integer, ByVal b() As Byte)
        id = a
        b.CopyTo(v, 0)
    End Sub


    ''' <summary>
    ''' Writes all 80 bytes back at the same offset the reader used, so bytes with no property
    ''' round-trip unchanged; nothing reaches the file until this is called.
    ''' </summary>
    Public Sub Output(ByVal w As System.IO.BinaryWriter)
        w.BaseStream.Position = 43384 + id * 80
        w.Write(v)
    End Sub

    ''' <summary>
    ''' Name comes from the global sSeiryoku table by record index, not from the record bytes.
    ''' </summary>
    Public ReadOnly Property 名称s() As String
        Get
            Return sSeiryoku(id)
        End Get
    End Property

    ''' <summary>
    ''' Counts entries 0 to 234 of iKoukaishi whose 势力 equals id; it is recomputed by a full scan on
    ''' every read.
    ''' </summary>
    Public ReadOnly Property 航海士() As Integer
        Get
            Dim t As Integer
            For i As Integer = 0 To 234
                If iKoukaishi(i).势力 = id Then t += 1
            Next
            航海士 = t
        End Get
    End Property

    ''' <summary>
    ''' Counts entries 0 to 68 of iKantai that belong to this faction and have 登场 equal to 1; a
    ''' fleet that belongs to it but has another 登场 value is not counted.
    ''' </summary>
    Public ReadOnly Property 舰队() As Integer
        Get
            Dim t As Integer
            Dim k As cKantai
            For i As Integer = 0 To 68
                k = iKantai(i)
                If k.势力 = id And k.登场 = 1 Then t += 1
                k = Nothing
            Next
            舰队 = t
        End Get
    End Property

    ''' <summary>
    ''' Counts entries 0 to 96 of iMachi where id appears in any of the three faction slots; a port
    ''' is counted once even if id fills more than one slot.
    ''' </summary>
    Public ReadOnly Property 签约港() As Integer
        Get
            Dim t As Integer
            Dim m As cMachi
            For i As Integer = 0 To 96
                m = iMachi(i)
                If m.势力1 = id OrElse m.势力2 = id OrElse m.势力3 = id Then t += 1
                m = Nothing
            Next
            签约港 = t
        End Get
    End Property

    ''' <summary>
    ''' Returns 1 when the faction has no 航海士 entries, or when it has neither a 舰队 nor a 签约港; for
    ''' example 2 航海士, 0 fleets and 0 ports gives 1, while 2 航海士, 0 fleets and 1 port gives 0.
    ''' </summary>
    Public ReadOnly Property 解散() As Integer
        Get
            ' OrElse skips the other scans when the 航海士 count is zero; otherwise And is not
            ' short-circuiting, so both the fleet scan and the port scan always run.
            If 航海士() = 0 OrElse (舰队() = 0 And 签约港() = 0) Then
                Return 1
            Else
                Return 0
            End If
        End Get
    End Property

    ''' <summary>
    ''' Byte 4, an index into sKoukaishi; read as 0 to 255.
    ''' </summary>
    Public Property 总司令() As Integer
        Get
            总司令 = v(4)
        End Get
        Set(ByVal Value As Integer)
            ' The Integer is narrowed to a byte, so only 0 to 255 can be stored; this holds for
            ' every single-byte setter below.
            v(4) = Value
        End Set
    End Property
    Public ReadOnly Property 总司令s() As String
        Get
            总司令s = sKoukaishi(总司令)
        End Get
    End Property

    ''' <summary>
    ''' Byte 6, used as an index into Machi by 根据地s.
    ''' </summary>
    Public Property 根据地() As Integer
        Get
            根据地 = v(6)
        End Get
        Set(ByVal Value As Integer)
            v(6) = Value
        End Set
    End Property
    Public ReadOnly Property 根据地s() As String
        Get
            根据地s = Machi(根据地)
        End Get
    End Property

    ''' <summary>
    ''' Bytes 8 to 11 read as a signed 32-bit value in the machine's byte order, matching what the
    ''' setter writes.
    ''' </summary>
    Public Property 金币() As Integer
        Get
            Return BitConverter.ToInt32(v, 8)
        End Get
        Set(ByVal Value As Integer)
            ' GetBytes gives the four bytes in the same order ToInt32 reads them; on a
            ' little-endian machine 1000 is stored as 232, 3, 0, 0 at offsets 8 to 11.
            Dim b() As Byte = BitConverter.GetBytes(Value)
            For i As Integer = 0 To 3
                v(i + 8) = b(i)
            Next
        End Set
    End Property

    ''' <summary>
    ''' First of seven unsigned 16-bit values at even offsets 12 through 24; each setter overwrites
    ''' only its own two bytes.
    ''' </summary>
    Public Property 北海势力() As UInt16
        Get
            Return BitConverter.ToUInt16(v, 12)
        End Get
        Set(ByVal Value As UInt16)
            Dim b() As Byte = BitConverter.GetBytes(Value)
            For i As Integer = 0 To 1
                v(i + 12) = b(i)
            Next
        End Set
    End Property

    Public Property 地中海势力() As UInt16
        Get
            Return BitConverter.ToUInt16(v, 14)
        End Get
        Set(ByVal Value As UInt16)
            Dim b() As Byte = BitConverter.GetBytes(Value)
            For i As Integer = 0 To 1
                v(i + 14) = b(i)
            Next
        End Set
    End Property

    Public Property 非洲势力() As UInt16
        Get
            Return BitConverter.ToUInt16(v, 16)
        End Get
        Set(ByVal Value As UInt16)
            Dim b() As Byte = BitConverter.GetBytes(Value)
            For i As Integer = 0 To 1
                v(i + 16) = b(i)
            Next
        End Set
    End Property

    Public Property 印度洋势力() As UInt16
        Get
            Return BitConverter.ToUInt16(v, 18)
        End Get
        Set(ByVal Value As UInt16)
            Dim b() As Byte = BitConverter.GetBytes(Value)
            For i As Integer = 0 To 1
                v(i + 18) = b(i)
            Next
        End Set
    End Property

    Public Property 东南亚势力() As UInt16
        Get
            Return BitConverter.ToUInt16(v, 20)
        End Get
        Set(ByVal Value As UInt16)
            Dim b() As Byte = BitConverter.GetBytes(Value)
            For i As Integer = 0 To 1
                v(i + 20) = b(i)
            Next
        End Set
    End Property


    Public Property 东亚势力() As UInt16
        Get
            Return BitConverter.ToUInt16(v, 22)
        End Get
        Set(ByVal Value As UInt16)
            Dim b() As Byte = BitConverter.GetBytes(Value)
            For i As Integer = 0 To 1
                v(i + 22) = b(i)
            Next
        End Set
    End Property

    Public Property 新大陆势力() As UInt16
        Get
            Return BitConverter.ToUInt16(v, 24)
        End Get
        Set(ByVal Value As UInt16)
            Dim b() As Byte = BitConverter.GetBytes(Value)
            For i As Integer = 0 To 1
                v(i + 24) = b(i)
            Next
        End Set
    End Property

    ''' <summary>
    ''' CInt widens the first term, so the sum is done in Integer rather than UInt16 and cannot
    ''' overflow; with all seven at 65535 the total is 458745.
    ''' </summary>
    Public ReadOnly Property 综合势力值() As Integer
        Get
            综合势力值 = CInt(北海势力) + 地中海势力 + 非洲势力 + 印度洋势力 + 东南亚势力 + 东亚势力 + 新大陆势力
        End Get
    End Property

    ''' <summary>
    ''' Byte 26 holds another faction's index; 头领势力s resolves it through sSeiryoku, the same table
    ''' used for this record's own name.
    ''' </summary>
    Public Property 头领势力() As Integer
        Get
            头领势力 = v(26)
        End Get
        Set(ByVal Value As Integer)
            v(26) = Value
        End Set
    End Property
    Public ReadOnly Property 头领势力s() As String
        Get
            头领势力s = sSeiryoku(头领势力)
        End Get
    End Property

    ''' <summary>
    ''' Start of twenty-five relation bytes; 关系N is stored at byte 27 + N, and each matching 关系Ns
    ''' property looks the code up in Kankei.
    ''' </summary>
    Public Property 关系0() As Integer
        Get
            关系0 = v(27)
        End Get
        Set(ByVal Value As Integer)
            v(27) = Value
        End Set
    End Property
    Public ReadOnly Property 关系0s() As String
        Get
            Return Kankei(关系0)
        End Get
    End Property
    Public Property 关系1() As Integer
        Get
            关系1 = v(28)
        End Get
        Set(ByVal Value As Integer)
            v(28) = Value
        End Set
    End Property
    Public ReadOnly Property 关系1s() As String
        Get
            Return Kankei(关系1)
        End Get
    End Property
    Public Property 关系2() As Integer
        Get
            关系2 = v(29)
        End Get
        Set(ByVal Value As Integer)
            v(29) = Value
        End Set
    End Property
    Public ReadOnly Property 关系2s() As String
        Get
            Return Kankei(关系2)
        End Get
    End Property
    Public Property 关系3() As Integer
        Get
            关系3 = v(30)
        End Get
        Set(ByVal Value As Integer)
            v(30) = Value
        End Set
    End Property
    Public ReadOnly Property 关系3s() As String
        Get
            Return Kankei(关系3)
        End Get
    End Property
    Public Property 关系4() As Integer
        Get
            关系4 = v(31)
        End Get
        Set(ByVal Value As Integer)
            v(31) = Value
        End Set
    End Property
    Public ReadOnly Property 关系4s() As String
        Get
            Return Kankei(关系4)
        End Get
    End Property
    Public Property 关系5() As Integer
        Get
            关系5 = v(32)
        End Get
        Set(ByVal Value As Integer)
            v(32) = Value
        End Set
    End Property
    Public ReadOnly Property 关系5s() As String
        Get
            Return Kankei(关系5)
        End Get
    End Property
    Public Property 关系6() As Integer
        Get
            关系6 = v(33)
        End Get
        Set(ByVal Value As Integer)
            v(33) = Value
        End Set
    End Property
    Public ReadOnly Property 关系6s() As String
        Get
            Return Kankei(关系6)
        End Get
    End Property
    Public Property 关系7() As Integer
        Get
            关系7 = v(34)
        End Get
        Set(ByVal Value As Integer)
            v(34) = Value
        End Set
    End Property
    Public ReadOnly Property 关系7s() As String
        Get
            Return Kankei(关系7)
        End Get
    End Property
    Public Property 关系8() As Integer
        Get
            关系8 = v(35)
        End Get
        Set(ByVal Value As Integer)
            v(35) = Value
        End Set
    End Property
    Public ReadOnly Property 关系8s() As String
        Get
            Return Kankei(关系8)
        End Get
    End Property
    Public Property 关系9() As Integer
        Get
            关系9 = v(36)
        End Get
        Set(ByVal Value As Integer)
            v(36) = Value
        End Set
    End Property
    Public ReadOnly Property 关系9s() As String
        Get
            Return Kankei(关系9)
        End Get
    End Property
    Public Property 关系10() As Integer
        Get
            关系10 = v(37)
        End Get
        Set(ByVal Value As Integer)
            v(37) = Value
        End Set
    End Property
    Public ReadOnly Property 关系10s() As String
        Get
            Return Kankei(关系10)
        End Get
    End Property
    Public Property 关系11() As Integer
        Get
            关系11 = v(38)
        End Get
        Set(ByVal Value As Integer)
            v(38) = Value
        End Set
    End Property
    Public ReadOnly Property 关系11s() As String
        Get
            Return Kankei(关系11)
        End Get
    End Property
    Public Property 关系12() As Integer
        Get
            关系12 = v(39)
        End Get
        Set(ByVal Value As Integer)
            v(39) = Value
        End Set
    End Property
    Public ReadOnly Property 关系12s() As String
        Get
            Return Kankei(关系12)
        End Get
    End Property
    Public Property 关系13() As Integer
        Get
            关系13 = v(40)
        End Get
        Set(ByVal Value As Integer)
            v(40) = Value
        End Set
    End Property
    Public ReadOnly Property 关系13s() As String
        Get
            Return Kankei(关系13)
        End Get
    End Property
    Public Property 关系14() As Integer
        Get
            关系14 = v(41)
        End Get
        Set(ByVal Value As Integer)
            v(41) = Value
        End Set
    End Property
    Public ReadOnly Property 关系14s() As String
        Get
            Return Kankei(关系14)
        End Get
    End Property
    Public Property 关系15() As Integer
        Get
            关系15 = v(42)
        End Get
        Set(ByVal Value As Integer)
            v(42) = Value
        End Set
    End Property
    Public ReadOnly Property 关系15s() As String
        Get
            Return Kankei(关系15)
        End Get
    End Property
    Public Property 关系16() As Integer
        Get
            关系16 = v(43)
        End Get
        Set(ByVal Value As Integer)
            v(43) = Value
        End Set
    End Property
    Public ReadOnly Property 关系16s() As String
        Get
            Return Kankei(关系16)
        End Get
    End Property
    Public Property 关系17() As Integer
        Get
            关系17 = v(44)
        End Get
        Set(ByVal Value As Integer)
            v(44) = Value
        End Set
    End Property
    Public ReadOnly Property 关系17s() As String
        Get
            Return Kankei(关系17)
        End Get
    End Property
    Public Property 关系18() As Integer
        Get
            关系18 = v(45)
        End Get
        Set(ByVal Value As Integer)
            v(45) = Value
        End Set
    End Property
    Public ReadOnly Property 关系18s() As String
        Get
            Return Kankei(关系18)
        End Get
    End Property
    Public Property 关系19() As Integer
        Get
            关系19 = v(46)
        End Get
        Set(ByVal Value As Integer)
            v(46) = Value
        End Set
    End Property
    Public ReadOnly Property 关系19s() As String
        Get
            Return Kankei(关系19)
        End Get
    End Property
    Public Property 关系20() As Integer
        Get
            关系20 = v(47)
        End Get
        Set(ByVal Value As Integer)
            v(47) = Value
        End Set
    End Property
    Public ReadOnly Property 关系20s() As String
        Get
            Return Kankei(关系20)
        End Get
    End Property
    Public Property 关系21() As Integer
        Get
            关系21 = v(48)
        End Get
        Set(ByVal Value As Integer)
            v(48) = Value
        End Set
    End Property
    Public ReadOnly Property 关系21s() As String
        Get
            Return Kankei(关系21)
        End Get
    End Property
    Public Property 关系22() As Integer
        Get
            关系22 = v(49)
        End Get
        Set(ByVal Value As Integer)
            v(49) = Value
        End Set
    End Property
    Public ReadOnly Property 关系22s() As String
        Get
            Return Kankei(关系22)
        End Get
    End Property
    Public Property 关系23() As Integer
        Get
            关系23 = v(50)
        End Get
        Set(ByVal Value As Integer)
            v(50) = Value
        End Set
    End Property
    Public ReadOnly Property 关系23s() As String
        Get
            Return Kankei(关系23)
        End Get
    End Property
    ''' <summary>
    ''' Last relation byte at offset 51; the friendship values start at the next byte, 52.
    ''' </summary>
    Public Property 关系24() As Integer
        Get
            关系24 = v(51)
        End Get
        Set(ByVal Value As Integer)
            v(51) = Value
        End Set
    End Property
    Public ReadOnly Property 关系24s() As String
        Get
            Return Kankei(关系24)
        End Get
    End Property


    ''' <summary>
    ''' Start of twenty-five friendship bytes; 友好度N is at byte 52 + N and has no text lookup, unlike
    ''' the relation values.
    ''' </summary>
    Public Property 友好度0() As Integer
        Get
            友好度0 = v(52)
        End Get
        Set(ByVal Value As Integer)
            v(52) = Value
        End Set
    End Property
    Public Property 友好度1() As Integer
        Get
            友好度1 = v(53)
        End Get
        Set(ByVal Value As Integer)
            v(53) = Value
        End Set
    End Property
    Public Property 友好度2() As Integer
        Get
            友好度2 = v(54)
        End Get
        Set(ByVal Value As Integer)
            v(54) = Value
        End Set
    End Property
    Public Property 友好度3() As Integer
        Get
            友好度3 = v(55)
        End Get
        Set(ByVal Value As Integer)
            v(55) = Value
        End Set
    End Property
    Public Property 友好度4() As Integer
        Get
            友好度4 = v(56)
        End Get
        Set(ByVal Value As Integer)
            v(56) = Value
        End Set
    End Property
    Public Property 友好度5() As Integer
        Get
            友好度5 = v(57)
        End Get
        Set(ByVal Value As Integer)
            v(57) = Value
        End Set
    End Property
    Public Property 友好度6() As Integer
        Get
            友好度6 = v(58)
        End Get
        Set(ByVal Value As Integer)
            v(58) = Value
        End Set
    End Property
    Public Property 友好度7() As Integer
        Get
            友好度7 = v(59)
        End Get
        Set(ByVal Value As Integer)
            v(59) = Value
        End Set
    End Property
    Public Property 友好度8() As Integer
        Get
            友好度8 = v(60)
        End Get
        Set(ByVal Value As Integer)
            v(60) = Value
        End Set
    End Property
    Public Property 友好度9() As Integer
        Get
            友好度9 = v(61)
        End Get
        Set(ByVal Value As Integer)
            v(61) = Value
        End Set
    End Property
    Public Property 友好度10() As Integer
        Get
            友好度10 = v(62)
        End Get
        Set(ByVal Value As Integer)
            v(62) = Value
        End Set
    End Property
    Public Property 友好度11() As Integer
        Get
            友好度11 = v(63)
        End Get
        Set(ByVal Value As Integer)
            v(63) = Value
        End Set
    End Property
    Public Property 友好度12() As Integer
        Get
            友好度12 = v(64)
        End Get
        Set(ByVal Value As Integer)
            v(64) = Value
        End Set
    End Property
    Public Property 友好度13() As Integer
        Get
            友好度13 = v(65)
        End Get
        Set(ByVal Value As Integer)
            v(65) = Value
        End Set
    End Property
    Public Property 友好度14() As Integer
        Get
            友好度14 = v(66)
        End Get
        Set(ByVal Value As Integer)
            v(66) = Value
        End Set
    End Property
    Public Property 友好度15() As Integer
        Get
            友好度15 = v(67)
        End Get
        Set(ByVal Value As Integer)
            v(67) = Value
        End Set
    End Property
    Public Property 友好度16() As Integer
        Get
            友好度16 = v(68)
        End Get
        Set(ByVal Value As Integer)
            v(68) = Value
        End Set
    End Property
    Public Property 友好度17() As Integer
        Get
            友好度17 = v(69)
        End Get
        Set(ByVal Value As Integer)
            v(69) = Value
        End Set
    End Property
    Public Property 友好度18() As Integer
        Get
            友好度18 = v(70)
        End Get
        Set(ByVal Value As Integer)
            v(70) = Value
        End Set
    End Property
    Public Property 友好度19() As Integer
        Get
            友好度19 = v(71)
        End Get
        Set(ByVal Value As Integer)
            v(71) = Value
        End Set
    End Property
    Public Property 友好度20() As Integer
        Get
            友好度20 = v(72)
        End Get
        Set(ByVal Value As Integer)
            v(72) = Value
        End Set
    End Property
    Public Property 友好度21() As Integer
        Get
            友好度21 = v(73)
        End Get
        Set(ByVal Value As Integer)
            v(73) = Value
        End Set
    End Property
    Public Property 友好度22() As Integer
        Get
            友好度22 = v(74)
        End Get
        Set(ByVal Value As Integer)
            v(74) = Value
        End Set
    End Property
    Public Property 友好度23() As Integer
        Get
            友好度23 = v(75)
        End Get
        Set(ByVal Value As Integer)
            v(75) = Value
        End Set
    End Property
    ''' <summary>
    ''' Last exposed byte, offset 76; bytes 77 to 79 have no property, but they stay in v and are
    ''' rewritten by Output.
    ''' </summary>
    Public Property 友好度24() As Integer
        Get
            友好度24 = v(76)
        End Get
        Set(ByVal Value As Integer)
            v(76) = Value
        End Set
    End Property

End Class
