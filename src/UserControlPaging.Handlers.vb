' Event handlers for a paging settings grid that edits ModuleCommon.m_SetData. Each of 32 event
' rows has an input combo, a trigger combo, 8 output cells and 12 sync-output cells, and the grid
' also has one shared priority-level combo. The constructor wires every row's controls by building
' their names, and each handler recovers its row and column by parsing the sender's name back into
' numbers. A handler writes the change into m_SetData, calls the data object's ExclusiveControl
' methods to clear conflicting settings, then calls the Update methods to redraw the affected
' rows. Every handler returns early while m_SetData is Nothing.
Partial Public Class UserControlPaging
    Inherits System.Windows.Forms.UserControl

    '----------------------------------------------------------------------------------
    'テーブル定義
    '----------------------------------------------------------------------------------

    '色定義
    Private COLOR_CHECK_OFF As Color = Color.White
    Private COLOR_CHECK_ON As Color = Color.Orange

    ' grid sizes: 32 events, 8 inputs, 8 outputs, 12 sync outputs (C-OUT)
    Private Const MaxEvent As Integer = EVENT_MAX
    ''' <summary>
    ''' These alias shared module limits, but the handlers below loop with fixed bounds of 32
    ''' events, 8 outputs and 12 sync outputs. The limits have to match those counts for every cell
    ''' to be reached and redrawn.
    ''' </summary>
    Private Const SET_EVENT_MAX As Integer = EVENT_MAX
    Private Const SET_CIN_MAX As Integer = CH_IN_MAX
    Private Const SET_OUTPUT_MAX As Integer = CH_OUT_MAX
    Private Const SET_COUT_MAX As Integer = CTRL_OUT_MAX

    Public Sub New()
        InitializeComponent()
        InitFormControls()
        ' Each row's controls join the handlers below (PictureBoxSyncOut30_xx and 31_xx by Handles).
        For ev As Integer = 1 To MaxEvent
            ' Controls.Find searches nested containers, and indexing its result with (0) throws if
            ' no control has the built name. So ComboBoxInput1 through ComboBoxInput{MaxEvent}
            ' must all exist.
            AddHandler CType(Controls.Find("ComboBoxInput" & ev, True)(0), ComboBox).SelectedIndexChanged, AddressOf ComboBoxInput_SelectedIndexChanged
            AddHandler m_TriggerComboBoxs(ev - 1).SelectedIndexChanged, AddressOf ComboBoxTrigger_SelectedIndexChanged
            For o As Integer = 1 To SET_OUTPUT_MAX
                ' Cell names join a two-digit row and a one-digit output number, e.g. row 5,
                ' output 3 gives PictureBoxInOut053. The click handler splits this number with \
                ' 10 and Mod 10, which holds only while outputs stay below 10.
                AddHandler Controls.Find("PictureBoxInOut" & ev.ToString("00") & o, True)(0).Click, AddressOf PictureBoxInOut_Click
            Next o
            For o As Integer = 1 To SET_COUT_MAX
                ' Rows 30 and 31 are skipped here because their sync cells are already bound
                ' through the Handles clause on PictureBoxSyncOut_Click. Subscribing them again
                ' would run the handler twice per click, and the two toggles would cancel out.
                ' Names use a two-digit row and column joined by an underscore, e.g.
                ' PictureBoxSyncOut07_12.
                If ev < 30 Or ev > 31 Then AddHandler Controls.Find("PictureBoxSyncOut" & ev.ToString("00") & "_" & o.ToString("00"), True)(0).Click, AddressOf PictureBoxSyncOut_Click
            Next o
        Next ev
        AddHandler ComboBoxPriorityLevel.SelectedIndexChanged, AddressOf ComboBoxPriorityLevel_SelectedIndexChanged
    End Sub

#Region "ローカルメソッド"

    '----------------------------------------------------------------------------------
    '表示更新処理
    '----------------------------------------------------------------------------------
    Private Sub UserControlPaging_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        ' Without loaded settings the grid keeps its designer state, and every handler below makes
        ' the same check.
        If ModuleCommon.m_SetData Is Nothing Then Return

        UpdateDisplay()

    End Sub

#End Region

#Region "コンボボックス"

    '----------------------------------------------------------------------------------
    '入力選択コンボボックス変更処理
    '----------------------------------------------------------------------------------
    Private Sub ComboBoxInput_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If ModuleCommon.m_SetData Is Nothing Then Return
        ' While m_bUpdate is True the selection change is ignored, so setting the combo's
        ' selection from code does not write back into m_SetData.
        If m_bUpdate = True Then Return

        Dim Combo As ComboBox = DirectCast(sender, ComboBox)
        ' The row number comes from the control's name, e.g. ComboBoxInput12 is expected to yield
        ' 12, which is event index 11.
        Dim rec As Integer = ModuleCommon.GetStringNumber(Combo.Name)
        Dim EventsIndex As Integer = rec - 1
        Dim i As Integer, j As Integer, k As Integer

        If Combo.SelectedIndex < 0 Then Return

        Dim nInputSetModule As Integer, nSelectedIndex As Integer
        Dim nTrigger As Integer
        Dim bExclusive As Boolean
        Dim nInputForTriggerStatus As Integer

        ' k is the item's position in m_InputItems, not the combo's SelectedIndex, so the stored
        ' value follows that array's order. An item absent from the array gives -1.
        k = Array.IndexOf(m_InputItems, Combo.SelectedItem)

        If ModuleCommon.m_SetData.Events(EventsIndex).Input <> k Then

            ' The old input's module type is read before Input is overwritten. Both the old and
            ' new Input values index InputSetModule as Input - 1, so each must be at least 1 here.
            nInputSetModule = ModuleCommon.m_SetData.InputSetModule(ModuleCommon.m_SetData.Events(EventsIndex).Input - 1)
            ModuleCommon.m_SetData.Events(EventsIndex).Input = k
            UpdatePriority(EventsIndex)

            ' Leaving an input whose module type is 2 clears the trigger before the new input's
            ' type is checked.
            If nInputSetModule = 2 Then ModuleCommon.m_SetData.Events(EventsIndex).Trigger = 0

            nInputForTriggerStatus = ModuleCommon.m_SetData.InputSetModule(ModuleCommon.m_SetData.Events(EventsIndex).Input - 1)
            Select Case nInputForTriggerStatus
                Case 2
                    ' For a new input of module type 2, CheckInputZp decides. When it returns
                    ' True, the value in nTrigger after the call becomes the trigger.
                    bExclusive = CheckInputZp(EventsIndex, nTrigger)
                    If bExclusive Then ModuleCommon.m_SetData.Events(EventsIndex).Trigger = nTrigger
            End Select

            ' Trigger 1 is the VOX case in the trigger handler. The exclusive call can change
            ' other rows, so all 32 trigger combos are redrawn.
            If ModuleCommon.m_SetData.Events(EventsIndex).Trigger = 1 Then
                ModuleCommon.m_SetData.ExclusiveControlVoxEventTrigger(EventsIndex)
                For j = 0 To 31
                    UpdateTrigger(j)
                Next j
            End If

            ' The trigger list is rebuilt for the new input before UpdateTrigger refreshes this
            ' row.
            SetTriggerComboBoxItems(EventsIndex)
            UpdateTrigger(EventsIndex)

            For j = 0 To 7
                UpdateOutput(EventsIndex, j)
            Next j
            For j = 0 To 11
                UpdateSyncOut(EventsIndex, j)
            Next j

            ' A type-2 module on either the old or the new side can affect other rows, so the
            ' input and trigger columns of the whole grid are refreshed.
            If nInputSetModule = 2 Or nInputForTriggerStatus = 2 Then
                For j = 0 To 31
                    UpdateInput(j)
                    UpdateTrigger(j)
                Next
            End If

        End If

    End Sub


    '----------------------------------------------------------------------------------
    'トリガー選択コンボボックス変更処理
    '----------------------------------------------------------------------------------
    Private Sub ComboBoxTrigger_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If ModuleCommon.m_SetData Is Nothing Then Return
        If m_bUpdate = True Then Return

        Dim Combo As ComboBox = DirectCast(sender, ComboBox)
        Dim rec As Integer = ModuleCommon.GetStringNumber(Combo.Name)
        Dim EventsIndex As Integer = rec - 1
        Dim nCinIndex As Integer, nZminIndex As Integer, nGroupIndex As Integer, nRmAddressSwNoIndex As Integer, nVoxIndex As Integer
        Dim i As Integer, j As Integer, k As Integer, bExclusive As Boolean, nSelectedIndex As Integer = -1, nSelectIndex As Integer = 0

        If Combo.SelectedIndex < 0 Then Return
        ' The item's Value is the trigger code, and a negative Value stands for the row's default,
        ' which GetTriggerDefault supplies for this event.
        k = DirectCast(Combo.SelectedItem, CmbItemPlus).Value
        If k < 0 Then k = GetTriggerDefault(EventsIndex)
        ' Any new trigger first clears Signal and BusyInput, and only the ZMIN range below sets
        ' them again.
        If ModuleCommon.m_SetData.Events(EventsIndex).Trigger <> k Then
            ModuleCommon.m_SetData.Events(EventsIndex).Trigger = k
            ModuleCommon.m_SetData.Events(EventsIndex).Signal = 0
            ModuleCommon.m_SetData.Events(EventsIndex).BusyInput = 0

            'ビジー入力設定
            If (24 <= ModuleCommon.m_SetData.Events(EventsIndex).Trigger And ModuleCommon.m_SetData.Events(EventsIndex).Trigger <= 35) Then             'トリガー選択
                ModuleCommon.m_SetData.Events(EventsIndex).Signal = 1                                                                                   '信号あり
                nSelectIndex = ModuleCommon.m_SetData.Events(EventsIndex).Trigger - 24                                                                  '入力デバイス
                If ModuleCommon.m_SetData.Remotes.ZmCins(nSelectIndex).Use = 0 Then                                                                     '選択式のみ
                    ModuleCommon.m_SetData.Events(EventsIndex).BusyInput = ModuleCommon.m_SetData.Remotes.ZmCins(nSelectIndex).Selection                 'ビジー
                End If
            End If

            ' Trigger code ranges: 1 is VOX, 2 and 3 are manual and automatic paging, 4 to 11 are
            ' groups 0 to 7, 12 to 23 are CIN 0 to 11, 24 to 35 are ZMIN 0 to 11, and 36 to 163
            ' are RM address switches 0 to 127. Code 0 and codes above 163 run no exclusive
            ' control.
            Select Case ModuleCommon.m_SetData.Events(EventsIndex).Trigger

                Case 12 To 23                                                           'CIN
                    nCinIndex = ModuleCommon.m_SetData.Events(EventsIndex).Trigger - 12
                    ModuleCommon.m_SetData.ExclusiveControlCinEventTrigger(EventsIndex, nCinIndex)      'Cin：イベント内トリガー排他
                    ModuleCommon.m_SetData.ExclusiveControlCinEventBusyInput(-1, nCinIndex)
                    ModuleCommon.m_SetData.ExclusiveControlCinCin(nCinIndex)                            'Cin：Cin排他
                    ModuleCommon.m_SetData.ExclusiveControlCinZmCin(nCinIndex)                          'Cin：ZmCin排他

                Case 24 To 35                                                           'ZMIN
                    nZminIndex = ModuleCommon.m_SetData.Events(EventsIndex).Trigger - 24
                    ModuleCommon.m_SetData.ExclusiveControlZminEventTrigger(EventsIndex, nZminIndex)    'ZMIN：イベント内トリガー排他
                    ModuleCommon.m_SetData.ExclusiveControlZminZmin(nZminIndex)                         'ZMIN： ZMIN排他

                Case 2                                                                  '診療放送（手動）
                    ModuleCommon.m_SetData.ExclusiveControlPagingModeManualEventTrigger(EventsIndex)    '診療放送(手動)選択：イベント内トリガー排他
                    For j = 0 To 7                                                                      '放送出力先の値を元にゾーン選択の値を更新する
                        UpdateOutput(EventsIndex, j)                                                    'ゾーン選択のチェックボックスの値を更新する
                    Next

                Case 3                                                                  '診療放送(自動)
                    ModuleCommon.m_SetData.ExclusiveControlPagingModeAutoEventTrigger(EventsIndex)      '診療放送(自動)：イベント内トリガー排他

                Case 4 To 11                                                            'グループ選択
                    nGroupIndex = ModuleCommon.m_SetData.Events(EventsIndex).Trigger - 4
                    ' nSelectedIndex starts at -1 and is used as a row index only when the call
                    ' returns True, so in that case the call must have set it to a valid row.
                    bExclusive = ModuleCommon.m_SetData.ExclusiveControlPagingModeGroupEventTrigger(EventsIndex, nGroupIndex, nSelectedIndex)  'グループ選択イベント内トリガー排他
                    If bExclusive Then                                                                                                          'ビットを１としたものが存在する
                        For j = 0 To 31                                                                                                         '割り込み優先順位を更新する
                            UpdateInput(j)                                                                                                      'ビットが変わる可能性のある優先度のチェックボックスの値を更新する
                        Next j
                        UpdatePriority(nSelectedIndex)                                                                                          'グループ選択側の優先度の値を更新する

                        For j = 0 To 7                                                                                                          '放送出力先の値を更新する
                            UpdateOutput(nSelectedIndex, j)                                                                                     'ゾーンのチェックボックスの値を更新する
                        Next j
                        For j = 0 To 11                                                                                                         '同期信号出力の値を更新する
                            UpdateSyncOut(nSelectedIndex, j)                                                                                    '同期信号のチェックボックスの値を更新する
                        Next j
                    End If

                Case 36 To 163                                                          'RMアドレス・スイッチNO選択
                    ' Example: trigger 100 maps to RM address switch index 64.
                    nRmAddressSwNoIndex = ModuleCommon.m_SetData.Events(EventsIndex).Trigger - 36
                    ModuleCommon.m_SetData.ExclusiveControlRmAddressSwNoEventTrigger(EventsIndex, nRmAddressSwNoIndex)   'RMアドレス・スイッチNO選択：イベント内トリガー排他

                Case 1                                                                  'VOX
                    ' The VOX slot is the event's 1-based Input minus one, so Input must be at
                    ' least 1 when VOX is chosen.
                    nVoxIndex = ModuleCommon.m_SetData.Events(EventsIndex).Input - 1
                    ModuleCommon.m_SetData.Pagings.TriggerOnOff(nVoxIndex) = True
                    ModuleCommon.m_SetData.ExclusiveControlVoxEventTrigger(EventsIndex)                                 'Vox：イベント内トリガー排他

            End Select

            ' The exclusive controls above can rewrite triggers in other events, so every row's
            ' trigger combo is redrawn, not just this one.
            For j = 0 To 31
                UpdateTrigger(j)
            Next j
        End If

    End Sub

#End Region

#Region "チェックボックス"

    '----------------------------------------------------------------------------------
    '放送先などの選択チェックボックスクリック処理
    '----------------------------------------------------------------------------------
    Private Sub PictureBoxInOut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If ModuleCommon.m_SetData Is Nothing Then Return

        Dim Check As PictureBox = DirectCast(sender, PictureBox)
        Dim EventsIndex As Integer, OutputIndex As Integer
        Dim ret As Integer = ModuleCommon.GetStringNumber(Check.Name)

        ' Example: a name parsed to 53 gives event index 4 and output index 2. Row 12, output 8
        ' gives 128, which is event index 11 and output index 7.
        EventsIndex = ret \ 10 - 1
        OutputIndex = ret Mod 10 - 1
        ' The event's default indexed property reaches each output flag, which is flipped here.
        ' Only that one cell is then redrawn.
        ModuleCommon.m_SetData.Events(EventsIndex)(OutputIndex) = Not ModuleCommon.m_SetData.Events(EventsIndex)(OutputIndex)
        UpdateOutput(EventsIndex, OutputIndex)

    End Sub

    '----------------------------------------------------------------------------------
    '同期信号クリック処理
    '----------------------------------------------------------------------------------
    Private Sub PictureBoxSyncOut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBoxSyncOut31_12.Click, PictureBoxSyncOut31_11.Click, PictureBoxSyncOut31_10.Click, PictureBoxSyncOut31_09.Click, PictureBoxSyncOut31_08.Click, PictureBoxSyncOut31_07.Click, PictureBoxSyncOut31_06.Click, PictureBoxSyncOut31_05.Click, PictureBoxSyncOut31_04.Click, PictureBoxSyncOut31_03.Click, PictureBoxSyncOut31_02.Click, PictureBoxSyncOut31_01.Click, PictureBoxSyncOut30_12.Click, PictureBoxSyncOut30_11.Click, PictureBoxSyncOut30_10.Click, PictureBoxSyncOut30_09.Click, PictureBoxSyncOut30_08.Click, PictureBoxSyncOut30_07.Click, PictureBoxSyncOut30_06.Click, PictureBoxSyncOut30_05.Click, PictureBoxSyncOut30_04.Click, PictureBoxSyncOut30_03.Click, PictureBoxSyncOut30_02.Click, PictureBoxSyncOut30_01.Click
        If ModuleCommon.m_SetData Is Nothing Then Return

        Dim Check As PictureBox = DirectCast(sender, PictureBox)
        Dim EventsIndex As Integer, SyncOutIndex As Integer
        Dim ret As Integer = ModuleCommon.GetStringNumber(Check.Name)
        ' The row comes from GetStringENumber and the column from GetStringNumber. For
        ' PictureBoxSyncOut30_05 the handler relies on getting 30 and 5, which give event index 29
        ' and sync index 4.
        Dim Line As Integer = GetStringENumber(Check.Name)

        EventsIndex = Line - 1
        SyncOutIndex = ret - 1
        ModuleCommon.m_SetData.Events(EventsIndex).SyncOut(SyncOutIndex) = Not ModuleCommon.m_SetData.Events(EventsIndex).SyncOut(SyncOutIndex)
        UpdateSyncOut(EventsIndex, SyncOutIndex)

    End Sub

#End Region

#Region "ラジオボタン"

    '----------------------------------------------------------------------------------
    '優先レベル選択コンボボックス
    '----------------------------------------------------------------------------------
    Private Sub ComboBoxPriorityLevel_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If ModuleCommon.m_SetData Is Nothing Then Return
        If m_bUpdate = True Then Return

        Dim Combo As ComboBox = DirectCast(sender, ComboBox)
        Dim rec As Integer = ModuleCommon.GetStringNumber(Combo.Name)
        Dim InputsIndex As Integer = rec - 1
        Dim i As Integer

        If Combo.SelectedIndex < 0 Then Return

        ' As with inputs, the level is the item's position in m_PriorityLevelItems, and it is
        ' written only when it differs from the stored value.
        i = System.Array.IndexOf(m_PriorityLevelItems, Combo.SelectedItem)

        If ModuleCommon.m_SetData.Inputs.PriorityLevel <> i Then
            ModuleCommon.m_SetData.Inputs.PriorityLevel = i
        End If

    End Sub

#End Region

#Region "スクロール"

    Private Sub UserControlPaging_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles Me.Scroll
        ' Invalidating after each scroll forces the whole control to repaint at its new scroll
        ' position.
        Me.Invalidate()
    End Sub

#End Region

End Class '＝＝＝＝＝終了行＝＝＝＝＝
