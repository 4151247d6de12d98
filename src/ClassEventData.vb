' Stores the settings of one event: several integer fields and three fixed-size arrays holding
' eight output flags, twelve sync-out flags and four selection values. The arrays are reached
' through indexed properties that ignore out-of-range writes and return False or 0 for
' out-of-range reads. Clear, Copy and Equal each visit the same fields in the same order, so a new
' field must be added to all three to be reset, copied and compared. The Serializable attribute
' lets .NET serialization write the whole object, arrays included.
Option Strict Off
Option Explicit On
<Serializable()> Public Class ClassEventData
    Private m_Use As Integer
    Public Property Use() As Integer
        Get
            Use = m_Use
        End Get
        Set(ByVal Value As Integer)
            m_Use = value
        End Set
    End Property

    Private m_Input As Integer
    Public Property Input() As Integer
        Get
            Input = m_Input
        End Get
        Set(ByVal Value As Integer)
            m_Input = value
        End Set
    End Property

    ''' <summary>
    ''' Indices 0 to 7. Output is the default property, so ev(i) reads or writes output flag i.
    ''' </summary>
    Private m_Output(7) As Boolean
    Default Public Property Output(ByVal idx As Integer) As Boolean
        Get
            ' For a read outside 0 to 7 the result is never assigned, so it returns False.
            If idx >= LBound(m_Output) And idx <= UBound(m_Output) Then
                Output = m_Output(idx)
            End If
        End Get
        Set(ByVal Value As Boolean)
            If idx >= LBound(m_Output) And idx <= UBound(m_Output) Then
                m_Output(idx) = value
            End If
        End Set
    End Property

    Private m_Trigger As Integer
    Public Property Trigger() As Integer
        Get
            Trigger = m_Trigger
        End Get
        Set(ByVal Value As Integer)
            m_Trigger = value
        End Set
    End Property

    Private m_Signal As Integer
    Public Property Signal() As Integer
        Get
            Signal = m_Signal
        End Get
        Set(ByVal Value As Integer)
            m_Signal = value
        End Set
    End Property

    Private m_BusyInput As Integer
    Public Property BusyInput() As Integer
        Get
            BusyInput = m_BusyInput
        End Get
        Set(ByVal Value As Integer)
            m_BusyInput = value
        End Set
    End Property

    ''' <summary>
    ''' Indices 0 to 11; an out-of-range read returns False and an out-of-range write is dropped.
    ''' </summary>
    Private m_SyncOut(11) As Boolean
    Public Property SyncOut(ByVal idx As Integer) As Boolean
        Get
            If idx >= LBound(m_SyncOut) And idx <= UBound(m_SyncOut) Then
                SyncOut = m_SyncOut(idx)
            End If
        End Get
        Set(ByVal Value As Boolean)
            If idx >= LBound(m_SyncOut) And idx <= UBound(m_SyncOut) Then
                m_SyncOut(idx) = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Indices 0 to 3; an out-of-range read returns 0 and an out-of-range write is dropped.
    ''' </summary>
    Private m_Selection(3) As Integer
    Public Property Selection(ByVal idx As Integer) As Integer
        Get
            If idx >= LBound(m_Selection) And idx <= UBound(m_Selection) Then
                Selection = m_Selection(idx)
            End If
        End Get
        Set(ByVal Value As Integer)
            If idx >= LBound(m_Selection) And idx <= UBound(m_Selection) Then
                m_Selection(idx) = value
            End If
        End Set
    End Property


    Public Sub Clear()
        Dim i As Integer
        ' Every field goes back to zero or False, and the arrays keep their fixed sizes.
        m_Use = 0
        m_Input = 0
        For i = LBound(m_Output) To UBound(m_Output)
            m_Output(i) = False
        Next i
        m_Trigger = 0
        m_Signal = 0
        m_BusyInput = 0
        For i = LBound(m_SyncOut) To UBound(m_SyncOut)
            m_SyncOut(i) = False
        Next i
        For i = LBound(m_Selection) To UBound(m_Selection)
            m_Selection(i) = 0
        Next i
    End Sub

    Public Sub Copy(ByRef from As ClassEventData)
        With from
            Dim i As Integer
            ' The source is read through its public properties one array element at a time, so
            ' this object's arrays are filled in place and never share the source's arrays.
            m_Use = .Use
            m_Input = .Input
            For i = LBound(m_Output) To UBound(m_Output)
                m_Output(i) = .Output(i)
            Next i
            m_Trigger = .Trigger
            m_Signal = .Signal
            m_BusyInput = .BusyInput
            For i = LBound(m_SyncOut) To UBound(m_SyncOut)
                m_SyncOut(i) = .SyncOut(i)
            Next i
            For i = LBound(m_Selection) To UBound(m_Selection)
                m_Selection(i) = .Selection(i)
            Next i
        End With
    End Sub

    Public Function Equal(ByRef op As ClassEventData) As Boolean
        Dim i As Integer
        Equal = True
        With op
            ' Or evaluates both sides, and a mismatch in either one sets the result to False.
            If m_Use <> .Use Or m_Input <> .Input Then
                Equal = False
                Exit Function
            End If
            ' Each check returns at the first difference, so the result stays True only when the
            ' scalars and all 24 array elements match.
            For i = LBound(m_Output) To UBound(m_Output)
                If m_Output(i) <> .Output(i) Then
                    Equal = False
                    Exit Function
                End If
            Next i
            If m_Trigger <> .Trigger Or m_Signal <> .Signal Or m_BusyInput <> .BusyInput Then
                Equal = False
                Exit Function
            End If
            For i = LBound(m_SyncOut) To UBound(m_SyncOut)
                If m_SyncOut(i) <> .SyncOut(i) Then
                    Equal = False
                    Exit Function
                End If
            Next i
            For i = LBound(m_Selection) To UBound(m_Selection)
                If m_Selection(i) <> .Selection(i) Then
                    Equal = False
                    Exit Function
                End If
            Next i
        End With
    End Function

End Class
