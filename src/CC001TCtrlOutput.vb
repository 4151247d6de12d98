''' <summary>
''' CC001Tｱｸｾｽｸﾗｽ
''' </summary>
Public Class CC001TCtrlOutput
    Inherits CBaseData

    Private m_CtrlOutput As New CCtrlOutput
    Public Property CtrlOutput() As CCtrlOutput
        Get
            Return m_CtrlOutput
        End Get
        Set(ByVal Value As CCtrlOutput)
            m_CtrlOutput = Value
        End Set
    End Property

    ''' <summary>
    ''' Twelve reserved bytes and Boundary follow the CCtrlOutput bytes in each record and are kept
    ''' exactly as read.
    ''' </summary>
    Private m_Reserved(11) As Byte
    Private m_Boundary As Byte
    Public Property Boundary() As Byte
        Get
            Return m_Boundary
        End Get
        Set(ByVal Value As Byte)
            m_Boundary = Value
        End Set
    End Property

    ''' <summary>
    ''' The record layout is the CCtrlOutput bytes, then the reserved bytes, then Boundary;
    ''' FromByteArray reads them in the same order.
    ''' </summary>
    Public Overrides Function ToByteArray() As Byte()
        Dim al As New ArrayList
        al.AddRange(m_CtrlOutput.ToByteArray)
        al.AddRange(m_Reserved)
        al.Add(m_Boundary)
        Return CType(al.ToArray(GetType(Byte)), Byte())
    End Function

    Public Overrides Sub FromByteArray(ByVal datas() As Byte, ByRef pos As Integer)
        m_CtrlOutput.FromByteArray(datas, pos)
        SetByteData(m_Reserved, datas, pos)
        SetByteData(m_Boundary, datas, pos)
    End Sub

    ''' <summary>
    ''' Use 2 stores Selection as Scene, and any other use stores it as Ch; the other field keeps
    ''' whatever it held.
    ''' </summary>
    Public Sub FromSetData(ByRef src As ClassCoutData)
        m_CtrlOutput.Kind = CByte(src.Use)
        If src.Use = 2 Then '録音再生の場合はシーン指定
            m_CtrlOutput.Scene = CByte(src.Selection)
        Else
            m_CtrlOutput.Ch = CByte(src.Selection)
        End If
    End Sub

    Public Sub ToSetData(ByRef dest As ClassCoutData)
        dest.Use = m_CtrlOutput.Kind
        ' dest.Use was just set from Kind, so this branch follows the stored kind.
        If dest.Use = 2 Then '録音再生の場合はシーン指定
            dest.Selection = m_CtrlOutput.Scene
        Else
            dest.Selection = m_CtrlOutput.Ch
        End If
    End Sub

    Public Sub Adjustment()
    End Sub

End Class
