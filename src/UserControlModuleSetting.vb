''' <summary>
''' Lets the user assign a module type to each of eight expansion slots, name and stereo-link the
''' input and output channels those slots provide, and keeps the shared settings in m_SetData
''' consistent after each change. A module combo-box change writes the new module number into
''' m_SetData.Modules and rechecks that slot and the ones after it. It then clears the channel
''' settings the new module owns and drops remote-control, volume and event references to channels
''' that are no longer enabled, and only after that refreshes the slot captions, combo boxes, name
''' boxes and link check boxes. Each combo-box refresh first copies m_SetData into m_WrkSetData,
''' where CheckSlotModuleList tests candidate modules without touching the real settings.
''' Programmatic updates of combo boxes, text boxes and check boxes re-enter the event handlers,
''' which write back only when the control's value differs from the stored one.
''' </summary>
Public Class UserControlModuleSetting

    '-----------------------------------------------------------------------------
    ' 変数
    '-----------------------------------------------------------------------------
    Private m_SetFileName As String                     ' 設定ファイル

    ''' <summary>
    ''' UpdatePanelSlot uses this value to give the previously selected panel the unselected image,
    ''' so it must always be a valid slot index from 0 to 7; the Load handler sets it to 0.
    ''' </summary>
    Private m_SelSlotIndex As Integer                   ' 選択中のスロット
    ''' <summary>
    ''' The position of each string is the module number stored in m_SetData.Modules. Combo-box
    ''' selections are mapped back with Array.IndexOf, which returns the first match, so the strings
    ''' must be distinct.
    ''' </summary>
    Private m_ModuleItems() As String                   ' モジュール一覧
    ''' <summary>
    ''' Scratch copy of the settings that UpdateSlotModule() refreshes from m_SetData.
    ''' CheckSlotModuleList temporarily puts a candidate module into one of its slots to see whether
    ''' that slot would accept it.
    ''' </summary>
    Private m_WrkSetData As New ClassSetData            ' 作業用設定
    ' Last slot index (slots 0 to 7; input and output channels run 0 to 7 as well).
    Private Const module_max_numb As Integer = SLOT_IDX_MAX

#Region "ユーザーコントロールメソッド"
    '-----------------------------------------------------------------------------
    ' ユーザーコントロールメソッド
    '-----------------------------------------------------------------------------

    ' コンストラクタ
    Public Sub New()

        ' この呼び出しはデザイナーで必要です。
        InitializeComponent()

        ' フォーム項目の設定
        InitFormControls()

    End Sub

    ' ロード処理
    Private Sub UserControlModuleSetting_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        ' Without settings nothing is shown; a later UpdateDisplayDirect call, made once m_SetData
        ' is set, fills the display.
        If (m_SetData Is Nothing) Then Exit Sub

        ' スロットの初期化
        m_SelSlotIndex = 0

        ' 表示更新
        UpdateDisplay()
        UpdateDisplayEnabled()

    End Sub
#End Region

#Region "コントロールイベント処理"

    '-----------------------------------------------------------------------------
    ' ComboBoxModule_SelectedIndexChanged
    ' 【機能】モジュール設定が変更された処理
    ' 【備考】
    '-----------------------------------------------------------------------------
    Private Sub ComboBoxModule_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                 Handles ComboBoxModule1.SelectedIndexChanged, ComboBoxModule2.SelectedIndexChanged, ComboBoxModule3.SelectedIndexChanged, ComboBoxModule4.SelectedIndexChanged, _
                         ComboBoxModule5.SelectedIndexChanged, ComboBoxModule6.SelectedIndexChanged, ComboBoxModule7.SelectedIndexChanged, ComboBoxModule8.SelectedIndexChanged
        ' One handler serves all eight module combo boxes; the sender's name supplies the slot
        ' number.
        Dim curr_cmb As ComboBox = CType(sender, ComboBox)

        Dim idx As Integer
        Dim oidx As Integer
        Dim stChNum As Integer
        Dim address As Integer
        Dim i As Integer
        Dim wk_sel As Integer

        ' idx is the one-based slot number that GetStringNumber derives from the control name;
        ' oidx is the zero-based index into Modules and the slot tables.
        idx = GetStringNumber(curr_cmb.Name)
        oidx = idx - 1

        stChNum = 0
        address = 0

        ' An empty selection, such as while the item list is being rebuilt, is ignored before
        ' anything is written.
        If (m_SetData Is Nothing) Then Exit Sub
        If (curr_cmb.SelectedIndex < 0) Then Exit Sub

        ' The list offered differs per slot and is not in module-number order (T001 follows RC001
        ' for slots 4 to 6). The selected string is therefore looked up in m_ModuleItems to get
        ' the module number, instead of using SelectedIndex.
        wk_sel = Array.IndexOf(m_ModuleItems, curr_cmb.SelectedItem)

        ' Setting SelectedItem during UpdateSlotModule re-enters this handler. Because the stored
        ' module already equals the selection, nothing below runs again, which keeps the refresh
        ' from recursing.
        If (m_SetData.Modules(oidx) <> wk_sel) Then

            Dim old_module As Integer

            ' 前処理
            stChNum = GetInputChCount(m_SetData.Modules(oidx))
            ' The old module's input count, first input channel and module number are captured
            ' before the conversion, because Modules changes and the slot layout is rebuilt below.
            ' The None branch needs these old values to reset the channels the slot used to
            ' supply.
            address = m_SetData.SlotSetInputChIndex(oidx)
            old_module = m_SetData.Modules(oidx)

            ' 変換処理
            m_SetData.Modules(oidx) = wk_sel

            ' 整合性チェック
            For i = oidx To module_max_numb
                ' Changing one slot can invalidate the slots after it, so CheckSlotSetModule runs
                ' on this slot and on every later one up to 7; earlier slots are not rechecked.
                m_SetData.CheckSlotSetModule(i)
            Next
            ' Runs once, after all the checks, so that the channel layout read below through
            ' SlotSetInputChIndex and the related index functions comes from the corrected module
            ' list.
            m_SetData.DevelopSlotSetModule()

            ' 後処理
            Select Case (m_SetData.Modules(oidx))
                ' Module numbers follow m_ModuleItems. Modules 0 to 3 are input modules, whose
                ' channels get a paging value and cleared input settings. Module 5 clears output
                ' channels, 4 clears control inputs and outputs, 6 changes no channel data, and 7
                ' (None) resets what the old module left behind.
                Case 0, 1, 2, 3
                    ' The loop count is the new module's input count, read after the layout was
                    ' rebuilt; a count of zero runs no iterations.
                    For i = 0 To GetInputChCount(m_SetData.Modules(oidx)) - 1
                        ' Example: if the new module is 2 and GetInputChCount returns 2 for a slot
                        ' whose first input channel is 4, Pagings(4) and Pagings(5) become 1. Any
                        ' other input module sets them to 3 instead, and UpdateInputStereoLink
                        ' offers a link box only for pairs with paging 3.
                        If (m_SetData.Modules(oidx) = 2) Then
                            ' パイロットランプモード
                            m_SetData.Pagings(m_SetData.SlotSetInputChIndex(oidx) + i) = 1
                        Else
                            ' トークバックモード
                            m_SetData.Pagings(m_SetData.SlotSetInputChIndex(oidx) + i) = 3
                        End If
                        m_SetData.Inputs.Clear(m_SetData.SlotSetInputChIndex(oidx) + i, m_SetData.Modules(oidx))
                    Next
                Case 5
                    ' The output count is requested with the current Mode and SubMode as
                    ' arguments, so the number of outputs cleared for the same module can differ
                    ' between modes.
                    For i = 0 To GetOutputChCount(m_SetData.Modules(oidx), m_SetData.Mode, m_SetData.SubMode) - 1
                        m_SetData.Outputs.Clear(m_SetData.SlotSetOutputChIndex(oidx) + i)
                    Next
                Case 4
                    ' Control inputs and control outputs are cleared separately, each over its own
                    ' count and from its own first index for this slot.
                    For i = 0 To GetCinChCount(m_SetData.Modules(oidx)) - 1
                        m_SetData.Cins.Clear(m_SetData.SlotSetCinChIndex(oidx) + i)
                    Next
                    For i = 0 To GetCoutChCount(m_SetData.Modules(oidx)) - 1
                        m_SetData.Couts.Clear(m_SetData.SlotSetCoutChIndex(oidx) + i)
                    Next
                ' Module 6 clears no channel data here. Its presence still matters to
                ' ClearPaging's RC001 check and to the wizard notification below.
                Case 6
                ' For None, the stChNum channels starting at address, both taken from the old
                ' module, get paging 3. Example: an old module with two inputs starting at channel
                ' 2 leaves Pagings(2) and Pagings(3) at 3.
                Case 7
                    For i = 0 To stChNum - 1
                        m_SetData.Pagings(address + i) = 3
                    Next
                    ' ClearInputDucker
                    Select Case old_module
                        ' Ducker.Clear(7) is called only when the old module was 0, 2 or 3. It is
                        ' applied to every input from the old first channel through channel 7, not
                        ' only to the old module's own channels; old module 1 leaves the duckers
                        ' alone.
                        Case 0, 2, 3
                            For i = address To module_max_numb
                                m_SetData.Inputs.Item(i).Ducker.Clear(7)
                            Next
                    End Select
            End Select

            ' The clean-up runs after the module list has changed. ClearRmCout and
            ' CheckZM9012ZM9014 remove remote-control references to control outputs and volume
            ' channels that are now disabled.
            ClearRmCout()
            CheckZM9012ZM9014()

            ' ｲﾍﾞﾝﾄトリガー処理
            If (m_SetData.Modules(oidx) = 2) Then
                ' Applies only when a slot changes into module 2 from a different type. Each of
                ' the 32 events whose Input equals oidx*2+1 loses both its input and its trigger.
                ' Example: converting slot 3 (oidx 2) clears events with Input 5.
                If (old_module <> 2) Then
                    For i = 0 To 31
                        If (m_SetData.Events(i).Input = (oidx * 2) + 1) Then
                            m_SetData.Events(i).Input = 0
                            m_SetData.Events(i).Trigger = 0
                        End If
                    Next
                End If
            End If
            ' Runs after the trigger reset, so it validates what remains. It clears event inputs,
            ' triggers, sync outputs and busy inputs that point at channels the new layout no
            ' longer enables.
            ClearPaging()

            ' 表示の更新
            UpdateModuleSettingButton()
            ' The display refresh comes only after all data changes. UpdateSlotModule recopies
            ' m_SetData into m_WrkSetData, so the lists offered in every combo box reflect the new
            ' module.
            UpdateSlotModule()
            UpdateSlotName()
            UpdateStereoLink()

            ' ｲﾝﾌｫｰﾒｰｼｮﾝへの通知
            If (m_ModuleSetting = 0) Then
                ' The wizard display is refreshed only when m_ModuleSetting is 0 and module 6 is
                ' either added or removed.
                If (old_module = 6) Or (wk_sel = 6) Then
                    FormInitWizard.UpdataDisplay()
                End If
            End If

        End If

    End Sub

    '-----------------------------------------------------------------------------
    ' TextBoxInName_TextChanged
    ' 【機能】インプット名が変更された処理
    ' 【備考】
    '-----------------------------------------------------------------------------
    Private Sub TextBoxInName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                Handles TextBoxInName1.TextChanged, TextBoxInName2.TextChanged, TextBoxInName3.TextChanged, TextBoxInName4.TextChanged, _
                        TextBoxInName5.TextChanged, TextBoxInName6.TextChanged, TextBoxInName7.TextChanged, TextBoxInName8.TextChanged

        ' Serves all eight input-name boxes; the number in the box's name is the one-based input
        ' channel, not the slot.
        Dim curr_tb As TextBox = CType(sender, TextBox)

        Dim idx As Integer
        Dim oidx As Integer

        idx = GetStringNumber(curr_tb.Name)
        oidx = idx - 1

        If (m_SetData Is Nothing) Then Exit Sub
        ' UpdateSlotInputName assigns Text before it makes a box visible. The TextChanged raised
        ' then, and any raised by a hidden box, stops here instead of writing a name back.
        If curr_tb.Visible = False Then Exit Sub

        ' CheckName is applied to the text before it is stored, and the caret is then placed at
        ' the end of the text.
        CheckName(curr_tb.Text)
        curr_tb.SelectionStart = curr_tb.TextLength

        If (m_SetData.Inputs.Name(oidx).CompareTo(curr_tb.Text) <> 0) Then
            m_SetData.Inputs.Name(oidx) = curr_tb.Text
        End If

    End Sub

    '-----------------------------------------------------------------------------
    ' TextBoxOutName_TextChanged
    ' 【機能】出力名が変更された処理
    ' 【備考】
    '-----------------------------------------------------------------------------
    Private Sub TextBoxOutName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                Handles TextBoxOutName1.TextChanged, TextBoxOutName2.TextChanged, TextBoxOutName3.TextChanged, TextBoxOutName4.TextChanged, _
                        TextBoxOutName5.TextChanged, TextBoxOutName6.TextChanged, TextBoxOutName7.TextChanged, TextBoxOutName8.TextChanged

        ' Same flow as for input names, but writing to m_SetData.Outputs; the number in the box's
        ' name is the one-based output channel.
        Dim curr_tb As TextBox = CType(sender, TextBox)

        Dim idx As Integer
        Dim oidx As Integer

        idx = GetStringNumber(curr_tb.Name)
        oidx = idx - 1

        If (m_SetData Is Nothing) Then Exit Sub
        ' The same hidden-box guard applies, since UpdateSlotOutputName assigns Text before making
        ' a box visible.
        If curr_tb.Visible = False Then Exit Sub

        CheckName(curr_tb.Text)
        curr_tb.SelectionStart = curr_tb.TextLength

        If (m_SetData.Outputs.Name(oidx).CompareTo(curr_tb.Text) <> 0) Then
            m_SetData.Outputs.Name(oidx) = curr_tb.Text
        End If

    End Sub

    '-----------------------------------------------------------------------------
    ' CheckBoxLinkIn_CheckedChanged
    ' 【機能】インプットリンク設定が変更された処理
    ' 【備考】
    '-----------------------------------------------------------------------------
    Private Sub CheckBoxLinkIn_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                Handles CheckBoxInLink1.CheckedChanged, CheckBoxInLink2.CheckedChanged, CheckBoxInLink3.CheckedChanged, CheckBoxInLink4.CheckedChanged

        ' Handles the four input link boxes. Box n controls channels 2(n-1) and 2(n-1)+1; for
        ' example, CheckBoxInLink3 gives left_idx 4, so channels 4 and 5.
        Dim curr_cb As CheckBox = CType(sender, CheckBox)

        Dim idx As Integer
        Dim left_idx As Integer

        idx = GetStringNumber(curr_cb.Name)
        left_idx = (idx - 1) * 2

        If (m_SetData Is Nothing) Then Exit Sub

        If (m_SetData.Inputs.StereoLink(left_idx) <> curr_cb.Checked) Then
            ' Both channels of the pair always receive the same link flag.
            m_SetData.Inputs.StereoLink(left_idx) = curr_cb.Checked
            m_SetData.Inputs.StereoLink(left_idx + 1) = curr_cb.Checked

            ' SetInputStereoLink copies the left channel's settings onto the right channel only
            ' when linking; unlinking leaves both channels' settings as they are.
            SetInputStereoLink(left_idx)

            ' The two channels of a pair can sit in different slots, as the 900-module drawing
            ' shows, so the panels hosting both channels are repainted to add or remove the link
            ' line.
            UpdateStereoLinkPaint(m_SetData.Inputs.SlotNo(left_idx))
            UpdateStereoLinkPaint(m_SetData.Inputs.SlotNo(left_idx + 1))

            If (m_SetData.Inputs.StereoLink(left_idx) = True) Then
                m_SetData.Inputs.Item(left_idx + 1).Ducker.Depth = m_SetData.Inputs.Item(left_idx).Ducker.Depth
            End If
        End If

    End Sub

    '-----------------------------------------------------------------------------
    ' CheckBoxLinkOut_CheckedChanged
    ' 【機能】アウトプットリンク設定が変更された処理
    ' 【備考】
    '-----------------------------------------------------------------------------
    Private Sub CheckBoxLinkOut_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                Handles CheckBoxOutLink1.CheckedChanged, CheckBoxOutLink2.CheckedChanged, CheckBoxOutLink3.CheckedChanged, CheckBoxOutLink4.CheckedChanged

        Dim curr_cb As CheckBox = CType(sender, CheckBox)

        Dim idx As Integer
        Dim left_idx As Integer

        idx = GetStringNumber(curr_cb.Name)
        left_idx = (idx - 1) * 2

        If (m_SetData Is Nothing) Then Exit Sub

        If (m_SetData.Outputs.StereoLink(left_idx) <> curr_cb.Checked) Then
            m_SetData.Outputs.StereoLink(left_idx) = curr_cb.Checked
            m_SetData.Outputs.StereoLink(left_idx + 1) = curr_cb.Checked

            ' Output pairs follow the same numbering as inputs. When linking, SetOutputStereoLink
            ' copies the whole left output onto the right, and both hosting panels are repainted.
            SetOutputStereoLink(left_idx)

            UpdateStereoLinkPaint(m_SetData.Outputs.SlotNo(left_idx))
            UpdateStereoLinkPaint(m_SetData.Outputs.SlotNo(left_idx + 1))
        End If

    End Sub

    '-----------------------------------------------------------------------------
    ' PanelSlot_Paint
    ' 【機能】各パネルのペイント処理
    ' 【備考】
    '-----------------------------------------------------------------------------
    Private Sub PanelSlot_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) _
                Handles PanelSlot0.Paint, PanelSlot1.Paint, PanelSlot2.Paint, PanelSlot3.Paint, PanelSlot4.Paint, _
                        PanelSlot5.Paint, PanelSlot6.Paint, PanelSlot7.Paint, PanelSlot8.Paint

        ' Paints all nine panels. PanelSlot0 is the main body and maps to slot index 8, while
        ' PanelSlot1 to PanelSlot8 map to slots 0 to 7. A horizontal line at y 12 is drawn when a
        ' pair shown on the panel is linked.
        If (m_SetData Is Nothing) Then Exit Sub

        Dim left_idx As Integer
        Dim right_idx As Integer
        Dim g As Graphics

        Dim idx As Integer
        Dim curr_panel As Panel = CType(sender, Panel)
        idx = GetStringNumber(curr_panel.Name)

        g = e.Graphics
        ' The pen is created on every paint and disposed at the end of the handler.
        Dim p As Pen = New Pen(Color.FromArgb(183, 183, 71), 2)
        Dim iSubt As Integer

        If idx = 0 Then
            iSubt = 8
        Else
            iSubt = idx - 1
        End If

        ' Only D001, M900, T001 and INTERNAL panels draw a line; panels with other modules show
        ' only their background.
        Select Case m_SetData.SlotSetModule(iSubt)
            Case ModuleCommon.enumMODULE.D001
                left_idx = m_SetData.SlotSetInputChIndex(iSubt)
                right_idx = left_idx + 1
                If (m_SetData.Inputs.StereoLink(left_idx) = True) And (m_SetData.Inputs.StereoLink(right_idx) = True) Then
                    g.DrawLine(p, 355, 12, 600, 12)
                End If
            Case ModuleCommon.enumMODULE.M900
                left_idx = m_SetData.SlotSetInputChIndex(iSubt)
                ' A 900-module pair spans two adjacent slots. An even first channel pairs with the
                ' next slot's channel, and its vertical line runs down to the panel bottom. An odd
                ' one pairs with the previous slot's channel, and its line runs up from the top,
                ' so the two panels' lines meet. Example: slot 2 with channel 4 pairs with slot
                ' 3's channel and draws downward.
                If left_idx Mod 2 = 0 Then
                    right_idx = m_SetData.SlotSetInputChIndex(iSubt + 1)
                Else
                    right_idx = m_SetData.SlotSetInputChIndex(iSubt - 1)
                End If
                ' The line appears only when both channels are enabled and both link flags are
                ' set. The EnabledInputCh arguments are the same ones UpdateInputStereoLink uses
                ' to decide whether the link box is shown.
                If (m_SetData.EnabledInputCh(left_idx, True, False, False, True) And _
                    m_SetData.EnabledInputCh(right_idx, True, False, False, True)) Then
                    If (m_SetData.Inputs.StereoLink(left_idx) = True) And (m_SetData.Inputs.StereoLink(right_idx) = True) Then
                        g.DrawLine(p, 355, 12, 402, 12)
                        If left_idx Mod 2 = 0 Then
                            g.DrawLine(p, 356, 12, 356, curr_panel.Height)
                        Else
                            g.DrawLine(p, 356, 0, 356, 12)
                        End If
                    End If
                End If
            Case ModuleCommon.enumMODULE.T001
                left_idx = m_SetData.SlotSetOutputChIndex(iSubt)
                right_idx = left_idx + 1
                If (m_SetData.Outputs.StereoLink(left_idx) = True) And (m_SetData.Outputs.StereoLink(right_idx) = True) Then
                    g.DrawLine(p, 355, 12, 600, 12)
                End If
            ' Case INTERNAL is the main frame's entry, and the pair drawn for it is outputs 0 and 1.
            Case ModuleCommon.enumMODULE.INTERNAL
                left_idx = 0
                right_idx = 1
                If (m_SetData.EnabledOutputCh(left_idx, True) And m_SetData.EnabledOutputCh(right_idx, True)) Then
                    If (m_SetData.Outputs.StereoLink(left_idx) = True) And (m_SetData.Outputs.StereoLink(right_idx) = True) Then
                        g.DrawLine(p, 355, 12, 600, 12)
                    End If
                End If
        End Select
        p.Dispose()

    End Sub

    '-----------------------------------------------------------------------------
    ' PanelSlot_Click
    ' 【機能】各パネルのクリック処理
    ' 【備考】
    '-----------------------------------------------------------------------------
    Private Sub PanelSlot_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                Handles PanelSlot1.Click, PanelSlot2.Click, PanelSlot3.Click, PanelSlot4.Click, _
                        PanelSlot5.Click, PanelSlot6.Click, PanelSlot7.Click, PanelSlot8.Click

        ' Clicking a slot panel selects that slot. PanelSlot0 (the main body) is not among the
        ' handled panels, so the selected index stays within 0 to 7.
        Dim idx As Integer
        Dim oidx As Integer
        Dim curr_panel As Panel = CType(sender, Panel)

        idx = GetStringNumber(curr_panel.Name)

        oidx = idx - 1
        UpdatePanelSlot(oidx)

    End Sub

    '-----------------------------------------------------------------------------
    ' LabelSlot_Click
    ' 【機能】各ラベルのクリック処理
    ' 【備考】
    '-----------------------------------------------------------------------------
    Private Sub LabelSlot_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                Handles LabelSlot1.Click, LabelSlot2.Click, LabelSlot3.Click, LabelSlot4.Click, _
                        LabelSlot5.Click, LabelSlot6.Click, LabelSlot7.Click, LabelSlot8.Click

        ' A click on a slot label selects the slot in the same way as a click on its panel.
        Dim idx As Integer
        Dim oidx As Integer
        Dim curr_label As Label = CType(sender, Label)

        idx = GetStringNumber(curr_label.Name)

        oidx = idx - 1
        UpdatePanelSlot(oidx)

    End Sub

#End Region

#Region "ユーザーインタフェース関数"

    '-----------------------------------------------------------------------------
    ' InitFormControls
    ' 【機能】フォーム項目の設定
    ' 【備考】
    '-----------------------------------------------------------------------------
    Private Sub InitFormControls()

        ' Runs from the constructor, so the captions and m_ModuleItems exist before Load or any
        ' UpdateDisplay call indexes them.
        Dim i As Integer
        Dim ary_lblSlot() As Label
        Dim ary_lblName() As Label

        ' 表示モジュール名称ラベル
        ReDim ary_lblSlot(module_max_numb)
        ary_lblSlot(0) = LabelSlot1
        ary_lblSlot(1) = LabelSlot2
        ary_lblSlot(2) = LabelSlot3
        ary_lblSlot(3) = LabelSlot4
        ary_lblSlot(4) = LabelSlot5
        ary_lblSlot(5) = LabelSlot6
        ary_lblSlot(6) = LabelSlot7
        ary_lblSlot(7) = LabelSlot8

        ' 表示ネームラベル
        ReDim ary_lblName(1)
        ary_lblName(0) = LabelName1
        ary_lblName(1) = LabelName2

        ' フォーム
        Me.Text = My.Resources.Key_TitleModuleSetting

        ' ラベル
        LabelModuleSetting.Text = My.Resources.key_ModuleSetting
        LabelSlotSetting.Text = My.Resources.key_SlotSetting
        LabelModule.Text = My.Resources.key_Module
        LabelLink.Text = My.Resources.key_Link
        ' The two name labels get the Key_Name caption followed by 1 and 2. The slot labels get
        ' Key_SlotNo followed by 1 to 8, while LabelSlot0 shows the main-body caption.
        For i = LBound(ary_lblName) To UBound(ary_lblName)
            ary_lblName(i).Text = (My.Resources.Key_Name & (i + 1).ToString)
        Next
        LabelSlot0.Text = My.Resources.key_MainBody
        For i = LBound(ary_lblSlot) To UBound(ary_lblSlot)
            ary_lblSlot(i).Text = (My.Resources.Key_SlotNo & (i + 1).ToString)
        Next

        ' モジュールコンボボックス
        ReDim m_ModuleItems(module_max_numb)
        ' Module numbers by position: 0 D001, 1 AN001, 2 ZP001, 3 900 module, 4 C001, 5 T001, 6
        ' RC001, 7 None. The combo handler, ClearPaging and SetModuleComboBox all rely on this
        ' numbering.
        m_ModuleItems(0) = My.Resources.key_D001
        m_ModuleItems(1) = My.Resources.key_AN001
        m_ModuleItems(2) = My.Resources.key_ZP001
        m_ModuleItems(3) = My.Resources.key_900Module
        m_ModuleItems(4) = My.Resources.key_C001
        m_ModuleItems(5) = My.Resources.key_T001
        m_ModuleItems(6) = My.Resources.Key_RC001
        m_ModuleItems(7) = My.Resources.key_None
    End Sub

    '-----------------------------------------------------------------------------
    ' UpdateTitle
    ' 【機能】タイトル表示の更新
    ' 【備考】
    '-----------------------------------------------------------------------------
    Private Sub UpdateTitle()

        ' Sets the same title that InitFormControls assigns.
        Me.Text = (My.Resources.Key_TitleModuleSetting)

    End Sub

    '-----------------------------------------------------------------------------
    ' UpdateModuleSettingButton
    ' 【機能】表示設定ボタン表示の更新
    ' 【備考】
    '-----------------------------------------------------------------------------
    Private Sub UpdateModuleSettingButton()

        Dim i As Integer

        ' Refreshes the caption of every slot button, from slot 0 through slot 7.
        For i = 0 To module_max_numb
            UpdateModuleSettingButton(i)
        Next
    End Sub

    '-----------------------------------------------------------------------------
    ' UpdateModuleSettingButton
    ' 【機能】表示設定ボタン表示の更新
    ' 【備考】
    '-----------------------------------------------------------------------------
    Private Sub UpdateModuleSettingButton(ByVal idx As Integer)

        ' Out-of-range indices are ignored silently. Errors raised while building the caption, for
        ' example a module number outside m_ModuleItems, are shown in a message box instead of
        ' propagating.
        If (m_SetData Is Nothing) Then Exit Sub
        If (idx < 0 Or idx > module_max_numb) Then Exit Sub
        On Error GoTo err

        Dim ary_cmb() As ComboBox
        Dim ary_lbl() As Label
        Dim moduleName As String

        ReDim ary_cmb(module_max_numb)
        ary_cmb(0) = ComboBoxModule1
        ary_cmb(1) = ComboBoxModule2
        ary_cmb(2) = ComboBoxModule3
        ary_cmb(3) = ComboBoxModule4
        ary_cmb(4) = ComboBoxModule5
        ary_cmb(5) = ComboBoxModule6
        ary_cmb(6) = ComboBoxModule7
        ary_cmb(7) = ComboBoxModule8

        ReDim ary_lbl(module_max_numb)
        ary_lbl(0) = LabelModuleSlot1
        ary_lbl(1) = LabelModuleSlot2
        ary_lbl(2) = LabelModuleSlot3
        ary_lbl(3) = LabelModuleSlot4
        ary_lbl(4) = LabelModuleSlot5
        ary_lbl(5) = LabelModuleSlot6
        ary_lbl(6) = LabelModuleSlot7
        ary_lbl(7) = LabelModuleSlot8

        ' The caption is the button prefix plus the one-based slot number, a line break and the
        ' module name. Module 3 uses the shorter key_900Mod text instead of its combo-box string.
        moduleName = m_ModuleItems(m_SetData.Modules(idx))
        If (m_SetData.Modules(idx) = 3) Then
            moduleName = My.Resources.key_900Mod
        End If

        ary_lbl(idx).Text = (My.Resources.Key_ButtonNo & (idx + 1).ToString & ControlChars.NewLine & moduleName)
        ary_lbl(idx).TextAlign = System.Drawing.ContentAlignment.TopLeft

        Exit Sub

err:
        MsgBox("ERROR:UpdateModuleSettingButton slot index=" & idx.ToString)

    End Sub

    '-----------------------------------------------------------------------------
    ' UpdateSlotModule
    ' 【機能】スロットモジュール名の更新
    ' 【備考】
    '-----------------------------------------------------------------------------
    Private Sub UpdateSlotModule()

        Dim i As Integer
        If (m_SetData Is Nothing) Then Exit Sub
        ' The working copy must match m_SetData before the combo boxes are rebuilt, because
        ' CheckSlotModuleList tests candidates against m_WrkSetData.
        m_WrkSetData.Copy(m_SetData)

        For i = 0 To module_max_numb
            UpdateSlotModule(i)
        Next


    End Sub

    '-----------------------------------------------------------------------------
    ' UpdateSlotModule
    ' 【機能】スロットモジュール名の更新
    ' 【備考】
    '-----------------------------------------------------------------------------
    Private Sub UpdateSlotModule(ByVal idx As Integer)
        If (m_SetData Is Nothing) Then Exit Sub
        If (idx < 0 Or idx > module_max_numb) Then Exit Sub
        On Error GoTo err

        Dim ary_cmb() As ComboBox
        ReDim ary_cmb(module_max_numb)
        ary_cmb(0) = ComboBoxModule1
        ary_cmb(1) = ComboBoxModule2
        ary_cmb(2) = ComboBoxModule3
        ary_cmb(3) = ComboBoxModule4
        ary_cmb(4) = ComboBoxModule5
        ary_cmb(5) = ComboBoxModule6
        ary_cmb(6) = ComboBoxModule7
        ary_cmb(7) = ComboBoxModule8

        ' The list is rebuilt from the slot index and m_WrkSetData, and then the stored module's
        ' string is selected. That selection re-enters the combo handler, which finds nothing to
        ' change.
        SetModuleComboBox(idx, ary_cmb(idx))
        ary_cmb(idx).SelectedItem = (m_ModuleItems(m_SetData.Modules(idx)))

        Exit Sub

err:
        MsgBox("ERROR:UpdateSlotModule slot index=" & idx.ToString & ", module=" & m_SetData.Modules(idx).ToString)

    End Sub



    '-----------------------------------------------------------------------------
    ' UpdateSlotName
    ' 【機能】スロット名称の更新
    ' 【備考】
    '-----------------------------------------------------------------------------
    Private Sub UpdateSlotName()

        Dim i As Integer
        ' All input-name boxes are positioned first, then all output-name boxes.
        For i = 0 To module_max_numb
            UpdateSlotInputName(i)
        Next
        For i = 0 To module_max_numb
            UpdateSlotOutputName(i)
        Next

    End Sub

    '-----------------------------------------------------------------------------
    ' UpdateSlotInputName
    ' 【機能】スロット入力名の更新
    ' 【備考】
    '-----------------------------------------------------------------------------
    Private Sub UpdateSlotInputName(ByVal idx As Integer)

        If (m_SetData Is Nothing) Then Exit Sub

        If (idx < 0 Or idx > module_max_numb) Then Exit Sub
        On Error GoTo err

        Dim ary_txt() As TextBox
        Dim ary_pnl() As Panel

        ReDim ary_txt(module_max_numb)
        ary_txt(0) = TextBoxInName1
        ary_txt(1) = TextBoxInName2
        ary_txt(2) = TextBoxInName3
        ary_txt(3) = TextBoxInName4
        ary_txt(4) = TextBoxInName5
        ary_txt(5) = TextBoxInName6
        ary_txt(6) = TextBoxInName7
        ary_txt(7) = TextBoxInName8

        ReDim ary_pnl(module_max_numb)
        ary_pnl(0) = PanelSlot1
        ary_pnl(1) = PanelSlot2
        ary_pnl(2) = PanelSlot3
        ary_pnl(3) = PanelSlot4
        ary_pnl(4) = PanelSlot5
        ary_pnl(5) = PanelSlot6
        ary_pnl(6) = PanelSlot7
        ary_pnl(7) = PanelSlot8

        Dim panel_idx As Integer
        Dim address As Integer

        ' The channel's hosting slot and that slot's first channel decide where the box goes. It
        ' sits on that slot's panel at x+400 for the slot's first channel and at x+600 for any
        ' other channel. Example: with a slot whose first input is 4, channel 4 goes at +400 and
        ' channel 5 at +600.
        panel_idx = m_SetData.Inputs.SlotNo(idx)
        address = m_SetData.SlotSetInputChIndex(panel_idx)

        ' Boxes of disabled channels are hidden. EnabledInputCh is called here with all four flags
        ' True, while the stereo-link checks pass False for two of them.
        If (m_SetData.EnabledInputCh(idx, True, True, True, True) = True) Then
            ary_txt(idx).Text = m_SetData.Inputs.Name(idx)
            ary_txt(idx).Top = ary_pnl(panel_idx).Top + 2
            If (idx - address = 0) Then
                ary_txt(idx).Left = ary_pnl(panel_idx).Left + 400
            Else
                ary_txt(idx).Left = ary_pnl(panel_idx).Left + 600
            End If
            ary_txt(idx).Visible = True
        Else
            ary_txt(idx).Visible = False
        End If

        Exit Sub

err:
        MsgBox("ERROR:UpdateSlotInputName input index=" & idx.ToString & ", name=" & m_SetData.Inputs.Name(idx))

    End Sub

    '-----------------------------------------------------------------------------
    ' UpdateSlotOutputName
    ' 【機能】スロット出力名の更新
    ' 【備考】
    '-----------------------------------------------------------------------------
    Private Sub UpdateSlotOutputName(ByVal idx As Integer)

        If (m_SetData Is Nothing) Then Exit Sub

        If (idx < 0 Or idx > module_max_numb) Then Exit Sub
        On Error GoTo err

        Dim ary_txt() As TextBox
        Dim ary_pnl() As Panel

        ReDim ary_txt(module_max_numb)
        ary_txt(0) = TextBoxOutName1
        ary_txt(1) = TextBoxOutName2
        ary_txt(2) = TextBoxOutName3
        ary_txt(3) = TextBoxOutName4
        ary_txt(4) = TextBoxOutName5
        ary_txt(5) = TextBoxOutName6
        ary_txt(6) = TextBoxOutName7
        ary_txt(7) = TextBoxOutName8

        ' The output panel table has a ninth entry, PanelSlot0, because an output channel's slot
        ' number can be 8, the main body.
        ReDim ary_pnl(module_max_numb + 1)
        ary_pnl(0) = PanelSlot1
        ary_pnl(1) = PanelSlot2
        ary_pnl(2) = PanelSlot3
        ary_pnl(3) = PanelSlot4
        ary_pnl(4) = PanelSlot5
        ary_pnl(5) = PanelSlot6
        ary_pnl(6) = PanelSlot7
        ary_pnl(7) = PanelSlot8
        ary_pnl(8) = PanelSlot0

        Dim panel_idx As Integer
        Dim address As Integer

        panel_idx = m_SetData.Outputs.SlotNo(idx)
        address = m_SetData.SlotSetOutputChIndex(panel_idx)

        ' EnabledOutputCh decides visibility, and placement follows the same +400/+600 rule as for
        ' inputs.
        If (m_SetData.EnabledOutputCh(idx, True) = True) Then
            ary_txt(idx).Text = m_SetData.Outputs.Name(idx)
            ary_txt(idx).Top = ary_pnl(panel_idx).Top + 2
            If (idx - address = 0) Then
                ary_txt(idx).Left = ary_pnl(panel_idx).Left + 400
            Else
                ary_txt(idx).Left = ary_pnl(panel_idx).Left + 600
            End If
            ary_txt(idx).Visible = True
        Else
            ary_txt(idx).Visible = False
        End If

        Exit Sub

err:
        MsgBox("ERROR:UpdateSlotOutputName input index=" & idx.ToString & ", name=" & m_SetData.Outputs.Name(idx))
    End Sub

    '-----------------------------------------------------------------------------
    ' UpdateStereoLink
    ' 【機能】ステレオリンクの更新
    ' 【備考】
    '-----------------------------------------------------------------------------
    Private Sub UpdateStereoLink()

        If (m_SetData Is Nothing) Then Exit Sub

        Dim i As Integer
        ' The link caption and picture are always shown once settings exist; the individual link
        ' boxes are shown or hidden per pair below.
        PictureBoxLink.Visible = True
        LabelLink.Visible = True

        ' With integer division, module_max_numb \ 2 is 3, so four channel pairs (0-1, 2-3, 4-5,
        ' 6-7) are processed, one for each link check box.
        For i = 0 To module_max_numb \ 2
            UpdateInputStereoLink(i)
        Next

        For i = 0 To module_max_numb \ 2
            UpdateOutputStereoLink(i)
        Next

        ' All nine panels are then repainted so the link lines match the flags.
        UpdateStereoLinkPaint()

    End Sub

    '-----------------------------------------------------------------------------
    ' UpdateInputStereoLink
    ' 【機能】インプットステレオリンクの更新
    ' 【備考】
    '-----------------------------------------------------------------------------
    Private Sub UpdateInputStereoLink(ByVal idx As Integer)

        If (m_SetData Is Nothing) Then Exit Sub

        If (idx < 0 Or idx > module_max_numb) Then Exit Sub
        On Error GoTo err

        Dim ary_chk() As CheckBox
        Dim ary_pnl() As Panel
        Dim left_idx As Integer
        Dim right_idx As Integer
        Dim panel_idx As Integer

        ReDim ary_chk(module_max_numb \ 2)
        ary_chk(0) = CheckBoxInLink1
        ary_chk(1) = CheckBoxInLink2
        ary_chk(2) = CheckBoxInLink3
        ary_chk(3) = CheckBoxInLink4

        ReDim ary_pnl(module_max_numb)
        ary_pnl(0) = PanelSlot1
        ary_pnl(1) = PanelSlot2
        ary_pnl(2) = PanelSlot3
        ary_pnl(3) = PanelSlot4
        ary_pnl(4) = PanelSlot5
        ary_pnl(5) = PanelSlot6
        ary_pnl(6) = PanelSlot7
        ary_pnl(7) = PanelSlot8

        ' Pair idx covers channels 2*idx and 2*idx+1. The box is placed on the left channel's
        ' panel, 348 pixels in, even when the right channel is on another slot.
        left_idx = idx * 2
        right_idx = left_idx + 1
        panel_idx = m_SetData.Inputs.SlotNo(left_idx)
        ' The box is offered only when both channels are enabled and both have paging 3. Channels
        ' that were given paging 1 when their slot became module 2 therefore show no input link
        ' box.
        If (m_SetData.EnabledInputCh(left_idx, True, False, False, True) = True _
                AndAlso m_SetData.EnabledInputCh(right_idx, True, False, False, True) = True _
                AndAlso m_SetData.Pagings(left_idx) = 3 _
                AndAlso m_SetData.Pagings(right_idx) = 3) Then
            ' Assigning Checked raises CheckedChanged; the handler compares the box with the
            ' stored flag, so nothing is written when they already agree.
            ary_chk(idx).Checked = m_SetData.Inputs.StereoLink(left_idx)
            ary_chk(idx).Top = ary_pnl(panel_idx).Top + 4
            ary_chk(idx).Left = ary_pnl(panel_idx).Left + 348
            ary_chk(idx).Visible = True
        Else
            ary_chk(idx).Visible = False
        End If

        Exit Sub

err:
        MsgBox("ERROR:UpdateInputStereoLink input index=" & left_idx.ToString & ", stereo link=" & m_SetData.Inputs.StereoLink(left_idx).ToString)

    End Sub

    '-----------------------------------------------------------------------------
    ' UpdateOutputStereoLink
    ' 【機能】アウトプットステレオリンクの更新
    ' 【備考】
    '-----------------------------------------------------------------------------
    Private Sub UpdateOutputStereoLink(ByVal idx As Integer)

        If (m_SetData Is Nothing) Then Exit Sub

        On Error GoTo err

        Dim ary_chk() As CheckBox
        Dim ary_pnl() As Panel
        Dim left_idx As Integer
        Dim right_idx As Integer
        Dim panel_idx As Integer

        ReDim ary_chk(module_max_numb \ 2)
        ary_chk(0) = CheckBoxOutLink1
        ary_chk(1) = CheckBoxOutLink2
        ary_chk(2) = CheckBoxOutLink3
        ary_chk(3) = CheckBoxOutLink4

        ReDim ary_pnl(module_max_numb + 1)
        ary_pnl(0) = PanelSlot1
        ary_pnl(1) = PanelSlot2
        ary_pnl(2) = PanelSlot3
        ary_pnl(3) = PanelSlot4
        ary_pnl(4) = PanelSlot5
        ary_pnl(5) = PanelSlot6
        ary_pnl(6) = PanelSlot7
        ary_pnl(7) = PanelSlot8
        ary_pnl(8) = PanelSlot0

        left_idx = idx * 2
        right_idx = left_idx + 1
        ' Output pairs use the same layout but only require both channels to be enabled. The left
        ' channel's slot can be 8, the main body, which is why the panel table has nine entries.
        panel_idx = m_SetData.Outputs.SlotNo(left_idx)
        If (m_SetData.EnabledOutputCh(left_idx, True) = True And _
            m_SetData.EnabledOutputCh(right_idx, True) = True) Then
            ary_chk(idx).Checked = m_SetData.Outputs.StereoLink(left_idx)
            ary_chk(idx).Top = ary_pnl(panel_idx).Top + 4
            ary_chk(idx).Left = ary_pnl(panel_idx).Left + 348
            ary_chk(idx).Visible = True
        Else
            ary_chk(idx).Visible = False
        End If

        Exit Sub

err:
        MsgBox("ERROR:UpdateOutputStereoLink output index=" & left_idx.ToString & ", stereo link=" & m_SetData.Outputs.StereoLink(left_idx).ToString)

    End Sub

    '-----------------------------------------------------------------------------
    ' UpdateStereoLinkPaint
    ' 【機能】各パネルのペイント更新処理
    ' 【備考】
    '-----------------------------------------------------------------------------
    Private Sub UpdateStereoLinkPaint()

        Dim i As Integer
        ' Indices 0 to 8 cover the eight slot panels and the main-body panel.
        For i = 0 To module_max_numb + 1
            UpdateStereoLinkPaint(i)
        Next


    End Sub

    '-----------------------------------------------------------------------------
    ' UpdateStereoLinkPaint
    ' 【機能】各パネルのペイント更新処理
    ' 【備考】
    '-----------------------------------------------------------------------------
    Private Sub UpdateStereoLinkPaint(ByVal idx As Integer)

        Dim ary_pnl() As Panel

        ReDim ary_pnl(module_max_numb + 1)
        ary_pnl(0) = PanelSlot1
        ary_pnl(1) = PanelSlot2
        ary_pnl(2) = PanelSlot3
        ary_pnl(3) = PanelSlot4
        ary_pnl(4) = PanelSlot5
        ary_pnl(5) = PanelSlot6
        ary_pnl(6) = PanelSlot7
        ary_pnl(7) = PanelSlot8
        ary_pnl(8) = PanelSlot0

        ' Refresh repaints the panel immediately, which runs PanelSlot_Paint for it. idx is a
        ' panel-table index in which 8 is the main body, and callers pass SlotNo values from the
        ' settings directly.
        ary_pnl(idx).Refresh()

    End Sub

    '-----------------------------------------------------------------------------
    ' UpdatePanelSlot
    ' 【機能】各パネルの選択状態の更新処理
    ' 【備考】
    '-----------------------------------------------------------------------------
    Private Sub UpdatePanelSlot(ByVal idx As Integer)

        Dim ary_pnl() As Panel

        ReDim ary_pnl(module_max_numb)
        ary_pnl(0) = PanelSlot1
        ary_pnl(1) = PanelSlot2
        ary_pnl(2) = PanelSlot3
        ary_pnl(3) = PanelSlot4
        ary_pnl(4) = PanelSlot5
        ary_pnl(5) = PanelSlot6
        ary_pnl(6) = PanelSlot7
        ary_pnl(7) = PanelSlot8

        ' The two background images are swapped only when the selection moves; clicking the slot
        ' that is already selected changes nothing.
        If (idx <> m_SelSlotIndex) Then
            ary_pnl(m_SelSlotIndex).BackgroundImage = My.Resources.SlotNoSelect
            ary_pnl(idx).BackgroundImage = My.Resources.SlotSelect
        End If
        m_SelSlotIndex = idx

    End Sub

    '-----------------------------------------------------------------------------
    ' UpdateDisplayEnabled
    ' 【機能】表示の入カのイネーブル処理
    ' 【備考】
    '-----------------------------------------------------------------------------
    Private Sub UpdateDisplayEnabled()

    End Sub

    '-----------------------------------------------------------------------------
    ' SetModuleComboBox
    ' 【機能】モジュールリストコンボボックスのセット
    '         選択されているモジュールと
    '         指定スロットの変換可モジュールを表示する
    ' 【備考】
    '-----------------------------------------------------------------------------
    Private Sub SetModuleComboBox(ByVal idx As Integer, ByRef cmb As ComboBox)
        ' Slots 0 to 3, slots 4 to 6 and slot 7 each have a fixed candidate order. A module is
        ' listed only if CheckSlotModuleList accepts it for this slot, and None is always added
        ' last. D001, AN001 and ZP001 appear only for slots 0 to 3, and T001 only for slots 4 to
        ' 6.
        If (m_SetData Is Nothing) Then Exit Sub
        With cmb
            ' BeginUpdate and EndUpdate suppress repainting while the list is cleared and
            ' refilled.
            .BeginUpdate()
            .Items.Clear()
            If (idx < 4) Then
                If (CheckSlotModuleList(idx, enumMODULE.D001)) Then .Items.Add(m_ModuleItems(0))
                If (CheckSlotModuleList(idx, enumMODULE.AN001)) Then .Items.Add(m_ModuleItems(1))
                If (CheckSlotModuleList(idx, enumMODULE.ZP001)) Then .Items.Add(m_ModuleItems(2))
                If (CheckSlotModuleList(idx, enumMODULE.M900)) Then .Items.Add(m_ModuleItems(3))
                If (CheckSlotModuleList(idx, enumMODULE.C001)) Then .Items.Add(m_ModuleItems(4))
                If (CheckSlotModuleList(idx, enumMODULE.RC001)) Then .Items.Add(m_ModuleItems(6))
                .Items.Add(m_ModuleItems(7))
            ElseIf (idx >= 4) And (idx <= 6) Then
                If (CheckSlotModuleList(idx, enumMODULE.M900)) Then .Items.Add(m_ModuleItems(3))
                If (CheckSlotModuleList(idx, enumMODULE.C001)) Then .Items.Add(m_ModuleItems(4))
                If (CheckSlotModuleList(idx, enumMODULE.RC001)) Then .Items.Add(m_ModuleItems(6))
                If (CheckSlotModuleList(idx, enumMODULE.T001)) Then .Items.Add(m_ModuleItems(5))
                .Items.Add(m_ModuleItems(7))
            Else
                If (CheckSlotModuleList(idx, enumMODULE.M900)) Then .Items.Add(m_ModuleItems(3))
                If (CheckSlotModuleList(idx, enumMODULE.C001)) Then .Items.Add(m_ModuleItems(4))
                If (CheckSlotModuleList(idx, enumMODULE.RC001)) Then .Items.Add(m_ModuleItems(6))
                .Items.Add(m_ModuleItems(7))
            End If
            .EndUpdate()
        End With
    End Sub

    '-----------------------------------------------------------------------------
    ' SetInputStereoLink
    ' 【機能】インプットステレオリンク設定 処理
    '         インプットステレオチャンネルの片側をもう片方にコピーする
    ' 【備考】
    '-----------------------------------------------------------------------------
    Private Sub SetInputStereoLink(ByVal idx As Integer)
        If (m_SetData Is Nothing) Then Exit Sub

        ' 引数が偶数になっているか()
        If idx Mod 2 <> 0 Then Exit Sub
        ' The index must be the even, left channel of a pair that is currently linked; otherwise
        ' nothing is reset or copied.
        If m_SetData.Inputs.StereoLink(idx) = False Then Exit Sub

        With m_SetData.Inputs
            ' インプット(モジュールD001用設定)の初期化
            .Item(idx).D001.PhantomPower = False
            ' インプット(モジュールNom用設定)の初期化
            .Item(idx).Nom.OnOff = False
            ' 同じ状態にする
            .Item(idx + 1).Volume.Copy(.Item(idx).Volume)
            ' The left channel's phantom power and Nom switch were turned off just above, so the
            ' right channel receives them off too, along with the left channel's volume and
            ' ducker.
            .Item(idx + 1).D001.Copy(.Item(idx).D001)
            .Item(idx + 1).Ducker.Copy(.Item(idx).Ducker)
            .Item(idx + 1).Nom.Copy(.Item(idx).Nom)
        End With
    End Sub

    '-----------------------------------------------------------------------------
    ' SetOutputStereoLink
    ' 【機能】アウトプットステレオリンク設定 処理
    '         アウトプットステレオチャンネルの片側をもう片方にコピーする
    ' 【備考】
    '-----------------------------------------------------------------------------
    Private Sub SetOutputStereoLink(ByVal idx As Integer)
        If (m_SetData Is Nothing) Then Exit Sub

        ' 引数が偶数になっているか()
        If idx Mod 2 <> 0 Then Exit Sub
        If m_SetData.Outputs.StereoLink(idx) = False Then Exit Sub

        With m_SetData.Outputs
            ' Left delay times of 20 or below, and exactly 41, are kept; any other value is set to
            ' 20 before the whole left output is copied to the right. Example: 35 becomes 20 on
            ' both channels, while 41 stays 41.
            If (.Item(idx).Delay.Time = 41) Or .Item(idx).Delay.Time <= 20 Then
            Else
                .Item(idx).Delay.Time = 20
            End If
            .Item(idx + 1).Copy(.Item(idx))
        End With
    End Sub

    '-----------------------------------------------------------------------------
    ' CheckSlotModuleList
    ' 【機能】指定インデックスが指定モジュールならTrueを返す
    '         モジュール設定を一時変更してエラーチェックを行う
    ' 【備考】
    '-----------------------------------------------------------------------------
    Private Function CheckSlotModuleList(ByVal idx As Integer, ByVal mdl As enumMODULE) As Boolean

        ' The candidate module is put into the slot, checked and then replaced by the previous
        ' value, so Modules(idx) is left as it was. The result reflects the current settings only
        ' if UpdateSlotModule() has just recopied m_SetData.
        Dim wk As Integer = m_WrkSetData.Modules(idx)
        m_WrkSetData.Modules(idx) = mdl
        CheckSlotModuleList = m_WrkSetData.CheckSlotSetModule(idx)
        m_WrkSetData.Modules(idx) = wk

    End Function

    '-----------------------------------------------------------------------------
    ' SetVolumeLevelOn
    ' 【機能】ボリュウムレベルセレクション設定 
    '         対応ボリュームIndexのレベル指定が無いときは
    '         有効な最初のボリュームにレベル指定する
    ' 【備考】
    '-----------------------------------------------------------------------------
    Private Sub SetVolumeLevelOn(ByVal rmIdx As Integer)

        ' For a ZM_9012 or ZM_9014 remote, AllocVolLed stays where it is if it already points at a
        ' volume entry equal to -1. Otherwise it moves to the first entry equal to -1, and it is
        ' left unchanged when there is none. Example: with entries 0, -1, -1 and AllocVolLed 0,
        ' AllocVolLed becomes 1. Other remote types are not changed.
        Dim allocFlg As Boolean = False
        Dim i As Integer

        With m_SetData.Rms(rmIdx)
            Select Case .RmType.Type
                Case enumRmTypeItem.ZM_9012
                    ' ボリュームポジション設定状態確認
                    For i = 0 To ZM_9012_VOLUME_CH_IDX_MAX
                        If .RmType.Zm9012.VolumeChs(i) = -1 _
                        AndAlso .RmType.Zm9012.AllocVolLed = i Then
                            allocFlg = True
                        End If
                    Next
                    If allocFlg = False Then
                        For i = 0 To ZM_9012_VOLUME_CH_IDX_MAX
                            If .RmType.Zm9012.VolumeChs(i) = -1 Then
                                .RmType.Zm9012.AllocVolLed = i
                                Exit For
                            End If
                        Next
                    End If
                Case enumRmTypeItem.ZM_9014
                    ' ボリュームポジション設定状態確認
                    For i = 0 To ZM_9014_VOLUME_CH_IDX_MAX
                        If .RmType.Zm9014.AllocVolSel(i) = -1 _
                        AndAlso .RmType.Zm9014.AllocVolLed = i Then
                            allocFlg = True
                        End If
                    Next
                    If allocFlg = False Then
                        For i = 0 To ZM_9014_VOLUME_CH_IDX_MAX
                            If .RmType.Zm9014.AllocVolSel(i) = -1 Then
                                .RmType.Zm9014.AllocVolLed = i
                                Exit For
                            End If
                        Next
                    End If
            End Select
        End With
    End Sub

    '-----------------------------------------------------------------------------
    ' CheckZM9012ZM9014
    ' 【機能】ZM9012 及び ZM9014のボリューム設定のうち
    '         使用されていないチャンネルの設定を無効にする
    ' 【備考】
    '-----------------------------------------------------------------------------
    Private Sub CheckZM9012ZM9014()
        ' Checks every remote index from 0 to RM_NUM_IDX_MAX. InOutVolumeSelect 0 tests each
        ' volume entry against the input channel with the same index, and 1 tests it against the
        ' output channel; entries for disabled channels are set to 0.
        If (m_SetData Is Nothing) Then Exit Sub

        Dim i As Integer
        Dim j As Integer
        For j = 0 To RM_NUM_IDX_MAX
            With m_SetData.Rms(j)
                Select Case .RmType.Type
                    Case enumRmTypeItem.ZM_9012
                        For i = 0 To ZM_9012_VOLUME_CH_IDX_MAX
                            Select Case .RmType.Zm9012.InOutVolumeSelect
                                Case 0
                                    If m_SetData.EnabledInputCh(i, True, False, True, True) = False Then
                                        .RmType.Zm9012.VolumeChs(i) = 0
                                    End If
                                Case 1
                                    If m_SetData.EnabledOutputCh(i, True) = False Then
                                        .RmType.Zm9012.VolumeChs(i) = 0
                                    End If
                            End Select
                        Next
                        ' SetVolumeLevelOn runs after the zeroing because an entry set to 0 no
                        ' longer equals -1, so AllocVolLed may have to move to another entry.
                        SetVolumeLevelOn(j)
                    Case enumRmTypeItem.ZM_9014
                        For i = 0 To ZM_9014_VOLUME_CH_IDX_MAX
                            Select Case .RmType.Zm9014.InOutVolumeSelect
                                Case 0
                                    If m_SetData.EnabledInputCh(i, True, False, True, True) = False Then
                                        .RmType.Zm9014.AllocVolSel(i) = 0
                                    End If
                                Case 1
                                    If m_SetData.EnabledOutputCh(i, True) = False Then
                                        .RmType.Zm9014.AllocVolSel(i) = 0
                                    End If
                            End Select
                        Next
                        SetVolumeLevelOn(j)
                End Select
            End With
        Next
    End Sub

    '-----------------------------------------------------------------------------
    ' ClearRmCout
    ' 【機能】リモートスイッチのコントロール出力設定のうち
    '         使用されていない出力の設定を無効にする
    ' 【備考】
    '-----------------------------------------------------------------------------
    Private Sub ClearRmCout()
        ' For ZM_9011, ZM_9013 and ZM_9014 remotes, each switch's CoutNo is checked with
        ' EnabledCoutCh and reset to 0 when that control output is disabled; other remote types
        ' are skipped.
        If (m_SetData Is Nothing) Then Exit Sub

        Dim i As Integer
        Dim j As Integer
        Dim coutIdx As Integer
        For j = 0 To RM_NUM_IDX_MAX
            With m_SetData.Rms(j)
                Select Case .RmType.Type
                    Case enumRmTypeItem.ZM_9011
                        For i = 0 To ZM_9011_SWITCH_IDX_MAX
                            coutIdx = .RmType.Zm9011.CoutNo(i)
                            If m_SetData.EnabledCoutCh(coutIdx, True) = False Then
                                .RmType.Zm9011.CoutNo(i) = 0
                            End If
                        Next
                    Case enumRmTypeItem.ZM_9013
                        For i = 0 To ZM_9013_SWITCH_IDX_MAX
                            coutIdx = .RmType.Zm9013.CoutNo(i)
                            If m_SetData.EnabledCoutCh(coutIdx, True) = False Then
                                .RmType.Zm9013.CoutNo(i) = 0
                            End If
                        Next
                    Case enumRmTypeItem.ZM_9014
                        For i = 0 To ZM_9014_SWITCH_IDX_MAX
                            coutIdx = .RmType.Zm9014.CoutNo(i)
                            If m_SetData.EnabledCoutCh(coutIdx, True) = False Then
                                .RmType.Zm9014.CoutNo(i) = 0
                            End If
                        Next
                End Select
            End With
        Next
    End Sub

    '-----------------------------------------------------------------------------
    ' ClearPaging
    ' 【機能】使用されていないシグナルのイベント設定を無効にする
    ' 【備考】
    '-----------------------------------------------------------------------------
    Private Sub ClearPaging()
        If (m_SetData Is Nothing) Then Exit Sub

        Dim bl As Boolean
        Dim i As Integer
        Dim j As Integer
        Dim k As Integer
        ' Each of the 32 events is checked. Input 0 means no input and is left alone; values 1 to
        ' 8 are one-based input channels, so k - 1 is the channel index.
        For i = 0 To 31
            k = m_SetData.Events(i).Input
            Select Case k
                Case 0
                Case 1 To 8
                    Dim inMdl As Integer = m_SetData.InputSetModule(k - 1)
                    ' If the input channel is disabled, both Input and Trigger are cleared.
                    ' Otherwise only the trigger is cleared, and only when it no longer fits the
                    ' channel's module or the available control inputs.
                    If (m_SetData.EnabledInputCh(k - 1, True, False, True, True) = True) Then
                        Dim trig As Integer = m_SetData.Events(i).Trigger
                        Select Case trig
                            Case 0
                            Case 1 ' D001 Active
                                ' inMdl uses the m_ModuleItems numbering, so trigger 1 requires
                                ' D001 (0) and triggers 2 to 11 require ZP001 (2).
                                If (inMdl <> 0) Then
                                    m_SetData.Events(i).Trigger = 0
                                End If
                            Case 2 To 11 'Gpi Active To Gpi Inactive
                                If (inMdl <> 2) Then
                                    m_SetData.Events(i).Trigger = 0
                                End If
                            Case 12 To 23 'Cin1 Active To Cin12 Active
                                ' Triggers 12 to 23 map to control inputs 0 to 11; for example,
                                ' trigger 15 checks control input 3.
                                If m_SetData.EnabledCinCh(trig - 12, True) = False Then
                                    m_SetData.Events(i).Trigger = 0
                                End If
                            ' Triggers 0 and 24 to 35, and any value outside the listed ranges,
                            ' are kept unchanged.
                            Case 24 To 35
                            Case 36 To 163 'SD1 Start To SD32 End
                                ' Triggers 36 to 163 are kept only while at least one slot holds
                                ' RC001.
                                If (m_SetData.SlotSetModuleCount(enumMODULE.RC001) <= 0) Then
                                    m_SetData.Events(i).Trigger = 0
                                End If
                        End Select
                    Else
                        m_SetData.Events(i).Input = 0
                        m_SetData.Events(i).Trigger = 0
                    End If
            End Select
            ' Whatever the input, each of the 12 sync-output flags is cleared when control output
            ' j is disabled.
            For j = 0 To 11
                bl = m_SetData.Events(i).SyncOut(j)
                If (bl = True) Then
                    If m_SetData.EnabledCoutCh(j, True) = False Then
                        m_SetData.Events(i).SyncOut(j) = False
                    End If
                End If
            Next

            ' BusyInput is one-based like Input: 0 means none, and a value k refers to control
            ' input k - 1.
            k = m_SetData.Events(i).BusyInput
            If (k <> 0) Then
                If m_SetData.EnabledCinCh(k - 1, True) = False Then
                    m_SetData.Events(i).BusyInput = 0
                End If
            End If
        Next

    End Sub
#End Region

    '-----------------------------------------------------------------------------
    ' UpdateDisplay
    ' 【機能】表示の更新
    ' 【備考】
    '-----------------------------------------------------------------------------
    Private Sub UpdateDisplay()

        If (m_SetData Is Nothing) Then Exit Sub
        ' CheckSetModule runs before the refresh so the display shows the corrected module
        ' settings.
        m_SetData.CheckSetModule()

        ' 表示の更新
        UpdateModuleSettingButton()
        UpdateSlotModule()
        UpdateSlotName()
        UpdateStereoLink()

    End Sub

    '-----------------------------------------------------------------------------
    ' UpdateDisplayDirect
    ' 【機能】表示更新処理 (外部処理用)
    ' 【備考】
    '-----------------------------------------------------------------------------
    Public Sub UpdateDisplayDirect()

        ' Public entry point that lets other code redraw every part of this control from the
        ' current m_SetData.
        UpdateDisplay()

    End Sub

End Class
