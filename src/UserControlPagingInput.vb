' Edits paging settings for eight input channels: priority, ducking depth, VOX trigger on/off,
' trigger threshold, and a release time shared by all inputs. It does this by mapping combo boxes
' and check boxes onto m_SetData. Each control event turns the chosen text back into its index in
' a label array built by InitFormControls. It writes that index to m_SetData only when it differs,
' copies it to the next channel when stereo link is set, marks the channel as selected on the
' fishbone control and asks FormBase to redraw. UpdateDisplay pulls the data back into the
' controls, rebuilding their lists and showing, hiding or locking each one per channel.
' m_PriorityNoEdit records each channel's earlier priority so VOX auto-enable and cross-point
' switching can detect moves to or from NONE; Load fills it from m_SetData, replacing the
' constructor's 4.
Option Explicit On

Imports System.Windows.Forms

Public Class UserControlPagingInput

    '----- define local variables
    Private m_InPriorityItems() As String
    ''' <summary>
    ''' Ducking depth labels: index 0 is off, and indexes 1 to 6 run from -50 dB up to 0 dB in 10 dB
    ''' steps.
    ''' </summary>
    Private m_DuckingLevelItems() As String
    Private m_VoxOnOff() As String
    ''' <summary>
    ''' Trigger threshold labels from -5 dB at index 0 down to -40 dB at index 7.
    ''' </summary>
    Private m_VoxThreshold() As String
    ''' <summary>
    ''' Release time labels from 1 second at index 0 to 8 seconds at index 7.
    ''' </summary>
    Private m_ReleseTime() As String
    ''' <summary>
    ''' Last recorded priority per channel, eight entries (0 to 7), compared with the current
    ''' priority to detect changes; 4 is the constructor's starting value and lies outside the
    ''' priority label indexes.
    ''' </summary>
    Private m_PriorityNoEdit(7) As Integer
    ''' <summary>
    ''' 1-based selected channel; both the starting -1 and the 0 written when a selection is cleared
    ''' fail the SelectChNo &gt; 0 test in UpdateDisplay.
    ''' </summary>
    Private m_SelectChNo As Integer = -1

    '----- constructor method
    Public Sub New()

        Dim i As Integer
        ' UpdateVoxOnOff auto-enables a trigger only when the recorded value is NONE or differs
        ' from 4, so this starting value holds auto-enable back until SetPriorityNoEdit loads real
        ' priorities at Load.
        For i = 0 To 7
            m_PriorityNoEdit(i) = 4
        Next i

        '----- This call is required by the Windows Form Designer.
        InitializeComponent()
        '----- Add any initialization after the InitializeComponent() call.

        '----- initialize form controls
        InitFormControls()

    End Sub

    '-----------------------------
    '   Form Event
    '-----------------------------
    Private Sub UserControlPagingInput_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        '----- set init Priority value
        SetPriorityNoEdit()

    End Sub

    '-----------------------------
    '   Control Event
    '-----------------------------
    Private Sub ComboBoxInPriority_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxInPriority8.SelectedIndexChanged, ComboBoxInPriority7.SelectedIndexChanged, ComboBoxInPriority6.SelectedIndexChanged, ComboBoxInPriority5.SelectedIndexChanged, ComboBoxInPriority4.SelectedIndexChanged, ComboBoxInPriority3.SelectedIndexChanged, ComboBoxInPriority2.SelectedIndexChanged, ComboBoxInPriority1.SelectedIndexChanged

        ' Each handler returns early until m_SetData is assigned, so events raised while the
        ' controls are being built change nothing.
        If (m_SetData Is Nothing) Then
            Exit Sub
        End If

        Dim target_cb As ComboBox = CType(sender, ComboBox)

        '----- Get Selected Ctrl No
        Dim ctrlNo As Integer = GetStringNumber(target_cb.Name)
        ' All eight priority combos share this handler; the value GetStringNumber returns for the
        ' control name is used as the 1-based channel number, and idx is its 0-based form for the
        ' data arrays.
        Dim idx As Integer = ctrlNo - 1
        ' A cleared selection (-1), as happens when the Set...ComboBox methods clear the list,
        ' carries no value and is ignored.
        If (target_cb.SelectedIndex < 0) Then
            Exit Sub
        End If

        ' The stored value is the label's position in m_InPriorityItems, so choosing "2" stores 1,
        ' whatever order the combo shows its items in.
        Dim new_value As Integer = Array.IndexOf(m_InPriorityItems, target_cb.SelectedItem)

        '----- Set SetData
        If (m_SetData.Pagings.Item(idx) <> new_value) Then
            ' The old priority is recorded before being overwritten, because UpdateCrossPoint and
            ' UpdateVoxOnOff compare it with the new one. The inequality test above also turns the
            ' SelectedItem assignments made by UpdateInPriority, which raise this event again,
            ' into no-ops.
            m_PriorityNoEdit(idx) = m_SetData.Pagings.Item(idx)

            m_SetData.Pagings.Item(idx) = new_value

            ' With stereo link the next channel takes the same priority, and its combo is
            ' refreshed at once.
            If (m_SetData.Inputs.StereoLink(idx) = True) Then
                m_SetData.Pagings.Item(idx + 1) = new_value
                UpdateInPriority(idx + 1)
            End If

            '=======================================
            '   stereolink case
            '   ducking 設定をリンク
            '=======================================
            If m_SetData.Inputs.StereoLink(idx) Then
                ' A priority change on a linked pair also copies this channel's ducking depth to
                ' its partner, so the pair's ducking stays equal.
                m_SetData.Inputs.Item(idx + 1).Ducker.Depth = m_SetData.Inputs.Item(idx).Ducker.Depth

                '----- L-display update
                UpdateDuckingLevel(idx + 1)
            End If
            '------------------------------

            UpdateSelectCh(ctrlNo)
            ' The button image kept in m_SelRightLowWindowButtonBImg follows the new priority: the
            ' blue button for NONE, the priority image otherwise.
            If (m_SetData.Pagings.Item(idx) = enumPRIORITYPAGING.NONE) Then
                m_SelRightLowWindowButtonBImg = My.Resources.Resources.BlueSButton
            Else
                m_SelRightLowWindowButtonBImg = My.Resources.Resources.Button_Priority
            End If

            '=======================================
            '   input.limitter OFF , FF の時
            '   -->  disable Trigger off
            '=======================================
            Call m_SetData.AdjustmentPriorityOFF(idx)

            '=========================================
            '   priority 0 が 0,1,2 へ変更された時も
            '   select ch を更新
            '=========================================
            Call UpdatePagingCh(idx)

            '----- update display
            FormBase.UpdateDisplay()

            '----- cross point
            Call UpdateCrossPoint()
        End If

    End Sub

    ''' <summary>
    ''' Stores the VOX trigger state for the channel, then refreshes its threshold and release
    ''' combos, because their Enabled state depends on TriggerOnOff.
    ''' </summary>
    Private Sub CheckBoxVox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxVox1.CheckedChanged, CheckBoxVox2.CheckedChanged, CheckBoxVox3.CheckedChanged, CheckBoxVox4.CheckedChanged, CheckBoxVox5.CheckedChanged, CheckBoxVox6.CheckedChanged, CheckBoxVox7.CheckedChanged, CheckBoxVox8.CheckedChanged
        If (m_SetData Is Nothing) Then
            Exit Sub
        End If

        Dim target_cb As CheckBox = CType(sender, CheckBox)

        '----- Get Selected Ctrl No
        Dim ctrlNo As Integer = GetStringNumber(target_cb.Name)
        Dim idx As Integer = ctrlNo - 1
        ' Comparing first keeps the Checked assignments made in UpdateVoxOnOff, which raise this
        ' event, from repeating the side effects.
        If (m_SetData.Pagings.TriggerOnOff(idx) <> target_cb.Checked) Then
            m_SetData.Pagings.TriggerOnOff(idx) = target_cb.Checked
            Call UpdateVoxThreshold(idx)
            Call UpdateVoxReleaseTime(idx)

            ' The state copied to the partner can still be overridden by UpdateVoxOnOff, which
            ' forces the trigger off for a linked odd index or a NONE priority.
            If (m_SetData.Inputs.StereoLink(idx) = True) Then
                m_SetData.Pagings.TriggerOnOff(idx + 1) = target_cb.Checked
                UpdateVoxOnOff(idx + 1)
            End If

            '----- select ch update
            UpdateSelectCh(ctrlNo)

            '----- update display
            FormBase.UpdateDisplay()
        End If

    End Sub

    ''' <summary>
    ''' Stores the trigger threshold as an index into m_VoxThreshold; for example, picking -15 dB
    ''' stores 2, since 2 * -5 - 5 = -15.
    ''' </summary>
    Private Sub ComboBoxVoxThreshold_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxVoxThreshold8.SelectedIndexChanged, ComboBoxVoxThreshold7.SelectedIndexChanged, ComboBoxVoxThreshold6.SelectedIndexChanged, ComboBoxVoxThreshold5.SelectedIndexChanged, ComboBoxVoxThreshold4.SelectedIndexChanged, ComboBoxVoxThreshold3.SelectedIndexChanged, ComboBoxVoxThreshold2.SelectedIndexChanged, ComboBoxVoxThreshold1.SelectedIndexChanged
        If (m_SetData Is Nothing) Then
            Exit Sub
        End If

        Dim target_cb As ComboBox = CType(sender, ComboBox)

        '----- Get Selected Ctrl No
        Dim ctrlNo As Integer = GetStringNumber(target_cb.Name)
        Dim idx As Integer = ctrlNo - 1
        If (target_cb.SelectedIndex < 0) Then
            Exit Sub
        End If

        Dim new_value As Integer = Array.IndexOf(m_VoxThreshold, target_cb.SelectedItem)

        '----- Set SetData
        If (m_SetData.Pagings.TriggerThreshold(idx) <> new_value) Then
            m_SetData.Pagings.TriggerThreshold(idx) = new_value

            ' A linked partner gets the same threshold, and its combo is redrawn.
            If (m_SetData.Inputs.StereoLink(idx) = True) Then
                m_SetData.Pagings.TriggerThreshold(idx + 1) = new_value
                UpdateVoxThreshold(idx + 1)
            End If

            '----- select ch update
            UpdateSelectCh(ctrlNo)

            '----- update display
            FormBase.UpdateDisplay()
        End If

    End Sub

    ''' <summary>
    ''' Release time is one value on m_SetData.Inputs rather than one per channel, so a change from
    ''' any row affects every row.
    ''' </summary>
    Private Sub ComboBoxReleaseTime_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxReleaseTime8.SelectedIndexChanged, ComboBoxReleaseTime7.SelectedIndexChanged, ComboBoxReleaseTime6.SelectedIndexChanged, ComboBoxReleaseTime5.SelectedIndexChanged, ComboBoxReleaseTime4.SelectedIndexChanged, ComboBoxReleaseTime3.SelectedIndexChanged, ComboBoxReleaseTime2.SelectedIndexChanged, ComboBoxReleaseTime1.SelectedIndexChanged
        If (m_SetData Is Nothing) Then
            Exit Sub
        End If

        Dim target_cb As ComboBox = CType(sender, ComboBox)

        '----- Get Selected Ctrl No
        Dim ctrlNo As Integer = GetStringNumber(target_cb.Name)
        Dim idx As Integer = ctrlNo - 1
        If (target_cb.SelectedIndex < 0) Then
            Exit Sub
        End If

        ' Index into m_ReleseTime: choosing 3 seconds stores 2, even though the combo lists 8
        ' seconds first.
        Dim new_value As Integer = Array.IndexOf(m_ReleseTime, target_cb.SelectedItem)

        '----- Set SetData
        If (m_SetData.Inputs.VoxReleaseTime <> new_value) Then
            m_SetData.Inputs.VoxReleaseTime = new_value

            Dim i As Integer
            ' Every row shows the same shared value, so all eight release combos are redrawn.
            For i = 0 To 7
                UpdateVoxReleaseTime(i)
            Next

            '----- select ch update
            UpdateSelectCh(ctrlNo)

            '----- update display
            FormBase.UpdateDisplay()
        End If

    End Sub

    ''' <summary>
    ''' Stores the ducking depth as an index into m_DuckingLevelItems; although the combo lists 0 dB
    ''' first and off last, choosing -30 dB stores 3, since (3 - 1) * 10 - 50 = -30.
    ''' </summary>
    Private Sub ComboBoxDuckingLevel_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxDuckingLevel8.SelectedIndexChanged, ComboBoxDuckingLevel7.SelectedIndexChanged, ComboBoxDuckingLevel6.SelectedIndexChanged, ComboBoxDuckingLevel5.SelectedIndexChanged, ComboBoxDuckingLevel4.SelectedIndexChanged, ComboBoxDuckingLevel3.SelectedIndexChanged, ComboBoxDuckingLevel2.SelectedIndexChanged, ComboBoxDuckingLevel1.SelectedIndexChanged
        If (m_SetData Is Nothing) Then
            Exit Sub
        End If

        Dim target_cb As ComboBox = CType(sender, ComboBox)

        '----- Get Selected Ctrl No
        Dim ctrlNo As Integer = GetStringNumber(target_cb.Name)
        Dim idx As Integer = ctrlNo - 1
        If (target_cb.SelectedIndex < 0) Then
            Exit Sub
        End If

        Dim new_value As Integer = Array.IndexOf(m_DuckingLevelItems, target_cb.SelectedItem)

        '----- Set SetData
        If (m_SetData.Inputs.Item(idx).Ducker.Depth <> new_value) Then
            m_SetData.Inputs.Item(idx).Ducker.Depth = new_value

            ' A linked partner gets the same depth, and its combo is redrawn.
            If (m_SetData.Inputs.StereoLink(idx) = True) Then
                m_SetData.Inputs.Item(idx + 1).Ducker.Depth = new_value
                UpdateDuckingLevel(idx + 1)
            End If

            '----- select ch update
            UpdateSelectCh(ctrlNo)

            '----- update display
            FormBase.UpdateDisplay()
        End If

    End Sub

    '-----------------------------
    '   Form Control Procedure
    '-----------------------------
    Private Sub InitFormControls()
        ' Label texts come from resources, so this has to run after InitializeComponent has
        ' created the labels.
        LabelPriority.Text = My.Resources.key_Priority
        LabelDuckingLebel.Text = My.Resources.Key_DuckingLevel

        Dim i As Integer
        ' Indexes 0 to 2 get "1" to "3", and index 3 gets the none text.
        ReDim m_InPriorityItems(3)
        For i = 0 To 3
            Select Case i
                Case 3
                    m_InPriorityItems(i) = My.Resources.Key_PriorityNone
                Case Else
                    m_InPriorityItems(i) = (i + 1).ToString
            End Select
        Next

        ReDim m_DuckingLevelItems(6)
        m_DuckingLevelItems(0) = My.Resources.key_Off
        For i = 1 To 6
            ' i = 1 gives -50 and i = 6 gives 0, so the levels step by 10 dB up to 0 dB.
            m_DuckingLevelItems(i) = ((i - 1) * 10 - 50).ToString & My.Resources.key_Db
        Next

        ReDim m_VoxThreshold(7)
        For i = 0 To 7
            ' i = 0 gives -5 and i = 7 gives -40.
            m_VoxThreshold(i) = (i * -5 - 5).ToString & My.Resources.key_Db
        Next

        ReDim m_ReleseTime(7)
        For i = 0 To 7
            ' i = 0 gives 1 second and i = 7 gives 8.
            m_ReleseTime(i) = (i + 1).ToString & My.Resources.key_Sec
        Next

    End Sub

    ''' <summary>
    ''' Refreshes one channel's priority combo from m_SetData. It stays hidden unless EnabledInputCh
    ''' accepts the channel with these flags, and it is locked when stereo link is set for that
    ''' channel.
    ''' </summary>
    Private Sub UpdateInPriority(ByVal idx As Integer)
        If (idx < 0 Or idx > 7) Then
            Exit Sub
        End If

        ' Any error in the body jumps to the handler, which reports the channel index and stored
        ' priority and then leaves.
        On Error GoTo ERROR_HANDLER

        Dim target_cmb() As ComboBox = {ComboBoxInPriority1, ComboBoxInPriority2, ComboBoxInPriority3, ComboBoxInPriority4, ComboBoxInPriority5, ComboBoxInPriority6, ComboBoxInPriority7, ComboBoxInPriority8}

        Dim target_ctrl As ComboBox
        Dim enabled As Boolean = False
        Dim enableEdit As Boolean = True

        '=============================================
        '   L-disp/pagingO/disp 両方ともの
        '   input=OFF を検査
        '=============================================
        If m_SetData.EnabledInputCh(idx, True, False, True, True) Then
            target_ctrl = target_cmb(idx)
            ' The item list depends on the module type, so it is rebuilt before the selection is
            ' made.
            Call SetInPriorityComboBox(idx, target_ctrl)

            '=============================================
            '   3:N/A設定無し & 2 chModule の場合で
            '   Priority=3:N/AのままだとFailSafe OFFなので
            '   1をセット
            '=============================================
            If m_SetData.InputSetModule(idx) = 2 AndAlso m_SetData.Pagings(idx) = enumPRIORITYPAGING.NONE Then
                ' The module-type-2 list has no none entry, so NONE could not be selected there;
                ' the value in m_SetData is rewritten to 1 first.
                m_SetData.Pagings(idx) = 1
            End If

            ' Selecting by text raises SelectedIndexChanged, and the handler finds the value
            ' unchanged and does nothing.
            target_ctrl.SelectedItem = m_InPriorityItems(m_SetData.Pagings.Item(idx))
            enabled = True

            If m_SetData.Inputs.StereoLink(idx) Then
                enableEdit = False
            End If

        End If

        ' Fetched again here because target_ctrl is only assigned inside the If; a channel that
        ' fails the check still gets its combo hidden.
        target_ctrl = target_cmb(idx)
        target_ctrl.Visible = enabled
        target_ctrl.Enabled = enableEdit

        Exit Sub

ERROR_HANDLER:
        MsgBox("ERROR:UpdateInPriority input index=" & idx.ToString & ", priority=" & m_SetData.Pagings.Item(idx).ToString)
    End Sub

    ''' <summary>
    ''' Fills the priority list: module type 2 gets only "1" to "3", and every other type also gets
    ''' the none entry as a fourth item.
    ''' </summary>
    Private Sub SetInPriorityComboBox(ByVal idx As Integer, ByRef cmb As ComboBox)
        If (idx < 0 Or idx > 7) Then
            Exit Sub
        End If

        Dim i As Integer
        With cmb
            .BeginUpdate()
            .Items.Clear()

            '----- add items
            Select Case m_SetData.InputSetModule(idx)
                Case 2
                    'FailSafe OFF(3:None)は選択不可とする
                    For i = 0 To 2
                        .Items.Add(m_InPriorityItems(i))
                    Next
                Case Else
                    '----- 3:Nonは２ch module でのみ1と等価
                    For i = 0 To 2
                        .Items.Add(m_InPriorityItems(i))
                    Next
                    .Items.Add(m_InPriorityItems(3))
            End Select

            .EndUpdate()
        End With

    End Sub

    ''' <summary>
    ''' Lists ducking levels from 0 dB down to -50 dB with off last, the reverse of the array order;
    ''' selections map back by text, not position.
    ''' </summary>
    Private Sub SetDuckingLevelComboBox(ByVal idx As Integer, ByRef cmb As ComboBox)
        If (idx < 0 Or idx > 7) Then
            Exit Sub
        End If

        Dim i As Integer
        With cmb
            .BeginUpdate()
            .Items.Clear()

            '----- add items
            For i = 6 To 0 Step -1
                .Items.Add(m_DuckingLevelItems(i))
            Next

            .EndUpdate()
        End With

    End Sub

    ''' <summary>
    ''' Refreshes one channel's ducking combo. A stereo-linked channel has its combo locked, and if
    ''' the selected lower-right control is this channel's ButtonPriority button, that button's
    ''' image is reset to the blue one.
    ''' </summary>
    Private Sub UpdateDuckingLevel(ByVal idx As Integer)
        If (idx < 0 Or idx > 7) Then
            Exit Sub
        End If

        On Error GoTo ERROR_HANDLER

        Dim target_cmb() As ComboBox = {ComboBoxDuckingLevel1, ComboBoxDuckingLevel2, ComboBoxDuckingLevel3, ComboBoxDuckingLevel4, ComboBoxDuckingLevel5, ComboBoxDuckingLevel6, ComboBoxDuckingLevel7, ComboBoxDuckingLevel8}

        Dim target_ctrl As ComboBox
        Dim enabled As Boolean = False
        Dim enableEdit As Boolean = True

        If m_SetData.EnabledInputCh(idx, True, False, True, True) Then
            target_ctrl = target_cmb(idx)
            Call SetDuckingLevelComboBox(idx, target_ctrl)
            target_ctrl.SelectedItem = m_DuckingLevelItems(m_SetData.Inputs.Item(idx).Ducker.Depth)
            enabled = True

            If m_SetData.Inputs.StereoLink(idx) Then
                enableEdit = False

                If Not m_SelRightLowWindowControl Is Nothing Then
                    ' Button names are 1-based, so idx 0 matches ButtonPriority1.
                    If m_SelRightLowWindowControl.Name.CompareTo("ButtonPriority" & (idx + 1).ToString) = 0 Then
                        m_SelRightLowWindowButtonBImg = My.Resources.Resources.BlueSButton

                    End If
                End If

            End If

        End If

        target_ctrl = target_cmb(idx)
        target_ctrl.Visible = enabled
        target_ctrl.Enabled = enableEdit

        Exit Sub

ERROR_HANDLER:
        MsgBox("ERROR:UpdateDuckingLevel input index=" & idx.ToString & ",ducker depth=" & m_SetData.Inputs.Item(idx).Ducker.Depth.ToString)
    End Sub

    ''' <summary>
    ''' Shows the VOX check box for an enabled channel and settles its state. The trigger is forced
    ''' off and locked for a linked odd index or a NONE priority. It is switched on automatically
    ''' when the priority differs from the recorded one, unless the record still holds 4.
    ''' </summary>
    Private Sub UpdateVoxOnOff(ByVal idx As Integer)
        If (idx < 0 Or idx > 7) Then
            Exit Sub
        End If

        On Error GoTo ERROR_HANDLER

        Dim target_ckb() As CheckBox = {CheckBoxVox1, CheckBoxVox2, CheckBoxVox3, CheckBoxVox4, CheckBoxVox5, CheckBoxVox6, CheckBoxVox7, CheckBoxVox8}

        Dim target_ctrl As CheckBox
        Dim visible As Boolean = False
        Dim enableEdit As Boolean = True

        If (m_SetData.EnabledInputCh(idx, True, False, False, False)) Then
            visible = True
            ' With stereo link set on an odd index, the trigger is held off and the box cannot be
            ' edited.
            If ((idx Mod 2) <> 0 And m_SetData.Inputs.StereoLink(idx) = True) Then
                m_SetData.Pagings.TriggerOnOff(idx) = False
                enableEdit = False
            ElseIf (m_SetData.Pagings.Item(idx) = enumPRIORITYPAGING.NONE) Then
                m_SetData.Pagings.TriggerOnOff(idx) = False
                enableEdit = False
            ElseIf (m_SetData.Pagings.Item(idx) <> m_PriorityNoEdit(idx)) Then
                ' Example: priority moves from NONE to "1", so the record holds NONE and the
                ' trigger turns on; the record then takes the current priority, so later refreshes
                ' leave the trigger alone even if the user clears it.
                If m_PriorityNoEdit(idx) = enumPRIORITYPAGING.NONE Or m_PriorityNoEdit(idx) <> 4 Then
                    '----- auto set
                    m_SetData.Pagings.TriggerOnOff(idx) = True
                    m_PriorityNoEdit(idx) = m_SetData.Pagings.Item(idx)
                End If
            End If
            ' The check box mirrors the data; setting Checked raises CheckedChanged, which finds
            ' no difference and returns.
            If m_SetData.Pagings.TriggerOnOff(idx) Then
                target_ckb(idx).Checked = True
            Else
                target_ckb(idx).Checked = False
            End If
        End If

        target_ctrl = target_ckb(idx)
        target_ctrl.Visible = visible
        target_ctrl.Enabled = enableEdit

        Exit Sub

ERROR_HANDLER:
        MsgBox("ERROR:UpdateVoxOnOff input index=" & idx.ToString & ", vox ono/ff=" & m_SetData.Pagings.TriggerOnOff(idx).ToString)
    End Sub

    ''' <summary>
    ''' Refreshes one threshold combo. It is shown for an enabled channel and is editable only when
    ''' it is not a linked odd index, its priority is not NONE and its trigger is on.
    ''' </summary>
    Private Sub UpdateVoxThreshold(ByVal idx As Integer)
        If (idx < 0 Or idx > 7) Then
            Exit Sub
        End If

        On Error GoTo ERROR_HANDLER

        Dim target_cmb() As ComboBox = {ComboBoxVoxThreshold1, ComboBoxVoxThreshold2, ComboBoxVoxThreshold3, ComboBoxVoxThreshold4, ComboBoxVoxThreshold5, ComboBoxVoxThreshold6, ComboBoxVoxThreshold7, ComboBoxVoxThreshold8}

        Dim target_ctrl As ComboBox
        Dim leftComboEnabled As Boolean = False
        Dim enabledEdit As Boolean = True

        If m_SetData.EnabledInputCh(idx, True, False, False, False) Then
            target_ctrl = target_cmb(idx)
            Call SetVoxThresholdComboBox(idx, target_ctrl)
            ' The stored threshold indexes m_VoxThreshold directly, and the combo lists that array
            ' in the same order.
            target_ctrl.SelectedItem = m_VoxThreshold(m_SetData.Pagings.TriggerThreshold(idx))
            leftComboEnabled = True

            If ((idx Mod 2) <> 0 And m_SetData.Inputs.StereoLink(idx) = True) Then
                enabledEdit = False
            ElseIf m_SetData.Pagings.Item(idx) = enumPRIORITYPAGING.NONE Then
                enabledEdit = False
            ElseIf m_SetData.Pagings.TriggerOnOff(idx) = False Then
                enabledEdit = False
            End If

        End If

        target_ctrl = target_cmb(idx)
        target_ctrl.Visible = leftComboEnabled
        target_ctrl.Enabled = enabledEdit

        Exit Sub

ERROR_HANDLER:
        MsgBox("ERROR:UpdateVoxThreshold input index=" & idx.ToString & ", vox threshold=" & m_SetData.Pagings.TriggerThreshold(idx).ToString)
    End Sub

    ''' <summary>
    ''' Refreshes one release combo with the shared release time; visibility and edit rules are the
    ''' same as in UpdateVoxThreshold.
    ''' </summary>
    Private Sub UpdateVoxReleaseTime(ByVal idx As Integer)
        If (idx < 0 Or idx > 7) Then
            Exit Sub
        End If

        On Error GoTo ERROR_HANDLER

        Dim target_cmb() As ComboBox = {ComboBoxReleaseTime1, ComboBoxReleaseTime2, ComboBoxReleaseTime3, ComboBoxReleaseTime4, ComboBoxReleaseTime5, ComboBoxReleaseTime6, ComboBoxReleaseTime7, ComboBoxReleaseTime8}

        Dim target_ctrl As ComboBox
        Dim leftComboEnabled As Boolean = False
        Dim leftComboEdit As Boolean = True

        If m_SetData.EnabledInputCh(idx, True, False, False, False) Then
            target_ctrl = target_cmb(idx)
            Call SetVoxReleaseTimeComboBox(idx, target_ctrl)
            target_ctrl.SelectedItem = m_ReleseTime(m_SetData.Inputs.VoxReleaseTime)
            leftComboEnabled = True

            If ((idx Mod 2) <> 0 And m_SetData.Inputs.StereoLink(idx) = True) Then
                leftComboEdit = False
            Else
                If m_SetData.Pagings.Item(idx) = enumPRIORITYPAGING.NONE Then
                    leftComboEdit = False
                End If

                If m_SetData.Pagings.TriggerOnOff(idx) = False Then
                    leftComboEdit = False
                End If

            End If

        End If
        target_ctrl = target_cmb(idx)
        target_ctrl.Visible = leftComboEnabled
        target_ctrl.Enabled = leftComboEdit

        Exit Sub

ERROR_HANDLER:
        MsgBox("ERROR:UpdateVoxReleaseTime input index=" & idx.ToString & ", vox release time=" & m_SetData.Inputs.VoxReleaseTime.ToString)
    End Sub

    ''' <summary>
    ''' Lists thresholds from -5 dB down to -40 dB in array order; idx is only range-checked.
    ''' </summary>
    Private Sub SetVoxThresholdComboBox(ByVal idx As Integer, ByRef cmb As ComboBox)

        If (idx < 0 Or idx > 7) Then
            Exit Sub
        End If

        With cmb
            .BeginUpdate()
            .Items.Clear()

            '----- add items
            .Items.AddRange(m_VoxThreshold)

            .EndUpdate()
        End With

    End Sub

    ''' <summary>
    ''' Lists release times from 8 seconds down to 1, the reverse of the array order.
    ''' </summary>
    Private Sub SetVoxReleaseTimeComboBox(ByVal idx As Integer, ByRef cmb As ComboBox)
        If (idx < 0 Or idx > 7) Then
            Exit Sub
        End If

        Dim i As Integer
        With cmb
            .BeginUpdate()
            .Items.Clear()

            '----- add items
            For i = 7 To 0 Step -1
                .Items.Add(m_ReleseTime(i))
            Next

            .EndUpdate()
        End With

    End Sub

    ''' <summary>
    ''' Marks channel chNo (1-based) as selected. Only when the selection actually changes does it
    ''' ask the fishbone control, looked up by name and 1, to highlight that channel's
    ''' ButtonPriority button.
    ''' </summary>
    Private Sub UpdateSelectCh(ByVal chNo As Integer)
        Dim target_btn() As Button

        Dim fishbone_ctrl As UserControlFishBoneMix = Nothing
        Dim ret As Boolean = False
        ret = ClassWindowManager.GetInstance.GetUserControl("UserControlFishBoneMix", 1, fishbone_ctrl)
        ' The button array is 0-based, so chNo 3 picks ButtonPriority3 at position 2.
        target_btn = New Button() {fishbone_ctrl.ButtonPriority1, fishbone_ctrl.ButtonPriority2, fishbone_ctrl.ButtonPriority3, fishbone_ctrl.ButtonPriority4, fishbone_ctrl.ButtonPriority5, fishbone_ctrl.ButtonPriority6, fishbone_ctrl.ButtonPriority7, fishbone_ctrl.ButtonPriority8}

        If (SelectChNo <> chNo) Then
            Dim maeSelectChNo As Integer = SelectChNo
            SelectChNo = chNo
            '----- update fishbone selected ch
            fishbone_ctrl.UpdateDispSelect(target_btn((chNo - 1)))

        End If
    End Sub

    '=============================================================
    '   currency Priority 取得
    '=============================================================
    Private Sub SetPriorityNoEdit()
        Dim i As Integer
        ' Copies every channel's current priority into the record; it runs at Load, so later
        ' changes are compared against the loaded data.
        For i = LBound(m_PriorityNoEdit) To UBound(m_PriorityNoEdit)
            m_PriorityNoEdit(i) = m_SetData.Pagings(i)
        Next
    End Sub

    '=======================================================================
    '   priorityが3:Nonの場合、Vol(Output),Gainを個別に^からONL設定可能と
    '   なるためクロスポイントトリムのボタンが押せる様になる
    'デフォルトOFFなので供給（IPLでは）する側もいってみればスイッチを切ることと同値
    'なのでGainエリアもONにしておかないとおかしな動きになる
    '=========================================================================
    Private Sub UpdateCrossPoint()
        Dim n As Integer
        Dim m As Integer
        Dim ret As Boolean

        Dim ctrl As Control = Nothing
        ret = False
        ' The cross-point control is looked up by name and 2, then cast for each call.
        ret = ClassWindowManager.GetInstance.GetUserControl("UserControlCrossPoint", 2, ctrl)

        ' Compares each enabled channel's priority with its record. Entering NONE turns the cross
        ' points on for m from 0 to 7 and records NONE, while leaving NONE switches their gain off
        ' and leaves the record unchanged.
        For n = LBound(m_PriorityNoEdit) To UBound(m_PriorityNoEdit)

            If m_SetData.EnabledInputCh(n, True, False, True, True) Then
                '--------------
                '   priority 3 にあがったらGainをON
                '--------------
                If m_SetData.Pagings.Item(n) = enumPRIORITYPAGING.NONE AndAlso m_PriorityNoEdit(n) <> enumPRIORITYPAGING.NONE Then
                    ' Example: channel 2 (n = 1) went from "1" to NONE, so the record holds 0 and
                    ' the current value is NONE; UpdateCrossPointOn runs for m = 0 to 7, and the
                    ' record becomes NONE.
                    For m = 0 To 7
                        CType(ctrl, UserControlCrossPoint).UpdateCrossPointOn(n, m)
                    Next
                    m_PriorityNoEdit(n) = enumPRIORITYPAGING.NONE
                ElseIf m_SetData.Pagings.Item(n) <> enumPRIORITYPAGING.NONE AndAlso m_PriorityNoEdit(n) = enumPRIORITYPAGING.NONE Then
                    For m = 0 To 7
                        CType(ctrl, UserControlCrossPoint).UpdateCrossPointGainOff(n, m)
                    Next
                End If

            End If

        Next

    End Sub


    '----- interface
    Public Sub UpdateDisplay()
        ' Public refresh entry point; it does nothing until m_SetData is set.
        If (m_SetData Is Nothing) Then
            Exit Sub
        End If

        Dim i As Integer
        Dim ret As Boolean
        Dim ctrl As Control = Nothing
        ret = False

        ' The order per channel matters: UpdateInPriority may rewrite the priority, UpdateVoxOnOff
        ' may change the trigger, and the threshold and release refreshes read both for their
        ' Enabled state.
        For i = 0 To 7
            Call UpdateInPriority(i)
            Call UpdateDuckingLevel(i)
            Call UpdateVoxOnOff(i)
            Call UpdateVoxThreshold(i)
            Call UpdateVoxReleaseTime(i)
        Next

        '=========================================================
        '   露出されているのに触って初めてInput#を変更する時
        '   変更したinputがOFFの時、InpuetControlを表示して選択させる
        '=========================================================
        If SelectChNo > 0 Then
            ' A selected channel that is still enabled is brought up in the gate panel through
            ' ModuleCommon.SelectCh.
            If m_SetData.EnabledInputCh(SelectChNo - 1, True, False, True, True) Then
                ModuleCommon.SelectCh("UserControlGate", "PanelGate", SelectChNo, True)
                '=========================================================
                '   変更したinputがOFFになった時
                '=========================================================
            Else
                ' A selected channel that is no longer enabled loses the selection (0), and the
                ' fishbone control drops its highlight if it was found.
                SelectChNo = 0
                Dim fishbone_ctrl As UserControlFishBoneMix = Nothing
                ret = ClassWindowManager.GetInstance.GetUserControl("UserControlFishBoneMix", 1, ctrl)
                fishbone_ctrl = CType(ctrl, UserControlFishBoneMix)

                '----- update fishbone selected ch
                If ret Then
                    fishbone_ctrl.UpdateDispNoSelect()
                End If

            End If
        End If

    End Sub

    '=============================================================
    '   Fre Get/ Set
    '=============================================================
    Public Property SelectChNo() As Integer
        Get
            ' UpdateSelectCh and UpdateDisplay read and write the selection through this property.
            Return m_SelectChNo
        End Get
        Set(ByVal Value As Integer)
            m_SelectChNo = Value
        End Set
    End Property

End Class
