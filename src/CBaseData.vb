''' <summary>
''' Base class for fixed-layout records that convert to and from flat byte arrays. A subclass
''' overrides ToByteArray to append its fields in a set order, and FromByteArray to read them back
''' in that same order. FromByteArray moves a shared ByRef pos cursor, so nested records can be
''' decoded one after another from one buffer. The SetByteData overloads are the read helpers;
''' GetByteData and ToByte help with writing.
''' </summary>
Public Class CBaseData
    '----------------------------------------------------
    Public Const NOT_USED As Integer = 0
    '----------------------------------------------------
    Public Const STS_NONE As Integer = &HFF
    '----------------------------------------------------
    Public Overridable Function ToByteArray() As Byte()
        ' The base record has no bytes of its own.
        Return Nothing
    End Function
    Public Overridable Sub FromByteArray(ByVal datas() As Byte, ByRef pos As Integer)
    End Sub
    '----------------------------------------------------
    Public Sub SetByteData(ByRef dest As Byte, _
    ByVal source() As Byte, ByRef pos As Integer)
        'バイトイメージをセットします
        dest = source(pos)
        pos += 1
    End Sub
    Public Sub SetByteData(ByRef dest As UInt16, _
    ByVal source() As Byte, ByRef pos As Integer)
        'バイトイメージをセットします
        dest = source(pos)                      '  上位バイト
        ' High byte first: bytes 0x12, 0x34 give 0x1234.
        dest = (dest << 8) + source(pos + 1)    '+ 下位バイト
        pos += 2
    End Sub
    Public Sub SetByteData(ByRef dest As String, _
    ByVal source() As Byte, ByRef pos As Integer, ByVal count As Integer)
        'バイトイメージをセットします
        Dim endChars() As Char = {ChrW(0)}   '文字列終端: \0
        dest = System.Text.Encoding.ASCII.GetString(source, pos, count)
        ' Trim removes NUL characters from both ends, so a zero-padded field holding "AB" reads
        ' back as "AB".
        dest = dest.Trim(endChars)
        pos += count
    End Sub
    Public Sub SetByteData(ByRef dest() As Byte, _
    ByVal source() As Byte, ByRef pos As Integer)
        'バイトイメージをセットします
        Array.Copy(source, pos, dest, 0, dest.Length)
        ' dest must already be allocated, because its length decides how many bytes are copied and
        ' how far pos moves.
        pos += dest.Length
    End Sub
    '----------------------------------------------------
    Public Function GetByteData(ByRef value As UInt16) As Byte()
        'バイトイメージを取得します
        Dim buf() As Byte = BitConverter.GetBytes(value)
        Dim ret() As Byte = New Byte(1) {}
        ' Swapping the BitConverter bytes puts the high byte first on little-endian hosts, so
        ' 0x1234 becomes {0x12, 0x34}.
        ret(0) = buf(1) : ret(1) = buf(0)   '  上位バイト
        Return ret                          '+ 下位バイト
    End Function
    '----------------------------------------------------
    Public Function ToByte(ByVal value As Boolean) As Byte
        Dim ret As Byte
        If value Then
            ret = 1
        Else
            ret = 0
        End If
        Return ret
    End Function
End Class
