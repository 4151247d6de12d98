''' <summary>
''' Holds one input's ducker setting as a three-byte record and maps it to and from a
''' ClassDuckerData. OnOff becomes SW, Priority becomes Half, and Depth becomes Level.
''' </summary>
Public Class CDucker
    Inherits CBaseData
    '----------------------------------------------------
    Private m_SW As Byte
    Private m_Half As Byte
    Private m_Level As Byte
    '----------------------------------------------------
    Public Property SW() As Byte
        Get
            Return m_SW
        End Get
        Set(ByVal value As Byte)
            m_SW = value
        End Set
    End Property
    Public Property Half() As Byte
        Get
            Return m_Half
        End Get
        Set(ByVal value As Byte)
            m_Half = value
        End Set
    End Property
    Public Property Level() As Byte
        Get
            Return m_Level
        End Get
        Set(ByVal value As Byte)
            m_Level = value
        End Set
    End Property
    '----------------------------------------------------
    Public Overrides Function ToByteArray() As Byte()
        Dim ret As New ArrayList
        ret.Add(m_SW)
        ret.Add(m_Half)
        ret.Add(m_Level)
        ' Bytes go out as SW, Half, Level, the order FromByteArray reads them.
        Return CType(ret.ToArray(GetType(Byte)), Byte())
    End Function
    Public Overrides Sub FromByteArray(ByVal datas() As Byte, ByRef pos As Integer)
        Me.SetByteData(m_SW, datas, pos)
        Me.SetByteData(m_Half, datas, pos)
        Me.SetByteData(m_Level, datas, pos)
    End Sub
    '----------------------------------------------------
    Public Sub FromSetData(ByRef src As ClassDuckerData)
        ' ToByte stores True as 1 and False as 0.
        m_SW = ToByte(src.OnOff)
        m_Half = CType(src.Priority, Byte)
        ' CType raises OverflowException if Depth is outside 0 to 255.
        m_Level = CType(src.Depth, Byte)
    End Sub
    Public Sub ToSetData(ByRef dest As ClassDuckerData)
        ' Any nonzero SW reads as on, so a byte of 2 from a buffer also gives True.
        dest.OnOff = (m_SW <> 0)
        dest.Priority = m_Half
        dest.Depth = m_Level
    End Sub
    '----------------------------------------------------
    Public Sub Adjustment()
    End Sub
End Class
