''' <summary>
''' Combines in one object the per-switch arrays indexed 0 to ZM_9014_SWITCH_IDX_MAX and the volume
''' selection fields with per-channel flags indexed 0 to ZM_9014_VOLUME_CH_IDX_MAX. FactorSelect is
''' the default property, and Clear resets both groups in two separate loops.
''' </summary>
<System.Serializable()> _
Public Class ClassZm9014Data
    ''' <summary>
    ''' New does not call Clear. A fresh instance already holds 0 and False everywhere, which is the
    ''' same state Clear produces.
    ''' </summary>
    Public Sub New()

    End Sub

    '   押下である
    Private m_FactorSelect(ZM_9014_SWITCH_IDX_MAX) As Integer
    ''' <summary>
    ''' The indexed accessors here have no range checks. Indices past their MAX constant throw
    ''' IndexOutOfRangeException.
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
    Private m_SceneNo(ZM_9014_SWITCH_IDX_MAX) As Integer
    Public Property SceneNo(ByVal idx As Integer) As Integer
        Get
            Return Me.m_SceneNo(idx)
        End Get
        Set(ByVal value As Integer)
            Me.m_SceneNo(idx) = value
        End Set
    End Property

    '   COUT No
    Private m_CoutNo(ZM_9014_SWITCH_IDX_MAX) As Integer
    Public Property CoutNo(ByVal idx As Integer) As Integer
        Get
            Return Me.m_CoutNo(idx)
        End Get
        Set(ByVal value As Integer)
            Me.m_CoutNo(idx) = value
        End Set
    End Property

    '   2点接触のステータス
    Private m_PointContactSw(ZM_9014_SWITCH_IDX_MAX) As Integer
    Public Property PointContactSw(ByVal idx As Integer) As Integer
        Get
            Return Me.m_PointContactSw(idx)
        End Get
        Set(ByVal value As Integer)
            Me.m_PointContactSw(idx) = value
        End Set
    End Property

    '   INPUT/OUTPUT選択
    Private m_InOutVolumeSelect As Integer
    Public Property InOutVolumeSelect() As Integer
        Get
            Return Me.m_InOutVolumeSelect
        End Get
        Set(ByVal value As Integer)
            Me.m_InOutVolumeSelect = value
        End Set
    End Property

    '   CH選択
    Private m_AllocVolSel(ZM_9014_VOLUME_CH_IDX_MAX) As Boolean
    ''' <summary>
    ''' This is not the default property here. Nonzero writes store True and True reads back as -1,
    ''' so a 1 written comes back as -1.
    ''' </summary>
    Public Property AllocVolSel(ByVal idx As Integer) As Integer
        Get
            Return CInt(Me.m_AllocVolSel(idx))
        End Get
        Set(ByVal value As Integer)
            Me.m_AllocVolSel(idx) = CBool(value)
        End Set
    End Property

    '   CH選択LED
    Private m_AllocVolLed As Integer
    Public Property AllocVolLed() As Integer
        Get
            Return Me.m_AllocVolLed
        End Get
        Set(ByVal value As Integer)
            Me.m_AllocVolLed = value
        End Set
    End Property

    ''' <summary>
    ''' Each loop runs over its own bound, so the switch arrays and the channel flags may differ in
    ''' length. Clear is only needed to reset an instance that has been used.
    ''' </summary>
    Public Sub Clear()
        '   COM1
        For i As Integer = 0 To ZM_9014_SWITCH_IDX_MAX
            Me.m_FactorSelect(i) = 0
            Me.m_SceneNo(i) = 0
            Me.m_CoutNo(i) = 0
            Me.m_PointContactSw(i) = 0
        Next

        '   COM2
        For i As Integer = 0 To ZM_9014_VOLUME_CH_IDX_MAX
            Me.m_InOutVolumeSelect = 0
            Me.m_AllocVolSel(i) = False
            Me.m_AllocVolLed = 0
        Next
    End Sub
End Class
