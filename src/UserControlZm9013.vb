''' <summary>
''' Edits the Zm9013 switch settings of one Rms entry, chosen by OwnRmNo, through eight rows of
''' controls. In each row a function combo picks a factor: scene change, crosspoint change, paging
''' switch or point contact switch. The allocation controls for that factor are shown beside it, and
''' the others in the row are hidden. UpdateDisplay must run with a number before the handlers do
''' useful work, because it sets OwnRmNo, fills the lookup arrays and lists, and pushes the stored
''' values into the combos. Each change handler turns the sender's name into a switch index and
''' writes to m_SetData only when the new choice differs from the stored value. Because of that
''' check, selections made in code while loading fall through without effect. UpdateAllocation and
''' UpdateAllocFormControls refill, show and select a row's allocation controls from the stored
''' data, and ValidateAsignValue checks crosspoint rows.
''' </summary>
Public Class UserControlZm9013
    Private m_OwnRmNoIdx As Integer
    Private m_OwnRmNo As Integer
    ''' <summary>
    ''' Display strings placed at the positions given by the ZM_FACTOR_SELECT_IDX constants and
    ''' added to every function combo in that order, so a function combo's SelectedIndex equals the
    ''' factor value stored for that switch.
    ''' </summary>
    Private m_FactorSelect As String()
    ''' <summary>
    ''' Display strings at the ZM_POINT_CONTACT_SW_IDX positions, listed in that order, so a point
    ''' contact combo's index equals the stored PointContactSw value.
    ''' </summary>
    Private m_PointContact As String()
    ''' <summary>
    ''' Channel texts "1" to "12" at indexes 0 to 11; a channel's index here is what CoutNo stores.
    ''' </summary>
    Private m_CoutCh As String()
    ''' <summary>
    ''' Scene names copied from m_SetData.Scenes by each UpdateDisplay call; stays Nothing until
    ''' then, so a scene combo cannot be filled before the first display.
    ''' </summary>
    Private m_SceneChange As String()

    Public Sub New()
        InitializeComponent()
        ' Runs before any data is loaded: the lookup arrays exist from here on, but m_SceneChange
        ' waits for UpdateDisplay.
        InitFormControls()
    End Sub

#Region " EVENT PROCEDURE"

    Private Sub UserControlZm9013_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        ' Loads the controls for whatever OwnRmNo holds at load time; callers can set it earlier
        ' or call UpdateDisplay again later with another number.
        UpdateDisplay(Me.OwnRmNo)
    End Sub

    Private Sub ComboBoxFunction_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxFunction1.SelectedIndexChanged, _
                                                                                                                   ComboBoxFunction2.SelectedIndexChanged, _
                                                                                                                   ComboBoxFunction3.SelectedIndexChanged, _
                                                                                                                   ComboBoxFunction4.SelectedIndexChanged, _
                                                                                                                   ComboBoxFunction5.SelectedIndexChanged, _
                                                                                                                   ComboBoxFunction6.SelectedIndexChanged, _
                                                                                                                   ComboBoxFunction7.SelectedIndexChanged, _
                                                                                                                   ComboBoxFunction8.SelectedIndexChanged
        ' One handler serves all eight function combos, so the row comes from the sender rather
        ' than from the handler.
        Dim cb As ComboBox = DirectCast(sender, ComboBox)
        ' The number returned is treated as 1-based; taking one away gives the index into the
        ' eight-control arrays below.
        Dim no As Integer = GetStringNumber(cb.Name)
        Dim swNoIdx As Integer = no - 1
        Dim cm As ComboBox()
        Dim setting As Integer
        Dim clear As Boolean = False
        Dim selected As Integer

        cm = New ComboBox() {ComboBoxFunction1, _
                             ComboBoxFunction2, _
                             ComboBoxFunction3, _
                             ComboBoxFunction4, _
                             ComboBoxFunction5, _
                             ComboBoxFunction6, _
                             ComboBoxFunction7, _
                             ComboBoxFunction8}

        clear = False
        ' Finds the chosen text's position in m_FactorSelect, which is the factor constant itself;
        ' with no selected item the result is -1.
        selected = Array.IndexOf(m_FactorSelect, cb.SelectedItem)

        ' Setting a function combo in code (UpdateFactorSelect) raises this event again, and this
        ' equality check makes that nested call a no-op.
        If m_SetData.Rms(OwnRmNoIdx).RmType.Zm9013(swNoIdx) <> selected Then

            ' Leaving the paging switch factor may break an event that uses this switch as its
            ' trigger, so UpdatePagingTriggerClear asks the user first.
            If m_SetData.Rms(OwnRmNoIdx).RmType.Zm9013(swNoIdx) = ZM_FACTOR_SELECT_IDX_PAGING_SWITCH Then
                clear = UpdatePagingTriggerClear(OwnRmNoIdx, swNoIdx)
                If clear = True Then
                    ' The user accepted clearing the trigger, so the new factor is stored and the
                    ' row's allocation controls are switched to it.
                    m_SetData.Rms(OwnRmNoIdx).RmType.Zm9013(swNoIdx) = cm(swNoIdx).SelectedIndex
                    UpdateAllocFormControls(swNoIdx, cm(swNoIdx).SelectedIndex)
                    UpdateAllocation(swNoIdx, cm(swNoIdx).SelectedIndex)
                Else
                    ' The user declined, so the old factor is put back into the combo. This raises
                    ' the event again, which does nothing because the stored value now matches.
                    ' After that, cm(swNoIdx).SelectedIndex below reads the old factor, and the
                    ' row is redrawn for paging again.
                    setting = m_SetData.Rms(OwnRmNoIdx).RmType.Zm9013(swNoIdx)
                    UpdateFactorSelect(swNoIdx, setting)
                    UpdateAllocFormControls(swNoIdx, cm(swNoIdx).SelectedIndex)
                    UpdateAllocation(swNoIdx, cm(swNoIdx).SelectedIndex)
                End If
            Else
                ' No trigger can depend on the old factor, so the new one is stored at once.
                m_SetData.Rms(OwnRmNoIdx).RmType.Zm9013(swNoIdx) = cm(swNoIdx).SelectedIndex
                UpdateAllocFormControls(swNoIdx, cm(swNoIdx).SelectedIndex)
                UpdateAllocation(swNoIdx, cm(swNoIdx).SelectedIndex)
            End If
        End If
    End Sub

    Private Sub ComboBoxSceneNo_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxSceneNo1.SelectedIndexChanged, _
                                                                                                                   ComboBoxSceneNo2.SelectedIndexChanged, _
                                                                                                                   ComboBoxSceneNo3.SelectedIndexChanged, _
                                                                                                                   ComboBoxSceneNo4.SelectedIndexChanged, _
                                                                                                                   ComboBoxSceneNo5.SelectedIndexChanged, _
                                                                                                                   ComboBoxSceneNo6.SelectedIndexChanged, _
                                                                                                                   ComboBoxSceneNo7.SelectedIndexChanged, _
                                                                                                                   ComboBoxSceneNo8.SelectedIndexChanged
        Dim cb As ComboBox = DirectCast(sender, ComboBox)
        Dim no As Integer = GetStringNumber(cb.Name)
        Dim swNoIdx As Integer = no - 1
        Dim cm As ComboBox()
        Dim factor As Integer
        Dim selected As Integer

        cm = New ComboBox() {ComboBoxSceneNo1, _
                             ComboBoxSceneNo2, _
                             ComboBoxSceneNo3, _
                             ComboBoxSceneNo4, _
                             ComboBoxSceneNo5, _
                             ComboBoxSceneNo6, _
                             ComboBoxSceneNo7, _
                             ComboBoxSceneNo8}

        ' The scene combo lists every m_SceneChange entry in order, so its index is the scene
        ' number stored, with no lookup needed.
        selected = cb.SelectedIndex

        If m_SetData.Rms(OwnRmNoIdx).RmType.Zm9013.SceneNo(swNoIdx) <> selected Then
            factor = m_SetData.Rms(OwnRmNoIdx).RmType.Zm9013(swNoIdx)
            ' Scene numbers are kept only while the row's factor is scene change; otherwise the
            ' choice is ignored and not saved.
            If factor = ZM_FACTOR_SELECT_IDX_SCENE_CHANGE Then
                m_SetData.Rms(OwnRmNoIdx).RmType.Zm9013.SceneNo(swNoIdx) = cm(swNoIdx).SelectedIndex
                UpdateAllocation(swNoIdx, factor)
            End If
        End If
    End Sub

    Private Sub ComboBoxCoutNo_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxCoutNo1.SelectedIndexChanged, _
                                                                                                                ComboBoxCoutNo2.SelectedIndexChanged, _
                                                                                                                ComboBoxCoutNo3.SelectedIndexChanged, _
                                                                                                                ComboBoxCoutNo4.SelectedIndexChanged, _
                                                                                                                ComboBoxCoutNo5.SelectedIndexChanged, _
                                                                                                                ComboBoxCoutNo6.SelectedIndexChanged, _
                                                                                                                ComboBoxCoutNo7.SelectedIndexChanged, _
                                                                                                                ComboBoxCoutNo8.SelectedIndexChanged

        Dim cb As ComboBox = DirectCast(sender, ComboBox)
        Dim no As Integer = GetStringNumber(cb.Name)
        Dim swNoIdx As Integer = no - 1
        Dim cm As ComboBox()
        Dim factor As Integer
        Dim selected As Integer

        cm = New ComboBox() {ComboBoxCoutNo1, _
                             ComboBoxCoutNo2, _
                             ComboBoxCoutNo3, _
                             ComboBoxCoutNo4, _
                             ComboBoxCoutNo5, _
                             ComboBoxCoutNo6, _
                             ComboBoxCoutNo7, _
                             ComboBoxCoutNo8}

        ' The channel combo lists only enabled channels, so its SelectedIndex can differ from the
        ' channel's index. The position of the item's text in m_CoutCh is used instead.
        selected = Array.IndexOf(m_CoutCh, cb.SelectedItem)

        If m_SetData.Rms(OwnRmNoIdx).RmType.Zm9013.CoutNo(swNoIdx) <> selected Then
            factor = m_SetData.Rms(OwnRmNoIdx).RmType.Zm9013(swNoIdx)
            ' The channel belongs to the point contact switch factor, so it is only saved while
            ' the row uses that factor.
            If factor = ZM_FACTOR_SELECT_IDX_POINT_CONTACT_SW Then
                ' This stores the channel's place in m_CoutCh ("5" gives 4), the same value the
                ' comparison above uses.
                m_SetData.Rms(OwnRmNoIdx).RmType.Zm9013.CoutNo(swNoIdx) = selected
                UpdateAllocation(swNoIdx, factor)
            End If
        End If

    End Sub

    Private Sub ComboBoxPointContact_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxPointContact1.SelectedIndexChanged, _
                                                                                                                       ComboBoxPointContact2.SelectedIndexChanged, _
                                                                                                                       ComboBoxPointContact3.SelectedIndexChanged, _
                                                                                                                       ComboBoxPointContact4.SelectedIndexChanged, _
                                                                                                                       ComboBoxPointContact5.SelectedIndexChanged, _
                                                                                                                       ComboBoxPointContact6.SelectedIndexChanged, _
                                                                                                                       ComboBoxPointContact7.SelectedIndexChanged, _
                                                                                                                       ComboBoxPointContact8.SelectedIndexChanged
        Dim cb As ComboBox = DirectCast(sender, ComboBox)
        Dim no As Integer = GetStringNumber(cb.Name)
        Dim swNoIdx As Integer = no - 1
        Dim cm As ComboBox()
        Dim factor As Integer
        Dim selected As Integer

        cm = New ComboBox() {ComboBoxPointContact1, _
                             ComboBoxPointContact2, _
                             ComboBoxPointContact3, _
                             ComboBoxPointContact4, _
                             ComboBoxPointContact5, _
                             ComboBoxPointContact6, _
                             ComboBoxPointContact7, _
                             ComboBoxPointContact8}

        ' The point contact combo holds m_PointContact in order, so this position and the combo's
        ' SelectedIndex, stored below, are the same number.
        selected = Array.IndexOf(m_PointContact, cb.SelectedItem)

        If m_SetData.Rms(OwnRmNoIdx).RmType.Zm9013.PointContactSw(swNoIdx) <> selected Then
            factor = m_SetData.Rms(OwnRmNoIdx).RmType.Zm9013(swNoIdx)
            If factor = ZM_FACTOR_SELECT_IDX_POINT_CONTACT_SW Then
                m_SetData.Rms(OwnRmNoIdx).RmType.Zm9013.PointContactSw(swNoIdx) = cm(swNoIdx).SelectedIndex
                UpdateAllocation(swNoIdx, factor)
            End If
        End If
    End Sub

    Private Sub ButtonRmCrosspoint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonRmCrosspoint1.Click, _
                                                                                                             ButtonRmCrosspoint2.Click, _
                                                                                                             ButtonRmCrosspoint3.Click, _
                                                                                                             ButtonRmCrosspoint4.Click, _
                                                                                                             ButtonRmCrosspoint5.Click, _
                                                                                                             ButtonRmCrosspoint6.Click, _
                                                                                                             ButtonRmCrosspoint7.Click, _
                                                                                                             ButtonRmCrosspoint8.Click
        ' The row number again comes from the sender's name; the 1-based number itself goes to the
        ' dialog and data lookups, and the index only into the label array.
        Dim btn As Button = DirectCast(sender, Button)
        Dim no As Integer = GetStringNumber(btn.Name)
        Dim swNoIdx As Integer = no - 1
        Dim lb As Label()

        lb = New Label() {LabelInOut1, _
                          LabelInOut2, _
                          LabelInOut3, _
                          LabelInOut4, _
                          LabelInOut5, _
                          LabelInOut6, _
                          LabelInOut7, _
                          LabelInOut8}

        ' The crosspoint dialog is told which number and which 1-based switch to edit before it
        ' opens; the dialog edits the data itself.
        FormRmCrosspoint.UserControlRmCrosspoint1.RmNo = Me.OwnRmNo
        FormRmCrosspoint.UserControlRmCrosspoint1.SwNo = no

        ' Modal, so the label below is refreshed only after the dialog closes, from whatever the
        ' data now holds.
        FormRmCrosspoint.ShowDialog()
        lb(swNoIdx).Text = GetRmCrosspointsOnData(Me.OwnRmNo, no)

    End Sub

#End Region

#Region " METHOD PROCEDURE"

    ''' <summary>
    ''' Selects a factor in a row's function combo. The combo's index is the factor value, and the
    ''' selection raises ComboBoxFunction_SelectedIndexChanged, which writes nothing while it
    ''' matches the stored value.
    ''' </summary>
    Private Sub UpdateFactorSelect(ByVal slNo As Integer, ByVal factor As Integer)

        Dim cm As ComboBox()

        cm = New ComboBox() {ComboBoxFunction1, _
                             ComboBoxFunction2, _
                             ComboBoxFunction3, _
                             ComboBoxFunction4, _
                             ComboBoxFunction5, _
                             ComboBoxFunction6, _
                             ComboBoxFunction7, _
                             ComboBoxFunction8}

        cm(slNo).SelectedIndex = factor
    End Sub

    ''' <summary>
    ''' Brings one row's allocation controls in line with the stored data for the given factor. For
    ''' each factor it fills the controls' lists, then sets visibility, then selects the stored
    ''' value. A selection set here raises the matching change handler, which finds the value
    ''' unchanged and writes nothing.
    ''' </summary>
    Private Sub UpdateAllocation(ByVal swIdx As Integer, ByVal factor As Integer)

        Dim cmbSc As ComboBox()
        Dim cmbCo As ComboBox()
        Dim cmbPc As ComboBox()
        Dim lblInOut As Label()
        Dim btnInOut As Button()

        cmbSc = New ComboBox() {ComboBoxSceneNo1, _
                                ComboBoxSceneNo2, _
                                ComboBoxSceneNo3, _
                                ComboBoxSceneNo4, _
                                ComboBoxSceneNo5, _
                                ComboBoxSceneNo6, _
                                ComboBoxSceneNo7, _
                                ComboBoxSceneNo8}

        cmbCo = New ComboBox() {ComboBoxCoutNo1, _
                                ComboBoxCoutNo2, _
                                ComboBoxCoutNo3, _
                                ComboBoxCoutNo4, _
                                ComboBoxCoutNo5, _
                                ComboBoxCoutNo6, _
                                ComboBoxCoutNo7, _
                                ComboBoxCoutNo8}

        cmbPc = New ComboBox() {ComboBoxPointContact1, _
                                ComboBoxPointContact2, _
                                ComboBoxPointContact3, _
                                ComboBoxPointContact4, _
                                ComboBoxPointContact5, _
                                ComboBoxPointContact6, _
                                ComboBoxPointContact7, _
                                ComboBoxPointContact8}

        lblInOut = New Label() {LabelInOut1, _
                                LabelInOut2, _
                                LabelInOut3, _
                                LabelInOut4, _
                                LabelInOut5, _
                                LabelInOut6, _
                                LabelInOut7, _
                                LabelInOut8}

        btnInOut = New Button() {ButtonRmCrosspoint1, _
                                 ButtonRmCrosspoint2, _
                                 ButtonRmCrosspoint3, _
                                 ButtonRmCrosspoint4, _
                                 ButtonRmCrosspoint5, _
                                 ButtonRmCrosspoint6, _
                                 ButtonRmCrosspoint7, _
                                 ButtonRmCrosspoint8}

        Select Case factor
            Case ModuleCommon.ZM_FACTOR_SELECT_IDX_SCENE_CHANGE

                ' The scene list is refilled from m_SceneChange each time, so scene names loaded
                ' by the latest UpdateDisplay show up here.
                SetAllocationSceneChangeComboBox(swIdx, cmbSc(swIdx))
                UpdateAllocFormControls(swIdx, factor)
                ' A stored SceneNo of 5 selects the sixth scene name, because the list holds all
                ' 32 names in Scenes order.
                cmbSc(swIdx).SelectedIndex = m_SetData.Rms(OwnRmNoIdx).RmType.Zm9013.SceneNo(swIdx)

            Case ModuleCommon.ZM_FACTOR_SELECT_IDX_CROSS_POINT_CHANGE

                UpdateAllocFormControls(swIdx, factor)
                ' The label is rebuilt from the data using the 1-based switch number, so row index
                ' 2 asks for switch 3.
                lblInOut(swIdx).Text = GetRmCrosspointsOnData(Me.OwnRmNo, swIdx + 1)

            Case ModuleCommon.ZM_FACTOR_SELECT_IDX_PAGING_SWITCH

                ' Paging has no allocation controls in this row; the only step is hiding the
                ' others.
                UpdateAllocFormControls(swIdx, factor)

            Case ModuleCommon.ZM_FACTOR_SELECT_IDX_POINT_CONTACT_SW

                ' Refilling the channel list here picks up channels enabled or disabled since the
                ' last display.
                SetCoutChComboBox(swIdx, cmbCo(swIdx))
                UpdateAllocFormControls(swIdx, factor)
                ' Relies on the point contact list having been filled, which UpdateDisplay does
                ' before it calls this.
                cmbPc(swIdx).SelectedIndex = m_SetData.Rms(OwnRmNoIdx).RmType.Zm9013.PointContactSw(swIdx)
                ' CoutNo holds an m_CoutCh index, so 4 becomes the text "5". If channels 1 and 2
                ' are disabled, "5" sits at combo index 2. A channel not currently enabled is not
                ' found, and the combo is left with no selection.
                cmbCo(swIdx).SelectedIndex = cmbCo(swIdx).Items.IndexOf((m_SetData.Rms(OwnRmNoIdx).RmType.Zm9013.CoutNo(swIdx) + 1).ToString)

        End Select
    End Sub

    ''' <summary>
    ''' Prepares the controls and the fixed lookup arrays once, from the constructor, before any
    ''' data is shown.
    ''' </summary>
    Private Sub InitFormControls()
        Dim i As Integer
        Dim SwNoLbl As Label()

        SwNoLbl = New Label() {LabelSwNo1, _
                               LabelSwNo2, _
                               LabelSwNo3, _
                               LabelSwNo4, _
                               LabelSwNo5, _
                               LabelSwNo6, _
                               LabelSwNo7, _
                               LabelSwNo8}
        ' Every row starts in the scene change layout until UpdateDisplay applies the stored
        ' factors; the loop bound must stay within the eight controls per array.
        For i = 0 To ZM_9013_SWITCH_IDX_MAX
            UpdateAllocFormControls(i, ZM_FACTOR_SELECT_IDX_SCENE_CHANGE)
        Next
        For i = LBound(SwNoLbl) To UBound(SwNoLbl)
            ' Labels the rows "#01" to "#08" from their 0-based index.
            SwNoLbl(i).Text = String.Format("#{0:00}", i + 1)
        Next i

        ' ReDim with the max constant gives one slot per factor index, from 0 to that constant.
        ReDim m_FactorSelect(ZM_FACTOR_SELECT_IDX_MAX)
        m_FactorSelect(ZM_FACTOR_SELECT_IDX_SCENE_CHANGE) = My.Resources.Key_ZmSceneChange
        m_FactorSelect(ZM_FACTOR_SELECT_IDX_CROSS_POINT_CHANGE) = My.Resources.Key_ZmCrossPointChange
        m_FactorSelect(ZM_FACTOR_SELECT_IDX_PAGING_SWITCH) = My.Resources.Key_ZmPagingSwitch
        m_FactorSelect(ZM_FACTOR_SELECT_IDX_POINT_CONTACT_SW) = My.Resources.Key_ZmPointContactSwitch

        ReDim m_PointContact(ZM_POINT_CONTACT_SW_IDX_MAX)
        m_PointContact(ZM_POINT_CONTACT_SW_IDX_LEVEL) = My.Resources.Key_ZmLevel
        m_PointContact(ZM_POINT_CONTACT_SW_IDX_TOGGLE) = My.Resources.Key_ZmToggle

        ' Twelve channels, matching the 0 to 11 loop in SetCoutChComboBox; both must change
        ' together.
        ReDim m_CoutCh(11)
        For i = 0 To 11
            m_CoutCh(i) = (i + 1).ToString
        Next i

    End Sub

    ''' <summary>
    ''' Only sets visibility for one row: scene change shows the scene combo, crosspoint change
    ''' shows the label and button, point contact shows the channel and point contact combos, and
    ''' paging shows none. A factor value outside these four cases leaves visibility as it was.
    ''' </summary>
    Private Sub UpdateAllocFormControls(ByVal slNo As Integer, ByVal factor As Integer)
        Dim cmbSc As ComboBox()
        Dim cmbCo As ComboBox()
        Dim cmbPc As ComboBox()
        Dim lblInOut As Label()
        Dim btnInOut As Button()

        cmbSc = New ComboBox() {ComboBoxSceneNo1, _
                                ComboBoxSceneNo2, _
                                ComboBoxSceneNo3, _
                                ComboBoxSceneNo4, _
                                ComboBoxSceneNo5, _
                                ComboBoxSceneNo6, _
                                ComboBoxSceneNo7, _
                                ComboBoxSceneNo8}

        cmbCo = New ComboBox() {ComboBoxCoutNo1, _
                                ComboBoxCoutNo2, _
                                ComboBoxCoutNo3, _
                                ComboBoxCoutNo4, _
                                ComboBoxCoutNo5, _
                                ComboBoxCoutNo6, _
                                ComboBoxCoutNo7, _
                                ComboBoxCoutNo8}

        cmbPc = New ComboBox() {ComboBoxPointContact1, _
                                ComboBoxPointContact2, _
                                ComboBoxPointContact3, _
                                ComboBoxPointContact4, _
                                ComboBoxPointContact5, _
                                ComboBoxPointContact6, _
                                ComboBoxPointContact7, _
                                ComboBoxPointContact8}

        lblInOut = New Label() {LabelInOut1, _
                                LabelInOut2, _
                                LabelInOut3, _
                                LabelInOut4, _
                                LabelInOut5, _
                                LabelInOut6, _
                                LabelInOut7, _
                                LabelInOut8}

        btnInOut = New Button() {ButtonRmCrosspoint1, _
                                 ButtonRmCrosspoint2, _
                                 ButtonRmCrosspoint3, _
                                 ButtonRmCrosspoint4, _
                                 ButtonRmCrosspoint5, _
                                 ButtonRmCrosspoint6, _
                                 ButtonRmCrosspoint7, _
                                 ButtonRmCrosspoint8}
        Select Case factor
            Case ZM_FACTOR_SELECT_IDX_SCENE_CHANGE

                cmbSc(slNo).Visible = True
                cmbCo(slNo).Visible = False
                cmbPc(slNo).Visible = False
                lblInOut(slNo).Visible = False
                btnInOut(slNo).Visible = False

            Case ZM_FACTOR_SELECT_IDX_CROSS_POINT_CHANGE

                cmbSc(slNo).Visible = False
                cmbCo(slNo).Visible = False
                cmbPc(slNo).Visible = False
                lblInOut(slNo).Visible = True
                btnInOut(slNo).Visible = True

            Case ZM_FACTOR_SELECT_IDX_PAGING_SWITCH

                cmbSc(slNo).Visible = False
                cmbCo(slNo).Visible = False
                cmbPc(slNo).Visible = False
                lblInOut(slNo).Visible = False
                btnInOut(slNo).Visible = False

            Case ZM_FACTOR_SELECT_IDX_POINT_CONTACT_SW

                cmbSc(slNo).Visible = False
                cmbCo(slNo).Visible = True
                cmbPc(slNo).Visible = True
                lblInOut(slNo).Visible = False
                btnInOut(slNo).Visible = False

        End Select
    End Sub

    ''' <summary>
    ''' Replaces the combo's items with the factor names; BeginUpdate and EndUpdate hold off
    ''' repainting while the list is rebuilt. Any earlier selection is lost, so a value must be
    ''' selected afterwards.
    ''' </summary>
    Private Sub SetFactorSelectComboBox(ByVal idx As Integer, ByRef cmd As ComboBox)

        With cmd
            .BeginUpdate()
            .Items.Clear()
            .Items.AddRange(m_FactorSelect)
            .EndUpdate()
        End With
    End Sub

    Private Sub SetAllocationPointContactComboBox(ByVal idx As Integer, ByRef cmb As ComboBox)

        With cmb
            .BeginUpdate()
            .Items.Clear()
            .Items.AddRange(m_PointContact)
            .EndUpdate()
        End With

    End Sub

    ''' <summary>
    ''' Must follow UpdateDisplay's copy of the scene names, since m_SceneChange is empty before
    ''' that.
    ''' </summary>
    Private Sub SetAllocationSceneChangeComboBox(ByVal idx As Integer, ByRef cmb As ComboBox)

        With cmb
            .BeginUpdate()
            .Items.Clear()
            .Items.AddRange(m_SceneChange)
            .EndUpdate()
        End With

    End Sub

    ''' <summary>
    ''' Lists only channels m_SetData reports as enabled, as 1-based text, so combo positions shift
    ''' whenever a lower channel is disabled.
    ''' </summary>
    Private Sub SetCoutChComboBox(ByVal idx As Integer, ByRef cmb As ComboBox)
        Dim i As Integer

        With cmb
            .BeginUpdate()
            .Items.Clear()

            For i = 0 To 11
                If m_SetData.EnabledCoutCh(i, True) = True Then
                    .Items.Add((i + 1).ToString)
                End If
            Next

            .EndUpdate()
        End With

    End Sub

    ''' <summary>
    ''' Returns True when the row may leave its factor: either the row is not set to paging switch,
    ''' or no event is reserved on it, or the user agreed to clear that event's trigger. Returns
    ''' False when the user declines, and also when swNoIdx is past ZM_9013_SWITCH_IDX_MAX.
    ''' </summary>
    Private Function UpdatePagingTriggerClear(ByVal rmNoIdx As Integer, ByVal swNoIdx As Integer) As Boolean
        Dim clear As Boolean = False
        Dim eventIdx As Integer
        ' Flattens the position into one number across all Rms entries: entry index 2 with switch
        ' index 3 gives 2 × RM_SW_MAX + 3.
        Dim swNo As Integer = rmNoIdx * RM_SW_MAX + swNoIdx

        If swNoIdx <= ZM_9013_SWITCH_IDX_MAX Then
            If m_SetData.Rms(rmNoIdx).RmType.Zm9013(swNoIdx) = ZM_FACTOR_SELECT_IDX_PAGING_SWITCH AndAlso _
               m_SetData.CheckReservedRmAddressSwNoTrigger(swNo, eventIdx) = True Then
                ' Asks the user through the paging switch warning; only a Yes answer changes any
                ' data.
                If ModuleCommon.ShowWarning(FormWarning.enumWarning.WARNING_IDX_RM_PAGING_SW_ERROR, Me) = Windows.Forms.DialogResult.Yes Then
                    ' Setting the trigger to 0 on the event that CheckReservedRmAddressSwNoTrigger
                    ' reported through eventIdx removes that event's use of this switch.
                    m_SetData.Events(eventIdx).Trigger = 0
                    clear = True
                Else
                    clear = False
                End If
            Else
                ' Nothing depends on this switch as a paging trigger, so the change can go ahead
                ' without asking.
                clear = True
            End If
        End If

        Return clear
    End Function

#End Region

#Region " PUBLIC METHOD."

    ''' <summary>
    ''' Rebuilds the whole control for the given number; other code can call it to switch which Rms
    ''' entry is shown.
    ''' </summary>
    Public Sub UpdateDisplay(ByVal rmNo As Integer)
        Dim lbls As Label()
        Dim cmbs As ComboBox()
        Dim pointContacts As ComboBox()
        Dim idx As Integer
        Dim settingVal As Integer

        lbls = New Label() {LabelInOut1, _
                            LabelInOut2, _
                            LabelInOut3, _
                            LabelInOut4, _
                            LabelInOut5, _
                            LabelInOut6, _
                            LabelInOut7, _
                            LabelInOut8}

        cmbs = New ComboBox() {ComboBoxFunction1, _
                               ComboBoxFunction2, _
                               ComboBoxFunction3, _
                               ComboBoxFunction4, _
                               ComboBoxFunction5, _
                               ComboBoxFunction6, _
                               ComboBoxFunction7, _
                               ComboBoxFunction8}

        pointContacts = New ComboBox() {ComboBoxPointContact1, _
                                        ComboBoxPointContact2, _
                                        ComboBoxPointContact3, _
                                        ComboBoxPointContact4, _
                                        ComboBoxPointContact5, _
                                        ComboBoxPointContact6, _
                                        ComboBoxPointContact7, _
                                        ComboBoxPointContact8}

        ' Must come first, because OwnRmNoIdx, read by every later step, is derived from OwnRmNo.
        Me.OwnRmNo = rmNo
        LabelTitle.Text = GetZmTitle(enumRmTypeItem.ZM_9013, rmNo)
        LabelAdr.Text = GetZmAdrCurrent(rmNo)

        LabelFactorSelect.Text = My.Resources.Key_ZmFactorSelect
        LabelAllocation.Text = My.Resources.Key_ZmAllocation

        ' Thirty-two scene names, indexes 0 to 31, copied before any row's scene list is filled in
        ' UpdateAllocation.
        ReDim m_SceneChange(31)
        For idx = LBound(m_SceneChange) To UBound(m_SceneChange)
            m_SceneChange(idx) = m_SetData.Scenes(idx)
        Next

        For idx = LBound(lbls) To UBound(lbls)
            lbls(idx).Text = GetRmCrosspointsOnData(rmNo, idx + 1)
        Next

        ' Filling each function list and then selecting the stored factor raises the function
        ' handler, which writes nothing because the values already match.
        For idx = 0 To ZM_9013_SWITCH_IDX_MAX
            SetFactorSelectComboBox(idx, cmbs(idx))
            settingVal = m_SetData.Rms(OwnRmNoIdx).RmType.Zm9013(idx)
            UpdateFactorSelect(idx, settingVal)
        Next

        For idx = 0 To ZM_9013_SWITCH_IDX_MAX
            ' The point contact lists are filled before UpdateAllocation, since point contact rows
            ' select their stored value in them.
            SetAllocationPointContactComboBox(idx, pointContacts(idx))
            settingVal = m_SetData.Rms(OwnRmNoIdx).RmType.Zm9013(idx)
            UpdateAllocation(idx, settingVal)
        Next

    End Sub

    ''' <summary>
    ''' Returns False at the first crosspoint change row whose crosspoints
    ''' ModuleCommon.IsValidRmCrosspoints rejects, and moves focus to that row's button. Otherwise
    ''' it returns True.
    ''' </summary>
    Public Function ValidateAsignValue() As Boolean
        Dim btn As Button()
        Dim i As Integer

        btn = New Button() {ButtonRmCrosspoint1, _
                            ButtonRmCrosspoint2, _
                            ButtonRmCrosspoint3, _
                            ButtonRmCrosspoint4, _
                            ButtonRmCrosspoint5, _
                            ButtonRmCrosspoint6, _
                            ButtonRmCrosspoint7, _
                            ButtonRmCrosspoint8}

        ' Rows are only checked when SelectionSystem is 0; for any other value this returns True
        ' without looking at them.
        If m_SetData.Rms.SelectionSystem = 0 Then
            For i = 0 To ZM_9013_SWITCH_IDX_MAX
                If m_SetData.Rms(OwnRmNoIdx).RmType.Zm9013(i) = ZM_FACTOR_SELECT_IDX_CROSS_POINT_CHANGE Then
                    If ModuleCommon.IsValidRmCrosspoints(OwnRmNo, i + 1) = False Then
                        btn(i).Focus()
                        Return False
                    End If
                End If
            Next
        End If

        Return True
    End Function

#End Region

#Region " PROPERTY "

    Public Property OwnRmNo() As Integer
        Get
            Return m_OwnRmNo
        End Get
        Set(ByVal value As Integer)
            m_OwnRmNo = value
        End Set
    End Property

    ''' <summary>
    ''' The getter derives the index from m_OwnRmNo, so number 3 gives index 2. A value written
    ''' through the setter goes to m_OwnRmNoIdx, which the getter does not read.
    ''' </summary>
    Public Property OwnRmNoIdx() As Integer
        Get
            Return m_OwnRmNo - 1
        End Get
        Set(ByVal value As Integer)
            m_OwnRmNoIdx = value
        End Set
    End Property

#End Region

End Class
