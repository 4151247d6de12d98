''' <summary>
''' Holds twelve slot numbers and twelve ClassCinData entries, both indexed 0 to 11, with
''' range-checked accessors. New fills every entry with a ClassCinData, so Clear, Copy and Equal can
''' call each entry's own Clear, Copy and Equal. The slot numbers take no part in Clear, Copy or
''' Equal.
''' </summary>
<System.Serializable()> _
Public Class ClassZmCinsData
    ' Key(=1)
    '*********************************************************************************************
    '*  2005.02.07
    '*      手動の初期ボタン設定を保持する
    '*********************************************************************************************
    Private m_SlotNo(11) As Integer
    ''' <summary>
    ''' Out-of-range reads return 0, the Integer default, because no Return runs; out-of-range
    ''' writes are ignored. For example, SlotNo(12) reads 0.
    ''' </summary>
    Public Property SlotNo(ByVal idx As Integer) As Integer
        Get
            If idx >= LBound(m_SlotNo) And idx <= UBound(m_SlotNo) Then
                Return m_SlotNo(idx)
            End If
        End Get
        Set(ByVal Value As Integer)
            If idx >= LBound(m_SlotNo) And idx <= UBound(m_SlotNo) Then
                m_SlotNo(idx) = Value
            End If
        End Set
    End Property

    Private m_Item(11) As ClassCinData
    ''' <summary>
    ''' Out-of-range reads return Nothing, and out-of-range writes are ignored. Clear, Copy and
    ''' Equal expect every entry at 0 to 11 to be non-Nothing.
    ''' </summary>
    Default Public Property Item(ByVal idx As Integer) As ClassCinData
        Get
            If idx >= LBound(m_Item) And idx <= UBound(m_Item) Then
                Return m_Item(idx)
            Else
                Return Nothing
            End If
        End Get
        Set(ByVal Value As ClassCinData)
            If idx >= LBound(m_Item) And idx <= UBound(m_Item) Then
                m_Item(idx) = Value
            End If
        End Set
    End Property
    '*********************************************************************************************

    Public Sub New()
        Dim i As Integer = 0
        Dim lower As Integer = 0
        Dim upper As Integer = 0

        lower = LBound(m_Item)
        upper = UBound(m_Item)

        For i = lower To upper
            m_Item(i) = New ClassCinData()
        Next
    End Sub

    Public Sub Clear()
        Dim i As Integer = 0
        Dim lower As Integer = 0
        Dim upper As Integer = 0

        lower = LBound(m_Item)
        upper = UBound(m_Item)

        For i = lower To upper
            m_Item(i).Clear()
        Next
    End Sub

    Public Sub Copy(ByRef from As ClassZmCinsData)
        Dim i As Integer = 0
        Dim lower As Integer = 0
        Dim upper As Integer = 0

        With from
            lower = LBound(m_Item)
            upper = UBound(m_Item)

            For i = lower To upper
                ' This object keeps its own entry objects and passes each matching entry of from
                ' to that entry's Copy.
                m_Item(i).Copy(.Item(i))
            Next
        End With
    End Sub

    Public Function Equal(ByRef op As ClassZmCinsData) As Boolean
        Dim i As Integer = 0
        Dim lower As Integer = 0
        Dim upper As Integer = 0
        Dim bEqual As Boolean = True

        With op
            lower = LBound(m_Item)
            upper = UBound(m_Item)

            For i = lower To upper
                ' Entries are compared in index order, and the loop stops at the first mismatch.
                ' The result is therefore True only when all twelve entries match.
                If (m_Item(i).Equal(.Item(i)) = False) Then
                    bEqual = False
                    Exit For
                End If
            Next
        End With

        Return bEqual
    End Function

End Class
