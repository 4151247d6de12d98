' Edits the ZP paging settings: a paging mode and a paging time shared through
' m_SetData.Pagings.Common.ZpModulePaging, plus an operation mode and pre-announce tone stored per
' input in m_SetData.Inputs(m_Index).Zp001. The constructor fills the control captions and the two
' item arrays. UpdateDisplay then copies stored values into the controls. The change handlers
' write the item's position in those arrays back as the stored number. Changing the paging mode
' first runs UpdatePagingTriggerClear, which may ask the user and retarget event triggers, and the
' new mode is stored only if it returns True.
Option Explicit On
Imports System.Windows.Forms

Public Class UserControlZp

    ''' <summary>
    ''' Selects which entry of m_SetData.Inputs the operation mode and pre-announce tone are read
    ''' from and written to; it is set through Index.
    ''' </summary>
    Dim m_Index As Integer
    ''' <summary>
    ''' The array position is the stored value: 0 is the ring-signal item and 1 is the paging-port
    ''' item, so reordering the array changes the meaning of saved data.
    ''' </summary>
    Dim m_OperationModeItems() As String
    Dim m_ZpPagingTimeItems() As String


    ''' <summary>
    ''' InitFormControls must run here, before any UpdateDisplay call, because the refresh methods
    ''' index into the item arrays it builds.
    ''' </summary>
    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        InitFormControls()
    End Sub

    Private Sub UserControlZp_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' UpdateDisplay does not test m_SetData for Nothing itself, so this guard keeps a form
        ' without data from failing on load.
        If m_SetData Is Nothing Then
            Exit Sub
        End If

        '画面再表示
        Call UpdateDisplay()


    End Sub

    ' PAGING MODE CHG
    Private Sub RadioButtonPagingMode_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonPagingMode1.CheckedChanged, RadioButtonPagingMode2.CheckedChanged, RadioButtonPagingMode3.CheckedChanged
        If m_SetData Is Nothing Then
            Exit Sub
        End If

        Dim rdo As RadioButton = DirectCast(sender, RadioButton)
        Dim select_no As Integer
        Dim new_select_no As Integer
        Dim mode_old As Integer
        Dim bChgOK As Boolean

        ' UpdateZpPagingMode checks rdoAry(i) when PagingMode equals i, so the number taken from
        ' the radio's name is 1-based and one less gives the stored mode; RadioButtonPagingMode1
        ' maps to 0.
        select_no = GetStringNumber(rdo.Name)
        new_select_no = select_no - 1

        mode_old = m_SetData.Pagings.Common.ZpModulePaging.PagingMode
        bChgOK = False

        ' Both the radio losing its check and the one gaining it raise this event, and only the
        ' newly checked one acts. When UpdateZpPagingMode checks the radio for the stored mode,
        ' the equality test below stops any write.
        If rdo.Checked = True Then
            If m_SetData.Pagings.Common.ZpModulePaging.PagingMode <> new_select_no Then
                bChgOK = UpdatePagingTriggerClear(CType(m_SetData.Pagings.Common.ZpModulePaging.PagingMode, enumZpModeSelect), CType(new_select_no, enumZpModeSelect))
                ' If the user declines, PagingMode is unchanged, so UpdateZpPagingMode puts the
                ' check back on the old radio. The event that follows finds the modes equal and
                ' returns, so there is no loop.
                If bChgOK = False Then
                    'キャンセルされた場合は戻し
                    Call UpdateZpPagingMode()
                    Exit Sub
                Else
                    m_SetData.Pagings.Common.ZpModulePaging.PagingMode = new_select_no
                    Exit Sub
                End If
            End If
        End If

    End Sub

    ' Mode  変更
    Private Sub ComboBoxMode_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxMode.SelectedIndexChanged

        If m_SetData Is Nothing Then
            Exit Sub
        End If

        Dim cmb As ComboBox = DirectCast(sender, ComboBox)
        ' SetOperationModeComboBox clears the items during refresh, which raises this event with
        ' SelectedIndex -1; that case is skipped here.
        If cmb.SelectedIndex < 0 Then
            Exit Sub
        End If

        Dim select_no As Integer
        ' The stored value is the selected string's position in m_OperationModeItems, for example
        ' the paging-port text gives 1.
        select_no = Array.IndexOf(m_OperationModeItems, cmb.SelectedItem)

        If m_SetData.Inputs(m_Index).Zp001.OperationMode <> select_no Then
            m_SetData.Inputs(m_Index).Zp001.OperationMode = select_no
        End If
    End Sub


    '    PRE ANNOUNCE TONE  変更
    Private Sub CheckBoxPreAnnounceTone_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxPreAnnounceTone.CheckedChanged


        If m_SetData Is Nothing Then
            Exit Sub
        End If

        Dim cbx As CheckBox = DirectCast(sender, CheckBox)
        ' Writing only on a difference means the refresh in UpdatePreAnnounceTone, which raises
        ' this event, leaves the data untouched.
        If m_SetData.Inputs(m_Index).Zp001.PrepageTone <> cbx.Checked Then
            m_SetData.Inputs(m_Index).Zp001.PrepageTone = cbx.Checked

        End If
    End Sub


    Private Sub ComboBoxConnectTime_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxConnectTime.SelectedIndexChanged

        If m_SetData Is Nothing Then
            Exit Sub
        End If

        Dim cmb As ComboBox = DirectCast(sender, ComboBox)
        If cmb.SelectedIndex < 0 Then
            Exit Sub
        End If

        Dim select_no As Integer
        ' PagingTime is stored as the item position: 0 for the 30-second entry and 1 for the
        ' 10-minute entry.
        select_no = Array.IndexOf(m_ZpPagingTimeItems, cmb.SelectedItem)

        If m_SetData.Pagings.Common.ZpModulePaging.PagingTime <> select_no Then
            m_SetData.Pagings.Common.ZpModulePaging.PagingTime = select_no

        End If
    End Sub


    Private Sub InitFormControls()

        Me.Text = My.Resources.key_TitleZp

        RadioButtonPagingMode1.Text = My.Resources.Key_ZpModeManual
        RadioButtonPagingMode2.Text = My.Resources.Key_ZpModeAuto
        RadioButtonPagingMode3.Text = My.Resources.Key_ZpModeGroup

        LabelMode.Text = My.Resources.key_ModeCapital
        LabelPreAnnounceTone.Text = My.Resources.key_PreAnnounceTone

        ' The slot order fixes the numeric values used by OperationMode and PagingTime; see the
        ' handlers that call Array.IndexOf.
        Me.m_OperationModeItems = New String(1) {}
        Me.m_OperationModeItems(0) = My.Resources.key_RingSignal
        Me.m_OperationModeItems(1) = My.Resources.key_PagingPort

        Me.m_ZpPagingTimeItems = New String(1) {}
        Me.m_ZpPagingTimeItems(0) = "30" & My.Resources.key_Sec
        Me.m_ZpPagingTimeItems(1) = "10" & My.Resources.Key_Minute

    End Sub

    Private Sub UpdateOperationMode()

        On Error GoTo err_proc

        SetOperationModeComboBox(ComboBoxMode)
        ' A stored OperationMode outside 0..1 makes this index fail, and the error jumps to
        ' err_proc, which reports the input index and the value.
        ComboBoxMode.SelectedItem = Me.m_OperationModeItems(m_SetData.Inputs(m_Index).Zp001.OperationMode)
        Exit Sub

err_proc:

        MsgBox("ERROR:UpdateOperationMode input index=" & Me.m_Index.ToString & _
               ", operation mode=" & m_SetData.Inputs(m_Index).Zp001.OperationMode.ToString)

    End Sub

    Private Sub UpdatePreAnnounceTone()

        On Error GoTo err_proc

        CheckBoxPreAnnounceTone.Checked = m_SetData.Inputs(m_Index).Zp001.PrepageTone
        Exit Sub

err_proc:

        MsgBox("ERROR:UpdatePreAnnounceTone input index=" & Me.m_Index.ToString & _
               ", pre announce tone=" & m_SetData.Inputs(m_Index).Zp001.PrepageTone.ToString)
    End Sub

    ''' <summary>
    ''' Operation Mode
    ''' </summary>
    Private Sub SetOperationModeComboBox(ByRef cmb As ComboBox)
        ' Clearing and re-adding resets the selection, so callers must set SelectedItem
        ' afterwards.
        With cmb
            .BeginUpdate()
            .Items.Clear()
            .Items.AddRange(m_OperationModeItems)
            .EndUpdate()
        End With
    End Sub

    ''' <summary>
    '''  paging time 
    ''' </summary>
    Private Sub SetZpPagingTimeComboBox(ByRef cmb As ComboBox)
        With cmb
            .BeginUpdate()
            .Items.Clear()
            .Items.AddRange(Me.m_ZpPagingTimeItems)
            .EndUpdate()
        End With
    End Sub

    Private Sub UpdateZpPagingTime()

        On Error GoTo err_proc

        SetZpPagingTimeComboBox(ComboBoxConnectTime)
        ComboBoxConnectTime.SelectedItem = Me.m_ZpPagingTimeItems(m_SetData.Pagings.Common.ZpModulePaging.PagingTime)
        Exit Sub

err_proc:

        MsgBox("ERROR:UpdateZpPagingTime input index=" & Me.m_Index.ToString & _
               ", paging time=" & m_SetData.Pagings.Common.ZpModulePaging.PagingTime.ToString)
    End Sub


    Private Sub UpdateZpPagingMode()

        Dim index As Integer
        Dim rdoAry As RadioButton()

        ' The array position equals the PagingMode value: manual 0, auto 1, group 2, matching the
        ' order of the captions set in InitFormControls.
        rdoAry = New RadioButton(2) {RadioButtonPagingMode1, RadioButtonPagingMode2, RadioButtonPagingMode3}

        On Error GoTo err_proc

        ' 0 -> 1 ... n -> n+1
        For index = LBound(rdoAry) To UBound(rdoAry)

            ' Exactly one radio ends up checked when PagingMode is 0..2; any other value leaves
            ' all three unchecked.
            If index = m_SetData.Pagings.Common.ZpModulePaging.PagingMode Then
                rdoAry(index).Checked = True
            Else
                rdoAry(index).Checked = False
            End If
        Next
        Exit Sub

err_proc:

        MsgBox("ERROR:UpdateZpPagingMode input index=" & Me.m_Index.ToString & _
              ", paging mode =" & m_SetData.Pagings.Common.ZpModulePaging.PagingMode.ToString)


    End Sub
    ''' <summary>
    ''' Returns True when the paging mode may change from mode to modeNew. If no event uses a
    ''' trigger of the old mode, it returns True without prompting. Otherwise it shows warning 612
    ''' and, only on Yes, moves those events to a trigger of the new mode; on any other answer it
    ''' returns False and changes nothing.
    ''' </summary>
    Private Function UpdatePagingTriggerClear(ByVal mode As enumZpModeSelect, ByVal modeNew As enumZpModeSelect) As Boolean
        Dim bChange As Boolean = False
        Dim bExistEv As Boolean = False
        Dim paging_idx As Integer
        ' VB array bounds are inclusive, so this holds PAGING_MODE_GROUP_IDX_MAX + 1 event indices
        ' filled by CheckReservedPagingModeGroupTrigger.
        Dim paging_idx_group(PAGING_MODE_GROUP_IDX_MAX) As Integer
        Dim paging_grp_cnt As Integer = 0
        Dim i As Integer

        ' Each check reports whether a reserved trigger exists for the old mode and yields the
        ' event index, or for group mode a count and list of indices.
        Select Case mode
            Case enumZpModeSelect.MANUAL
                If m_SetData.CheckReservedPagingModeManualTrigger(paging_idx) = True Then bExistEv = True
            Case enumZpModeSelect.AUTO
                If m_SetData.CheckReservedPagingModeAutoTrigger(paging_idx) = True Then bExistEv = True
            Case enumZpModeSelect.GROUP
                If m_SetData.CheckReservedPagingModeGroupTrigger(paging_grp_cnt, paging_idx_group) = True Then bExistEv = True
        End Select

        If bExistEv = True Then
            '警告表示
            If ShowWarning(FormWarning.enumWarning.ST_W_ERR_612, Me) = Windows.Forms.DialogResult.Yes Then
                Select Case mode
                    Case enumZpModeSelect.MANUAL
                        Select Case modeNew
                            Case enumZpModeSelect.MANUAL
                            Case enumZpModeSelect.AUTO
                                ' A single manual or auto event is retargeted to the new mode;
                                ' moving into group mode makes it ZP_GROUP1.
                                m_SetData.Events(paging_idx).Trigger = enumTRIGGER.ZP_AUTO
                            Case enumZpModeSelect.GROUP
                                m_SetData.Events(paging_idx).Trigger = enumTRIGGER.ZP_GROUP1
                        End Select
                    Case enumZpModeSelect.AUTO
                        Select Case modeNew
                            Case enumZpModeSelect.MANUAL
                                m_SetData.Events(paging_idx).Trigger = enumTRIGGER.ZP_MANUAL
                            Case enumZpModeSelect.AUTO
                            Case enumZpModeSelect.GROUP
                                m_SetData.Events(paging_idx).Trigger = enumTRIGGER.ZP_GROUP1
                        End Select
                    Case enumZpModeSelect.GROUP
                        Select Case modeNew
                            Case enumZpModeSelect.MANUAL
                                ' Group mode can have several events, but manual and auto keep
                                ' one. For a count of 3 with indices {a, b, c}, event a gets the
                                ' new trigger, while b and c have Input and Trigger reset to 0.
                                For i = 0 To paging_grp_cnt - 1
                                    If i = 0 Then
                                        m_SetData.Events(paging_idx_group(i)).Trigger = enumTRIGGER.ZP_MANUAL
                                    Else
                                        m_SetData.Events(paging_idx_group(i)).Input = 0
                                        m_SetData.Events(paging_idx_group(i)).Trigger = 0
                                    End If
                                Next
                            Case enumZpModeSelect.AUTO
                                For i = 0 To paging_grp_cnt - 1
                                    If i = 0 Then
                                        m_SetData.Events(paging_idx_group(i)).Trigger = enumTRIGGER.ZP_AUTO
                                    Else
                                        m_SetData.Events(paging_idx_group(i)).Input = 0
                                        m_SetData.Events(paging_idx_group(i)).Trigger = 0
                                    End If
                                Next
                            Case enumZpModeSelect.GROUP
                        End Select
                End Select

                bChange = True
            Else
                bChange = False
            End If
        Else
            bChange = True
        End If

        Return bChange
    End Function
    Public Sub UpdateDisplay()

        Dim bExist As Boolean
        Dim UserControlCh As UserControlVolIn = Nothing 'モジュール入力選択
        Dim UcFb As UserControlFishBoneMix = Nothing

        bExist = False

        ' When no slot holds a ZP001 module, this panel is not refreshed. The input volume window is
        ' shown, the mix view selection is cleared, and Index is reset to 0.
        If m_SetData.SlotSetModuleCount(enumMODULE.ZP001) <= 0 Then

            bExist = ClassWindowManager.GetInstance.GetUserControl("UserControlVolIn", 2, UserControlCh)
            If bExist = True Then
                UserControlCh.UpdateDisplay()
            End If

            ClassWindowManager.GetInstance.ShowWindow("UserControlVolIn", 2)

            bExist = ClassWindowManager.GetInstance.GetUserControl("UserControlFishBoneMix", 1, UcFb)
            If bExist = True Then
                UcFb.UpdateDispNoSelect()
            End If
            Index = 0

            Exit Sub
        End If


        ' Each refresh traps its own errors, so a bad value in one group still lets the remaining
        ' groups be shown.
        Call UpdateZpPagingMode()

        Call UpdateOperationMode()

        Call UpdatePreAnnounceTone()

        Call UpdateZpPagingTime()


    End Sub

    ''' <summary>
    ''' Setting Index does not refresh the controls; call UpdateDisplay afterwards so they show the
    ''' newly chosen input.
    ''' </summary>
    Public Property Index() As Integer

        Get
            Return Me.m_Index
        End Get

        Set(ByVal Value As Integer)
            Me.m_Index = Value
        End Set

    End Property
End Class
