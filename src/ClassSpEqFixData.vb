''' <summary>
''' Speaker-EQ preset table: for each enumSPEAKEREQ preset, the fixed EQ items it places ahead of an
''' output's own bands. The first commit holds no curve values for the presets, so every preset is
''' listed with no fixed items; the look-ups and DSP coefficients work from whatever the table holds.
''' </summary>
Public Class ClassSpEqFixData
    ''' <summary>One fixed item: enumEQTYPE, frequency (Hz), gain (dB) and Q.</summary>
    Private Structure SpEqItem
        Dim Type As Integer
        Dim Freq As Double
        Dim Gain As Double
        Dim Q As Double
    End Structure

    ' One row per enumSPEAKEREQ preset, in its order.
    Private m_Table As SpEqItem()() = New SpEqItem()() {
        New SpEqItem() {}, ' ALLFLAT
        New SpEqItem() {}, ' F122
        New SpEqItem() {}, ' F122LOWCUT
        New SpEqItem() {}, ' H1
        New SpEqItem() {}, ' H1LOWCUT
        New SpEqItem() {}, ' H2
        New SpEqItem() {}, ' H2LOWCUT
        New SpEqItem() {}, ' H3
        New SpEqItem() {}, ' H3LOWCUT
        New SpEqItem() {}, ' HB1
        New SpEqItem() {}, ' FB100
        New SpEqItem() {}, ' SWFORF122
        New SpEqItem() {}, ' SRS4
        New SpEqItem() {}, ' HX5
        New SpEqItem() {}, ' HX5LOWCUT
        New SpEqItem() {}, ' FB120
        New SpEqItem() {}, ' NOTUSED16
        New SpEqItem() {}, ' F1522
        New SpEqItem() {}, ' F2322
        New SpEqItem() {}, ' F2352
        New SpEqItem() {}, ' F2852
        New SpEqItem() {}, ' SRH2S
        New SpEqItem() {}, ' NOTUSED22
        New SpEqItem() {}, ' SRH2L
        New SpEqItem() {}, ' NOTUSED24
        New SpEqItem() {}, ' SRH3S
        New SpEqItem() {}, ' NOTUSED26
        New SpEqItem() {}, ' SRH3L
        New SpEqItem() {}, ' NOTUSED28
        New SpEqItem() {}, ' HS1200
        New SpEqItem() {}, ' HS1500
        New SpEqItem() {}, ' HS120
        New SpEqItem() {}, ' HS150
        New SpEqItem() {}, ' F1000LOWCUT
        New SpEqItem() {}, ' F1300LOWCUT
        New SpEqItem() {} ' F2000LOWCUT
    }

    Private m_SpeakerEq As Integer

    ''' <summary>The preset (enumSPEAKEREQ) the graph and the adjust button work with.</summary>
    Public Property SpeakerEq() As Integer
        Get
            Return m_SpeakerEq
        End Get
        Set(ByVal value As Integer)
            m_SpeakerEq = value
        End Set
    End Property

    ''' <summary>
    ''' number = the count of fixed items of preset sp; False (number unchanged) for an unknown sp.
    ''' </summary>
    Public Function GetSpEqItemNumber(ByVal sp As Integer, ByRef number As Integer) As Boolean
        If sp < 0 Or sp >= m_Table.Length Then Return False
        number = m_Table(sp).Length
        Return True
    End Function

    ''' <summary>The enumEQTYPE of fixed item idx of preset sp; THROUGH when there is none.</summary>
    Public Function GetSpEqTYpe(ByVal sp As Integer, ByVal idx As Integer) As Integer
        Dim number As Integer
        If GetSpEqItemNumber(sp, number) = False OrElse idx < 0 OrElse idx >= number Then Return enumEQTYPE.THROUGH
        Return m_Table(sp)(idx).Type
    End Function

    Public Function GetSpEqValue(ByVal sp As Integer, ByVal idx As Integer, ByRef freq As Double, ByRef gain As Double, ByRef q As Double) As Boolean
        Dim number As Integer
        If GetSpEqItemNumber(sp, number) = False OrElse idx < 0 OrElse idx >= number Then Return False
        freq = m_Table(sp)(idx).Freq
        gain = m_Table(sp)(idx).Gain
        q = m_Table(sp)(idx).Q
        Return True
    End Function

    ''' <summary>PEQ bands of an output, shared between the preset's fixed items and the user's.</summary>
    Public Function GetPeqItemMax() As Integer
        Return EQ_MAX
    End Function

    ''' <summary>
    ''' The device coefficients of fixed item idx of preset sp; a unity filter when there is none.
    ''' </summary>
    Public Sub GetPeqDspData(ByVal coef As ClassEqCoeff, ByVal sp As Integer, ByVal idx As Integer, ByRef dsp As ClassSpEqDspData)
        Dim freq, gain, q As Double
        GetSpEqValue(sp, idx, freq, gain, q)
        Select Case GetSpEqTYpe(sp, idx)
            Case enumEQTYPE.PEQ
                coef.GetPeqSendData(freq, gain, q, dsp)
            Case enumEQTYPE.HPF
                coef.GetHpfSendData(freq, gain, q, dsp)
            Case enumEQTYPE.LPF
                coef.GetLpfSendData(freq, gain, q, dsp)
            Case Else
                coef.GetPeqSendInitData(dsp)
        End Select
    End Sub
End Class
