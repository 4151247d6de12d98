''' <summary>
''' Holds four parallel integer arrays, each indexed 0 to ZM_9013_SWITCH_IDX_MAX, exposed through
''' indexed properties. FactorSelect is the default property, so data(i) reads it, and New runs
''' Clear so every element starts at 0.
''' </summary>
<System.Serializable()> _
Public Class ClassZm9013Data
    Public Sub New()
        Clear()
    End Sub

    '   押下である
    Private m_FactorSelect(ZM_9013_SWITCH_IDX_MAX) As Integer
    ''' <summary>
    ''' There is no range check. An index outside 0 to ZM_9013_SWITCH_IDX_MAX throws
    ''' IndexOutOfRangeException, as it does for the other three properties.
    ''' </summary>
    Default Public Property FactorSelect(ByVal idx As Integer) As Integer
        Get
            Return Me.m_FactorSelect(idx)
        End Get
        Set(ByVal value As Integer)
            Me.m_FactorSelect(idx) = value
        End Set
    End Property

    '   シーンNo
    Private m_SceneNo(ZM_9013_SWITCH_IDX_MAX) As Integer
    Public Property SceneNo(ByVal idx As Integer) As Integer
        Get
            Return Me.m_SceneNo(idx)
        End Get
        Set(ByVal value As Integer)
            Me.m_SceneNo(idx) = value
        End Set
    End Property

    '   COUT No
    Private m_CoutNo(ZM_9013_SWITCH_IDX_MAX) As Integer
    Public Property CoutNo(ByVal idx As Integer) As Integer
        Get
            Return Me.m_CoutNo(idx)
        End Get
        Set(ByVal value As Integer)
            Me.m_CoutNo(idx) = value
        End Set
    End Property

    '   2点接触のステータス
    Private m_PointContactSw(ZM_9013_SWITCH_IDX_MAX) As Integer
    Public Property PointContactSw(ByVal idx As Integer) As Integer
        Get
            Return Me.m_PointContactSw(idx)
        End Get
        Set(ByVal value As Integer)
            Me.m_PointContactSw(idx) = value
        End Set
    End Property

    ''' <summary>
    ''' One loop covers all four arrays because they share the same bounds. Changing the size
    ''' therefore means changing all four declarations together.
    ''' </summary>
    Public Sub Clear()
        For i As Integer = 0 To ZM_9013_SWITCH_IDX_MAX
            Me.m_FactorSelect(i) = 0
            Me.m_SceneNo(i) = 0
            Me.m_CoutNo(i) = 0
            Me.m_PointContactSw(i) = 0
        Next
    End Sub
End Class
