''' <summary>
''' Edits the volume-channel allocation of one room entry in m_SetData through an in/out selector,
''' eight allocation check boxes and eight LED radio buttons, one per channel. UpdateDisplay, also
''' run on Load, reads InOutVolumeSelect, Volume() and AllocVolLed for Rms(OwnRmNoIdx) into the
''' controls, and the click handlers write user changes back into the same fields. An LED radio is
''' shown only for a channel whose box is ticked, and SetVolumeLevelOn keeps the checked LED on a
''' ticked channel whenever one exists. OwnRmNo must be set before Load or UpdateDisplay, since
''' every data access goes through OwnRmNoIdx, which is derived from it.
''' </summary>
Public Class UserControlZm9012

    Public Sub New()
        InitializeComponent()
        ' InitFormControls writes only the fixed channel labels, so it needs no room data and can
        ' run before OwnRmNo is set.
        InitFormControls()
    End Sub

    '----------------------------------------------------------
    'ユーザコントロールロード
    '----------------------------------------------------------
    Private Sub UserControlZm9012_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Uses whatever OwnRmNo holds at load time; showing another room later takes a direct
        ' UpdateDisplay call with the new number.
        UpdateDisplay(OwnRmNo)
    End Sub

    '==========================================================
    'イベントハンドラ
    '==========================================================
    Private Sub RadioButtonVolIn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonVolIn.Click
        ' The new direction is stored before the visibility pass below, because
        ' UpdateAllocationVolSelVisible reads InOutVolumeSelect to pick EnabledInputCh or
        ' EnabledOutputCh.
        m_SetData.Rms(OwnRmNoIdx).RmType.Zm9012.InOutVolumeSelect = enumRmInOutVolumeSelect.IN_VOLUME
        UpdateInOutVolSelect(enumRmInOutVolumeSelect.IN_VOLUME)

        'アロケーションクリア
        ClearAllocationVolLed()

        ' After ClearAllocationVolLed no box is ticked, so each pass only decides check-box
        ' visibility and hides the LED radio; SetVolumeLevelOn then finds no ticked channel and
        ' AllocVolLed stays 0.
        For chIdx As Integer = 0 To ZM_9012_VOLUME_CH_IDX_MAX
            UpdateAllocationVolSelVisible(chIdx)
        Next
    End Sub

    ''' <summary>
    ''' Same steps as the input handler, but visibility is decided by EnabledOutputCh.
    ''' </summary>
    Private Sub RadioButtonVolOut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonVolOut.Click
        m_SetData.Rms(OwnRmNoIdx).RmType.Zm9012.InOutVolumeSelect = enumRmInOutVolumeSelect.OUT_VOLUME
        UpdateInOutVolSelect(enumRmInOutVolumeSelect.OUT_VOLUME)

        'アロケーションクリア
        ClearAllocationVolLed()

        For chIdx As Integer = 0 To ZM_9012_VOLUME_CH_IDX_MAX
            UpdateAllocationVolSelVisible(chIdx)
        Next
    End Sub

    ''' <summary>
    ''' Wired to Click, so it runs on user clicks only; the Checked values this class sets in code
    ''' raise no Click and do not come back through here.
    ''' </summary>
    Private Sub CheckBoxAlloc_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBoxAlloc1.Click _
                                                                                                , CheckBoxAlloc2.Click _
                                                                                                , CheckBoxAlloc3.Click _
                                                                                                , CheckBoxAlloc4.Click _
                                                                                                , CheckBoxAlloc5.Click _
                                                                                                , CheckBoxAlloc6.Click _
                                                                                                , CheckBoxAlloc7.Click _
                                                                                                , CheckBoxAlloc8.Click

        Dim sNo As Integer
        Dim chIdx As Integer
        Dim cb As CheckBox = DirectCast(sender, CheckBox)

        sNo = GetStringNumber(cb.Name)
        ' The result of GetStringNumber on the control name is taken as the 1-based channel, e.g.
        ' 5 gives index 4 into the array below, so each control name must yield 1 to 8.
        chIdx = sNo - 1

        Dim CheckBackAlloc() As CheckBox = {CheckBoxAlloc1, CheckBoxAlloc2, CheckBoxAlloc3, CheckBoxAlloc4, CheckBoxAlloc5, CheckBoxAlloc6, CheckBoxAlloc7, CheckBoxAlloc8}

        ' Volume(chIdx) is written before UpdateAllocateVolLed because that method reads the
        ' stored value to decide whether this channel takes the LED.
        m_SetData.Rms(OwnRmNoIdx).RmType.Zm9012.Volume(chIdx) = CheckBackAlloc(chIdx).Checked
        ' E.g. ticking channel 3 with no other box ticked gives a count of 1, so AllocVolLed
        ' becomes 2 and LED 3 is checked; unticking the LED channel lets SetVolumeLevelOn move the
        ' LED to the lowest remaining ticked channel, and with none left nothing moves.
        UpdateAllocateVolLed(chIdx, CheckBackAlloc(chIdx).Checked)
    End Sub

    Private Sub RadioButtonVolLed_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButtonVolLed1.Click _
                                                                                                     , RadioButtonVolLed2.Click _
                                                                                                     , RadioButtonVolLed3.Click _
                                                                                                     , RadioButtonVolLed4.Click _
                                                                                                     , RadioButtonVolLed5.Click _
                                                                                                     , RadioButtonVolLed6.Click _
                                                                                                     , RadioButtonVolLed7.Click _
                                                                                                     , RadioButtonVolLed8.Click

        Dim chIdx As Integer

        Dim rb As RadioButton = DirectCast(sender, RadioButton)
        Dim sNo As Integer = GetStringNumber(rb.Name)
        chIdx = sNo - 1

        Dim RadioButtonVol() As RadioButton = {RadioButtonVolLed1 _
                                                , RadioButtonVolLed2 _
                                                , RadioButtonVolLed3 _
                                                , RadioButtonVolLed4 _
                                                , RadioButtonVolLed5 _
                                                , RadioButtonVolLed6 _
                                                , RadioButtonVolLed7 _
                                                , RadioButtonVolLed8}

        ' Only a click that leaves this radio checked may change the stored LED channel.
        If RadioButtonVol(chIdx).Checked = False Then
            Exit Sub
        End If

        ' An unchanged index needs no redraw; otherwise UpdateVolumeLevel checks the new radio and
        ' clears the other seven.
        If m_SetData.Rms(OwnRmNoIdx).RmType.Zm9012.AllocVolLed = chIdx Then
            'データ値未変化、Ｕｐｄａｔｅしない。
        Else
            ' Stored first so that a later DisplayAllocationVolSelLed restores this choice.
            m_SetData.Rms(OwnRmNoIdx).RmType.Zm9012.AllocVolLed = chIdx
            UpdateVolumeLevel(chIdx)
        End If
    End Sub

    '==========================================================
    '表示更新
    '==========================================================
    Private Sub UpdateInOutVolSelect(ByVal VolSel As Integer)
        ' Any value other than IN_VOLUME shows the output radio checked.
        If VolSel = enumRmInOutVolumeSelect.IN_VOLUME Then
            RadioButtonVolIn.Checked = True
            RadioButtonVolOut.Checked = False
        Else
            RadioButtonVolIn.Checked = False
            RadioButtonVolOut.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Sets one channel's tick on screen and then its LED; a ch outside 0 to
    ''' ZM_9012_VOLUME_CH_IDX_MAX is ignored. Volume(ch) is not written here, so
    ''' UpdateAllocateVolLed acts on the stored value rather than on VolSel.
    ''' </summary>
    Private Sub UpdateAllocationVolSel(ByVal ch As Integer, ByVal VolSel As Boolean)
        Dim Alllocated() As CheckBox
        Alllocated = New CheckBox() {CheckBoxAlloc1 _
                                    , CheckBoxAlloc2 _
                                    , CheckBoxAlloc3 _
                                    , CheckBoxAlloc4 _
                                    , CheckBoxAlloc5 _
                                    , CheckBoxAlloc6 _
                                    , CheckBoxAlloc7 _
                                    , CheckBoxAlloc8}

        If ch >= 0 And ch <= ZM_9012_VOLUME_CH_IDX_MAX Then
            Alllocated(ch).Checked = VolSel
            UpdateAllocateVolLed(ch, VolSel)
        End If

    End Sub

    ''' <summary>
    ''' Shows or hides the LED radio of channel ch according to VolSel, then keeps the LED choice
    ''' consistent with the ticks; an out-of-range ch changes nothing.
    ''' </summary>
    Private Sub UpdateAllocateVolLed(ByVal ch As Integer, ByVal VolSel As Boolean)
        Dim nullCount As Integer
        Dim AllocVolLed() As RadioButton

        nullCount = 0

        AllocVolLed = New RadioButton() {RadioButtonVolLed1 _
                                        , RadioButtonVolLed2 _
                                        , RadioButtonVolLed3 _
                                        , RadioButtonVolLed4 _
                                        , RadioButtonVolLed5 _
                                        , RadioButtonVolLed6 _
                                        , RadioButtonVolLed7 _
                                        , RadioButtonVolLed8}

        If ch >= 0 And ch <= ZM_9012_VOLUME_CH_IDX_MAX Then
            UpdateAllocVolLedControls(ch, VolSel)

            If m_SetData.Rms(OwnRmNoIdx).RmType.Zm9012.Volume(ch) = True Then
                ' GetAllocationVolSelCount counts ticked boxes on screen, not Volume(), so the box
                ' must already show its new state; a count of 1 means ch is the only ticked
                ' channel and it takes the LED.
                If GetAllocationVolSelCount() = 1 Then
                    m_SetData.Rms(OwnRmNoIdx).RmType.Zm9012.AllocVolLed = ch
                    UpdateVolumeLevel(ch)
                End If
            End If


            ' Runs whether ch was ticked or unticked, so unticking the LED channel hands the LED
            ' to another ticked channel.
            Call SetVolumeLevelOn()
        End If
    End Sub


    ''' <summary>
    ''' Only visibility changes; a hidden radio keeps its Checked value, which SetVolumeLevelOn
    ''' ignores unless the same channel's box is ticked.
    ''' </summary>
    Private Sub UpdateAllocVolLedControls(ByVal ch As Integer, ByVal VolSel As Boolean)
        Dim AllocVolLed() As RadioButton
        AllocVolLed = New RadioButton() {RadioButtonVolLed1 _
                                        , RadioButtonVolLed2 _
                                        , RadioButtonVolLed3 _
                                        , RadioButtonVolLed4 _
                                        , RadioButtonVolLed5 _
                                        , RadioButtonVolLed6 _
                                        , RadioButtonVolLed7 _
                                        , RadioButtonVolLed8}

        If ch >= 0 And ch <= ZM_9012_VOLUME_CH_IDX_MAX Then
            AllocVolLed(ch).Visible = VolSel
        End If
    End Sub

    '==========================================================
    'ラベル表示初期化
    '==========================================================
    Private Sub InitFormControls()
        Dim chIdx As Integer
        Dim lbScale() As Label
        lbScale = New Label() {LabelNo1, LabelNo2, LabelNo3, LabelNo4, LabelNo5, LabelNo6, LabelNo7, LabelNo8}
        For chIdx = LBound(lbScale) To UBound(lbScale)
            ' The {0:00} format pads to two digits, so index 0 shows 01 and index 7 shows 08.
            lbScale(chIdx).Text = String.Format("{0:00}", chIdx + 1)
        Next

    End Sub

    ''' <summary>
    ''' Returns how many of the eight allocation boxes are ticked on screen, from 0 to 8.
    ''' </summary>
    Private Function GetAllocationVolSelCount() As Integer
        Dim Alllocated() As CheckBox
        Alllocated = New CheckBox() {CheckBoxAlloc1 _
                                    , CheckBoxAlloc2 _
                                    , CheckBoxAlloc3 _
                                    , CheckBoxAlloc4 _
                                    , CheckBoxAlloc5 _
                                    , CheckBoxAlloc6 _
                                    , CheckBoxAlloc7 _
                                    , CheckBoxAlloc8}

        Dim cnt As Integer = 0
        Dim idx As Integer = 0

        For idx = LBound(Alllocated) To UBound(Alllocated)
            If Alllocated(idx).Checked = True Then
                cnt += 1
            End If
        Next

        Return cnt
    End Function

    ''' <summary>
    ''' Checks only the radio at selChIdx and unchecks the rest, so a selChIdx outside 0 to 7 leaves
    ''' all eight unchecked. AllocVolLed is not written here, so callers store it themselves.
    ''' </summary>
    Private Sub UpdateVolumeLevel(ByVal selChIdx As Integer)
        Dim AllocVolLed() As RadioButton
        Dim chIdx As Integer

        AllocVolLed = New RadioButton() {RadioButtonVolLed1 _
                                        , RadioButtonVolLed2 _
                                        , RadioButtonVolLed3 _
                                        , RadioButtonVolLed4 _
                                        , RadioButtonVolLed5 _
                                        , RadioButtonVolLed6 _
                                        , RadioButtonVolLed7 _
                                        , RadioButtonVolLed8}

        For chIdx = LBound(AllocVolLed) To UBound(AllocVolLed)

            If chIdx <> selChIdx Then
                AllocVolLed(chIdx).Checked = False
            Else
                AllocVolLed(chIdx).Checked = True
            End If

        Next
    End Sub

    ''' <summary>
    ''' Keeps the checked LED on a ticked channel. If none qualifies, the lowest-index ticked
    ''' channel takes the LED and is stored in AllocVolLed; e.g. ticks on channels 2 and 6 with LED
    ''' 4 checked move the LED to channel 2, index 1. With no ticks nothing changes.
    ''' </summary>
    Private Sub SetVolumeLevelOn()
        Dim chIdx As Integer

        Dim Check1 As Boolean = False

        Dim Alllocated() As CheckBox
        Alllocated = New CheckBox() {CheckBoxAlloc1 _
                                    , CheckBoxAlloc2 _
                                    , CheckBoxAlloc3 _
                                    , CheckBoxAlloc4 _
                                    , CheckBoxAlloc5 _
                                    , CheckBoxAlloc6 _
                                    , CheckBoxAlloc7 _
                                    , CheckBoxAlloc8}

        Dim vol_led() As RadioButton
        vol_led = New RadioButton() {RadioButtonVolLed1 _
                                        , RadioButtonVolLed2 _
                                        , RadioButtonVolLed3 _
                                        , RadioButtonVolLed4 _
                                        , RadioButtonVolLed5 _
                                        , RadioButtonVolLed6 _
                                        , RadioButtonVolLed7 _
                                        , RadioButtonVolLed8}


        For chIdx = LBound(Alllocated) To UBound(Alllocated)
            ' A channel qualifies only when its box is ticked and its LED radio is checked, so a
            ' hidden but still checked LED of an unticked channel never does.
            If Alllocated(chIdx).Checked = True And vol_led(chIdx).Checked = True Then
                Check1 = True
            End If
        Next

        If Check1 = False Then
            For chIdx = LBound(Alllocated) To UBound(Alllocated)
                If Alllocated(chIdx).Checked = True Then
                    UpdateVolumeLevel(chIdx)
                    m_SetData.Rms(OwnRmNoIdx).RmType.Zm9012.AllocVolLed = chIdx
                    Exit For
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds all eight channels from stored data: the tick comes from Volume, channels not
    ''' enabled for the current direction are hidden and unticked, and each LED's visibility then
    ''' follows its tick.
    ''' </summary>
    Private Sub DisplayAllocationVolSelLed()
        Dim Alllocated() As CheckBox
        Alllocated = New CheckBox() {CheckBoxAlloc1 _
                                    , CheckBoxAlloc2 _
                                    , CheckBoxAlloc3 _
                                    , CheckBoxAlloc4 _
                                    , CheckBoxAlloc5 _
                                    , CheckBoxAlloc6 _
                                    , CheckBoxAlloc7 _
                                    , CheckBoxAlloc8}

        Dim chIdx As Integer
        Dim allocated As Boolean

        For chIdx = 0 To ZM_9012_VOLUME_CH_IDX_MAX
            'select allocated device displaying switch
            If chIdx >= 0 And chIdx <= ZM_9012_VOLUME_CH_IDX_MAX Then
                allocated = m_SetData.Rms(OwnRmNoIdx).RmType.Zm9012.Volume(chIdx)
                Alllocated(chIdx).Checked = allocated

                ' An InOutVolumeSelect that is neither IN_VOLUME nor OUT_VOLUME leaves the stored
                ' tick and the current visibility in place.
                Select Case m_SetData.Rms(OwnRmNoIdx).RmType.Zm9012.InOutVolumeSelect
                    Case enumRmInOutVolumeSelect.IN_VOLUME
                        If m_SetData.EnabledInputCh(chIdx) = True Then
                            Alllocated(chIdx).Visible = True
                        Else
                            ' Only the check box is cleared here; Volume(chIdx) keeps its stored
                            ' value.
                            Alllocated(chIdx).Visible = False
                            Alllocated(chIdx).Checked = False
                        End If

                    Case enumRmInOutVolumeSelect.OUT_VOLUME
                        If m_SetData.EnabledOutputCh(chIdx) = True Then
                            Alllocated(chIdx).Visible = True
                        Else
                            Alllocated(chIdx).Visible = False
                            Alllocated(chIdx).Checked = False
                        End If
                End Select

                UpdateAllocVolLedControls(chIdx, Alllocated(chIdx).Checked)

            End If
        Next

        Dim volIdx As Integer = m_SetData.Rms(OwnRmNoIdx).RmType.Zm9012.AllocVolLed
        ' The stored LED is restored first; SetVolumeLevelOn then moves it to the lowest ticked
        ' channel if the stored one is no longer ticked.
        UpdateVolumeLevel(volIdx)

        Call SetVolumeLevelOn()
    End Sub

    ''' <summary>
    ''' Per-channel version of the visibility pass in DisplayAllocationVolSelLed, except that it
    ''' keeps the current on-screen tick instead of reloading Volume(ch). It also goes through
    ''' UpdateAllocateVolLed, so a single remaining tick can take the LED.
    ''' </summary>
    Private Sub UpdateAllocationVolSelVisible(ByVal ch As Integer)
        Dim Alllocated() As CheckBox
        Alllocated = New CheckBox() {CheckBoxAlloc1 _
                                    , CheckBoxAlloc2 _
                                    , CheckBoxAlloc3 _
                                    , CheckBoxAlloc4 _
                                    , CheckBoxAlloc5 _
                                    , CheckBoxAlloc6 _
                                    , CheckBoxAlloc7 _
                                    , CheckBoxAlloc8}

        If ch >= 0 And ch <= ZM_9012_VOLUME_CH_IDX_MAX Then
            'select allocated device displaying switch
            Select Case m_SetData.Rms(OwnRmNoIdx).RmType.Zm9012.InOutVolumeSelect
                Case enumRmInOutVolumeSelect.IN_VOLUME
                    If m_SetData.EnabledInputCh(ch) = True Then
                        Alllocated(ch).Visible = True
                    Else
                        Alllocated(ch).Visible = False
                        Alllocated(ch).Checked = False
                    End If

                Case enumRmInOutVolumeSelect.OUT_VOLUME
                    If m_SetData.EnabledOutputCh(ch) = True Then
                        Alllocated(ch).Visible = True
                    Else
                        Alllocated(ch).Visible = False
                        Alllocated(ch).Checked = False
                    End If
            End Select

            UpdateAllocateVolLed(ch, Alllocated(ch).Checked)
        End If
    End Sub

    ''' <summary>
    ''' Unticks every channel on screen and in Volume, unchecks all LEDs and resets AllocVolLed to
    ''' index 0, leaving no LED checked.
    ''' </summary>
    Private Sub ClearAllocationVolLed()
        Dim chIdx As Integer

        Dim Alllocated() As CheckBox
        Alllocated = New CheckBox() {CheckBoxAlloc1 _
                                    , CheckBoxAlloc2 _
                                    , CheckBoxAlloc3 _
                                    , CheckBoxAlloc4 _
                                    , CheckBoxAlloc5 _
                                    , CheckBoxAlloc6 _
                                    , CheckBoxAlloc7 _
                                    , CheckBoxAlloc8}

        Dim AllocVolLed() As RadioButton
        AllocVolLed = New RadioButton() {RadioButtonVolLed1 _
                                        , RadioButtonVolLed2 _
                                        , RadioButtonVolLed3 _
                                        , RadioButtonVolLed4 _
                                        , RadioButtonVolLed5 _
                                        , RadioButtonVolLed6 _
                                        , RadioButtonVolLed7 _
                                        , RadioButtonVolLed8}

        For chIdx = LBound(Alllocated) To UBound(Alllocated)
            Alllocated(chIdx).Checked = False
            ' Volume takes the value just written to the box, which is False.
            m_SetData.Rms(OwnRmNoIdx).RmType.Zm9012.Volume(chIdx) = Alllocated(chIdx).Checked
        Next

        For chIdx = LBound(AllocVolLed) To UBound(AllocVolLed)
            AllocVolLed(chIdx).Checked = False
        Next

        m_SetData.Rms(OwnRmNoIdx).RmType.Zm9012.AllocVolLed = 0
    End Sub

    '==========================================================
    '設定画面表示更新
    '==========================================================
    Public Sub UpdateDisplay(ByVal rmNo As Integer)
        ' Stored first because OwnRmNoIdx, used by every data read below, is derived from it.
        OwnRmNo = rmNo

        'タイトルラベル更新
        LabelTitle.Text = GetZmTitle(enumRmTypeItem.ZM_9012, rmNo)

        LabelAdr.Text = GetZmAdrCurrent(rmNo)

        'テキスト更新
        RadioButtonVolIn.Text = My.Resources.Key_ZmInputVolume
        RadioButtonVolOut.Text = My.Resources.Key_ZmOutputVolume
        LabelAssignedCh.Text = My.Resources.Key_ZmAssignedCh
        LabelVolLed.Text = My.Resources.Key_ZmVolLed

        'Initializing form controls by Layout data
        UpdateInOutVolSelect(m_SetData.Rms(OwnRmNoIdx).RmType.Zm9012.InOutVolumeSelect)
        ' DisplayAllocationVolSelLed sets the LED again from AllocVolLed after the ticks are
        ' rebuilt and may move it through SetVolumeLevelOn.
        UpdateVolumeLevel(m_SetData.Rms(OwnRmNoIdx).RmType.Zm9012.AllocVolLed)
        DisplayAllocationVolSelLed()
    End Sub


    '==========================================================
    'Public 変数
    '==========================================================
    Private m_OwnRmNo As Integer

    ''' <summary>
    ''' 1-based room number; the index into m_SetData.Rms comes from OwnRmNoIdx.
    ''' </summary>
    Public Property OwnRmNo() As Integer
        Get
            Return m_OwnRmNo
        End Get
        Set(ByVal Value As Integer)
            m_OwnRmNo = Value
        End Set
    End Property


    Private m_OwnRmNoIdx As Integer
    Public Property OwnRmNoIdx() As Integer
        Get
            ' Always computed as OwnRmNo minus one, e.g. room 3 reads index 2; the getter reads
            ' m_OwnRmNo, not m_OwnRmNoIdx.
            Return m_OwnRmNo - 1
        End Get
        Set(ByVal Value As Integer)
            m_OwnRmNoIdx = Value
        End Set
    End Property

End Class
