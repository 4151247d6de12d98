''' <summary>
''' Edits paging volume, bass, treble and loudness for eight outputs stored in
''' m_SetData.Pagings.Outputs, and queues fader commands for sending. Each control is matched to its
''' output by the number in the control's name, minus one. Volume is a fader value from 0 to 161,
''' shown by moving a tick picture vertically and writing a dB label. The value changes by dragging
''' the tick or by clicking the panel beside it. When an even output is stereo-linked, edits are
''' mirrored to the next output, and that next output's own controls ignore input. ButtonAdjust
''' builds m_AdjustData from the stored fader values and hands it to FormBase.Send.
''' </summary>
Public Class UserControlPagingVol

    ''' <summary>
    ''' Lower Y bound of the tick travel: fader 0 puts the tick top at 337, and GetClickVolumeValue
    ''' accepts presses down to this Y plus the tick height.
    ''' </summary>
    Private Const VOL_Y_MIN As Integer = 338
    ''' <summary>
    ''' Tick top Y for the highest fader value 161; Y grows downward, so louder settings sit at
    ''' smaller Y. It is also the upper bound for accepted panel presses.
    ''' </summary>
    Private Const VOL_Y_MAX As Integer = 162
    ''' <summary>
    ''' Fixed X of every tick; only the Y changes with the fader.
    ''' </summary>
    Private Const VOL_X As Integer = 28

    ''' <summary>
    ''' Maps a fader value to the byte sent in the fader command. It has 162 entries, so indices
    ''' 0..161 match the range checked in AdjustChannelFaderGain.
    ''' </summary>
    Private TBL_FADER_POSITION() As Integer = {0, 1, 2, 2, 2, _
    2, 3, 3, 3, 3, _
    4, 4, 4, 4, 5, _
    5, 5, 5, 6, 6, _
    6, 6, 7, 7, 8, _
    8, 9, 9, 10, 10, _
    11, 11, 12, 12, 13, _
    13, 14, 14, 15, 15, _
    16, 16, 17, 17, 18, _
    18, 19, 19, 20, 20, _
    21, 21, 22, 22, 23, _
    23, 24, 24, 25, 25, _
    26, 26, 27, 28, 29, _
    30, 31, 32, 33, 34, _
    35, 36, 37, 38, 39, _
    40, 41, 42, 43, 44, _
    45, 46, 47, 48, 49, _
    50, 51, 52, 53, 54, _
    55, 56, 57, 58, 59, _
    60, 61, 62, 63, 64, _
    65, 66, 67, 68, 69, _
    70, 71, 72, 73, 74, _
    75, 76, 77, 78, 79, _
    80, 81, 82, 83, 84, _
    85, 86, 87, 88, 89, _
    90, 91, 92, 93, 94, _
    95, 96, 97, 98, 99, _
    100, 101, 102, 103, 104, _
    105, 106, 107, 108, 109, _
    110, 111, 112, 113, 114, _
    115, 116, 117, 118, 119, _
    120, 121, 122, 123, 124, _
    125, 126}

    ''' <summary>
    ''' Command list rebuilt on each Adjust click and passed to FormBase.Send; the Adjust* helpers
    ''' append to it.
    ''' </summary>
    Private m_AdjustData As New ClassAdjustsData


    ''' <summary>
    ''' True between a left press on a tick and the left release; MouseMove changes the level only
    ''' while it is set.
    ''' </summary>
    Private m_IsDragging As Boolean
    ''' <summary>
    ''' Shared by both input paths, so its meaning depends on which control was pressed last: it is
    ''' tick-relative for drags and panel-relative for clicks.
    ''' </summary>
    Private m_MousePoint As Point
    ''' <summary>
    ''' Holds the 25 tone labels from -12 to +12, built in InitFormControls. A stored tone value is
    ''' an index into this array, with 12 meaning 0 dB.
    ''' </summary>
    Private m_ToneBassTrebleItems() As String

    ''' <summary>
    ''' InitializeComponent has to run first because InitFormControls and the AddHandler calls touch
    ''' designer controls. The MouseDown events are wired here because those handlers have no
    ''' Handles clause.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        InitFormControls()
        AddHandler PanelVol8.MouseDown, AddressOf PanelVol_MouseDown
        AddHandler PanelVol7.MouseDown, AddressOf PanelVol_MouseDown
        AddHandler PanelVol6.MouseDown, AddressOf PanelVol_MouseDown
        AddHandler PanelVol5.MouseDown, AddressOf PanelVol_MouseDown
        AddHandler PanelVol4.MouseDown, AddressOf PanelVol_MouseDown
        AddHandler PanelVol3.MouseDown, AddressOf PanelVol_MouseDown
        AddHandler PanelVol2.MouseDown, AddressOf PanelVol_MouseDown
        AddHandler PanelVol1.MouseDown, AddressOf PanelVol_MouseDown
        AddHandler PictureBoxTick8.MouseDown, AddressOf PictureBoxTick_MouseDown
        AddHandler PictureBoxTick7.MouseDown, AddressOf PictureBoxTick_MouseDown
        AddHandler PictureBoxTick6.MouseDown, AddressOf PictureBoxTick_MouseDown
        AddHandler PictureBoxTick5.MouseDown, AddressOf PictureBoxTick_MouseDown
        AddHandler PictureBoxTick4.MouseDown, AddressOf PictureBoxTick_MouseDown
        AddHandler PictureBoxTick3.MouseDown, AddressOf PictureBoxTick_MouseDown
        AddHandler PictureBoxTick2.MouseDown, AddressOf PictureBoxTick_MouseDown
        AddHandler PictureBoxTick1.MouseDown, AddressOf PictureBoxTick_MouseDown
    End Sub

    ''' <summary>
    ''' If m_SetData is still Nothing at load, nothing is filled in until UpdateDisplay is called
    ''' later.
    ''' </summary>
    Private Sub UserControlPagingVol_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        If (m_SetData Is Nothing) Then
            Return
        End If
        UpdateDisplay()
    End Sub


    Private Sub ButtonAdjust_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAdjust.Click

        If (m_SetData Is Nothing) Then
            Return
        End If
        ' The list starts empty, so each click sends only the faders as they are now.
        m_AdjustData.Clear()

        Dim i As Integer
        With m_SetData.Pagings.Outputs
            ' Only outputs whose OutputSetModule is 5 or 8 get a fader command. Tone and loudness
            ' are not queued here.
            For i = 0 To 7
                Select Case (m_SetData.OutputSetModule(i))
                    Case 5, 8
                        AdjustChannelFaderGain(i, .Item(i).Volume.Level)
                End Select
            Next
        End With

        m_AdjustForm = Me
        Call FormBase.Send(m_AdjustData, Me)
    End Sub

    ''' <summary>
    ''' Stores the picked bass as an index into m_ToneBassTrebleItems, not as the combo position.
    ''' The combo lists the labels in reverse, so the "+12" label is combo position 0 but value 24.
    ''' </summary>
    Private Sub ComboBoxBass_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxBass1.SelectedIndexChanged, ComboBoxBass2.SelectedIndexChanged, ComboBoxBass3.SelectedIndexChanged, ComboBoxBass4.SelectedIndexChanged, ComboBoxBass5.SelectedIndexChanged, ComboBoxBass6.SelectedIndexChanged, ComboBoxBass7.SelectedIndexChanged, ComboBoxBass8.SelectedIndexChanged
        If (m_SetData Is Nothing) Then
            Return
        End If
        Dim cmb As ComboBox = CType(sender, ComboBox)
        Dim num As Integer = ModuleCommon.GetStringNumber(cmb.Name)
        Dim idx As Integer = num - 1
        ' SelectedIndex is -1 after SetToneBassTrebleComboBox clears and refills the list; that
        ' state is ignored rather than stored as -1.
        If (cmb.SelectedIndex < 0) Then
            Return
        End If
        Dim val As Integer = Array.IndexOf(m_ToneBassTrebleItems, cmb.SelectedItem)
        ' Writes only on a real change, so UpdateToneBass setting SelectedItem to the stored value
        ' does not loop. With a stereo link, the next output gets the same value and its combo is
        ' refreshed.
        If (m_SetData.Pagings.Outputs.Item(idx).Tone.Bass <> val) Then
            m_SetData.Pagings.Outputs.Item(idx).Tone.Bass = val
            If (m_SetData.Outputs.StereoLink(idx)) Then
                m_SetData.Pagings.Outputs.Item((idx + 1)).Tone.Bass = val
                Me.UpdateToneBass((idx + 1))
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same flow as the bass handler, writing Tone.Treble instead.
    ''' </summary>
    Private Sub ComboBoxTreble_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxTreble1.SelectedIndexChanged, ComboBoxTreble2.SelectedIndexChanged, ComboBoxTreble3.SelectedIndexChanged, ComboBoxTreble4.SelectedIndexChanged, ComboBoxTreble5.SelectedIndexChanged, ComboBoxTreble6.SelectedIndexChanged, ComboBoxTreble7.SelectedIndexChanged, ComboBoxTreble8.SelectedIndexChanged
        If (m_SetData Is Nothing) Then
            Return
        End If
        Dim cmb As ComboBox = CType(sender, ComboBox)
        Dim num As Integer = ModuleCommon.GetStringNumber(cmb.Name)
        Dim idx As Integer = num - 1
        If (cmb.SelectedIndex < 0) Then
            Return
        End If
        Dim val As Integer = Array.IndexOf(m_ToneBassTrebleItems, cmb.SelectedItem)
        If (m_SetData.Pagings.Outputs.Item(idx).Tone.Treble <> val) Then
            m_SetData.Pagings.Outputs.Item(idx).Tone.Treble = val
            If (m_SetData.Outputs.StereoLink(idx)) Then
                m_SetData.Pagings.Outputs.Item((idx + 1)).Tone.Treble = val
                Me.UpdateToneTreble((idx + 1))
            End If
        End If
    End Sub


    ''' <summary>
    ''' Copies the checkbox into Loudness.OnOff of the output numbered in the control name. A stereo
    ''' link copies it to the next output and refreshes that output's checkbox.
    ''' </summary>
    Private Sub CheckBoxLoudness_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBoxLoudness1.CheckedChanged, CheckBoxLoudness2.CheckedChanged, CheckBoxLoudness3.CheckedChanged, CheckBoxLoudness4.CheckedChanged, CheckBoxLoudness5.CheckedChanged, CheckBoxLoudness6.CheckedChanged, CheckBoxLoudness7.CheckedChanged, CheckBoxLoudness8.CheckedChanged
        If (m_SetData Is Nothing) Then
            Return
        End If
        Dim chk As CheckBox = CType(sender, CheckBox)
        Dim num As Integer = ModuleCommon.GetStringNumber(chk.Name)
        Dim idx As Integer = num - 1
        If (m_SetData.Pagings.Outputs.Item(idx).Loudness.OnOff <> chk.Checked) Then
            m_SetData.Pagings.Outputs.Item(idx).Loudness.OnOff = chk.Checked
            If (m_SetData.Outputs.StereoLink(idx) = True) Then
                m_SetData.Pagings.Outputs.Item((idx + 1)).Loudness.OnOff = chk.Checked
                Me.UpdateLoudness((idx + 1))
            End If
        End If
    End Sub


    ''' <summary>
    ''' While dragging, this turns the pointer position into a fader value, stores it and moves the
    ''' tick. The second output of a linked pair ignores the event because its level follows the
    ''' first.
    ''' </summary>
    Private Sub PictureBoxTick_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBoxTick1.MouseMove, PictureBoxTick2.MouseMove, PictureBoxTick3.MouseMove, PictureBoxTick4.MouseMove, PictureBoxTick5.MouseMove, PictureBoxTick6.MouseMove, PictureBoxTick7.MouseMove, PictureBoxTick8.MouseMove
        If (m_SetData Is Nothing) Then
            Return
        End If
        Dim box As PictureBox = CType(sender, PictureBox)
        Dim num As Integer = ModuleCommon.GetStringNumber(box.Name)
        Dim idx As Integer = num - 1
        If Not ((idx Mod 2) = 0) And m_SetData.Outputs.StereoLink(idx) Then
            Return
        End If
        If (m_IsDragging = True) Then
            With m_SetData.Pagings.Outputs.Item(idx)
                .Volume.Level = Me.GetDragVolumeValue(idx, New Point(e.X, e.Y))
                Me.DisplayVolume(idx, .Volume.Level)
            End With
            If (m_SetData.Outputs.StereoLink(idx) = True) Then
                ' The partner takes the first output's level after DisplayVolume has had the
                ' chance to snap it to a displayable step.
                m_SetData.Pagings.Outputs.Item((idx + 1)).Volume.Level = m_SetData.Pagings.Outputs.Item(idx).Volume.Level
                With m_SetData.Pagings.Outputs.Item((idx + 1))
                    Me.DisplayVolume((idx + 1), .Volume.Level)
                End With
            End If

        End If
    End Sub

    Private Sub PictureBoxTick_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBoxTick1.MouseUp, PictureBoxTick2.MouseUp, PictureBoxTick3.MouseUp, PictureBoxTick4.MouseUp, PictureBoxTick5.MouseUp, PictureBoxTick6.MouseUp, PictureBoxTick7.MouseUp, PictureBoxTick8.MouseUp
        If (m_SetData Is Nothing) Then
            Return
        End If
        Dim box As PictureBox = CType(sender, PictureBox)
        Dim num As Integer = ModuleCommon.GetStringNumber(box.Name)
        Dim idx As Integer = num - 1
        If Not ((idx Mod 2) = 0) And m_SetData.Outputs.StereoLink(idx) Then
            Return
        End If
        ' Only a left release ends the drag; other buttons leave m_IsDragging set.
        If (e.Button = MouseButtons.Left) Then
            m_IsDragging = False
        End If
    End Sub

    ' A press on the tick starts the drag; m_MousePoint is tick-relative, as GetDragVolumeValue reads it.
    Private Sub PictureBoxTick_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If (m_SetData Is Nothing) Then
            Return
        End If
        Dim idx As Integer = ModuleCommon.GetStringNumber(CType(sender, PictureBox).Name) - 1
        If Not ((idx Mod 2) = 0) And m_SetData.Outputs.StereoLink(idx) Then
            Return
        End If
        If (e.Button = MouseButtons.Left) Then
            m_IsDragging = True
            m_MousePoint = New Point(e.X, e.Y)
        End If
    End Sub

    ' A press on the panel keeps its panel-relative point for PanelVol_Click (GetClickVolumeValue).
    Private Sub PanelVol_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        m_MousePoint = New Point(e.X, e.Y)
    End Sub

    ''' <summary>
    ''' A click moves the stored level one notch up or down (see GetClickVolumeValue); it does not
    ''' jump to the pointer position.
    ''' </summary>
    Private Sub PanelVol_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PanelVol1.Click, PanelVol2.Click, PanelVol3.Click, PanelVol4.Click, PanelVol5.Click, PanelVol6.Click, PanelVol7.Click, PanelVol8.Click
        If (m_SetData Is Nothing) Then
            Return
        End If
        Dim panel As Panel = CType(sender, Panel)
        Dim num As Integer = ModuleCommon.GetStringNumber(panel.Name)
        Dim idx As Integer = num - 1
        If Not ((idx Mod 2) = 0) And m_SetData.Outputs.StereoLink(idx) Then
            Return
        End If

        With m_SetData.Pagings.Outputs.Item(idx)
            .Volume.Level = Me.GetClickVolumeValue(idx, m_SetData.Pagings.Outputs.Item(idx).Volume.Level)
            Me.DisplayVolume(idx, .Volume.Level)
        End With
        If (m_SetData.Outputs.StereoLink(idx) = True) Then
            m_SetData.Pagings.Outputs.Item((idx + 1)).Volume.Level = m_SetData.Pagings.Outputs.Item(idx).Volume.Level
            With m_SetData.Pagings.Outputs.Item((idx + 1))
                Me.DisplayVolume((idx + 1), .Volume.Level)
            End With
        End If
    End Sub

    ''' <summary>
    ''' Sets the resource texts, names the channels 1..8 and builds the tone labels. Index i stands
    ''' for i - 12 dB, and positive values get a "+": i = 15 gives "+3", i = 12 gives "0" and i = 0
    ''' gives "-12", each followed by key_Db.
    ''' </summary>
    Private Sub InitFormControls()
        Dim i As Integer
        Dim val As Integer
        Dim nmlbls() As System.Windows.Forms.Label = {LabelVolumeCh1, LabelVolumeCh2, LabelVolumeCh3, LabelVolumeCh4, _
         LabelVolumeCh5, LabelVolumeCh6, LabelVolumeCh7, LabelVolumeCh8}
        Dim lodlbls() As System.Windows.Forms.Label = {LabelLoudness1, LabelLoudness2, LabelLoudness3, LabelLoudness4, _
         LabelLoudness5, LabelLoudness6, LabelLoudness7, LabelLoudness8}
        Dim vollbls() As System.Windows.Forms.Label = {LabelVol1, LabelVol2, LabelVol3, LabelVol4, _
         LabelVol5, LabelVol6, LabelVol7, LabelVol8}
        Dim pctvol() As System.Windows.Forms.PictureBox = {PictureBoxTick1, PictureBoxTick2, PictureBoxTick3, PictureBoxTick4, _
        PictureBoxTick5, PictureBoxTick6, PictureBoxTick7, PictureBoxTick8}
        Dim bass() As ComboBox = {ComboBoxBass1, ComboBoxBass2, ComboBoxBass3, ComboBoxBass4, _
        ComboBoxBass5, ComboBoxBass6, ComboBoxBass7, ComboBoxBass8}
        Dim treble() As ComboBox = {ComboBoxTreble1, ComboBoxTreble2, ComboBoxTreble3, ComboBoxTreble4, _
        ComboBoxTreble5, ComboBoxTreble6, ComboBoxTreble7, ComboBoxTreble8}
        Me.Text = My.Resources.key_TitleVolume
        LabelBass.Text = My.Resources.key_Bass
        LabelTreble.Text = My.Resources.key_Treble
        ButtonAdjust.Text = My.Resources.key_ButtonAdjust
        For i = 0 To 7
            nmlbls(i).Text = My.Resources.key_Ch & (i + 1).ToString
            lodlbls(i).Text = My.Resources.key_Loudness
        Next
        ReDim m_ToneBassTrebleItems(24)
        For i = 0 To 24
            val = i - 12
            If (val > 0) Then
                m_ToneBassTrebleItems(i) = "+" & val.ToString & My.Resources.key_Db

            Else
                m_ToneBassTrebleItems(i) = val.ToString & My.Resources.key_Db
            End If
        Next
    End Sub

    ''' <summary>
    ''' Shows the slider for one output when EnabledOutputCh(idx, True) is true, and then lets
    ''' DisplayVolume place the tick and label. Otherwise it shows the no-slider background and
    ''' hides the tick and label. For the second output of a linked pair, the label stays visible
    ''' but disabled. Any error reports the index and stored level in a message box.
    ''' </summary>
    Private Sub UpdateVolume(ByVal idx As Integer)
        On Error GoTo ErrHndl

        Dim panels() As Panel = {PanelVol1, PanelVol2, PanelVol3, PanelVol4, _
                PanelVol5, PanelVol6, PanelVol7, PanelVol8}
        Dim lbls() As Label = {LabelVol1, LabelVol2, LabelVol3, LabelVol4, _
                LabelVol5, LabelVol6, LabelVol7, LabelVol8}
        Dim pbs() As PictureBox = {PictureBoxTick1, PictureBoxTick2, PictureBoxTick3, PictureBoxTick4, _
        PictureBoxTick5, PictureBoxTick6, PictureBoxTick7, PictureBoxTick8}

        Dim enavol As Boolean = False
        Dim enalod As Boolean = True
        If (m_SetData.EnabledOutputCh(idx, True)) Then

            panels(idx).BackgroundImage = My.Resources.Back_Slider
            Me.DisplayVolume(idx, m_SetData.Pagings.Outputs.Item(idx).Volume.Level)

            enavol = True

            If Not ((idx Mod 2) = 0) And m_SetData.Outputs.StereoLink(idx) = True Then
                enalod = False
            End If
        Else

            panels(idx).BackgroundImage = My.Resources.Back_NoSlider
        End If
        lbls(idx).Visible = enavol
        pbs(idx).Visible = enavol
        lbls(idx).Enabled = enalod
        Return

ErrHndl:
        MsgBox("ERROR:UpdateVolume output index=" & idx.ToString & ", vol level=" & _
                m_SetData.Pagings.Outputs.Item(idx).Volume.Level.ToString)
    End Sub

    ''' <summary>
    ''' Refills the bass combo and selects the label at index Tone.Bass. A stored value outside
    ''' 0..24 fails that lookup and ends in the error message box. The combo is hidden when the
    ''' output is not enabled.
    ''' </summary>
    Private Sub UpdateToneBass(ByVal idx As Integer)
        On Error GoTo ErrHndl

        Dim cmbs() As ComboBox = {ComboBoxBass1, ComboBoxBass2, ComboBoxBass3, ComboBoxBass4, _
        ComboBoxBass5, ComboBoxBass6, ComboBoxBass7, ComboBoxBass8}
        Dim enavol As Boolean = False
        Dim enalod As Boolean = True
        If (m_SetData.EnabledOutputCh(idx, True)) Then

            Me.SetToneBassTrebleComboBox(idx, cmbs(idx))


            cmbs(idx).SelectedItem = m_ToneBassTrebleItems(m_SetData.Pagings.Outputs.Item(idx).Tone.Bass)
            enavol = True

            If Not ((idx Mod 2) = 0) And m_SetData.Outputs.StereoLink(idx) = True Then
                enalod = False
            End If
        End If
        cmbs(idx).Visible = enavol
        cmbs(idx).Enabled = enalod

        cmbs(idx).Enabled = False
        Return

ErrHndl:
        MsgBox("ERROR:UpdateToneBass output index=" & idx.ToString & ", tone bass=" & _
                m_SetData.Pagings.Outputs.Item(idx).Tone.Bass.ToString)
    End Sub


    ''' <summary>
    ''' Same steps as UpdateToneBass, applied to Tone.Treble.
    ''' </summary>
    Private Sub UpdateToneTreble(ByVal idx As Integer)
        On Error GoTo ErrHndl

        Dim cmbs() As ComboBox = {ComboBoxTreble1, ComboBoxTreble2, ComboBoxTreble3, ComboBoxTreble4, _
        ComboBoxTreble5, ComboBoxTreble6, ComboBoxTreble7, ComboBoxTreble8}
        Dim enavol As Boolean = False
        Dim enalod As Boolean = True
        If (m_SetData.EnabledOutputCh(idx, True)) Then

            Me.SetToneBassTrebleComboBox(idx, cmbs(idx))


            cmbs(idx).SelectedItem = m_ToneBassTrebleItems(m_SetData.Pagings.Outputs.Item(idx).Tone.Treble)
            enavol = True


            If Not ((idx Mod 2) = 0) And m_SetData.Outputs.StereoLink(idx) = True Then
                enalod = False
            End If
        End If
        cmbs(idx).Visible = enavol
        cmbs(idx).Enabled = enalod

        cmbs(idx).Enabled = False
        Return

ErrHndl:
        MsgBox("ERROR:UpdateToneTreble output index=" & idx.ToString & ", tone treble=" & _
                m_SetData.Pagings.Outputs.Item(idx).Tone.Treble.ToString)
    End Sub


    ''' <summary>
    ''' Sets the checkbox from Loudness.OnOff. If this raises CheckedChanged, the handler writes
    ''' nothing, because the stored and shown values already match.
    ''' </summary>
    Private Sub UpdateLoudness(ByVal idx As Integer)
        On Error GoTo ErrHndl

        Dim lbls() As Label = {LabelLoudness1, LabelLoudness2, LabelLoudness3, LabelLoudness4, _
        LabelLoudness5, LabelLoudness6, LabelLoudness7, LabelLoudness8}
        Dim chks() As CheckBox = {CheckBoxLoudness1, CheckBoxLoudness2, CheckBoxLoudness3, CheckBoxLoudness4, _
        CheckBoxLoudness5, CheckBoxLoudness6, CheckBoxLoudness7, CheckBoxLoudness8}
        Dim enavol As Boolean = False
        Dim enalod As Boolean = True
        If (m_SetData.EnabledOutputCh(idx, True)) Then

            chks(idx).Checked = m_SetData.Pagings.Outputs.Item(idx).Loudness.OnOff
            enavol = True

            If Not ((idx Mod 2) = 0) And m_SetData.Outputs.StereoLink(idx) = True Then
                enalod = False
            End If
        End If
        lbls(idx).Visible = enavol
        chks(idx).Visible = enavol
        lbls(idx).Enabled = enalod
        chks(idx).Enabled = enalod

        chks(idx).Enabled = False
        Return

ErrHndl:
        MsgBox("ERROR:UpdateLoudness output index=" & idx.ToString & ", loudness on/off=" & _
                m_SetData.Pagings.Outputs.Item(idx).Loudness.OnOff.ToString)
    End Sub


    ''' <summary>
    ''' Adds the labels from index 24 down to 0, so the largest boost is at the top. BeginUpdate and
    ''' EndUpdate keep the combo from redrawing after each item.
    ''' </summary>
    Private Sub SetToneBassTrebleComboBox(ByVal idx As Integer, ByRef cmb As ComboBox)
        Dim i As Integer

        With cmb
            .BeginUpdate()
            .Items.Clear()
            For i = 24 To 0 Step -1
                .Items.Add(m_ToneBassTrebleItems(i))
            Next
            .EndUpdate()
        End With
    End Sub


    ''' <summary>
    ''' Snaps low faders up to a 4-step grid: 2..5 give 5, 6..9 give 9, 10..13 give 13, 14..17 give
    ''' 17 and 18..21 give 21. Anything else, including 0 and 1, gives 0; DisplayVolume calls it
    ''' only for 2..21.
    ''' </summary>
    Private Function AdjustVolume2Step(ByVal ivol As Integer) As Integer

        If (ivol > 1) And (ivol <= 5) Then
            Return (5)
        ElseIf (ivol >= 6) And (ivol <= 9) Then
            Return (9)
        ElseIf (ivol >= 8) And (ivol <= 13) Then
            Return (13)
        ElseIf (ivol >= 14) And (ivol <= 17) Then
            Return (17)
        ElseIf (ivol >= 18) And (ivol <= 21) Then
            Return (21)
        Else
            Return (0)
        End If

    End Function

    ''' <summary>
    ''' Moves tick idx and writes its dB text for a fader value from 0 to 161. An idx outside 0..7
    ''' or a value outside 0..161 leaves the display unchanged. Because fader is ByRef, the step it
    ''' is raised to here is passed back to the caller.
    ''' </summary>
    Public Sub DisplayVolume(ByVal idx As Integer, ByRef fader As Integer)
        If (idx < 0) Or (idx > 7) Then
            Return
        End If

        If (fader < 0) Or (fader > 161) Then
            Return
        End If

        Dim lbls() As Label = {LabelVol1, LabelVol2, LabelVol3, LabelVol4, _
             LabelVol5, LabelVol6, LabelVol7, LabelVol8}
        Dim pbs() As PictureBox = {PictureBoxTick1, PictureBoxTick2, PictureBoxTick3, PictureBoxTick4, _
            PictureBoxTick5, PictureBoxTick6, PictureBoxTick7, PictureBoxTick8}

        Dim i As Integer
        Dim voldb As Single
        ' Pixels per fader step, numerically 176/162. Fader 161 puts the tick top at VOL_Y_MAX
        ' (162); fader 0 puts it at 162 + 174.9, which rounds to 337.
        Const PIE_VOL_INTEVAL As Double = 1.0864197530864197

        i = CInt(((161 - fader) * PIE_VOL_INTEVAL) + VOL_Y_MAX)
        pbs(idx).Location = New Point(VOL_X, i)


        ' Fader 0 shows the infinity text. Other values map to -70 + (fader - 1) * 0.5 dB, so 1
        ' gives -70 and 161 gives +10.
        If (fader = 0) Then
            lbls(idx).Text = My.Resources.key_Infinity

        Else
            ' Values 2..21 first snap to the 4-step grid, so fader 3 becomes 5 and reads -68.0.
            If (fader > 1) And (fader <= 21) Then
                fader = AdjustVolume2Step(fader)
                voldb = CSng(-70 + (fader - 1) * 0.5)

            ElseIf (fader > 21) And (fader < 61) Then

                ' From 22 to 60 only whole dB are shown. An even fader yields a half dB, which is
                ' raised by 0.5 along with the fader: 22 (-59.5) becomes 23 (-59.0). CInt rounds
                ' halves to even, but the difference is non-zero either way.
                voldb = CSng(-70 + (fader - 1) * 0.5)
                If voldb - CInt(voldb) <> 0 Then
                    voldb = voldb + 0.5
                    fader = fader + 1
                End If
            Else
                voldb = CSng(-70 + (fader - 1) * 0.5)
            End If

            ' Whole values get ".0" appended so every label shows one decimal: -40 prints as
            ' "-40.0", while -39.5 prints as is.
            If (voldb - CInt(voldb) = 0) Then
                lbls(idx).Text = voldb.ToString & ".0" & My.Resources.key_Db

            Else
                lbls(idx).Text = voldb.ToString & My.Resources.key_Db

            End If
        End If
    End Sub


    ''' <summary>
    ''' The tick's new top is its current Y plus how far the pointer has moved from the grab point
    ''' in m_MousePoint; the DisplayVolume mapping is then inverted. Example: a tick at 162 (fader
    ''' 161) dragged down 11 pixels gives 11 / 1.0864, about 10, so fader 151. The result is clamped
    ''' to 0..161, and an idx outside 0..7 returns 0.
    ''' </summary>
    Public Function GetDragVolumeValue(ByVal idx As Integer, ByVal pt As Point) As Integer
        Dim fader As Integer
        Const PIE_VOL_INTEVAL As Double = 1.0864197530864197
        If (idx < 0) Or (idx > 7) Then
            Return (0)
        End If

        Dim pbs() As PictureBox = {PictureBoxTick1, PictureBoxTick2, PictureBoxTick3, PictureBoxTick4, _
            PictureBoxTick5, PictureBoxTick6, PictureBoxTick7, PictureBoxTick8}

        fader = 161 - CInt((pbs(idx).Location.Y + pt.Y - m_MousePoint.Y - VOL_Y_MAX) / PIE_VOL_INTEVAL)
        If (fader < 0) Then
            fader = 0
        ElseIf (fader > 161) Then
            fader = 161
        End If
        Return (fader)
    End Function

    ''' <summary>
    ''' Steps the given fader one notch for the panel press saved in m_MousePoint. A press outside
    ''' the tick's horizontal span, or outside VOL_Y_MAX..VOL_Y_MIN plus the tick height, returns
    ''' fader unchanged.
    ''' </summary>
    Public Function GetClickVolumeValue(ByVal idx As Integer, ByVal fader As Integer) As Integer
        Dim l As Integer
        Dim r As Integer
        Dim t As Integer
        Dim h As Integer

        If (idx < 0) Or (idx > 7) Then
            Return (0)
        End If


        Dim pbs() As PictureBox = {PictureBoxTick1, PictureBoxTick2, PictureBoxTick3, PictureBoxTick4, _
    PictureBoxTick5, PictureBoxTick6, PictureBoxTick7, PictureBoxTick8}

        l = pbs(idx).Left
        r = pbs(idx).Left + pbs(idx).Width
        t = pbs(idx).Top
        h = pbs(idx).Height
        Dim retval As Integer = fader

        If (m_MousePoint.X < l) Or (m_MousePoint.X > r) Then
            Return (retval)
        End If

        If (m_MousePoint.Y < VOL_Y_MAX) Or (m_MousePoint.Y > (VOL_Y_MIN + h)) Then
            Return (retval)
        End If

        ' A press below the tick's top lowers the level: 5..21 drop by 4, 22..61 by 2 and others
        ' by 1. A press above raises it: 2..20 rise by 4, 21..60 by 2 and others by 1. So 13 goes
        ' to 9 or 17, and 1 rises to 2, which DisplayVolume then snaps to 5.
        If m_MousePoint.Y > t Then

            If (fader >= 5) And (fader <= 21) Then
                fader = fader - 4
            ElseIf (fader > 21) And (fader <= 61) Then
                fader = fader - 2
            Else
                fader = fader - 1
            End If
        Else
            If (fader > 1) And (fader < 21) Then
                fader = fader + 4
            ElseIf (fader >= 21) And (fader < 61) Then
                fader = fader + 2
            Else
                fader = fader + 1
            End If
        End If

        ' The result is clamped to 0..161, so 0 stepped down stays 0. DisplayVolume and
        ' AdjustChannelFaderGain ignore values outside that range.
        If (fader < 0) Then
            fader = 0
        ElseIf (fader > 161) Then
            fader = 161
        End If
        Return (fader)

    End Function


    ''' <summary>
    ''' Queues a 3-byte fader command: 1, the channel index, then the TBL_FADER_POSITION entry for
    ''' the fader value. A channel outside 0..7 or a value outside 0..161 adds nothing, which keeps
    ''' the table index in range.
    ''' </summary>
    Private Sub AdjustChannelFaderGain(ByVal chidx As Integer, ByVal ival As Integer)
        Dim cdata As ClassAdjustData
        If (chidx < 0) Or (chidx > 7) Then
            Return
        End If
        If (ival < 0) Or (ival > 161) Then
            Return
        End If
        cdata = New ClassAdjustData

        cdata.Command = COMM_CMD_CHFADER_PERDB
        cdata.DataLength = 3
        cdata(0) = 1
        cdata(1) = CByte(chidx)
        cdata(2) = CByte(Me.TBL_FADER_POSITION(ival))
        m_AdjustData.AddData(cdata)
    End Sub


    ''' <summary>
    ''' Queues a 4-byte tone command: 1, the channel, 0 for bass, then the 0..24 tone index.
    ''' Out-of-range input adds nothing.
    ''' </summary>
    Private Sub AdjustToneControlBass(ByVal chidx As Integer, ByVal ival As Integer)
        Dim cdata As ClassAdjustData
        If (chidx < 0) Or (chidx > 7) Then
            Return
        End If
        If (ival < 0) Or (ival > 24) Then
            Return
        End If
        cdata = New ClassAdjustData

        cdata.Command = COMM_CMD_TONE
        cdata.DataLength = 4
        cdata(0) = 1
        cdata(1) = CByte(chidx)
        cdata(2) = 0
        cdata(3) = CByte(ival)
        m_AdjustData.AddData(cdata)
    End Sub


    ''' <summary>
    ''' Same layout as AdjustToneControlBass, but with 1 as the third byte for treble.
    ''' </summary>
    Private Sub AdjustToneControlTreble(ByVal chidx As Integer, ByVal ival As Integer)
        Dim cdata As ClassAdjustData
        If (chidx < 0) Or (chidx > 7) Then
            Return
        End If
        If (ival < 0) Or (ival > 24) Then
            Return
        End If
        cdata = New ClassAdjustData

        cdata.Command = COMM_CMD_TONE
        cdata.DataLength = 4
        cdata(0) = 1
        cdata(1) = CByte(chidx)
        cdata(2) = 1
        cdata(3) = CByte(ival)
        m_AdjustData.AddData(cdata)
    End Sub


    ''' <summary>
    ''' Queues a 3-byte loudness command: 1, the channel, then 1 for on or 0 for off. Only the
    ''' channel is range-checked.
    ''' </summary>
    Private Sub AdjustLoudnessSetting(ByVal chidx As Integer, ByVal bval As Boolean)
        Dim cdata As ClassAdjustData
        If (chidx < 0) Or (chidx > 7) Then
            Return
        End If

        cdata = New ClassAdjustData

        cdata.Command = COMM_CMD_LOUDNESS
        cdata.DataLength = 3
        cdata(0) = 1
        cdata(1) = CByte(chidx)
        cdata(2) = 0
        If (bval) Then
            cdata(2) = 1
        End If

        m_AdjustData.AddData(cdata)
    End Sub

    ''' <summary>
    ''' Refreshes all eight outputs, each in the order volume, bass, treble, loudness. It does
    ''' nothing while m_SetData is Nothing.
    ''' </summary>
    Public Sub UpdateDisplay()
        If (m_SetData Is Nothing) Then
            Return
        End If

        Dim idx As Integer
        For idx = 0 To 7
            Me.UpdateVolume(idx)
            Me.UpdateToneBass(idx)
            Me.UpdateToneTreble(idx)
            Me.UpdateLoudness(idx)
        Next
    End Sub

End Class
