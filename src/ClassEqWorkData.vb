''' <summary>
''' Editable settings of one EQ item: a type code, integer frequency, gain and Q, and an enable
''' flag. Changing Type through its setter loads that type's defaults and disables the item, whereas
''' Copy and Clear write m_Type directly and apply no defaults. Equal treats any two disabled items
''' as equal, whatever their other fields hold.
''' </summary>
Public Class ClassEqWorkData
    ''' <summary>
    ''' PEQ default Freq for each Index 0..9; HPF and LPF each use the single default that follows.
    ''' </summary>
    Private FREQ_PEQ_DEF As Integer() = New Integer() {2, 5, 8, 11, 14, 17, 20, 23, 26, 29}
    Private FREQ_HPF_DEF As Integer = 0
    Private FREQ_LPF_DEF As Integer = 30
    Private GAIN_DEF As Integer = 12
    Private Q_DEF As Integer = 4
    Private m_Index As Integer
    Private m_Type As Integer
    Private m_Freq As Integer
    Private m_Gain As Integer
    Private m_Q As Integer
    Private m_Enable As Boolean

    Public Property Index() As Integer
        Get
            Return m_Index
        End Get
        Set(ByVal value As Integer)
            m_Index = value
        End Set
    End Property

    Public Property Type() As Integer
        Get
            Return m_Type
        End Get
        Set(ByVal value As Integer)
            ' Assigning the current type again changes nothing, so edited values survive; only a
            ' real change resets defaults. Example: switching Index 3 to PEQ gives Freq 11, Gain
            ' 12 and Q 4. HPF and LPF change only Freq, THR changes no values, and every real
            ' change clears Enable.
            If m_Type <> value Then
                m_Type = value
                Select Case m_Type
                    Case EQITEM_TYPE_THR 'STEP1
                    Case EQITEM_TYPE_PEQ 'PEQ,STEP2
                        If m_Index >= 0 And m_Index <= 9 Then
                            m_Freq = FREQ_PEQ_DEF(m_Index)
                        End If
                        m_Gain = GAIN_DEF
                        m_Q = Q_DEF
                    Case EQITEM_TYPE_HPF 'HPF,STEP3
                        m_Freq = FREQ_HPF_DEF
                    Case EQITEM_TYPE_LPF 'LPF,STEP4
                        m_Freq = FREQ_LPF_DEF
                End Select
                m_Enable = False
            End If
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

    Public Property Enable() As Boolean
        Get
            Return m_Enable
        End Get
        Set(ByVal value As Boolean)
            m_Enable = value
        End Set
    End Property

    ''' <summary>
    ''' Freq, Gain and Q keep their values; only the type and the enable flag are reset.
    ''' </summary>
    Public Sub Clear()
        m_Type = 0
        m_Enable = False
    End Sub

    ''' <summary>
    ''' Index is not copied, so the target keeps its slot and its Index-keyed defaults.
    ''' </summary>
    Public Sub Copy(ByRef from As ClassEqWorkData)
        With from
            m_Type = .Type
            m_Gain = .Gain
            m_Q = .Q
            m_Freq = .Freq
            m_Enable = .Enable
        End With
    End Sub

    Public Function Equal(ByRef op As ClassEqWorkData) As Boolean
        Dim ret As Boolean
        If m_Type = op.Type And _
           m_Gain = op.Gain And _
           m_Q = op.Q And _
           m_Freq = op.Freq And _
           m_Enable = op.Enable Then
            ret = True
        Else
            If Not m_Enable And Not op.Enable Then
                ret = True
            Else
                ret = False
            End If
        End If
        Return ret
    End Function
End Class
