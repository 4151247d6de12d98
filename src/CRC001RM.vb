''' <summary>
''' CRC001ｱｸｾｽｸﾗｽ
''' </summary>
Public Class CRC001RM
    Inherits CBaseData

    ''' <summary>
    ''' Zero means the unit is not connected; otherwise CRC001 stores the unit type plus one.
    ''' </summary>
    Private m_Connect As Byte
    Public Property Connect() As Byte
        Get
            Return m_Connect
        End Get
        Set(ByVal Value As Byte)
            m_Connect = Value
        End Set
    End Property

    ''' <summary>
    ''' Holds the unit ID minus one, as set by CRC001.
    ''' </summary>
    Private m_Address As Byte
    Public Property Address() As Byte
        Get
            Return m_Address
        End Get
        Set(ByVal Value As Byte)
            m_Address = Value
        End Set
    End Property

    ''' <summary>
    ''' CRC001 sets this to 1 when the set data's SelectionSystem is 0, and to 0 otherwise.
    ''' </summary>
    Private m_Switch As Byte
    Public Property [Switch]() As Byte
        Get
            Return m_Switch
        End Get
        Set(ByVal Value As Byte)
            m_Switch = Value
        End Set
    End Property

    ''' <summary>
    ''' Each record is three bytes, written as Connect, Address and Switch in that order;
    ''' FromByteArray reads them back in the same order.
    ''' </summary>
    Public Overrides Function ToByteArray() As Byte()
        Dim al As New ArrayList
        al.Add(m_Connect)
        al.Add(m_Address)
        al.Add(m_Switch)
        Return CType(al.ToArray(GetType(Byte)), Byte())
    End Function

    Public Overrides Sub FromByteArray(ByVal datas() As Byte, ByRef pos As Integer)
        SetByteData(m_Connect, datas, pos)
        SetByteData(m_Address, datas, pos)
        SetByteData(m_Switch, datas, pos)
    End Sub

    Public Sub Adjustment()
    End Sub

End Class
