''' <summary>
''' Edits one remote panel's Zm9014 settings held in the shared m_SetData. There are four switches,
''' each with a factor (scene change, crosspoint change, paging switch or point contact switch) and
''' the allocation controls for it. There are also eight allocation-volume check boxes and one
''' volume-LED choice among them. UpdateDisplay, run on Load with OwnRmNo, fills the combo lists and
''' pushes the stored values into the controls; each handler then writes a user change straight into
''' m_SetData.Rms(OwnRmNoIdx) and refreshes the controls that depend on it. Methods rebuild small
''' control arrays so that index 0 to 3 (switches) or 0 to 7 (channels) picks the control numbered 1
''' to 4 or 1 to 8.
''' </summary>
Public Class UserControlZm9014
    ''' <summary>
    ''' Every data access goes through OwnRmNoIdx, which is derived from this number, so it must be
    ''' set before Load runs UpdateDisplay.
    ''' </summary>
    Private m_OwnRmNo As Integer            ''< リモコン盤番号（1始まり）

    ''' <summary>
    ''' リモコン盤番号を取得、または設定します。（1～1023）
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Property OwnRmNo As Integer
        Get
            OwnRmNo = m_OwnRmNo
        End Get
        Set(value As Integer)
            m_OwnRmNo = value
        End Set
    End Property

    Private m_OwnRmNoIdx As Integer         ''< リモコン盤インデックス（0始まり）

    ''' <summary>
    ''' リモコン盤インデックスを取得、または設定します。（0～1022）
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Property OwnRmNoIdx As Integer
        Get
            ' The index is always computed from m_OwnRmNo rather than read from m_OwnRmNoIdx:
            ' panel number 5 gives index 4, and an unset number 0 gives -1.
            OwnRmNoIdx = m_OwnRmNo - 1
        End Get
        Set(value As Integer)
            m_OwnRmNoIdx = value
        End Set

    End Property

    ''' <summary>
    ''' A name's position in this array is the factor value stored per switch, so the handlers use
    ''' Array.IndexOf on it, the combo's SelectedIndex and the stored value interchangeably.
    ''' </summary>
    Private m_FactorSelect() As String      '' ファクタセレクト項目のリスト

    ''' <summary>
    ''' Holds the two point-contact modes; a mode's position is the value stored in PointContactSw.
    ''' </summary>
    Private m_PointContact() As String      '' ポイントコンタクトスイッチ（P/C SW）のリスト

    ''' <summary>
    ''' Holds the texts "1" to "12". The position of a text is the channel index stored in CoutNo,
    ''' which lets a count-channel combo that lists only some channels be mapped back to a channel
    ''' index.
    ''' </summary>
    Private m_CoutCh() As String            '' カウントCh（COUT No.）のリスト

    ''' <summary>
    ''' Filled from m_SetData.Scenes in UpdateDisplay. The scene combos are loaded from it, so it
    ''' must be filled before any scene-change allocation is shown.
    ''' </summary>
    Private m_SceneChange() As String       ''< シーンチェンジのリスト

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New()
        InitializeComponent()
        ' Runs before any panel data is known: it lays every switch out as scene change and builds
        ' the fixed lists. m_SceneChange stays unset until UpdateDisplay.
        InitFormControls()
    End Sub

    ''' <summary>
    ''' ユーザコントロールの初期化処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub UserControlZm9014_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' コントロールの初期表示
        UpdateDisplay(OwnRmNo)
    End Sub

    ''' <summary>
    ''' ファクタセレクトコンボボックスの選択値変更時のイベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub ComboBoxFunction_SelectedIndexChanged(sender As Object, e As EventArgs) _
               Handles ComboBoxFunction1.SelectedIndexChanged, _
                       ComboBoxFunction2.SelectedIndexChanged, _
                       ComboBoxFunction3.SelectedIndexChanged, _
                       ComboBoxFunction4.SelectedIndexChanged

        ' The new factor is committed only after any paging trigger tied to the old paging switch
        ' has been dealt with. If the user declines, the combo is put back to the stored factor.
        Dim sndObj As System.Windows.Forms.ComboBox
        Dim tmpInt As Integer
        Dim swNo As Integer                     ''< スイッチ番号（1～4）
        Dim swNoIdx As Integer                  ''< スイッチ番号インデックス（0～3）

        sndObj = CType(sender, System.Windows.Forms.ComboBox)

        '' スイッチ番号、インデックスを取得
        swNo = GetStringNumber(sndObj.Name)
        ' The name number is treated as the 1-based switch number, so index 0 to 3 picks the
        ' matching control from each array below.
        swNoIdx = swNo - 1

        '' ファクタセレクトコンボボックスリスト
        Dim comboBoxFunctions As System.Windows.Forms.ComboBox() = {ComboBoxFunction1, _
                                                                    ComboBoxFunction2, _
                                                                    ComboBoxFunction3, _
                                                                    ComboBoxFunction4}

        Dim isPaging As Boolean = False         ''< ページング解除の有無
        Dim item As Integer

        ' The selected name's position in m_FactorSelect is the factor value; with nothing
        ' selected it is -1.
        item = Array.IndexOf(m_FactorSelect, sndObj.SelectedItem)
        ' When the stored value already equals the selection, nothing happens. This is what makes
        ' the event raised by a programmatic revert (UpdateFactorSelect) a no-op.
        If m_SetData.Rms(OwnRmNoIdx).RmType.Zm9014(swNoIdx) <> item Then
            ' Leaving a paging switch needs a confirmation when an event uses this switch as its
            ' trigger; any other old factor changes at once.
            If m_SetData.Rms(OwnRmNoIdx).RmType.Zm9014(swNoIdx) = enumRmFactorSelect.PAGING_SWITCH Then
                '' 変更前がページングスイッチの場合、
                '' 設定されているページングトリガ相当の「イベントの選択トリガ」と異なる場合は「警告メッセージ」を表示する
                isPaging = UpdatePagingTriggerClear(OwnRmNoIdx, swNoIdx)

                ' True means either no event was bound to the switch or the user agreed and the
                ' trigger was cleared.
                If isPaging = True Then
                    '' そのままファクタセレクト変更処理
                    m_SetData.Rms(OwnRmNoIdx).RmType.Zm9014(swNoIdx) = comboBoxFunctions(swNoIdx).SelectedIndex
                    ' The layout is switched before UpdateAllocation loads lists and values into
                    ' the controls that now show.
                    UpdateAllocFormControls(swNoIdx, comboBoxFunctions(swNoIdx).SelectedIndex)
                    ' Loads the allocation controls for the new factor from stored data, for
                    ' example the crosspoint text or the scene number.
                    UpdateAllocation(swNoIdx, comboBoxFunctions(swNoIdx).SelectedIndex)
                Else
                    '' ファクタセレクトを選択前に戻す
                    tmpInt = m_SetData.Rms(OwnRmNoIdx).RmType.Zm9014(swNoIdx)

                    ' Setting SelectedIndex back raises this handler again; that pass finds the
                    ' stored value equal to the selection and returns. After it, SelectedIndex is
                    ' the old factor again, so the next two calls redraw the old layout.
                    UpdateFactorSelect(swNoIdx, tmpInt)
                    UpdateAllocFormControls(swNoIdx, comboBoxFunctions(swNoIdx).SelectedIndex)
                    UpdateAllocation(swNoIdx, comboBoxFunctions(swNoIdx).SelectedIndex)
                End If
            Else
                ' No confirmation is needed here, so the store, layout and allocation refresh
                ' happen in the same order as in the accepted paging case.
                m_SetData.Rms(OwnRmNoIdx).RmType.Zm9014(swNoIdx) = comboBoxFunctions(swNoIdx).SelectedIndex
                UpdateAllocFormControls(swNoIdx, comboBoxFunctions(swNoIdx).SelectedIndex)
                UpdateAllocation(swNoIdx, comboBoxFunctions(swNoIdx).SelectedIndex)
            End If
        End If
    End Sub

    ''' <summary>
    ''' シーン番号コンボボックスの選択値変更時のイベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub ComboBoxSceneNo_SelectedIndexChanged(sender As Object, e As EventArgs) _
                Handles ComboBoxSceneNo1.SelectedIndexChanged, _
                        ComboBoxSceneNo2.SelectedIndexChanged, _
                        ComboBoxSceneNo3.SelectedIndexChanged, _
                        ComboBoxSceneNo4.SelectedIndexChanged

        ' Stores the scene chosen for a switch, but only while that switch's stored factor is
        ' scene change. Selections raised in any other state leave the data alone.
        Dim sndObj As System.Windows.Forms.ComboBox
        Dim swNoIdx As Integer                  ''< スイッチ番号インデックス（0～3）
        Dim swNo As Integer                     ''< スイッチ番号（1～4）
        Dim item As Integer

        sndObj = CType(sender, System.Windows.Forms.ComboBox)

        '' スイッチ番号、インデックスを取得
        swNo = GetStringNumber(sndObj.Name)
        swNoIdx = swNo - 1

        '' シーン番号コンボボックスリスト
        Dim comboBoxSceneNos As System.Windows.Forms.ComboBox() = {ComboBoxSceneNo1, _
                                                                   ComboBoxSceneNo2, _
                                                                   ComboBoxSceneNo3, _
                                                                   ComboBoxSceneNo4}

        ' The scene list is m_SceneChange in order, so SelectedIndex is the scene index itself; it
        ' is -1 when the list is empty or cleared.
        item = sndObj.SelectedIndex
        ' Skipping equal values lets the event raised when UpdateAllocation restores the stored
        ' scene pass without work.
        If m_SetData.Rms(OwnRmNoIdx).RmType.Zm9014.SceneNo(swNoIdx) <> item Then
            Dim func As Integer
            func = m_SetData.Rms(OwnRmNoIdx).RmType.Zm9014(swNoIdx)

            ' The factor is read from stored data rather than from the factor combo, so it
            ' reflects the committed value.
            If func = enumRmFactorSelect.SCENE_CHANGE Then
                ' Stores the scene index and then reloads the scene list and selection from the
                ' data.
                m_SetData.Rms(OwnRmNoIdx).RmType.Zm9014.SceneNo(swNoIdx) = comboBoxSceneNos(swNoIdx).SelectedIndex
                UpdateAllocation(swNoIdx, func)
            End If
        End If
    End Sub

    ''' <summary>
    ''' カウントチャンネルコンボボックスの選択値変更時のイベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub ComboBoxCoutNo_SelectedIndexChanged(sender As Object, e As EventArgs) _
                Handles ComboBoxCoutNo1.SelectedIndexChanged, _
                        ComboBoxCoutNo2.SelectedIndexChanged, _
                        ComboBoxCoutNo3.SelectedIndexChanged, _
                        ComboBoxCoutNo4.SelectedIndexChanged

        ' Stores the count channel for a switch whose stored factor is point contact switch. The
        ' channel is taken from the item text, not the position, because the list skips disabled
        ' channels.
        Dim sndObj As System.Windows.Forms.ComboBox
        Dim swNoIdx As Integer                  ''< スイッチ番号インデックス（0～3）
        Dim swNo As Integer                     ''< スイッチ番号（1～4）
        Dim item As Integer
        Dim func As Integer

        sndObj = CType(sender, System.Windows.Forms.ComboBox)

        '' スイッチ番号、インデックスを取得
        swNo = GetStringNumber(sndObj.Name)
        swNoIdx = swNo - 1

        '' カウントチャンネルコンボボックスリスト
        Dim comboBoxCoutChs As System.Windows.Forms.ComboBox() = {ComboBoxCoutNo1, _
                                                                  ComboBoxCoutNo2, _
                                                                  ComboBoxCoutNo3, _
                                                                  ComboBoxCoutNo4}

        ' With only channels 2 and 5 enabled, the list is {"2","5"}. Picking "5" has SelectedIndex
        ' 1, but its position in m_CoutCh is 4, and 4 is what gets stored.
        item = Array.IndexOf(m_CoutCh, sndObj.SelectedItem)
        ' An equal stored channel means the event came from UpdateAllocation re-selecting the
        ' stored value, so it is ignored.
        If m_SetData.Rms(OwnRmNoIdx).RmType.Zm9014.CoutNo(swNoIdx) <> item Then
            func = m_SetData.Rms(OwnRmNoIdx).RmType.Zm9014(swNoIdx)

            ' Count channels belong to the point contact switch factor, so both point-contact
            ' combos check for that factor.
            If func = enumRmFactorSelect.POINT_CONTACT_SWITCH Then
                ' UpdateAllocation rebuilds the enabled-channel list and re-selects the stored
                ' channel by its text.
                m_SetData.Rms(OwnRmNoIdx).RmType.Zm9014.CoutNo(swNoIdx) = item
                UpdateAllocation(swNoIdx, func)
            End If
        End If
    End Sub

    ''' <summary>
    ''' ポイントコンタクトスイッチコンボボックスの選択値変更時のイベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub ComboBoxPointContact_SelectedIndexChanged(sender As Object, e As EventArgs) _
                Handles ComboBoxPointContact1.SelectedIndexChanged, _
                        ComboBoxPointContact2.SelectedIndexChanged, _
                        ComboBoxPointContact3.SelectedIndexChanged, _
                        ComboBoxPointContact4.SelectedIndexChanged

        ' Stores the point-contact mode (one of the two entries in m_PointContact) for a switch
        ' whose stored factor is point contact switch.
        Dim sndObj As System.Windows.Forms.ComboBox
        Dim swNoIdx As Integer                  ''< スイッチ番号インデックス（0～3）
        Dim swNo As Integer                     ''< スイッチ番号（1～4）
        Dim item As Integer
        Dim func As Integer

        sndObj = CType(sender, System.Windows.Forms.ComboBox)

        '' スイッチ番号、インデックスを取得
        swNo = GetStringNumber(sndObj.Name)
        swNoIdx = swNo - 1

        '' ポイントコンタクトスイッチコンボボックスリスト
        Dim comboBoxPointContacts As System.Windows.Forms.ComboBox() = {ComboBoxPointContact1, _
                                                                        ComboBoxPointContact2, _
                                                                        ComboBoxPointContact3, _
                                                                        ComboBoxPointContact4}

        ' The mode list is loaded from m_PointContact in order, so the text position found here
        ' and the SelectedIndex stored below are the same number.
        item = Array.IndexOf(m_PointContact, sndObj.SelectedItem)
        If m_SetData.Rms(OwnRmNoIdx).RmType.Zm9014.PointContactSw(swNoIdx) <> item Then
            func = m_SetData.Rms(OwnRmNoIdx).RmType.Zm9014(swNoIdx)

            If func = enumRmFactorSelect.POINT_CONTACT_SWITCH Then
                ' The change is ignored unless the stored factor is point contact switch, as in
                ' the count-channel handler.
                m_SetData.Rms(OwnRmNoIdx).RmType.Zm9014.PointContactSw(swNoIdx) = comboBoxPointContacts(swNoIdx).SelectedIndex
                UpdateAllocation(swNoIdx, func)
            End If
        End If
    End Sub

    ''' <summary>
    ''' リモコンクロスポイント設定ボタン押下時のイベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub ButtonRmCrosspoint_Click(sender As Object, e As EventArgs) _
                Handles ButtonRmCrosspoint1.Click, _
                        ButtonRmCrosspoint2.Click, _
                        ButtonRmCrosspoint3.Click, _
                        ButtonRmCrosspoint4.Click

        ' Opens the crosspoint editor for this panel and switch as a modal dialog, then refreshes
        ' that switch's crosspoint label from the data.
        Dim sndObj As System.Windows.Forms.Button
        Dim idx As Integer
        Dim swNo As Integer                     ''< スイッチ番号（1～4）

        sndObj = CType(sender, System.Windows.Forms.Button)

        '' スイッチ番号、インデックスを取得
        swNo = GetStringNumber(sndObj.Name)
        idx = swNo - 1

        '' リモコンクロスポイント設定フォームを表示
        FormRmCrosspoint.UserControlRmCrosspoint1.RmNo = OwnRmNo
        FormRmCrosspoint.UserControlRmCrosspoint1.SwNo = swNo
        ' ShowDialog blocks until the editor closes, so the label below is read only after any
        ' crosspoint edits are made.
        FormRmCrosspoint.ShowDialog()

        '' クロスポイントラベルテキストを変更
        Dim rmCrosspointsList As Label() = {LabelInOut1, _
                                            LabelInOut2, _
                                            LabelInOut3, _
                                            LabelInOut4}

        ' Only the label of the clicked switch is refreshed; the other three keep their text.
        rmCrosspointsList(idx).Text = GetRmCrosspointsOnData(OwnRmNo, swNo)
    End Sub

    ''' <summary>
    ''' 入力ボリューム選択押下時のイベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub RadioButtonVolIn_Click(sender As Object, e As EventArgs) Handles RadioButtonVolIn.Click

        '' 入出力ボリューム選択」と「割当てボリューム」の「入力選択ラジオボタン」は相互関連があるので処理を統合する
        m_SetData.Rms(OwnRmNoIdx).RmType.Zm9014.InOutVolumeSelect = enumRmInOutVolumeSelect.IN_VOLUME '' Input Volume
        ' Shows the stored choice on both radio buttons, so the In and Out buttons never both
        ' appear checked.
        UpdateInOutVolSelect(enumRmInOutVolumeSelect.IN_VOLUME)
        '' 割当てボリュームのLEDを全てオフに変更する
        ClearAllocationVolLed()

        '' 割当てボリュームの表示を切り替える
        For i As Integer = 0 To ZM_9014_VOLUME_CH_IDX_MAX
            ' All channel selections were just cleared, so this pass only shows or hides each
            ' check box for the input channels that are enabled.
            UpdateAllocationVolSelVisible(i)
        Next
    End Sub

    ''' <summary>
    ''' 出力ボリューム選択押下時のイベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub RadioButtonVolOut_Click(sender As Object, e As EventArgs) Handles RadioButtonVolOut.Click

        '' 入出力ボリューム選択」と「割当てボリューム」の「入力選択ラジオボタン」は相互関連があるので処理を統合する
        m_SetData.Rms(OwnRmNoIdx).RmType.Zm9014.InOutVolumeSelect = enumRmInOutVolumeSelect.OUT_VOLUME '' Output Volume
        ' Same sequence as the input button, with output volume stored and shown.
        UpdateInOutVolSelect(enumRmInOutVolumeSelect.OUT_VOLUME)

        '' 割当てボリューム LEDを全てオフ
        ClearAllocationVolLed()

        '' 割当てボリュームの表示を切り替える
        For i As Integer = 0 To ZM_9014_VOLUME_CH_IDX_MAX
            ' Visibility now follows the output channels that are enabled.
            UpdateAllocationVolSelVisible(i)
        Next
    End Sub

    ''' <summary>
    ''' 割当てボリュームが押下されたときの処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub CheckBoxAlloc_Click(sender As Object, e As EventArgs) _
                Handles CheckBoxAlloc1.Click, _
                        CheckBoxAlloc2.Click, _
                        CheckBoxAlloc3.Click, _
                        CheckBoxAlloc4.Click, _
                        CheckBoxAlloc5.Click, _
                        CheckBoxAlloc6.Click, _
                        CheckBoxAlloc7.Click, _
                        CheckBoxAlloc8.Click
        ' Stores one allocation-volume check box and then updates its LED radio button and the LED
        ' choice.
        Dim sndObj As System.Windows.Forms.CheckBox
        Dim idx As Integer
        Dim tmpInt As Integer

        sndObj = CType(sender, System.Windows.Forms.CheckBox)
        tmpInt = GetStringNumber(sndObj.Name)
        idx = tmpInt - 1

        Dim cbox As System.Windows.Forms.CheckBox()
        cbox = {CheckBoxAlloc1, _
                          CheckBoxAlloc2, _
                          CheckBoxAlloc3, _
                          CheckBoxAlloc4, _
                          CheckBoxAlloc5, _
                          CheckBoxAlloc6, _
                          CheckBoxAlloc7, _
                          CheckBoxAlloc8}

        '' サーバ設定データに反映
        m_SetData.Rms(OwnRmNoIdx).RmType.Zm9014.AllocVolSel(idx) = cbox(idx).Checked
        ' Shows or hides the channel's LED radio button. When this channel is the only one
        ' checked, it becomes the LED channel; otherwise the LED moves only if its channel is no
        ' longer checked.
        UpdateAllocateVolLed(idx, cbox(idx).Checked)
    End Sub

    ''' <summary>
    ''' 割当てボリュームLEDが押下されたときの処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub RadioButtonVolLed_Click(sender As Object, e As EventArgs) _
                Handles RadioButtonVolLed1.Click, _
                        RadioButtonVolLed2.Click, _
                        RadioButtonVolLed3.Click, _
                        RadioButtonVolLed4.Click, _
                        RadioButtonVolLed5.Click, _
                        RadioButtonVolLed6.Click, _
                        RadioButtonVolLed7.Click, _
                        RadioButtonVolLed8.Click
        ' Stores which checked channel carries the volume LED; clicks that leave the button
        ' unchecked are ignored.
        Dim sndObj As System.Windows.Forms.RadioButton
        Dim idx As Integer
        Dim tmpInt As Integer

        sndObj = CType(sender, System.Windows.Forms.RadioButton)
        tmpInt = GetStringNumber(sndObj.Name)
        idx = tmpInt - 1

        Dim rbtn As System.Windows.Forms.RadioButton()
        rbtn = {RadioButtonVolLed1, _
                          RadioButtonVolLed2, _
                          RadioButtonVolLed3, _
                          RadioButtonVolLed4, _
                          RadioButtonVolLed5, _
                          RadioButtonVolLed6, _
                          RadioButtonVolLed7, _
                          RadioButtonVolLed8}

        '' ラジオボタンのチェックがなければ抜ける
        If rbtn(idx).Checked = False Then
            ' The Click event can fire while the button is unchecked, and only a checked button
            ' names an LED channel.
            Exit Sub
        End If

        '' サーバ設定データに反映
        If m_SetData.Rms(OwnRmNoIdx).RmType.Zm9014.AllocVolLed <> idx Then

            '' サーバ設定データに反映
            m_SetData.Rms(OwnRmNoIdx).RmType.Zm9014.AllocVolLed = idx

            ' Unchecks every other LED radio button, so only one channel is shown as the LED
            ' channel.
            UpdateVolumeLevel(idx)
        End If
    End Sub

    ''' <summary>
    ''' ファクタセレクトコンボボックスを更新する
    ''' </summary>
    ''' <param name="slNo">スイッチ番号インデックス (0～3)</param>
    ''' <param name="factor">ファクタ</param>
    ''' <remarks></remarks>
    Private Sub UpdateFactorSelect(ByVal slNo As Integer, ByVal factor As Integer)

        ''コンボボックスリスト
        Dim comboBoxFunctions As System.Windows.Forms.ComboBox() = {ComboBoxFunction1, _
                                                                    ComboBoxFunction2, _
                                                                    ComboBoxFunction3, _
                                                                    ComboBoxFunction4}

        ' Setting SelectedIndex raises ComboBoxFunction_SelectedIndexChanged. When the value
        ' matches the stored factor, as in UpdateDisplay and in the revert path, that handler does
        ' nothing.
        comboBoxFunctions(slNo).SelectedIndex = factor
    End Sub

    ''' <summary>
    ''' シーンチェンジ、クロスポイント変更、カウントCh選択、ポイントコンタクトスイッチの項目値を更新する
    ''' </summary>
    ''' <param name="swIdx">スイッチ番号インデックス (0～3)</param>
    ''' <param name="factor">ファクタ</param>
    ''' <remarks></remarks>
    Private Sub UpdateAllocation(ByVal swIdx As Integer, ByVal factor As Integer)

        ' Loads the controls used by a switch's factor from stored data. Values that do not apply
        ' to the factor are left in place unshown.
        Dim comboBoxSceneNos As System.Windows.Forms.ComboBox() = {ComboBoxSceneNo1, _
                                                                   ComboBoxSceneNo2, _
                                                                   ComboBoxSceneNo3, _
                                                                   ComboBoxSceneNo4}

        Dim comboBoxCoutChs As System.Windows.Forms.ComboBox() = {ComboBoxCoutNo1, _
                                         ComboBoxCoutNo2, _
                                         ComboBoxCoutNo3, _
                                         ComboBoxCoutNo4}

        Dim comboBoxPointContacts As System.Windows.Forms.ComboBox() = {ComboBoxPointContact1, _
                                                ComboBoxPointContact2, _
                                                ComboBoxPointContact3, _
                                                ComboBoxPointContact4}

        Dim inoutLabelList As System.Windows.Forms.Label() = {LabelInOut1, LabelInOut2, _
                                                             LabelInOut3, LabelInOut4}

        Dim rmCrosspointsButtonList As Button() = {ButtonRmCrosspoint1, ButtonRmCrosspoint2, _
                                                   ButtonRmCrosspoint3, ButtonRmCrosspoint4}

        ' A factor outside the four cases changes nothing here.
        Select Case factor
            Case enumRmFactorSelect.SCENE_CHANGE
                ''シーンチェンジ
                SetAllocationSceneChangeComboBox(swIdx, comboBoxSceneNos(swIdx))
                UpdateAllocFormControls(swIdx, factor)

                ' Re-selects the stored scene; the scene handler sees the same value and does not
                ' store it again.
                comboBoxSceneNos(swIdx).SelectedIndex = m_SetData.Rms(OwnRmNoIdx).RmType.Zm9014.SceneNo(swIdx)

            Case enumRmFactorSelect.CROSS_POINT_CHANGE
                ' ｸﾛｽﾎﾟｲﾝﾄ
                UpdateAllocFormControls(swIdx, factor)

                ' The crosspoint routine takes the 1-based switch number, so index 2 becomes
                ' switch 3.
                inoutLabelList(swIdx).Text = GetRmCrosspointsOnData(OwnRmNo, (swIdx + 1))

            ' A paging switch has no allocation value in this control; only the layout changes,
            ' which hides every allocation control.
            Case enumRmFactorSelect.PAGING_SWITCH
                ''ページングスイッチ
                UpdateAllocFormControls(swIdx, factor)

            Case enumRmFactorSelect.POINT_CONTACT_SWITCH
                ''カウントCh コンボ値設定
                SetCoutChComboBox(swIdx, comboBoxCoutChs(swIdx))
                UpdateAllocFormControls(swIdx, factor)

                ' The mode list holds m_PointContact in order, so the stored mode is used directly
                ' as the index.
                comboBoxPointContacts(swIdx).SelectedIndex = m_SetData.Rms(OwnRmNoIdx).RmType.Zm9014.PointContactSw(swIdx)
                ' The list holds only enabled channels, so the stored channel is found by its text.
                ' A channel not in the list, or -1, clears the selection.
                comboBoxCoutChs(swIdx).SelectedIndex = comboBoxCoutChs(swIdx).Items.IndexOf((m_SetData.Rms(OwnRmNoIdx).RmType.Zm9014.CoutNo(swIdx) + 1).ToString())
        End Select
    End Sub

    ''' <summary>
    ''' 入出力ボリューム選択ボタンの選択値を表示を更新する
    ''' </summary>
    ''' <param name="VolSel">入出力ボリューム選択</param>
    ''' <remarks></remarks>
    Private Sub UpdateInOutVolSelect(ByVal VolSel As Integer)

        ' Any value other than IN_VOLUME is shown as output volume.
        If VolSel = enumRmInOutVolumeSelect.IN_VOLUME Then
            RadioButtonVolIn.Checked = True
            RadioButtonVolOut.Checked = False
        Else
            RadioButtonVolIn.Checked = False
            RadioButtonVolOut.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' 割当てボリュームの選択状態を表示する 1～8
    ''' チェックボックスかを表示する。
    ''' 割当てボリュームおよび割り当てボリュームLEDの選択以外の可視状態はUpdateAllocationVolSelVisibleで処理する
    ''' </summary>
    ''' <param name="ch">チャンネル番号(0～7)</param>
    ''' <param name="VolSel">表示値</param>
    ''' <remarks></remarks>
    Private Sub UpdateAllocationVolSel(ByVal ch As Integer, ByVal VolSel As Boolean)

        ' Sets one channel's check box and then applies the same LED rules as a user click on it.
        Dim cb As System.Windows.Forms.CheckBox()

        cb = {CheckBoxAlloc1, _
              CheckBoxAlloc2, _
              CheckBoxAlloc3, _
              CheckBoxAlloc4, _
              CheckBoxAlloc5, _
              CheckBoxAlloc6, _
              CheckBoxAlloc7, _
              CheckBoxAlloc8}

        ' Channels outside 0 to ZM_9014_VOLUME_CH_IDX_MAX are ignored instead of indexing past the
        ' array.
        If ch >= 0 And ch <= ZM_9014_VOLUME_CH_IDX_MAX Then
            cb(ch).Checked = VolSel

            '' 割当てボリューム LED
            UpdateAllocateVolLed(ch, VolSel)
        End If

    End Sub

    ''' <summary>
    ''' 割当てボリューム LEDを表示する 1～8
    ''' </summary>
    ''' <param name="ch">チャンネル番号(0～7)</param>
    ''' <param name="VolSel">表示値</param>
    ''' <remarks></remarks>
    Private Sub UpdateAllocateVolLed(ByVal ch As Integer, ByVal VolSel As Boolean)

        ' Keeps the LED radio button in step with its channel's check box and keeps the stored LED
        ' channel on a checked channel.
        Dim rb As System.Windows.Forms.RadioButton()

        rb = {RadioButtonVolLed1, _
              RadioButtonVolLed2, _
              RadioButtonVolLed3, _
              RadioButtonVolLed4, _
              RadioButtonVolLed5, _
              RadioButtonVolLed6, _
              RadioButtonVolLed7, _
              RadioButtonVolLed8}

        ' Out-of-range channels are ignored.
        If ch >= 0 And ch <= ZM_9014_VOLUME_CH_IDX_MAX Then
            UpdateAllocVolLedControls(ch, VolSel)

            ' A stored True compares equal to -1, because Visual Basic converts True to -1. The
            ' LED moves to this channel only when it was just selected and is the only checked
            ' box.
            If m_SetData.Rms(OwnRmNoIdx).RmType.Zm9014.AllocVolSel(ch) = -1 _
                    AndAlso GetAllocationVolSelCount() = 1 Then
                '' 選択されたチャンネルを、割当てボリューム LEDに設定する
                m_SetData.Rms(OwnRmNoIdx).RmType.Zm9014.AllocVolLed = ch
                ' Checking the radio button in code does not raise its Click handler, so the
                ' stored LED channel is set above.
                UpdateVolumeLevel(ch)
            End If

            '' ボリュームレベルが選択される順序はチェックボックス配列の左から順番に
            SetVolumeLevelOn()
        End If
    End Sub

    ''' <summary>
    ''' フォームコントロールを初期化する
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub InitFormControls()
        ' Sets up the parts of the control that do not depend on any panel: the default layout,
        ' number labels and fixed item lists.
        Dim i As Integer
        Dim swNoLabelList As System.Windows.Forms.Label() = {LabelSwNo1, LabelSwNo2, LabelSwNo3, LabelSwNo4}
        Dim noLabelList As System.Windows.Forms.Label() = {LabelNo1, LabelNo2, LabelNo3, LabelNo4, _
                                                           LabelNo5, LabelNo6, LabelNo7, LabelNo8}

        '' 割り当て項目の表示を初期化
        For i = 0 To ZM_9014_SWITCH_IDX_MAX
            ' Every switch starts with the scene-change layout until UpdateDisplay applies the
            ' stored factors.
            UpdateAllocFormControls(i, enumRmFactorSelect.SCENE_CHANGE)
        Next

        '' SW no
        For i = LBound(swNoLabelList) To UBound(swNoLabelList)
            ' Index 0 gives "#01". UpdateDisplay later replaces these texts with GetZmSlotNo.
            swNoLabelList(i).Text = String.Format("#{0:00}", i + 1)
        Next

        '' 割当てボリュームの番号
        For i = LBound(noLabelList) To UBound(noLabelList)
            ' Channel labels read "01" to "08".
            noLabelList(i).Text = String.Format("{0:00}", i + 1)
        Next

        '' ファクタセレクト項目
        ReDim m_FactorSelect(ZM_FACTOR_SELECT_IDX_MAX)
        ' Positions 0 to 3 must follow the factor values of enumRmFactorSelect, because handlers
        ' use a name's position as the stored factor.
        m_FactorSelect(0) = My.Resources.Key_ZmSceneChange
        m_FactorSelect(1) = My.Resources.Key_ZmCrossPointChange
        m_FactorSelect(2) = My.Resources.Key_ZmPagingSwitch
        m_FactorSelect(3) = My.Resources.Key_ZmPointContactSwitch

        '' ポイントコンタクトスイッチ項目
        ReDim m_PointContact(ZM_POINT_CONTACT_SW_IDX_MAX)
        ' Position 0 and 1 are the stored point-contact mode values.
        m_PointContact(0) = My.Resources.Key_ZmLevel
        m_PointContact(1) = My.Resources.Key_ZmToggle

        '' カウントCh項目
        ReDim m_CoutCh(11)
        For i = 0 To 11
            ' The text is the 1-based channel number, so stored channel index 4 is listed as "5".
            m_CoutCh(i) = (i + 1).ToString()
        Next
    End Sub

    ''' <summary>
    ''' ファクタに応じて割り当て項目のコントロールの表示を切り替える
    ''' </summary>
    ''' <param name="slNo">スイッチ番号インデックス (0～3)</param>
    ''' <param name="factor">ファクタ</param>
    ''' <remarks></remarks>
    Private Sub UpdateAllocFormControls(ByVal slNo As Integer, ByVal factor As Integer)

        ' Sets visibility only. Lists and selections are loaded by UpdateAllocation.
        Dim comboBoxSceneNos As System.Windows.Forms.ComboBox() = {ComboBoxSceneNo1, _
                                                                   ComboBoxSceneNo2, _
                                                                   ComboBoxSceneNo3, _
                                                                   ComboBoxSceneNo4}

        Dim comboBoxCoutChs As System.Windows.Forms.ComboBox() = {ComboBoxCoutNo1, _
                                                                  ComboBoxCoutNo2, _
                                                                  ComboBoxCoutNo3, _
                                                                  ComboBoxCoutNo4}

        Dim comboBoxPointContacts As System.Windows.Forms.ComboBox() = {ComboBoxPointContact1, _
                                                                        ComboBoxPointContact2, _
                                                                        ComboBoxPointContact3, _
                                                                        ComboBoxPointContact4}

        Dim inoutLabelList As System.Windows.Forms.Label() = {LabelInOut1, LabelInOut2, _
                                                             LabelInOut3, LabelInOut4}

        Dim rmCrosspointsButtonList As Button() = {ButtonRmCrosspoint1, ButtonRmCrosspoint2, _
                                                   ButtonRmCrosspoint3, ButtonRmCrosspoint4}

        ' A factor outside the four cases leaves visibility unchanged.
        Select Case factor
            Case enumRmFactorSelect.SCENE_CHANGE
                ''シーンチェンジ
                comboBoxSceneNos(slNo).Visible = True
                comboBoxCoutChs(slNo).Visible = False
                comboBoxPointContacts(slNo).Visible = False
                inoutLabelList(slNo).Visible = False
                rmCrosspointsButtonList(slNo).Visible = False
            ' Crosspoint change shows the crosspoint text and the button that opens the editor.
            Case enumRmFactorSelect.CROSS_POINT_CHANGE
                ''クロスポイント変更
                comboBoxSceneNos(slNo).Visible = False
                comboBoxCoutChs(slNo).Visible = False
                comboBoxPointContacts(slNo).Visible = False
                inoutLabelList(slNo).Visible = True
                rmCrosspointsButtonList(slNo).Visible = True
            ' Paging switch hides every allocation control.
            Case enumRmFactorSelect.PAGING_SWITCH
                ''ページングスイッチ
                comboBoxSceneNos(slNo).Visible = False
                comboBoxCoutChs(slNo).Visible = False
                comboBoxPointContacts(slNo).Visible = False
                inoutLabelList(slNo).Visible = False
                rmCrosspointsButtonList(slNo).Visible = False
            ' Point contact switch shows both the count-channel combo and the mode combo.
            Case enumRmFactorSelect.POINT_CONTACT_SWITCH
                ''ポイントコンタクトスイッチ
                comboBoxSceneNos(slNo).Visible = False
                comboBoxCoutChs(slNo).Visible = True
                comboBoxPointContacts(slNo).Visible = True
                inoutLabelList(slNo).Visible = False
                rmCrosspointsButtonList(slNo).Visible = False
        End Select
    End Sub

    ''' <summary>
    ''' 割当てボリューム LEDの表示状態を切り替える
    ''' </summary>
    ''' <param name="ch">チャンネル番号(0～7)</param>
    ''' <param name="VolSel">表示値</param>
    ''' <remarks></remarks>
    Private Sub UpdateAllocVolLedControls(ByVal ch As Integer, ByVal VolSel As Boolean)

        ' A channel's LED radio button is visible only while its check box is checked, so the LED
        ' can only be given to a selected channel.
        Dim rb As System.Windows.Forms.RadioButton()

        rb = {RadioButtonVolLed1, _
              RadioButtonVolLed2, _
              RadioButtonVolLed3, _
              RadioButtonVolLed4, _
              RadioButtonVolLed5, _
              RadioButtonVolLed6, _
              RadioButtonVolLed7, _
              RadioButtonVolLed8}

        ' Hiding does not uncheck the button, so SetVolumeLevelOn looks only at checked channels
        ' when it decides which LED is really on.
        If ch >= 0 And ch <= ZM_9014_VOLUME_CH_IDX_MAX Then
            rb(ch).Visible = VolSel
        End If
    End Sub

    ''' <summary>
    ''' ファクタセレクトコンボボックスにリストを設定する
    ''' </summary>
    ''' <param name="idx">スイッチ番号インデックス (0～3)</param>
    ''' <param name="cmd">コンボボックス</param>
    ''' <remarks></remarks>
    Private Sub SetFactorSelectComboBox(ByVal idx As Integer, ByRef cmd As System.Windows.Forms.ComboBox)
        ' The list is replaced rather than appended, so repeated UpdateDisplay calls do not
        ' duplicate factor names; BeginUpdate and EndUpdate keep the combo from redrawing per
        ' item.
        With cmd
            .BeginUpdate()
            .Items.Clear()
            .Items.AddRange(m_FactorSelect)
            .EndUpdate()
        End With
    End Sub

    ''' <summary>
    ''' ポイントコンタクトスイッチコンボボックスにリストを設定する
    ''' </summary>
    ''' <param name="idx">スイッチ番号インデックス (0～3)</param>
    ''' <param name="cmb">コンボボックス</param>
    ''' <remarks></remarks>
    Private Sub SetAllocationPointContactComboBox(ByVal idx As Integer, ByRef cmb As System.Windows.Forms.ComboBox)
        ' Replaces the list with the two modes from m_PointContact.
        With cmb
            .BeginUpdate()
            .Items.Clear()
            .Items.AddRange(m_PointContact)
            .EndUpdate()
        End With
    End Sub

    ''' <summary>
    ''' シーンチェンジコンボボックスにリストを設定する
    ''' </summary>
    ''' <param name="idx">スイッチ番号インデックス (0～3)</param>
    ''' <param name="cmb">コンボボックス</param>
    ''' <remarks></remarks>
    Private Sub SetAllocationSceneChangeComboBox(ByVal idx As Integer, ByRef cmb As System.Windows.Forms.ComboBox)
        ' Replaces the list with all entries of m_SceneChange.
        With cmb
            .BeginUpdate()
            .Items.Clear()
            .Items.AddRange(m_SceneChange)
            .EndUpdate()
        End With
    End Sub

    ''' <summary>
    ''' カウントChコンボボックスに有効なチャンネルのリストを設定する
    ''' </summary>
    ''' <param name="idx">スイッチ番号インデックス (0～3)</param>
    ''' <param name="cmb">コンボボックス</param>
    ''' <remarks></remarks>
    Private Sub SetCoutChComboBox(ByVal idx As Integer, ByRef cmb As System.Windows.Forms.ComboBox)
        Dim i As Integer

        ' The list holds only enabled channels, so an item's position is not its channel index;
        ' the handler and UpdateAllocation map through the text.
        With cmb
            .BeginUpdate()
            .Items.Clear()
            For i = 0 To 11
                ' Each of channels 0 to 11 is asked separately; channel index i is listed as the
                ' text i + 1.
                If m_SetData.EnabledCoutCh(i, True) Then
                    .Items.Add((i + 1).ToString())
                End If
            Next
            .EndUpdate()
        End With
    End Sub

    ''' <summary>
    ''' 割当てボリュームの選択数を取得する
    ''' </summary>
    ''' <returns>チェックされている割当てボリュームの数</returns>
    ''' <remarks></remarks>
    Private Function GetAllocationVolSelCount() As Integer
        ' Counts checked allocation-volume boxes. Hidden boxes are unchecked by the visibility
        ' updates, so they do not add to the count.
        Dim cb As System.Windows.Forms.CheckBox()
        Dim count As Integer = 0
        Dim i As Integer = 0

        cb = {CheckBoxAlloc1, CheckBoxAlloc2, CheckBoxAlloc3, CheckBoxAlloc4, CheckBoxAlloc5, CheckBoxAlloc6, CheckBoxAlloc7, CheckBoxAlloc8}

        ' LBound and UBound cover all eight boxes.
        For i = LBound(cb) To UBound(cb)
            If cb(i).Checked Then
                count = count + 1
            End If
        Next

        Return count
    End Function

    ''' <summary>
    ''' 割当てボリュームLEDの選択状態を表示する
    ''' </summary>
    ''' <param name="selChIdx">選択するチャンネル(0～7)</param>
    ''' <remarks></remarks>
    Private Sub UpdateVolumeLevel(ByVal selChIdx As Integer)
        ' Shows exactly one LED radio button as checked. A selChIdx outside 0 to 7 unchecks all of
        ' them.
        Dim i As Integer
        Dim rb As System.Windows.Forms.RadioButton()

        rb = {RadioButtonVolLed1, RadioButtonVolLed2, RadioButtonVolLed3, RadioButtonVolLed4, RadioButtonVolLed5, RadioButtonVolLed6, RadioButtonVolLed7, RadioButtonVolLed8}

        ' Each button is set explicitly, so the result does not depend on the radio buttons' own
        ' grouping.
        For i = LBound(rb) To UBound(rb)
            If i <> selChIdx Then
                rb(i).Checked = False
            Else
                rb(i).Checked = True
            End If
        Next
    End Sub

    ''' <summary>
    ''' フォームコントロールの「ページング解除確認処理」を行う
    ''' </summary>
    ''' <param name="rmNoIdx">リモコン盤インデックス （0～1022）</param>
    ''' <param name="swNoIdx">スイッチ番号インデックス (0～3)</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function UpdatePagingTriggerClear(ByVal rmNoIdx As Integer, ByVal swNoIdx As Integer) As Boolean
        ' Returns whether the switch's factor may be changed away from paging. It returns False
        ' when swNoIdx is above ZM_9014_SWITCH_IDX_MAX or when the user declines the warning.
        Dim isPagingTriggerClear As Boolean = False
        Dim evtIdx As Integer = 0
        Dim rmAdrSwnoIdx As Integer

        ' Switch slots are numbered across panels in blocks of RM_SW_MAX: panel index 2, switch
        ' index 1 gives 2 * RM_SW_MAX + 1.
        rmAdrSwnoIdx = (rmNoIdx * RM_SW_MAX) + swNoIdx

        ''01～04 (idx:0～3)の範囲
        If swNoIdx <= ZM_9014_SWITCH_IDX_MAX Then
            ''変更前の機能が ページングで、
            ''該当のリモコンアドレス・タイプ・SWのイベントが有る場合はメッセージを表示する
            If m_SetData.Rms(rmNoIdx).RmType.Zm9014(swNoIdx) = enumRmFactorSelect.PAGING_SWITCH _
                    AndAlso m_SetData.CheckReservedRmAddressSwNoTrigger(rmAdrSwnoIdx, evtIdx) = True Then
                ' The event trigger is cleared only on Yes; any other answer keeps both the
                ' trigger and the old factor.
                If ShowWarning(FormWarning.enumWarning.wngRmTriggerClear, Me) = System.Windows.Forms.DialogResult.Yes Then
                    '' 有り イベントのトリガをクリアする
                    m_SetData.Events(evtIdx).Trigger = enumTRIGGER.NONE
                    isPagingTriggerClear = True
                Else
                    '' 選択された機能に設定しない
                    isPagingTriggerClear = False
                End If
            Else
                ''無しなら 変更してよい
                isPagingTriggerClear = True
            End If
        End If

        ' True also covers a switch that was not a paging switch or had no bound event.
        Return (isPagingTriggerClear)
    End Function

    ''' <summary>
    ''' 「ボリューム設定」があった場合、「選択中チャンネルLED」の選択値を確認する
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetVolumeLevelOn()

        ' Makes sure the LED sits on a checked channel. If it does not, the leftmost checked
        ' channel takes it; if none is checked, nothing changes.
        Dim isOnLed As Boolean = False '' 選択中チャンネルのON状態のLED有り
        Dim cb As System.Windows.Forms.CheckBox()
        Dim rb As System.Windows.Forms.RadioButton()
        Dim i As Integer

        cb = {CheckBoxAlloc1, CheckBoxAlloc2, CheckBoxAlloc3, CheckBoxAlloc4, CheckBoxAlloc5, CheckBoxAlloc6, CheckBoxAlloc7, CheckBoxAlloc8}
        rb = {RadioButtonVolLed1, RadioButtonVolLed2, RadioButtonVolLed3, RadioButtonVolLed4, RadioButtonVolLed5, RadioButtonVolLed6, RadioButtonVolLed7, RadioButtonVolLed8}

        '' 選択中チャンネルの ON状態のLED有りを確認する
        For i = LBound(cb) To UBound(cb)
            ' Only checked channels count, because an unchecked channel's LED radio button may be
            ' hidden yet still checked.
            If cb(i).Checked = True Then
                If rb(i).Checked = True Then
                    isOnLed = True
                End If
            End If
        Next

        ' Checked channels 2 and 5 with the LED on 5: after 5 is unchecked, no checked channel has
        ' its LED on, so index 1 becomes the LED.
        If isOnLed = False Then
            '' なければ選択されたチャンネルの一番左を選択する
            '' checked状態の最も若い(左に)あるチャンネルを取得する
            For i = LBound(cb) To UBound(cb)
                ' The first checked box in left-to-right order wins.
                If cb(i).Checked = True Then
                    '' 画面とサーバーデータを更新する
                    UpdateVolumeLevel(i)
                    ' Keeps the stored LED channel equal to the radio button just shown.
                    m_SetData.Rms(OwnRmNoIdx).RmType.Zm9014.AllocVolLed = i
                    Exit For
                End If
            Next
        End If

    End Sub

    ''' <summary>
    ''' フォームの「割当てボリューム」の選択状態を全て表示更新する
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub DisplayAllocationVolSelLed()

        ' Redraws all eight check boxes and the LED from stored data. Channels not enabled for the
        ' current input/output mode are shown hidden and unchecked.
        Dim i As Integer
        Dim cb As System.Windows.Forms.CheckBox()
        Dim isChecked As Boolean
        Dim ledidx As Integer

        cb = {CheckBoxAlloc1, _
        CheckBoxAlloc2, _
        CheckBoxAlloc3, _
        CheckBoxAlloc4, _
        CheckBoxAlloc5, _
        CheckBoxAlloc6, _
        CheckBoxAlloc7, _
        CheckBoxAlloc8}

        '' 割当てボリュームの項目を更新する
        For i = 0 To ZM_9014_VOLUME_CH_IDX_MAX
            ''チャンネル割当て可能状態
            If i >= 0 And i <= ZM_9014_VOLUME_CH_IDX_MAX Then

                ' Any nonzero stored selection counts as checked.
                isChecked = (m_SetData.Rms(OwnRmNoIdx).RmType.Zm9014.AllocVolSel(i) <> 0)

                ' Which channels can be allocated depends on the stored input/output choice.
                Select Case m_SetData.Rms(OwnRmNoIdx).RmType.Zm9014.InOutVolumeSelect
                    Case enumRmInOutVolumeSelect.IN_VOLUME
                        ' The channel's enabled state is asked with the same arguments used by
                        ' UpdateAllocationVolSelVisible.
                        If m_SetData.EnabledInputCh(i, True, False, True, True) Then
                            cb(i).Visible = True
                        Else
                            cb(i).Visible = False
                            ' A channel that cannot be used is shown unchecked; the stored
                            ' selection is left as it is.
                            cb(i).Checked = False
                            isChecked = False
                        End If
                    Case enumRmInOutVolumeSelect.OUT_VOLUME
                        If m_SetData.EnabledOutputCh(i, True) Then
                            cb(i).Visible = True
                        Else
                            cb(i).Visible = False
                            cb(i).Checked = False
                            isChecked = False
                        End If
                End Select

                ' Writing Checked in code does not raise CheckBoxAlloc_Click, so nothing is
                ' written back to the data here.
                cb(i).Checked = isChecked

                ' The LED radio button is shown only for channels that end up checked.
                UpdateAllocVolLedControls(i, cb(i).Checked)
            End If
        Next

        '' 割当てボリュームLEDのON状態を有効なら復元する
        ledidx = m_SetData.Rms(OwnRmNoIdx).RmType.Zm9014.AllocVolLed
        ' Restores the stored LED channel first; if it is not a checked channel, SetVolumeLevelOn
        ' moves the LED to the leftmost checked one.
        UpdateVolumeLevel(ledidx)

        '' 割当てボリュームのLEDが一つもONでない場合の処理
        SetVolumeLevelOn()
    End Sub

    ''' <summary>
    ''' 割当てボリュームの選択項目を更新する 1～8
    ''' </summary>
    ''' <param name="ch">チャンネル番号(0～7)</param>
    ''' <remarks></remarks>
    Private Sub UpdateAllocationVolSelVisible(ByVal ch As Integer)

        ' Updates one check box's visibility for the current input/output mode, then runs the same
        ' LED rules as a user click.
        Dim cb As System.Windows.Forms.CheckBox()

        cb = {CheckBoxAlloc1, _
              CheckBoxAlloc2, _
              CheckBoxAlloc3, _
              CheckBoxAlloc4, _
              CheckBoxAlloc5, _
              CheckBoxAlloc6, _
              CheckBoxAlloc7, _
              CheckBoxAlloc8}

        ' Out-of-range channels are ignored.
        If ch >= 0 And ch <= ZM_9014_VOLUME_CH_IDX_MAX Then
            ''チャンネル割当て可能状態
            Select Case m_SetData.Rms(OwnRmNoIdx).RmType.Zm9014.InOutVolumeSelect
                Case enumRmInOutVolumeSelect.IN_VOLUME
                    If m_SetData.EnabledInputCh(ch, True, False, True, True) Then
                        cb(ch).Visible = True
                    Else
                        cb(ch).Visible = False
                        ' Unchecking a disabled channel on screen keeps it from being counted or
                        ' chosen as the LED channel; the stored selection is not written here.
                        cb(ch).Checked = False
                    End If
                Case enumRmInOutVolumeSelect.OUT_VOLUME
                    If m_SetData.EnabledOutputCh(ch, True) Then
                        cb(ch).Visible = True
                    Else
                        cb(ch).Visible = False
                        cb(ch).Checked = False
                    End If
            End Select

            '' 割当てボリューム LED
            UpdateAllocateVolLed(ch, cb(ch).Checked)
        End If
    End Sub

    ''' <summary>
    ''' 「割当てボリューム」と「割当てボリュームLED」を全てOFFにする
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ClearAllocationVolLed()
        ' Resets every allocation-volume selection on screen and in the data, and puts the stored
        ' LED channel back to 0.
        Dim cb As System.Windows.Forms.CheckBox()
        Dim rb As System.Windows.Forms.RadioButton()
        Dim i As Integer
        cb = {CheckBoxAlloc1, _
              CheckBoxAlloc2, _
              CheckBoxAlloc3, _
              CheckBoxAlloc4, _
              CheckBoxAlloc5, _
              CheckBoxAlloc6, _
              CheckBoxAlloc7, _
              CheckBoxAlloc8}

        rb = {RadioButtonVolLed1, _
              RadioButtonVolLed2, _
              RadioButtonVolLed3, _
              RadioButtonVolLed4, _
              RadioButtonVolLed5, _
              RadioButtonVolLed6, _
              RadioButtonVolLed7, _
              RadioButtonVolLed8}

        '' チェックボックスを全てOFF
        For i = LBound(cb) To UBound(cb)
            ' The data is written from the box just cleared, so every stored selection becomes
            ' False.
            cb(i).Checked = False
            ' Writing here matters because setting Checked in code does not raise
            ' CheckBoxAlloc_Click.
            m_SetData.Rms(OwnRmNoIdx).RmType.Zm9014.AllocVolSel(i) = cb(i).Checked
        Next
        '' 割り当てボリュームLEDを全てOFF
        For i = LBound(rb) To UBound(rb)
            ' With no box checked, no LED button stays checked either; SetVolumeLevelOn picks one
            ' again once a channel is checked.
            rb(i).Checked = False
        Next

        '' 割当てボリュームLEDの選択を先頭に戻す
        m_SetData.Rms(OwnRmNoIdx).RmType.Zm9014.AllocVolLed = 0

    End Sub

    ''' <summary>
    ''' ユーザーコントロールの表示を更新する
    ''' </summary>
    ''' <param name="rmNo">リモコン盤番号（1～1023)</param>
    ''' <remarks></remarks>
    Public Sub UpdateDisplay(ByVal rmNo As Integer)

        ' Loads one panel into the control: it stores rmNo first, because OwnRmNoIdx is derived
        ' from it, and then fills texts, lists and selections from m_SetData.
        Dim item As Integer
        Dim i As Integer

        Dim inoutLabelList As System.Windows.Forms.Label() = {LabelInOut1, LabelInOut2, LabelInOut3, LabelInOut4}
        Dim swNoLabelList As System.Windows.Forms.Label() = {LabelSwNo1, LabelSwNo2, LabelSwNo3, LabelSwNo4}
        Dim comboBoxFunctions As System.Windows.Forms.ComboBox() = {ComboBoxFunction1, _
                                                                    ComboBoxFunction2, _
                                                                    ComboBoxFunction3, _
                                                                    ComboBoxFunction4}

        Dim comboBoxPointContacts As System.Windows.Forms.ComboBox() = {ComboBoxPointContact1, _
                                                ComboBoxPointContact2, _
                                                ComboBoxPointContact3, _
                                                ComboBoxPointContact4}

        '' インスタンス変数に設定
        Me.OwnRmNo = rmNo

        '' タイトルラベルのテキストを更新
        LabelTitle.Text = GetZmTitle(enumRmTypeItem.ZM_9014, rmNo)
        '' ADDRESS = 
        LabelAdr.Text = GetZmAdrCurrent(rmNo)

        ''　Factor Select
        LabelFactorSelect.Text = My.Resources.Key_ZmFactorSelect
        '' Allocation
        Label1Allocation.Text = My.Resources.Key_ZmAllocation
        '' Assigned Ch
        LabelAssignedCh.Text = My.Resources.Key_ZmAssignedCh
        '' Vol LED
        LabelVolLed.Text = My.Resources.Key_ZmVolLed

        '' ラジオボタン
        RadioButtonVolIn.Text = My.Resources.Key_ZmInputVolume
        RadioButtonVolOut.Text = My.Resources.Key_ZmOutputVolume


        ' Scenes 0 to 31 are copied. This must happen before the UpdateAllocation loop, which
        ' fills scene combos from this array.
        ReDim m_SceneChange(31)

        For i = LBound(m_SceneChange) To UBound(m_SceneChange)
            ' Each entry is taken from m_SetData.Scenes(i), so the list follows the current scene
            ' data whenever UpdateDisplay runs.
            m_SceneChange(i) = m_SetData.Scenes(i)
        Next

        '' クロスポイントラベル
        For i = LBound(inoutLabelList) To UBound(inoutLabelList)
            ' Every crosspoint label is filled, including those of switches whose factor hides it,
            ' so switching to crosspoint change later already shows text.
            inoutLabelList(i).Text = GetRmCrosspointsOnData(rmNo, (i + 1))
        Next

        '' SW no
        For i = 0 To ZM_9014_SWITCH_IDX_MAX
            ' Replaces the "#01" style texts set in InitFormControls.
            swNoLabelList(i).Text = GetZmSlotNo(i)
        Next

        '' ファクタセレクト コンボボックス初期化 ＆ データ選択
        For i = 0 To ZM_9014_SWITCH_IDX_MAX
            ''フォームコントロールにリストをセット
            SetFactorSelectComboBox(i, comboBoxFunctions(i))

            ''サーバ設定データの値に合わせる
            item = m_SetData.Rms(OwnRmNoIdx).RmType.Zm9014(i)
            ' The list is loaded just above, so the stored factor can be selected as an index; the
            ' handler sees no change and returns.
            UpdateFactorSelect(i, item)
        Next

        '' 割り当てリスト１～4初期化 ＆　データ選択
        For i = 0 To ZM_9014_SWITCH_IDX_MAX
            ''フォームコントロールにリストをセット
            SetAllocationPointContactComboBox(i, comboBoxPointContacts(i))

            ''サーバ設定データの値に合わせる
            item = m_SetData.Rms(OwnRmNoIdx).RmType.Zm9014(i)
            ' The mode lists are filled just above, because UpdateAllocation selects the stored
            ' mode by index.
            UpdateAllocation(i, item)
        Next

        '' ラジオボタン　入出力ボリューム選択 
        UpdateInOutVolSelect(m_SetData.Rms(OwnRmNoIdx).RmType.Zm9014.InOutVolumeSelect)

        '' 割当てボリュームチェックボックスと、割り当てボリュームLED表示
        DisplayAllocationVolSelLed()

    End Sub

    ''' <summary>
    ''' データの値を検証する
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function ValidateAsignValue() As Boolean
        ' Checks for the first switch, in order 0 to 3, whose factor is crosspoint change but
        ' whose crosspoints are not valid; it focuses that switch's button and returns False.
        Dim rmCrosspointsButtonList As Button() = {ButtonRmCrosspoint1, ButtonRmCrosspoint2, _
                                                   ButtonRmCrosspoint3, ButtonRmCrosspoint4}
        Dim i As Integer

        '' 全てのスイッチ項目を走査
        If m_SetData.Rms.SelectionSystem = enumRmSelectionSystemItem.ALTERNATIVE Then
            ' The check applies only when the panels' selection system is ALTERNATIVE; otherwise
            ' the result is always True.
            For i = 0 To ZM_9014_SWITCH_IDX_MAX '0～3 
                If m_SetData.Rms(OwnRmNoIdx).RmType.Zm9014(i) = enumRmFactorSelect.CROSS_POINT_CHANGE Then

                    ''クロスポイント が 設定無しのとき
                    If Not IsValidRmCrosspoints(OwnRmNo, (i + 1)) Then
                        ' Focus goes to the crosspoint button so the user lands on the switch that
                        ' needs crosspoints set.
                        rmCrosspointsButtonList(i).Focus()
                        '' 異常
                        Return False
                    End If
                End If
            Next
        End If

        '' 正常
        Return True
    End Function

End Class
