' Holds one scene's settings for a CZP001T slot as an eight-byte record: three setting bytes, four
' reserved bytes and a Boundary byte, written and read in that order. The set-data methods
' exchange only the tone and the operating mode with the input's Zp001 settings. The reserved
' bytes and Boundary pass through the byte methods unchanged.
Option Strict On
Option Explicit On

''' <summary>
''' CZP001Tｱｸｾｽｸﾗｽ
''' </summary>
Public Class CZP001TScene
    Inherits CBaseData

    Private m_PreAnnounceTone As Byte
    Private m_OutputForm As Byte
    Private m_OperatingMode As Byte
    Private m_Reserved(3) As Byte
    Private m_Boundary As Byte

    Public Property PreAnnounceTone As Byte
        Get
            Return m_PreAnnounceTone
        End Get
        Set(ByVal Value As Byte)
            m_PreAnnounceTone = Value
        End Set
    End Property

    Public Property OutputForm As Byte
        Get
            Return m_OutputForm
        End Get
        Set(ByVal Value As Byte)
            m_OutputForm = Value
        End Set
    End Property

    Public Property OperatingMode As Byte
        Get
            Return m_OperatingMode
        End Get
        Set(ByVal Value As Byte)
            m_OperatingMode = Value
        End Set
    End Property

    Public Property Boundary As Byte
        Get
            Return m_Boundary
        End Get
        Set(ByVal Value As Byte)
            m_Boundary = Value
        End Set
    End Property

    Public Overrides Function ToByteArray() As Byte()
        Dim al As New ArrayList
        al.Add(m_PreAnnounceTone)
        al.Add(m_OutputForm)
        al.Add(m_OperatingMode)
        al.AddRange(m_Reserved)
        al.Add(m_Boundary)

        Return CType(al.ToArray(GetType(Byte)), Byte())
    End Function

    ''' <summary>
    ''' Reads the eight bytes back in the order ToByteArray writes them, with each call advancing
    ''' pos.
    ''' </summary>
    Public Overrides Sub FromByteArray(ByVal datas() As Byte, ByRef pos As Integer)
        SetByteData(m_PreAnnounceTone, datas, pos)
        SetByteData(m_OutputForm, datas, pos)
        SetByteData(m_OperatingMode, datas, pos)
        SetByteData(m_Reserved, datas, pos)
        SetByteData(m_Boundary, datas, pos)

    End Sub

    ''' <summary>
    ''' OutputForm is always set to 1 here and is not copied back by ToSetData.
    ''' </summary>
    Public Sub FromSetData(ByRef src As ClassInputData)
        m_PreAnnounceTone = ToByte(src.Zp001.PrepageTone)
        m_OutputForm = 1
        m_OperatingMode = CByte(src.Zp001.OperationMode)
    End Sub

    Public Sub ToSetData(ByRef dest As ClassInputData)
        ' Any nonzero tone byte reads back as True.
        dest.Zp001.PrepageTone = CBool(m_PreAnnounceTone)
        dest.Zp001.OperationMode = CInt(m_OperatingMode)
    End Sub

    Public Sub Adjustment()
    End Sub

End Class
