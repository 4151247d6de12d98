''' <summary>
''' Edits the analog-input settings of one of eight inputs, chosen by Index, in the shared
''' m_SetData, and sends level-adjust commands to the device. Each UpdateX method refills a combo
''' from the matching item array and selects the text for the stored index. Each change handler maps
''' the chosen text back to an index, stores it, and then runs the exclusion rules so that no output
''' channel or monitor output clashes with another active input. ButtonAdjust and ButtonGetLevel
''' each send a one-record command batch through FormBase.Send. The reply comes back through
''' CommA9k_ControlGetEnd, which is registered in the constructor, and that reply updates
''' m_ReferenceLevel and the level label.
''' </summary>
Public Class UserControlAn

    'Index of Input
    Private m_Index As Integer
    ''' <summary>
    ''' Display texts for each combo, built once in InitFormControls. A stored setting is an index
    ''' into one of these arrays, not a position in the combo, because several combos show only some
    ''' items or show them in reverse order.
    ''' </summary>
    Private m_SensitivityItems As String()
    Private m_MaxmumItems As String()
    Private m_MinimumItems As String()
    Private m_SampleTimeItems As String()
    Private m_GainRatioItems As String()
    Private m_OutputChItems As String()
    Private m_MonitorOutItems As String()
    Private m_AncAdjustItems As String()

    'Adjust value of Anc
    Private m_AncAdjust(7) As Integer
    ''' <summary>
    ''' Reused command batch. It is cleared before every send, so each batch carries exactly one
    ''' command.
    ''' </summary>
    Private m_AdjustData As New ClassAdjustsData

    ''' <summary>
    ''' Last reference level read from the device for each input, kept in the range 0 to 92. A value
    ''' of -1 means no level has been read yet, and the label is then left blank.
    ''' </summary>
    Private m_ReferenceLevel(7) As Integer
    Private Const REFERENCE_LEVEL_INIT_VALUE As Integer = -1

    ''' <summary>
    ''' The handler registration must come after InitFormControls, so that the item arrays exist
    ''' before any reply can update the display.
    ''' </summary>
    Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        Call InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        Call InitFormControls()
        Call InitCommEvents()

    End Sub

    Private Sub UserControlAn_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' When no settings object is attached there is nothing to show, so the designer defaults
        ' stay in place.
        If m_SetData Is Nothing Then
            Exit Sub
        End If

        UpdateDisplay()
    End Sub

    ''' <summary>
    ''' When the input is switched on, this finds it a free output channel and clears any
    ''' conflicting monitor outputs. If no channel is free, the switch is undone.
    ''' </summary>
    Private Sub CheckBoxAnOn_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBoxAnOn.CheckedChanged
        If m_SetData Is Nothing Then
            Exit Sub
        End If

        Dim chk As CheckBox = DirectCast(sender, CheckBox)

        ' The guard also stops the handler from repeating its work when UpdateAnOn sets the same
        ' value back from code.
        If m_SetData.Inputs(m_Index).An001.OnOff <> chk.Checked Then
            m_SetData.Inputs(m_Index).An001.OnOff = chk.Checked

            If m_SetData.Inputs(m_Index).An001.OnOff = True Then
                Dim tmp_int As Integer
                Dim wkout As Integer

                wkout = m_SetData.Inputs(m_Index).An001.OutputCh
                ' Each pass first tries the input's current OutputCh and then channel tmp_int. The
                ' input therefore keeps its channel when that channel is enabled and no other
                ' active input uses it. Otherwise it takes the first such channel from 0 to 7.
                ' Example: if channel 2 is taken and channels 0 and 1 are disabled, the first free
                ' channel found is 3.
                For tmp_int = 0 To 7
                    Dim idx As Integer
                    If m_SetData.EnabledOutputCh(wkout, True) = True And _
                       Me.CheckUsedOutputOutputCh(m_Index, wkout) = False Then
                        m_SetData.Inputs(m_Index).An001.OutputCh = wkout
                        ' Any active input that monitors the newly claimed channel has its monitor
                        ' output turned off, so the channel is not used twice.
                        For idx = 0 To 7
                            If m_SetData.Inputs(idx).An001.MonitorOut = wkout And _
                               m_SetData.Inputs(idx).An001.OnOff = True Then
                                m_SetData.Inputs(idx).An001.MonitorOut = enumMONITOROUT.OFF
                            End If
                        Next
                        Exit For
                    End If
                    If m_SetData.EnabledOutputCh(tmp_int, True) = True And _
                       Me.CheckUsedOutputOutputCh(m_Index, tmp_int) = False Then
                        m_SetData.Inputs(m_Index).An001.OutputCh = tmp_int
                        For idx = 0 To 7
                            If m_SetData.Inputs(idx).An001.MonitorOut = tmp_int And _
                               m_SetData.Inputs(idx).An001.OnOff = True Then
                                m_SetData.Inputs(idx).An001.MonitorOut = enumMONITOROUT.OFF
                            End If
                        Next
                        Exit For
                    End If
                Next tmp_int
                ' The loop leaves tmp_int at 8 only when no Exit For ran, which means every
                ' channel was disabled or in use. The input is then switched back off and the
                ' monitor-output rules are skipped.
                If tmp_int > 7 Then
                    m_SetData.Inputs(m_Index).An001.OnOff = False
                    GoTo NOT_POSSIBLE
                End If

                '------------------------------------------------
                'monitorouputの排他処理
                '------------------------------------------------
                wkout = m_SetData.Inputs(m_Index).An001.MonitorOut
                ' When this input monitors a channel, every other active input that routes its
                ' output to that channel is switched off.
                If wkout <> enumMONITOROUT.OFF Then
                    For tmp_int = 0 To 7
                        If (Not tmp_int = m_Index) AndAlso m_SetData.Inputs(tmp_int).An001.OnOff = True AndAlso _
                           (m_SetData.EnabledOutputCh(tmp_int, True) = True And wkout = m_SetData.Inputs(tmp_int).An001.OutputCh) Then
                            m_SetData.Inputs(tmp_int).An001.OnOff = False
                        End If
                    Next tmp_int
                End If
            End If
NOT_POSSIBLE:

            ' Turning the input off also reaches this point. The refresh enables or disables the
            ' other controls to match OnOff.
            Me.UpdateDisplay()
            Me.ExclusiveControl()
        End If
    End Sub

    Private Sub CheckBoxPhantom_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBoxPhantom.CheckedChanged
        If m_SetData Is Nothing Then
            Exit Sub
        End If

        Dim chk As CheckBox = DirectCast(sender, CheckBox)

        If m_SetData.Inputs(m_Index).An001.PhantomPower <> chk.Checked Then
            m_SetData.Inputs(m_Index).An001.PhantomPower = chk.Checked
            Me.ExclusiveControl()
        End If
    End Sub

    Private Sub ComboBoxAncLevel_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxAncLevel.SelectedIndexChanged
        If m_SetData Is Nothing Then
            Exit Sub
        End If

        Dim cmb As ComboBox = DirectCast(sender, ComboBox)

        ' Refilling a combo clears its items, which raises this event with index -1. The guard
        ' skips that case, and the same guard appears in every combo handler.
        If cmb.SelectedIndex < 0 Then
            Exit Sub
        End If

        ' Looking up the text gives the index into the full array. Here the combo lists every item
        ' in array order, so the two indexes match.
        Dim sel As Integer = System.Array.IndexOf(m_SensitivityItems, cmb.SelectedItem)
        If m_SetData.Inputs(m_Index).An001.Sensitivity <> sel Then
            m_SetData.Inputs(m_Index).An001.Sensitivity = sel
            Me.ExclusiveControl()
        End If
    End Sub

    Private Sub ComboBoxRangeMax_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxRangeMax.SelectedIndexChanged
        If m_SetData Is Nothing Then
            Exit Sub
        End If

        Dim cmb As ComboBox = DirectCast(sender, ComboBox)

        If cmb.SelectedIndex < 0 Then
            Exit Sub
        End If

        ' The maximum list is filtered and shown in reverse order, so SelectedIndex differs from
        ' the stored index. Example: with Minimum 0, picking "-3" at position 1 gives array index
        ' 4.
        Dim sel As Integer = System.Array.IndexOf(m_MaxmumItems, cmb.SelectedItem)
        If m_SetData.Inputs(m_Index).An001.Maxmum <> sel Then
            m_SetData.Inputs(m_Index).An001.Maxmum = sel
            ' The allowed minimums depend on the new maximum, so the minimum list is rebuilt.
            Me.UpdateMinimum()
            Me.ExclusiveControl()
        End If
    End Sub

    Private Sub ComboBoxRangeMin_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxRangeMin.SelectedIndexChanged
        If m_SetData Is Nothing Then
            Exit Sub
        End If

        Dim cmb As ComboBox = DirectCast(sender, ComboBox)

        If cmb.SelectedIndex < 0 Then
            Exit Sub
        End If

        Dim sel As Integer = System.Array.IndexOf(m_MinimumItems, cmb.SelectedItem)
        If m_SetData.Inputs(m_Index).An001.Minimum <> sel Then
            m_SetData.Inputs(m_Index).An001.Minimum = sel
            ' The allowed maximums depend on the new minimum, so the maximum list is rebuilt.
            Me.UpdateMaximum()
            Me.ExclusiveControl()
        End If
    End Sub

    Private Sub ComboBoxSampleTime_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxSampleTime.SelectedIndexChanged
        If m_SetData Is Nothing Then
            Exit Sub
        End If

        Dim cmb As ComboBox = DirectCast(sender, ComboBox)

        If cmb.SelectedIndex < 0 Then
            Exit Sub
        End If

        ' The sample-time combo lists the items in reverse order. Looking up the text maps "300"
        ' back to index 7 even though it sits at position 0.
        Dim sel As Integer = System.Array.IndexOf(m_SampleTimeItems, cmb.SelectedItem)

        If m_SetData.Inputs(m_Index).An001.SampleTime <> sel Then
            m_SetData.Inputs(m_Index).An001.SampleTime = sel
            Me.ExclusiveControl()
        End If
    End Sub

    Private Sub ComboBoxRatio_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxRatio.SelectedIndexChanged
        If m_SetData Is Nothing Then
            Exit Sub
        End If

        Dim cmb As ComboBox = DirectCast(sender, ComboBox)

        If cmb.SelectedIndex < 0 Then
            Exit Sub
        End If

        Dim sel As Integer = System.Array.IndexOf(m_GainRatioItems, cmb.SelectedItem)
        If m_SetData.Inputs(m_Index).An001.GainRatio <> sel Then
            m_SetData.Inputs(m_Index).An001.GainRatio = sel
            Me.ExclusiveControl()
        End If
    End Sub

    Private Sub ComboBoxOutputCh_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxOutputCh.SelectedIndexChanged
        If m_SetData Is Nothing Then
            Exit Sub
        End If

        Dim cmb As ComboBox = DirectCast(sender, ComboBox)

        If cmb.SelectedIndex < 0 Then
            Exit Sub
        End If

        ' The combo lists only enabled channels. Looking up the text keeps the stored value equal
        ' to the channel number, even when disabled channels are left out of the list.
        Dim sel As Integer = System.Array.IndexOf(m_OutputChItems, cmb.SelectedItem)
        If m_SetData.Inputs(m_Index).An001.OutputCh <> sel Then
            m_SetData.Inputs(m_Index).An001.OutputCh = sel

            Dim outidx As Integer = m_SetData.Inputs(m_Index).An001.OutputCh

            'Excluve control
            m_SetData.ExclusiveControlOutInputOutputCh(m_Index, outidx)

            'Excluve control
            m_SetData.ExclusiveControlOutInputMonitorOut(outidx)

            UpdateDisplay()
            Me.ExclusiveControl()
        End If
    End Sub

    Private Sub ComboBoxMonitorOut_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxMonitorOut.SelectedIndexChanged
        If m_SetData Is Nothing Then
            Exit Sub
        End If

        Dim cmb As ComboBox = DirectCast(sender, ComboBox)

        If cmb.SelectedIndex < 0 Then
            Exit Sub
        End If

        Dim sel As Integer = System.Array.IndexOf(m_MonitorOutItems, cmb.SelectedItem)
        Dim i As Integer

        If m_SetData.Inputs(m_Index).An001.MonitorOut <> sel Then
            m_SetData.Inputs(m_Index).An001.MonitorOut = sel

            ' Every other input that already has a monitor output, meaning one that is not OFF, is
            ' moved to the same value. As a result, all inputs that monitor share one monitor
            ' output.
            For i = 0 To 7
                If (Not i = m_Index) And m_SetData.Inputs(i).An001.MonitorOut <> enumMONITOROUT.OFF Then
                    m_SetData.Inputs(i).An001.MonitorOut = m_SetData.Inputs(m_Index).An001.MonitorOut
                End If
            Next i

            'Excluve control
            Dim outidx1 As Integer
            Select Case m_SetData.Inputs(m_Index).An001.MonitorOut
                Case 0 To 7
                    outidx1 = m_SetData.Inputs(m_Index).An001.MonitorOut
                    ' When the monitor output is a real channel from 0 to 7, output conflicts on
                    ' that channel are passed to m_SetData, with -1 given in place of an input
                    ' index.
                    m_SetData.ExclusiveControlOutInputOutputCh(-1, outidx1)
                Case Else
            End Select

            UpdateDisplay()
            Me.ExclusiveControl()
        End If
    End Sub

    Private Sub ComboBoxAncAdjust_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxAncAdjust.SelectedIndexChanged
        If m_SetData Is Nothing Then
            Exit Sub
        End If

        Dim cmb As ComboBox = DirectCast(sender, ComboBox)

        If cmb.SelectedIndex < 0 Then
            Exit Sub
        End If

        Dim sel As Integer = System.Array.IndexOf(m_AncAdjustItems, cmb.SelectedItem)
        ' The adjust level is kept only in this control and is not written to m_SetData. It is
        ' used only when ButtonAdjust sends it.
        If m_AncAdjust(m_Index) <> sel Then
            m_AncAdjust(m_Index) = sel
        End If

    End Sub

    ''' <summary>
    ''' Sends the chosen adjust level for the current input. Byte1 carries the index into
    ''' m_AncAdjustItems, not the dB value: for example, "3dB" is sent as 13.
    ''' </summary>
    Private Sub ButtonAdjust_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAdjust.Click
        '調整データコマンドオブジェクトのインスタンスを生成
        Dim data As New ClassAdjustData
        ' Clearing the batch first makes sure that only this command is sent.
        m_AdjustData.Clear()

        '調整データの設定
        '***************************************************************
        ' CMD: 0xAE
        'DataLength: 0x02
        '    Byte0: CH
        '    Byte1: Level
        '***************************************************************
        data.Command = COMM_CMD_ANC_SETTING
        data.DataLength = 2
        data(0) = CByte(m_Index)
        data(1) = CByte(m_AncAdjust(m_Index))
        m_AdjustData.AddData(data)
        ' AdjustFormEnable restores the cursor and enabled state of m_AdjustForm when the reply
        ' arrives, so it must point at this control before sending.
        m_AdjustForm = Me
        '送信処理
        FormBase.Send(m_AdjustData, Me)

    End Sub

    ''' <summary>
    ''' Asks the device for the current input's reference level. The value comes back later through
    ''' CommA9k_ControlGetEnd rather than as a return value.
    ''' </summary>
    Private Sub ButtonGetLevel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonGetLevel.Click
        Dim data As New ClassAdjustData
        m_AdjustData.Clear()

        '調整データの取得
        '***************************************************************
        '' CMD: 0xF3
        ''DataLength: 0x01
        ''   Byte0: CH
        '***************************************************************
        data.Command = COMM_CMD_ANC_REQUEST
        data.DataLength = 1
        data(0) = CByte(m_Index)
        m_AdjustData.AddData(data)
        m_AdjustForm = Me
        '送信処理
        FormBase.Send(m_AdjustData, Me)
    End Sub

    Private Sub InitCommEvents()
        AddHandler CommA9k.ControlGetEnd, AddressOf CommA9k_ControlGetEnd
    End Sub

    Private Sub CommA9k_ControlGetEnd(ByVal sender As System.Object, _
                                      ByVal e As System.EventArgs, _
                                      ByVal status As Integer, _
                                      ByVal ReferenceLevel As Integer)

        ' On OK, only levels from 0 to 92 are stored, for the input selected at the time the reply
        ' arrives. Every result re-enables FormBase, and any result other than OK closes the comm
        ' port.
        Select Case status
            Case enumCOMMRESULT.OK
                If ReferenceLevel >= 0 AndAlso ReferenceLevel <= 92 Then
                    Me.m_ReferenceLevel(m_Index) = ReferenceLevel
                    Me.SetLabelLevel()
                End If
                ' This may run on the communication thread. AdjustFormEnable and SetLabelLevel
                ' therefore marshal their work to the UI thread through Invoke.
                Me.AdjustFormEnable()

            Case enumCOMMRESULT.NG
                Me.AdjustFormEnable()
                Dim msg As String = My.Resources.key_MessageAdjustError
                MessageBox.Show(msg, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            Case enumCOMMRESULT.NORES
                Me.AdjustFormEnable()
                Dim msg As String = My.Resources.key_MessageNoResponse
                MessageBox.Show(msg, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            ' These results show no message and still fall through to the re-enable and port-close
            ' steps below.
            Case enumCOMMRESULT.CANCEL
            Case enumCOMMRESULT.NG_MODE
            Case enumCOMMRESULT.NG_DATA
        End Select

        FormBase.Enabled = True

        If status <> enumCOMMRESULT.OK Then
            CloseCommPort()
        End If
    End Sub

    Private Sub InitFormControls()

        Me.Text = My.Resources.key_TitleAn

        Me.LabelAnOn.Text = My.Resources.key_AnOn
        Me.LabelPhantom.Text = My.Resources.key_Phantom

        Me.LabelAncLevel.Text = My.Resources.key_AncLevel
        Me.LabelRange.Text = My.Resources.key_Range
        Me.LabelRangeMax.Text = My.Resources.key_Max
        Me.LabelRangeMin.Text = My.Resources.key_Min
        Me.LabelSampleTime.Text = My.Resources.key_SampleTime
        Me.LabelRatio.Text = My.Resources.key_Ratio & ":" & vbCrLf & My.Resources.key_RatioDetail
        Me.LabelOutputCh.Text = My.Resources.key_OutputChannel
        Me.LabelMonitorOut.Text = My.Resources.key_MonitorOut

        Me.GroupBoxAnAdjust.Text = My.Resources.Key_AnAdjust
        Me.LabelReferenceLevel.Text = My.Resources.Key_AnReferenceLevel
        Me.ButtonGetLevel.Text = My.Resources.Key_ButtonGetLevel

        Me.LabelAncAdjust.Text = My.Resources.Key_AncAdjust
        Me.ButtonAdjust.Text = My.Resources.key_ButtonAdjust

        ' Sensitivity index 0 is -10 dB. Indexes 1 to 8 step down by 6 dB from -18, so index 2 is
        ' -24 and index 8 is -60.
        ReDim m_SensitivityItems(8)
        m_SensitivityItems(0) = "-10" & My.Resources.key_Db

        Dim ii As Integer

        For ii = 1 To 8
            m_SensitivityItems(ii) = ((ii - 1) * -6 - 18).ToString() & My.Resources.key_Db
        Next ii

        ' For index i, the maximum is 3i-15 and the minimum is 3i-18. At the same index, the
        ' minimum is 3 dB below the maximum. Example: index 2 gives a maximum of -9 and a minimum
        ' of -12.
        ReDim m_MaxmumItems(5) '-15 to 0
        For ii = 0 To 5
            m_MaxmumItems(ii) = (ii * 3 - 15).ToString() & My.Resources.key_Db
        Next ii

        ReDim m_MinimumItems(5) '-18 to -3
        For ii = 0 To 5
            m_MinimumItems(ii) = (ii * 3 - 18).ToString() & My.Resources.key_Db
        Next ii

        ReDim m_SampleTimeItems(7) '10 to 300
        m_SampleTimeItems(0) = "10" & My.Resources.key_Sec
        m_SampleTimeItems(1) = "15" & My.Resources.key_Sec
        m_SampleTimeItems(2) = "20" & My.Resources.key_Sec
        m_SampleTimeItems(3) = "30" & My.Resources.key_Sec
        m_SampleTimeItems(4) = "60" & My.Resources.key_Sec
        m_SampleTimeItems(5) = "120" & My.Resources.key_Sec
        m_SampleTimeItems(6) = "180" & My.Resources.key_Sec
        m_SampleTimeItems(7) = "300" & My.Resources.key_Sec

        ReDim m_GainRatioItems(13)
        m_GainRatioItems(0) = "3:-6"
        m_GainRatioItems(1) = "3:-5"
        m_GainRatioItems(2) = "3:-4"
        m_GainRatioItems(3) = "3:-3"
        m_GainRatioItems(4) = "4:-3"
        m_GainRatioItems(5) = "5:-3"
        m_GainRatioItems(6) = "6:-3"
        m_GainRatioItems(7) = "3:6"
        m_GainRatioItems(8) = "3:5"
        m_GainRatioItems(9) = "3:4"
        m_GainRatioItems(10) = "3:3"
        m_GainRatioItems(11) = "4:3"
        m_GainRatioItems(12) = "5:3"
        m_GainRatioItems(13) = "6:3"

        ' Channel index i is shown as Out i+1, so index 0 is Out1.
        ReDim m_OutputChItems(7)
        For ii = 0 To 7
            m_OutputChItems(ii) = My.Resources.Key_Out & (ii + 1).ToString
        Next ii

        ReDim m_MonitorOutItems(8)
        For ii = 0 To 7
            m_MonitorOutItems(ii) = My.Resources.Key_Out & (ii + 1).ToString
        Next ii
        ' The OFF text is stored at the index given by enumMONITOROUT.OFF, so a stored MonitorOut
        ' of OFF maps straight to that text.
        m_MonitorOutItems(enumMONITOROUT.OFF) = My.Resources.key_Off

        ' There are 21 adjust steps from -10 to +10 dB, at 1 dB each. Index 10 is 0 dB.
        ReDim m_AncAdjustItems(20)
        For ii = 0 To 20
            m_AncAdjustItems(ii) = (ii * 1 - 10).ToString() & My.Resources.key_Db
        Next ii

        ' 設定元をコピーする際に参照するため、無効な値に初期化する    
        For ii = LBound(m_ReferenceLevel) To UBound(m_ReferenceLevel)
            m_ReferenceLevel(ii) = REFERENCE_LEVEL_INIT_VALUE
        Next

        ' Each input's adjust level starts at enumANCADJUST.PM0.
        For ii = LBound(m_AncAdjust) To UBound(m_AncAdjust)
            m_AncAdjust(ii) = enumANCADJUST.PM0
        Next ii

    End Sub

    Private Sub UpdateAnOn()
        ' An out-of-range stored value makes the array lookup throw. On Error catches this and
        ' shows a message box instead of crashing. Every UpdateX method follows the same pattern.
        On Error GoTo ANON_ERROR

        Me.CheckBoxAnOn.Checked = m_SetData.Inputs(m_Index).An001.OnOff
        Exit Sub

ANON_ERROR:
        MsgBox("ERROR:UpdateAnOn input index=" & m_Index.ToString() & ", an on=" & m_SetData.Inputs(m_Index).An001.OnOff.ToString())

    End Sub

    Private Sub UpdatePhantomPower()
        On Error GoTo PHANTOM_ERROR

        Me.CheckBoxPhantom.Checked = m_SetData.Inputs(m_Index).An001.PhantomPower
        ' Every setting control other than the on/off box is enabled only while the input is on.
        Me.CheckBoxPhantom.Enabled = m_SetData.Inputs(m_Index).An001.OnOff
        Exit Sub
PHANTOM_ERROR:
        MsgBox("ERROR:UpdatePhantomPower input index=" & m_Index.ToString() & ", phantom power=" & m_SetData.Inputs(m_Index).An001.PhantomPower.ToString())

    End Sub

    Private Sub UpdateSensitivity()
        On Error GoTo SENSITIVITY_ERROR

        SetSensitivityComboBox(Me.ComboBoxAncLevel)
        ' Setting SelectedItem raises the change handler. The handler sees that the value equals
        ' the stored one and does nothing.
        Me.ComboBoxAncLevel.SelectedItem = m_SensitivityItems(m_SetData.Inputs(m_Index).An001.Sensitivity)
        Me.ComboBoxAncLevel.Enabled = m_SetData.Inputs(m_Index).An001.OnOff
        Exit Sub

SENSITIVITY_ERROR:
        MsgBox("ERROR:UpdateSensitivity input index=" & m_Index.ToString() & ", anc level=" & m_SetData.Inputs(m_Index).An001.Sensitivity.ToString())

    End Sub

    Private Sub UpdateMaximum()
        On Error GoTo MAXIMUM_ERROR
        'Set max data by m_SetData.Inputs(m_Index).An001.Minimum
        SetMaxmumComboBox(Me.ComboBoxRangeMax)
        Me.ComboBoxRangeMax.SelectedItem = m_MaxmumItems(m_SetData.Inputs(m_Index).An001.Maxmum)
        Me.ComboBoxRangeMax.Enabled = m_SetData.Inputs(m_Index).An001.OnOff
        Exit Sub

MAXIMUM_ERROR:
        MsgBox("ERROR:UpdateMaximum input index=" & m_Index.ToString() & ", max=" & m_SetData.Inputs(m_Index).An001.Maxmum.ToString())
    End Sub

    Private Sub UpdateMinimum()
        On Error GoTo MINIMUM_ERROR

        'Set min data by m_SetData.Inputs(m_Index).An001.Maximum
        SetMinimumComboBox(Me.ComboBoxRangeMin)
        Me.ComboBoxRangeMin.SelectedItem = m_MinimumItems(m_SetData.Inputs(m_Index).An001.Minimum)
        Me.ComboBoxRangeMin.Enabled = m_SetData.Inputs(m_Index).An001.OnOff
        Exit Sub

MINIMUM_ERROR:
        MsgBox("ERROR:UpdateMinimum input index=" & m_Index.ToString() & ", min=" & m_SetData.Inputs(m_Index).An001.Minimum.ToString())
    End Sub

    Private Sub UpdateSampleTime()
        On Error GoTo SAMPLE_TIME_ERROR
        SetSampleTimeComboBox(Me.ComboBoxSampleTime)
        Me.ComboBoxSampleTime.SelectedItem = m_SampleTimeItems(m_SetData.Inputs(m_Index).An001.SampleTime)
        Me.ComboBoxSampleTime.Enabled = m_SetData.Inputs(m_Index).An001.OnOff
        Exit Sub

SAMPLE_TIME_ERROR:
        MsgBox("ERROR:UpdateSampleTime input index=" & m_Index.ToString() & ", sample time=" & m_SetData.Inputs(m_Index).An001.SampleTime.ToString())

    End Sub

    Private Sub UpdateGainRatio()
        On Error GoTo GAIN_RATIO_ERROR
        SetGainRatioComboBox(Me.ComboBoxRatio)
        Me.ComboBoxRatio.SelectedItem = m_GainRatioItems(m_SetData.Inputs(m_Index).An001.GainRatio)
        Me.ComboBoxRatio.Enabled = m_SetData.Inputs(m_Index).An001.OnOff
        Exit Sub

GAIN_RATIO_ERROR:
        MsgBox("ERROR:UpdateGainRatio input index=" & m_Index.ToString() & ", gain ratio=" & m_SetData.Inputs(m_Index).An001.GainRatio.ToString())
    End Sub

    Private Sub UpdateOutputCh()
        On Error GoTo OUTCOMING_ERROR

        SetOutputChComboBox(Me.ComboBoxOutputCh)
        Me.ComboBoxOutputCh.SelectedItem = m_OutputChItems(m_SetData.Inputs(m_Index).An001.OutputCh)
        Me.ComboBoxOutputCh.Enabled = m_SetData.Inputs(m_Index).An001.OnOff
        Exit Sub

OUTCOMING_ERROR:
        MsgBox("ERROR:UpdateOutputCh input index=" & m_Index.ToString() & ", output ch=" & m_SetData.Inputs(m_Index).An001.OutputCh.ToString())
    End Sub

    Private Sub UpdateMonitorOut()
        On Error GoTo MONITOR_OUT_ERROR

        SetMonitorOutComboBox(Me.ComboBoxMonitorOut)
        Me.ComboBoxMonitorOut.SelectedItem = m_MonitorOutItems(m_SetData.Inputs(m_Index).An001.MonitorOut)
        Me.ComboBoxMonitorOut.Enabled = m_SetData.Inputs(m_Index).An001.OnOff
        Exit Sub

MONITOR_OUT_ERROR:
        MsgBox("ERROR:UpdateMonitorOut input index=" & m_Index.ToString() & ", monitor out=" & m_SetData.Inputs(m_Index).An001.MonitorOut.ToString())
    End Sub

    Private Sub SetSensitivityComboBox(ByRef cmb As ComboBox)
        With cmb
            .BeginUpdate()

            .Items.Clear()
            .Items.AddRange(m_SensitivityItems)

            .EndUpdate()
        End With
    End Sub

    ''' <summary>
    ''' Lists maximums from 0 dB downward, keeping only indexes at or above the stored Minimum.
    ''' Example: with Minimum 2, the list is 0, -3, -6, -9, -12.
    ''' </summary>
    Private Sub SetMaxmumComboBox(ByRef cmb As ComboBox)
        With cmb
            .BeginUpdate()

            .Items.Clear()
            For ii As Integer = 5 To 0 Step -1
                If ii >= m_SetData.Inputs(m_Index).An001.Minimum Then
                    .Items.Add(Me.m_MaxmumItems(ii))
                End If
            Next ii

            .EndUpdate()
        End With
    End Sub

    ''' <summary>
    ''' Lists minimums from the highest downward, keeping only indexes at or below the stored
    ''' Maxmum. Example: with Maxmum 2 (-9 dB), the list is -12, -15, -18.
    ''' </summary>
    Private Sub SetMinimumComboBox(ByRef cmb As ComboBox)
        Dim ii As Integer
        With cmb
            .BeginUpdate()

            .Items.Clear()
            For ii = 5 To 0 Step -1
                If ii <= m_SetData.Inputs(m_Index).An001.Maxmum Then
                    .Items.Add(Me.m_MinimumItems(ii))
                End If
            Next ii

            .EndUpdate()
        End With
    End Sub

    Private Sub SetSampleTimeComboBox(ByRef cmb As ComboBox)
        Dim ii As Integer
        With cmb
            .BeginUpdate()

            .Items.Clear()
            ' Filled from 300 seconds down to 10 seconds.
            For ii = 7 To 0 Step -1
                .Items.Add(Me.m_SampleTimeItems(ii))
            Next ii

            .EndUpdate()
        End With
    End Sub

    Private Sub SetGainRatioComboBox(ByRef cmb As ComboBox)
        With cmb
            .BeginUpdate()

            .Items.Clear()
            .Items.AddRange(m_GainRatioItems)

            .EndUpdate()
        End With
    End Sub

    Private Sub SetOutputChComboBox(ByRef cmb As ComboBox)
        Dim ii As Integer
        With cmb
            .BeginUpdate()

            .Items.Clear()

            For ii = 0 To 7
                ' Only channels that m_SetData reports as enabled are offered.
                If m_SetData.EnabledOutputCh(ii, True) = True Then
                    .Items.Add(Me.m_OutputChItems(ii))
                End If
            Next ii

            .EndUpdate()
        End With
    End Sub

    Private Sub SetMonitorOutComboBox(ByRef cmb As ComboBox)
        Dim ii As Integer
        With cmb
            .BeginUpdate()

            .Items.Clear()
            ' OFF always comes first, followed by the enabled channels in ascending order.
            .Items.Add(Me.m_MonitorOutItems(enumMONITOROUT.OFF))

            For ii = 0 To 7
                If m_SetData.EnabledOutputCh(ii, True) = True Then
                    .Items.Add(Me.m_MonitorOutItems(ii))
                End If
            Next ii
            .EndUpdate()
        End With
    End Sub

    ''' <summary>
    ''' Applies the monitor-output rule only when the current input is on and its monitor output is
    ''' a channel from 0 to 7. The exclusion work itself is done by
    ''' m_SetData.ExclusiveControlOutput.
    ''' </summary>
    Private Sub ExclusiveControl()

        With m_SetData.Inputs(m_Index).An001
            If .OnOff <> True Then
                Exit Sub
            End If

            'Set monitor out NO.1 to 8 exclusive control
            Select Case .MonitorOut
                Case 0 To 7
                    m_SetData.ExclusiveControlOutput(.MonitorOut)
            End Select

        End With

    End Sub

    ''' <summary>
    ''' Returns True when any input other than inidx is on and routes its output to outidx. Inputs
    ''' that are off never count as users.
    ''' </summary>
    Private Function CheckUsedOutputOutputCh(ByVal inidx As Integer, ByVal outidx As Integer) As Boolean

        Dim idx As Integer

        With m_SetData.Inputs
            For idx = 0 To 7
                If (Not idx = inidx) AndAlso _
                    (.Item(idx).An001.OnOff = True) AndAlso _
                    .Item(idx).An001.OutputCh = outidx Then
                    Return True
                End If
            Next idx
        End With
        Return False
    End Function

    Private Sub SetAncAdjustComboBox(ByRef cmb As ComboBox)
        Dim ii As Integer
        With cmb
            .BeginUpdate()

            .Items.Clear()
            For ii = 0 To 20
                .Items.Add(Me.m_AncAdjustItems(ii))
            Next ii

            .EndUpdate()
        End With
    End Sub

    Private Sub UpdateAncAdjust()
        On Error GoTo ANCADJUST_ERROR

        Me.SetAncAdjustComboBox(Me.ComboBoxAncAdjust)
        ' The stored level is an index into the 21 adjust texts, so 10 selects "0" dB.
        Me.ComboBoxAncAdjust.SelectedItem = m_AncAdjustItems(m_AncAdjust(m_Index))
        Exit Sub

ANCADJUST_ERROR:
        MsgBox("ERROR:UpdateAncAdjust anc adjust=" & m_AncAdjust(m_Index).ToString())
    End Sub

    Public Sub UpdateReferenceLevel()

        ' Levels from 0 to 92 are shown shifted down by 50, so 60 appears as 10 and 0 appears as
        ' -50. The initial -1 leaves the label blank.
        If m_ReferenceLevel(m_Index) >= 0 AndAlso _
           m_ReferenceLevel(m_Index) <= 92 Then
            '+ジャンパー調整量+周波数特性
            'REF_LEVEL_LOW〜REF_LEVEL_MIDDLEの中間の値で表示するためのオフセット値
            Me.LabelLevel.Text = CStr(Me.m_ReferenceLevel(m_Index) - 50)
        Else
            Me.LabelLevel.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Refreshes every control from m_SetData for the current Index. Each list is filtered by the
    ''' stored values rather than by the other combos, so the call order does not change what is
    ''' shown.
    ''' </summary>
    Public Sub UpdateDisplay()

        Dim uc_volin As UserControlVolIn = Nothing
        Dim uc_fishbonemix As UserControlFishBoneMix = Nothing
        Dim existed As Boolean = False

        ' With no AN001 module fitted this panel is not shown. The VolIn window is shown
        ' instead, and Index is reset to 0.
        If m_SetData.SlotSetModuleCount(enumMODULE.AN001) <= 0 Then
            existed = ClassWindowManager.GetInstance.GetUserControl("UserControlVolIn", 2, uc_volin)
            If existed Then
                uc_volin.UpdateDisplay()
            End If
            ClassWindowManager.GetInstance.ShowWindow("UserControlVolIn", 2)

            existed = ClassWindowManager.GetInstance.GetUserControl("UserControlFishBoneMix", 1, uc_fishbonemix)
            If existed Then
                uc_fishbonemix.UpdateDispNoSelect()
            End If
            ' The index is reset so that a later display starts from the first input.
            Me.Index = 0
            Exit Sub
        End If

        UpdateAnOn()
        UpdatePhantomPower()
        UpdateSensitivity()
        UpdateMaximum()
        UpdateMinimum()
        UpdateSampleTime()
        UpdateGainRatio()
        UpdateOutputCh()
        UpdateMonitorOut()
        UpdateAncAdjust()
        UpdateReferenceLevel()

    End Sub


    Delegate Sub SetLabelLevelDelegate()
    ''' <summary>
    ''' Runs on the UI thread, calling itself through Invoke when needed. It does not check the
    ''' range, so it relies on CommA9k_ControlGetEnd having accepted only levels from 0 to 92.
    ''' </summary>
    Public Sub SetLabelLevel()
        If Me.InvokeRequired Then
            Me.Invoke(New SetLabelLevelDelegate(AddressOf SetLabelLevel))
        Else
            Me.Enabled = True
            Me.LabelLevel.Text = CStr(Me.m_ReferenceLevel(m_Index) - 50)
        End If
    End Sub

    Delegate Sub AdjustFormEnableDelegate()
    ''' <summary>
    ''' Undoes the busy state on m_AdjustForm, switching back to the UI thread first when the call
    ''' comes from elsewhere.
    ''' </summary>
    Public Sub AdjustFormEnable()
        If Me.InvokeRequired Then
            Me.Invoke(New AdjustFormEnableDelegate(AddressOf AdjustFormEnable))
        Else
            m_AdjustForm.Cursor = Cursors.Default
            m_AdjustForm.Enabled = True
        End If
    End Sub


    'プロパティ
    Public Property Index() As Integer
        Get  '取得
            ' Selects which entry of m_SetData.Inputs and of the per-input arrays every method
            ' reads and writes. The setter does not refresh the display, so callers must call
            ' UpdateDisplay afterwards.
            Return m_Index
        End Get
        Set(ByVal value As Integer)   '設定
            m_Index = value
        End Set
    End Property
End Class
