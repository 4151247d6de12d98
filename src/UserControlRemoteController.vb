''' <summary>
''' Edits up to sixteen remote controller slots held in m_SetData.Rms and keeps the on-screen
''' controls in step with that data. The edited values are how many slots are used, each slot's
''' address (RmId) and type, and the selection system. At construction InitFormControls sets the
''' label texts and fills the shared lists m_RmIdItems and m_RmTypeItems. Load then builds each
''' combo box's items and selects the stored values, and the change handlers write user choices back
''' into m_SetData. Every handler exits while m_SetData is Nothing, so it must be set before Load or
''' the combo boxes are never filled. Each slot's address list leaves out addresses taken by lower
''' slots, and a later slot that clashes with a new choice is given the old address, which keeps
''' RmIds unique.
''' </summary>
Public Class UserControlRemoteController

    Public Sub New()
        InitializeComponent()
        InitFormControls()
    End Sub

    Private Sub UserControlRemoteController_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Without data nothing is filled and the combo boxes stay empty, so m_SetData has to be
        ' assigned before the control loads.
        If m_SetData Is Nothing = True Then Exit Sub

        Dim i As Integer

        Dim ComboBoxesRmAdr() As ComboBox
        Dim ComboBoxesRmType() As ComboBox
        Dim PanelsRm() As Panel

        PanelsRm = New Panel() _
            {Me.PanelRm1, Me.PanelRm2, Me.PanelRm3, Me.PanelRm4, _
             Me.PanelRm5, Me.PanelRm6, Me.PanelRm7, Me.PanelRm8, _
             Me.PanelRm9, Me.PanelRm10, Me.PanelRm11, Me.PanelRm12, _
             Me.PanelRm13, Me.PanelRm14, Me.PanelRm15, Me.PanelRm16}

        ComboBoxesRmAdr = New ComboBox() _
            {Me.ComboBoxRmAdr1, Me.ComboBoxRmAdr2, Me.ComboBoxRmAdr3, Me.ComboBoxRmAdr4, _
             Me.ComboBoxRmAdr5, Me.ComboBoxRmAdr6, Me.ComboBoxRmAdr7, Me.ComboBoxRmAdr8, _
             Me.ComboBoxRmAdr9, Me.ComboBoxRmAdr10, Me.ComboBoxRmAdr11, Me.ComboBoxRmAdr12, _
             Me.ComboBoxRmAdr13, Me.ComboBoxRmAdr14, Me.ComboBoxRmAdr15, Me.ComboBoxRmAdr16}

        ComboBoxesRmType = New ComboBox() _
            {Me.ComboBoxRmType1, Me.ComboBoxRmType2, Me.ComboBoxRmType3, Me.ComboBoxRmType4, _
             Me.ComboBoxRmType5, Me.ComboBoxRmType6, Me.ComboBoxRmType7, Me.ComboBoxRmType8, _
             Me.ComboBoxRmType9, Me.ComboBoxRmType10, Me.ComboBoxRmType11, Me.ComboBoxRmType12, _
             Me.ComboBoxRmType13, Me.ComboBoxRmType14, Me.ComboBoxRmType15, Me.ComboBoxRmType16}

        ' The number list has one item per count, so the selected index is the count itself, with
        ' index 0 as the "none" entry; this lets RmNum be written straight to SelectedIndex.
        Me.SetRmNumberComboBox(Me.ComboBoxRmNumber)
        ' Setting SelectedIndex can raise ComboBoxRmNumber_SelectedIndexChanged; because RmNum
        ' already equals the index, the handler only refreshes the panels and leaves the data
        ' alone.
        Me.ComboBoxRmNumber.SelectedIndex = m_SetData.Rms.RmNum
        Me.UpdateDisplay()

        ' Slots are filled in order, each list leaving out the addresses of all lower slots, so
        ' slot 1 lists every address and slot 16 only what slots 1 to 15 leave free. Hidden slots
        ' are filled too, so their lists are ready if the count grows.
        For i = LBound(ComboBoxesRmAdr) To UBound(ComboBoxesRmAdr)
            Call SetRmAdrComboBox(idx:=i, cmb:=ComboBoxesRmAdr(i), rmId:=i + 1)
            If i < m_SetData.Rms.RmNum Then
                ' RmId is 1-based while m_RmIdItems is 0-based, so RmId 3 selects m_RmIdItems(2);
                ' the SelectedIndexChanged this raises finds RmId unchanged and does nothing.
                ComboBoxesRmAdr(i).SelectedItem = m_RmIdItems(m_SetData.Rms(i).RmId - 1)
            Else
                ComboBoxesRmAdr(i).SelectedItem = m_RmIdItems(m_SetData.Rms(i).RmId - 1)
            End If
        Next

        For i = LBound(ComboBoxesRmType) To UBound(ComboBoxesRmType)
            Call SetRmTypeComboBox(idx:=i, cmb:=ComboBoxesRmType(i))
            ' The stored type is an index into m_RmTypeItems, so type 2 selects the third type
            ' name.
            ComboBoxesRmType(i).SelectedItem = m_RmTypeItems(m_SetData.Rms(i).RmType.Type)
        Next

    End Sub

    Private Sub ComboBoxRmNumber_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxRmNumber.SelectedIndexChanged

        If m_SetData Is Nothing = True Then Exit Sub

        Dim cmb As ComboBox
        cmb = DirectCast(sender, ComboBox)

        Dim ComboBoxesRmAdr() As ComboBox

        ComboBoxesRmAdr = New ComboBox() _
            {Me.ComboBoxRmAdr1, Me.ComboBoxRmAdr2, Me.ComboBoxRmAdr3, Me.ComboBoxRmAdr4, _
             Me.ComboBoxRmAdr5, Me.ComboBoxRmAdr6, Me.ComboBoxRmAdr7, Me.ComboBoxRmAdr8, _
             Me.ComboBoxRmAdr9, Me.ComboBoxRmAdr10, Me.ComboBoxRmAdr11, Me.ComboBoxRmAdr12, _
             Me.ComboBoxRmAdr13, Me.ComboBoxRmAdr14, Me.ComboBoxRmAdr15, Me.ComboBoxRmAdr16}

        Dim oldRmNum As Integer

        ' Index -1 means nothing is selected, for example while the list is rebuilt, and must not
        ' be written to RmNum.
        If cmb.SelectedIndex < 0 Then Exit Sub

        If m_SetData.Rms.RmNum <> cmb.SelectedIndex Then
            oldRmNum = m_SetData.Rms.RmNum
            m_SetData.Rms.RmNum = cmb.SelectedIndex
        Else
            '何もしない
        End If

        ' Panels are refreshed even when the count did not change, which is the path taken when
        ' Load sets the first index.
        Call UpDateRmPanel()

        ' The parent is recognised by its form name before the cast; in any other host form no
        ' wizard buttons are touched.
        If Me.ParentForm.Name.CompareTo("FormRmWizard") = 0 Then
            CType(Me.ParentForm, FormRmWizard).UpdateOperationButtonChangeRm()
        End If

    End Sub

    Private Sub ComboBoxRmAdr_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxRmAdr1.SelectedIndexChanged, _
                                                                                                                       ComboBoxRmAdr2.SelectedIndexChanged, _
                                                                                                                       ComboBoxRmAdr3.SelectedIndexChanged, _
                                                                                                                       ComboBoxRmAdr4.SelectedIndexChanged, _
                                                                                                                       ComboBoxRmAdr5.SelectedIndexChanged, _
                                                                                                                       ComboBoxRmAdr6.SelectedIndexChanged, _
                                                                                                                       ComboBoxRmAdr7.SelectedIndexChanged, _
                                                                                                                       ComboBoxRmAdr8.SelectedIndexChanged, _
                                                                                                                       ComboBoxRmAdr9.SelectedIndexChanged, _
                                                                                                                       ComboBoxRmAdr10.SelectedIndexChanged, _
                                                                                                                       ComboBoxRmAdr11.SelectedIndexChanged, _
                                                                                                                       ComboBoxRmAdr12.SelectedIndexChanged, _
                                                                                                                       ComboBoxRmAdr13.SelectedIndexChanged, _
                                                                                                                       ComboBoxRmAdr14.SelectedIndexChanged, _
                                                                                                                       ComboBoxRmAdr15.SelectedIndexChanged, _
                                                                                                                       ComboBoxRmAdr16.SelectedIndexChanged

        If m_SetData Is Nothing = True Then Exit Sub

        Dim cmb As ComboBox
        Dim idx As Integer
        Dim idxRm As Integer
        Dim i As Integer
        Dim rmIdPrev As Integer

        cmb = DirectCast(sender, ComboBox)

        ' The slot number comes from GetStringNumber on the combo box's name and is 1-based; idx
        ' is the matching 0-based index into Rms and the control arrays.
        idxRm = GetStringNumber(cmb.Name)
        idx = idxRm - 1

        ' Slots beyond RmNum are hidden and ignored, so selections made while Load fills them do
        ' not change the data.
        If idxRm > m_SetData.Rms.RmNum Then Exit Sub

        If cmb.SelectedIndex < 0 Then Exit Sub

        Dim rmId As Integer
        ' The selected text is matched by value against m_RmIdItems, and adding 1 turns its
        ' position into the 1-based RmId.
        rmId = Array.IndexOf(m_RmIdItems, cmb.SelectedItem) + 1
        If m_SetData.Rms(idx).RmId <> rmId Then

            ' Example: slots 1 to 3 hold RmIds 1, 2, 3 and slot 1 picks RmId 3. UpdateRmAdr sets
            ' slot 1 to 3 and gives slot 3 the freed RmId 1, giving 3, 2, 1.
            UpdateRmAdr(idx, m_SetData.Rms(idx).RmId, rmId)
            ' Every other slot then rebuilds its list from the new assignments, with from and to
            ' equal, so it keeps its RmId but drops addresses now held by lower slots; while RmIds
            ' stay unique the inner search finds nothing to swap.
            For i = 0 To RM_NUM_IDX_MAX
                If i = idx Then Continue For
                UpdateRmAdr(i, m_SetData.Rms(i).RmId, m_SetData.Rms(i).RmId)
            Next
        Else
            '何もしない
        End If

    End Sub

    Private Sub ComboBoxRmType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxRmType1.SelectedIndexChanged, _
                                                                                                                       ComboBoxRmType2.SelectedIndexChanged, _
                                                                                                                       ComboBoxRmType3.SelectedIndexChanged, _
                                                                                                                       ComboBoxRmType4.SelectedIndexChanged, _
                                                                                                                       ComboBoxRmType5.SelectedIndexChanged, _
                                                                                                                       ComboBoxRmType6.SelectedIndexChanged, _
                                                                                                                       ComboBoxRmType7.SelectedIndexChanged, _
                                                                                                                       ComboBoxRmType8.SelectedIndexChanged, _
                                                                                                                       ComboBoxRmType9.SelectedIndexChanged, _
                                                                                                                       ComboBoxRmType10.SelectedIndexChanged, _
                                                                                                                       ComboBoxRmType11.SelectedIndexChanged, _
                                                                                                                       ComboBoxRmType12.SelectedIndexChanged, _
                                                                                                                       ComboBoxRmType13.SelectedIndexChanged, _
                                                                                                                       ComboBoxRmType14.SelectedIndexChanged, _
                                                                                                                       ComboBoxRmType15.SelectedIndexChanged, _
                                                                                                                       ComboBoxRmType16.SelectedIndexChanged


        If m_SetData Is Nothing = True Then Exit Sub

        Dim cmb As ComboBox
        Dim idx As Integer
        Dim idxRm As Integer

        cmb = DirectCast(sender, ComboBox)

        idxRm = GetStringNumber(cmb.Name)
        idx = idxRm - 1

        ' Unlike the address handler there is no check against RmNum, so hidden slots also take
        ' type changes; on Load the stored type is reselected, which leaves it unchanged.
        If cmb.SelectedIndex < 0 Then Exit Sub

        Dim rmType As Integer
        ' The position in m_RmTypeItems is stored directly as the type value, 0 to 3.
        rmType = Array.IndexOf(m_RmTypeItems, cmb.SelectedItem)
        If m_SetData.Rms(idx).RmType.Type <> rmType Then

            m_SetData.Rms(idx).RmType.Type = rmType

        Else
            '何もしない
        End If

    End Sub

    Private Sub RadioButtonSelectionSystem_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonSelectionSystem2.CheckedChanged, RadioButtonSelectionSystem1.CheckedChanged
        If m_SetData Is Nothing = True Then Exit Sub

        Dim idx As Integer
        Dim idxRm As Integer
        Dim selSys As Integer

        Dim rb As RadioButton
        rb = DirectCast(sender, RadioButton)

        ' Button 1 gives idx 0 and button 2 gives idx 1, the two values UpdateSelectionSystem
        ' handles.
        idxRm = GetStringNumber(rb.Name)
        idx = idxRm - 1
        selSys = m_SetData.Rms.SelectionSystem

        If idxRm < 1 Then Exit Sub
        ' Switching buttons raises CheckedChanged on both of them; only the one becoming checked
        ' is acted on, so the value is written once.
        If rb.Checked = False Then Exit Sub

        If m_SetData.Rms.SelectionSystem <> idx Then
            m_SetData.Rms.SelectionSystem = idx
            ' Syncs both buttons from the data; the extra CheckedChanged this raises finds
            ' SelectionSystem already equal and stops.
            Call UpdateSelectionSystem()
        Else
            '何もしない
        End If
    End Sub

    '***********************
    '＊フォームのコントロール初期設定
    '***********************
    Private Sub InitFormControls()
        Dim ComboBoxesRmAdr() As ComboBox
        Dim ComboBoxesRmType() As ComboBox
        Dim LabelsZmIn() As Label

        Dim i As Integer

        LabelsZmIn = New Label() {Me.LabelZmIn1, Me.LabelZmIn2, Me.LabelZmIn3, Me.LabelZmIn4, _
                                  Me.LabelZmIn5, Me.LabelZmIn6, Me.LabelZmIn7, Me.LabelZmIn8, _
                                  Me.LabelZmIn9, Me.LabelZmIn10, Me.LabelZmIn11, Me.LabelZmIn12, _
                                  Me.LabelZmIn13, Me.LabelZmIn14, Me.LabelZmIn15, Me.LabelZmIn16}


        ComboBoxesRmAdr = New ComboBox() _
            {Me.ComboBoxRmAdr1, Me.ComboBoxRmAdr2, Me.ComboBoxRmAdr3, Me.ComboBoxRmAdr4, _
             Me.ComboBoxRmAdr5, Me.ComboBoxRmAdr6, Me.ComboBoxRmAdr7, Me.ComboBoxRmAdr8, _
             Me.ComboBoxRmAdr9, Me.ComboBoxRmAdr10, Me.ComboBoxRmAdr11, Me.ComboBoxRmAdr12, _
             Me.ComboBoxRmAdr13, Me.ComboBoxRmAdr14, Me.ComboBoxRmAdr15, Me.ComboBoxRmAdr16}

        ComboBoxesRmType = New ComboBox() _
            {Me.ComboBoxRmType1, Me.ComboBoxRmType2, Me.ComboBoxRmType3, Me.ComboBoxRmType4, _
             Me.ComboBoxRmType5, Me.ComboBoxRmType6, Me.ComboBoxRmType7, Me.ComboBoxRmType8, _
             Me.ComboBoxRmType9, Me.ComboBoxRmType10, Me.ComboBoxRmType11, Me.ComboBoxRmType12, _
             Me.ComboBoxRmType13, Me.ComboBoxRmType14, Me.ComboBoxRmType15, Me.ComboBoxRmType16}

        Me.LabelTitle.Text = My.Resources.Key_Zm9011To9014LItem
        Me.LabelRmNumber.Text = My.Resources.Key_ZmNumberOfEquipment
        Me.LabelSelectionSystem.Text = My.Resources.Key_ZmSelectionSystem
        Me.RadioButtonSelectionSystem1.Text = My.Resources.Key_ZmAlternativeSelect
        Me.RadioButtonSelectionSystem2.Text = My.Resources.Key_ZmSimultaneousSelet
        Me.LabelAddressA.Text = My.Resources.Key_ZmItemAddress
        Me.LabelAddressB.Text = My.Resources.Key_ZmItemAddress
        Me.LabelModelA.Text = My.Resources.Key_ZmItemModel
        Me.LabelModelB.Text = My.Resources.Key_ZmItemModel

        For i = LBound(LabelsZmIn) To UBound(LabelsZmIn)
            ' The row labels read "01" to "16", one per slot.
            LabelsZmIn(i).Text = String.Format("{0:00}", i + 1)
        Next

        ' m_RmIdItems holds one entry per RmId, and entry i is formatted with i, so RmId n is
        ' shown with n-1. SetRmAdrComboBox builds its items the same way, which lets SelectedItem
        ' and Array.IndexOf match them by text.
        ReDim m_RmIdItems(RM_NUM_IDX_MAX)
        For i = LBound(m_RmIdItems) To UBound(m_RmIdItems)
            m_RmIdItems(i) = String.Format(My.Resources.Key_ZmAddress, i)
        Next

        ' Four type names; the index of each one is the value stored in RmType.Type.
        ReDim m_RmTypeItems(3)
        m_RmTypeItems(0) = My.Resources.Key_Zm9011
        m_RmTypeItems(1) = My.Resources.Key_Zm9012
        m_RmTypeItems(2) = My.Resources.Key_Zm9013
        m_RmTypeItems(3) = My.Resources.Key_Zm9014

    End Sub

    '****************************
    'コントロールを再表示（選択放送）
    '****************************
    Private Sub UpdateSelectionSystem()
        ' Values other than 0 and 1 leave both buttons as they are.
        Select Case m_SetData.Rms.SelectionSystem
            Case 0
                Me.RadioButtonSelectionSystem1.Checked = True
                Me.RadioButtonSelectionSystem2.Checked = False

            Case 1
                Me.RadioButtonSelectionSystem1.Checked = False
                Me.RadioButtonSelectionSystem2.Checked = True
        End Select
    End Sub
    '****************************
    'コントロールを再表示（リモコン）
    '****************************
    Private Sub UpDateRmPanel()
        If m_SetData Is Nothing = True Then Exit Sub

        Dim i As Integer

        Dim PanelsRm() As Panel

        PanelsRm = New Panel() _
            {Me.PanelRm1, Me.PanelRm2, Me.PanelRm3, Me.PanelRm4, _
             Me.PanelRm5, Me.PanelRm6, Me.PanelRm7, Me.PanelRm8, _
             Me.PanelRm9, Me.PanelRm10, Me.PanelRm11, Me.PanelRm12, _
             Me.PanelRm13, Me.PanelRm14, Me.PanelRm15, Me.PanelRm16}

        ' Slots below RmNum are shown: RmNum 10 shows panels 1 to 10 and hides panels 11 to 16.
        For i = LBound(PanelsRm) To UBound(PanelsRm)
            If i < m_SetData.Rms.RmNum Then
                PanelsRm(i).Visible = True
            Else
                PanelsRm(i).Visible = False
            End If
        Next

        ' The A heading set appears once any slot is in use and the B set only beyond eight slots;
        ' RmNum 0 (the "none" choice), or any value outside 1 to 16, hides both.
        Select Case m_SetData.Rms.RmNum
            Case 1, 2, 3, 4, 5, 6, 7, 8
                Me.PictureBoxMarkA.Visible = True
                Me.LabelAddressA.Visible = True
                Me.LabelModelA.Visible = True

                Me.PictureBoxMarkB.Visible = False
                Me.LabelAddressB.Visible = False
                Me.LabelModelB.Visible = False

            Case 9, 10, 11, 12, 13, 14, 15, 16
                Me.PictureBoxMarkA.Visible = True
                Me.LabelAddressA.Visible = True
                Me.LabelModelA.Visible = True

                Me.PictureBoxMarkB.Visible = True
                Me.LabelAddressB.Visible = True
                Me.LabelModelB.Visible = True

            Case Else
                Me.PictureBoxMarkA.Visible = False
                Me.LabelAddressA.Visible = False
                Me.LabelModelA.Visible = False

                Me.PictureBoxMarkB.Visible = False
                Me.LabelAddressB.Visible = False
                Me.LabelModelB.Visible = False
        End Select

    End Sub

    Private Sub SetRmNumberComboBox(ByRef cmb As ComboBox)

        Dim i As Integer

        With cmb
            .BeginUpdate()
            .Items.Clear()
            ' The loop includes RM_NUM_MAX, so item i stands for i controllers and index 0 shows
            ' the "none" text.
            For i = 0 To RM_NUM_MAX
                If i = 0 Then
                    .Items.Add(My.Resources.key_None)
                Else
                    .Items.Add(i.ToString)
                End If
            Next
            .EndUpdate()
        End With

    End Sub

    Private Sub SetRmAdrComboBox(ByVal idx As Integer, ByRef cmb As ComboBox, ByVal rmId As Integer)
        ' An out-of-range index or RmId leaves the combo box unchanged; rmId is used only for this
        ' check.
        If idx < 0 Or idx > RM_NUM_IDX_MAX Then Exit Sub
        If rmId < 1 Or rmId > RM_NUM_MAX Then Exit Sub

        Dim i As Integer
        Dim j As Integer
        Dim rmIdCurr As Integer

        Dim rmIdExistArray() As Boolean

        ReDim rmIdExistArray(RM_NUM_IDX_MAX)
        For i = LBound(rmIdExistArray) To UBound(rmIdExistArray)
            rmIdExistArray(i) = False
        Next
        ' Marks the RmIds of lower slots as taken. Slots at or above idx are not considered, so an
        ' address held by a higher slot stays offered here and any clash is settled by the swap in
        ' UpdateRmAdr.
        For i = 0 To RM_NUM_IDX_MAX
            If i >= idx Then Exit For
            ' RmId - 1 is the 0-based flag position, the same mapping m_RmIdItems uses.
            rmIdExistArray(m_SetData.Rms(i).RmId - 1) = True
        Next

        With cmb
            .BeginUpdate()
            .Items.Clear()
            For i = LBound(rmIdExistArray) To UBound(rmIdExistArray)
                If rmIdExistArray(i) = False Then
                    ' The text is built exactly like m_RmIdItems(i), so selecting by an
                    ' m_RmIdItems entry matches these items by value.
                    .Items.Add(String.Format(My.Resources.Key_ZmAddress, i))
                End If
            Next
            .EndUpdate()
        End With

    End Sub

    Private Sub SetRmTypeComboBox(ByVal idx As Integer, ByRef cmb As ComboBox)
        ' Only the index is checked; every slot receives the same four type names.
        If idx < 0 Or idx > RM_NUM_IDX_MAX Then Exit Sub

        With cmb
            .BeginUpdate()
            .Items.Clear()
            .Items.AddRange(m_RmTypeItems)
            .EndUpdate()
        End With
    End Sub

    ''' <summary>
    ''' Assigns rmIdTo to slot idx, then gives rmIdFrom to any higher slot that held rmIdTo, so the
    ''' two slots swap addresses and no address is used twice.
    ''' </summary>
    Private Sub UpdateRmAdr(ByVal idx As Integer, ByVal rmIdFrom As Integer, ByVal rmIdTo As Integer)
        If m_SetData Is Nothing = True Then Exit Sub
        If rmIdFrom < 1 Or rmIdFrom > RM_NUM_MAX Then Exit Sub
        If rmIdTo < 1 Or rmIdTo > RM_NUM_MAX Then Exit Sub

        Dim i As Integer
        Dim j As Integer
        Dim rmIdCurr As Integer

        Dim ComboBoxesRmAdr() As ComboBox

        ComboBoxesRmAdr = New ComboBox() _
            {Me.ComboBoxRmAdr1, Me.ComboBoxRmAdr2, Me.ComboBoxRmAdr3, Me.ComboBoxRmAdr4, _
             Me.ComboBoxRmAdr5, Me.ComboBoxRmAdr6, Me.ComboBoxRmAdr7, Me.ComboBoxRmAdr8, _
             Me.ComboBoxRmAdr9, Me.ComboBoxRmAdr10, Me.ComboBoxRmAdr11, Me.ComboBoxRmAdr12, _
             Me.ComboBoxRmAdr13, Me.ComboBoxRmAdr14, Me.ComboBoxRmAdr15, Me.ComboBoxRmAdr16}

        ' The data is updated before the combo box is refilled and reselected, so the
        ' SelectedIndexChanged raised by the selection sees the RmId unchanged and does not call
        ' back into this method.
        m_SetData.Rms(idx).RmId = rmIdTo
        Call SetRmAdrComboBox(idx, ComboBoxesRmAdr(idx), rmIdTo)
        ComboBoxesRmAdr(idx).SelectedItem = m_RmIdItems(rmIdTo - 1)

        ' Only higher slots are searched because a slot's list never offers an address held by a
        ' lower slot, so a clash can only be with a later one; the last slot has nothing after it.
        If idx < RM_NUM_IDX_MAX Then
            j = idx + 1
            For i = j To RM_NUM_IDX_MAX
                If rmIdTo = m_SetData.Rms(i).RmId Then
                    rmIdCurr = m_SetData.Rms(i).RmId
                    m_SetData.Rms(i).RmId = rmIdFrom
                    Call SetRmAdrComboBox(i, ComboBoxesRmAdr(i), rmIdFrom)
                    ' Same order as for slot idx: data first, then the list built from lower
                    ' slots, then the selection.
                    ComboBoxesRmAdr(i).SelectedItem = m_RmIdItems(rmIdFrom - 1)
                End If
            Next
        End If


    End Sub

    Private Sub UpdateDisplay()
        If m_SetData Is Nothing = True Then Exit Sub

        Call UpdateSelectionSystem()
        Call UpDateRmPanel()
    End Sub

    ''' <summary>
    ''' Public entry for the host to refresh the selection-system buttons and the panel visibility
    ''' after it changes m_SetData; the address and type lists are not rebuilt.
    ''' </summary>
    Public Sub UpdateDisplayDirect()
        Call UpdateDisplay()
    End Sub

    ''' <summary>
    ''' Display strings shared by all address combo boxes, indexed by RmId minus 1 and filled in
    ''' InitFormControls.
    ''' </summary>
    Private m_RmIdItems() As String
    ''' <summary>
    ''' Type names in stored-type order, 0 to 3.
    ''' </summary>
    Private m_RmTypeItems() As String
End Class
