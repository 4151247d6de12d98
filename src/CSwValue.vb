''' <summary>
''' Holds a switch byte and a value byte as a two-byte record. CScene keeps eight of these for its
''' output channels, setting SW to 1 and Value to the output volume level.
''' </summary>
Public Class CSwValue
    Inherits CBaseData
    '----------------------------------------------------
    Private m_SW As Byte            'Cutボタン
    Private m_Value As Byte         'Volレベル
    '----------------------------------------------------
    Public Property SW() As Byte
        Get
            Return m_SW
        End Get
        Set(ByVal value As Byte)
            m_SW = value
        End Set
    End Property
    Public Property Value() As Byte
        Get
            Return m_Value
        End Get
        Set(ByVal value As Byte)
            m_Value = value
        End Set
    End Property
    '----------------------------------------------------
    Public Overrides Function ToByteArray() As Byte()
        Dim ret As New ArrayList
        ' SW comes before Value, the order FromByteArray reads them back.
        ret.Add(m_SW)
        ret.Add(m_Value)
        Return CType(ret.ToArray(GetType(Byte)), Byte())
    End Function
    Public Overrides Sub FromByteArray(ByVal datas() As Byte, ByRef pos As Integer)
        ' Reads two bytes and advances pos by two.
        Me.SetByteData(m_SW, datas, pos)
        Me.SetByteData(m_Value, datas, pos)
    End Sub
    '----------------------------------------------------
    Public Sub Adjustment()
    End Sub
End Class
