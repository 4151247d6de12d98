''' <summary>
''' Holds the remote volume assignment as a three-byte record of state, channel and target. The
''' fields are copied one for one to and from a ClassRemoteData as Use, Volume and ValidFor.
''' </summary>
Public Class CRemoteVolume
    Inherits CBaseData
    '----------------------------------------------------
    Private m_State As Byte = NOT_USED  'Use
    Private m_Channel As Byte = NOT_USED    'Volume(=16:MV)
    Private m_Target As Byte = NOT_USED '"Valid for" Output1-7
    '----------------------------------------------------
    Public Property State() As Byte
        Get
            Return m_State
        End Get
        Set(ByVal value As Byte)
            m_State = value
        End Set
    End Property
    Public Property Channel() As Byte
        Get
            Return m_Channel
        End Get
        Set(ByVal value As Byte)
            m_Channel = value
        End Set
    End Property
    Public Property Target() As Byte
        Get
            Return m_Target
        End Get
        Set(ByVal value As Byte)
            m_Target = value
        End Set
    End Property
    '----------------------------------------------------
    Public Overrides Function ToByteArray() As Byte()
        Dim ret As New ArrayList
        ' State, Channel, Target is the order FromByteArray reads.
        ret.Add(m_State)
        ret.Add(m_Channel)
        ret.Add(m_Target)
        Return CType(ret.ToArray(GetType(Byte)), Byte())
    End Function
    Public Overrides Sub FromByteArray(ByVal datas() As Byte, ByRef pos As Integer)
        Me.SetByteData(m_State, datas, pos)
        Me.SetByteData(m_Channel, datas, pos)
        Me.SetByteData(m_Target, datas, pos)
    End Sub
    '----------------------------------------------------
    Public Sub FromSetData(ByRef src As ClassRemoteData)
        '"Volume, Byte"
        m_State = CByte(src.Use)
        ' CByte raises OverflowException for values outside 0 to 255, so Use, Volume and ValidFor
        ' must fit in a byte.
        m_Channel = CByte(src.Volume)
        m_Target = CByte(src.ValidFor)
    End Sub
    Public Sub ToSetData(ByRef dest As ClassRemoteData)
        '"Volume, Byte"
        dest.Use = m_State
        ' Bytes are copied back unchanged, so FromSetData followed by ToSetData returns the same
        ' three values.
        dest.Volume = m_Channel
        dest.ValidFor = m_Target
    End Sub
    '----------------------------------------------------
    Public Sub Adjustment()
    End Sub
End Class
