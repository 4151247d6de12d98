' Holds twelve equalizer work entries and lookup tables that turn an index into a frequency, gain
' or Q value. The constructor fills every slot with a new ClassEqWorkData. Clear, SetAllEnable,
' Copy and Equal then walk all twelve slots in index order and hand the work to each entry. Copy
' and Equal read the other object at the same positions, so both sides need an entry in every
' slot.
Option Strict Off
Option Explicit On

Public Class ClassEqWorksData
    ''' <summary>
    ''' 31 frequencies in hertz at indices 0 to 30; index 17 gives 1000.0.
    ''' </summary>
    Private FREQ_VALUE() As Double = {20.0, 25.0, 31.5, 40.0, 50.0, 63.0, 80.0, 100.0, 125.0, 160.0, 200.0, 250.0, 315.0, 400.0, 500.0, 630.0, 800.0, 1000.0, 1250.0, 1600.0, 2000.0, 2500.0, 3150.0, 4000.0, 5000.0, 6300.0, 8000.0, 10000.0, 12500.0, 16000.0, 20000.0}
    ''' <summary>
    ''' 25 gains where each value is its index minus 12, so index 0 gives -12.0, index 12 gives 0.0
    ''' and index 24 gives 12.0.
    ''' </summary>
    Private GAIN_VALUE() As Double = {-12.0, -11.0, -10.0, -9.0, -8.0, -7.0, -6.0, -5.0, -4.0, -3.0, -2.0, -1.0, 0.0, 1.0, 2.0, 3.0, 4.0, 5.0, 6.0, 7.0, 8.0, 9.0, 10.0, 11.0, 12.0}
    ''' <summary>
    ''' Eight Q choices at indices 0 to 7.
    ''' </summary>
    Private Q_VALUE() As Double = {0.3, 0.5, 0.7, 1.0, 1.5, 2.0, 3.0, 5.0}

    Public ReadOnly Property FreqValue(ByVal idx As Integer) As Double
        Get
            ' For an index outside the table the Get ends without a Return, so the property yields
            ' 0.0 and raises no error; GainValue and QValue behave the same way.
            If idx >= LBound(FREQ_VALUE) And idx <= UBound(FREQ_VALUE) Then
                Return FREQ_VALUE(idx)
            End If
        End Get
    End Property

    Public ReadOnly Property GainValue(ByVal idx As Integer) As Double
        Get
            If idx >= LBound(GAIN_VALUE) And idx <= UBound(GAIN_VALUE) Then
                Return GAIN_VALUE(idx)
            End If
        End Get
    End Property


    Public ReadOnly Property QValue(ByVal idx As Integer) As Double
        Get
            If idx >= LBound(Q_VALUE) And idx <= UBound(Q_VALUE) Then
                Return Q_VALUE(idx)
            End If
        End Get
    End Property

    ''' <summary>
    ''' An upper bound of 11 gives twelve slots, 0 to 11, and the constructor fills each one.
    ''' </summary>
    Private m_Item(11) As ClassEqWorkData
    Public Sub New()
        Dim i As Integer
        For i = LBound(m_Item) To UBound(m_Item)
            m_Item(i) = New ClassEqWorkData
        Next i
    End Sub

    Default Public Property Item(ByVal idx As Integer) As ClassEqWorkData
        Get
            If idx >= LBound(m_Item) And idx <= UBound(m_Item) Then
                ' For an out-of-range index the result is never assigned, so the getter returns
                ' Nothing, and the setter ignores writes to such indices.
                Item = m_Item(idx)
            End If
        End Get
        Set(ByVal Value As ClassEqWorkData)
            If idx >= LBound(m_Item) And idx <= UBound(m_Item) Then
                m_Item(idx) = Value
            End If
        End Set
    End Property

    Public Sub Clear()
        Dim i As Integer
        For i = LBound(m_Item) To UBound(m_Item)
            ' Each entry is reset in place, so every slot must hold an object; a slot holding
            ' Nothing raises a NullReferenceException here.
            m_Item(i).Clear()
        Next i
    End Sub

    Public Sub SetAllEnable(ByVal bEn As Boolean)
        Dim i As Integer
        For i = LBound(m_Item) To UBound(m_Item)
            m_Item(i).Enable = bEn
        Next i
    End Sub

    Public Sub Copy(ByRef from As ClassEqWorksData)
        With from
            Dim i As Integer
            For i = LBound(m_Item) To UBound(m_Item)
                ' Each source entry is passed to the matching entry's Copy, so this object keeps
                ' its own entry instances and does not take the source's references.
                m_Item(i).Copy(.Item(i))
            Next i
        End With
    End Sub

    Public Function Equal(ByRef op As ClassEqWorksData) As Boolean
        Equal = True
        With op
            Dim i As Integer
            For i = LBound(m_Item) To UBound(m_Item)
                ' Returns False at the first slot whose entries differ, and True only when all
                ' twelve compare equal.
                If m_Item(i).Equal(.Item(i)) = False Then
                    Equal = False
                    Exit For
                End If
            Next i
        End With
    End Function
End Class
