''' <summary>
''' Loads one embedded image by entry number: a table of offsets starting at byte 8 gives this
''' entry's start and the next entry's start, and the bytes between them are loaded as an image.
''' </summary>
Class cILNK
    Public id As Integer
    Public br As System.IO.BinaryReader
    Public dest() As Byte '解码过的bmp图
    Public bmp As Image
    Public Sub New(ByVal n As Integer, ByVal r As System.IO.BinaryReader)
        id = n
        br = r
        ' Entry 0 reads the offsets at 8 and 12.
        br.BaseStream.Position = 8 + id * 4
        Dim v() As Byte = br.ReadBytes(8)
        Dim first As Integer = BitConverter.ToInt32(v, 0)
        Dim last As Integer = BitConverter.ToInt32(v, 4)
        Dim len As Integer = last - first
        decode(first, len)
        getbmp()
    End Sub
    Public Sub decode(ByVal startpos As Integer, ByVal len As Integer)
        br.BaseStream.Position = startpos
        dest = br.ReadBytes(len)
    End Sub
    Public Sub getbmp()
        Dim ms As New System.IO.MemoryStream(dest)
        bmp = Image.FromStream(ms)
    End Sub
End Class
