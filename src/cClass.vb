''' <summary>
''' Loads fixed-size binary records from a data stream, shows their fields as typed properties, and
''' unpacks compressed archive entries into images. cKantai uses 24-byte records at 14528 and
''' cKoukaishi uses 40-byte records at 21176. Each record is read through the shared reader or
''' copied from a supplied array. Its properties read and write the byte array v in place, and
''' Output writes v back to the slot given by id. Display strings come from lookup tables and from
''' the record arrays iKantai, iKoukaishi and iSeiryoku. cLs12 reads a dictionary and an index
''' entry, then bit-decodes the entry; cLs12BMP loads the result as an image as it is, while cLs12PB
''' first rebuilds a BMP file from a palette-image layout.
''' </summary>
Class cKantai
	Public id As Integer
	Public br As System.IO.BinaryReader
	Public v(23) As Byte
	Sub New(ByVal a As Integer, ByVal r As System.IO.BinaryReader)
		id = a
		br = r
		' Record address is 14528 + id * 24, so id 2 starts at 14576. Reading moves the shared
		' reader's position past the record.
		br.BaseStream.Position = 14528 + id * 24
		v = br.ReadBytes(24)
	End Sub
	Sub New(ByVal a As Integer, ByVal b As Byte())
		id = a
		' The array must hold at most 24 bytes, or CopyTo throws. A shorter array leaves the
		' remaining bytes zero.
		b.CopyTo(v, 0)
	End Sub
	Sub Output(ByVal w As System.IO.BinaryWriter)
		' Uses the same address as the reader, so a record is written back over its own slot.
		w.BaseStream.Position = 14528 + id * 24
		w.Write(v)
	End Sub
	Public ReadOnly Property 名称s() As String
		Get
			' Starts from the commander's short name. For faction 26, commander 236 shows "无", and
			' other commanders except 197 get the "海盗" prefix. Outside faction 26, every commander
			' except 192 and 197 gets the "舰队" suffix.
			Dim a As String = sKoukaishi1(提督)
			If 势力 = 26 Then
				If 提督 = 236 Then
					a = "无"
				ElseIf 提督 <> 197 Then
					a = "海盗" & a
				End If
			ElseIf Not 提督 = 192 And Not 提督 = 197 Then
				a &= "舰队"
			End If
			Return a
		End Get
	End Property
	Public Property 提督() As Integer
		Get
			Return v(0)
		End Get
		Set(ByVal value As Integer)
			' Byte 0 holds the commander id, so values outside 0-255 overflow on assignment.
			v(0) = value
		End Set
	End Property
	Public ReadOnly Property 提督s() As String
		Get
			Return sKoukaishi(提督)
		End Get
	End Property
	Public ReadOnly Property 势力() As Integer
		Get
			' Commander 236 is forced into faction 26 without consulting iKoukaishi. Every other
			' faction comes from that commander's record.
			Return If(提督 = 236, 26, iKoukaishi(提督).势力)
		End Get
	End Property
	Public ReadOnly Property 势力s() As String
		Get
			Return Seiryoku(势力)
		End Get
	End Property
	Public Property 旗舰() As Integer
		Get
			' Ship slots are stored with an offset of 100, so byte 101 reads as ship 1 and a
			' stored 0 reads as -100. The setter accepts only -100 to 155.
			Return v(1) - 100
		End Get
		Set(ByVal value As Integer)
			v(1) = value + 100
		End Set
	End Property
	Public ReadOnly Property 旗舰s() As String
		Get
			Return Sentai(旗舰)
		End Get
	End Property
	Public Property 二号舰() As Integer
		Get
			Return v(2) - 100
		End Get
		Set(ByVal value As Integer)
			v(2) = value + 100
		End Set
	End Property
	Public ReadOnly Property 二号舰s() As String
		Get
			Return Sentai(二号舰)
		End Get
	End Property
	Public Property 三号舰() As Integer
		Get
			Return v(3) - 100
		End Get
		Set(ByVal value As Integer)
			v(3) = value + 100
		End Set
	End Property
	Public ReadOnly Property 三号舰s() As String
		Get
			Return Sentai(三号舰)
		End Get
	End Property
	Public Property 四号舰() As Integer
		Get
			Return v(4) - 100
		End Get
		Set(ByVal value As Integer)
			v(4) = value + 100
		End Set
	End Property
	Public ReadOnly Property 四号舰s() As String
		Get
			Return Sentai(四号舰)
		End Get
	End Property
	Public Property 五号舰() As Integer
		Get
			Return v(5) - 100
		End Get
		Set(ByVal value As Integer)
			v(5) = value + 100
		End Set
	End Property
	Public ReadOnly Property 五号舰s() As String
		Get
			Return Sentai(五号舰)
		End Get
	End Property
	Public Property 经度() As Integer
		Get
			' Bytes 8-11 hold a 32-bit integer in the platform byte order.
			Return BitConverter.ToInt32(v, 8)
		End Get
		Set(ByVal value As Integer)
			Dim b As Byte() = BitConverter.GetBytes(value)
			' Copies the bytes into v rather than replacing v, so the record's other fields are
			' kept.
			For i As Integer = 0 To 3
				v(i + 8) = b(i)
			Next
		End Set
	End Property
	Public ReadOnly Property 经度s() As String
		Get
			' Empty when the fleet is not at sea, meaning both coordinates are zero.
			Return If(出海 = 0, "", Keido(经度))
		End Get
	End Property
	Public Property 纬度() As Integer
		Get
			Return BitConverter.ToInt32(v, 12)
		End Get
		Set(ByVal value As Integer)
			Dim b As Byte() = BitConverter.GetBytes(value)
			For i As Integer = 0 To 3
				v(i + 12) = b(i)
			Next
		End Set
	End Property
	Public ReadOnly Property 纬度s() As String
		Get
			Return If(出海 = 0, "", Ido(纬度))
		End Get
	End Property
	Public ReadOnly Property 坐标() As String
		Get
			Return 纬度s & 经度s
		End Get
	End Property
	Public ReadOnly Property 出海() As Integer
		Get
			' At sea means at least one coordinate is nonzero. For example, longitude 0 with
			' latitude 5 gives 1.
			Return If(经度 = 0 And 纬度 = 0, 0, 1)
		End Get
	End Property
	Public ReadOnly Property 出海s() As String
		Get
			Return sBoolean(出海)
		End Get
	End Property
	Public Property 根据地() As Integer
		Get
			Return v(16)
		End Get
		Set(ByVal value As Integer)
			v(16) = value
		End Set
	End Property
	Public ReadOnly Property 根据地s() As String
		Get
			Return Machi(根据地)
		End Get
	End Property
	Public Property 登场() As Integer
		Get
			' Byte 22 is stored inverted: 0 reads as 1 (appears) and 1 reads as 0. Values other
			' than 0 or 1 are meant for neither getter nor setter.
			Return 1 - v(22)
		End Get
		Set(ByVal value As Integer)
			v(22) = 1 - value
		End Set
	End Property
	Public ReadOnly Property 登场s() As String
		Get
			Return sBoolean(登场)
		End Get
	End Property
End Class
''' <summary>
''' Person record of 40 bytes at 21176 + id * 40. The id also indexes the name tables sKoukaishi,
''' sKoukaishi1 and sKoukaishi2.
''' </summary>
Class cKoukaishi
	Public id As Integer
	Public br As System.IO.BinaryReader
	Public v(39) As Byte
	Sub New(ByVal a As Integer, ByVal r As System.IO.BinaryReader)
		id = a
		br = r
		br.BaseStream.Position = 21176 + id * 40
		v = br.ReadBytes(40)
	End Sub
	Sub New(ByVal a As Integer, ByVal b As Byte())
		id = a
		b.CopyTo(v, 0)
	End Sub
	Sub Output(ByVal w As System.IO.BinaryWriter)
		w.BaseStream.Position = 21176 + id * 40
		w.Write(v)
	End Sub
	Public ReadOnly Property 姓名s() As String
		Get
			Return sKoukaishi(id)
		End Get
	End Property
	Public ReadOnly Property 名s() As String
		Get
			Return sKoukaishi1(id)
		End Get
	End Property
	Public ReadOnly Property 全名s() As String
		Get
			Return sKoukaishi2(id)
		End Get
	End Property
	Public ReadOnly Property 总司令() As Integer
		Get
			Dim i As Integer = 0
			Do
				' Scans faction entries 0 to 24 and returns 1 when any of them names this person
				' as its commander.
				If iSeiryoku(i).总司令 = id Then Exit Do
				i += 1
			Loop While Not i = 25
			Return If(i = 25, 0, 1)
		End Get
	End Property
	Public ReadOnly Property 提督() As Integer
		Get
			Dim i As Integer = 0
			Do
				' Scans fleet entries 0 to 68 and returns 1 when any of them has this person as
				' its commander.
				If iKantai(i).提督 = id Then Exit Do
				i += 1
			Loop While Not i = 69
			Return If(i = 69, 0, 1)
		End Get
	End Property
	Public ReadOnly Property 担当() As Integer
		Get
			' Role code: 0 for a faction commander, which is checked first. A fleet commander gets
			' 3 when id is 197, 2 in faction 26, and 1 otherwise. Everyone else gets 4.
			Return If(总司令 = 1, 0, If(提督 = 1, If(id = 197, 3, If(势力 = 26, 2, 1)), 4))
		End Get
	End Property
	Public ReadOnly Property 担当s() As String
		Get
			Return Tantou(担当)
		End Get
	End Property
	Public Property 航海经验() As Integer
		Get
			Return BitConverter.ToInt32(v, 12)
		End Get
		Set(ByVal value As Integer)
			Dim b As Byte() = BitConverter.GetBytes(value)
			For i As Integer = 0 To 3
				v(i + 12) = b(i)
			Next
		End Set
	End Property
	Public ReadOnly Property 航海等级() As Integer
		Get
			' Truncated square root of experience over 60 below 120, and over 30 from 120 on. For
			' example, 100 gives 1, 120 gives 2, and 480 gives 4.
			Return If(航海经验 < 120, Fix(Math.Sqrt(航海经验 / 60)), Fix(Math.Sqrt(航海经验 / 30)))
		End Get
	End Property
	Public Property 担当经验() As Integer
		Get
			Return BitConverter.ToInt32(v, 16)
		End Get
		Set(ByVal value As Integer)
			Dim b As Byte() = BitConverter.GetBytes(value)
			For i As Integer = 0 To 3
				v(i + 16) = b(i)
			Next
		End Set
	End Property
	Public ReadOnly Property 担当等级() As Integer
		Get
			Return If(担当经验 < 120, Fix(Math.Sqrt(担当经验 / 60)), Fix(Math.Sqrt(担当经验 / 30)))
		End Get
	End Property
	Public ReadOnly Property 经验值() As Integer
		Get
			Return 航海经验 + 担当经验
		End Get
	End Property
	Public ReadOnly Property 等级() As Integer
		Get
			Return 航海等级 + 担当等级
		End Get
	End Property
	Public Property 体力() As Integer
		Get
			' Reads are capped at 100, but the setter stores the raw byte. A stored 150 therefore
			' reads as 100 yet stays 150 in v until it is set.
			Return Math.Min(v(20), 100)
		End Get
		Set(ByVal value As Integer)
			v(20) = value
		End Set
	End Property
	Public Property 敏捷() As Integer
		Get
			Return Math.Min(v(21), 100)
		End Get
		Set(ByVal value As Integer)
			v(21) = value
		End Set
	End Property
	Public Property 魅力() As Integer
		Get
			Return Math.Min(v(22), 100)
		End Get
		Set(ByVal value As Integer)
			v(22) = value
		End Set
	End Property
	Public Property 智力() As Integer
		Get
			Return Math.Min(v(23), 100)
		End Get
		Set(ByVal value As Integer)
			v(23) = value
		End Set
	End Property
	Public Property 精神() As Integer
		Get
			Return Math.Min(v(24), 100)
		End Get
		Set(ByVal value As Integer)
			v(24) = value
		End Set
	End Property
	Public Property 运气() As Integer
		Get
			Return Math.Min(v(25), 100)
		End Get
		Set(ByVal value As Integer)
			v(25) = value
		End Set
	End Property
	Public ReadOnly Property 生命力() As Integer
		Get
			' Each derived skill is the sum of two stats times (level + 100), integer-divided by
			' 150. For example, 体力 80, 精神 70 and level 5 give 150 * 105 \ 150 = 105.
			Return (体力 + 精神) * (等级 + 100) \ 150
		End Get
	End Property
	Public ReadOnly Property 统率力() As Integer
		Get
			Return (魅力 + 精神) * (等级 + 100) \ 150
		End Get
	End Property
	Public ReadOnly Property 驾驶术() As Integer
		Get
			Return (敏捷 + 精神) * (等级 + 100) \ 150
		End Get
	End Property
	Public ReadOnly Property 测量术() As Integer
		Get
			Return (敏捷 + 智力) * (等级 + 100) \ 150
		End Get
	End Property
	Public ReadOnly Property 会计术() As Integer
		Get
			Return (智力 + 精神) * (等级 + 100) \ 150
		End Get
	End Property
	Public ReadOnly Property 剑术() As Integer
		Get
			Return (体力 + 敏捷) * (等级 + 100) \ 150
		End Get
	End Property
	Public ReadOnly Property 命中力() As Integer
		Get
			Return (敏捷 + 运气) * (等级 + 100) \ 150
		End Get
	End Property
	Public ReadOnly Property 说服力() As Integer
		Get
			Return (魅力 + 智力) * (等级 + 100) \ 150
		End Get
	End Property
	Public ReadOnly Property 谋略术() As Integer
		Get
			Return (智力 + 运气) * (等级 + 100) \ 150
		End Get
	End Property
	Public ReadOnly Property 观察力() As Integer
		Get
			Return (精神 + 运气) * (等级 + 100) \ 150
		End Get
	End Property
	Public Property 势力() As Integer
		Get
			Return v(30)
		End Get
		Set(ByVal value As Integer)
			v(30) = value
		End Set
	End Property
	Public ReadOnly Property 势力s() As String
		Get
			Return Seiryoku(势力)
		End Get
	End Property
	Public Property 头像() As Integer
		Get
			Return v(31)
		End Get
		Set(ByVal value As Integer)
			v(31) = value
		End Set
	End Property
	Public Property 偏移() As Integer
		Get
			Return v(32)
		End Get
		Set(ByVal value As Integer)
			v(32) = value
		End Set
	End Property
End Class
Class cLs12
	Public id As Integer
	Public br As System.IO.BinaryReader
	Public dic() As Byte
	Public dest() As Byte
	Public bit As Integer
	Public bt As Integer
	Sub New(ByVal n As Integer, ByVal r As System.IO.BinaryReader)
		id = n
		br = r
		' A 256-byte dictionary at offset 16 maps literal codes 0-255 to output bytes.
		br.BaseStream.Position = 16
		dic = br.ReadBytes(256)
		' Index entries are 12 bytes starting at 272, so id 3 reads from 308.
		br.BaseStream.Position = 272 + id * 12
		Dim b() As Byte = br.ReadBytes(12)
		' Each value is 24-bit big-endian in bytes 1-3, 5-7 and 9-11, and bytes 0, 4 and 8 are
		' skipped. For example, 00 01 02 03 gives 65536 + 512 + 3 = 66051.
		Dim srclen As Integer = b(1) * 65536 + b(2) * 256 + b(3)
		Dim destlen As Integer = b(5) * 65536 + b(6) * 256 + b(7)
		Dim srcpos As Integer = b(9) * 65536 + b(10) * 256 + b(11)
		decode(srclen, destlen, srcpos)
	End Sub
	Public Sub decode(ByVal srclen As Integer, ByVal destlen As Integer, ByVal srcpos As Integer)
		br.BaseStream.Position = srcpos
		' Equal sizes mean the entry is stored uncompressed and is copied as is.
		If srclen = destlen Then
			dest = br.ReadBytes(srclen)
		Else
			' Clearing the bit count makes the first getbit call load a fresh byte at srcpos.
			bit = 0
			ReDim dest(destlen - 1)
			Dim sum As Integer = destlen
			Dim destpos As Integer = 0
			Do
				Dim twobyte As Integer = getcode()
				' A code below 256 is a literal looked up in dic. Otherwise the code minus 256 is
				' a back distance, and the next code plus 3 is the copy length. The loop stops
				' only when the remaining count reaches exactly zero.
				If twobyte < 256 Then
					dest(destpos) = dic(twobyte)
					destpos += 1
					sum -= 1
				Else
					twobyte -= 256
					Dim count As Integer = getcode() + 3
					For i As Integer = 1 To count
						' Copying byte by byte lets the source overlap the bytes just written.
						' With distance 1 and count 5, the last byte is repeated five times.
						dest(destpos) = dest(destpos - twobyte)
						destpos += 1
					Next
					sum -= count
				End If
			Loop While Not sum = 0
		End If
	End Sub
	''' <summary>
	''' Reads one bits up to the first zero bit (n bits in all), whose value is 2^n - 2, then adds
	''' the next n bits. The result is 2^n - 2 to 2^(n+1) - 3, so 0-1, 2-5, 6-13 and so on. For
	''' example, bits 10 then 11 give 2 + 3 = 5.
	''' </summary>
	Public Function getcode() As Integer
		Dim onebit As Integer
		Dim code As Integer
		Dim length As Integer = 0
		Do
			onebit = getbit(1)
			code *= 2
			code += onebit
			length += 1
		Loop While onebit = 1
		code += getbit(length)
		Return code
	End Function
	''' <summary>
	''' Returns the next l bits, most significant first, from the current byte bt, where bit counts
	''' its unread bits. l must be at least 1.
	''' </summary>
	Public Function getbit(ByVal l As Integer) As Integer
		Dim inbit As Integer
		Do
			If bit = 0 Then
				bt = br.ReadByte
				bit = 8
			End If
			bit -= 1
			inbit *= 2
			' Takes the top bit, then clears it before doubling so bt stays within a byte.
			If bt > 127 Then
				inbit += 1
				bt -= 128
			End If
			bt *= 2
			l -= 1
		Loop While Not l = 0
		Return inbit
	End Function
End Class
Class cLs12BMP
	Inherits cLs12
	Public bmp As System.Drawing.Image
	Sub New(ByVal n As Integer, ByVal r As System.IO.BinaryReader)
		MyBase.New(n, r)
		getbmp()
	End Sub
	Public Sub getbmp()
		' dest must already be a complete image file for FromStream to accept it.
		bmp = System.Drawing.Image.FromStream(New System.IO.MemoryStream(dest))
	End Sub
End Class
Class cLs12PB
	Inherits cLs12
	Public pb() As Byte
	Public bmp As System.Drawing.Image
	Sub New(ByVal n As Integer, ByVal r As System.IO.BinaryReader)
		MyBase.New(n, r)
		getpb()
		getbmp()
	End Sub
	''' <summary>
	''' Source layout: color count at byte 2, width at 4, height at 8, the RGB palette from 12, then
	''' one byte per pixel in top-down rows without padding. The output is the 54-byte head
	''' template, a 4-byte BGR palette and bottom-up padded rows.
	''' </summary>
	Public Sub getpb()
		Dim s() As Byte
		Dim colors As UShort = BitConverter.ToUInt16(dest, 2)
		' linebyte is where pixel data starts in dest: a 12-byte header, then the RGB palette.
		Dim linebyte As UShort = colors * 3 + 12
		' Output pixels start after the 54-byte header and 4 bytes per palette entry, so 256
		' colors give 1078.
		Dim datastart As UShort = colors * 4 + 54
		Dim width As Integer = BitConverter.ToInt32(dest, 4)
		' BMP rows are padded to a multiple of 4 bytes. For example, width 10 gives a stride of
		' 12.
		Dim stride As Integer = If(width Mod 4 = 0, width, (width \ 4 + 1) * 4)
		Dim height As Integer = BitConverter.ToInt32(dest, 8)
		' datalen is the unpadded pixel count, and it is the value written into the image-size
		' field.
		Dim datalen As Integer = width * height
		Dim stride_datalen As Integer = stride * height
		Dim bmplen As Integer = stride_datalen + datastart
		ReDim pb(bmplen - 1)
		For i As Integer = 0 To 53
			pb(i) = head(i)
		Next
		For i As Integer = 0 To 3
			' Writes little-endian bytes into the header: file size at 2, pixel width at 18,
			' pixel height at 22, and image size at 34.
			pb(i + 2) = (bmplen Mod (256 ^ (i + 1))) \ (256 ^ i)
			pb(i + 18) = (width Mod (256 ^ (i + 1))) \ (256 ^ i)
			pb(i + 22) = (height Mod (256 ^ (i + 1))) \ (256 ^ i)
			pb(i + 34) = (datalen Mod (256 ^ (i + 1))) \ (256 ^ i)
		Next
		' The pixel-data offset fills bytes 10-11, and bytes 12-13 keep their value from head.
		s = BitConverter.GetBytes(datastart)
		pb(10) = s(0)
		pb(11) = s(1)
		For j As Integer = 0 To colors - 1
			' Reverses each palette entry from RGB to BGR and sets the fourth byte to zero.
			pb(j * 4 + 54) = dest(j * 3 + 14)
			pb(j * 4 + 55) = dest(j * 3 + 13)
			pb(j * 4 + 56) = dest(j * 3 + 12)
			pb(j * 4 + 57) = 0
		Next
		For i As Integer = 0 To height - 1
			For j As Integer = 0 To width - 1
				' BMP rows run bottom-up, so output row i takes source row height-1-i. Padding
				' bytes stay zero from the ReDim.
				pb(i * stride + j + datastart) = dest((height - 1 - i) * width + j + linebyte)
			Next
		Next
	End Sub
	Public Sub getbmp()
		bmp = System.Drawing.Image.FromStream(New System.IO.MemoryStream(pb))
	End Sub
End Class
