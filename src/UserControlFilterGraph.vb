' Draws an equalizer frequency-response chart. A panel carries a grid from +18 to -18 dB in 3 dB
' rows and from 20 Hz to 20 kHz in uneven columns, and a picture box shows the summed response
' curve. UpdateGraph chooses the plain path or the speaker path. Each path adds up the dB response
' of every filter section at 31 sample frequencies, turns the sums into pixel points with
' GetGraphPosX and GetGraphPosY, and refreshes the picture box so its Paint handler draws them.
' EQData, and SpEqFixData if used, must be set before UpdateGraph is called; setting them alone
' redraws nothing.
Imports System.Drawing.Drawing2D
Imports System.Math
Imports A9000M2.ClassEqCoeff

Public Class UserControlFilterGraph

    ''' <summary>
    ''' There are twelve 3 dB rows, and VER_SCALE_STEP_MAX is their product, 36 dB, so dividing a
    ''' height by it gives pixels per dB and the scale runs from +18 at the top to -18 at the
    ''' bottom.
    ''' </summary>
    Private Const VER_SCALE_CNT As Integer = 12
    Private Const VER_SCALE_STEP As Integer = 3
    Private Const VER_SCALE_STEP_MAX As Integer = 3 * 12
    ''' <summary>
    ''' HOR_SCALE_CNT is the number of column steps; the horizontal loops make one extra pass so
    ''' they also reach the right edge at 20 kHz.
    ''' </summary>
    Private Const HOR_SCALE_CNT As Integer = 27
    Private Const HOR_SCALE_STEP_MAX As Integer = 132

    ''' <summary>
    ''' Column widths in grid units. Indexes 0 to 7 span 20 to 100 Hz in 10 Hz steps and index 8
    ''' spans 100 to 200 Hz; the same nine widths repeat for 200 Hz to 2 kHz and 2 to 20 kHz, so
    ''' index 17 is 1 to 2 kHz and index 26 is 10 to 20 kHz.
    ''' </summary>
    Dim HOR_SCALE_STEP() As Integer = {8, 6, 4, 3, 3, 2, 2, 1, 15, _
                                       8, 6, 4, 3, 3, 2, 2, 1, 15, _
                                       8, 6, 4, 3, 3, 2, 2, 1, 15}
    ''' <summary>
    ''' The frame colour marks the outer grid lines, the scale colour the inner ones, and the graph
    ''' colour the response curve.
    ''' </summary>
    Dim COLOR_LINE_FRAME As Color = Color.Black
    Dim COLOR_LINE_SCALE As Color = Color.Gray
    Dim COLOR_LINE_GRAPH As Color = Color.GreenYellow

    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()
        ' InitializeComponent() 呼び出しの後で初期化を追加します。
    End Sub

    ''' <summary>
    ''' Works out the dB and Hz axis label text and positions around PanelGraph, in this control's
    ''' coordinates, using the same grid spacing as the panel so each position follows a grid line.
    ''' </summary>
    Private Sub UserControlEqFilterGraph_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Dim grid_width As Double, grid_height As Double
        Dim gr As Graphics
        Dim fmt As Font
        Dim txt As String
        Dim x As Double, y As Double

        With PanelGraph
            gr = e.Graphics

            Dim i As Integer, j As Integer
            Dim n As Integer
            Dim space As Integer

            i = 0
            j = 0

            ' The steps in HOR_SCALE_STEP sum to 44 per decade and 132 over the three decades from
            ' 20 Hz to 20 kHz, so dividing by HOR_SCALE_STEP_MAX makes the last grid line land on the
            ' right edge. For example, a 500 px panel gives about 3.79 px per step.
            grid_width = .Width / HOR_SCALE_STEP_MAX
            grid_height = .Height / VER_SCALE_STEP_MAX

            x = 0
            y = 0
            n = 0
            fmt = New Font("MS UI Gothic", 9, FontStyle.Bold)

            'dB軸----------------------
            x = .Left - 17 - 8 - 1
            y = .Top - 4
            n = +18

            i = 0
            Do
                txt = CStr(n)

                ' Left-pads the label to three characters, so "3" becomes "  3" and "-18" stays as
                ' it is.
                space = 3 - txt.Length
                For j = 0 To space - 1
                    txt = " " & txt
                Next

                n = n - VER_SCALE_STEP

                y = y + grid_height * VER_SCALE_STEP
                i = i + 1
            Loop While i <= VER_SCALE_CNT

            'Hz軸----------------------
            x = .Left - 10
            y = .Top + .Height + 8
            n = 20

            i = 0
            Do
                Dim mag As Integer = 0

                ' mag is the step size of the current decade: 20 to 90 moves in tens, 100 to 900
                ' in hundreds, and so on. n never leaves 20 to 20000, so mag is never zero in the
                ' division below.
                If n >= 20 And n < 100 Then
                    mag = 10
                ElseIf n >= 100 And n < 1000 Then
                    mag = 100
                ElseIf n >= 1000 And n < 10000 Then
                    mag = 1000
                ElseIf n >= 10000 And n < 100000 Then
                    mag = 10000
                End If

                ' Only the 1, 2 and 5 multiples get text: 20, 50, 100, 200, 500, 1k, 2k, 5k, 10k
                ' and 20k. Values of 1000 and up are written in k, so 10000 becomes "10k".
                If n \ mag = 1 Or n \ mag = 2 Or n \ mag = 5 Then
                    txt = CStr(n)
                    If n >= 1000 Then txt = CStr(n \ 1000) & "k"
                    space = 3 - txt.Length
                    For j = 0 To space - 1
                        txt = " " & txt
                    Next
                End If

                ' On the final pass n is 20000 and there is no index 27, so the step is skipped to
                ' stay inside HOR_SCALE_STEP.
                If (i < HOR_SCALE_CNT) Then
                    x = x + grid_width * HOR_SCALE_STEP(i)
                    n = n + mag
                End If

                i = i + 1
            Loop While i <= HOR_SCALE_CNT

            fmt.Dispose()
        End With
    End Sub
    ''' <summary>
    ''' Draws the grid on the panel in its own coordinates. It draws 13 horizontal lines from y = 0
    ''' down, one 3 dB row apart, then 28 vertical lines at the cumulative column widths. The first
    ''' and last line of each set use the frame colour.
    ''' </summary>
    Private Sub PanelGraph_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PanelGraph.Paint
        Dim x1 As Double, y1 As Double, x2 As Double, y2 As Double
        Dim gr As Graphics
        Dim i As Integer, j As Integer
        Dim x1i As Integer, x2i As Integer
        Dim y1i As Integer, y2i As Integer
        Dim n As Integer
        Dim pen As Pen
        Dim panel As Panel

        ' The handler is bound only to PanelGraph, so sender is that panel.
        panel = sender
        With panel
            gr = e.Graphics

            i = 0
            j = 0

            ' These are the same per-unit sizes as in the label code, so labels and lines share
            ' positions.
            Dim grid_width As Double = .Width / HOR_SCALE_STEP_MAX
            Dim grid_height As Double = .Height / VER_SCALE_STEP_MAX

            x1 = 0
            y1 = 0
            x2 = 0
            y2 = 0
            x1i = 0
            y1i = 0
            x2i = 0
            y2i = 0
            n = 0

            pen = Nothing

            x1 = 0
            x2 = x1 + .Width

            y1 = 0
            n = +18
            i = 0
            Do
                y2 = y1
                ' Assigning the Double positions to Integer rounds them to whole pixels before
                ' drawing.
                x1i = x1
                x2i = x2
                y1i = y1
                y2i = y2
                ' Each pass disposes the old pen before making a new one, so only one pen is held
                ' at a time; the last pen is disposed after the vertical loop.
                If pen IsNot Nothing Then pen.Dispose()
                If (i = 0) Or (i = VER_SCALE_CNT) Then
                    pen = New Pen(COLOR_LINE_FRAME)
                Else
                    pen = New Pen(COLOR_LINE_SCALE)
                End If
                gr.DrawLine(pen, x1i, y1i, x2i, y2i)
                ' n tracks the dB value of the current row. At 0 dB, the seventh line, two extra
                ' lines one pixel above and below make the centre line three pixels thick.
                If n = 0 Then
                    gr.DrawLine(pen, x1i, y1i - 1, x2i, y2i - 1)
                    gr.DrawLine(pen, x1i, y1i + 1, x2i, y2i + 1)
                End If

                n = n - VER_SCALE_STEP

                y1 = y1 + grid_height * VER_SCALE_STEP
                i = i + 1
            Loop While i <= VER_SCALE_CNT
            x1 = 0
            y1 = 0
            y2 = y1 + .Height

            n = 20
            i = 0
            Do
                ' mag and n follow the same decade stepping as the label loop, but they do not
                ' change the lines drawn here.
                Dim mag As Integer = 0

                If n >= 20 And n < 100 Then
                    mag = 10
                ElseIf n >= 100 And n < 1000 Then
                    mag = 100
                ElseIf n >= 1000 And n < 10000 Then
                    mag = 1000
                ElseIf n >= 10000 And n < 100000 Then
                    mag = 10000
                End If

                x2 = x1
                x1i = x1
                x2i = x2
                y1i = y1
                y2i = y2
                If pen IsNot Nothing Then pen.Dispose()
                If (i = 0) Or (i = HOR_SCALE_CNT) Then
                    pen = New Pen(COLOR_LINE_FRAME)
                Else
                    pen = New Pen(COLOR_LINE_SCALE)
                End If
                gr.DrawLine(pen, x1i, y1i, x2i, y2i)

                ' This is the same guard as in the label loop: the 28th line lands on the right
                ' edge without reading past index 26.
                If i < HOR_SCALE_CNT Then
                    x1 = x1 + grid_width * HOR_SCALE_STEP(i)
                    n = n + mag
                End If

                i = i + 1
            Loop While i <= HOR_SCALE_CNT
            pen.Dispose()

        End With
    End Sub

    ''' <summary>
    ''' Draws the curve through the 31 points last stored by an update method; until then every
    ''' point is at 0,0.
    ''' </summary>
    Private Sub PictureBoxGraph_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PictureBoxGraph.Paint
        Dim gr As Graphics
        Dim pen As Pen
        gr = e.Graphics

        pen = New Pen(COLOR_LINE_GRAPH)
        gr.DrawLines(pen, m_Pdats)
        pen.Dispose()

    End Sub
    ''' <summary>
    ''' Maps a frequency to an x pixel in a box gwidth wide. It clamps to 20 to 20000 Hz, finds the
    ''' column the frequency falls in and the fraction pos into it, then adds the widths of all
    ''' earlier columns. For 150 Hz, m1 is 1, pos is 0.5 and n is 8, so x is 29 units for 20 to 100
    ''' Hz plus half of 15, or 36.5 units; that is 36.5 px when gwidth is 132.
    ''' </summary>
    Private Function GetGraphPosX(ByVal frq As Double, ByVal gwidth As Integer) As Double
        Dim x As Double
        Dim i As Integer, n As Integer, m1 As Integer, pos As Double
        Dim grid_width As Double = gwidth / HOR_SCALE_STEP_MAX

        m1 = 0
        n = 0

        pos = 0
        If frq < 20 Then
            frq = 20
        ElseIf frq > 20000 Then
            frq = 20000
        End If
        If frq < 100 Then
            ' The offsets -2, +7, +16 and +25 turn the leading digit into a column index: 20 Hz
            ' gives index 0, 100 Hz index 8, 1 kHz index 17 and 10 kHz index 26.
            m1 = frq \ 10
            pos = (frq / 10) - m1
            n = m1 - 2
            x = grid_width * HOR_SCALE_STEP(n) * pos
            For i = 0 To n - 1
                x = x + (grid_width * HOR_SCALE_STEP(i))
            Next
        ElseIf frq < 1000 Then
            m1 = frq \ 100
            pos = (frq / 100) - m1
            n = m1 + 7
            x = grid_width * HOR_SCALE_STEP(n) * pos
            For i = 0 To n - 1
                x = x + (grid_width * HOR_SCALE_STEP(i))
            Next
        ElseIf frq < 10000 Then
            m1 = frq \ 1000
            pos = (frq / 1000) - m1
            n = m1 + 16
            x = grid_width * HOR_SCALE_STEP(n) * pos
            For i = 0 To n - 1
                x = x + (grid_width * HOR_SCALE_STEP(i))
            Next
        ElseIf frq < 20000 Then
            m1 = frq \ 10000
            pos = (frq / 10000) - m1
            n = m1 + 25
            x = grid_width * HOR_SCALE_STEP(n) * pos
            For i = 0 To n - 1
                x = x + (grid_width * HOR_SCALE_STEP(i))
            Next
        Else
            ' Only 20000 Hz, after clamping, reaches here, and it lands on the right edge.
            x = gwidth
        End If
        GetGraphPosX = x

    End Function
    ''' <summary>
    ''' Maps a gain in dB to a y pixel: +18 dB is 0 at the top, -18 dB is gheight, and 0 dB is the
    ''' middle. With gheight 360 there are 10 px per dB, so +6 dB gives 360 - 24 * 10 = 120. Gains
    ''' outside ±18 dB are not clamped and fall outside the box.
    ''' </summary>
    Private Function GetGraphPosY(ByVal gain As Double, ByVal gheight As Integer) As Double
        Dim y As Double
        Dim grid_height As Double = gheight / VER_SCALE_STEP_MAX

        y = gheight - ((gain + 18) * grid_height)

        GetGraphPosY = y
    End Function

    ''' <summary>
    ''' A set SpEqFixData selects the speaker path; otherwise only the bands in m_EqData are drawn.
    ''' </summary>
    Public Sub UpdateGraph()
        If m_SpEqFixData IsNot Nothing Then
            UpdateGraphSpeaker()
        Else
            UpdateGraph(m_EqData)
        End If
    End Sub

    ''' <summary>
    ''' Builds the curve for the 12 bands of EqData. Each band's filter is set up in Co and its dB
    ''' response is read at FreqValue(0) to FreqValue(30). These values are added per frequency, so
    ''' the curve is the sum of all bands in dB.
    ''' </summary>
    Private Sub UpdateGraph(ByVal EqData As ClassEqWorksData)
        Dim i As Integer, j As Integer, db As Double
        Dim dat() As Double
        Dim Co As ClassEqCoeff
        Dim freq As Double, gain As Double, q As Double, mute As Boolean
        Dim pbox As PictureBox

        j = 0
        i = 0
        ' Holds 31 sums, one per sample frequency, each starting at 0 dB.
        dat = New Double(30) {}
        Co = New ClassEqCoeff
        pbox = PictureBoxGraph

        For j = 0 To 11
            With EqData(j)
                ' The band holds table indexes; FreqValue, GainValue and QValue turn them into the
                ' values passed to Co.
                freq = EqData.FreqValue(.Freq)
                gain = EqData.GainValue(.Gain)
                q = EqData.QValue(.Q)
                ' A disabled band is not skipped; it passes mute to the filter calculation
                ' instead.
                mute = Not .Enable

                Select Case .Type
                    Case Is = enumEQTYPE.THROUGH
                        'Type=Through
                        Co.CalculateThrough()
                    Case Is = enumEQTYPE.PEQ
                        'TYPE=PEQ
                        Co.CalculatePeq(freq, gain, q, mute)
                    Case Is = enumEQTYPE.HPF
                        'Type=HPF
                        Co.CalculateHpf6(freq, mute)
                    Case Is = enumEQTYPE.LPF
                        'Type=LPF
                        Co.CalculateLpf6(freq, mute)
                    Case Else
                        'Type=Through
                        Co.CalculateThrough()
                End Select

                i = 0
                Do
                    db = Co.GetDb(EqData.FreqValue(i))
                    dat(i) = dat(i) + db
                    i = i + 1
                Loop While i <= 30

            End With
        Next

        For j = 0 To 30
            ' x and y come from the same 31 sample frequencies and their summed dB, scaled to the
            ' current picture-box size.
            m_Pdats(j).X = CInt(GetGraphPosX(EqData.FreqValue(j), pbox.Width))
            m_Pdats(j).Y = CInt(GetGraphPosY(dat(j), pbox.Height))
        Next
        ' Refresh repaints the picture box, which runs PictureBoxGraph_Paint with the new points.
        pbox.Refresh()
    End Sub

    ''' <summary>
    ''' Works like UpdateGraph(EqData), except that sections 0 to FilStart - 1 come from the fixed
    ''' speaker EQ chosen by SpeakerEq and user bands FilStart to 11 follow. With SpeakerEq 0,
    ''' FilStart stays 0 and all 12 user bands are used.
    ''' </summary>
    Private Sub UpdateGraphSpeaker()
        Dim i As Integer, j As Integer, db As Double
        Dim dat() As Double
        Dim Co As ClassEqCoeff
        Dim freq As Double, gain As Double, q As Double, mute As Boolean
        Dim pbox As PictureBox
        Dim ret As Boolean
        Dim SpEq As Integer
        Dim FilStart As Integer

        i = 0
        j = 0
        dat = New Double(30) {}
        Co = New ClassEqCoeff
        pbox = PictureBoxGraph


        ret = False
        FilStart = 0
        SpEq = m_SpEqFixData.SpeakerEq
        If SpEq <> 0 Then

            ret = m_SpEqFixData.GetSpEqItemNumber(SpEq, FilStart)
            ' If either lookup fails, the method returns before touching m_Pdats or refreshing, so
            ' the previous curve stays on screen.
            If ret = False Then
                Exit Sub
            End If
            j = 0
            While j < FilStart
                ret = m_SpEqFixData.GetSpEqValue(SpEq, j, freq, gain, q)
                If ret = False Then
                    Exit Sub
                End If

                Dim nType As Integer = m_SpEqFixData.GetSpEqTYpe(SpEq, j)
                ' Fixed speaker filters are always calculated unmuted.
                mute = False
                Select Case nType
                    Case Is = enumEQTYPE.PEQ
                        'TYPE=PEQ
                        Co.CalculatePeq(freq, gain, q, mute)
                    Case Is = enumEQTYPE.HPF
                        'Type=HPF
                        Co.CalculateHpf6(freq, mute)
                    Case Is = enumEQTYPE.LPF
                        'Type=LPF
                        Co.CalculateLpf6(freq, mute)

                End Select

                i = 0
                Do
                    ' The fixed filters are sampled at m_EqData's frequencies, so both parts of
                    ' the sum fall on the same 31 points.
                    db = Co.GetDb(m_EqData.FreqValue(i))
                    dat(i) = dat(i) + db
                    i = i + 1
                Loop While i <= 30

                j = j + 1
            End While
        End If


        ' User bands below FilStart are not read; their places are taken by the fixed filters
        ' above.
        j = FilStart
        While j <= 11
            With m_EqData(j)
                freq = m_EqData.FreqValue(.Freq)
                gain = m_EqData.GainValue(.Gain)
                q = m_EqData.QValue(.Q)
                mute = Not .Enable

                Select Case .Type
                    Case Is = enumEQTYPE.THROUGH
                        'Type=Through
                        Co.CalculateThrough()
                    Case Is = enumEQTYPE.PEQ
                        'TYPE=PEQ
                        Co.CalculatePeq(freq, gain, q, mute)
                    Case Is = enumEQTYPE.HPF
                        'Type=HPF
                        Co.CalculateHpf6(freq, mute)
                    Case Is = enumEQTYPE.LPF
                        'Type=LPF
                        Co.CalculateLpf6(freq, mute)
                    Case Else
                        'Type=Through
                        Co.CalculateThrough()
                End Select

                i = 0
                Do
                    db = Co.GetDb(m_EqData.FreqValue(i))
                    dat(i) = dat(i) + db
                    i = i + 1
                Loop While i <= 30

            End With
            j = j + 1
        End While

        For i = 0 To 30
            m_Pdats(i).X = CInt(GetGraphPosX(m_EqData.FreqValue(i), pbox.Width))
            m_Pdats(i).Y = CInt(GetGraphPosY(dat(i), pbox.Height))
        Next
        pbox.Refresh()
    End Sub
    ''' <summary>
    ''' Set through EQData and read by both update paths; the speaker path also takes its sample
    ''' frequencies from it.
    ''' </summary>
    Private m_EqData As ClassEqWorksData
    ''' <summary>
    ''' An upper bound of 30 gives 31 points, matching the sample count in the update methods.
    ''' </summary>
    Private m_Pdats(30) As Point

#Region "プロパティー"
    ''' <summary>
    ''' EQデータクラスの外部公開プロパティー
    ''' </summary>
    Public Property EQData() As ClassEqWorksData
        Get
            Return m_EqData
        End Get
        Set(value As ClassEqWorksData)
            ' Only stores the reference; the graph changes only on the next UpdateGraph call.
            m_EqData = value
        End Set
    End Property

    Private m_SpEqFixData As ClassSpEqFixData
    ''' <summary>
    ''' スピーカー用固定EQプロパティー
    ''' </summary>
    Public Property SpEqFixData() As ClassSpEqFixData
        Get
            Return m_SpEqFixData
        End Get
        Set(value As ClassSpEqFixData)
            ' A non-null value switches UpdateGraph to the speaker path, and Nothing returns it to
            ' the plain path.
            m_SpEqFixData = value
        End Set
    End Property

#End Region

End Class
