''' <summary>
''' Serializable settings of one band: integer Freq, Gain and Q plus its slot Index. Clear restores
''' defaults keyed by Index, while Copy and Equal cover only Freq, Gain and Q.
''' </summary>
<Serializable()> _
Public Class ClassEqParamData
    ''' <summary>
    ''' Default Freq for each Index 0..9, read by Clear.
    ''' </summary>
    Public FREQ_DEFAULT As Integer() = New Integer() {2, 5, 8, 11, 14, 17, 20, 23, 26, 29}
    Private m_Index As Integer
    Private m_Freq As Integer
    Private m_Gain As Integer
    Private m_Q As Integer

    Public Property Index() As Integer
        Get
            Return m_Index
        End Get
        Set(ByVal value As Integer)
            m_Index = value
        End Set
    End Property

    Public Property Freq() As Integer
        Get
            Return m_Freq
        End Get
        Set(ByVal value As Integer)
            m_Freq = value
        End Set
    End Property

    Public Property Gain() As Integer
        Get
            Return m_Gain
        End Get
        Set(ByVal value As Integer)
            m_Gain = value
        End Set
    End Property

    Public Property Q() As Integer
        Get
            Return m_Q
        End Get
        Set(ByVal value As Integer)
            m_Q = value
        End Set
    End Property


    Public Sub Clear()
        ' An Index outside 0..9 leaves Freq unchanged. Gain is reset to enumGAIN.PM0 and Q to 4 in
        ' every case.
        If m_Index >= LBound(FREQ_DEFAULT) And m_Index <= UBound(FREQ_DEFAULT) Then
            m_Freq = FREQ_DEFAULT(m_Index)
        End If
        m_Gain = enumGAIN.PM0
        m_Q = 4
    End Sub

    Public Sub Copy(ByRef from As ClassEqParamData)
        With from
            m_Freq = .Freq
            m_Gain = .Gain
            m_Q = .Q
        End With
    End Sub

    Public Function Equal(ByRef op As ClassEqParamData) As Boolean
        Dim ret As Boolean

        With op
            If m_Freq = .Freq And m_Gain = .Gain And m_Q = .Q Then
                ret = True
            Else
                ret = False
            End If
        End With

        Return ret
    End Function

End Class
