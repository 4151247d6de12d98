'++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
' ZM-9011設定コントロール
'--------------------------------------------------------------------------------------------------
Public Class UserControlZm9011

#Region "プロパティ変数"

    ' 設定を行うリモコン番号
    Private m_OwnRmNo As Integer
    ' 設定を行うリモコン番号のインデックス
    Private m_OwnRmNoIdx As Integer

#End Region

#Region "メンバー変数"

    ' ファクター選択コンボボックス用の文字列
    Private m_FactorSelect() As String
    ' ポイントコンタクトスイッチコンボボックス用の文字列
    Private m_PointContact() As String
    ' COUT(CH)コンボボックス用の文字列
    Private m_CoutCh() As String
    ' シーンチェンジコンボボックス用の文字列
    Private m_SceneChange() As String

#End Region

#Region "コンストラクタ"

    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    ' コンストラクタ
    '--------------------------------------------------------------------------------------------------
    ' 引数:  
    ' 戻値:                     
    '--------------------------------------------------------------------------------------------------
    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        Call InitFormControls()

    End Sub

#End Region

#Region "イベント・イベントハンドラ"

    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    ' ユーザーコントロールのロードイベント
    '--------------------------------------------------------------------------------------------------
    ' 引数:           sender : イベント発生元
    '                 e : イベント
    ' 戻値:                     
    '--------------------------------------------------------------------------------------------------
    Private Sub UserControlZm9011_Load(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles Me.Load

        ' 画面表示を更新する
        Call UpdateDisplay(Me.OwnRmNo)

    End Sub

    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    ' ComboBoxFunctionの選択変更後に発生するイベント
    '--------------------------------------------------------------------------------------------------
    ' 引数:           sender : イベント発生元
    '                 e : イベント
    ' 戻値:                     
    '--------------------------------------------------------------------------------------------------
    Private Sub ComboBoxFunction_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
         Handles _
            ComboBoxFunction1.SelectedIndexChanged, _
            ComboBoxFunction2.SelectedIndexChanged, _
            ComboBoxFunction3.SelectedIndexChanged, _
            ComboBoxFunction4.SelectedIndexChanged

        ' sender(コンボボックス)を取得する
        Dim cmb As System.Windows.Forms.ComboBox = CType(sender, System.Windows.Forms.ComboBox)
        ' リモコンスイッチ設定のインデックス
        Dim cmbNoIdx As Integer
        ' スイッチ番号
        Dim cmbNo As Integer
        ' 処理を続ける場合TRUE
        Dim nonSetting As Boolean = False
        ' 選択されたコンボボックス値のインデックス
        Dim selIdx As Integer
        ' コンボボックスリスト
        Dim lst() As System.Windows.Forms.ComboBox = { _
            Me.ComboBoxFunction1, Me.ComboBoxFunction2, Me.ComboBoxFunction3, Me.ComboBoxFunction4}


        ' スイッチ番号を取得する
        cmbNo = GetStringNumber(cmb.Name)
        ' The number GetStringNumber returns for the control name is taken as a 1-based switch
        ' number, so ComboBoxFunction3 gives 3 and index 2 into the four-element lst array and
        ' into Zm9011.
        cmbNoIdx = cmbNo - 1
        ' 以前の値とコンボボックスの値が同じならば処理を終了
        selIdx = Array.IndexOf(m_FactorSelect, cmb.SelectedItem)
        ' This check also stops re-entry. UpdateFactorSelect and UpdateDisplay set SelectedIndex
        ' in code, and that raises this event again. By then the stored factor already equals
        ' selIdx, so the handler does nothing on that second pass. selIdx is the item's position
        ' in m_FactorSelect, which matches the factor constants.
        If m_SetData.Rms(Me.OwnRmNoIdx).RmType.Zm9011(cmbNoIdx) <> selIdx Then

            ' The stored value is still the previous factor here. Only a switch that was a paging
            ' switch must have its event trigger checked before it can change to another factor.
            If m_SetData.Rms(Me.OwnRmNoIdx).RmType.Zm9011(cmbNoIdx) = FACTOR_SELECT_IDX_PAGING_SW Then

                'ページングスイッチの場合は、トリガーイベント設定の有無チェック

                nonSetting = UpdatePagingTriggerClear(Me.OwnRmNoIdx, cmbNoIdx)

                ' The name is inverted: True means continue, either because no trigger used the
                ' switch or because the user agreed and the trigger was cleared. On False the
                ' combo box is set back to the stored factor. That re-raises this event, which the
                ' check at the top ignores. The allocation controls are then redrawn with the
                ' restored SelectedIndex, which is the old factor.
                If nonSetting Then
                    ' データを更新する
                    m_SetData.Rms(Me.OwnRmNoIdx).RmType.Zm9011(cmbNoIdx) = lst(cmbNoIdx).SelectedIndex
                    ' 画面上の割り当てを変える
                    Call UpdateAllocFormControls(cmbNoIdx, lst(cmbNoIdx).SelectedIndex)
                    ' 割り当てを更新する
                    Call UpdateAllocation(cmbNoIdx, lst(cmbNoIdx).SelectedIndex)

                Else
                    ' 選択する前のインデックスに戻す
                    selIdx = m_SetData.Rms(Me.OwnRmNoIdx).RmType.Zm9011(cmbNoIdx)
                    ' ファクターを更新する
                    Call UpdateFactorSelect(cmbNoIdx, selIdx)
                    ' 画面上の割り当てを変える
                    Call UpdateAllocFormControls(cmbNoIdx, lst(cmbNoIdx).SelectedIndex)
                    ' 割り当てを更新する
                    Call UpdateAllocation(cmbNoIdx, lst(cmbNoIdx).SelectedIndex)
                End If
            Else
                ' データを更新する
                m_SetData.Rms(Me.OwnRmNoIdx).RmType.Zm9011(cmbNoIdx) = lst(cmbNoIdx).SelectedIndex
                ' 画面上の割り当てを変える
                Call UpdateAllocFormControls(cmbNoIdx, lst(cmbNoIdx).SelectedIndex)
                ' 割り当てを更新する
                Call UpdateAllocation(cmbNoIdx, lst(cmbNoIdx).SelectedIndex)
            End If
        End If

    End Sub

    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    ' ComboBoxSceneNoが選択変更後に発生するイベント
    '--------------------------------------------------------------------------------------------------
    ' 引数:           sender : イベント発生元
    '                 e : イベント
    ' 戻値:                     
    '--------------------------------------------------------------------------------------------------
    Private Sub ComboBoxSceneNo_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
       Handles _
           ComboBoxSceneNo1.SelectedIndexChanged, _
           ComboBoxSceneNo2.SelectedIndexChanged, _
           ComboBoxSceneNo3.SelectedIndexChanged, _
           ComboBoxSceneNo4.SelectedIndexChanged


        ' sender(コンボボックス)を取得する
        Dim cmb As System.Windows.Forms.ComboBox = CType(sender, System.Windows.Forms.ComboBox)
        ' リモコンスイッチ設定のインデックス
        Dim swNoIdx As Integer
        ' スイッチ番号
        Dim swNo As Integer
        ' 選択されたコンボボックス値のインデックス
        Dim selIdx As Integer
        ' コンボボックスリスト
        Dim lst() As System.Windows.Forms.ComboBox = { _
            Me.ComboBoxSceneNo1, Me.ComboBoxSceneNo2, Me.ComboBoxSceneNo3, Me.ComboBoxSceneNo4}
        ' ファクター用の一時変数
        Dim tempFactor As Integer

        ' スイッチ番号を取得する
        swNo = GetStringNumber(cmb.Name)
        ' Same naming rule as the other handlers: ComboBoxSceneNo2 becomes index 1. The scene list
        ' holds every m_SceneChange entry in order, so SelectedIndex is stored directly as the
        ' scene number.
        swNoIdx = swNo - 1
        ' 選択値のインデックスを取得する
        selIdx = cmb.SelectedIndex
        ' 以前の値とコンボボックスの値が同じならば処理を終了
        If m_SetData.Rms(Me.OwnRmNoIdx).RmType.Zm9011.SceneNo(swNoIdx) <> selIdx Then

            ' ファクター選択を取得
            tempFactor = m_SetData.Rms(Me.OwnRmNoIdx).RmType.Zm9011(swNoIdx)
            ' A scene selection is kept only while the switch's factor is scene change. For any
            ' other factor the new selection is not stored.
            Select Case tempFactor
                ' UpdateAllocation refills this combo box and reselects SceneNo. That raises the
                ' event again, but the value now matches the stored one, so nothing else happens.
                Case FACTOR_SELECT_IDX_SCENE_CHANGE

                    ' シーンチェンジのコンボボックス値を保持する
                    m_SetData.Rms(Me.OwnRmNoIdx).RmType.Zm9011.SceneNo(swNoIdx) = lst(swNoIdx).SelectedIndex
                    ' 割り当てを更新する
                    Call UpdateAllocation(swNoIdx, tempFactor)
            End Select
        End If

    End Sub

    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    ' ComboBoxCoutが選択変更後に発生するイベント
    '--------------------------------------------------------------------------------------------------
    ' 引数:           sender : イベント発生元
    '                 e : イベント
    ' 戻値:                     
    '--------------------------------------------------------------------------------------------------
    Private Sub ComboBoxCoutNo_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
       Handles _
         ComboBoxCoutNo1.SelectedIndexChanged, _
         ComboBoxCoutNo2.SelectedIndexChanged, _
         ComboBoxCoutNo3.SelectedIndexChanged, _
         ComboBoxCoutNo4.SelectedIndexChanged

        ' sender(コンボボックス)を取得する
        Dim cmb As System.Windows.Forms.ComboBox = CType(sender, System.Windows.Forms.ComboBox)
        ' リモコンスイッチ設定のインデックス
        Dim swNoIdx As Integer
        ' スイッチ番号
        Dim swNo As Integer
        ' 選択されたコンボボックス値のインデックス
        Dim selIdx As Integer
        ' Holds the switch's stored factor. It decides whether the COUT choice is accepted.
        Dim tempFactor As Integer

        ' スイッチ番号を取得する
        swNo = GetStringNumber(cmb.Name)
        ' For example, ComboBoxCoutNo4 gives index 3 into CoutNo.
        swNoIdx = swNo - 1
        ' 選択値のインデックスを取得する
        selIdx = Array.IndexOf(m_CoutCh, cmb.SelectedItem)
        ' 以前の値とコンボボックスの値が同じならば処理を終了
        If m_SetData.Rms(Me.OwnRmNoIdx).RmType.Zm9011.CoutNo(swNoIdx) <> selIdx Then

            ' ファクター選択を取得->変更できる際のみ
            tempFactor = m_SetData.Rms(Me.OwnRmNoIdx).RmType.Zm9011(swNoIdx)
            ' selIdx is found by matching the item's text in m_CoutCh, not by its position in the
            ' filtered list. So item "5" stores 4 even when only channels 1, 3 and 5 are listed
            ' and it sits at position 2. Only the point contact factor accepts it.
            Select Case tempFactor
                ' CoutNo therefore always holds channel minus one. UpdateAllocation turns it back
                ' into text to find the item.
                Case FACTOR_SELECT_IDX_POINT_CONTACT_SW

                    ' COUTのコンボボックス値を保持する
                    m_SetData.Rms(Me.OwnRmNoIdx).RmType.Zm9011.CoutNo(swNoIdx) = selIdx
                    ' 割り当てを更新する
                    Call UpdateAllocation(swNoIdx, tempFactor)
            End Select
        End If

    End Sub

    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    ' ComboBoxPointContactが選択変更後に発生するイベント
    '--------------------------------------------------------------------------------------------------
    ' 引数:           sender : イベント発生元
    '                 e : イベント
    ' 戻値:                     
    '--------------------------------------------------------------------------------------------------
    Private Sub ComboBoxPointContact_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles _
         ComboBoxPointContact1.SelectedIndexChanged, _
         ComboBoxPointContact2.SelectedIndexChanged, _
         ComboBoxPointContact3.SelectedIndexChanged, _
         ComboBoxPointContact4.SelectedIndexChanged

        ' sender(コンボボックス)を取得する
        Dim cmb As System.Windows.Forms.ComboBox = CType(sender, System.Windows.Forms.ComboBox)
        ' リモコンスイッチ設定のインデックス
        Dim swNoIdx As Integer
        ' スイッチ番号
        Dim swNo As Integer
        ' 選択されたコンボボックス値のインデックス
        Dim selIdx As Integer
        ' コンボボックスリスト
        Dim lst() As System.Windows.Forms.ComboBox = {Me.ComboBoxPointContact1, _
            Me.ComboBoxPointContact2, _
            Me.ComboBoxPointContact3, _
            Me.ComboBoxPointContact4}
        ' Holds the stored factor. The point contact value is stored only when that factor is
        ' point contact.
        Dim tempFactor As Integer

        ' スイッチ番号を取得する
        swNo = GetStringNumber(cmb.Name)
        ' For example, ComboBoxPointContact1 gives index 0 into PointContactSw.
        swNoIdx = swNo - 1
        ' 選択値のインデックスを取得する
        selIdx = Array.IndexOf(m_PointContact, cmb.SelectedItem)
        ' 以前の値とコンボボックスの値が同じならば処理を終了
        If m_SetData.Rms(Me.OwnRmNoIdx).RmType.Zm9011.PointContactSw(swNoIdx) <> selIdx Then

            ' ファクター選択を取得->変更できる際のみ
            tempFactor = m_SetData.Rms(Me.OwnRmNoIdx).RmType.Zm9011(swNoIdx)

            ' The point contact list holds all of m_PointContact in order, so selIdx and
            ' SelectedIndex agree here. Either one indexes the level and toggle entries.
            Select Case tempFactor
                ' UpdateAllocation reselects the stored value, and the resulting event is ignored
                ' because the values now match.
                Case FACTOR_SELECT_IDX_POINT_CONTACT_SW

                    ' ポイントコンタクトスイッチのコンボボックス値を保持する
                    m_SetData.Rms(Me.OwnRmNoIdx).RmType.Zm9011.PointContactSw(swNoIdx) = lst(swNoIdx).SelectedIndex
                    ' 割り当てを更新する
                    Call UpdateAllocation(swNoIdx, tempFactor)
            End Select
        End If

    End Sub

    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    ' ButtonRmクロスポイントのクリックイベント
    '--------------------------------------------------------------------------------------------------
    ' 引数:           sender : イベント発生元
    '                 e : イベント
    ' 戻値:                     
    '--------------------------------------------------------------------------------------------------
    Private Sub ButtonRmCrosspoint_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
         Handles _
         ButtonRmCrosspoint1.Click, _
         ButtonRmCrosspoint2.Click, _
         ButtonRmCrosspoint3.Click, _
         ButtonRmCrosspoint4.Click

        ' sender(ボタン)を取得する
        Dim btn As System.Windows.Forms.Button = CType(sender, System.Windows.Forms.Button)
        ' リモコンスイッチ設定のインデックス
        Dim swNoIdx As Integer
        ' スイッチ番号
        Dim swNo As Integer
        ' ラベルリスト
        Dim lst() As System.Windows.Forms.Label = {Me.LabelInOut1, Me.LabelInOut2, _
            Me.LabelInOut3, Me.LabelInOut4}

        ' スイッチ番号を取得する
        swNo = GetStringNumber(btn.Name)
        ' The button's 1-based number selects which LabelInOut label is refreshed after the dialog
        ' closes.
        swNoIdx = swNo - 1

        ' リモコンクロスポイント
        My.Forms.FormRmCrosspoint.UserControlRmCrosspoint1.RmNo = Me.OwnRmNo
        ' The crosspoint dialog is given the remote control number and the 1-based switch number,
        ' not the index.
        My.Forms.FormRmCrosspoint.UserControlRmCrosspoint1.SwNo = swNo
        ' ShowDialog blocks until the form closes, so the label read below reflects whatever was
        ' changed in the dialog.
        My.Forms.FormRmCrosspoint.ShowDialog()

        ' INのラベルを更新する
        lst(swNoIdx).Text = GetRmCrosspointsOnData(Me.OwnRmNo, swNo)
    End Sub

#End Region

#Region "メソッド"


    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    ' コントロールフォームを初期化する
    '--------------------------------------------------------------------------------------------------
    ' 引数:       
    ' 戻値:                     
    '--------------------------------------------------------------------------------------------------
    Private Sub InitFormControls()

        ' スイッチNo.ラベルリスト
        Dim lst() As System.Windows.Forms.Label = {Me.LabelSwNo1, Me.LabelSwNo2, _
            Me.LabelSwNo3, Me.LabelSwNo4}
        ' スイッチのインデックス
        Dim i As Integer

        ' ファクター選択値の値(SceneChange)をセットする
        For i = 0 To ZM_9011_SWITCH_IDX_MAX
            ' 割り当てを初期表示する
            Call UpdateAllocFormControls(i, FACTOR_SELECT_IDX_SCENE_CHANGE)
        Next

        ' The bounds are 0 to 3, so the labels read "#01" to "#04" from the two-digit format.
        ' UpdateDisplay later replaces them with GetZmSlotNo text.
        For i = LBound(lst) To UBound(lst)
            ' ラベル
            lst(i).Text = String.Format("#{0:00}", i + 1)
        Next

        ' ファクターのコンボボックス用文字列作成
        ReDim Me.m_FactorSelect(ZM_FACTOR_SELECT_IDX_MAX)
        ' Each string is placed at the index equal to its factor constant. This lets a factor
        ' combo box's SelectedIndex be stored as the factor value and set back from it.
        Me.m_FactorSelect(FACTOR_SELECT_IDX_SCENE_CHANGE) = My.Resources.Key_ZmSceneChange
        ' For example, picking the item at FACTOR_SELECT_IDX_CROSS_POINT_CHANGE stores that
        ' constant in Zm9011.
        Me.m_FactorSelect(FACTOR_SELECT_IDX_CROSS_POINT_CHANGE) = My.Resources.Key_ZmCrossPointChange
        ' The paging switch entry is the one that makes the Function handler check for event
        ' triggers before a change.
        Me.m_FactorSelect(FACTOR_SELECT_IDX_PAGING_SW) = My.Resources.Key_ZmPagingSwitch
        ' The point contact switch entry is the only factor under which the COUT and point contact
        ' choices are stored.
        Me.m_FactorSelect(FACTOR_SELECT_IDX_POINT_CONTACT_SW) = My.Resources.Key_ZmPointContactSwitch
        ' ポイントコンタクトのコンボボックス用文字列作成
        ReDim Me.m_PointContact(ZM_POINT_CONTACT_SW_IDX_MAX)
        ' As with the factors, the array position equals the stored PointContactSw value.
        Me.m_PointContact(ZM_POINT_CONTACT_SW_IDX_LEVEL) = My.Resources.Key_ZmLevel
        ' Level and toggle fill the array up to ZM_POINT_CONTACT_SW_IDX_MAX, and the point contact
        ' combo boxes list them in this order.
        Me.m_PointContact(ZM_POINT_CONTACT_SW_IDX_TOGGLE) = My.Resources.Key_ZmToggle

        ' Twelve COUT channels, indices 0 to 11.
        ReDim Me.m_CoutCh(11)
        ' Index i holds the text of channel i+1.
        For i = 0 To 11
            ' For example, index 0 holds "1" and index 11 holds "12". The COUT handler relies on
            ' this to turn item text back into the stored index.
            Me.m_CoutCh(i) = (i + 1).ToString
        Next

    End Sub

    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    ' ファクター選択を更新する
    '--------------------------------------------------------------------------------------------------
    ' 引数:           slNo : スロットNo.
    '                 factor : ファクター選択
    ' 戻値:                     
    '--------------------------------------------------------------------------------------------------
    Private Sub UpdateFactorSelect(ByVal slNo As Integer, ByVal factor As Integer)

        ' Maps a 0-based switch index to its factor combo box.
        Dim lst() As System.Windows.Forms.ComboBox = { _
           Me.ComboBoxFunction1, Me.ComboBoxFunction2, Me.ComboBoxFunction3, Me.ComboBoxFunction4}

        ' The combo box must already hold the m_FactorSelect items, or this index is out of range.
        ' Setting it raises ComboBoxFunction_SelectedIndexChanged, which returns at once when the
        ' value matches the stored factor.
        lst(slNo).SelectedIndex = factor

    End Sub

    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    ' 割り当てを更新する
    '--------------------------------------------------------------------------------------------------
    ' 引数:           swIdx : スイッチNo.のインデックス
    '                 factor : ファクター選択
    ' 戻値:                     
    '--------------------------------------------------------------------------------------------------
    Private Sub UpdateAllocation(ByVal swIdx As Integer, ByVal factor As Integer)

        ' Parallel arrays of the four switches' allocation controls. Every one is indexed by the
        ' same 0-based swIdx.
        Dim cmbAllocationSceneChanges() As System.Windows.Forms.ComboBox = { _
            Me.ComboBoxSceneNo1, Me.ComboBoxSceneNo2, Me.ComboBoxSceneNo3, Me.ComboBoxSceneNo4}
        ' COUT channel combo boxes. For the point contact factor they are refilled with the
        ' enabled channels below.
        Dim cmbAllocationCouts() As System.Windows.Forms.ComboBox = { _
            Me.ComboBoxCoutNo1, Me.ComboBoxCoutNo2, Me.ComboBoxCoutNo3, Me.ComboBoxCoutNo4}
        ' Point contact combo boxes. UpdateDisplay fills them before this method selects a value
        ' in them.
        Dim cmbAllocationPointContacts() As System.Windows.Forms.ComboBox = { _
            Me.ComboBoxPointContact1, Me.ComboBoxPointContact2, Me.ComboBoxPointContact3, Me.ComboBoxPointContact4}
        ' Crosspoint labels. They show text from GetRmCrosspointsOnData for the 1-based switch
        ' number.
        Dim lblAllocationCrosspoints() As System.Windows.Forms.Label = { _
            Me.LabelInOut1, Me.LabelInOut2, Me.LabelInOut3, Me.LabelInOut4}
        ' Crosspoint buttons, one per switch. Their visibility is set by UpdateAllocFormControls.
        Dim buttonAllocationCrosspoints() As System.Windows.Forms.Button = { _
            Me.ButtonRmCrosspoint1, Me.ButtonRmCrosspoint2, Me.ButtonRmCrosspoint3, Me.ButtonRmCrosspoint4}

        ' Each case refills any list before selecting a stored value in it. Items.Clear drops the
        ' old selection, and an index is only valid once the items exist.
        Select Case factor
            ' Needs m_SceneChange filled, which UpdateDisplay does before it calls this method.
            ' Setting SelectedIndex to SceneNo raises the scene handler, which finds the values
            ' equal and stores nothing.
            Case FACTOR_SELECT_IDX_SCENE_CHANGE

                ' シーンチェンジのコンボボックス項目をセットする
                Call SetAllocationSceneChangeComboBox(swIdx, cmbAllocationSceneChanges(swIdx))
                ' 画面上の割り当てを変える
                Call UpdateAllocFormControls(swIdx, factor)
                ' シーンチェンジのコンボボックス値を指定する
                cmbAllocationSceneChanges(swIdx).SelectedIndex = m_SetData.Rms(Me.OwnRmNoIdx).RmType.Zm9011.SceneNo(swIdx)

            ' The label is read again from the crosspoint data, using the 1-based switch number
            ' swIdx + 1.
            Case FACTOR_SELECT_IDX_CROSS_POINT_CHANGE

                ' 画面上の割り当てを変える
                Call UpdateAllocFormControls(swIdx, factor)
                ' ラベルを更新する
                lblAllocationCrosspoints(swIdx).Text = GetRmCrosspointsOnData(Me.OwnRmNo, swIdx + 1)

            ' A paging switch has no allocation control. Only the visibility change is made.
            Case FACTOR_SELECT_IDX_PAGING_SW

                ' 画面上の割り当てを変える
                Call UpdateAllocFormControls(swIdx, factor)

            ' The COUT list holds only enabled channels, so the stored channel is found by its
            ' text. A channel not in the list clears the selection.
            Case FACTOR_SELECT_IDX_POINT_CONTACT_SW

                ' COUTのコンボボックス項目をセットする
                Call SetCoutChComboBox(swIdx, cmbAllocationCouts(swIdx))
                ' 画面上の割り当てを変える
                Call UpdateAllocFormControls(swIdx, factor)
                ' ポイントコンタクトスイッチのコンボボックス値を指定する
                cmbAllocationPointContacts(swIdx).SelectedIndex = m_SetData.Rms(Me.OwnRmNoIdx).RmType.Zm9011.PointContactSw(swIdx)
                ' For example, CoutNo 4 looks for the text "5". If channels 1, 3 and 5 are
                ' enabled, that is index 2.
                cmbAllocationCouts(swIdx).SelectedIndex = cmbAllocationCouts(swIdx).Items.IndexOf((m_SetData.Rms(Me.OwnRmNoIdx).RmType.Zm9011.CoutNo(swIdx) + 1).ToString)
        End Select

    End Sub

    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    ' 割り当てフォームコントロールを更新する
    '--------------------------------------------------------------------------------------------------
    ' 引数:           slNo : スロットNo.のインデックス
    '                 factor : ファクター選択
    ' 戻値:                     
    '--------------------------------------------------------------------------------------------------
    Private Sub UpdateAllocFormControls(ByVal slNo As Integer, ByVal factor As Integer)

        ' The same per-switch control arrays as in UpdateAllocation, indexed by slNo from 0 to 3.
        Dim cmbAllocationSceneChanges() As System.Windows.Forms.ComboBox = { _
            Me.ComboBoxSceneNo1, Me.ComboBoxSceneNo2, Me.ComboBoxSceneNo3, Me.ComboBoxSceneNo4}
        ' COUT combo boxes, shown only for the point contact factor.
        Dim cmbAllocationCouts() As System.Windows.Forms.ComboBox = { _
            Me.ComboBoxCoutNo1, Me.ComboBoxCoutNo2, Me.ComboBoxCoutNo3, Me.ComboBoxCoutNo4}
        ' Point contact combo boxes, shown together with the COUT combo boxes.
        Dim cmbAllocationPointContacts() As System.Windows.Forms.ComboBox = { _
            Me.ComboBoxPointContact1, Me.ComboBoxPointContact2, Me.ComboBoxPointContact3, Me.ComboBoxPointContact4}
        ' Crosspoint labels, shown only for the crosspoint change factor.
        Dim lblAllocationCrosspoints() As System.Windows.Forms.Label = { _
            Me.LabelInOut1, Me.LabelInOut2, Me.LabelInOut3, Me.LabelInOut4}
        ' Crosspoint buttons, shown with the labels so the dialog can be opened.
        Dim buttonAllocationCrosspoints() As System.Windows.Forms.Button = { _
            Me.ButtonRmCrosspoint1, Me.ButtonRmCrosspoint2, Me.ButtonRmCrosspoint3, Me.ButtonRmCrosspoint4}

        ' Only this switch's controls change. Each case sets all five, so a factor's controls are
        ' never left visible from an earlier factor. A factor value matching no case leaves the
        ' visibility as it was.
        Select Case factor
            ' InitFormControls uses this case to give every switch its first layout, before any
            ' data is loaded.
            Case FACTOR_SELECT_IDX_SCENE_CHANGE

                ' Scene change shows only its scene combo box.
                cmbAllocationSceneChanges(slNo).Visible = True
                cmbAllocationCouts(slNo).Visible = False
                cmbAllocationPointContacts(slNo).Visible = False
                lblAllocationCrosspoints(slNo).Visible = False
                buttonAllocationCrosspoints(slNo).Visible = False

            ' Crosspoint change shows the label and the button that opens the crosspoint dialog.
            Case FACTOR_SELECT_IDX_CROSS_POINT_CHANGE

                cmbAllocationSceneChanges(slNo).Visible = False
                cmbAllocationCouts(slNo).Visible = False
                cmbAllocationPointContacts(slNo).Visible = False
                ' The label shows the current crosspoints. The button beside it edits them.
                lblAllocationCrosspoints(slNo).Visible = True
                buttonAllocationCrosspoints(slNo).Visible = True

            ' Paging switch hides every allocation control.
            Case FACTOR_SELECT_IDX_PAGING_SW

                cmbAllocationSceneChanges(slNo).Visible = False
                cmbAllocationCouts(slNo).Visible = False
                cmbAllocationPointContacts(slNo).Visible = False
                lblAllocationCrosspoints(slNo).Visible = False
                buttonAllocationCrosspoints(slNo).Visible = False

            ' Point contact switch shows the COUT and point contact combo boxes together.
            Case FACTOR_SELECT_IDX_POINT_CONTACT_SW

                cmbAllocationSceneChanges(slNo).Visible = False
                ' COUT channel selection is visible only under this factor, which matches the only
                ' case the COUT handler stores.
                cmbAllocationCouts(slNo).Visible = True
                ' Level or toggle selection is shown next to the COUT channel.
                cmbAllocationPointContacts(slNo).Visible = True
                lblAllocationCrosspoints(slNo).Visible = False
                buttonAllocationCrosspoints(slNo).Visible = False

        End Select

    End Sub

    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    ' ファクター選択のコンボボックスの内容を設定する
    '--------------------------------------------------------------------------------------------------
    ' 引数:           idx : インデックス
    '                 cmd : コンボボックス
    ' 戻値:                     
    '--------------------------------------------------------------------------------------------------
    Private Sub SetFactorSelectComboBox(ByVal idx As Integer, ByRef cmd As ComboBox)

        ' BeginUpdate and EndUpdate hold off redrawing while the whole item list is replaced.
        With cmd

            ' 一度クリア
            .BeginUpdate()
            ' Clearing first keeps repeated UpdateDisplay calls from adding the factors twice.
            .Items.Clear()

            ' リストのセット
            .Items.AddRange(Me.m_FactorSelect)

            ' Redraw resumes with all of m_FactorSelect listed in factor order.
            .EndUpdate()

        End With

    End Sub

    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    ' 割り当てのポイントコンタクトスイッチのコンボボックスの内容を設定する
    '--------------------------------------------------------------------------------------------------
    ' 引数:           idx : インデックス
    '                 cmb : コンボボックス
    ' 戻値:                     
    '--------------------------------------------------------------------------------------------------
    Private Sub SetAllocationPointContactComboBox(ByVal idx As Integer, ByRef cmb As System.Windows.Forms.ComboBox)

        ' Fills the box with the same m_PointContact array each time, so indices match the stored
        ' PointContactSw.
        With cmb

            ' 一度クリア
            .BeginUpdate()
            ' Clearing first avoids duplicate entries when the display is rebuilt.
            .Items.Clear()

            ' リストのセット
            .Items.AddRange(Me.m_PointContact)

            ' The list is complete before UpdateAllocation sets SelectedIndex.
            .EndUpdate()

        End With

    End Sub

    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    ' 割り当てのシーンチェンジのコンボボックスの内容を設定する
    '--------------------------------------------------------------------------------------------------
    ' 引数:           idx : インデックス
    '                 cmb : コンボボックス
    ' 戻値:                     
    '--------------------------------------------------------------------------------------------------
    Private Sub SetAllocationSceneChangeComboBox(ByVal idx As Integer, ByRef cmb As System.Windows.Forms.ComboBox)

        ' The scene list comes from m_SceneChange, which UpdateDisplay rebuilds from the scene
        ' names each time.
        With cmb

            ' 一度クリア
            .BeginUpdate()
            ' Clearing drops the selection, which UpdateAllocation sets again right after this
            ' call.
            .Items.Clear()

            ' リストのセット
            .Items.AddRange(Me.m_SceneChange)

            ' The item order follows m_SceneChange, so item position equals the stored scene
            ' number.
            .EndUpdate()

        End With

    End Sub

    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    ' 割り当てのCout(Ch)のコンボボックスの内容を設定する
    '--------------------------------------------------------------------------------------------------
    ' 引数:           idx : インデックス
    '                 cmb : コンボボックス
    ' 戻値:                     
    '--------------------------------------------------------------------------------------------------
    Private Sub SetCoutChComboBox(ByVal idx As Integer, ByRef cmb As System.Windows.Forms.ComboBox)

        ' Runs over the same 0 to 11 range as m_CoutCh, so the added text matches those entries.
        Dim i As Integer

        ' Unlike the other list setters, this one builds a filtered list. Positions here do not
        ' equal channel indices.
        With cmb

            ' 一度クリア
            .BeginUpdate()
            ' Clearing each time lets the list follow the currently enabled channels.
            .Items.Clear()

            ' 有効なCoutのみリストに追加する
            For i = 0 To 11

                ' Only channels for which EnabledCoutCh returns True are listed. For example, if
                ' channels at indices 0 and 4 qualify, the items are "1" and "5".
                If m_SetData.EnabledCoutCh(i, True) = True Then
                    ' Text is the 1-based channel. It is matched against m_CoutCh by text when
                    ' selected, and by the stored CoutNo + 1 when restored.
                    .Items.Add((i + 1).ToString)
                End If
            Next

            ' Redraw resumes once the enabled channels are listed.
            .EndUpdate()

        End With

    End Sub

    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    ' "Paging Switch" から変更する時にトリガーの設定を解除する.
    '--------------------------------------------------------------------------------------------------
    ' 引数:           rmNoIdx : リモコン番号のインデックス
    '                 swNoIdx : スイッチ番号のインデックス
    ' 戻値:           result : 更新処理を続ける時、True  
    ' 機能説明：
    '       対象スイッチが"Paging Switch"で、
    '       トリガー設定が既に存在する場合、警告メッセージを出し、
    '       Yesの場合、そのスイッチを使用するイベントのトリガーをクリアし、
    '       Noの場合、Falseを返す
    '       （コンボボックス値を元に戻すのは、呼び出し元で）
    '--------------------------------------------------------------------------------------------------
    Private Function UpdatePagingTriggerClear(ByVal rmNoIdx As Integer, _
                                              ByVal swNoIdx As Integer) As Boolean
        ' 返す値
        Dim result As Boolean = False
        ' トリガーを使用するイベントのインデックス
        Dim evIdx As Integer
        ' リモコンとスイッチから求めるスイッチ番号
        Dim nswNo As Integer

        ' rmNoIdx でのスイッチ番号の生成
        nswNo = rmNoIdx * RM_SW_MAX + swNoIdx

        ' スイッチのインデックスが範囲内の場合
        If swNoIdx <= ZM_9011_SWITCH_IDX_MAX Then
            ' ページングスイッチで、そのスイッチのトリガー設定が存在する場合
            If m_SetData.Rms(rmNoIdx).RmType.Zm9011(swNoIdx) = FACTOR_SELECT_IDX_PAGING_SW AndAlso _
                m_SetData.CheckReservedRmAddressSwNoTrigger(nswNo, evIdx) _
            Then
                ' 警告を表示
                If ShowWarning(FormWarning.enumWarning.W00612_CLEAR_TRIGGER, Me) = Windows.Forms.DialogResult.Yes Then
                    ' イベントのトリガーをクリア
                    m_SetData.Events(evIdx).Trigger = 0

                    ' 処理を続ける
                    result = True
                Else
                    ' いいえの時、処理を止める
                    result = False
                End If

            Else
                ' トリガー設定が無いので処理を続ける
                result = True
            End If

        End If

        ' 結果を返す
        Return result

    End Function

#End Region

#Region "public メソッド"


    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    ' 画面表示を更新する
    '--------------------------------------------------------------------------------------------------
    ' 引数:           rmNo : リモコンNo.
    ' 戻値:                     
    '--------------------------------------------------------------------------------------------------
    Public Sub UpdateDisplay(ByVal rmNo As Integer)

        ' Crosspoint labels, refreshed from data for each 1-based switch number.
        Dim labelCrosspoints() As System.Windows.Forms.Label = { _
            Me.LabelInOut1, Me.LabelInOut2, Me.LabelInOut3, Me.LabelInOut4}
        ' Switch number labels, overwriting the "#01" style text set in InitFormControls.
        Dim labelSwNos() As System.Windows.Forms.Label = { _
          Me.LabelSwNo1, Me.LabelSwNo2, Me.LabelSwNo3, Me.LabelSwNo4}

        ' ファクター選択のコンボボックス
        Dim cmbFunctions() As System.Windows.Forms.ComboBox = { _
            Me.ComboBoxFunction1, Me.ComboBoxFunction2, Me.ComboBoxFunction3, Me.ComboBoxFunction4}
        ' Point contact combo boxes, filled in the second loop below.
        Dim cmbPoint() As System.Windows.Forms.ComboBox = { _
          Me.ComboBoxPointContact1, Me.ComboBoxPointContact2, Me.ComboBoxPointContact3, Me.ComboBoxPointContact4}
        ' Loop index over switches 0 to ZM_9011_SWITCH_IDX_MAX.
        Dim i As Integer
        ' Stored factor of the switch being processed.
        Dim tempFactor As Integer

        ' リモコンNo.を保持する
        Me.OwnRmNo = rmNo
        ' タイトルを更新する
        Me.LabelTitle.Text = GetZmTitle(enumRmTypeItem.ZM_9011, rmNo)
        ' アドレス名設定のラベル
        Me.LabelAdr.Text = GetZmAdrCurrent(rmNo)
        ' 見出し部分
        Me.LabelFactorSelect.Text = My.Resources.Key_ZmFactorSelect
        ' The remote control number is stored before any Rms lookup. OwnRmNoIdx is derived from
        ' OwnRmNo, so the title, labels and data below all refer to rmNo.
        Me.LabelAllocation.Text = My.Resources.Key_ZmAllocation

        ' シーンチェンジの表示文字列を更新する
        ReDim Me.m_SceneChange(31)
        ' m_SceneChange is rebuilt with 32 entries, indices 0 to 31, before UpdateAllocation fills
        ' the scene combo boxes from it.
        For i = LBound(Me.m_SceneChange) To UBound(Me.m_SceneChange)
            ' Scene i's name sits at index i, so a combo box position is a scene number.
            Me.m_SceneChange(i) = m_SetData.Scenes(i)
        Next

        ' スイッチクロスポイントの更新をする
        For i = LBound(labelCrosspoints) To UBound(labelCrosspoints)
            ' i + 1 is the 1-based switch number that GetRmCrosspointsOnData expects.
            labelCrosspoints(i).Text = GetRmCrosspointsOnData(rmNo, i + 1)
        Next

        ' リモコンスイッチ
        For i = 0 To ZM_9011_SWITCH_IDX_MAX
            ' スイッチ番号をセットする
            labelSwNos(i).Text = GetZmSlotNo(i)
        Next

        ' ファクター選択のコンボボックスの内容をセットする
        For i = 0 To ZM_9011_SWITCH_IDX_MAX
            ' The list is filled before UpdateFactorSelect picks the stored factor. The event this
            ' raises is ignored because the selection equals the stored value. Allocations are set
            ' in a second loop, after every factor combo box holds its value.
            Call SetFactorSelectComboBox(i, cmbFunctions(i))

            ' ファクタを取得する
            tempFactor = m_SetData.Rms(Me.OwnRmNoIdx).RmType.Zm9011(i)
            ' ファクターを更新する
            Call UpdateFactorSelect(i, tempFactor)
        Next

        ' 割り当てを更新する
        For i = 0 To ZM_9011_SWITCH_IDX_MAX
            ' ポイントコンタクトスイッチのコンボボックスの内容をセットする
            Call SetAllocationPointContactComboBox(i, cmbPoint(i))
            ' ファクタを取得する
            tempFactor = m_SetData.Rms(Me.OwnRmNoIdx).RmType.Zm9011(i)
            ' 割り当てを更新する
            Call UpdateAllocation(i, tempFactor)

        Next

    End Sub

    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    ' 割り当て値の検証
    '--------------------------------------------------------------------------------------------------
    ' 引数:           
    ' 戻値:           割り当てが有効な時、True
    '--------------------------------------------------------------------------------------------------
    Public Function ValidateAsignValue() As Boolean

        ' クロスポイント選択ボタン
        Dim btn() As System.Windows.Forms.Button = { _
            Me.ButtonRmCrosspoint1, Me.ButtonRmCrosspoint2, Me.ButtonRmCrosspoint3, Me.ButtonRmCrosspoint4}
        ' スイッチのインデックス
        Dim i As Integer

        ' 割り当て確認
        If m_SetData.Rms.SelectionSystem = 0 Then

            ' リモコンスイッチ
            For i = 0 To ZM_9011_SWITCH_IDX_MAX

                ' Only switches set to crosspoint change are checked, and only when
                ' SelectionSystem is 0. Other factors need no crosspoint.
                If m_SetData.Rms(Me.OwnRmNoIdx).RmType.Zm9011(i) = FACTOR_SELECT_IDX_CROSS_POINT_CHANGE Then
                    ' ファクター：クロスポイントチェンジの時

                    ' リモコンクロスポイントが未選択状態なら
                    If IsValidRmCrosspoints(Me.OwnRmNo, i + 1) = False Then

                        ' クロスポイントチェンジのコントロールにフォーカスする
                        btn(i).Focus()
                        ' Stops at the first switch with no valid crosspoints, after moving focus
                        ' to that switch's crosspoint button.
                        Return False
                    End If

                End If
            Next

        End If

        ' True when SelectionSystem is not 0, or when every crosspoint change switch passed the
        ' check.
        Return True

    End Function

#End Region

#Region "プロパティ  "

    ''' <summary>
    ''' リモコンNo.プロパティ
    ''' </summary>
    ''' <remarks></remarks>
    Public Property OwnRmNo() As Integer
        Get
            ' A 1-based remote control number, as passed to UpdateDisplay and the crosspoint
            ' dialog.
            Return Me.m_OwnRmNo
        End Get
        Set(ByVal Value As Integer)
            ' Changing this also changes OwnRmNoIdx, which is computed from it.
            Me.m_OwnRmNo = Value
        End Set
    End Property

    ''' <summary>
    ''' リモコンNo.インデックス プロパティ
    ''' </summary>
    ''' <remarks></remarks>
    Public Property OwnRmNoIdx() As Integer
        Get
            ' The index is always computed from OwnRmNo, so OwnRmNo 3 gives Rms index 2.
            Return Me.m_OwnRmNo - 1
        End Get
        Set(ByVal Value As Integer)
            ' The value is kept in m_OwnRmNoIdx. The getter above reads OwnRmNo instead, so reads
            ' follow OwnRmNo.
            Me.m_OwnRmNoIdx = Value
        End Set
    End Property

#End Region

End Class
