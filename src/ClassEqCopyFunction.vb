''' <summary>
''' Single-slot clipboard for entries of the ClassEqWorksData held in WorkData. Copy snapshots the
''' entry at Index into a private ClassEqWorkData, and Put writes that snapshot back over whichever
''' entry Index selects at that time. Both act only while Index lies in 0..EQ_ITEM_IDX_MAX, and Put
''' does nothing until a Copy has succeeded.
''' </summary>
Public Class ClassEqCopyFunction

    Private m_Index As Integer
    Private m_WorkData As ClassEqWorksData

    Public Property Index() As Integer
        Get
            Return m_Index
        End Get
        Set(ByVal value As Integer)
            m_Index = value
        End Set
    End Property

    Public Property WorkData() As ClassEqWorksData
        Get
            Return m_WorkData
        End Get
        Set(ByVal value As ClassEqWorksData)
            m_WorkData = value
        End Set
    End Property

    Public ReadOnly Property EnabledCopy() As Boolean
        Get
            Return m_Index >= 0 And m_Index <= EQ_ITEM_IDX_MAX
        End Get
    End Property

    Public ReadOnly Property EnabledPut() As Boolean
        Get
            Dim ret As Boolean = False
            If m_Index >= 0 And m_Index <= EQ_ITEM_IDX_MAX Then
                ret = m_IsCopy
            End If
            Return ret
        End Get
    End Property

    Public ReadOnly Property CopyType() As Integer
        Get
            Return m_CopyData.Type
        End Get
    End Property

    Private m_IsCopy As Boolean
    Private m_CopyData As New ClassEqWorkData

    Public Sub Copy()
        If m_Index >= 0 And m_Index <= EQ_ITEM_IDX_MAX Then
            m_CopyData.Copy(m_WorkData(m_Index))
            m_IsCopy = True
        End If
    End Sub

    Public Sub Put()
        If m_Index >= 0 And m_Index <= EQ_ITEM_IDX_MAX Then
            If m_IsCopy Then
                ' Copies values into the existing entry, so the snapshot stays unchanged and can
                ' be put again.
                m_WorkData(m_Index).Copy(m_CopyData)
            End If
        End If
    End Sub

End Class
