''' <summary>
''' Edits the settings of twelve CIN rows, each shown as four combo boxes (use, channel/bank/output
''' selection, volume step, sync output), and writes each user choice straight into m_SetData.Cins.
''' InitFormControls builds the item lists once; UpdateDisplay and the per-row Update methods
''' rebuild each combo's items from m_SetData and select the stored value. The SelectedIndexChanged
''' handlers map the chosen item back to a stored value by its position in the full list, and they
''' find their row from the number in the combo's control name. Paging-disable rows share
''' m_SetData.Paging: SetPagingDisable, SetCinPagingDisable and UpdatePagingDisableOutputComboBox
''' keep its output table and disable flag in step with which rows claim which outputs, and the
''' other rows' lists mark taken outputs with RESERVED.
''' </summary>
Public Class UserControlCin
    ''' <summary>
    ''' Ten use entries whose array index equals their CmbItem value (0 to 9), so UpdateUse can pick
    ''' the entry for a stored Use value by indexing with it.
    ''' </summary>
    Private m_UseMixerItems() As CmbItem
    ''' <summary>
    ''' Placeholder shown in place of the first use entry when CheckReservedCinEventTrigger reports
    ''' the row as reserved; it carries value 0.
    ''' </summary>
    Private m_UseMixerPaging As CmbItem
    ''' <summary>
    ''' Sixteen channel names: slots 0 to 7 are inputs and 8 to 15 are outputs, and a row's
    ''' Selection is an index into this array.
    ''' </summary>
    Private m_ChSelectionItems() As String
    ''' <summary>
    ''' Thirty-two scene names; a load-bank row's Selection is an index into this array.
    ''' </summary>
    Private m_BankSelectionItems() As String
    ''' <summary>
    ''' Twenty step texts in ascending order (0.5 to 10.0 in half steps); VolStep stores the index
    ''' into this array, not the combo position.
    ''' </summary>
    Private m_StepItems() As String
    ''' <summary>
    ''' Thirteen texts: 0 to 11 are the sync outputs and 12 is the off entry.
    ''' </summary>
    Private m_SyncOutItems() As String
    ''' <summary>
    ''' Nine paging-disable output texts: slot 0 is None and slots 1 to 8 are outputs, so a stored
    ''' Selection s means output index s - 1; slots 1 to 8 may carry a RESERVED suffix.
    ''' </summary>
    Private m_ChSelectionOutItems() As String
    ''' <summary>
    ''' Runs InitFormControls after the designer setup because it writes into the labels that
    ''' InitializeComponent creates.
    ''' </summary>
    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        InitFormControls()
    End Sub
    ''' <summary>
    ''' Nothing is drawn until m_SetData is present; after that the whole display is built once at
    ''' load.
    ''' </summary>
    Private Sub UserControlCin_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If (m_SetData Is Nothing) Then Exit Sub
        UpdateDisplay()
    End Sub

    Private Sub ComboBoxUse_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxUse1.SelectedIndexChanged, ComboBoxUse2.SelectedIndexChanged, _
    ComboBoxUse3.SelectedIndexChanged, ComboBoxUse4.SelectedIndexChanged, ComboBoxUse5.SelectedIndexChanged, _
    ComboBoxUse6.SelectedIndexChanged, ComboBoxUse7.SelectedIndexChanged, ComboBoxUse8.SelectedIndexChanged, _
    ComboBoxUse9.SelectedIndexChanged, ComboBoxUse10.SelectedIndexChanged, ComboBoxUse11.SelectedIndexChanged, _
    ComboBoxUse12.SelectedIndexChanged
        ' All twelve use combos share this handler; with no data attached, a selection change has
        ' nothing to update.
        If (m_SetData Is Nothing) Then Exit Sub
        '全てのイベントハンドラ共通処理
        Dim cmb As System.Windows.Forms.ComboBox
        Dim i As Integer
        Dim n As Integer
        Dim useval As Integer
        Dim nmbr As Integer
        Dim cmbitm As CmbItem
        cmb = CType(sender, System.Windows.Forms.ComboBox)
        ' The number in the control name (1 to 12) less one gives the zero-based CIN row used for
        ' every array access below.
        nmbr = GetStringNumber(cmb.Name)
        i = nmbr - 1
        ' Items.Clear in the list-rebuild methods leaves the combo with no selection, which raises
        ' this event with index -1; that case is ignored here.
        If (cmb.SelectedIndex < 0) Then Exit Sub
        cmbitm = CType(cmb.SelectedItem, CmbItem)
        n = cmbitm.Value
        useval = m_SetData.Cins(i).Use
        ' When UpdateUse sets SelectedItem to the value already stored, the event still fires and
        ' returns here, so a refresh never resets the row.
        If (useval = n) Then Exit Sub

        ' A new use invalidates the old selection, step and sync values, so all three go back to
        ' their starting values before the use-specific default is chosen.
        m_SetData.Cins(i).Use = n
        m_SetData.Cins(i).Selection = 0
        m_SetData.Cins(i).VolStep = 0
        m_SetData.Cins(i).SyncOut = enumSYNCOUT.OFF

        Select Case (m_SetData.Cins(i).Use)
            ' The default selection is the first enabled input; if no input is enabled it falls
            ' back to 8, the first output slot. Example: inputs 1 and 2 disabled and input 3
            ' enabled gives Selection 2.
            Case 2, 3, 4, 5 'input ch on, volume step, sync
                m_SetData.Cins(i).Selection = 0 + 8
                For n = 0 To 7
                    If (m_SetData.EnabledInputCh(n)) Then
                        m_SetData.Cins(i).Selection = 0 + n
                        Exit For
                    End If
                Next n
            Case CIN_USE_LOADBANK
                m_SetData.Cins(i).Selection = 0 'scene 1
            Case CIN_USE_PAGINGDISABLE
                m_SetData.Cins(i).Selection = 0 'output 1
        End Select

        '2011/01/21 add↓
        SetPagingDisable()
        '2011/01/21 add↑

        If (m_SetData.Cins(i).Use <> CIN_USE_NONE) Then
            'CIN使用選択されていたら、ボタン排他制御処理呼び出し
            m_SetData.ExclusiveControlCinEventTrigger(-1, i)
            ' The -1 first argument and the row index are passed as they stand to both
            ' exclusive-control calls, which run only when the row has a use other than none.
            m_SetData.ExclusiveControlCinEventBusyInput(-1, i)
        End If

        ' The four combos of this row are rebuilt last so that they show the values reset above,
        ' including the visibility each one has for the new use.
        UpdateUse(i)
        UpdateSelection(i)
        UpdateStep(i)
        UpdateSyncOut(i)

    End Sub
    Private Sub ComboBoxChSel_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxChSel1.SelectedIndexChanged, ComboBoxChSel2.SelectedIndexChanged, _
    ComboBoxChSel3.SelectedIndexChanged, ComboBoxChSel4.SelectedIndexChanged, ComboBoxChSel5.SelectedIndexChanged, _
    ComboBoxChSel6.SelectedIndexChanged, ComboBoxChSel7.SelectedIndexChanged, ComboBoxChSel8.SelectedIndexChanged, _
    ComboBoxChSel9.SelectedIndexChanged, ComboBoxChSel10.SelectedIndexChanged, ComboBoxChSel11.SelectedIndexChanged, _
    ComboBoxChSel12.SelectedIndexChanged
        ' All twelve selection combos share this handler and find their row through the number in
        ' the control name.
        If (m_SetData Is Nothing) Then Exit Sub
        '全てのイベントハンドラ共通処理
        Dim cmb As System.Windows.Forms.ComboBox
        Dim i As Integer
        Dim n As Integer
        Dim selectionid As Integer
        Dim nmbr As Integer
        Dim ChOutList() As String


        cmb = CType(sender, System.Windows.Forms.ComboBox)
        nmbr = GetStringNumber(cmb.Name)
        i = nmbr - 1
        If (cmb.SelectedIndex < 0) Then Exit Sub


        ReDim ChOutList(m_ChSelectionOutItems.Length - 1)
        ' Items can carry a RESERVED suffix, so both the chosen text and the output list are
        ' stripped of it before the text is matched by position.
        Dim selectstr As String = cmb.SelectedItem.ToString.Replace(RESERVED, "")
        For n = LBound(m_ChSelectionOutItems) To UBound(m_ChSelectionOutItems)
            ChOutList(n) = m_ChSelectionOutItems(n).Replace(RESERVED, "")
        Next n

        ' The list searched depends on the row's use. IndexOf returns the first match, so two
        ' entries with the same name resolve to the lower index, and text not in the list gives
        ' -1, which is then stored.
        Select Case m_SetData.Cins(i).Use

            Case CIN_USE_LOADBANK 'load bank
                selectionid = Array.IndexOf(Of String)(m_BankSelectionItems, selectstr)
            Case CIN_USE_PAGINGDISABLE 'paging disable
                selectionid = Array.IndexOf(Of String)(ChOutList, selectstr)
            Case Else
                ' Matching by text is needed because SetChSelectionComboBox lists only enabled
                ' channels, so a combo position does not equal an array slot; for example, with
                ' input 1 disabled, combo position 0 is slot 1.
                selectionid = Array.IndexOf(Of String)(m_ChSelectionItems, selectstr)
        End Select

        If (m_SetData.Cins(i).Selection <> selectionid) Then
            m_SetData.Cins(i).Selection = selectionid

            'Pagingdisableの場合、重複するべきOUTセグメントには"(reserved)"を追加する
            If (m_SetData.Cins(i).Use = CIN_USE_PAGINGDISABLE) Then
                ' Other paging-disable rows that chose the same output are set back to None first.
                ' Setting their SelectedIndex raises this handler for those rows, so their stored
                ' selections also become 0.
                UpdatePagingDisableOutputComboBox(i)
                ' The shared paging output table is then rebuilt from what every paging-disable
                ' combo shows, and finally all twelve selection lists are refreshed so the
                ' RESERVED marks follow the new claims.
                SetCinPagingDisable()
                For n = 0 To 11
                    UpdateSelection(n)
                Next
            End If


        End If
    End Sub
    Private Sub ComboBoxStep_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxStep1.SelectedIndexChanged, ComboBoxStep2.SelectedIndexChanged, _
    ComboBoxStep3.SelectedIndexChanged, ComboBoxStep4.SelectedIndexChanged, ComboBoxStep5.SelectedIndexChanged, _
    ComboBoxStep6.SelectedIndexChanged, ComboBoxStep7.SelectedIndexChanged, ComboBoxStep8.SelectedIndexChanged, _
    ComboBoxStep9.SelectedIndexChanged, ComboBoxStep10.SelectedIndexChanged, ComboBoxStep11.SelectedIndexChanged, _
    ComboBoxStep12.SelectedIndexChanged
        ' All twelve step combos share this handler; their list runs from 10.0 down to 0.5.
        If (m_SetData Is Nothing) Then Exit Sub
        '全てのイベントハンドラ共通処理
        Dim cmb As System.Windows.Forms.ComboBox
        Dim i As Integer
        Dim idx As Integer
        Dim nmbr As Integer
        cmb = CType(sender, System.Windows.Forms.ComboBox)
        nmbr = GetStringNumber(cmb.Name)
        i = nmbr - 1
        If (cmb.SelectedIndex < 0) Then Exit Sub
        ' The position in the ascending m_StepItems array is stored, not the combo position.
        ' Example: choosing the 1.0 text stores 1 even though it appears near the bottom of the
        ' list.
        idx = Array.IndexOf(Of Object)(m_StepItems, cmb.SelectedItem)
        If (m_SetData.Cins(i).VolStep <> idx) Then
            m_SetData.Cins(i).VolStep = idx
        End If

    End Sub
    Private Sub ComboBoxSyncOut_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxSyncOut1.SelectedIndexChanged, ComboBoxSyncOut2.SelectedIndexChanged, _
    ComboBoxSyncOut3.SelectedIndexChanged, ComboBoxSyncOut4.SelectedIndexChanged, ComboBoxSyncOut5.SelectedIndexChanged, _
    ComboBoxSyncOut6.SelectedIndexChanged, ComboBoxSyncOut7.SelectedIndexChanged, ComboBoxSyncOut8.SelectedIndexChanged, _
    ComboBoxSyncOut9.SelectedIndexChanged, ComboBoxSyncOut10.SelectedIndexChanged, ComboBoxSyncOut11.SelectedIndexChanged, _
    ComboBoxSyncOut12.SelectedIndexChanged
        ' All twelve sync-out combos share this handler.
        If (m_SetData Is Nothing) Then Exit Sub
        '全てのイベントハンドラ共通処理
        Dim cmb As System.Windows.Forms.ComboBox
        Dim i As Integer
        Dim idx As Integer
        Dim nmbr As Integer
        cmb = CType(sender, System.Windows.Forms.ComboBox)
        nmbr = GetStringNumber(cmb.Name)
        i = nmbr - 1
        If (cmb.SelectedIndex < 0) Then Exit Sub
        ' The off entry sits first in the combo but is slot 12 of m_SyncOutItems, so choosing it
        ' stores 12; each output n stores n - 1.
        idx = Array.IndexOf(Of Object)(m_SyncOutItems, cmb.SelectedItem)
        If (m_SetData.Cins(i).SyncOut <> idx) Then
            m_SetData.Cins(i).SyncOut = idx
        End If

    End Sub
    ''' <summary>
    ''' Builds every item list once from resources and fixed counts; UpdateSelection and
    ''' UpdateChSelectionOutItems later overwrite channel entries with user names.
    ''' </summary>
    Private Sub InitFormControls()
        Dim lbl() As Label = New Label(11) {LabelCIn1, LabelCIn2, LabelCIn3, LabelCIn4, LabelCIn5, LabelCIn6, LabelCIn7, LabelCIn8, LabelCIn9, LabelCIn10, LabelCIn11, LabelCIn12}
        Dim i As Integer
        Dim v As Double
        '起動中表示
        LabelUse.Text = My.Resources.key_Parameter
        LabelStep.Text = My.Resources.key_Step
        LabelSyncOut.Text = My.Resources.key_SyncOut

        '2014/09/02②↓
        For i = 0 To 11
            ' Row labels are numbered 1 to 12 after the key_CIn resource text.
            lbl(i).Text = My.Resources.key_CIn & (i + 1).ToString
        Next i
        '2014/09/02②↑
        m_UseMixerItems = New CmbItem(9) {}
        m_UseMixerItems(0) = New CmbItem(0, My.Resources.key_None)
        m_UseMixerItems(1) = New CmbItem(1, My.Resources.key_LoadBank)
        m_UseMixerItems(2) = New CmbItem(2, My.Resources.key_VolumeUp)
        m_UseMixerItems(3) = New CmbItem(3, My.Resources.key_VolumeDown)
        m_UseMixerItems(4) = New CmbItem(4, My.Resources.key_ChOn)
        m_UseMixerItems(5) = New CmbItem(5, My.Resources.key_ChMute)
        m_UseMixerItems(6) = New CmbItem(6, My.Resources.key_EmergencyMute)
        m_UseMixerItems(7) = New CmbItem(7, My.Resources.key_Power)
        m_UseMixerItems(8) = New CmbItem(8, My.Resources.Key_CInPagingDisable)
        m_UseMixerItems(9) = New CmbItem(9, RESERVED_BUSYIN)
        ' Shares value 0 with the none entry, so picking it in a row whose Use is 0 changes
        ' nothing.
        m_UseMixerPaging = New CmbItem(0, RESERVED_PAGING)

        m_ChSelectionItems = New String(15) {}
        For i = 0 To 7
            m_ChSelectionItems(i) = My.Resources.Key_In & (i + 1).ToString
        Next i
        For i = 8 To 15
            m_ChSelectionItems(i) = My.Resources.Key_Out & (i + 1 - 8).ToString
        Next i

        m_ChSelectionOutItems = New String(8) {}
        m_ChSelectionOutItems(0) = My.Resources.key_None
        For i = 1 To 8
            ' Slot 0 stays None, and slots 1 to 8 are rewritten by UpdateChSelectionOutItems
            ' before a paging-disable list is shown.
            m_ChSelectionOutItems(i) = My.Resources.Key_Out & (i + 1).ToString
        Next i

        m_BankSelectionItems = New String(31) {}
        For i = 0 To 31
            m_BankSelectionItems(i) = My.Resources.key_Scene & (i + 1).ToString
        Next i

        m_StepItems = New String(19) {}
        For i = 0 To 19
            ' The step is (i + 1) * 0.5, so index 0 gives 0.5 and index 19 gives 10.
            v = (i + 1) * 0.5
            ' Whole numbers get ".0" appended so every entry shows one decimal place: v = 1 gives
            ' "1.0", while v = 1.5 is used as is.
            If (v - CInt(v) = 0) Then
                m_StepItems(i) = v.ToString & ".0" & My.Resources.key_Db
            Else
                m_StepItems(i) = v.ToString & My.Resources.key_Db
            End If
        Next i

        m_SyncOutItems = New String(12) {}
        For i = 0 To 11
            m_SyncOutItems(i) = My.Resources.Key_Cout & (i + 1 - 0).ToString
        Next i
        ' The off text is kept last in the array; SetSyncOutComboBox shows it first.
        m_SyncOutItems(12) = My.Resources.key_Off

    End Sub
    Private Sub UpdateUse(ByVal idx As Integer)
        ' Rows outside 0 to 11 are ignored here and in the other per-row methods.
        If (idx < 0 Or idx > 11) Then Exit Sub
        ' Any failure below, such as a stored Use with no matching entry, jumps to the message at
        ' the end instead of throwing.
        On Error GoTo ErrorHandler

        Dim cmb() As System.Windows.Forms.ComboBox = {ComboBoxUse1, ComboBoxUse2, ComboBoxUse3, ComboBoxUse4, ComboBoxUse5, ComboBoxUse6, ComboBoxUse7, ComboBoxUse8, ComboBoxUse9, ComboBoxUse10, ComboBoxUse11, ComboBoxUse12}

        Dim selectedItm As CmbItem
        Dim b As Boolean = False
        ' A disabled CIN row gets no items and its use combo is hidden.
        If (m_SetData.EnabledCinCh(idx)) Then
            'ChSelectionは使用する
            SetUseMixerComboBox(idx, cmb(idx))
            selectedItm = m_UseMixerItems(m_SetData.Cins(idx).Use)
            '2011/01/21 add↓
            If (m_SetData.CheckReservedCinEventTrigger(idx)) Then
                selectedItm = m_UseMixerPaging
            End If
            '2011/01/21 add↑
            cmb(idx).SelectedItem = selectedItm
            b = True
        End If
        cmb(idx).Visible = b
        Exit Sub
ErrorHandler:
        ' Shows the row and the stored use value that could not be displayed.
        MsgBox("ERROR:UpdateUse cin index=" & idx.ToString & ", use=" & m_SetData.Cins(idx).Use.ToString)
    End Sub

    Private Sub UpdateSelection(ByVal idx As Integer)
        Dim i As Integer
        If (idx < 0 Or idx > 11) Then Exit Sub
        On Error GoTo ErrorHandler
        Dim cmb() As System.Windows.Forms.ComboBox = {ComboBoxChSel1, ComboBoxChSel2, ComboBoxChSel3, ComboBoxChSel4, ComboBoxChSel5, ComboBoxChSel6, ComboBoxChSel7, ComboBoxChSel8, ComboBoxChSel9, ComboBoxChSel10, ComboBoxChSel11, ComboBoxChSel12}

        Dim selectedval As Integer
        Dim selectedItm As String
        Dim b As Boolean = False

        ' The selection combo is shown only for an enabled row whose use is load bank, 2 to 5 or
        ' paging disable; any other use hides it.
        If (m_SetData.EnabledCinCh(idx)) Then
            Select Case m_SetData.Cins(idx).Use
                Case CIN_USE_LOADBANK
                    'BankSelectionは使用する
                    SetBankSelectionComboBox(idx, cmb(idx))
                    selectedval = m_SetData.Cins(idx).Selection
                    ' Selection indexes the full 32-scene list, which is also the combo's full
                    ' item list.
                    selectedItm = m_BankSelectionItems(selectedval)
                    cmb(idx).SelectedItem = selectedItm
                    b = True
                Case 2, 3, 4, 5
                    'ChSelectionは使用する

                    'ChSelectionComboBox Itemsを入力/出力に更新
                    For i = 0 To 7
                        ' Channel entries are refreshed from the current input and output names on
                        ' each call, falling back to the numbered resource text when a name is
                        ' empty.
                        If (String.IsNullOrEmpty(m_SetData.Inputs.Name(i).ToString)) Then
                            m_ChSelectionItems(0 + i) = My.Resources.Key_In & (i + 1).ToString
                        Else
                            m_ChSelectionItems(0 + i) = m_SetData.Inputs.Name(i).ToString
                        End If
                    Next i
                    For i = 0 To 7
                        If (String.IsNullOrEmpty(m_SetData.Outputs.Name(i).ToString)) Then
                            m_ChSelectionItems(8 + i) = My.Resources.Key_Out & (i + 1).ToString
                        Else
                            m_ChSelectionItems(8 + i) = m_SetData.Outputs.Name(i).ToString
                        End If
                    Next
                    SetChSelectionComboBox(idx, cmb(idx))
                    selectedval = m_SetData.Cins(idx).Selection
                    ' Selection indexes the full 16-slot array even though the combo holds only
                    ' enabled channels; the item is then chosen by text.
                    selectedItm = m_ChSelectionItems(selectedval)
                    cmb(idx).SelectedItem = selectedItm
                    b = True
                Case CIN_USE_PAGINGDISABLE

                    ' The output texts and their RESERVED marks must be rebuilt before the list is
                    ' copied into the combo, so the stored selection's text matches the entry
                    ' shown.
                    UpdateChSelectionOutItems(idx)

                    SetChSelectionOutComboBox(idx, cmb(idx))
                    selectedval = m_SetData.Cins(idx).Selection
                    selectedItm = m_ChSelectionOutItems(selectedval)
                    cmb(idx).SelectedItem = selectedItm
                    b = True
                Case Else
            End Select
        End If
        ' Visibility follows whether a case above filled the combo.
        cmb(idx).Visible = b

        Exit Sub
ErrorHandler:
        ' Shows the row and the stored selection that could not be displayed.
        MsgBox("ERROR:UpdateSelection cin index=" & idx.ToString & ", ch/bank selection=" & m_SetData.Cins(idx).Selection.ToString)
    End Sub
    Private Sub UpdateStep(ByVal idx As Integer)
        If (idx < 0 Or idx > 11) Then Exit Sub
        On Error GoTo ErrorHandler

        Dim cmb() As System.Windows.Forms.ComboBox = {ComboBoxStep1, ComboBoxStep2, ComboBoxStep3, ComboBoxStep4, ComboBoxStep5, ComboBoxStep6, ComboBoxStep7, ComboBoxStep8, ComboBoxStep9, ComboBoxStep10, ComboBoxStep11, ComboBoxStep12}
        Dim selectedval As Integer
        Dim selectedItm As String
        Dim b As Boolean = False

        If (m_SetData.EnabledCinCh(idx)) Then
            ' Only uses 2 and 3 show a volume step combo; every other use hides it.
            Select Case m_SetData.Cins(idx).Use
                Case 2, 3
                    'StepComboBox Itemsを更新
                    SetStepComboBox(idx, cmb(idx))
                    selectedval = m_SetData.Cins(idx).VolStep
                    ' VolStep indexes the ascending step array, and the item is then found by text
                    ' in the descending combo list.
                    selectedItm = m_StepItems(selectedval)
                    cmb(idx).SelectedItem = selectedItm
                    b = True
                Case Else
            End Select
        End If
        cmb(idx).Visible = b

        Exit Sub
ErrorHandler:
        ' Shows the row and the stored step that could not be displayed.
        MsgBox("ERROR:UpdateStep cin index=" & idx.ToString & ", step=" & m_SetData.Cins(idx).VolStep.ToString)
    End Sub
    Private Sub UpdateSyncOut(ByVal idx As Integer)
        If (idx < 0 Or idx > 11) Then Exit Sub
        On Error GoTo ErrorHandler

        Dim cmb() As System.Windows.Forms.ComboBox = {ComboBoxSyncOut1, ComboBoxSyncOut2, ComboBoxSyncOut3, ComboBoxSyncOut4, ComboBoxSyncOut5, ComboBoxSyncOut6, ComboBoxSyncOut7, ComboBoxSyncOut8, ComboBoxSyncOut9, ComboBoxSyncOut10, ComboBoxSyncOut11, ComboBoxSyncOut12}
        Dim selectedval As Integer
        Dim selectedItm As String
        Dim b As Boolean = False

        If (m_SetData.EnabledCinCh(idx)) Then
            ' The sync-out combo is shown only for uses 5 and 6.
            Select Case m_SetData.Cins(idx).Use
                Case 5, 6
                    'SyncComboBox Itemsを更新
                    SetSyncOutComboBox(idx, cmb(idx))
                    selectedval = m_SetData.Cins(idx).SyncOut
                    ' SyncOut indexes m_SyncOutItems, where 12 is the off entry.
                    selectedItm = m_SyncOutItems(selectedval)
                    cmb(idx).SelectedItem = selectedItm
                    b = True
                Case Else
            End Select
        End If
        cmb(idx).Visible = b

        Exit Sub
ErrorHandler:
        ' Shows the row and the stored sync value that could not be displayed.
        MsgBox("ERROR:UpdateSyncOut cin index=" & idx.ToString & ", sync out =" & m_SetData.Cins(idx).SyncOut.ToString)
    End Sub
    ''' <summary>
    ''' Fills the use combo with nine entries: a first entry chosen by the row's reservation state,
    ''' then the use entries 1 to 8.
    ''' </summary>
    Private Sub SetUseMixerComboBox(ByVal idx As Integer, ByRef cmb As System.Windows.Forms.ComboBox)

        If (idx < 0 Or idx > 11) Then Exit Sub
        With cmb
            .BeginUpdate()
            .Items.Clear()
            '2011/01/21 add↓
            If (m_SetData.CheckReservedCinEventTrigger(idx)) Then
                .Items.Add(m_UseMixerPaging)
            Else
                If (m_SetData.CheckReservedCinEventBusyInput(idx)) Then
                    .Items.Add(m_UseMixerItems(9))
                Else
                    .Items.Add(m_UseMixerItems(0))
                End If
            End If

            .Items.Add(m_UseMixerItems(1))
            .Items.Add(m_UseMixerItems(2))
            .Items.Add(m_UseMixerItems(3))
            .Items.Add(m_UseMixerItems(4))
            .Items.Add(m_UseMixerItems(5))
            .Items.Add(m_UseMixerItems(6))
            .Items.Add(m_UseMixerItems(7))
            .Items.Add(m_UseMixerItems(8))
            .EndUpdate()
        End With
    End Sub
    ''' <summary>
    ''' Lists only enabled inputs, then only enabled outputs, from the shared channel array, so
    ''' combo positions shift when channels are disabled.
    ''' </summary>
    Private Sub SetChSelectionComboBox(ByVal idx As Integer, ByRef cmb As System.Windows.Forms.ComboBox)

        If (idx < 0 Or idx > 11) Then Exit Sub
        Dim n As Integer
        With cmb
            .BeginUpdate()
            .Items.Clear()
            'Input ch
            For n = 0 To 7
                If (m_SetData.EnabledInputCh(n - 0)) Then
                    .Items.Add(m_ChSelectionItems(n))
                End If
            Next n
            'Output ch
            For n = 8 To 15
                If (m_SetData.EnabledOutputCh(n - 8)) Then
                    .Items.Add(m_ChSelectionItems(n))
                End If
            Next n
            .EndUpdate()
        End With
    End Sub
    ''' <summary>
    ''' All 32 scenes are always listed, so for bank rows the combo position equals the array index.
    ''' </summary>
    Private Sub SetBankSelectionComboBox(ByVal idx As Integer, ByRef cmb As System.Windows.Forms.ComboBox)

        If (idx < 0 Or idx > 11) Then Exit Sub
        With cmb
            .BeginUpdate()
            .Items.Clear()
            .Items.AddRange(m_BankSelectionItems)
            .EndUpdate()
        End With
    End Sub
    ''' <summary>
    ''' Adds the steps in reverse, so the combo shows 10.0 at the top and 0.5 at the bottom.
    ''' </summary>
    Private Sub SetStepComboBox(ByVal idx As Integer, ByRef cmb As System.Windows.Forms.ComboBox)

        If (idx < 0 Or idx > 11) Then Exit Sub
        Dim n As Integer
        With cmb
            .BeginUpdate()
            .Items.Clear()
            For n = 20 - 1 To 0 Step -1
                .Items.Add(m_StepItems(n))
            Next n
            .EndUpdate()
        End With
    End Sub
    ''' <summary>
    ''' The off entry goes first, followed by each enabled sync output in order.
    ''' </summary>
    Private Sub SetSyncOutComboBox(ByVal idx As Integer, ByRef cmb As System.Windows.Forms.ComboBox)

        If (idx < 0 Or idx > 11) Then Exit Sub
        Dim n As Integer
        With cmb
            .BeginUpdate()
            .Items.Clear()
            .Items.Add(m_SyncOutItems(12))
            For n = 0 To 11
                If (m_SetData.EnabledCoutCh(n - 0)) Then
                    .Items.Add(m_SyncOutItems(n))
                End If
            Next n
            .EndUpdate()
        End With
    End Sub
    Private Sub ExclusiveControlOutput(ByVal outidx As Integer)

        ' Accepts output indexes 0 to 7 only and passes them on to m_SetData.
        If (outidx < 0 Or outidx > 7) Then Exit Sub
        '出力モニター（出力インプットセレクト）機能との排他処理
        m_SetData.ExclusiveControlOutInputMonitorOut(outidx)

    End Sub

    ''' <summary>
    ''' None is always listed first, then each enabled output's current text, which may carry a
    ''' RESERVED suffix.
    ''' </summary>
    Private Sub SetChSelectionOutComboBox(ByVal idx As Integer, ByRef cmb As System.Windows.Forms.ComboBox)

        If (idx < 0 Or idx > 11) Then Exit Sub
        Dim n As Integer
        With cmb
            .BeginUpdate()
            .Items.Clear()
            .Items.Add(m_ChSelectionOutItems(0))
            For n = 1 To 8
                If (m_SetData.EnabledOutputCh(n - 1)) Then
                    .Items.Add(m_ChSelectionOutItems(n))
                End If
            Next n
            .EndUpdate()
        End With
    End Sub
    ''' <summary>
    ''' Recomputes the shared paging disable flag from all rows and clears paging outputs that no
    ''' longer belong to a paging-disable row.
    ''' </summary>
    Private Sub SetPagingDisable()
        'すべてのCINのPAGING DISABLEチェック
        'ページングディスエーブルあり->全てのCINページング機能をdisable（全てのoutput=0)
        'ページングディスエーブルなし->全てのCINページング機能をenable
        Dim pgdis As Boolean = False
        Dim j As Integer
        Dim i As Integer
        For i = 0 To 11
            If (m_SetData.EnabledCinCh(i)) Then
                If (m_SetData.Cins(i).Use = CIN_USE_PAGINGDISABLE) Then
                    pgdis = True
                Else
                    For j = 0 To 7
                        ' Paging outputs store 1-based CIN numbers, so row i matches value i + 1.
                        ' Example: if row 2 stops being paging disable, every output holding 3 is
                        ' cleared to 0.
                        If (m_SetData.Paging.Output(j) = i + 1) Then
                            m_SetData.Paging.Output(j) = 0
                        End If
                    Next j
                End If
            End If
        Next i
        ' When the overall flag flips in either direction, all eight paging outputs are cleared
        ' before the new flag is stored.
        If (m_SetData.Paging.Disable <> pgdis) Then
            For j = 0 To 7
                m_SetData.Paging.Output(j) = 0
            Next
        End If
        m_SetData.Paging.Disable = pgdis
    End Sub
    ''' <summary>
    ''' Reports whether any enabled paging-disable row has claimed output coutidx. It returns False
    ''' for an out-of-range or disabled output, because Exit Function leaves the default result.
    ''' </summary>
    Private Function CheckReservedCinPagingOutput(ByVal coutidx As Integer) As Boolean
        If (coutidx < 0 Or coutidx > 7) Then Exit Function
        If (m_SetData.EnabledOutputCh(coutidx) = False) Then Exit Function
        Dim rslt As Boolean = False
        Dim i As Integer
        For i = 0 To 11
            If (m_SetData.EnabledCinCh(i)) Then
                If (m_SetData.Cins(i).Use = CIN_USE_PAGINGDISABLE) Then
                    If (m_SetData.Cins(i).Selection <> 0) Then 'outselection 1st. element="NONE"
                        ' Example: a stored selection of 3 refers to output index 2, so it matches
                        ' coutidx 2.
                        If (m_SetData.Cins(i).Selection - 1 = coutidx) Then 'outselection zero-based, others=1-based
                            rslt = True
                            Exit For
                        End If
                    End If
                End If
            End If
        Next i
        Return rslt
    End Function

    Private Sub UpdateChSelectionOutItems(ByVal idx As Integer)
        '//-----------------------------------------------------------------------
        'ChSelectionComboBox Itemsを更新
        'PagingDisable用Output(1-based)を更新
        '//-----------------------------------------------------------------------
        If (idx < 0 Or idx > 11) Then Exit Sub
        Dim i As Integer
        Dim str As String
        ' The row's own selection, used below so that its own choice is not marked as reserved in
        ' its own list.
        Dim selfcinoutidx As Integer = m_SetData.Cins(idx).Selection
        'OUTPUTリストの番号は、NONE,OUT1...OUT8の9個

        For i = 0 To 7
            If (String.IsNullOrEmpty(m_SetData.Outputs.Name(i).ToString)) Then
                str = My.Resources.Key_Out & (i + 1).ToString
            Else
                str = m_SetData.Outputs.Name(i).ToString
            End If
            ' An output claimed by another row gets the RESERVED suffix; the row's own claim does
            ' not. Example: own selection 2 (output index 1) and another row on output index 4
            ' marks slot 5 but not slot 2.
            If (CheckReservedCinPagingOutput(i) = True AndAlso selfcinoutidx - 1 <> i) Then
                str += RESERVED
            End If
            m_ChSelectionOutItems(1 + i) = str
        Next i

    End Sub
    ''' <summary>
    ''' Rebuilds the paging output table from what the paging-disable combos display rather than
    ''' from the stored selections.
    ''' </summary>
    Private Sub SetCinPagingDisable()
        '//-----------------------------------------------------------------------
        'PagingDisable出力を"None"クリア
        'PagingDisable出力重複時は、ComboBox選択順優先でセットする
        '//-----------------------------------------------------------------------
        Dim i As Integer
        Dim cmb() As System.Windows.Forms.ComboBox = {ComboBoxChSel1, ComboBoxChSel2, ComboBoxChSel3, ComboBoxChSel4, ComboBoxChSel5, ComboBoxChSel6, ComboBoxChSel7, ComboBoxChSel8, ComboBoxChSel9, ComboBoxChSel10, ComboBoxChSel11, ComboBoxChSel12}

        For i = 0 To 7
            ' Every output starts at 0 so that outputs no row claims end up cleared.
            m_SetData.Paging.Output(i) = 0
        Next

        Dim ChOutList() As String
        Dim n As Integer
        ReDim ChOutList(m_ChSelectionOutItems.Length - 1)
        For n = LBound(m_ChSelectionOutItems) To UBound(m_ChSelectionOutItems)
            ChOutList(n) = m_ChSelectionOutItems(n).Replace(RESERVED, "")
        Next n
        ' Rows are scanned in ascending order, so if two rows show the same output, the
        ' higher-numbered row's CIN number is the one kept.
        For i = 0 To 11
            If (m_SetData.EnabledCinCh(i) AndAlso m_SetData.Cins(i).Use = CIN_USE_PAGINGDISABLE) Then
                Dim pgdisbPos As Integer = Array.IndexOf(Of String)(ChOutList, cmb(i).SelectedItem.ToString.Replace(RESERVED, ""))
                Select Case pgdisbPos
                    Case 0 '"NONE"リスト番号
                    Case 1, 2, 3, 4, 5, 6, 7, 8
                        ' Example: row 1 showing slot 3 writes 2 into Paging.Output(2).
                        m_SetData.Paging.Output(pgdisbPos - 1) = i + 1 'CIN番号=1-based)
                End Select
            End If
        Next i

    End Sub

    ''' <summary>
    ''' Makes a newly chosen paging-disable output exclusive by sending every other paging-disable
    ''' row showing the same output back to None.
    ''' </summary>
    Private Sub UpdatePagingDisableOutputComboBox(ByVal idx As Integer)
        '//-----------------------------------------------------------------------
        'PagingDisableで他のCINのOUTと重複したOUTが指定されたCINのSEGMENT以外のOUTSEGMENTから、自分のOUTSEGMENTを削除
        '//-----------------------------------------------------------------------
        If (idx < 0 Or idx > 11) Then Exit Sub
        ' With paging disable off, no row claims are enforced.
        If (m_SetData.Paging.Disable = False) Then Exit Sub
        Dim i As Integer
        Dim cmb() As System.Windows.Forms.ComboBox = {ComboBoxChSel1, ComboBoxChSel2, ComboBoxChSel3, ComboBoxChSel4, ComboBoxChSel5, ComboBoxChSel6, ComboBoxChSel7, ComboBoxChSel8, ComboBoxChSel9, ComboBoxChSel10, ComboBoxChSel11, ComboBoxChSel12}

        Dim ChOutList() As String
        Dim n As Integer
        ReDim ChOutList(m_ChSelectionOutItems.Length - 1)
        Dim selectstr As String = cmb(idx).SelectedItem.ToString.Replace(RESERVED, "")
        For n = LBound(m_ChSelectionOutItems) To UBound(m_ChSelectionOutItems)
            ChOutList(n) = m_ChSelectionOutItems(n).Replace(RESERVED, "")
        Next n
        Dim selectionid As Integer = Array.IndexOf(Of String)(ChOutList, selectstr)
        ' Choosing None claims nothing, so no other row has to change.
        If (selectionid = 0) Then Exit Sub 'NONEだったら、ComboBox更新なし
        For i = 0 To 11
            If (i <> idx AndAlso m_SetData.EnabledCinCh(i)) Then
                Select Case (m_SetData.Cins(i).Use)
                    Case CIN_USE_PAGINGDISABLE
                        Dim pgdisbPos As Integer = Array.IndexOf(Of String)(ChOutList, cmb(i).SelectedItem.ToString.Replace(RESERVED, ""))
                        If (pgdisbPos = selectionid) Then
                            ' Setting index 0 selects None and raises that combo's
                            ' SelectedIndexChanged, which stores 0 for that row and starts its own
                            ' refresh.
                            cmb(i).SelectedIndex = 0
                        End If
                End Select
            End If
        Next i
    End Sub

    ''' <summary>
    ''' Rebuilds all four combos of every row from m_SetData, then brings the shared paging flag and
    ''' output table in line with the current uses.
    ''' </summary>
    Public Sub UpdateDisplay()
        If (m_SetData Is Nothing) Then Exit Sub
        '表示更新
        LabelChSel.Text = My.Resources.key_ChBank
        Dim i As Integer
        For i = 0 To 11
            UpdateUse(i)
            UpdateSelection(i)
            UpdateStep(i)
            UpdateSyncOut(i)
        Next i

        '2011/01/21 add↓
        SetPagingDisable()
        '2011/01/21 add↑

    End Sub
    ''' <summary>
    ''' For each enabled row using 2 to 5 whose selection is an output slot, passes that output on
    ''' for exclusive control with the output monitor feature.
    ''' </summary>
    Public Sub ExclusiveControl()
        '他機能との排他処理
        Dim i As Integer
        Dim j As Integer
        For i = 0 To 11
            If (m_SetData.EnabledCinCh(i)) Then
                Select Case (m_SetData.Cins(i).Use)
                    Case CIN_USE_NONE
                    Case 2, 3, 4, 5
                        j = m_SetData.Cins(i).Selection
                        ' Slots 8 to 15 are outputs; example: selection 10 passes output index 2.
                        If (j >= 8 And j <= 15) Then
                            ExclusiveControlOutput(m_SetData.Cins(i).Selection - 8)
                        End If
                End Select
            End If
        Next
    End Sub

End Class
