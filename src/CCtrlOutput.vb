''' <summary>
''' Holds one control-output setting as a three-byte record (Kind, Scene, Ch) and converts it to and
''' from a ClassCoutData. Selection is stored in Scene when Use is 2 and in Ch otherwise. ToSetData
''' reads back the same field, so a round trip keeps both Use and Selection.
''' </summary>
Public Class CCtrlOutput
    Inherits CBaseData
    '----------------------------------------------------
    Private m_Kind As Byte                          'シーン/出力ch/
    Private m_Scene As Byte
    Private m_Ch As Byte                            '入力ch
    '----------------------------------------------------
    Public Property Kind() As Byte
        Get
            Return m_Kind
        End Get
        Set(ByVal value As Byte)
            m_Kind = value
        End Set
    End Property
    Public Property Scene() As Byte
        Get
            Return m_Scene
        End Get
        Set(ByVal value As Byte)
            m_Scene = value
        End Set
    End Property
    Public Property Ch() As Byte
        Get
            Return m_Ch
        End Get
        Set(ByVal value As Byte)
            m_Ch = value
        End Set
    End Property
    '----------------------------------------------------
    Public Overrides Function ToByteArray() As Byte()
        Dim ret As New ArrayList
        ret.Add(m_Kind)
        ret.Add(m_Scene)
        ret.Add(m_Ch)
        ' The order Kind, Scene, Ch must match FromByteArray.
        Return CType(ret.ToArray(GetType(Byte)), Byte())
    End Function
    Public Overrides Sub FromByteArray(ByVal datas() As Byte, ByRef pos As Integer)
        Me.SetByteData(m_Kind, datas, pos)
        Me.SetByteData(m_Scene, datas, pos)
        Me.SetByteData(m_Ch, datas, pos)
    End Sub
    '----------------------------------------------------
    Public Sub FromSetData(ByRef src As ClassCoutData)
        '"Use, Byte"
        'Close | Recall | Scene
        m_Kind = CType(src.Use, Byte)
        ' Use 2 with Selection 3 gives Scene 3, Ch 0; Use 1 with Selection 3 gives Scene 0, Ch 3.
        If src.Use = 2 Then
            m_Scene = CType(src.Selection, Byte)
            m_Ch = 0
        Else
            m_Scene = 0
            m_Ch = CType(src.Selection, Byte)
        End If
    End Sub
    Public Sub ToSetData(ByRef dest As ClassCoutData)
        '"Use, Byte"
        'Close,Recall,Scene
        dest.Use = m_Kind
        ' This branches on the Use value just written, so it picks the same field that FromSetData
        ' filled.
        If dest.Use = 2 Then
            dest.Selection = m_Scene
        Else
            dest.Selection = m_Ch
        End If
    End Sub
    '----------------------------------------------------
    Public Sub Adjustment()
    End Sub
End Class
