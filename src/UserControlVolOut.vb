''' <summary>
''' Shows and edits the output settings of eight channels: a fader volume, tone bass and treble, and
''' loudness, all read from and written to m_SetData.Outputs. Mouse handlers on the tick pictures
''' and slider panels turn drags and clicks into fader levels 0..161, and DisplayVolume places the
''' tick and writes the dB label. Combo and check handlers store the tone and loudness values. In a
''' stereo-linked pair (an even index and the next one), only the even channel takes input and each
''' change is copied to its partner. The Adjust button packs the current values into command records
''' and hands them to FormBase.Send, while UpdateSelectCh and UpdateDisplay keep the highlighted
''' channel in step with the fish bone mix control.
''' </summary>
Public Class UserControlVolOut

    ''' <summary>
    ''' VOL_Y_MIN is the bottom of the tick's travel, where fader 0 lands at about y 337. VOL_Y_MAX
    ''' is the top of the travel, where fader 161 lands at exactly y 162, so the names follow
    ''' volume, not screen direction.
    ''' </summary>
    Private Const VOL_Y_MIN As Integer = 338
    Private Const VOL_Y_MAX As Integer = 162
    Private Const VOL_X As Integer = 28

    ''' <summary>
    ''' The upper bound VOL_Y_MAX - 1 = 161 gives 162 entries, one for each fader level 0..161.
    ''' AdjustChannelFaderGain sends the entry for the stored level, not the level itself.
    ''' </summary>
    Private TBL_FADER_POSITION() As Integer = New Integer(VOL_Y_MAX - 1) _
         {0, 1, 2, 2, 2, 2, 3, 3, 3, 3, 4, 4, _
          4, 4, 5, 5, 5, 5, 6, 6, 6, 6, 7, 7, _
          8, 8, 9, 9, 10, 10, 11, 11, 12, 12, 13, 13, _
          14, 14, 15, 15, 16, 16, 17, 17, 18, 18, 19, 19, _
          20, 20, 21, 21, 22, 22, 23, 23, 24, 24, 25, 25, _
          26, 26, 27, 28, 29, 30, 31, 32, 33, 34, 35, 36, _
          37, 38, 39, 40, 41, 42, 43, 44, 45, 46, 47, 48, _
          49, 50, 51, 52, 53, 54, 55, 56, 57, 58, 59, 60, _
          61, 62, 63, 64, 65, 66, 67, 68, 69, 70, 71, 72, _
          73, 74, 75, 76, 77, 78, 79, 80, 81, 82, 83, 84, _
          85, 86, 87, 88, 89, 90, 91, 92, 93, 94, 95, 96, _
          97, 98, 99, 100, 101, 102, 103, 104, 105, 106, 107, 108, _
          109, 110, 111, 112, 113, 114, 115, 116, 117, 118, 119, 120, _
          121, 122, 123, 124, 125, 126}

    ''' <summary>
    ''' Command records queued by the Adjust button; it is cleared at the start of each press.
    ''' </summary>
    Private m_AdjustData As New ClassAdjustsData
    ''' <summary>
    ''' Set by a left press on a tick and cleared by a left release; MouseMove changes the volume
    ''' only while it is set.
    ''' </summary>
    Private m_IsDragging As Boolean
    ''' <summary>
    ''' Holds the press point for two paths: tick-relative from the tick MouseDown for drags, and
    ''' panel-relative from the panel MouseDown for clicks.
    ''' </summary>
    Private m_MousePoint As Point
    ''' <summary>
    ''' Holds 25 tone labels; the array index is the value stored in Tone.Bass or Tone.Treble
    ''' (0..24).
    ''' </summary>
    Private m_ToneBassTrebleItems() As String
    ''' <summary>
    ''' One-based selected channel. It starts at -1 and UpdateDisplay sets it to 0; both mean no
    ''' selection.
    ''' </summary>
    Private m_SelectChNo As Integer = -1

    Public Sub New()
        MyBase.New()

        'このコールはデザイナで必要です。
        InitializeComponent()
        ' Runs after InitializeComponent because it writes into the designer controls and builds
        ' m_ToneBassTrebleItems, which the Update methods index into.
        InitFormControls()

        ' The MouseDown events are wired here rather than with Handles; both handlers feed
        ' m_MousePoint for the later drag or click.
        AddHandler PanelVol1.MouseDown, AddressOf PanelVol_MouseDown
        AddHandler PanelVol2.MouseDown, AddressOf PanelVol_MouseDown
        AddHandler PanelVol3.MouseDown, AddressOf PanelVol_MouseDown
        AddHandler PanelVol4.MouseDown, AddressOf PanelVol_MouseDown
        AddHandler PanelVol5.MouseDown, AddressOf PanelVol_MouseDown
        AddHandler PanelVol6.MouseDown, AddressOf PanelVol_MouseDown
        AddHandler PanelVol7.MouseDown, AddressOf PanelVol_MouseDown
        AddHandler PanelVol8.MouseDown, AddressOf PanelVol_MouseDown
        AddHandler PictureBoxTick1.MouseDown, AddressOf PictureBoxTick_MouseDown
        AddHandler PictureBoxTick2.MouseDown, AddressOf PictureBoxTick_MouseDown
        AddHandler PictureBoxTick3.MouseDown, AddressOf PictureBoxTick_MouseDown
        AddHandler PictureBoxTick4.MouseDown, AddressOf PictureBoxTick_MouseDown
        AddHandler PictureBoxTick5.MouseDown, AddressOf PictureBoxTick_MouseDown
        AddHandler PictureBoxTick6.MouseDown, AddressOf PictureBoxTick_MouseDown
        AddHandler PictureBoxTick7.MouseDown, AddressOf PictureBoxTick_MouseDown
        AddHandler PictureBoxTick8.MouseDown, AddressOf PictureBoxTick_MouseDown
    End Sub

    Private Sub UserControlOutVol_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' There is nothing to display until m_SetData has been assigned.
        If m_SetData Is Nothing Then Exit Sub

        'make display
        UpdateDisplay()

    End Sub

    Private Sub ButtonAdjust_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAdjust.Click
        If m_SetData Is Nothing Then Exit Sub

        '全てのchクリアー
        m_AdjustData.Clear()

        Dim ch As Integer
        With m_SetData.Outputs
            For ch = 0 To 7
                ' Only channels whose OutputSetModule is 5 or 8 get commands. Each such channel
                ' queues fader, bass, treble and loudness records in that order.
                Select Case m_SetData.OutputSetModule(ch)
                    Case 5, 8
                        AdjustChannelFaderGain(ch, .Item(ch).Volume.Level)
                        AdjustToneControlBass(ch, .Item(ch).Tone.Bass)
                        AdjustToneControlTreble(ch, .Item(ch).Tone.Treble)
                        AdjustLoudnessSetting(ch, .Item(ch).Loudness.OnOff)
                End Select
            Next
        End With

        'adjust formを設定
        m_AdjustForm = Me
        'Do Adjust
        My.Forms.FormBase.Send(m_AdjustData, Me)

    End Sub

    '(S)Bass SelectedIndexChanged
    Private Sub ComboBoxBass_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxBass1.SelectedIndexChanged, ComboBoxBass2.SelectedIndexChanged, ComboBoxBass3.SelectedIndexChanged, ComboBoxBass4.SelectedIndexChanged, ComboBoxBass5.SelectedIndexChanged, ComboBoxBass6.SelectedIndexChanged, ComboBoxBass7.SelectedIndexChanged, ComboBoxBass8.SelectedIndexChanged
        If m_SetData Is Nothing Then Exit Sub

        Dim cb As System.Windows.Forms.ComboBox = CType(sender, System.Windows.Forms.ComboBox)
        Dim chnum As Integer = GetStringNumber(cb.Name)
        Dim chidx As Integer = chnum - 1
        ' Items.Clear in SetToneBassTrebleComboBox leaves the box with no selection, so this guard
        ' skips the event that follows.
        If cb.SelectedIndex < 0 Then Exit Sub

        ' The items are listed in reverse order, so the display position is not the value; IndexOf
        ' maps the label back to 0..24. For example, the top item "+12" gives 24.
        Dim val As Integer = Array.IndexOf(m_ToneBassTrebleItems, cb.SelectedItem)  '7set
        ' When UpdateToneBass sets SelectedItem from the stored value, this event fires again; the
        ' equality check ends it there.
        If m_SetData.Outputs(chidx).Tone.Bass = val Then Exit Sub
        m_SetData.Outputs(chidx).Tone.Bass = val

        ' For a linked pair, the partner's value and combo are refreshed, and its disabled combo
        ' re-fires this handler only to exit at the equality check.
        If m_SetData.Outputs.StereoLink(chidx) Then
            m_SetData.Outputs(chidx + 1).Tone.Bass = val
            UpdateToneBass(chidx + 1)
        End If

        UpdateSelectCh(chnum)
    End Sub
    '(E)Bass SelectedIndexChanged

    '(S)Treble SelectedIndexChanged
    Private Sub ComboBoxTreble_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxTreble1.SelectedIndexChanged, ComboBoxTreble2.SelectedIndexChanged, ComboBoxTreble3.SelectedIndexChanged, ComboBoxTreble4.SelectedIndexChanged, ComboBoxTreble5.SelectedIndexChanged, ComboBoxTreble6.SelectedIndexChanged, ComboBoxTreble7.SelectedIndexChanged, ComboBoxTreble8.SelectedIndexChanged
        If m_SetData Is Nothing Then Exit Sub

        Dim cb As System.Windows.Forms.ComboBox = CType(sender, System.Windows.Forms.ComboBox)
        Dim chnum As Integer = GetStringNumber(cb.Name)
        Dim chidx As Integer = chnum - 1
        If cb.SelectedIndex < 0 Then Exit Sub

        Dim val As Integer = Array.IndexOf(m_ToneBassTrebleItems, cb.SelectedItem)  '7set
        ' The same early exit as bass, so refreshes from UpdateToneTreble do not echo back.
        If m_SetData.Outputs(chidx).Tone.Treble = val Then Exit Sub
        m_SetData.Outputs(chidx).Tone.Treble = val

        If m_SetData.Outputs.StereoLink(chidx) Then
            m_SetData.Outputs(chidx + 1).Tone.Treble = val
            UpdateToneTreble(chidx + 1)
        End If

        UpdateSelectCh(chnum)
    End Sub
    '(E)Treble SelectedIndexChanged

    '(S)Loudness CheckedChanged
    Private Sub CheckBoxLoudness_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxLoudness1.CheckedChanged, CheckBoxLoudness2.CheckedChanged, CheckBoxLoudness3.CheckedChanged, CheckBoxLoudness4.CheckedChanged, CheckBoxLoudness5.CheckedChanged, CheckBoxLoudness6.CheckedChanged, CheckBoxLoudness7.CheckedChanged, CheckBoxLoudness8.CheckedChanged
        If m_SetData Is Nothing Then Exit Sub

        Dim cb As System.Windows.Forms.CheckBox = CType(sender, System.Windows.Forms.CheckBox)
        Dim chnum As Integer = GetStringNumber(cb.Name)
        Dim chidx As Integer = chnum - 1

        ' Setting Checked in UpdateLoudness raises this event; the equality check stops it from
        ' rewriting data or changing the selection.
        If m_SetData.Outputs(chidx).Loudness.OnOff = cb.Checked Then Exit Sub
        m_SetData.Outputs(chidx).Loudness.OnOff = cb.Checked

        ' The partner's stored flag is updated first, so when UpdateLoudness sets its checkbox,
        ' that event exits at the equality check.
        If m_SetData.Outputs.StereoLink(chidx) Then
            m_SetData.Outputs(chidx + 1).Loudness.OnOff = cb.Checked
            UpdateLoudness(chidx + 1)
        End If

        UpdateSelectCh(chnum)
    End Sub
    '(E)Loudness CheckedChanged

    Private Sub PictureBoxTick_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If m_SetData Is Nothing Then Exit Sub

        Dim pb As PictureBox = CType(sender, PictureBox)
        Dim chidx As Integer = GetStringNumber(pb.Name) - 1
        ' The odd channel of a linked pair follows its even partner, so its tick cannot start a
        ' drag.
        If (chidx Mod 2) <> 0 And m_SetData.Outputs.StereoLink(chidx) = True Then Exit Sub

        ' A left press on the tick starts the drag; the press point is tick-relative, as in MouseMove.
        If e.Button = MouseButtons.Left Then
            m_IsDragging = True
            ' e.X and e.Y are relative to the tick, so GetDragVolumeValue can use the difference
            ' to the MouseMove point as the tick's displacement.
            m_MousePoint = New Point(e.X, e.Y)
        End If
    End Sub

    Private Sub PanelVol_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ' The press point in panel coordinates, read by GetClickVolumeValue on the Click that follows.
        m_MousePoint = New Point(e.X, e.Y)
    End Sub

    '(S)Bottun MouseMove
    Private Sub PictureBoxTick_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBoxTick1.MouseMove, PictureBoxTick2.MouseMove, PictureBoxTick3.MouseMove, PictureBoxTick4.MouseMove, PictureBoxTick5.MouseMove, PictureBoxTick6.MouseMove, PictureBoxTick7.MouseMove, PictureBoxTick8.MouseMove
        If m_SetData Is Nothing Then Exit Sub

        Dim pb As PictureBox = CType(sender, PictureBox)
        Dim chnum As Integer = GetStringNumber(pb.Name)
        Dim chidx As Integer = chnum - 1
        If (chidx Mod 2) <> 0 And m_SetData.Outputs.StereoLink(chidx) = True Then Exit Sub

        If m_IsDragging Then
            ' The level comes from the tick's current top plus the pointer's offset since the
            ' press, already clamped to 0..161.
            m_SetData.Outputs(chidx).Volume.Level = GetDragVolumeValue(chidx, New Point(e.X, e.Y))
            DisplayVolume(chidx, m_SetData.Outputs(chidx).Volume.Level)
            ' The linked partner copies the level after DisplayVolume, so it gets the value as
            ' snapped there.
            If m_SetData.Outputs.StereoLink(chidx) Then
                m_SetData.Outputs(chidx + 1).Volume.Level = m_SetData.Outputs(chidx).Volume.Level
                DisplayVolume(chidx + 1, m_SetData.Outputs(chidx + 1).Volume.Level)
            End If
        End If
    End Sub

    Private Sub PictureBoxTick_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBoxTick1.MouseUp, PictureBoxTick2.MouseUp, PictureBoxTick3.MouseUp, PictureBoxTick4.MouseUp, PictureBoxTick5.MouseUp, PictureBoxTick6.MouseUp, PictureBoxTick7.MouseUp, PictureBoxTick8.MouseUp
        If m_SetData Is Nothing Then Exit Sub

        Dim pb As PictureBox = CType(sender, PictureBox)
        Dim chnum As Integer = GetStringNumber(pb.Name)
        Dim chidx As Integer = chnum - 1
        If (chidx Mod 2) <> 0 And m_SetData.Outputs.StereoLink(chidx) = True Then
            Exit Sub
        End If

        If e.Button = MouseButtons.Left Then
            m_IsDragging = False
        End If

        ' Releasing the tick also selects its channel.
        UpdateSelectCh(chnum)
    End Sub
    '(E)Bottun MouseMove

    Private Sub PanelVol_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PanelVol1.Click, PanelVol2.Click, PanelVol3.Click, PanelVol4.Click, PanelVol5.Click, PanelVol6.Click, PanelVol7.Click, PanelVol8.Click
        If m_SetData Is Nothing Then Exit Sub

        Dim pnl As Panel = CType(sender, Panel)
        Dim chnum As Integer = GetStringNumber(pnl.Name)
        Dim chidx As Integer = chnum - 1
        If (chidx Mod 2) <> 0 And m_SetData.Outputs.StereoLink(chidx) = True Then
            Exit Sub
        End If

        ' Click follows MouseDown, so m_MousePoint holds the panel-relative press point.
        ' GetClickVolumeValue moves the current level one step toward that point, or returns it
        ' unchanged when the press misses the track.
        m_SetData.Outputs(chidx).Volume.Level = GetClickVolumeValue(chidx, m_SetData.Outputs(chidx).Volume.Level)
        DisplayVolume(chidx, m_SetData.Outputs(chidx).Volume.Level)
        If m_SetData.Outputs.StereoLink(chidx) Then
            m_SetData.Outputs(chidx + 1).Volume.Level = m_SetData.Outputs(chidx).Volume.Level
            DisplayVolume(chidx + 1, m_SetData.Outputs(chidx + 1).Volume.Level)
        End If

        ' The channel is selected only when EnabledOutputCh reports it in use.
        If m_SetData.EnabledOutputCh(chidx, True) = True Then
            UpdateSelectCh(chnum)
        End If
    End Sub

    Private Sub LabelVolumeCh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelVolumeCh2.Click, LabelVolumeCh3.Click, LabelVolumeCh4.Click, LabelVolumeCh5.Click, LabelVolumeCh6.Click, LabelVolumeCh7.Click, LabelVolumeCh8.Click, LabelVolumeCh1.Click
        If m_SetData Is Nothing Then Exit Sub

        Dim lb As Label = CType(sender, Label)
        Dim chnum As Integer = GetStringNumber(lb.Name)
        Dim chidx As Integer = chnum - 1
        ' Clicking a channel label only selects the channel; it changes no data.
        If m_SetData.EnabledOutputCh(chidx, True) = True Then
            UpdateSelectCh(chnum)
        End If

    End Sub

    Private Sub InitFormControls()
        Dim LabelVolChName() As Label = {LabelVolumeCh1, LabelVolumeCh2, LabelVolumeCh3, LabelVolumeCh4, _
                                         LabelVolumeCh5, LabelVolumeCh6, LabelVolumeCh7, LabelVolumeCh8}
        Dim LabelLoudnessName() As Label = {LabelLoudness1, LabelLoudness2, LabelLoudness3, LabelLoudness4, _
                                            LabelLoudness5, LabelLoudness6, LabelLoudness7, LabelLoudness8}
        Dim LabelVolName() As Label = {LabelVol1, LabelVol2, LabelVol3, LabelVol4, _
                                       LabelVol5, LabelVol6, LabelVol7, LabelVol8}
        Dim PictureBoxFader() As PictureBox = {PictureBoxTick1, PictureBoxTick2, PictureBoxTick3, PictureBoxTick4, _
                                               PictureBoxTick5, PictureBoxTick6, PictureBoxTick7, PictureBoxTick8}
        Dim ComboBoxToneBass() As ComboBox = {ComboBoxBass1, ComboBoxBass2, ComboBoxBass3, ComboBoxBass4, _
                                              ComboBoxBass5, ComboBoxBass6, ComboBoxBass7, ComboBoxBass8}
        Dim ComboBoxToneTreble() As ComboBox = {ComboBoxTreble1, ComboBoxTreble2, ComboBoxTreble3, ComboBoxTreble4, _
                                                ComboBoxTreble5, ComboBoxTreble6, ComboBoxTreble7, ComboBoxTreble8}

        '#1 Text
        Me.Text = My.Resources.key_TitleVolume
        LabelBass.Text = My.Resources.key_Bass
        LabelTreble.Text = My.Resources.key_Treble
        ButtonAdjust.Text = My.Resources.key_ButtonAdjust
        For ch As Integer = 0 To 7 Step 1
            ' The channel label is the resource text followed by the one-based number, e.g. ch 0
            ' gives key_Ch & "1".
            LabelVolChName(ch).Text = My.Resources.key_Ch & (ch + 1).ToString
            LabelLoudnessName(ch).Text = My.Resources.key_Loudness
        Next

        '#2 String table create for Tone Bass/Treble 
        ReDim m_ToneBassTrebleItems(24)
        ' Index i stands for i - 12 dB. For example, i 0 gives "-12", i 12 gives "0" and i 15
        ' gives "+3", each followed by key_Db; only positive values get a "+".
        For i As Integer = 0 To 24
            Dim db As Integer = i - 12
            If db > 0 Then
                m_ToneBassTrebleItems(i) = "+" & db.ToString & My.Resources.key_Db
            Else
                m_ToneBassTrebleItems(i) = db.ToString & My.Resources.key_Db
            End If
        Next

    End Sub

    Private Sub UpdateVolume(ByVal idx As Integer)
        ' Any runtime error in this method jumps to L0, which reports the index and stored level
        ' in a message box instead of throwing.
        On Error GoTo L0
        Dim VolPanel() As Panel = {PanelVol1, PanelVol2, PanelVol3, PanelVol4, PanelVol5, PanelVol6, PanelVol7, PanelVol8}
        Dim LabelVolName() As Label = {LabelVol1, LabelVol2, LabelVol3, LabelVol4, LabelVol5, LabelVol6, LabelVol7, LabelVol8}
        Dim PictureBoxFader() As PictureBox = {PictureBoxTick1, PictureBoxTick2, PictureBoxTick3, PictureBoxTick4, PictureBoxTick5, PictureBoxTick6, PictureBoxTick7, PictureBoxTick8}

        Dim VisibleStatus As Boolean = False
        Dim EnabledStatus As Boolean = True
        ' An enabled channel gets the slider background and a placed tick. A disabled one gets the
        ' no-slider background, and its label and tick are hidden.
        If m_SetData.EnabledOutputCh(idx, True) = True Then
            VolPanel(idx).BackgroundImage = My.Resources.Back_Slider
            DisplayVolume(idx, m_SetData.Outputs(idx).Volume.Level)
            VisibleStatus = True
            ' On the odd channel of a linked pair, the label is greyed out. The tick stays
            ' visible, but the mouse handlers ignore it.
            If (idx Mod 2) <> 0 And m_SetData.Outputs.StereoLink(idx) = True Then
                EnabledStatus = False
            End If
        Else
            VolPanel(idx).BackgroundImage = My.Resources.Back_NoSlider
        End If

        LabelVolName(idx).Visible = VisibleStatus
        PictureBoxFader(idx).Visible = VisibleStatus
        LabelVolName(idx).Enabled = EnabledStatus
        Exit Sub
L0:
        MsgBox("ERROR:UpdateVolume output index=" & idx.ToString & ", vol level=" & m_SetData.Outputs(idx).Volume.Level.ToString)
    End Sub

    Private Sub UpdateToneBass(ByVal idx As Integer)
        On Error GoTo L0
        Dim ComboBoxToneBass() As ComboBox = {ComboBoxBass1, ComboBoxBass2, ComboBoxBass3, ComboBoxBass4, _
                                              ComboBoxBass5, ComboBoxBass6, ComboBoxBass7, ComboBoxBass8}
        Dim VisibleStatus As Boolean = False
        Dim EnabledStatus As Boolean = True
        If m_SetData.EnabledOutputCh(idx, True) = True Then
            ' The items are rebuilt on every refresh, then chosen by label string, which matches
            ' the same table entry at the stored index.
            SetToneBassTrebleComboBox(idx, ComboBoxToneBass(idx))
            ComboBoxToneBass(idx).SelectedItem = m_ToneBassTrebleItems(m_SetData.Outputs(idx).Tone.Bass)   '7set
            VisibleStatus = True
            ' The odd channel of a linked pair keeps its combo visible but disabled, so only the
            ' even channel's handler changes the pair.
            If (idx Mod 2) <> 0 And m_SetData.Outputs.StereoLink(idx) = True Then
                EnabledStatus = False
            End If
        End If
        ComboBoxToneBass(idx).Visible = VisibleStatus
        ComboBoxToneBass(idx).Enabled = EnabledStatus
        Exit Sub
L0:
        MsgBox("ERROR:UpdateToneBass output index=" & idx.ToString & ", tone bass=" & m_SetData.Outputs(idx).Tone.Bass.ToString)
    End Sub

    Private Sub UpdateToneTreble(ByVal idx As Integer)
        On Error GoTo L0
        Dim ComboBoxToneTreble() As ComboBox = {ComboBoxTreble1, ComboBoxTreble2, ComboBoxTreble3, ComboBoxTreble4, _
                                                ComboBoxTreble5, ComboBoxTreble6, ComboBoxTreble7, ComboBoxTreble8}
        Dim VisibleStatus As Boolean = False
        Dim EnabledStatus As Boolean = True
        If m_SetData.EnabledOutputCh(idx, True) = True Then
            SetToneBassTrebleComboBox(idx, ComboBoxToneTreble(idx))
            ComboBoxToneTreble(idx).SelectedItem = m_ToneBassTrebleItems(m_SetData.Outputs(idx).Tone.Treble) '7set
            VisibleStatus = True
            If (idx Mod 2) <> 0 And m_SetData.Outputs.StereoLink(idx) = True Then
                EnabledStatus = False
            End If
        End If
        ComboBoxToneTreble(idx).Visible = VisibleStatus
        ComboBoxToneTreble(idx).Enabled = EnabledStatus
        Exit Sub
L0:
        MsgBox("ERROR:UpdateToneTreble output index=" & idx.ToString & ", tone treble=" & m_SetData.Outputs(idx).Tone.Treble.ToString)
    End Sub

    Private Sub UpdateLoudness(ByVal idx As Integer)
        On Error GoTo L0
        Dim LabelLoudnessName() As Label = {LabelLoudness1, LabelLoudness2, LabelLoudness3, LabelLoudness4, _
                                            LabelLoudness5, LabelLoudness6, LabelLoudness7, LabelLoudness8}
        Dim CheckBoxLoudness() As CheckBox = {CheckBoxLoudness1, CheckBoxLoudness2, CheckBoxLoudness3, CheckBoxLoudness4, _
                                              CheckBoxLoudness5, CheckBoxLoudness6, CheckBoxLoudness7, CheckBoxLoudness8}
        Dim VisibleStatus As Boolean = False
        Dim EnabledStatus As Boolean = True
        If m_SetData.EnabledOutputCh(idx, True) = True Then
            ' Setting Checked raises CheckBoxLoudness_CheckedChanged; it exits because the data
            ' already matches.
            CheckBoxLoudness(idx).Checked = m_SetData.Outputs(idx).Loudness.OnOff   '7set
            VisibleStatus = True
            If (idx Mod 2) <> 0 And m_SetData.Outputs.StereoLink(idx) = True Then
                EnabledStatus = False
            End If
        End If
        LabelLoudnessName(idx).Visible = VisibleStatus
        CheckBoxLoudness(idx).Visible = VisibleStatus
        LabelLoudnessName(idx).Enabled = EnabledStatus
        CheckBoxLoudness(idx).Enabled = EnabledStatus
        Exit Sub
L0:
        MsgBox("ERROR:UpdateLoudness output index=" & idx.ToString & ", loudness on/off=" & m_SetData.Outputs(idx).Loudness.OnOff.ToString)
    End Sub

    ''' <summary>
    ''' Items are added from index 24 down to 0, so "+12" is at the top of the list and "-12" at the
    ''' bottom.
    ''' </summary>
    Private Sub SetToneBassTrebleComboBox(ByVal idx As Integer, ByRef cmb As ComboBox)
        With cmb
            .BeginUpdate()
            .Items.Clear()

            For i As Integer = 24 To 0 Step -1
                .Items.Add(m_ToneBassTrebleItems(i))
            Next

            .EndUpdate()
        End With
    End Sub

    ''' <summary>
    ''' Snaps levels 2..21 up to the last level of their group of four: 2..5 to 5, 6..9 to 9, 10..13
    ''' to 13, 14..17 to 17, and 18..21 to 21. This gives 2 dB label steps in that zone. Other
    ''' inputs reach End Function and return 0; DisplayVolume calls it only for 2..21.
    ''' </summary>
    Private Function AdjustVolume2Step(ByVal ivol As Integer) As Integer
        '1dB step
        If ivol > 1 And ivol <= 5 Then
            Return 5
        ElseIf ivol >= 6 And ivol <= 9 Then
            Return 9
        ElseIf ivol >= 8 And ivol <= 13 Then
            Return 13
        ElseIf ivol >= 14 And ivol <= 17 Then
            Return 17
        ElseIf ivol >= 18 And ivol <= 21 Then
            Return 21
        End If
    End Function

    ''' <summary>
    ''' Out-of-range index or level leaves the display untouched. fader is ByRef, so the snapping
    ''' below is written back through the argument.
    ''' </summary>
    Public Sub DisplayVolume(ByVal idx As Integer, ByRef fader As Integer)
        If idx < 0 Or idx > 7 Then
            Exit Sub
        End If
        If fader < 0 Or fader > 161 Then
            Exit Sub
        End If

        Dim LabelVolName() As Label = {LabelVol1, LabelVol2, LabelVol3, LabelVol4, LabelVol5, LabelVol6, LabelVol7, LabelVol8}
        Dim PictureBoxFader() As PictureBox = {PictureBoxTick1, PictureBoxTick2, PictureBoxTick3, PictureBoxTick4, PictureBoxTick5, PictureBoxTick6, PictureBoxTick7, PictureBoxTick8}

        ' Spreads 162 levels over 176 pixels, about 1.086 px per level. For example, level 161
        ' gives y 162, level 81 gives 80 * 1.086 + 162 = 248.9, which becomes 249, and level 0
        ' gives 337.
        Dim line As Double = (VOL_Y_MIN - VOL_Y_MAX) / 162
        Dim y As Integer = CInt((161 - fader) * line + VOL_Y_MAX)
        PictureBoxFader(idx).Location = New Point(VOL_X, y)

        If fader = 0 Then
            LabelVolName(idx).Text = My.Resources.key_Infinity
        Else
            Dim db As Single
            ' Each level is 0.5 dB, with dB = -70 + (level - 1) * 0.5, so level 1 reads -70 and
            ' level 161 reads +10. Level 0 shows key_Infinity instead.
            If fader > 1 And fader <= 21 Then
                '1dB step
                fader = AdjustVolume2Step(fader)
                db = CSng(-70 + (fader - 1) * 0.5)
            ElseIf fader > 21 And fader < 61 Then
                db = CSng(-70 + (fader - 1) * 0.5)
                ' Levels 22..60 show whole dB only: level 22 gives -59.5, which becomes -59 with
                ' the level raised to 23.
                If (db - CInt(db)) <> 0 Then
                    db = db + 0.5
                    fader = fader + 1
                End If
            Else
                db = CSng(-70 + (fader - 1) * 0.5)
            End If
            ' Whole values get ".0" appended so every label shows one decimal, e.g. "-59.0" beside
            ' "-39.5".
            If (db - CInt(db)) = 0 Then
                LabelVolName(idx).Text = db.ToString & ".0" & My.Resources.key_Db
            Else
                LabelVolName(idx).Text = db.ToString & My.Resources.key_Db
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns 0 for an index outside 0..7, since the function exits before assigning a value.
    ''' </summary>
    Public Function GetDragVolumeValue(ByVal idx As Integer, ByVal pt As Point) As Integer
        If idx < 0 Or idx > 7 Then
            Exit Function
        End If

        Dim PictureBoxFader() As PictureBox = {PictureBoxTick1, PictureBoxTick2, PictureBoxTick3, PictureBoxTick4, PictureBoxTick5, PictureBoxTick6, PictureBoxTick7, PictureBoxTick8}

        Dim line As Double = (VOL_Y_MIN - VOL_Y_MAX) / 162
        ' The new tick top is its current Y plus the pointer's movement since the press, converted
        ' back to a level. For example, with the tick at 249 and the pointer 10 px lower, (249 +
        ' 10 - 162) / 1.086 = 89.3 rounds to 89, giving level 72. The result is then clamped to
        ' 0..161.
        Dim fader As Integer = 161 - CInt((PictureBoxFader(idx).Location.Y + (pt.Y) - m_MousePoint.Y - VOL_Y_MAX) / line)
        If fader < 0 Then
            fader = 0
        ElseIf fader > 161 Then
            fader = 161
        End If
        Return fader
    End Function

    ''' <summary>
    ''' Moves the given level one step toward the click point stored by PanelVol_MouseDown. It
    ''' returns the level unchanged when the click misses the tick's column or the track.
    ''' </summary>
    Public Function GetClickVolumeValue(ByVal idx As Integer, ByVal fader As Integer) As Integer
        If idx < 0 Or idx > 7 Then
            Exit Function
        End If

        Dim PictureBoxFader() As PictureBox = {PictureBoxTick1, PictureBoxTick2, PictureBoxTick3, PictureBoxTick4, PictureBoxTick5, PictureBoxTick6, PictureBoxTick7, PictureBoxTick8}

        Dim pic_left As Integer = PictureBoxFader(idx).Left
        Dim pic_right As Integer = PictureBoxFader(idx).Left + PictureBoxFader(idx).Width
        Dim pic_top As Integer = PictureBoxFader(idx).Top
        Dim pic_height As Integer = PictureBoxFader(idx).Height

        GetClickVolumeValue = fader
        If m_MousePoint.X < pic_left Or m_MousePoint.X > pic_right Then
            Exit Function
        End If
        ' Vertically, the click must fall between the top of the travel and the bottom of a tick
        ' resting at VOL_Y_MIN.
        If m_MousePoint.Y < VOL_Y_MAX Or m_MousePoint.Y > VOL_Y_MIN + pic_height Then 'MousePointが範囲外ならreturn
            Exit Function
        End If
        ' Below the tick lowers the level: by 4 for levels 5..21, by 2 for 22..61, and by 1
        ' otherwise. For example, 10 becomes 6 and 40 becomes 38; the result is later clamped at
        ' 0.
        If m_MousePoint.Y > pic_top Then    'MousePointがtick位置より下なら
            If fader >= 5 And fader <= 21 Then
                fader -= 4
            ElseIf fader > 21 And fader <= 61 Then
                fader -= 2
            Else    ' 0..4|62..161
                fader -= 1
            End If
        Else
            ' Above the tick raises the level: by 4 for levels 2..20, by 2 for 21..60, and by 1
            ' otherwise. For example, 10 becomes 14 and 161 clamps back to 161.
            If fader > 1 And fader < 21 Then    'MousePointがtick位置より上なら
                fader += 4
            ElseIf fader >= 21 And fader < 61 Then
                fader += 2
            Else
                fader += 1
            End If
        End If
        If fader < 0 Then
            fader = 0
        ElseIf fader > 161 Then
            fader = 161
        End If
        Return fader
    End Function

    '以下、Adjust

    Private Sub AdjustChannelFaderGain(ByVal chidx As Integer, ByVal ival As Integer)
        If chidx < 0 Or chidx > 7 Then
            Exit Sub
        End If
        ' Levels outside 0..161 queue nothing, which also keeps the table lookup below in bounds.
        If ival < 0 Or ival > 161 Then
            Exit Sub
        End If

        Dim adj As New ClassAdjustData

        adj.Command = COMM_CMD_CHFADER
        adj.DataLength = 3
        ' Every record built in this file starts with byte 1, followed by the zero-based channel
        ' index.
        adj(0) = 1  '7set
        adj(1) = CByte(chidx)   '7set
        adj(2) = CByte(TBL_FADER_POSITION(ival)) '7set

        m_AdjustData.AddData(adj)
    End Sub

    Private Sub AdjustToneControlBass(ByVal chidx As Integer, ByVal ival As Integer)
        If chidx < 0 Or chidx > 7 Then
            Exit Sub
        End If
        ' Tone values outside the table's 0..24 range queue no record.
        If ival < 0 Or ival > 24 Then
            Exit Sub
        End If

        Dim adj As New ClassAdjustData

        adj.Command = COMM_CMD_TONE
        adj.DataLength = 4
        adj(0) = 1  '7set
        adj(1) = CByte(chidx)       '7set
        ' Bass and treble share COMM_CMD_TONE; this byte tells them apart, with 0 here and 1 in
        ' AdjustToneControlTreble, and the byte after it carries the 0..24 value.
        adj(2) = 0     '7set
        adj(3) = CByte(ival)        '7set

        m_AdjustData.AddData(adj)
    End Sub

    Private Sub AdjustToneControlTreble(ByVal chidx As Integer, ByVal ival As Integer)
        If chidx < 0 Or chidx > 7 Then
            Exit Sub
        End If
        If ival < 0 Or ival > 24 Then
            Exit Sub
        End If

        Dim adj As New ClassAdjustData

        adj.Command = COMM_CMD_TONE
        adj.DataLength = 4
        adj(0) = 1  '7set
        adj(1) = CByte(chidx)       '7set
        adj(2) = 1     '7set
        adj(3) = CByte(ival)        '7set

        m_AdjustData.AddData(adj)
    End Sub

    Private Sub AdjustLoudnessSetting(ByVal chidx As Integer, ByVal bval As Boolean)
        If chidx < 0 Or chidx > 7 Then
            Exit Sub
        End If

        Dim adj As New ClassAdjustData

        adj.Command = COMM_CMD_LOUDNESS
        adj.DataLength = 3
        adj(0) = 1  '7set
        adj(1) = CByte(chidx)    '7set
        ' The loudness flag goes out as a byte: 0 for off, changed to 1 when bval is set.
        adj(2) = 0    '7set

        If bval Then
            adj(2) = 1
        End If
        m_AdjustData.AddData(adj)
    End Sub

#Region "UpdateSelectCh"

    Private Sub UpdateSelectCh(ByVal chNo As Integer)
        'btn channel number
        Dim fishBoneMix As UserControlFishBoneMix = Nothing
        Dim fishBoneMixFound As Boolean = False
        ' The fish bone mix control is looked up on every call, and its eight output buttons are
        ' gathered before the same-channel check.
        fishBoneMixFound = ClassWindowManager.GetInstance.GetUserControl("UserControlFishBoneMix", 1, fishBoneMix)
        Dim ButtonVol() As System.Windows.Forms.Button = {fishBoneMix.ButtonOutVol1, fishBoneMix.ButtonOutVol2, _
                                                          fishBoneMix.ButtonOutVol3, fishBoneMix.ButtonOutVol4, _
                                                          fishBoneMix.ButtonOutVol5, fishBoneMix.ButtonOutVol6, _
                                                          fishBoneMix.ButtonOutVol7, fishBoneMix.ButtonOutVol8}

        ' Selecting the channel that is already selected changes nothing, so neither control
        ' repaints.
        If SelectChNo = chNo Then
            Exit Sub
        End If

        ' The old number is kept so its panel can be un-highlighted before the new one is marked.
        Dim reset_chNo As Integer = SelectChNo
        SelectChNo = chNo

        'condition reset
        ResetCh("UserControlVolOut", "PanelVol", reset_chNo)

        'condition set
        SelectCh("UserControlVolOut", "PanelVol", chNo, True)

        'btn channel number
        fishBoneMix.UpdateDispSelect(ButtonVol(chNo - 1))
    End Sub

    ''' <summary>
    ''' Refreshes all eight channels from m_SetData. It then either restores the highlight on the
    ''' selected channel or, if that channel is no longer enabled, clears the selection here and in
    ''' the fish bone mix control.
    ''' </summary>
    Public Sub UpdateDisplay()
        If m_SetData Is Nothing Then Exit Sub

        Dim fishBoneMix As UserControlFishBoneMix = Nothing
        Dim fishBoneMixFound As Boolean = False
        For idx As Integer = 0 To 7 Step 1
            UpdateVolume(idx)
            UpdateToneBass(idx)
            UpdateToneTreble(idx)
            UpdateLoudness(idx)
        Next

        ' A value of -1 or 0 means no channel is selected, so there is no highlight to restore.
        If SelectChNo <= 0 Then
            Exit Sub
        End If

        ' The channel may have been disabled since it was selected, so the highlight is reapplied
        ' only while it is still enabled.
        If m_SetData.EnabledOutputCh(SelectChNo - 1, True) = True Then
            SelectCh("UserControlVolOut", "PanelVol", SelectChNo, True)
        Else
            'condition reset
            SelectChNo = 0
            fishBoneMixFound = ClassWindowManager.GetInstance.GetUserControl("UserControlFishBoneMix", 1, fishBoneMix)
            If fishBoneMixFound Then
                fishBoneMix.UpdateDispNoSelect()
            End If
        End If
    End Sub

    Public Property SelectChNo() As Integer
        Get
            Return m_SelectChNo
        End Get
        Set(ByVal value As Integer)
            m_SelectChNo = value
        End Set
    End Property
#End Region

End Class
