''' <summary>
''' Holds a paging time and a paging mode as plain integers. Clear sets both to 0 and Copy takes
''' both from another instance; there is no Equal.
''' </summary>
<System.Serializable()> _
Public Class ClassZpModulePagingData
    '   鳴動時間
    Private m_PagingTime As Integer
    Public Property PagingTime() As Integer
        Get
            Return Me.m_PagingTime
        End Get
        Set(ByVal value As Integer)
            Me.m_PagingTime = value
        End Set
    End Property

    '   鳴動モード
    Private m_PagingMode As Integer
    Public Property PagingMode() As Integer
        Get
            Return Me.m_PagingMode
        End Get
        Set(ByVal value As Integer)
            Me.m_PagingMode = value
        End Set
    End Property

    Public Sub Clear()
        Me.m_PagingTime = 0
        Me.m_PagingMode = 0
    End Sub

    ''' <summary>
    ''' from is ByRef but only read, so the source object is not changed.
    ''' </summary>
    Public Sub Copy(ByRef from As ClassZpModulePagingData)
        With from
            Me.m_PagingTime = .PagingTime
            Me.m_PagingMode = .PagingMode
        End With
    End Sub
End Class
