' Builds the option lists and checks behind the paging control's input, trigger and priority-level
' combo boxes. SetTriggerComboBoxItems fills one event's trigger list from the module fitted for
' that event's input. For ZP001 modules the list depends on the paging mode; for other modules it
' is built from the enabled camera inputs, Zmin channels and rack switches, and
' CheckRmPagingSwitch decides which rack switches can page. UpdatePriorityLevel refills the
' priority list from m_PriorityLevelItems before selecting from the same array. CheckEventSetting
' and CheckOutputVisiblel read m_SetData to validate an event's chosen input or to decide whether
' its output setting is shown.
Partial Public Class UserControlPaging
    Inherits System.Windows.Forms.UserControl

    '****************************************************************
    '   入力設定コンボボックス関連
    '****************************************************************

    '******************************************************** 
    '   各入力のトリガーコンボボックスのアイテム更新処理
    '********************************************************
    Private Sub SetTriggerComboBoxItems(ByVal idx As Integer)
        Dim i As Integer
        Dim w_idx As Integer
        Dim w_Module As Integer
        Dim slot As Integer

        '---------------------------------------------------
        '   範囲外チェック
        '---------------------------------------------------
        If idx < 0 Or idx > 31 Then Exit Sub

        ' There are 32 trigger combo boxes, one per event, so idx is checked against 0..31 above
        ' before m_TriggerComboBoxs is indexed.
        With m_TriggerComboBoxs(idx)
            '---------------------------------------------------
            '   入力項目クリアー
            '---------------------------------------------------
            m_bUpdate = True

            ' BeginUpdate and EndUpdate wrap the clear and all adds, so the list is redrawn once
            ' rather than once per item.
            Call .BeginUpdate()
            Call .Items.Clear()
            '---------------------------------------------------
            '   入力種類が「ZPモジュール」の場合
            '---------------------------------------------------
            w_Module = m_SetData.InputSetModule(m_SetData.Events(idx).Input - 1)
            If w_Module = ModuleCommon.enumMODULE.ZP001 Then
                ' Only one kind of ZP trigger is offered, chosen by the shared ZP paging mode; any
                ' other mode value falls to Case Else and leaves the list empty.
                Select Case m_SetData.Pagings.Common.ZpModulePaging.PagingMode
                    Case enumZpModeSelect.MANUAL 'ZpModulePagingTypeConstants.Manual(0)　手動
                        Call .Items.Add(New CmbItemPlus(enumTRIGGER.ZP_MANUAL, My.Resources.Key_ZpTriggerManual, ""))
                    Case enumZpModeSelect.AUTO 'ZpModulePagingTypeConstants.Auto(1)　自動
                        Call .Items.Add(New CmbItemPlus(enumTRIGGER.ZP_AUTO, My.Resources.Key_ZpTriggerAuto, ""))
                    Case enumZpModeSelect.GROUP 'ZpModulePagingTypeConstants.Group(2)　グループ
                        ' Group mode adds one item per group index from 0 to
                        ' PAGING_MODE_GROUP_IDX_MAX. For example, if that maximum were 3, the
                        ' values ZP_GROUP1 to ZP_GROUP1 + 3 would be labelled with group numbers 1
                        ' to 4.
                        For w_idx = 0 To ModuleCommon.PAGING_MODE_GROUP_IDX_MAX
                            Call .Items.Add(New CmbItemPlus(enumTRIGGER.ZP_GROUP1 + w_idx, String.Format(My.Resources.Key_ZpTriggerGroup, w_idx + 1), ""))
                        Next
                    Case Else
                End Select
            Else
                ' Every non-ZP list starts with a None item, so a trigger can be cleared whatever
                ' the module type.
                Call .Items.Add(New CmbItemPlus(enumTRIGGER.NONE, My.Resources.key_None, ""))
                '---------------------------------------------------
                '   入力種類が「ベットモジュール」の場合
                '---------------------------------------------------
                If w_Module = ModuleCommon.enumMODULE.D001 Then
                    ' The VOX trigger (value 1) is offered only for a D001 module.
                    Call .Items.Add(New CmbItemPlus(enumTRIGGER.VOX, My.Resources.key_Vox, ""))
                End If
                '--------------------------------------------------------
                '   カメラのループ(CinCh m_SetData.EnabledCinCh(ch))
                '--------------------------------------------------------
                For w_idx = 0 To 11
                    ' The trigger values for camera inputs are consecutive from CIN1 and the
                    ' labels are 1-based: channel index 0 becomes CIN1 with label suffix "1", and
                    ' index 11 becomes CIN1 + 11 with suffix "12". A channel is listed only when
                    ' EnabledCinCh reports it as enabled.
                    If m_SetData.EnabledCinCh(w_idx, True) = True Then
                        Call .Items.Add(New CmbItemPlus(ModuleCommon.enumTRIGGER.CIN1 + w_idx, My.Resources.key_CIn & (w_idx + 1).ToString, ""))
                    End If
                Next
                '--------------------------------------------------------
                '   ZminのLoop(ChNO,TriggerMode,Mode)
                '--------------------------------------------------------
                For w_idx = 0 To 11
                    ' Zmin channels follow the same pattern as camera inputs: value ZMIN1 + index
                    ' and a 1-based label, listed only when EnabledZminCh accepts the channel.
                    If m_SetData.EnabledZminCh(w_idx, True, True) = True Then
                        Call .Items.Add(New CmbItemPlus(ModuleCommon.enumTRIGGER.ZMIN1 + w_idx, My.Resources.Key_Zmin & (w_idx + 1).ToString, ""))
                    End If
                Next

                '---------------------------------------------------
                '   RmSwTriger固有のループ(RmNo,RmSwNo,PagingMode)
                '---------------------------------------------------
                If m_SetData.SlotSetModuleCount(ModuleCommon.enumMODULE.RC001) > 0 Then
                    slot = 0
                    For w_idx = 0 To ModuleCommon.RM_NUM_IDX_MAX 'RM装着枚数
                        For i = 0 To ModuleCommon.RM_SW_IDX_MAX
                            ' A switch is listed only if it passes both checks: EnabledRmSwNo
                            ' accepts it and CheckRmPagingSwitch finds it configured as a paging
                            ' switch on its rack model.
                            If m_SetData.EnabledRmSwNo(w_idx, i) = True Then
                                If CheckRmPagingSwitch(w_idx, i, m_SetData.Rms) = True Then
                                    ' The label is formatted with the rack's RmId - 1 and the
                                    ' 1-based switch number i + 1, while the value comes from the
                                    ' positional slot counter.
                                    Call .Items.Add(New CmbItemPlus(ModuleCommon.enumTRIGGER.RM1SW1 + slot, String.Format(My.Resources.Key_RmSwTrigger, m_SetData.Rms(w_idx).RmId - 1, i + 1), ""))
                                End If
                            End If
                            ' The slot counter advances for every rack and switch pair, even ones
                            ' that add no item, so a switch's trigger value depends only on its
                            ' position: RM1SW1 + rack index * (RM_SW_IDX_MAX + 1) + switch
                            ' index. Rack 1, switch 0 always maps to RM1SW1 + RM_SW_IDX_MAX
                            ' + 1.
                            slot = slot + 1
                        Next
                    Next
                End If
            End If
            Call .EndUpdate()

            m_bUpdate = False
        End With
    End Sub

    ''' <summary>
    ''' The list is filled from the shared m_PriorityLevelItems array, so it holds those exact
    ''' objects, and UpdatePriorityLevel can select an entry by reference.
    ''' </summary>
    Private Sub SetPriorityLevelComboBox(ByRef cmb As ComboBox)
        With cmb
            '----------------------------------------------------------------
            '   優先レベルコンボボックス
            '       値：0(最低)～7（最優先）
            '----------------------------------------------------------------
            Call .BeginUpdate()
            Call .Items.Clear()
            Call .Items.AddRange(m_PriorityLevelItems)
            Call .EndUpdate()
        End With
    End Sub

    '======================================================
    '   優先レベルの画面表示を更新
    '======================================================
    Private Sub UpdatePriorityLevel()
        On Error GoTo ErrorHandler

        Dim bRet As Boolean = False

        Call SetPriorityLevelComboBox(ComboBoxPriorityLevel)

        ' PriorityLevel is used directly as an index into m_PriorityLevelItems. If it is outside
        ' the array, the exception jumps to ErrorHandler, a message box shows the stored value,
        ' and the Visible line below is skipped.
        ComboBoxPriorityLevel.SelectedItem = m_PriorityLevelItems(m_SetData.Inputs.PriorityLevel)

        bRet = True
        ComboBoxPriorityLevel.Visible = bRet
        Exit Sub
ErrorHandler:
        MsgBox("ERROR:UpdatePriorityLevel priority level=" & m_SetData.Inputs.PriorityLevel.ToString)
    End Sub

    '======================================================
    '   イベント設定項目チェック
    '======================================================
    Private Function CheckEventSetting(ByVal eIdx As Integer) As Boolean
        Dim bRet As Boolean = False
        Dim idx As Integer
        ' Event indexes 0..31 map in order to ComboBoxInput1..ComboBoxInput32, so eIdx must be in
        ' that range.
        Dim InputComboBoxs As ComboBox() = {ComboBoxInput1, _
                                            ComboBoxInput2, _
                                            ComboBoxInput3, _
                                            ComboBoxInput4, _
                                            ComboBoxInput5, _
                                            ComboBoxInput6, _
                                            ComboBoxInput7, _
                                            ComboBoxInput8, _
                                            ComboBoxInput9, _
                                            ComboBoxInput10, _
                                            ComboBoxInput11, _
                                            ComboBoxInput12, _
                                            ComboBoxInput13, _
                                            ComboBoxInput14, _
                                            ComboBoxInput15, _
                                            ComboBoxInput16, _
                                            ComboBoxInput17, _
                                            ComboBoxInput18, _
                                            ComboBoxInput19, _
                                            ComboBoxInput20, _
                                            ComboBoxInput21, _
                                            ComboBoxInput22, _
                                            ComboBoxInput23, _
                                            ComboBoxInput24, _
                                            ComboBoxInput25, _
                                            ComboBoxInput26, _
                                            ComboBoxInput27, _
                                            ComboBoxInput28, _
                                            ComboBoxInput29, _
                                            ComboBoxInput30, _
                                            ComboBoxInput31, _
                                            ComboBoxInput32}

        ' IndexOf gives the position of the selected input in m_InputItems, or -1 when nothing
        ' matching is selected. Only positions above 0 are checked further, so -1 and the first
        ' entry both return False.
        idx = Array.IndexOf(m_InputItems, InputComboBoxs(eIdx).SelectedItem)
        If idx > 0 Then
            ' Position n in m_InputItems corresponds to Pagings(n - 1). The result is True only
            ' when that entry holds 0, 1 or 2; for example, a value of 3 returns False early.
            Select Case m_SetData.Pagings(idx - 1)
                Case 0 'PagingTypeConstants.Variable
                Case 1 'PagingTypeConstants.Infinite
                Case 2 'PagingTypeConstants.Auto
                Case Else
                    Return bRet
            End Select
            bRet = True
        End If
        Return bRet
    End Function

    '======================================================
    '   ZpModule:Autoモードの場合イベントトリガーの手動非表示
    '======================================================
    Private Function CheckOutputVisiblel(ByVal eidx As Integer) As Boolean
        Dim bRet As Boolean = True
        Dim wModule As Integer

        With m_SetData
            ' An event whose Input is 0 gives False straight away, and this check also keeps
            ' InputSetModule from being indexed with -1 below.
            If .Events(eidx).Input = 0 Then
                bRet = False
            Else
                wModule = m_SetData.InputSetModule(.Events(eidx).Input - 1)
                Select Case wModule
                    ' Apart from Input 0, False is returned only for a ZP001 input whose trigger
                    ' is ZP_MANUAL; every other module or trigger leaves the result True.
                    Case ModuleCommon.enumMODULE.ZP001
                        Select Case .Events(eidx).Trigger
                            Case ModuleCommon.enumTRIGGER.ZP_MANUAL
                                bRet = False
                            Case Else
                        End Select
                End Select
            End If
        End With
        Return bRet
    End Function

    '======================================================
    '   RMsl.Paging指定可能チェック
    '       Arg1:rmno - ラック番号
    '       Agr2:swno - スイッチ番号
    '       Arg3:sdat - ラックデータ（RmsData型）
    '======================================================
    Private Function CheckRmPagingSwitch(ByVal rmNoIdx As Integer, _
                                         ByVal swNoIdx As Integer, _
                                         ByVal sdat As ClassRmsData _
                                         ) As Boolean
        Dim bRet As Boolean = False
        Dim w_Type As Integer
        Dim wSdat As ClassRmData

        w_Type = 0
        ' Item(rmNoIdx) selects the rack whose model and per-switch settings are tested below.
        wSdat = sdat.Item(rmNoIdx)

        ' Each supported model has its own per-switch array and index limit. RM_TYPE_ZM_9012 and
        ' any unlisted model fall through with the result still False.
        Select Case wSdat.RmType.Type 'ZM型式選択確認
            Case RM_TYPE_ZM_9011 'RM9011
                ' The caller passes switch indexes up to RM_SW_IDX_MAX, so this limit check
                ' returns False for indexes beyond this model's switch count instead of reading
                ' past Zm9011.
                If swNoIdx <= ModuleCommon.ZM_9011_SWITCH_IDX_MAX Then
                    If wSdat.RmType.Zm9011(swNoIdx) = ModuleCommon.enumRmFactorSelect.PAGING_SWITCH Then
                        bRet = True
                    End If
                End If
            Case RM_TYPE_ZM_9012 'RM9012
            Case RM_TYPE_ZM_9013 'RM9013
                If swNoIdx <= ModuleCommon.ZM_9013_SWITCH_IDX_MAX Then
                    If wSdat.RmType.Zm9013(swNoIdx) = ModuleCommon.enumRmFactorSelect.PAGING_SWITCH Then
                        bRet = True
                    End If
                End If
            Case RM_TYPE_ZM_9014 'RM9014
                If swNoIdx <= ModuleCommon.ZM_9014_SWITCH_IDX_MAX Then
                    If wSdat.RmType.Zm9014(swNoIdx) = ModuleCommon.enumRmFactorSelect.PAGING_SWITCH Then
                        bRet = True
                    End If
                End If
        End Select
        ' True means the switch at swNoIdx on this rack is set to PAGING_SWITCH and may be offered
        ' as a trigger.
        Return bRet
    End Function


End Class
