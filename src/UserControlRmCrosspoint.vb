''' <summary>
''' Shows and edits an 8×8 input-to-output crosspoint grid for one remote-control switch, chosen by
''' RmNo and SwNo, whose on/off flags live in the shared m_SetData.Rms. A click on a cell flips its
''' flag according to the cell's current colour. UpdateCrossPoint then repaints that cell, and
''' repaints any cell encoded in m_SettingNo. UpdateCrossPoint also hides cells whose input or
''' output is unavailable and clears their flags. The cell colour is the only record of on/off state
''' that the click handler reads. RmNo and SwNo must be set before the control loads or is clicked,
''' because both are used as 1-based indexes into Rms.
''' </summary>
Public Class UserControlRmCrosspoint

    ''' <summary>
    ''' The click handler reads a cell's state by comparing its BackColor with these three values,
    ''' so the three colours must stay distinct. White is off, orange is on, and red marks the cell
    ''' encoded in m_SettingNo.
    ''' </summary>
    Private COLOR_CHECK_OFF As Color = Color.White
    Private COLOR_CHECK_ON As Color = Color.Orange
    Private COLOR_CHECK_SET As Color = Color.Red

    Public Sub New()

        InitializeComponent()

        InitFormControls()

    End Sub

    '---------------------------------------------------------------------------
#Region "リモートコントロールパネルのコントロール"
    '---------------------------------------------------------------------------
    Private Sub UserControlRmCrosspoint_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        ' The control can be loaded before any settings exist, and every repaint reads m_SetData,
        ' so nothing is drawn until the data is there.
        If m_SetData Is Nothing Then Exit Sub

        UpdateDisplay()

    End Sub
#End Region
    '---------------------------------------------------------------------------
#Region "リモートクロスポイントコントロールのプロパティ"
    '---------------------------------------------------------------------------

    Private m_RmNo As Integer
    Private m_SwNo As Integer
    ''' <summary>
    ''' Holds a cell as a two-digit code, with the tens digit for the input and the units digit for
    ''' the output, both 1-based. For example, 23 means input index 1 and output index 2. At 0 it
    ''' matches no cell, because the smallest code is 11.
    ''' </summary>
    Private m_SettingNo As Integer

    '''<summary>リモートコントロールの番号をセットまたは取得します</summary>
    Public Property RmNo() As Integer
        Get
            Return m_RmNo
        End Get
        Set(ByVal Value As Integer)
            ' RmNo is 1-based. A value of 0 would index Rms at -1 when the grid is drawn or
            ' clicked.
            m_RmNo = Value
        End Set
    End Property

    '''<summary>リモートコントロールのスイッチの番号をセットまたは取得します</summary>
    Public Property SwNo() As Integer
        Get
            Return m_SwNo
        End Get
        Set(ByVal Value As Integer)
            ' SwNo is 1-based in the same way as RmNo, and selects the second level of Rms.
            m_SwNo = Value
        End Set
    End Property


#End Region
    '---------------------------------------------------------------------------
#Region "クロスポイントの入出力切り替え処理"
    '---------------------------------------------------------------------------
    Private Sub PictureBoxInOut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles PictureBoxInOut18.Click, PictureBoxInOut17.Click, PictureBoxInOut16.Click, PictureBoxInOut15.Click, PictureBoxInOut14.Click, PictureBoxInOut13.Click, PictureBoxInOut12.Click, PictureBoxInOut11.Click, _
                PictureBoxInOut28.Click, PictureBoxInOut27.Click, PictureBoxInOut26.Click, PictureBoxInOut25.Click, PictureBoxInOut24.Click, PictureBoxInOut23.Click, PictureBoxInOut22.Click, PictureBoxInOut21.Click, _
                PictureBoxInOut38.Click, PictureBoxInOut37.Click, PictureBoxInOut36.Click, PictureBoxInOut35.Click, PictureBoxInOut34.Click, PictureBoxInOut33.Click, PictureBoxInOut32.Click, PictureBoxInOut31.Click, _
                PictureBoxInOut48.Click, PictureBoxInOut47.Click, PictureBoxInOut46.Click, PictureBoxInOut45.Click, PictureBoxInOut44.Click, PictureBoxInOut43.Click, PictureBoxInOut42.Click, PictureBoxInOut41.Click, _
                PictureBoxInOut58.Click, PictureBoxInOut57.Click, PictureBoxInOut56.Click, PictureBoxInOut55.Click, PictureBoxInOut54.Click, PictureBoxInOut53.Click, PictureBoxInOut52.Click, PictureBoxInOut51.Click, _
                PictureBoxInOut68.Click, PictureBoxInOut67.Click, PictureBoxInOut66.Click, PictureBoxInOut65.Click, PictureBoxInOut64.Click, PictureBoxInOut63.Click, PictureBoxInOut62.Click, PictureBoxInOut61.Click, _
                PictureBoxInOut78.Click, PictureBoxInOut77.Click, PictureBoxInOut76.Click, PictureBoxInOut75.Click, PictureBoxInOut74.Click, PictureBoxInOut73.Click, PictureBoxInOut72.Click, PictureBoxInOut71.Click, _
                PictureBoxInOut88.Click, PictureBoxInOut87.Click, PictureBoxInOut86.Click, PictureBoxInOut85.Click, PictureBoxInOut84.Click, PictureBoxInOut83.Click, PictureBoxInOut82.Click, PictureBoxInOut81.Click
        Dim inIdx As Integer
        Dim outIdx As Integer
        Dim tempInIdx As Integer
        Dim tempOutIdx As Integer
        Dim inoutNo As Integer
        Dim pic As PictureBox
        Dim j As Integer

        If m_SetData Is Nothing Then Exit Sub

        '-----------------------------------
        ' クリックした場所を設定
        '-----------------------------------
        pic = CType(sender, PictureBox)

        ' The number taken from the control's name has the same two-digit layout as m_SettingNo.
        inoutNo = GetStringNumber(pic.Name)

        ' For example, 35 gives inIdx 35\10-1 = 2 and outIdx 35 Mod 10-1 = 4.
        inIdx = inoutNo \ 10 - 1 '入力番号
        outIdx = inoutNo Mod 10 - 1 '出力番号

        '-----------------------------------
        ' すでにセットしてあった場所を取得
        '-----------------------------------
        tempInIdx = m_SettingNo \ 10 - 1 '入力番号
        ' When m_SettingNo is 0, both indexes become -1. UpdateCrossPoint ignores indexes outside
        ' 0–7, so the repaint further down does nothing.
        tempOutIdx = m_SettingNo Mod 10 - 1 '出力番号

        '-----------------------------------
        ' クリック場所の色により、切り替えを判定
        '-----------------------------------
        If pic.BackColor.Equals(COLOR_CHECK_OFF) Then '白色のときは

            ' A white cell is turned on. A red cell matches neither branch, so its flag is left as
            ' it is, and only the red marker is redrawn.
            m_SetData.Rms(RmNo - 1)(SwNo - 1)(inIdx)(outIdx) = True
            m_SettingNo = 0

        ElseIf pic.BackColor.Equals(COLOR_CHECK_ON) Then 'オレンジのときは

            m_SetData.Rms(RmNo - 1)(SwNo - 1)(inIdx)(outIdx) = False
            m_SettingNo = 0

        End If

        ' Repainting happens before the single-selection check below, because that check reads the
        ' cell's new colour rather than its old one.
        UpdateCrossPoint(inIdx, outIdx)
        ' The previously marked cell is repainted as well, so its red marker is removed once
        ' m_SettingNo has been cleared.
        If inIdx <> tempInIdx Or outIdx <> tempOutIdx Then
            UpdateCrossPoint(tempInIdx, tempOutIdx)
        End If

        ' When SelectionSystem is 0, a switch may route only one crosspoint. Turning a cell on
        ' therefore clears and repaints every other cell of this switch that is on.
        If ModuleCommon.m_SetData.Rms.SelectionSystem = 0 Then
            ' A cell that was hidden or shown in white after the repaint does not trigger the
            ' clearing.
            If pic.BackColor.Equals(COLOR_CHECK_ON) Then
                For i As Integer = 0 To 7
                    For j = 0 To 7

                        If (inIdx <> i Or outIdx <> j) Then
                            If m_SetData.Rms(RmNo - 1)(SwNo - 1)(i)(j) = True Then
                                m_SetData.Rms(RmNo - 1)(SwNo - 1)(i)(j) = False
                                UpdateCrossPoint(i, j)
                            End If
                        End If

                    Next
                Next
            End If
        End If

    End Sub

#End Region
    '---------------------------------------------------------------------------
#Region "基本設定サブルーチン"
    '---------------------------------------------------------------------------
    'コントロールの名称セット
    Private Sub InitFormControls()

        Dim i As Integer
        Dim LabelInCh() As Label
        Dim LabelOutCh() As Label

        ' These arrays put the labels in channel order, so index i labels channel i+1.
        LabelInCh = New Label() {LabelInputCh1, LabelInputCh2, LabelInputCh3, LabelInputCh4, LabelInputCh5, LabelInputCh6, LabelInputCh7, LabelInputCh8}
        LabelOutCh = New Label() {LabelOutputCh1, LabelOutputCh2, LabelOutputCh3, LabelOutputCh4, LabelOutputCh5, LabelOutputCh6, LabelOutputCh7, LabelOutputCh8}

        '-------------
        ' コントロールのスタイル
        '-------------
        'ダブルバッファ(描画のちらつき抑制)
        Me.SetStyle(ControlStyles.DoubleBuffer, True)
        'ユーザーペイント(コントロールをユーザーが描画)
        Me.SetStyle(ControlStyles.UserPaint, True)
        'すべてのペイントをWM_PAINTに(子コントロールのwm_paintが親の描画のちらつきを抑制)
        Me.SetStyle(ControlStyles.AllPaintingInWmPaint, True)

        '-------------
        ' 項目名称設定
        '-------------
        LabelOutput.Text = My.Resources.key_Output
        LabelInput.Text = My.Resources.key_Input

        For i = 0 To 7
            ' Each label reads as the channel text followed by its 1-based number, for example the
            ' key_Ch text followed by 1 for index 0.
            LabelInCh(i).Text = My.Resources.key_Ch & (i + 1).ToString
        Next
        For i = 0 To 7
            LabelOutCh(i).Text = My.Resources.key_Ch & (i + 1).ToString
        Next

    End Sub

    Private Sub UpdateDisplay()
        Dim inIdx As Integer
        Dim outIdx As Integer

        ' UpdateDisplay is checked for missing data on its own, so it can be called before Load
        ' has run.
        If m_SetData Is Nothing Then Exit Sub

        For inIdx = 0 To 7
            For outIdx = 0 To 7

                ' Each of the 64 cells is repainted separately. This can also clear flags for
                ' cells that are currently unavailable.
                UpdateCrossPoint(inIdx, outIdx)

            Next
        Next
    End Sub
#End Region
    '---------------------------------------------------------------------------
#Region "クロスポイントの更新処理"
    Private Sub UpdateCrossPoint(ByVal inidx As Integer, ByVal outidx As Integer)
        ' Out-of-range indexes are accepted silently. The click handler relies on this for the -1
        ' values produced when m_SettingNo is 0.
        If inidx < 0 Or inidx > 7 Then Exit Sub
        If outidx < 0 Or outidx > 7 Then Exit Sub

        Dim enableCheck As Boolean
        Dim btnInOut(7, 7) As PictureBox
        Dim inputSetting As Integer
        Dim chIdx As Integer
        Dim disf As Boolean
        Dim pagingOnOff As Boolean

        ' Row index is the input and column index is the output. Each control's name carries both
        ' 1-based numbers, so btnInOut(i, j) is PictureBoxInOut followed by i+1 and j+1.
        btnInOut(0, 0) = PictureBoxInOut11
        btnInOut(0, 1) = PictureBoxInOut12
        btnInOut(0, 2) = PictureBoxInOut13
        btnInOut(0, 3) = PictureBoxInOut14
        btnInOut(0, 4) = PictureBoxInOut15
        btnInOut(0, 5) = PictureBoxInOut16
        btnInOut(0, 6) = PictureBoxInOut17
        btnInOut(0, 7) = PictureBoxInOut18

        btnInOut(1, 0) = PictureBoxInOut21
        btnInOut(1, 1) = PictureBoxInOut22
        btnInOut(1, 2) = PictureBoxInOut23
        btnInOut(1, 3) = PictureBoxInOut24
        btnInOut(1, 4) = PictureBoxInOut25
        btnInOut(1, 5) = PictureBoxInOut26
        btnInOut(1, 6) = PictureBoxInOut27
        btnInOut(1, 7) = PictureBoxInOut28

        btnInOut(2, 0) = PictureBoxInOut31
        btnInOut(2, 1) = PictureBoxInOut32
        btnInOut(2, 2) = PictureBoxInOut33
        btnInOut(2, 3) = PictureBoxInOut34
        btnInOut(2, 4) = PictureBoxInOut35
        btnInOut(2, 5) = PictureBoxInOut36
        btnInOut(2, 6) = PictureBoxInOut37
        btnInOut(2, 7) = PictureBoxInOut38

        btnInOut(3, 0) = PictureBoxInOut41
        btnInOut(3, 1) = PictureBoxInOut42
        btnInOut(3, 2) = PictureBoxInOut43
        btnInOut(3, 3) = PictureBoxInOut44
        btnInOut(3, 4) = PictureBoxInOut45
        btnInOut(3, 5) = PictureBoxInOut46
        btnInOut(3, 6) = PictureBoxInOut47
        btnInOut(3, 7) = PictureBoxInOut48

        btnInOut(4, 0) = PictureBoxInOut51
        btnInOut(4, 1) = PictureBoxInOut52
        btnInOut(4, 2) = PictureBoxInOut53
        btnInOut(4, 3) = PictureBoxInOut54
        btnInOut(4, 4) = PictureBoxInOut55
        btnInOut(4, 5) = PictureBoxInOut56
        btnInOut(4, 6) = PictureBoxInOut57
        btnInOut(4, 7) = PictureBoxInOut58

        btnInOut(5, 0) = PictureBoxInOut61
        btnInOut(5, 1) = PictureBoxInOut62
        btnInOut(5, 2) = PictureBoxInOut63
        btnInOut(5, 3) = PictureBoxInOut64
        btnInOut(5, 4) = PictureBoxInOut65
        btnInOut(5, 5) = PictureBoxInOut66
        btnInOut(5, 6) = PictureBoxInOut67
        btnInOut(5, 7) = PictureBoxInOut68

        btnInOut(6, 0) = PictureBoxInOut71
        btnInOut(6, 1) = PictureBoxInOut72
        btnInOut(6, 2) = PictureBoxInOut73
        btnInOut(6, 3) = PictureBoxInOut74
        btnInOut(6, 4) = PictureBoxInOut75
        btnInOut(6, 5) = PictureBoxInOut76
        btnInOut(6, 6) = PictureBoxInOut77
        btnInOut(6, 7) = PictureBoxInOut78

        btnInOut(7, 0) = PictureBoxInOut81
        btnInOut(7, 1) = PictureBoxInOut82
        btnInOut(7, 2) = PictureBoxInOut83
        btnInOut(7, 3) = PictureBoxInOut84
        btnInOut(7, 4) = PictureBoxInOut85
        btnInOut(7, 5) = PictureBoxInOut86
        btnInOut(7, 6) = PictureBoxInOut87
        btnInOut(7, 7) = PictureBoxInOut88

        disf = False

        inputSetting = -1
        pagingOnOff = False

        If m_SetData.Paging.OnOff = True Then
            ' While paging is on, an input that is an enabled paging channel is blocked from every
            ' output.
            pagingOnOff = m_SetData.EnabledPagingCh(inidx)
        End If

        ' Only the first input channel that has an AN001 module, with OnOff set and an OutputCh
        ' other than 8, is used. Its MonitorOut value becomes the output index that is blocked for
        ' every input row. If no channel qualifies, inputSetting stays at -1 and no output is
        ' blocked.
        For chIdx = 0 To 7
            If m_SetData.InputSetModule(chIdx) = enumMODULE.AN001 Then
                If m_SetData.Inputs(chIdx).An001.OnOff = True Then
                    If m_SetData.Inputs(chIdx).An001.OutputCh <> 8 Then
                        inputSetting = m_SetData.Inputs(chIdx).An001.MonitorOut - 0
                        Exit For
                    End If
                End If
            End If
        Next

        ' A cell is usable only if the input is enabled, the input is not taken by paging, and the
        ' output is enabled.
        enableCheck = m_SetData.EnabledInputCh(inidx, True, False, True, True) And _
            Not pagingOnOff And _
            m_SetData.EnabledOutputCh(outidx, True)

        If enableCheck = True Then

            enableCheck = Not (inputSetting = outidx)

        End If

        If enableCheck = True Then

            ' This is the inverse of the code split in the click handler. Input index 1 and output
            ' index 2 give (2)*10+3 = 23.
            If ((inidx + 1) * 10 + outidx + 1) = m_SettingNo Then

                btnInOut(inidx, outidx).BackColor = COLOR_CHECK_SET
                btnInOut(inidx, outidx).Image = My.Resources.InOut_Red

            ElseIf m_SetData.Rms(RmNo - 1)(SwNo - 1)(inidx)(outidx) = False Then

                btnInOut(inidx, outidx).BackColor = COLOR_CHECK_OFF
                btnInOut(inidx, outidx).Image = Nothing

            Else

                btnInOut(inidx, outidx).BackColor = COLOR_CHECK_ON
                btnInOut(inidx, outidx).Image = My.Resources.InOut_Orange

            End If

            disf = True

        Else

            ' An unavailable crosspoint is forced off in the data as well as hidden. A route
            ' cannot stay set on a cell the user can no longer see or click.
            m_SetData.Rms(RmNo - 1)(SwNo - 1)(inidx)(outidx) = False

        End If

        ' A cell stays visible only if it passed all the availability checks above.
        btnInOut(inidx, outidx).Visible = disf

    End Sub

#End Region

End Class
