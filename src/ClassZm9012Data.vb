''' <summary>
''' Holds an input/output selection value, an LED value and a Boolean flag per channel index 0 to
''' ZM_9012_VOLUME_CH_IDX_MAX. The flags are reachable as Integer through AllocVolSel and VolumeChs,
''' and as Boolean through Volume. New calls Clear, which sets everything to 0 or False.
''' </summary>
<System.Serializable()> _
Public Class ClassZm9012Data
    Public Sub New()
        Clear()
    End Sub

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
    Private m_AllocVolSel(ZM_9012_VOLUME_CH_IDX_MAX) As Boolean
    ''' <summary>
    ''' Integer view of the Boolean array. Any nonzero value stores True, and True reads back as -1
    ''' by CInt, so writing 1 and reading it gives -1; test against 0, not 1.
    ''' </summary>
    Default Public Property AllocVolSel(ByVal idx As Integer) As Integer
        Get
            Return CInt(Me.m_AllocVolSel(idx))
        End Get
        Set(ByVal value As Integer)
            Me.m_AllocVolSel(idx) = CBool(value)
        End Set
    End Property
    ''' <summary>Volume (as Boolean) and VolumeChs are other names of AllocVolSel.</summary>
    Public Property Volume(ByVal idx As Integer) As Boolean
        Get
            Return Me.m_AllocVolSel(idx)
        End Get
        Set(ByVal value As Boolean)
            Me.m_AllocVolSel(idx) = value
        End Set
    End Property
    ''' <summary>
    ''' Goes through the default property, so it gives the same -1 or 0 results as AllocVolSel.
    ''' </summary>
    Public Property VolumeChs(ByVal idx As Integer) As Integer
        Get
            Return AllocVolSel(idx)
        End Get
        Set(ByVal value As Integer)
            AllocVolSel(idx) = value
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

    Public Sub Clear()
        For i As Integer = 0 To ZM_9012_VOLUME_CH_IDX_MAX
            Me.m_InOutVolumeSelect = 0
            Me.m_AllocVolSel(i) = False
            Me.m_AllocVolLed = 0
        Next
    End Sub
End Class
