''' <summary>
''' Holds one input channel as an 18-byte record: cut switch, volume level, eight cross-point
''' switches and eight cross-point levels. FromSetData fills it from a ClassInputData, and ToSetData
''' writes the level and cross-points back. SW is forced to 1 on the way in and is never written
''' back.
''' </summary>
Public Class CInputChannel
    Inherits CBaseData
    '----------------------------------------------------
    Private m_SW As Byte                'Cutボタン
    Private m_Level As Byte             'Volレベル
    ''' <summary>
    ''' These eight-element arrays fix the record length, since SetByteData copies exactly their
    ''' length.
    ''' </summary>
    Private m_Switches(7) As Byte       'Xポイント
    Private m_Levels(7) As Byte         'Xポイント・レベル
    '----------------------------------------------------
    Public Sub New()
    End Sub
    '----------------------------------------------------
    Public Property SW() As Byte
        Get
            Return m_SW
        End Get
        Set(ByVal value As Byte)
            m_SW = value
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
    Default Public Property Switches(ByVal idx As Integer) As Byte
        Get
            ' An index outside 0 to 7 reads as NOT_USED (0), and a write to it is ignored, so
            ' callers get no exception.
            If idx >= 0 And idx < m_Switches.GetLength(0) Then
                Return m_Switches(idx)
            Else
                Return NOT_USED
            End If
        End Get
        Set(ByVal value As Byte)
            If idx >= 0 And idx < m_Switches.GetLength(0) Then
                m_Switches(idx) = value
            End If
        End Set
    End Property
    Public Property Levels(ByVal idx As Integer) As Byte
        Get
            If idx >= 0 And idx < m_Levels.GetLength(0) Then
                Return m_Levels(idx)
            Else
                Return NOT_USED
            End If
        End Get
        Set(ByVal value As Byte)
            If idx >= 0 And idx < m_Levels.GetLength(0) Then
                m_Levels(idx) = value
            End If
        End Set
    End Property
    '----------------------------------------------------
    Public Overrides Function ToByteArray() As Byte()
        Dim ret As New ArrayList
        ret.Add(m_SW)
        ret.Add(m_Level)
        ' Layout is SW, Level, Switches 0 to 7, then Levels 0 to 7, matching the order
        ' FromByteArray reads.
        ret.AddRange(m_Switches)
        ret.AddRange(m_Levels)
        Return CType(ret.ToArray(GetType(Byte)), Byte())
    End Function
    Public Overrides Sub FromByteArray(ByVal datas() As Byte, ByRef pos As Integer)
        Me.SetByteData(m_SW, datas, pos)
        Me.SetByteData(m_Level, datas, pos)
        Me.SetByteData(m_Switches, datas, pos)
        Me.SetByteData(m_Levels, datas, pos)
    End Sub
    '----------------------------------------------------
    Public Sub FromSetData(ByRef src As ClassInputData)
        ' SW becomes 1 whatever the source holds.
        m_SW = 1
        m_Level = CType(src.Volume.Level, Byte)
        'Switches
        For i As Integer = 0 To 7
            ' True becomes 1 and False becomes 0.
            m_Switches(i) = ToByte(src.CrossPoint.Switches(i))
        Next
        'Levels
        For i As Integer = 0 To 7
            m_Levels(i) = CType(src.CrossPoint.Level(i), Byte)
        Next
    End Sub
    Public Sub ToSetData(ByRef dest As ClassInputData)
        ' SW has no counterpart in dest, so it is not written.
        dest.Volume.Level = m_Level
        'Switches
        For i As Integer = 0 To 7
            ' Any nonzero switch byte reads back as True.
            dest.CrossPoint.Switches(i) = (m_Switches(i) <> 0)
        Next
        'Levels
        For i As Integer = 0 To 7
            dest.CrossPoint.Level(i) = m_Levels(i)
        Next
    End Sub
    '----------------------------------------------------
    Public Sub Adjustment()
    End Sub
End Class
