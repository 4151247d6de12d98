' Computes biquad filter coefficients at a fixed 48 kHz sample rate for peaking, shelving, notch,
' first- and second-order high/low-pass and a gain-stepped shelf, and evaluates the magnitude and
' phase response of the stored coefficients. The public Calculate* methods clamp their inputs and
' overwrite the single shared m_CoeffData. GetDb and GetPhase read whatever was written last, so a
' Calculate call must come before any response query. The Get*SendData methods instead compute
' into a local structure and hand each coefficient, as a signed fixed-point value with 23
' fractional bits, to the ClassSpEqDspData passed in. Most Calc* methods replace the filter with a
' unity pass-through when bp is set.
Imports System.Math

Public Class ClassEqCoeff
    Private Const FS As Double = 48000
    Private Const F_MIN As Double = 20
    Private Const F_MAX As Double = 20000
    Private Const G_MIN As Double = -96
    Private Const G_MAX As Double = 15
    Private Const Q_MIN As Double = 0.01
    Private Const Q_MAX As Double = 70

    ''' <summary>
    ''' Thirty-six values read by CalcHornEq at an index derived from the gain in 0.5 dB steps; the
    ''' chosen entry is used as it stands inside that method's sin and cos terms.
    ''' </summary>
    Private HORNEQ_FREQ As Double() = New Double() {21989, 21248, 20736, 20345, 20034, _
     19779, 19566, 19387, 19234, 19103, _
     18989, 18891, 18806, 18731, 18666, _
     18608, 18558, 18514, 18474, 18440, _
     18409, 18382, 18358, 18337, 18318, _
     18301, 18287, 18273, 18262, 18251, _
     18242, 18234, 18226, 18220, 18214, _
     18209}

    ''' <summary>
    ''' One biquad. CalcDb and CalcPhase treat a0..a2 as feed-forward terms and b1, b2 as feedback
    ''' entering the denominator as 1 - b1·z^-1 - b2·z^-2, so feedback is added in the difference
    ''' equation and the Calc* methods store it with that sign.
    ''' </summary>
    Private Structure CoeffData
        Dim a0 As Double
        Dim a1 As Double
        Dim a2 As Double
        Dim b1 As Double
        Dim b2 As Double

        Public Sub SetCoeff(ByVal da0 As Double, ByVal da1 As Double, ByVal da2 As Double, ByVal db1 As Double, ByVal db2 As Double)
            a0 = da0
            a1 = da1
            a2 = da2
            b1 = db1
            b2 = db2
        End Sub

        ''' <summary>
        ''' Unity pass-through: CalcDb gives 0 dB and CalcPhase 0 degrees at every frequency.
        ''' </summary>
        Public Sub Init()
            a0 = 1.0
            a1 = 0.0
            a2 = 0.0
            b1 = 0.0
            b2 = 0.0
        End Sub
    End Structure

    ''' <summary>
    ''' Overwritten by each Calculate* call and read by GetDb and GetPhase; the Get*SendData methods
    ''' never touch it.
    ''' </summary>
    Private m_CoeffData As CoeffData

    Public Sub CalculateThrough()
        CalcThrough(m_CoeffData)
    End Sub

    ''' <summary>
    ''' Besides storing the peaking coefficients, prints each coefficient's raw double bytes to the
    ''' console, then two of them in the 2^23 fixed-point form that ConvertPeq also produces.
    ''' </summary>
    Public Sub CalculatePeq(ByVal df As Double, ByVal dg As Double, ByVal dq As Double, ByVal bp As Boolean)
        CalcPeq(df, dg, dq, bp, m_CoeffData)
        Dim a0 As Byte() = BitConverter.GetBytes(m_CoeffData.a0)
        Console.WriteLine(BitConverter.ToString(a0))

        a0 = BitConverter.GetBytes(m_CoeffData.a1)
        Console.WriteLine(BitConverter.ToString(a0))

        a0 = BitConverter.GetBytes(m_CoeffData.a2)
        Console.WriteLine(BitConverter.ToString(a0))

        a0 = BitConverter.GetBytes(m_CoeffData.b1)
        Console.WriteLine(BitConverter.ToString(a0))

        a0 = BitConverter.GetBytes(m_CoeffData.b2)
        Console.WriteLine(BitConverter.ToString(a0))

        Dim a2 As Double
        Dim ia2 As Integer
        ' Scale by 2^23 and truncate toward zero (Ceiling for negatives, Floor otherwise): -0.75
        ' gives exactly -6291456, and -0.1 gives -838860.8, truncated to -838860. A coefficient of
        ' magnitude 256 or more exceeds Integer range and raises OverflowException.
        a2 = m_CoeffData.b1 * 2 ^ 23
        If a2 < 0.0 Then
            ia2 = Math.Ceiling(a2)
        Else
            ia2 = Math.Floor(a2)
        End If

        ' GetBytes follows the machine's byte order, so the least significant byte comes first on
        ' little-endian hosts.
        a0 = BitConverter.GetBytes(ia2)
        Console.WriteLine("a1->" + BitConverter.ToString(a0))

        Dim a1 As Double
        Dim ia1 As Integer
        a1 = m_CoeffData.a1 * 2 ^ 23
        If a1 < 0 Then
            ia1 = Math.Ceiling(a1)
        Else
            ia1 = Math.Floor(a1)
        End If

        a0 = BitConverter.GetBytes(ia1)
        Console.WriteLine("b1->" + BitConverter.ToString(a0))
    End Sub

    Public Sub CalculateHpf6(ByVal df As Double, ByVal bp As Boolean)
        CalcHpf6(df, bp, m_CoeffData)
    End Sub

    Public Sub CalculateHpf12(ByVal df As Double, ByVal dq As Double, ByVal bp As Boolean)
        CalcHpf12(df, dq, bp, m_CoeffData)
    End Sub

    Public Sub CalculateLpf6(ByVal df As Double, ByVal bp As Boolean)
        CalcLpf6(df, bp, m_CoeffData)
    End Sub

    Public Sub CalculateLpf12(ByVal df As Double, ByVal dq As Double, ByVal bp As Boolean)
        CalcLpf12(df, dq, bp, m_CoeffData)
    End Sub

    Public Sub CalculateHighShelving(ByVal df As Double, ByVal dg As Double, ByVal bp As Boolean)
        CalcHighShelving(df, dg, bp, m_CoeffData)
    End Sub

    Public Sub CalculateLowShelving(ByVal df As Double, ByVal dg As Double, ByVal bp As Boolean)
        CalcLowShelving(df, dg, bp, m_CoeffData)
    End Sub

    Public Sub CalculateNotch(ByVal df As Double, ByVal dq As Double, ByVal bp As Boolean)
        CalcNotch(df, dq, bp, m_CoeffData)
    End Sub

    Public Sub CalculateHornEq(ByVal dg As Double, ByVal bp As Boolean)
        CalcHornEq(dg, bp, m_CoeffData)
    End Sub

    ''' <summary>
    ''' Evaluates m_CoeffData, so the result reflects only the most recent Calculate* call.
    ''' </summary>
    Public Function GetDb(ByVal df As Double) As Double
        Return CalcDb(df, m_CoeffData)
    End Function

    Public Function GetPhase(ByVal df As Double) As Double
        Return CalcPhase(df, m_CoeffData)
    End Function

    ''' <summary>
    ''' Clamps to 20..20000 Hz, so 25000 becomes 20000. NaN passes through unchanged, because both
    ''' comparisons are false.
    ''' </summary>
    Private Function CheckFrequency(ByVal dval As Double) As Double
        If dval < F_MIN Then
            dval = F_MIN
        ElseIf dval > F_MAX Then
            dval = F_MAX
        End If

        Return dval
    End Function

    ''' <summary>
    ''' Clamps to -96..+15 dB.
    ''' </summary>
    Private Function CheckGain(ByVal dval As Double) As Double
        If dval < G_MIN Then
            dval = G_MIN
        ElseIf dval > G_MAX Then
            dval = G_MAX
        End If

        Return dval
    End Function

    ''' <summary>
    ''' Clamps to 0.01..70, so the divisions by Q in the filter formulas never divide by zero.
    ''' </summary>
    Private Function CheckQ(ByVal dval As Double) As Double
        If dval < Q_MIN Then
            dval = Q_MIN
        ElseIf dval > Q_MAX Then
            dval = Q_MAX
        End If

        Return dval
    End Function


    Private Sub CalcThrough(ByRef dat As CoeffData)
        dat.Init()
    End Sub

    ''' <summary>
    ''' Peaking filter built with the bilinear transform and the prewarped w0 = tan(pi·f/FS). A
    ''' boost uses 1 + g·w0/Q + w0² over 1 + w0/Q + w0², and a cut swaps the two, so a cut of -x dB
    ''' exactly inverts a boost of +x dB. All terms are divided by the denominator's constant term.
    ''' </summary>
    Private Sub CalcPeq(ByVal df As Double, ByVal dg As Double, ByVal dq As Double, ByRef bp As Boolean, ByRef dat As CoeffData)
        df = CheckFrequency(df)
        dg = CheckGain(dg)
        dq = CheckQ(dq)

        ' Clamping runs first, so -200 dB becomes -96 dB and is not treated as a zero gain.
        If dg = 0.0 Or bp Then
            CalcThrough(dat)
            Return
        End If

        ' Linear magnitude; Abs is used because the sign only selects the branch below.
        Dim dgain As Double = Math.Pow(10.0, Abs(dg) / 20.0)
        Dim dga, dwq As Double
        Dim w0 As Double = Math.Tan((Math.PI * df) / FS)
        Dim dw2 As Double = w0 * w0

        'Q
        dwq = w0 / dq
        dga = (dgain * w0) / dq

        Dim dA0 As Double = 0.0
        Dim dA2 As Double = 0.0
        Dim dB0 As Double = 0.0
        Dim dB1 As Double = 0.0
        Dim dB2 As Double = 0.0
        Dim dA1 As Double = 0.0

        ' Example at 12000 Hz: w0 = tan(pi/4) = 1. With +6.02 dB (g ≈ 2) and Q = 1, the boost
        ' branch gives A0 = 3, a0 = 4/3, a1 = a2 = b1 = 0 and b2 = -1/3. The response there is
        ' (4/3)/(1 - 1/3) = 2, i.e. +6 dB.
        If dg < 0.0 Then
            dA0 = 1 + dga + dw2
            dB0 = (1 + dwq + dw2) / dA0
            dA1 = (2 * (dw2 - 1)) / dA0
            dA2 = (1 - dwq + dw2) / dA0
            ' Numerator and denominator share the middle term 2(w0²-1), so the feedback b1 is
            ' simply its negation.
            dB1 = -dA1
            dB2 = -(1 - dga + dw2) / dA0
        Else
            dA0 = 1 + dwq + dw2
            dB0 = (1 + dga + dw2) / dA0
            dA1 = (2 * (dw2 - 1)) / dA0
            dA2 = (1 - dga + dw2) / dA0
            dB1 = -dA1
            dB2 = -(1 - dwq + dw2) / dA0
        End If

        ' Slot order is the numerator (constant, z^-1, z^-2), then the feedback terms b1 and b2.
        dat.SetCoeff(dB0, dA1, dA2, dB1, dB2)
    End Sub

    ''' <summary>
    ''' The da overloads scale the prewarped w0; these wrappers pass 1.0, so the public path leaves
    ''' w0 unscaled.
    ''' </summary>
    Private Sub CalcHpf6(ByVal df As Double, ByVal bp As Boolean, ByRef dat As CoeffData)
        CalcHpf6(df, 1.0, bp, dat)
    End Sub

    ''' <summary>
    ''' First-order high-pass: a0 = 1/(1+w0), a1 = -a0, feedback (1-w0)/(1+w0). At 12000 Hz, w0 = 1
    ''' gives 0.5, -0.5 and no feedback.
    ''' </summary>
    Private Sub CalcHpf6(ByVal df As Double, ByVal da As Double, ByVal bp As Boolean, ByRef dat As CoeffData)
        df = CheckFrequency(df)

        If bp Then
            CalcThrough(dat)
            Return
        End If

        'W0
        Dim w0 As Double = Math.Tan((Math.PI * df) / FS) * da

        Dim dA0 As Double = 1 / (1 + w0)
        Dim dA1 As Double = -dA0
        Dim dA2 As Double = 0.0
        Dim dB1 As Double = (1 - w0) / (1 + w0)
        Dim dB2 As Double = 0.0

        dat.SetCoeff(dA0, dA1, dA2, dB1, dB2)
    End Sub


    Private Sub CalcHpf12(ByVal df As Double, ByVal dq As Double, ByVal bp As Boolean, ByRef dat As CoeffData)
        CalcHpf12(df, dq, 1.0, bp, dat)
    End Sub

    ''' <summary>
    ''' Second-order high-pass: numerator 1, -2, 1, scaled by 1/B0 with B0 = 1 + w0/Q + w0². It is
    ''' zero at DC, and at Nyquist both numerator and denominator evaluate to 4/B0, giving unity
    ''' gain.
    ''' </summary>
    Private Sub CalcHpf12(ByVal df As Double, ByVal dq As Double, ByVal da As Double, ByVal bp As Boolean, ByRef dat As CoeffData)
        df = CheckFrequency(df)
        dq = CheckQ(dq)

        If bp Then
            CalcThrough(dat)
            Return
        End If

        'W0
        Dim w0 As Double = Math.Tan((Math.PI * df) / FS) * da

        Dim w_2 As Double = w0 * w0
        Dim w_q As Double = w0 / dq
        Dim dB0 As Double = 1 + w_q + w_2

        Dim dA0 As Double = 1 / dB0
        Dim dA1 As Double = -2 * dA0
        Dim dA2 As Double = dA0
        Dim dB1 As Double = 2 * (1 - w_2) / dB0
        Dim dB2 As Double = -(1 - w_q + w_2) / dB0

        dat.SetCoeff(dA0, dA1, dA2, dB1, dB2)
    End Sub

    Private Sub CalcLpf6(ByVal df As Double, ByVal bp As Boolean, ByRef dat As CoeffData)
        CalcLpf6(df, 1.0, bp, dat)
    End Sub

    ''' <summary>
    ''' First-order low-pass: a0 = a1 = w0/(1+w0), with the same feedback as CalcHpf6. At DC,
    ''' numerator and denominator both equal 2·w0/(1+w0), so the gain is exactly 1.
    ''' </summary>
    Private Sub CalcLpf6(ByVal df As Double, ByVal da As Double, ByVal bp As Boolean, ByRef dat As CoeffData)
        df = CheckFrequency(df)

        If bp Then
            CalcThrough(dat)
            Return
        End If

        'W0
        Dim w0 As Double = Math.Tan((Math.PI * df) / FS) * da

        Dim dA0 As Double = w0 / (1 + w0)
        Dim dA1 As Double = dA0
        Dim dA2 As Double = 0.0
        Dim dB1 As Double = (1 - w0) / (1 + w0)
        Dim dB2 As Double = 0.0

        dat.SetCoeff(dA0, dA1, dA2, dB1, dB2)
    End Sub


    Private Sub CalcLpf12(ByVal df As Double, ByVal dq As Double, ByVal bp As Boolean, ByRef dat As CoeffData)
        CalcLpf12(df, dq, 1.0, bp, dat)
    End Sub

    ''' <summary>
    ''' Same denominator as CalcHpf12, with numerator w0²·(1, 2, 1)/B0. Both sides evaluate to
    ''' 4·w0²/B0 at DC (unity gain), and the numerator vanishes at Nyquist.
    ''' </summary>
    Private Sub CalcLpf12(ByVal df As Double, ByVal dq As Double, ByVal da As Double, ByVal bp As Boolean, ByRef dat As CoeffData)
        df = CheckFrequency(df)
        dq = CheckQ(dq)


        If bp Then
            CalcThrough(dat)
            Return
        End If

        'W0
        Dim w0 As Double = Math.Tan((Math.PI * df) / FS) * da

        Dim w_2 As Double = w0 * w0
        Dim w_q As Double = w0 / dq
        Dim dB0 As Double = 1 + w_q + w_2

        Dim dA0 As Double = w_2 / dB0
        Dim dA1 As Double = 2 * dA0
        Dim dA2 As Double = dA0
        Dim dB1 As Double = 2 * (1 - w_2) / dB0
        Dim dB2 As Double = -(1 - w_q + w_2) / dB0

        dat.SetCoeff(dA0, dA1, dA2, dB1, dB2)
    End Sub

    ''' <summary>
    ''' High shelf with v0 = sqrt(g). For a boost, the numerator evaluates to 4·w0² at DC and 4·g at
    ''' Nyquist, against 4·w0² and 4 for the denominator, so the gain runs from 1 at DC to g at
    ''' Nyquist. The cut branch swaps the roles and reaches 1/g.
    ''' </summary>
    Private Sub CalcHighShelving(ByVal df As Double, ByVal dg As Double, ByVal bp As Boolean, ByRef dat As CoeffData)
        df = CheckFrequency(df)
        dg = CheckGain(dg)

        If dg = 0.0 Or bp Then
            CalcThrough(dat)
            Return
        End If


        Dim dgain As Double = Pow(10.0, Abs(dg) / 20.0)
        Dim v0 As Double
        v0 = Sqrt(dgain)
        Dim w0 As Double = Math.Tan((Math.PI * df) / FS)
        Dim w0_2 As Double = w0 * w0

        Dim dB0 As Double = 0
        Dim dB1 As Double = 0
        Dim dB2 As Double = 0
        Dim dA0 As Double = 0
        Dim dA1 As Double = 0
        Dim dA2 As Double = 0

        If dg < 0 Then
            dB0 = (v0 + w0) * (v0 + w0)
            dA0 = (1 + w0) * (1 + w0) / dB0
            dA1 = 2 * (w0_2 - 1) / dB0
            dA2 = (1 - w0) * (1 - w0) / dB0
            dB1 = 2 * (dgain - w0_2) / dB0
            dB2 = -(v0 - w0) * (v0 - w0) / dB0
        Else
            dB0 = (1 + w0) * (1 + w0)
            dA0 = (v0 + w0) * (v0 + w0) / dB0
            dA1 = 2 * (w0_2 - dgain) / dB0
            dA2 = (v0 - w0) * (v0 - w0) / dB0
            dB1 = 2 * (1 - w0_2) / dB0
            dB2 = -(1 - w0) * (1 - w0) / dB0
        End If

        dat.SetCoeff(dA0, dA1, dA2, dB1, dB2)
    End Sub
    ''' <summary>
    ''' Low shelf: v0 multiplies w0 instead of adding to it. A boost gives linear gain g at DC and 1
    ''' at Nyquist; a cut gives 1/g at DC.
    ''' </summary>
    Private Sub CalcLowShelving(ByVal df As Double, ByVal dg As Double, ByVal bp As Boolean, ByRef dat As CoeffData)
        df = CheckFrequency(df)
        dg = CheckGain(dg)

        If dg = 0.0 Or bp Then
            CalcThrough(dat)
            Return
        End If

        Dim dgain As Double = Pow(10.0, Abs(dg) / 20.0)
        Dim v0 As Double
        v0 = Sqrt(dgain)
        Dim w0 As Double = Math.Tan((Math.PI * df) / FS)
        Dim w0_2 As Double = w0 * w0

        Dim dB0 As Double = 0
        Dim dB1 As Double = 0
        Dim dB2 As Double = 0
        Dim dA0 As Double = 0
        Dim dA1 As Double = 0
        Dim dA2 As Double = 0

        If dg < 0 Then
            dB0 = (1 + v0 * w0) * (1 + v0 * w0)
            dA0 = (1 + w0) * (1 + w0) / dB0
            dA1 = 2 * (w0_2 - 1) / dB0
            dA2 = (1 - w0) * (1 - w0) / dB0
            dB1 = 2 * (1 - dgain * w0_2) / dB0
            dB2 = -(1 - v0 * w0) * (1 - v0 * w0) / dB0
        Else
            dB0 = (1 + w0) * (1 + w0)
            dA0 = (1 + v0 * w0) * (1 + v0 * w0) / dB0
            dA1 = 2 * (dgain * w0_2 - 1) / dB0
            dA2 = (1 - v0 * w0) * (1 - v0 * w0) / dB0
            dB1 = 2 * (1 - w0_2) / dB0
            dB2 = -(1 - w0) * (1 - w0) / dB0
        End If

        dat.SetCoeff(dA0, dA1, dA2, dB1, dB2)
    End Sub

    ''' <summary>
    ''' Uses w0 = 2·sin(pi·f/FS) instead of the tan prewarp. Since w0² - 2 = -2·cos(2·pi·f/FS), the
    ''' numerator 1, w0²-2, 1 puts its zeros on the unit circle exactly at f. Q sets the width
    ''' through alpha = 1/(2Q), times w0 in the denominator.
    ''' </summary>
    Private Sub CalcNotch(ByVal df As Double, ByVal dq As Double, ByVal bp As Double, ByRef dat As CoeffData)
        df = CheckFrequency(df)
        dq = CheckQ(dq)

        If bp = True Then
            CalcThrough(dat)
            Return
        End If

        Dim dalpha As Double = 0.5 / dq
        Dim w0 As Double = 2 * Math.Sin((Math.PI * df) / FS)
        Dim dalpha_w0 As Double = dalpha * w0

        Dim dB0 As Double = 1 + dalpha_w0
        Dim dA0 As Double = 1 / dB0
        Dim dA1 As Double = (w0 * w0 - 2) / dB0
        Dim dA2 As Double = dA0
        Dim dB1 As Double = -dA1
        Dim dB2 As Double = -(1 - dalpha_w0) / dB0

        dat.SetCoeff(dA0, dA1, dA2, dB1, dB2)
    End Sub

    ''' <summary>
    ''' First-order shelf driven only by gain. Below 0.5 dB, or when bypassed, it is a pass-through.
    ''' Otherwise the gain selects a HORNEQ_FREQ entry, an allpass-style term ga1 is built from it,
    ''' and the feed-forward pair mixes 1 + ga1 with 1 - ga1 weighted by the linear gain of dg + 1.6
    ''' dB.
    ''' </summary>
    Private Sub CalcHornEq(ByVal dg As Double, ByVal bp As Boolean, ByRef dat As CoeffData)
        dg = CheckGain(dg)

        Dim freqIdx As Integer

        If dg < 0.5 Or bp Then
            CalcThrough(dat)
            Return
        End If

        Dim w0 As Double = HORNEQ_FREQ(HORNEQ_FREQ.Length - 1)

        ' Assigning the quotient to an Integer rounds to nearest, half to even: dg = 3 gives index
        ' 5, and dg = 0.75 gives 0.5, which rounds to 0. With dg clamped to 15, the index reaches
        ' at most 29.
        freqIdx = (dg - 0.5) / 0.5

        If freqIdx < HORNEQ_FREQ.Length Then
            w0 = HORNEQ_FREQ(freqIdx)
        End If

        ' ga1 = (sin θ - 1)/cos θ with θ = 2·pi·entry/FS. The two mixes fill the a0 and a1 slots,
        ' and -ga1 is the only feedback term, so the result is first order.
        Dim ga1 As Double = (Math.Sin((2 * Math.PI * w0) / FS) - 1) / Math.Cos((2 * Math.PI * w0) / FS)
        Dim GT As Double = Math.Pow(10.0, (dg + 1.6) / 20.0)

        Dim dA0 As Double = (1 + ga1 + (1 - ga1) * GT) * 0.5
        Dim dB0 As Double = (1 + ga1 - (1 - ga1) * GT) * 0.5

        Dim dA2 As Double = 0.0
        Dim dB1 As Double = -ga1
        Dim dB2 As Double = 0.0

        dat.SetCoeff(dA0, dB0, dA2, dB1, dB2)
    End Sub

    ''' <summary>
    ''' Evaluates H at z = e^(jω), with ω = 2·pi·f/FS. The numerator is N = fa + j·fb and the
    ''' denominator D = fc + j·fd. fe + j·ff is N times the conjugate of D, and fg = |D|², so fh =
    ''' |N|²/|D|² and the result is 10·log10 of that power ratio.
    ''' </summary>
    Private Function CalcDb(ByVal df As Double, ByRef dat As CoeffData) As Double
        df = CheckFrequency(df)

        Dim dReturn As Double = 0.0

        Dim dOmega As Double = (2 * Math.PI * df) / FS
        Dim dOmega_2 As Double = dOmega * 2

        Dim cos1 As Double = Math.Cos(dOmega)
        Dim cos2 As Double = Math.Cos(dOmega_2)
        Dim sin1 As Double = Math.Sin(dOmega)
        Dim sin2 As Double = Math.Sin(dOmega_2)

        Dim fa As Double = dat.a0 + dat.a1 * cos1 + dat.a2 * cos2
        Dim fb As Double = -dat.a1 * sin1 - dat.a2 * sin2
        Dim fc As Double = 1 - dat.b1 * cos1 - dat.b2 * cos2
        Dim fd As Double = dat.b1 * sin1 + dat.b2 * sin2

        Dim fe As Double = fa * fc + fb * fd
        Dim ff As Double = fb * fc - fa * fd
        Dim fg As Double = fc * fc + fd * fd
        Dim fh As Double = (fe * fe + ff * ff) / (fg * fg)

        ' A zero response would make Log10 return negative infinity; it is reported as 0 dB
        ' instead.
        If fh = 0.0 Then
            dReturn = 0.0
        Else
            dReturn = 10 * Math.Log10(fh)
        End If

        Return dReturn
    End Function
    ''' <summary>
    ''' Same N·conj(D) product as CalcDb. Its angle is arg N - arg D, returned in degrees within
    ''' -180..180, so the phase wraps rather than accumulating.
    ''' </summary>
    Private Function CalcPhase(ByVal df As Double, ByRef dat As CoeffData) As Double
        df = CheckFrequency(df)

        Dim dReturn As Double = 0.0

        Dim dOmega As Double = (2 * Math.PI * df) / FS
        Dim dOmega_2 As Double = dOmega * 2

        Dim cos1 As Double = Math.Cos(dOmega)
        Dim cos2 As Double = Math.Cos(dOmega_2)
        Dim sin1 As Double = Math.Sin(dOmega)
        Dim sin2 As Double = Math.Sin(dOmega_2)

        Dim fa As Double = dat.a0 + dat.a1 * cos1 + dat.a2 * cos2
        Dim fb As Double = -dat.a1 * sin1 - dat.a2 * sin2
        Dim fc As Double = 1 - dat.b1 * cos1 - dat.b2 * cos2
        Dim fd As Double = dat.b1 * sin1 + dat.b2 * sin2

        Dim fe As Double = fa * fc + fb * fd
        Dim ff As Double = fb * fc - fa * fd

        Dim fTheta As Double = Math.Atan2(ff, fe)
        dReturn = 180 * fTheta / Math.PI

        Return dReturn
    End Function

    ''' <summary>
    ''' Leaves byteArray holding the four bytes of the value scaled by 2^23 and truncated toward
    ''' zero, in machine byte order. For example, 1.0 becomes 8388608, i.e. bytes 00-00-80-00 on
    ''' little-endian hosts.
    ''' </summary>
    Private Sub ConvertPeq(ByVal dat As Double, ByRef byteArray As Byte())
        byteArray = BitConverter.GetBytes(dat)

        Dim dval As Double = dat * 2 ^ 23
        Dim ival As Integer

        If dval < 0 Then
            ival = Math.Ceiling(dval)
        Else
            ival = Math.Floor(dval)
        End If


        byteArray = BitConverter.GetBytes(ival)
    End Sub


    ''' <summary>
    ''' Works on a local CoeffData, so m_CoeffData and GetDb are unaffected. Bypass is forced off,
    ''' so only a 0 dB gain yields a pass-through. Numerator terms go to dat's b fields and feedback
    ''' terms to its a fields.
    ''' </summary>
    Public Sub GetPeqSendData(ByVal df As Double, ByVal dg As Double, ByVal dq As Double, ByRef dat As ClassSpEqDspData)
        Dim tmp As CoeffData

        CalcPeq(df, dg, dq, False, tmp)

        ConvertPeq(tmp.a0, dat.b0)
        ConvertPeq(tmp.a1, dat.b1)
        ConvertPeq(tmp.a2, dat.b2)
        ConvertPeq(tmp.b1, dat.a1)
        ConvertPeq(tmp.b2, dat.a2)
    End Sub

    ''' <summary>
    ''' Pass-through in DSP form: b0 receives 8388608 (1.0 at 2^23 scale) and every other field
    ''' receives 0.
    ''' </summary>
    Public Sub GetPeqSendInitData(ByRef dat As ClassSpEqDspData)
        Dim tmp As CoeffData
        tmp.Init()

        ConvertPeq(tmp.a0, dat.b0)
        ConvertPeq(tmp.a1, dat.b1)
        ConvertPeq(tmp.a2, dat.b2)
        ConvertPeq(tmp.b1, dat.a1)
        ConvertPeq(tmp.b2, dat.a2)
    End Sub

    ''' <summary>
    ''' Same flow and field mapping as GetPeqSendData, using the high-pass of CalcHpfSendData.
    ''' </summary>
    Public Sub GetHpfSendData(ByVal df As Double, ByVal dg As Double, ByVal dq As Double, ByRef dat As ClassSpEqDspData)
        Dim tmp As CoeffData

        CalcHpfSendData(df, dg, dq, False, tmp)

        ConvertPeq(tmp.a0, dat.b0)
        ConvertPeq(tmp.a1, dat.b1)
        ConvertPeq(tmp.a2, dat.b2)
        ConvertPeq(tmp.b1, dat.a1)
        ConvertPeq(tmp.b2, dat.a2)
    End Sub

    Public Sub GetLpfSendData(ByVal df As Double, ByVal dg As Double, ByVal dq As Double, ByRef dat As ClassSpEqDspData)
        Dim tmp As CoeffData

        CalcLpfSendData(df, dg, dq, False, tmp)

        ConvertPeq(tmp.a0, dat.b0)
        ConvertPeq(tmp.a1, dat.b1)
        ConvertPeq(tmp.a2, dat.b2)
        ConvertPeq(tmp.b1, dat.a1)
        ConvertPeq(tmp.b2, dat.a2)
    End Sub

    ''' <summary>
    ''' Second-order high-pass in cos/sin form. With c = cos ω and alpha = sin ω/(2Q), the numerator
    ''' is (1+c)/2·(1, -2, 1) and the feedback terms are 2c and -(1-alpha), all divided by 1+alpha.
    ''' Here the dA names hold feedback and are passed last.
    ''' </summary>
    Private Sub CalcHpfSendData(ByVal df As Double, ByVal dg As Double, ByVal dq As Double, ByRef bp As Boolean, ByRef dat As CoeffData)
        df = CheckFrequency(df)
        dg = CheckGain(dg)
        dq = CheckQ(dq)

        Dim w0 As Double = Math.Cos(2 * Math.PI * df / FS)

        Dim ddb0 As Double = Math.Sin(2 * Math.PI * df / FS) / 2 / dq
        Dim dc0 As Double = 1 + w0
        Dim dc1 As Double = 1 + ddb0
        Dim dc2 As Double = 1 - ddb0

        Dim dB0 As Double = 0
        Dim dB1 As Double = 0
        Dim dB2 As Double = 0
        Dim dA0 As Double = 0
        Dim dA1 As Double = 0
        Dim dA2 As Double = 0

        dB0 = dc0 / 2 / dc1
        dB1 = -dc0 / dc1
        dB2 = dc0 / 2 / dc1
        dA1 = 2 * w0 / dc1
        dA2 = -dc2 / dc1

        dat.SetCoeff(dB0, dB1, dB2, dA1, dA2)
    End Sub

    ''' <summary>
    ''' Low-pass twin with numerator (1-c)/2·(1, 2, 1). At 12000 Hz with Q = 0.5: c = 0 and alpha =
    ''' 1, giving numerator 0.25, 0.5, 0.25 and both feedback terms 0, a plain three-tap average.
    ''' </summary>
    Private Sub CalcLpfSendData(ByVal df As Double, ByVal dg As Double, ByVal dq As Double, ByRef bp As Boolean, ByRef dat As CoeffData)
        df = CheckFrequency(df)
        dg = CheckGain(dg)
        dq = CheckQ(dq)

        Dim w0 As Double = Math.Cos(2 * Math.PI * df / FS)

        Dim ddb0 As Double = Math.Sin(2 * Math.PI * df / FS) / 2 / dq
        Dim dc0 As Double = 1 - w0
        Dim dc1 As Double = 1 + ddb0
        Dim dc2 As Double = 1 - ddb0

        Dim dB0 As Double = 0
        Dim dB1 As Double = 0
        Dim dB2 As Double = 0
        Dim dA0 As Double = 0
        Dim dA1 As Double = 0
        Dim dA2 As Double = 0

        dB0 = dc0 / 2 / dc1
        dB1 = dc0 / dc1
        dB2 = dc0 / 2 / dc1
        dA1 = 2 * w0 / dc1
        dA2 = -dc2 / dc1

        dat.SetCoeff(dB0, dB1, dB2, dA1, dA2)
    End Sub


End Class
