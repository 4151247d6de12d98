' Runs the eight-channel input-volume panel: phantom power, sensitivity, bass, treble and loudness
' controls, plus a fader per channel that is set by dragging its tick or clicking its panel. Each
' handler finds its channel from the number in the sending control's name, writes the change into
' m_SetData, copies it to the next channel when the pair is stereo-linked, and calls
' UpdateSelectCh. The Update methods run the other way, pushing stored values back into the
' controls; because setting Checked or SelectedItem raises the change handlers again, those
' handlers compare before writing so the echo stops. ADJUST gathers values for all eight channels
' into m_AdjustData and passes them to FormBase.Send. InitFormControls must run after
' InitializeComponent, because it fills the captions and the sensitivity and tone lists that the
' handlers and Update methods index into.
Partial Public Class UserControlVolIn
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Lookup table whose values start at 0, never decrease and end at 126; low values repeat, so
    ''' several neighbouring indexes give the same result.
    ''' </summary>
    Private TBL_FADER_POSITION() As Integer = {
        0, 1, 2, 2, 2, 2, 3, 3, 3, 3,
        4, 4, 4, 4, 5, 5, 5, 5, 6, 6,
        6, 6, 7, 7, 8, 8, 9, 9, 10, 10,
        11, 11, 12, 12, 13, 13, 14, 14, 15, 15,
        16, 16, 17, 17, 18, 18, 19, 19, 20, 20,
        21, 21, 22, 22, 23, 23, 24, 24, 25, 25,
        26, 26, 27, 28, 29, 30, 31, 32, 33, 34,
        35, 36, 37, 38, 39, 40, 41, 42, 43, 44,
        45, 46, 47, 48, 49, 50, 51, 52, 53, 54,
        55, 56, 57, 58, 59, 60, 61, 62, 63, 64,
        65, 66, 67, 68, 69, 70, 71, 72, 73, 74,
        75, 76, 77, 78, 79, 80, 81, 82, 83, 84,
        85, 86, 87, 88, 89, 90, 91, 92, 93, 94,
        95, 96, 97, 98, 99, 100, 101, 102, 103, 104,
        105, 106, 107, 108, 109, 110, 111, 112, 113, 114,
        115, 116, 117, 118, 119, 120, 121, 122, 123, 124,
        125, 126}
    ''' <summary>
    ''' Holds the values for one ADJUST send. It is cleared at the start of every click, so nothing
    ''' from an earlier send carries over.
    ''' </summary>
    Private m_AdjustData As ClassAdjustsData = New ClassAdjustsData()
    Private m_SelectChNo As Integer = -1

    ''' <summary>
    ''' Control creation must finish before InitFormControls runs, because it writes captions into
    ''' designer-built labels and builds the item lists that later handlers look up.
    ''' </summary>
    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        Call InitFormControls()

    End Sub

    ''' <summary>
    ''' Load only redraws once a settings object has been assigned; without one, the controls keep
    ''' their designer state.
    ''' </summary>
    Private Sub UserControlInVol_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        If m_SetData Is Nothing Then Exit Sub

        Call UpdateDisplay()
    End Sub

    ''------------------------------------------------------------
    '' ADJUSTボタン
    ''------------------------------------------------------------
    Private Sub ButtonAdjust_Click(sender As System.Object, e As EventArgs) Handles ButtonAdjust.Click
        ' Clicking with no settings loaded sends nothing.
        If m_SetData Is Nothing Then Exit Sub

        '-- 送信データクリア
        m_AdjustData.Clear()

        '-- chごとに調整値作成
        Dim input As ClassInputsData = m_SetData.Inputs
        ' Channels are 0-based here (0 to 7), matching the Inputs items and InputSetModule
        ' entries.
        For idx As Integer = 0 To 7
            '-- 入力品種別に後処理
            Select Case m_SetData.InputSetModule(idx)
                ' SLOT_D001T inputs send all six settings and SLOT_ZP001T/SLOT_ANALOG_IN inputs send only fader gain.
                ' Any other module type sends nothing for that channel.
                Case SLOT_D001T
                    ' Each Adjust call adds one setting for channel idx to m_AdjustData, so the
                    ' order of these calls is the order the values are added.
                    Call AdjustPhantomPowerSetting(idx, input.Item(idx).D001.PhantomPower)
                    Call AdjustChannelFaderGain(idx, input.Item(idx).Volume.Level)
                    Call AdjustToneControlBass(idx, input.Item(idx).D001.Tone.Bass)
                    Call AdjustToneControlTreble(idx, input.Item(idx).D001.Tone.Treble)
                    Call AdjustLoudnessSetting(idx, input.Item(idx).D001.Loudness.OnOff)
                    Call AdjustSensitivitySetting(idx, input.Item(idx).D001.Sensitivity)
                Case SLOT_ZP001T, SLOT_ANALOG_IN
                    ' These module types still get the fader level, so a volume change on them
                    ' reaches the device on the next ADJUST.
                    Call AdjustChannelFaderGain(idx, input.Item(idx).Volume.Level)
            End Select
        Next idx
        ' Drops the local reference to the inputs. m_AdjustForm is set to this control before Send
        ' is called with m_AdjustData.
        input = Nothing

        '-- 送信モード設定
        m_AdjustForm = Me

        '-- 送信
        Call FormBase.Send(m_AdjustData, Me)

    End Sub
    
    ''' <summary>
    ''' One handler serves all eight phantom check boxes. The number from the control's name is the
    ''' 1-based channel passed to UpdateSelectCh, and idx is the 0-based input index.
    ''' </summary>
    Private Sub CheckBoxPhantom_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBoxPhantom1.CheckedChanged, CheckBoxPhantom2.CheckedChanged, CheckBoxPhantom3.CheckedChanged, CheckBoxPhantom4.CheckedChanged, CheckBoxPhantom5.CheckedChanged, CheckBoxPhantom6.CheckedChanged, CheckBoxPhantom7.CheckedChanged, CheckBoxPhantom8.CheckedChanged
        If m_SetData Is Nothing Then Exit Sub

        Dim objChk As System.Windows.Forms.CheckBox = CType(sender, System.Windows.Forms.CheckBox)
        Dim numChk As Integer = GetStringNumber(objChk.Name)
        Dim idx As Integer = numChk - 1
        ' UpdatePhantomPower assigns Checked, which raises this event again. The stored value then
        ' already matches, so the check stops the echo and avoids another UpdateSelectCh. Phantom
        ' power is never copied to a linked partner; UpdatePhantomPower disables both boxes of a
        ' linked pair instead.
        If m_SetData.Inputs.Item(idx).D001.PhantomPower <> objChk.Checked Then
            m_SetData.Inputs.Item(idx).D001.PhantomPower = objChk.Checked

            '-- update form
            Call UpdateSelectCh(numChk)
        End If

    End Sub

    Private Sub ComboBoxSensitivity_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboBoxSensitivity1.SelectedIndexChanged, ComboBoxSensitivity2.SelectedIndexChanged, ComboBoxSensitivity3.SelectedIndexChanged, ComboBoxSensitivity4.SelectedIndexChanged, ComboBoxSensitivity5.SelectedIndexChanged, ComboBoxSensitivity6.SelectedIndexChanged, ComboBoxSensitivity7.SelectedIndexChanged, ComboBoxSensitivity8.SelectedIndexChanged
        If m_SetData Is Nothing Then Exit Sub

        Dim objCmb As System.Windows.Forms.ComboBox = CType(sender, System.Windows.Forms.ComboBox)
        Dim numCmb As Integer = GetStringNumber(objCmb.Name)
        Dim idx As Integer = numCmb - 1
        ' A combo with no selection raises this event too; ignoring it keeps the stored
        ' sensitivity unchanged.
        If objCmb.SelectedIndex < 0 Then Exit Sub
        ' The stored value is a position in m_SensitivityItems, not the combo's own index, because
        ' UpdateSensitivity reads it back as m_SensitivityItems(Sensitivity). For example,
        ' choosing "-24" plus the dB suffix gives 2.
        Dim slctIdx As Integer = Array.IndexOf(m_SensitivityItems, objCmb.SelectedItem)
        If m_SetData.Inputs.Item(idx).D001.Sensitivity <> slctIdx Then
            m_SetData.Inputs.Item(idx).D001.Sensitivity = slctIdx
            ' The even channel of a linked pair drives the odd one. UpdateSensitivity(idx + 1)
            ' sets the partner's SelectedItem, which fires this handler for the partner; the
            ' equality test above then finds nothing to change.
            If m_SetData.Inputs.StereoLink(idx) Then
                m_SetData.Inputs.Item(idx + 1).D001.Sensitivity = slctIdx
                Call UpdateSensitivity(idx + 1)
            End If

            '-- update form
            Call UpdateSelectCh(numCmb)
        End If

    End Sub

    ''' <summary>
    ''' Same flow as sensitivity, but the value is a position in m_ToneBassTrebleItems, where 12
    ''' means 0 dB. For example, "+3" plus the dB suffix is stored as 15.
    ''' </summary>
    Private Sub ComboBoxBass_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboBoxBass1.SelectedIndexChanged, ComboBoxBass2.SelectedIndexChanged, ComboBoxBass3.SelectedIndexChanged, ComboBoxBass4.SelectedIndexChanged, ComboBoxBass5.SelectedIndexChanged, ComboBoxBass6.SelectedIndexChanged, ComboBoxBass7.SelectedIndexChanged, ComboBoxBass8.SelectedIndexChanged
        If m_SetData Is Nothing Then Exit Sub

        Dim objCmb As System.Windows.Forms.ComboBox = CType(sender, System.Windows.Forms.ComboBox)
        Dim numCmb As Integer = GetStringNumber(objCmb.Name)
        Dim idx As Integer = numCmb - 1
        If objCmb.SelectedIndex < 0 Then Exit Sub
        ' IndexOf matches the selected item against the shared tone list, which bass and treble
        ' both use.
        Dim slctIdx As Integer = Array.IndexOf(m_ToneBassTrebleItems, objCmb.SelectedItem)
        If m_SetData.Inputs.Item(idx).D001.Tone.Bass <> slctIdx Then
            m_SetData.Inputs.Item(idx).D001.Tone.Bass = slctIdx
            If m_SetData.Inputs.StereoLink(idx) Then
                m_SetData.Inputs.Item(idx + 1).D001.Tone.Bass = slctIdx
                ' Refreshing the partner raises its own SelectedIndexChanged; the equality check
                ' stops that echo.
                Call UpdateToneBass(idx + 1)
            End If

            '-- update form
            Call UpdateSelectCh(numCmb)
        End If

    End Sub

    ''' <summary>
    ''' Mirror of the bass handler, writing Tone.Treble instead of Tone.Bass.
    ''' </summary>
    Private Sub ComboBoxTreble_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboBoxTreble1.SelectedIndexChanged, ComboBoxTreble2.SelectedIndexChanged, ComboBoxTreble3.SelectedIndexChanged, ComboBoxTreble4.SelectedIndexChanged, ComboBoxTreble5.SelectedIndexChanged, ComboBoxTreble6.SelectedIndexChanged, ComboBoxTreble7.SelectedIndexChanged, ComboBoxTreble8.SelectedIndexChanged
        If m_SetData Is Nothing Then Exit Sub

        Dim objCmb As System.Windows.Forms.ComboBox = CType(sender, System.Windows.Forms.ComboBox)
        Dim numCmb As Integer = GetStringNumber(objCmb.Name)
        Dim idx As Integer = numCmb - 1
        If objCmb.SelectedIndex < 0 Then Exit Sub
        Dim slctIdx As Integer = Array.IndexOf(m_ToneBassTrebleItems, objCmb.SelectedItem)
        If m_SetData.Inputs.Item(idx).D001.Tone.Treble <> slctIdx Then
            m_SetData.Inputs.Item(idx).D001.Tone.Treble = slctIdx
            If m_SetData.Inputs.StereoLink(idx) Then
                m_SetData.Inputs.Item(idx + 1).D001.Tone.Treble = slctIdx
                Call UpdateToneTreble(idx + 1)
            End If

            '-- update form
            Call UpdateSelectCh(numCmb)
        End If

    End Sub

    Private Sub CheckBoxLoudness_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBoxLoudness1.CheckedChanged, CheckBoxLoudness2.CheckedChanged, CheckBoxLoudness3.CheckedChanged, CheckBoxLoudness4.CheckedChanged, CheckBoxLoudness5.CheckedChanged, CheckBoxLoudness6.CheckedChanged, CheckBoxLoudness7.CheckedChanged, CheckBoxLoudness8.CheckedChanged
        If m_SetData Is Nothing Then Exit Sub

        Dim objChk As System.Windows.Forms.CheckBox = CType(sender, System.Windows.Forms.CheckBox)
        Dim numChk As Integer = GetStringNumber(objChk.Name)
        Dim idx As Integer = numChk - 1
        ' Compare first so that when an Update routine sets Checked, the echoed event does not
        ' write again or call UpdateSelectCh.
        If m_SetData.Inputs.Item(idx).D001.Loudness.OnOff <> objChk.Checked Then
            m_SetData.Inputs.Item(idx).D001.Loudness.OnOff = objChk.Checked
            ' Loudness follows the partner channel only in MIXER mode. Every other linked setting
            ' here is copied in any mode.
            If m_SetData.Mode = enumMODE.MIXER And m_SetData.Inputs.StereoLink(idx) Then
                m_SetData.Inputs.Item(idx + 1).D001.Loudness.OnOff = objChk.Checked
                ' Only the partner's loudness control is refreshed; the partner's own handler then
                ' sees matching values and stops.
                Call UpdateLoudness(idx + 1)
            End If
            '-- update form
            Call UpdateSelectCh(numChk)
        End If

    End Sub

    Private Sub PictureBoxTick_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles PictureBoxTick1.MouseDown, PictureBoxTick2.MouseDown, PictureBoxTick3.MouseDown, PictureBoxTick4.MouseDown, PictureBoxTick5.MouseDown, PictureBoxTick6.MouseDown, PictureBoxTick7.MouseDown, PictureBoxTick8.MouseDown
        If m_SetData Is Nothing Then Exit Sub

        Dim objPic As System.Windows.Forms.PictureBox = CType(sender, System.Windows.Forms.PictureBox)
        ' The odd channel of a stereo-linked pair (idx 1, 3, 5, 7) ignores presses; its even
        ' partner drives both faders.
        Dim idx As Integer = GetStringNumber(objPic.Name) - 1

        '-- stereo link
        If Not (idx Mod 2 = 0) And m_SetData.Inputs.StereoLink(idx) Then Exit Sub

        ' A left press on the tick starts the drag; the press point is tick-relative, as in MouseMove.
        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' The drag flag is shared by all eight ticks. It is set here, read by MouseMove and
            ' cleared by a left MouseUp.
            m_IsDragging = True
            m_MousePoint = New System.Drawing.Point(e.X, e.Y)
        End If
    End Sub

    ''' <summary>
    ''' The position is stored even before settings exist; PanelVol_Click checks for settings before
    ''' using it. m_MousePoint is shared with the tick drag, so the latest MouseDown on either
    ''' control wins.
    ''' </summary>
    Private Sub PanelVol_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles PanelVol1.MouseDown, PanelVol2.MouseDown, PanelVol3.MouseDown, PanelVol4.MouseDown, PanelVol5.MouseDown, PanelVol6.MouseDown, PanelVol7.MouseDown, PanelVol8.MouseDown
        ' The press point in panel coordinates, read by GetClickVolumeValue on the Click that follows.
        m_MousePoint = New System.Drawing.Point(e.X, e.Y)
    End Sub

    Private Sub PictureBoxTick_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles PictureBoxTick1.MouseMove, PictureBoxTick2.MouseMove, PictureBoxTick3.MouseMove, PictureBoxTick4.MouseMove, PictureBoxTick5.MouseMove, PictureBoxTick6.MouseMove, PictureBoxTick7.MouseMove, PictureBoxTick8.MouseMove
        If m_SetData Is Nothing Then Exit Sub

        Dim objPic As System.Windows.Forms.PictureBox = CType(sender, System.Windows.Forms.PictureBox)
        Dim numPic As Integer = GetStringNumber(objPic.Name)
        Dim idx As Integer = numPic - 1

        '-- stereo link
        If Not (idx Mod 2 = 0) And m_SetData.Inputs.StereoLink(idx) Then Exit Sub

        ' Moves with no button pressed since the last left MouseDown change nothing.
        If m_IsDragging Then
            ' GetDragVolumeValue works out the new level from the channel and the current
            ' tick-relative point. The level is stored first, then drawn from the stored value.
            m_SetData.Inputs.Item(idx).Volume.Level = GetDragVolumeValue(idx, New System.Drawing.Point(e.X, e.Y))
            DisplayVolume(idx, m_SetData.Inputs.Item(idx).Volume.Level)
            ' The linked partner gets the same level and is redrawn on each move. UpdateSelectCh
            ' is left for MouseUp so it does not run on every move.
            If m_SetData.Inputs.StereoLink(idx) Then
                m_SetData.Inputs.Item(idx + 1).Volume.Level = m_SetData.Inputs.Item(idx).Volume.Level
                DisplayVolume(idx + 1, m_SetData.Inputs.Item(idx + 1).Volume.Level)
            End If
        End If
    End Sub

    Private Sub PictureBoxTick_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles PictureBoxTick1.MouseUp, PictureBoxTick2.MouseUp, PictureBoxTick3.MouseUp, PictureBoxTick4.MouseUp, PictureBoxTick5.MouseUp, PictureBoxTick6.MouseUp, PictureBoxTick7.MouseUp, PictureBoxTick8.MouseUp
        If m_SetData Is Nothing Then Exit Sub

        Dim objPic As System.Windows.Forms.PictureBox = CType(sender, System.Windows.Forms.PictureBox)
        Dim numPic As Integer = GetStringNumber(objPic.Name)
        Dim idx As Integer = numPic - 1

        '-- stereo link
        If Not (idx Mod 2 = 0) And m_SetData.Inputs.StereoLink(idx) Then Exit Sub

        ' Only a left release ends the drag, matching the left press that started it.
        If e.Button = Windows.Forms.MouseButtons.Left Then
            m_IsDragging = False
        End If
        ' The selection update runs on any button release over a tick, not only the left one.
        Call UpdateSelectCh(numPic)
    End Sub

    Private Sub PanelVol_Click(sender As System.Object, e As System.EventArgs) Handles PanelVol1.Click, PanelVol2.Click, PanelVol3.Click, PanelVol4.Click, PanelVol5.Click, PanelVol6.Click, PanelVol7.Click, PanelVol8.Click
        If m_SetData Is Nothing Then Exit Sub

        Dim objPic As System.Windows.Forms.Panel = CType(sender, System.Windows.Forms.Panel)
        Dim numPic As Integer = GetStringNumber(objPic.Name)
        Dim idx As Integer = numPic - 1

        '-- stereo link
        If Not (idx Mod 2 = 0) And m_SetData.Inputs.StereoLink(idx) Then Exit Sub

        ' GetClickVolumeValue takes the channel and its current level, and the press point from
        ' PanelVol_MouseDown. The result replaces the stored level before it is drawn.
        m_SetData.Inputs.Item(idx).Volume.Level = GetClickVolumeValue(idx, m_SetData.Inputs.Item(idx).Volume.Level)
        Call DisplayVolume(idx, m_SetData.Inputs.Item(idx).Volume.Level)
        ' The linked partner copies the new level. The selection then moves here only if
        ' EnabledInputCh passes with the same arguments UpdateVolume uses to show the slider, so a
        ' click on an empty slot changes the level but not the selection.
        If m_SetData.Inputs.StereoLink(idx) Then
            m_SetData.Inputs.Item(idx + 1).Volume.Level = m_SetData.Inputs.Item(idx).Volume.Level
            Call DisplayVolume(idx + 1, m_SetData.Inputs.Item(idx + 1).Volume.Level)
        End If

        '-- update form
        If m_SetData.EnabledInputCh(idx, True, False, True, True) Then Call UpdateSelectCh(numPic)

    End Sub

    Private Sub LabelVolumeCh_Click(sender As System.Object, e As System.EventArgs) Handles LabelVolumeCh1.Click, LabelVolumeCh2.Click, LabelVolumeCh3.Click, LabelVolumeCh4.Click, LabelVolumeCh5.Click, LabelVolumeCh6.Click, LabelVolumeCh7.Click, LabelVolumeCh8.Click
        If m_SetData Is Nothing Then Exit Sub

        Dim objChk As System.Windows.Forms.Label = CType(sender, System.Windows.Forms.Label)
        Dim numChk As Integer = GetStringNumber(objChk.Name)
        ' Clicking a channel label only selects channels whose fader UpdateVolume would show,
        ' using the same EnabledInputCh test.
        Dim idx As Integer = numChk - 1

        '-- update form
        If m_SetData.EnabledInputCh(idx, True, False, True, True) Then Call UpdateSelectCh(numChk)

    End Sub

    Private Sub InitFormControls()

        Dim arrLabelCh() = New Label() {LabelVolumeCh1, LabelVolumeCh2, LabelVolumeCh3, LabelVolumeCh4, LabelVolumeCh5, LabelVolumeCh6, LabelVolumeCh7, LabelVolumeCh8}
        Dim arrLabelPhantom() = New Label() {LabelPhantom1, LabelPhantom2, LabelPhantom3, LabelPhantom4, LabelPhantom5, LabelPhantom6, LabelPhantom7, LabelPhantom8}
        Dim arrLabelLoudness() = New Label() {LabelLoudness1, LabelLoudness2, LabelLoudness3, LabelLoudness4, LabelLoudness5, LabelLoudness6, LabelLoudness7, LabelLoudness8}
        Dim arrLabelVolPointed() = New Label() {LabelVol1, LabelVol2, LabelVol3, LabelVol4, LabelVol5, LabelVol6, LabelVol7, LabelVol8}
        Dim arrPictureTik() = New PictureBox() {PictureBoxTick1, PictureBoxTick2, PictureBoxTick3, PictureBoxTick4, PictureBoxTick5, PictureBoxTick6, PictureBoxTick7, PictureBoxTick8}

        Dim arrComboBoxSensitivity() = New ComboBox() {ComboBoxSensitivity1, ComboBoxSensitivity2, ComboBoxSensitivity3, ComboBoxSensitivity4, ComboBoxSensitivity5, ComboBoxSensitivity6, ComboBoxSensitivity7, ComboBoxSensitivity8}
        Dim arrComboBoxBass() = New ComboBox() {ComboBoxBass1, ComboBoxBass2, ComboBoxBass3, ComboBoxBass4, ComboBoxBass5, ComboBoxBass6, ComboBoxBass7, ComboBoxBass8}
        Dim arrComboBoxTreble() = New ComboBox() {ComboBoxTreble1, ComboBoxTreble2, ComboBoxTreble3, ComboBoxTreble4, ComboBoxTreble5, ComboBoxTreble6, ComboBoxTreble7, ComboBoxTreble8}

        '-- labels
        Me.Text = My.Resources.key_TitleVolume
        ' Captions come from resources, so the panel follows the resource language.
        Me.LabelSensitivity.Text = My.Resources.key_Sensitivity
        Me.LabelBass.Text = My.Resources.key_Bass
        Me.LabelTreble.Text = My.Resources.key_Treble
        Me.ButtonAdjust.Text = My.Resources.key_ButtonAdjust

        For idx As Integer = 0 To 7
            ' Channel captions are numbered 1 to 8, while the loop index is 0 to 7.
            arrLabelCh(idx).Text = My.Resources.key_Ch & (idx + 1).ToString
            arrLabelPhantom(idx).Text = My.Resources.key_Phantom
            arrLabelLoudness(idx).Text = My.Resources.key_Loudness
        Next idx

        '-- Start Up items
        ReDim m_PowerOnItems(1)
        ' ReDim with 1 gives two entries: index 0 for delete and index 1 for save.
        m_PowerOnItems(0) = My.Resources.key_Delete
        m_PowerOnItems(1) = My.Resources.key_Save

        '-- sensitivity
        ReDim m_SensitivityItems(8)
        ' ReDim with 8 gives nine entries. Index 0 is fixed at -10; indexes 1 to 8 come from (idx
        ' - 1) * -6 - 18, giving -18, -24, -30, -36, -42, -48, -54 and -60. These positions are
        ' what D001.Sensitivity stores.
        m_SensitivityItems(0) = "-10" + My.Resources.key_Db
        For idx As Integer = 1 To 8
            m_SensitivityItems(idx) = ((idx - 1) * (-6) - 18).ToString & My.Resources.key_Db
        Next idx

        '-- tone bass, treble
        ReDim m_ToneBassTrebleItems(24)
        ' Twenty-five entries map index 0 to 24 onto -12 to +12, so index 12 is 0. Only positive
        ' values get an explicit "+"; zero and negatives use the plain number text, so index 15
        ' reads "+3" and index 0 reads "-12", each followed by the dB suffix.
        For idx As Integer = 0 To 24
            Dim wValue As Integer = idx - 12
            If wValue > 0 Then
                m_ToneBassTrebleItems(idx) = "+" & wValue.ToString & My.Resources.key_Db
            Else
                m_ToneBassTrebleItems(idx) = wValue.ToString & My.Resources.key_Db
            End If
        Next idx

    End Sub

    Private Sub UpdateVolume(ByVal idx As Integer)

        ' Any runtime error in this routine jumps to L0, which reports the channel and its stored
        ' level in a message box instead of raising.
        On Error GoTo L0

        Dim arrLabelVol() = New Label() {LabelVol1, LabelVol2, LabelVol3, LabelVol4, LabelVol5, LabelVol6, LabelVol7, LabelVol8}
        Dim arrPanelVol() = New Panel() {PanelVol1, PanelVol2, PanelVol3, PanelVol4, PanelVol5, PanelVol6, PanelVol7, PanelVol8}
        Dim arrPictureTik() = New PictureBox() {PictureBoxTick1, PictureBoxTick2, PictureBoxTick3, PictureBoxTick4, PictureBoxTick5, PictureBoxTick6, PictureBoxTick7, PictureBoxTick8}

        Dim sw As Boolean = False
        Dim swEnabled As Boolean = True     '-- ステレオリンクの時、Enabledにならないように

        ' These EnabledInputCh arguments decide whether the channel has a fader. The same test
        ' gates selection in the click handlers.
        If m_SetData.EnabledInputCh(idx, True, False, True, True) Then
            '-- back ground image
            arrPanelVol(idx).BackgroundImage = My.Resources.Back_Slider

            '-- display
            Call DisplayVolume(idx, m_SetData.Inputs.Item(idx).Volume.Level)
            sw = True

            '-- stereo link
            If Not (idx Mod 2 = 0) And m_SetData.Inputs.StereoLink(idx) Then swEnabled = False

        Else
            '-- back ground image
            arrPanelVol(idx).BackgroundImage = My.Resources.Back_NoSlider
        End If

        ' A channel without a fader hides its level label and tick; swEnabled stays True, so it is
        ' hidden rather than disabled.
        arrLabelVol(idx).Visible = sw
        arrPictureTik(idx).Visible = sw
        ' Only the level label is disabled for the odd linked channel. Its tick stays enabled, but
        ' the mouse handlers ignore it.
        arrLabelVol(idx).Enabled = swEnabled
        Exit Sub

L0:
        ' The message reads the level again, so it can show what was stored for the channel that
        ' failed.
        MsgBox("ERROR:UpdateVolume input index=" & idx.ToString & ", vol level=" & m_SetData.Inputs.Item(idx).Volume.Level.ToString)
    End Sub

    ''' <summary>
    ''' Uses a narrower EnabledInputCh test than the fader (only the first flag set), so phantom
    ''' controls can be hidden on channels that still show a fader.
    ''' </summary>
    Private Sub UpdatePhantomPower(ByVal idx As Integer)

        On Error GoTo L0

        Dim arrLabelPhantom() = New Label() {LabelPhantom1, LabelPhantom2, LabelPhantom3, LabelPhantom4, LabelPhantom5, LabelPhantom6, LabelPhantom7, LabelPhantom8}
        Dim arrChkBoxPhantom() = New CheckBox() {CheckBoxPhantom1, CheckBoxPhantom2, CheckBoxPhantom3, CheckBoxPhantom4, CheckBoxPhantom5, CheckBoxPhantom6, CheckBoxPhantom7, CheckBoxPhantom8}

        Dim sw As Boolean = False
        Dim swEnabled As Boolean = True

        If m_SetData.EnabledInputCh(idx, True, False, False, False) Then
            '-- phantom power
            arrChkBoxPhantom(idx).Checked = m_SetData.Inputs.Item(idx).D001.PhantomPower

            sw = True
            '-- stereo link
            If m_SetData.Inputs.StereoLink(idx) Then swEnabled = False
        End If

        arrLabelPhantom(idx).Visible = sw
        arrChkBoxPhantom(idx).Visible = sw
        arrLabelPhantom(idx).Enabled = swEnabled
        arrChkBoxPhantom(idx).Enabled = swEnabled
        Exit Sub

L0:
        MsgBox("ERROR:UpdatePhantomPower input index=" & idx.ToString & ", phantom power=" & m_SetData.Inputs.Item(idx).D001.PhantomPower.ToString)
    End Sub

    Private Sub UpdateSensitivity(ByVal idx As Integer)

        On Error GoTo L0

        Dim arrComboBoxSensitivity() = New ComboBox() {ComboBoxSensitivity1, ComboBoxSensitivity2, ComboBoxSensitivity3, ComboBoxSensitivity4, ComboBoxSensitivity5, ComboBoxSensitivity6, ComboBoxSensitivity7, ComboBoxSensitivity8}

        Dim sw As Boolean = False
        Dim swEnabled As Boolean = True

        If m_SetData.EnabledInputCh(idx, True, False, False, False) Then
            '-- sensitivity
            Call SetSensitivityComboBox(idx, arrComboBoxSensitivity(idx))
            ' Selects by text from the master list using the stored position. This raises
            ' ComboBoxSensitivity_SelectedIndexChanged, which maps the text back to the same
            ' position and makes no change.
            arrComboBoxSensitivity(idx).SelectedItem = m_SensitivityItems(m_SetData.Inputs.Item(idx).D001.Sensitivity)

            sw = True
            '-- stereo link
            If Not (idx Mod 2 = 0) And m_SetData.Inputs.StereoLink(idx) Then swEnabled = False
        End If

        ' Channels that fail the EnabledInputCh test have their combo hidden but left enabled.
        arrComboBoxSensitivity(idx).Visible = sw
        arrComboBoxSensitivity(idx).Enabled = swEnabled
        Exit Sub

L0:
        ' The error path also reports the stored sensitivity position for the failing channel.
        MsgBox("ERROR:UpdateSensitivity input index=" & idx.ToString & ", sensitivity=" & m_SetData.Inputs.Item(idx).D001.Sensitivity.ToString)
    End Sub

End Class
