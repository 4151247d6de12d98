''' <summary>
''' Serializable, so both private fields are included when an instance goes through .NET
''' serialization.
''' </summary>
<System.Serializable()> Public Class ClassFilterData
    Private m_Hpf As Integer
    Private m_Lpf As Integer

    Public Property Hpf() As Integer
        Get
            Return m_Hpf
        End Get
        Set(ByVal Value As Integer)
            m_Hpf = Value
        End Set
    End Property

    Public Property Lpf() As Integer
        Get
            Return m_Lpf
        End Get
        Set(ByVal Value As Integer)
            m_Lpf = Value
        End Set
    End Property


    ''' <summary>
    ''' Resets both filters to the OFF member of their enums, stored as integers.
    ''' </summary>
    Public Sub Clear()
        m_Hpf = enumHPF.OFF
        m_Lpf = enumLPF.OFF
    End Sub

    ''' <summary>
    ''' Overwrites both fields from another instance; a Nothing argument raises
    ''' NullReferenceException.
    ''' </summary>
    Public Sub Copy(ByRef from As ClassFilterData)
        With from
            m_Hpf = .Hpf
            m_Lpf = .Lpf
        End With
    End Sub

    ''' <summary>
    ''' True only when both Hpf and Lpf match; And evaluates both comparisons.
    ''' </summary>
    Public Function Equal(ByRef op As ClassFilterData) As Boolean
        With op
            If m_Hpf = .Hpf And m_Lpf = .Lpf Then
                Return True
            Else
                Return False
            End If

        End With
    End Function

End Class
