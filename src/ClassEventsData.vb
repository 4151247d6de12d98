' Holds thirty-two event entries and a PowerOn value. The entries are created once in the
' constructor, then reset, copied and compared one at a time through each ClassEventData's own
' Clear, Copy and Equal. Like its entries, the class is marked Serializable, so the full set can
' be stored as one object graph.
Option Strict Off
Option Explicit On
<Serializable()> Public Class ClassEventsData
    Private m_PowerOn As Integer
    Public Property PowerOn() As Integer
        Get
            PowerOn = m_PowerOn
        End Get
        Set(ByVal Value As Integer)
            m_PowerOn = Value
        End Set
    End Property

    ''' <summary>
    ''' An upper bound of 31 gives thirty-two slots, indices 0 to 31.
    ''' </summary>
    Private m_Item(31) As ClassEventData

    Public Sub New()
        Dim i As Integer
        For i = LBound(m_Item) To UBound(m_Item)
            m_Item(i) = New ClassEventData
        Next i
    End Sub

    Default Public Property Item(ByVal idx As Integer) As ClassEventData
        Get
            ' Returns Nothing for any index outside 0 to 31.
            Item = Nothing
            If idx >= LBound(m_Item) And idx <= UBound(m_Item) Then
                Item = m_Item(idx)
            End If
        End Get
        Set(ByVal Value As ClassEventData)
            If idx >= LBound(m_Item) And idx <= UBound(m_Item) Then
                m_Item(idx) = Value
            End If
        End Set
    End Property

    Public Sub Clear()
        Dim i As Integer
        ' PowerOn is reset to 32, one past the highest item index, not to 0.
        m_PowerOn = 32
        For i = LBound(m_Item) To UBound(m_Item)
            m_Item(i).Clear()
        Next i
    End Sub

    Public Sub Copy(ByRef from As ClassEventsData)
        With from
            Dim i As Integer
            m_PowerOn = .PowerOn
            For i = LBound(m_Item) To UBound(m_Item)
                m_Item(i).Copy(.Item(i))
            Next i
        End With
    End Sub

    Public Function Equal(ByRef op As ClassEventsData) As Boolean
        Dim i As Integer
        Equal = True
        With op
            ' A PowerOn mismatch decides the result before any item is compared.
            If m_PowerOn <> .PowerOn Then
                Equal = False
                Exit Function
            End If

            For i = LBound(m_Item) To UBound(m_Item)
                If m_Item(i).Equal(.Item(i)) = False Then
                    Equal = False
                    Exit Function
                End If
            Next
        End With
    End Function
End Class
