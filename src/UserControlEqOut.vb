''' <summary>
''' Edits the equalizer and high/low-pass filters of one output channel, chosen by Index, through a
''' single editing row that shows one of twelve work slots at a time. UpdateDisplay loads the
''' channel's stored Eq and Filter data from m_SetData into the m_EqWork slots with GetEqData, then
''' refreshes the row and the ucFilterGraph preview. Each control handler changes the current slot,
''' redraws the graph and calls SaveEqData, which writes the slots back to m_SetData and mirrors
''' them to the next output when the two are stereo-linked. ButtonAdjust instead builds a list of
''' command packets from the slots in m_AdjustData and sends it through FormBase.Send. Leading slots
''' reserved by the selected speaker EQ are shown as read-only labels taken from m_SpEqFixData.
''' </summary>
Public Class UserControlEqOut
    Private Const VER_CELL_MAX As Integer = 5
    Private Const CELL_HEIGHT_SIZE As Integer = 22

#Region " Global Declarations "
    ''' <summary>
    ''' Output channel being edited; the Adjust* packet builders accept only 0 to 7, and SetEqData
    ''' also writes channel m_Index + 1 when stereo-linked.
    ''' </summary>
    Private m_Index As Integer
    ''' <summary>
    ''' Slot shown in the editing row; every handler subtracts 1 to index m_EqWork, whose slots run
    ''' 0 to 11.
    ''' </summary>
    Private m_EqItemNo As Integer = 1 ' 1-based
    Private m_AdjustData As New ClassAdjustsData
    ''' <summary>
    ''' Twelve work slots edited on screen; each holds its type as an index into m_TypeItems and
    ''' Freq, Gain and Q as indices into m_FreqItems, m_GainItems and m_QItems.
    ''' </summary>
    Private m_EqWork As New ClassEqWorksData
    ''' <summary>
    ''' Fixed bands of the chosen speaker EQ; their count reserves the leading slots and the leading
    ''' Eq bands in SetEqData and ButtonAdjust.
    ''' </summary>
    Private m_SpEqFixData As New ClassSpEqFixData
    ''' <summary>
    ''' Holds one slot for copy and paste; the right-click handler loads the source slot index and
    ''' the work data before the menu opens.
    ''' </summary>
    Private m_CopyFunc As New ClassEqCopyFunction
    ''' <summary>
    ''' Display strings for the combos; handlers turn the selected string back into a value with
    ''' Array.IndexOf, so each combo must hold exactly these strings.
    ''' </summary>
    Private m_TypeItems() As String
    Private m_FreqItems() As String
    Private m_GainItems() As String
    Private m_QItems() As String
    Private m_SpeakerEqItems() As String
    Private m_EqItemNoItems() As String
    ''' <summary>
    ''' Snapshot of m_EqWork taken after each save and after UpdateDisplay.
    ''' </summary>
    Private m_PreEqWork As New ClassEqWorksData
    ''' <summary>
    ''' Argument for the next SetAllEnable call; flipped after each Flat button press and reset to
    ''' False by UpdateDisplay.
    ''' </summary>
    Private m_AllBypassToggle As Boolean = False
#End Region

    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        InitFormControls()
    End Sub

#Region " UserControl Overrides Section "
    Private Sub UserControlEqOut_Load(ByVal sender As Object, _
                             ByVal e As System.EventArgs) Handles Me.Load
        If m_SetData Is Nothing Then
            Exit Sub
        End If
    End Sub
#End Region

#Region " Form Controls Event Handlers Section 1 "
    Private Sub ButtonFlatSet_Click(ByVal sender As System.Object, _
                                    ByVal e As System.EventArgs) Handles ButtonFlatSet.Click
        ' The first press after UpdateDisplay passes False and disables every slot; the next press
        ' passes True and enables them again, because the flag flips only after use. UpdateData
        ' runs first so the checkbox shows the new state.
        m_EqWork.SetAllEnable(m_AllBypassToggle)

        UpdateData()
        UpdateGraph()
        SaveEqData()

        m_AllBypassToggle = Not m_AllBypassToggle
    End Sub

    Private Sub ButtonAdjust_Click(ByVal sender As System.Object, _
                                   ByVal e As System.EventArgs) Handles ButtonAdjust.Click
        ' Builds one command list in m_AdjustData for the ten EQ bands, the HPF, the LPF and the
        ' speaker EQ of this channel, then sends it. Bands run 0 to 9: fixed speaker-EQ bands
        ' first, then each enabled non-flat PEQ slot in slot order, then padding up to band 9.
        ' AdjustEqSetting drops any band above 9 without error.
        Dim stat As Boolean
        Dim idxEq As Integer = 0
        Dim idxHpf As Integer = 0
        Dim idxLpf As Integer = 0
        Dim idx As Integer
        Dim spidx As Integer
        Dim eqOfs As Integer
        Dim fixparam As New ClassEqParamData

        stat = False
        ' Cleared so only packets from this press are sent.
        m_AdjustData.Clear()

        spidx = m_SpEqFixData.SpeakerEq
        ' eqOfs receives the number of fixed bands; if the speaker EQ has no entry, nothing is
        ' sent at all.
        stat = m_SpEqFixData.GetSpEqItemNumber(spidx, eqOfs)
        If (stat = False) Then
            Exit Sub
        End If

        ' 固定EQ分の設定
        If (eqOfs > 0) Then
            ' Each fixed band goes out from a cleared parameter set, taking bands 0 to eqOfs - 1.
            With fixparam
                For idx = 0 To eqOfs - 1
                    .Index = idx
                    .Clear()
                    AdjustEqSetting(m_Index, idxEq, .Gain, .Q, .Freq)
                    idxEq += 1
                Next
            End With
        End If

        ' Flat設定以外のEQ分の設定
        For idx = 0 To 11
            Select Case m_EqWork(idx).Type
                Case EQITEM_TYPE_PEQ	' PEQ
                    ' Gain index 12 is treated as flat and, like a disabled slot, takes no band.
                    ' Example: with eqOfs 2 and enabled non-flat PEQs in slots 0 and 5, they are
                    ' sent as bands 2 and 3.
                    If m_EqWork(idx).Enable = True And m_EqWork(idx).Gain <> 12 Then
                        ' Flat設定ではない場合
                        AdjustEqSetting(m_Index, _
                                        idxEq, _
                                        m_EqWork(idx).Gain, _
                                        m_EqWork(idx).Q, _
                                        m_EqWork(idx).Freq)
                        idxEq += 1
                    End If
                Case EQITEM_TYPE_HPF	' HPF
                    If m_EqWork(idx).Enable = True Then
                        ' The HPF work frequency is kept one below the value sent; GetEqData
                        ' subtracts the 1 and SetEqData adds it back the same way.
                        AdjustFilterSettingHpf(m_Index, _
                                               m_EqWork(idx).Freq + 1)
                        idxHpf += 1
                    End If
                Case EQITEM_TYPE_LPF	' LPF
                    If m_EqWork(idx).Enable = True Then
                        AdjustFilterSettingLpf(m_Index, _
                                               m_EqWork(idx).Freq)
                        idxLpf += 1
                    End If
            End Select
        Next

        ' FlatData
        With fixparam
            ' Remaining bands are filled from a cleared parameter set: with no band used at all
            ' they go out with byte 2 cleared through AdjustEqOffSetting, otherwise with it set,
            ' so the list always reaches band 9.
            If idxEq = 0 Then
                For idx = idxEq To 9
                    .Index = idx
                    .Clear()

                    ' EQ:OFF
                    AdjustEqOffSetting(m_Index, idx, .Gain, .Q, .Freq)
                Next
            Else
                For idx = idxEq To 9
                    .Index = idx
                    .Clear()

                    ' EQ:ON
                    AdjustEqSetting(m_Index, idx, .Gain, .Q, .Freq)
                Next
            End If
        End With

        ' Without an enabled filter slot an explicit OFF value is sent, so every press carries an
        ' HPF and an LPF packet.
        If (idxHpf = 0) Then
            AdjustFilterSettingHpf(m_Index, enumHPF.OFF)
        End If

        If (idxLpf = 0) Then
            AdjustFilterSettingLpf(m_Index, enumLPF.OFF)
        End If

        AdjustSpeakerEqSetting(m_Index, m_SetData.Outputs.Item(m_Index).SpeakerEq)

        m_AdjustForm = Me
        FormBase.Send(m_AdjustData, Me)
    End Sub

    Private Sub ComboBoxSpeakerEq_SelectedIndexChanged(ByVal sender As Object, _
                                 ByVal e As System.EventArgs) Handles ComboBoxSpeakerEq.SelectedIndexChanged
        Dim cmb As ComboBox
        Dim val As Integer

        If m_SetData Is Nothing Then
            Exit Sub
        End If

        cmb = CType(sender, ComboBox)
        If (cmb.SelectedIndex < 0) Then
            Exit Sub
        End If

        ' Array.IndexOf on the full m_SpeakerEqItems array gives the speaker-EQ number, so entries
        ' left out of the combo list do not shift the numbering.
        val = Array.IndexOf(m_SpeakerEqItems, cmb.SelectedItem)
        If (m_SetData.Outputs.Item(m_Index).SpeakerEq = val) Then
            ' No Change
        Else
            ' A new speaker EQ changes how many leading slots are fixed, so all work slots are
            ' cleared, the row returns to slot 1, and the cleared work is saved, discarding the
            ' channel's stored user EQ and filters.
            m_SetData.Outputs.Item(m_Index).SpeakerEq = val

            m_EqItemNo = 1
            m_EqWork.Clear()
            UpdateData()
            UpdateGraph()
            SaveEqData()
        End If
    End Sub

    Private Sub ComboBoxType1_SelectedIndexChanged(ByVal sender As Object, _
                                         ByVal e As System.EventArgs) Handles ComboBoxType1.SelectedIndexChanged
        Dim cmb As ComboBox
        Dim idx As Integer
        Dim val As Integer
        Dim cnt As Integer
        Dim cnt_max As Integer

        If m_SetData Is Nothing Then
            Exit Sub
        End If

        cmb = CType(sender, ComboBox)
        idx = m_EqItemNo - 1
        If (cmb.SelectedIndex < 0) Then
            Exit Sub
        End If

        val = Array.IndexOf(m_TypeItems, cmb.SelectedItem)
        If m_EqWork(idx).Type = val Then
            ' No Change
        Else
            ' The type changes only while it still has room: GetTypeCount counts other slots of
            ' that type, GetTypeMax gives the limit. Example: with an HPF already in slot 3,
            ' choosing HPF in slot 5 leaves slot 5 unchanged.
            cnt = GetTypeCount(val, idx)
            cnt_max = GetTypeMax(val)

            Select Case val
                Case EQITEM_TYPE_THR  ' THROUGH
                    m_EqWork(idx).Type = val
                Case EQITEM_TYPE_PEQ  ' PEQ
                    If cnt < cnt_max Then
                        ' A new PEQ records as its Index how many other PEQ slots exist.
                        m_EqWork(idx).Index = cnt
                        m_EqWork(idx).Type = val
                    End If
                Case EQITEM_TYPE_HPF  ' HPF
                    If cnt < cnt_max Then
                        m_EqWork(idx).Type = val
                    End If
                Case EQITEM_TYPE_LPF  ' LPF
                    If cnt < cnt_max Then
                        m_EqWork(idx).Type = val
                    End If
            End Select

            ' Runs even when the type was refused, so the combo snaps back to the stored type and
            ' the other controls match the type shown.
            UpdateData(idx)
            UpdateGraph()
            SaveEqData()
        End If
    End Sub

    Private Sub ComboBoxFreq1_SelectedIndexChanged(ByVal sender As Object, _
                                         ByVal e As System.EventArgs) Handles ComboBoxFreq1.SelectedIndexChanged
        Dim cmb As ComboBox
        Dim idx As Integer
        Dim val As Integer

        If m_SetData Is Nothing Then
            Exit Sub
        End If

        cmb = CType(sender, ComboBox)
        idx = m_EqItemNo - 1
        If (cmb.SelectedIndex < 0) Then
            Exit Sub
        End If

        val = Array.IndexOf(m_FreqItems, cmb.SelectedItem)
        ' Frequency, gain, Q and enable only change a value, so they redraw and save without
        ' rebuilding the row. When UpdateFreq sets SelectedItem this handler fires again, and the
        ' equality check makes that a no-op.
        If m_EqWork(idx).Freq = val Then
            ' No Change
        Else
            m_EqWork(idx).Freq = val
            UpdateGraph()
            SaveEqData()
        End If
    End Sub

    Private Sub ComboBoxGain1_SelectedIndexChanged(ByVal sender As Object, _
                                         ByVal e As System.EventArgs) Handles ComboBoxGain1.SelectedIndexChanged
        Dim cmb As ComboBox
        Dim idx As Integer
        Dim val As Integer

        If m_SetData Is Nothing Then
            Exit Sub
        End If

        cmb = CType(sender, ComboBox)
        idx = m_EqItemNo - 1
        If (cmb.SelectedIndex < 0) Then
            Exit Sub
        End If

        val = Array.IndexOf(m_GainItems, cmb.SelectedItem)
        If m_EqWork(idx).Gain = val Then
            ' No Change
        Else
            m_EqWork(idx).Gain = val
            UpdateGraph()
            SaveEqData()
        End If
    End Sub

    Private Sub ComboBoxQ1_SelectedIndexChanged(ByVal sender As Object, _
                                      ByVal e As System.EventArgs) Handles ComboBoxQ1.SelectedIndexChanged
        Dim cmb As ComboBox
        Dim idx As Integer
        Dim val As Integer

        If m_SetData Is Nothing Then
            Exit Sub
        End If

        cmb = CType(sender, ComboBox)
        idx = m_EqItemNo - 1
        If (cmb.SelectedIndex < 0) Then
            Exit Sub
        End If

        val = Array.IndexOf(m_QItems, cmb.SelectedItem)
        If m_EqWork(idx).Q = val Then
            ' No Change
        Else
            m_EqWork(idx).Q = val
            UpdateGraph()
            SaveEqData()
        End If
    End Sub

    Private Sub CheckBoxEnable1_CheckedChanged(ByVal sender As Object, _
                                     ByVal e As System.EventArgs) Handles CheckBoxEnable1.CheckedChanged
        Dim cmb As CheckBox
        Dim idx As Integer

        If m_SetData Is Nothing Then
            Exit Sub
        End If

        cmb = CType(sender, CheckBox)
        idx = m_EqItemNo - 1
        ' No SelectedIndex guard applies to a checkbox; the equality check stops UpdateEnable's
        ' own assignment of Checked from saving again.
        If m_EqWork(idx).Enable = cmb.Checked Then
            ' do nothing
        Else
            m_EqWork(idx).Enable = cmb.Checked

            UpdateGraph()
            SaveEqData()
        End If
    End Sub

    Private Sub ComboBoxType1_MouseUp(ByVal sender As Object, _
                                      ByVal e As System.Windows.Forms.MouseEventArgs) Handles ComboBoxType1.MouseUp
        Dim cmb As ComboBox
        Dim idx As Integer

        cmb = CType(sender, ComboBox)
        idx = m_EqItemNo - 1

        ' Right-click stores the slot and work data into m_CopyFunc before the menu is shown, so
        ' Copy and Put act on the slot under edit.
        If e.Button = Windows.Forms.MouseButtons.Right Then
            m_CopyFunc.Index = idx
            m_CopyFunc.WorkData = m_EqWork
            ShowContextMenu(sender, New Point(e.X, e.Y))
        End If
    End Sub

    Private Sub MenuItemCopy_Click(sender As Object, e As EventArgs) Handles MenuItemCopy.Click
        m_CopyFunc.Copy()
    End Sub

    Private Sub MenuItemPut_Click(sender As Object, e As EventArgs) Handles MenuItemPut.Click
        Dim stat As Boolean = False
        Dim copy_count As Integer
        Dim copy_max As Integer

        ' Type values 0 to 3 follow m_TypeItems order: Through, PEQ, HPF, LPF. Through can always
        ' be pasted; the others only while the count in other slots is below GetTypeMax, the same
        ' rule as the type combo.
        copy_count = GetTypeCount(m_CopyFunc.CopyType, m_CopyFunc.Index)
        copy_max = GetTypeMax(m_CopyFunc.CopyType)

        Select Case m_CopyFunc.CopyType
            Case 0
                stat = True
            Case 1
                If copy_count < copy_max Then
                    stat = True
                End If
            Case 2, 3
                If copy_count < copy_max Then
                    stat = True
                End If
        End Select

        If stat = True Then
            m_CopyFunc.Put()

            UpdateData(m_CopyFunc.Index)
            UpdateGraph()
            SaveEqData()
        End If
    End Sub

    Private Sub ComboBoxSelect_SelectedIndexChanged(ByVal sender As Object, _
                                          ByVal e As System.EventArgs) Handles ComboBoxSelect.SelectedIndexChanged
        Dim cmb As ComboBox
        Dim val As Integer
        Dim idx As Integer

        If m_SetData Is Nothing Then
            Exit Sub
        End If

        cmb = CType(sender, ComboBox)
        If cmb.SelectedIndex < 0 Then
            Exit Sub
        End If

        ' The item text is the 1-based slot number; switching slots only refreshes the row and
        ' saves nothing.
        val = CInt(cmb.SelectedItem)
        idx = val - 1
        If m_EqItemNo <> val Then
            m_EqItemNo = val
            UpdateData(idx)
        End If

    End Sub
#End Region

#Region " Form Controls Initialization Section "
    Private Sub InitFormControls()
        ' Runs once from the constructor, before any channel data exists, filling the display
        ' tables from m_EqWork's value tables: 4 types, 31 frequencies, 25 gains, 8 Q values, 36
        ' speaker-EQ names and slot numbers 1 to 12.
        Dim v() As String = {My.Resources.Key_SpEq0, _
                             My.Resources.Key_SpEq1, _
                             My.Resources.Key_SpEq2, _
                             My.Resources.Key_SpEq3, _
                             My.Resources.Key_SpEq4, _
                             My.Resources.Key_SpEq5, _
                             My.Resources.Key_SpEq6, _
                             My.Resources.Key_SpEq7, _
                             My.Resources.Key_SpEq8, _
                             My.Resources.Key_SpEq9, _
                             My.Resources.Key_SpEq10, _
                             My.Resources.Key_SpEq11, _
                             My.Resources.Key_SpEq12, _
                             My.Resources.Key_SpEq13, _
                             My.Resources.Key_SpEq14, _
                             My.Resources.Key_SpEq15, _
                             My.Resources.Key_SpEq16, _
                             My.Resources.Key_SpEq17, _
                             My.Resources.Key_SpEq18, _
                             My.Resources.Key_SpEq19, _
                             My.Resources.Key_SpEq20, _
                             My.Resources.Key_SpEq21, _
                             My.Resources.Key_SpEq22, _
                             My.Resources.Key_SpEq23, _
                             My.Resources.Key_SpEq24, _
                             My.Resources.Key_SpEq25, _
                             My.Resources.Key_SpEq26, _
                             My.Resources.Key_SpEq27, _
                             My.Resources.Key_SpEq28, _
                             My.Resources.Key_SpEq29, _
                             My.Resources.Key_SpEq30, _
                             My.Resources.Key_SpEq31, _
                             My.Resources.Key_SpEq32, _
                             My.Resources.Key_SpEq33, _
                             My.Resources.Key_SpEq34, _
                             My.Resources.Key_SpEq35}
        Dim idx As Integer

        Me.Text = My.Resources.key_TitleEq
        LabelSelect.Text = My.Resources.Key_EqDataSelect
        LabelType1.Text = My.Resources.key_Type
        LabelFreq1.Text = My.Resources.key_FreqHz
        LabelGain1.Text = My.Resources.key_GainDb
        LabelQ1.Text = My.Resources.key_Q
        LabelEnable1.Text = My.Resources.key_Enable
        ButtonFlatSet.Text = My.Resources.key_ButtonFlatSet
        ButtonAdjust.Text = My.Resources.key_ButtonAdjust

        ' Value Items作成
        ReDim m_TypeItems(3)
        m_TypeItems(0) = My.Resources.key_Through
        m_TypeItems(1) = My.Resources.key_Peq
        m_TypeItems(2) = My.Resources.key_Hpf6dB
        m_TypeItems(3) = My.Resources.key_Lpf6dB

        ReDim m_FreqItems(30)
        For idx = 0 To 30
            m_FreqItems(idx) = GetFreqString(m_EqWork.FreqValue(idx))
        Next

        ReDim m_GainItems(24)
        For idx = 0 To 24
            ' Positive gains get the plus prefix; zero and negative values print as ToString gives
            ' them.
            If (m_EqWork.GainValue(idx) > 0) Then
                m_GainItems(idx) = My.Resources.Key_Plus & m_EqWork.GainValue(idx).ToString()
            Else
                m_GainItems(idx) = m_EqWork.GainValue(idx).ToString()
            End If
        Next

        ReDim m_QItems(7)
        For idx = 0 To 7
            m_QItems(idx) = GetQString(m_EqWork.QValue(idx))
        Next

        ' Copied one-for-one so position equals speaker-EQ number, which the speaker-EQ handler
        ' and UpdateSpeakerEq rely on.
        ReDim m_SpeakerEqItems(UBound(v))
        For idx = LBound(v) To UBound(v)
            m_SpeakerEqItems(idx) = v(idx)
        Next

        ReDim m_EqItemNoItems(11)
        For idx = LBound(m_EqItemNoItems) To UBound(m_EqItemNoItems)
            m_EqItemNoItems(idx) = (idx + 1).ToString()
        Next
    End Sub

#End Region

#Region " Form Controls Event Handlers Section 2 "
    ' FPGAデータ更新
    Private Sub UpdateData()
        ' This form also rebuilds the slot selector; the other overload only refreshes the slot's
        ' controls.
        Dim idx As Integer = m_EqItemNo - 1

        If idx < 0 Or idx > 11 Then
            Exit Sub
        End If

        UpdateEqItemNo(idx)
        UpdateData(idx)
    End Sub

    ' FPGAデータ更新
    Private Sub UpdateData(ByVal idx As Integer)
        Dim spidx As Integer
        Dim SpEqFixcnt As Integer

        If idx < 0 Or idx > 11 Then
            Exit Sub
        End If

        spidx = m_SetData.Outputs.Item(m_Index).SpeakerEq
        SpEqFixcnt = 0

        ' Slots below the fixed-band count reported by isSpEqFixData are read-only: edit controls
        ' are hidden and labels are filled from m_SpEqFixData. Example: with 2 fixed bands, slots
        ' 0 and 1 show labels and slot 2 onward shows combos.
        SpEqFixcnt = ModuleCommon.isSpEqFixData(m_SpEqFixData, m_Index)

        If SpEqFixcnt > 0 AndAlso idx < SpEqFixcnt Then
            ComboBoxType1.Visible = False
            ComboBoxFreq1.Visible = False
            ComboBoxGain1.Visible = False
            ComboBoxQ1.Visible = False
            CheckBoxEnable1.Visible = False
            Select Case m_SpEqFixData.GetSpEqTYpe(spidx, idx)
                Case EQITEM_TYPE_PEQ  ' PEQ
                    LabelTypeValue.Visible = True
                    PictureBoxType1.Visible = True
                    LabelFreqValue.Visible = True
                    LabelGainValue.Visible = True
                    LabelQValue.Visible = True

                    UpdateSpEqFixData(idx)
                Case EQITEM_TYPE_HPF  ' HPF
                    LabelTypeValue.Visible = True
                    PictureBoxType1.Visible = True
                    LabelFreqValue.Visible = True
                    LabelGainValue.Visible = False
                    LabelQValue.Visible = False

                    UpdateSpEqFixData(idx)
                Case EQITEM_TYPE_LPF  ' LPF
                    LabelTypeValue.Visible = True
                    PictureBoxType1.Visible = True
                    LabelFreqValue.Visible = True
                    LabelGainValue.Visible = False
                    LabelQValue.Visible = False

                    UpdateSpEqFixData(idx)
                Case Else
                    LabelTypeValue.Visible = False
                    PictureBoxType1.Visible = False
                    LabelFreqValue.Visible = False
                    LabelGainValue.Visible = False
                    LabelQValue.Visible = False
            End Select
        Else
            ' Editable slot: labels are hidden and each Update* method decides from the slot type
            ' which of its own controls to show.
            LabelTypeValue.Visible = False
            LabelFreqValue.Visible = False
            LabelGainValue.Visible = False
            LabelQValue.Visible = False
            ComboBoxType1.Visible = True

            UpdateType(idx)
            UpdateTypePicture(idx)
            UpdateFreq(idx)
            UpdateGain(idx)
            UpdateQ(idx)
            UpdateEnable(idx)
        End If
    End Sub

#Region " File End Window "
    Private Sub UpdateSpEqFixData(ByVal idx As Integer)
        Dim stat As Boolean = False
        Dim freq As Double
        Dim gain As Double
        Dim q As Double
        Dim spidx As Integer
        Dim itype As Integer
        Dim sval As String = ""

        ' Fills the read-only labels from the fixed band of the stored speaker EQ; if GetSpEqValue
        ' fails the labels keep their previous text. Gain uses the same plus prefix as
        ' m_GainItems, and frequency and Q use the combos' formatters.
        spidx = GetSpeakerEq()
        itype = m_SpEqFixData.GetSpEqTYpe(spidx, idx)
        stat = m_SpEqFixData.GetSpEqValue(spidx, idx, freq, gain, q)
        If (stat = False) Then
            ' 取得出来なかったら画面を更新しない.
            Exit Sub
        End If

        ' 値を文字列に変換
        If (gain > 0) Then
            sval = My.Resources.Key_Plus & gain.ToString()
        Else
            sval = gain.ToString()
        End If
        ' 表示を更新
        Select Case itype
            Case EQITEM_TYPE_PEQ  ' PEQ
                LabelTypeValue.Text = My.Resources.key_Peq
                PictureBoxType1.BackgroundImage = My.Resources.PEQ
            Case EQITEM_TYPE_HPF  ' HPF
                LabelTypeValue.Text = My.Resources.key_Hpf6dB
                PictureBoxType1.BackgroundImage = My.Resources.HPF6dB
            Case EQITEM_TYPE_LPF  ' LPF
                LabelTypeValue.Text = My.Resources.key_Lpf6dB
                PictureBoxType1.BackgroundImage = My.Resources.Lpf6dB
            Case Else
                LabelTypeValue.Text = ""
        End Select
        LabelFreqValue.Text = GetFreqString(freq)
        LabelGainValue.Text = sval
        LabelQValue.Text = GetQString(q)
    End Sub
#End Region
    Private Sub UpdateType(ByVal idx As Integer)
        If idx < 0 Or idx > 11 Then
            Exit Sub
        End If

        ' An out-of-range type index jumps to ERROR_ and shows a message box instead of throwing;
        ' every Update* method below handles errors the same way.
        On Error GoTo ERROR_

        ' コンボボックスのアイテム設定
        SetTypeComboBox(idx, ComboBoxType1)

        ' User controlの表示を更新
        ComboBoxType1.SelectedItem = m_TypeItems(m_EqWork(idx).Type)

        Exit Sub
ERROR_:
        ' 表示更新失敗
        MsgBox("ERROR:UpdateType index=" & idx.ToString & ", type=" & m_EqWork(idx).Type.ToString)
    End Sub

    Private Sub UpdateTypePicture(ByVal idx As Integer)
        If idx < 0 Or idx > 11 Then
            Exit Sub
        End If

        On Error GoTo ERROR_

        ' The picture follows the slot type; Through hides it.
        Select Case m_EqWork(idx).Type
            Case EQITEM_TYPE_PEQ	' PEQ
                PictureBoxType1.BackgroundImage = My.Resources.PEQ
                PictureBoxType1.Visible = True
            Case EQITEM_TYPE_HPF	' HPF
                PictureBoxType1.BackgroundImage = My.Resources.HPF6dB
                PictureBoxType1.Visible = True
            Case EQITEM_TYPE_LPF	' LPF
                PictureBoxType1.BackgroundImage = My.Resources.Lpf6dB
                PictureBoxType1.Visible = True
            Case Else
                PictureBoxType1.Visible = False
        End Select
        Exit Sub
ERROR_:
        ' 表示更新失敗
        MsgBox("ERROR:UpdateTypePicture index=" & idx.ToString)
    End Sub

    Private Sub UpdateFreq(ByVal idx As Integer)
        If idx < 0 Or idx > 11 Then
            Exit Sub
        End If

        On Error GoTo ERROR_

        ' PEQ, HPF and LPF share the same 31-entry frequency list; Through hides the combo.
        Select Case m_EqWork(idx).Type
            Case EQITEM_TYPE_PEQ	' PEQ, THROUGHの場合選択できないようにする。
                ' コンボボックスのアイテム設定
                SetFreqComboBox(idx, ComboBoxFreq1)

                ' User controlの表示を更新
                ComboBoxFreq1.SelectedItem = m_FreqItems(m_EqWork(idx).Freq)
                ComboBoxFreq1.Visible = True
            Case EQITEM_TYPE_HPF	' HPF, THROUGHの場合選択できないようにする。
                ' コンボボックスのアイテム設定
                SetFreqComboBox(idx, ComboBoxFreq1)

                ' User controlの表示を更新
                ComboBoxFreq1.SelectedItem = m_FreqItems(m_EqWork(idx).Freq)
                ComboBoxFreq1.Visible = True
            Case EQITEM_TYPE_LPF	' LPF, THROUGHの場合選択できないようにする。
                ' コンボボックスのアイテム設定
                SetFreqComboBox(idx, ComboBoxFreq1)

                ' User controlの表示を更新
                ComboBoxFreq1.SelectedItem = m_FreqItems(m_EqWork(idx).Freq)
                ComboBoxFreq1.Visible = True
            Case Else
                ComboBoxFreq1.Visible = False
        End Select
        Exit Sub
ERROR_:
        ' 表示更新失
        MsgBox("ERROR:UpdateFreq index=" & idx.ToString & ", freq=" & m_EqWork(idx).Freq.ToString)
    End Sub

    Private Sub UpdateGain(ByVal idx As Integer)
        If idx < 0 Or idx > 11 Then
            Exit Sub
        End If

        On Error GoTo ERROR_

        ' PEQ以外の場合選択できないようにする。
        Select Case m_EqWork(idx).Type
            Case EQITEM_TYPE_PEQ  ' PEQ
                ' コンボボックスのアイテム設定
                SetGainComboBox(idx, ComboBoxGain1)

                ' User controlの表示を更新
                ComboBoxGain1.SelectedItem = m_GainItems(m_EqWork(idx).Gain)
                ComboBoxGain1.Visible = True
            Case Else
                ComboBoxGain1.Visible = False
        End Select
        Exit Sub
ERROR_:
        ' 表示更新失
        MsgBox("ERROR:UpdateGain index=" & idx.ToString & ", gain=" & m_EqWork(idx).Gain.ToString)
    End Sub

    Private Sub UpdateQ(ByVal idx As Integer)
        If idx < 0 Or idx > 11 Then
            Exit Sub
        End If

        On Error GoTo ERROR_

        Select Case m_EqWork(idx).Type
            Case EQITEM_TYPE_PEQ  ' PEQ
                ' コンボボックスのアイテム設定
                SetQComboBox(idx, ComboBoxQ1)

                ' UserContolの表示を更新
                ComboBoxQ1.SelectedItem = m_QItems(m_EqWork(idx).Q)
                ComboBoxQ1.Visible = True
            Case Else
                ComboBoxQ1.Visible = False
        End Select
        Exit Sub
ERROR_:
        ' 表示更新失
        MsgBox("ERROR:UpdateQ index=" & idx.ToString & ", q=" & m_EqWork(idx).Q.ToString)
    End Sub

    Private Sub UpdateEnable(ByVal idx As Integer)
        If idx < 0 Or idx > 11 Then
            Exit Sub
        End If

        On Error GoTo ERROR_

        ' THROUGHの場合選択できないようにする。
        Select Case m_EqWork(idx).Type
            Case EQITEM_TYPE_PEQ, EQITEM_TYPE_HPF, EQITEM_TYPE_LPF    ' PEQ, HPF, LPF以外の場合選択できない
                ' User controlの表示を更新
                CheckBoxEnable1.Checked = m_EqWork(idx).Enable
                CheckBoxEnable1.Visible = True
            Case Else
                CheckBoxEnable1.Visible = False
        End Select
        Exit Sub
ERROR_:
        ' 表示更新失
        MsgBox("ERROR:UpdateEnable index=" & idx.ToString & ", enable=" & m_EqWork(idx).Enable.ToString)
    End Sub

    Private Sub UpdateSpeakerEq()
        On Error GoTo ERROR_

        ' コンボボックスのアイテム設定
        SetSpeakerEqComboBox(ComboBoxSpeakerEq)

        ' UserContolの表示を更新
        ComboBoxSpeakerEq.SelectedItem = m_SpeakerEqItems(m_SetData.Outputs.Item(m_Index).SpeakerEq)
        Exit Sub
ERROR_:
        ' 表示更新失
        MsgBox("ERROR:UpdateType speaker eq=" & m_SetData.Outputs.Item(m_Index).SpeakerEq.ToString)
    End Sub

    Private Sub UpdateGraph()
        ' Refreshes m_SpEqFixData.SpeakerEq first, so the graph draws the fixed bands of the
        ' stored speaker EQ together with the work slots.
        m_SpEqFixData.SpeakerEq = GetSpeakerEq()
        ucFilterGraph.SpEqFixData = m_SpEqFixData
        ucFilterGraph.EQData = m_EqWork
        ucFilterGraph.UpdateGraph()
    End Sub

#Region " ComboBox Setup Section  "
    Private Sub SetTypeComboBox(ByVal idx As Integer, _
                                ByRef cmb As ComboBox)
        If idx < 0 Or idx > 11 Then
            Exit Sub
        End If

        With cmb
            .BeginUpdate()
            .Items.Clear()
            .Items.AddRange(m_TypeItems)
            .EndUpdate()
        End With
    End Sub

    Private Sub SetFreqComboBox(ByVal idx As Integer, _
                                ByRef cmb As ComboBox)
        Dim i As Integer

        If idx < 0 Or idx > 11 Then
            Exit Sub
        End If

        With cmb
            .BeginUpdate()
            .Items.Clear()
            ' Items go in from index 30 down to 0, reversing table order; selection is by string,
            ' so order does not affect the stored index. Gain and Q lists are reversed the same
            ' way.
            Select Case m_EqWork(idx).Type
                Case EQITEM_TYPE_THR	' THROUGH
                Case EQITEM_TYPE_PEQ  ' PEQ
                    For i = 30 To 0 Step -1
                        .Items.Add(m_FreqItems(i))
                    Next
                Case EQITEM_TYPE_HPF	' HPF
                    For i = 30 To 0 Step -1
                        .Items.Add(m_FreqItems(i))
                    Next
                Case EQITEM_TYPE_LPF	' LPF
                    For i = 30 To 0 Step -1
                        .Items.Add(m_FreqItems(i))
                    Next
            End Select
            .EndUpdate()
        End With
    End Sub

    Private Sub SetGainComboBox(ByVal idx As Integer, _
                                ByRef cmb As ComboBox)
        Dim i As Integer

        If idx < 0 Or idx > 11 Then
            Exit Sub
        End If

        With cmb
            .BeginUpdate()
            .Items.Clear()
            For i = 24 To 0 Step -1
                .Items.Add(m_GainItems(i))
            Next
            .EndUpdate()
        End With
    End Sub

    Private Sub SetQComboBox(ByVal idx As Integer, _
                             ByRef cmb As ComboBox)
        Dim i As Integer

        If idx < 0 Or idx > 11 Then
            Exit Sub
        End If

        With cmb
            .BeginUpdate()
            .Items.Clear()
            For i = 7 To 0 Step -1
                .Items.Add(m_QItems(i))
            Next
            .EndUpdate()
        End With
    End Sub

    Private Sub SetSpeakerEqComboBox(ByRef cmb As ComboBox)
        Dim idx As Integer

        With cmb
            .BeginUpdate()
            .Items.Clear()
            For idx = LBound(m_SpeakerEqItems) To UBound(m_SpeakerEqItems)
                ' Entries equal to the empty string are left out of the list; numbering still
                ' comes from positions in m_SpeakerEqItems.
                If m_SpeakerEqItems(idx).CompareTo("") <> 0 Then
                    .Items.Add(m_SpeakerEqItems(idx))
                End If
            Next
            .EndUpdate()
        End With
    End Sub
#End Region
#End Region

    ' m_SetDataからワークエリアにコピー
    Private Sub GetEqData()
        Dim idx As Integer
        Dim idxfrom As Integer
        Dim spidx As Integer

        ' Rebuilds the work slots from stored channel data. Filling starts at the slot returned by
        ' isSpEqFixData for the speaker EQ, leaving fixed slots cleared; then each non-flat band
        ' of an enabled Eq becomes an enabled PEQ, then the HPF, then the LPF.
        m_EqWork.Clear()

        With m_SetData.Outputs.Item(m_Index)
            spidx = ModuleCommon.isSpEqFixData(.SpeakerEq)
            idx = spidx
            ' set eq data.
            If .Eq.OnOff = True Then
                ' eq on
                For idxfrom = 0 To 9
                    ' Flat bands are not loaded, so a round trip through SetEqData drops them.
                    ' Example: bands 0 and 2 non-flat with 2 fixed slots give PEQs in slots 2 and
                    ' 3 with Index 0 and 2.
                    If (.Eq(idxfrom).Gain <> 12) Then
                        ' Flat設定ではない場合
                        m_EqWork(idx).Index = idxfrom
                        m_EqWork(idx).Type = EQITEM_TYPE_PEQ ' PEQ
                        m_EqWork(idx).Freq = .Eq(idxfrom).Freq
                        m_EqWork(idx).Gain = .Eq(idxfrom).Gain
                        m_EqWork(idx).Q = .Eq(idxfrom).Q
                        m_EqWork(idx).Enable = True
                        idx = idx + 1
                    End If
                Next
            End If

            ' set hpf.
            If (.Filter.Hpf <> enumHPF.OFF) Then
                m_EqWork(idx).Type = EQITEM_TYPE_HPF ' HPF
                ' Stored HPF value minus 1 becomes the frequency index; example: stored 5 gives
                ' index 4, and SetEqData writes 5 back.
                m_EqWork(idx).Freq = .Filter.Hpf - 1
                m_EqWork(idx).Enable = True
                idx = idx + 1
            End If

            ' set lpf.
            If .Filter.Lpf <> enumLPF.OFF Then
                m_EqWork(idx).Type = EQITEM_TYPE_LPF ' LPF
                m_EqWork(idx).Freq = .Filter.Lpf
                m_EqWork(idx).Enable = True
                idx = idx + 1
            End If

        End With
    End Sub

    ' ワークエリアからm_SetDataにコピー
    Private Sub SetEqData()
        Dim idx As Integer
        Dim idxto As Integer
        Dim spidx As Integer
        Dim SpEqFixcnt As Integer

        With m_SetData.Outputs.Item(m_Index)

            ' Eq and Filter are cleared before writing so removed entries vanish. idxto starts at
            ' 0, as VB initializes locals, and is raised by the fixed-band count so user PEQs
            ' follow the fixed bands.
            spidx = .SpeakerEq
            m_SpEqFixData.GetSpEqItemNumber(spidx, SpEqFixcnt)
            idxto = idxto + SpEqFixcnt
            .Eq.Clear()
            .Filter.Clear()
            For idx = 0 To 11
                Select Case m_EqWork(idx).Type
                    Case EQITEM_TYPE_PEQ	' PEQ
                        ' Only enabled, non-flat PEQs take a band, and any such band turns the Eq
                        ' on; with none, the cleared Eq stays off.
                        If (m_EqWork(idx).Enable = True _
                                And m_EqWork(idx).Gain <> 12) Then
                            .Eq(idxto).Freq = m_EqWork(idx).Freq
                            .Eq(idxto).Gain = m_EqWork(idx).Gain
                            .Eq(idxto).Q = m_EqWork(idx).Q
                            .Eq.OnOff = True
                            idxto = idxto + 1
                        End If
                    Case EQITEM_TYPE_HPF 'HPF
                        ' At most one HPF and one LPF slot can exist, so each filter value is
                        ' written at most once.
                        If (m_EqWork(idx).Enable = True) Then
                            .Filter.Hpf = m_EqWork(idx).Freq + 1
                        End If
                    Case EQITEM_TYPE_LPF 'LPF
                        If (m_EqWork(idx).Enable = True) Then
                            .Filter.Lpf = m_EqWork(idx).Freq
                        End If
                End Select
            Next
        End With

        ' Stereo link mirrors Eq, Filter and speaker EQ into the next output, so output m_Index +
        ' 1 must exist whenever the link is set.
        If (m_SetData.Outputs.StereoLink(m_Index) = True) Then
            m_SetData.Outputs.Item(m_Index + 1).Eq.Copy(m_SetData.Outputs.Item(m_Index).Eq)
            m_SetData.Outputs.Item(m_Index + 1).Filter.Copy(m_SetData.Outputs.Item(m_Index).Filter)
            m_SetData.Outputs.Item(m_Index + 1).SpeakerEq = m_SetData.Outputs.Item(m_Index).SpeakerEq
        End If
    End Sub

    Private Function GetFreqString(ByVal freq As Double) As String
        Dim s As String
        Dim ss As String

        ' Pads the ToString result by its length: 10000 gives "10", padded to "10.0k"; 12500 gives
        ' "12.5k"; 1000 gives "1.00k"; 1500 gives "1.50k"; 125 stays "125"; 20 becomes "20.0".
        ' Text of any other length is left unpadded.
        If freq >= 10000 Then
            s = (freq / 1000).ToString
            If s.Length = 2 Then
                s = s & ".0"
            End If
            ss = s & "k"
        ElseIf freq >= 1000 Then
            s = (freq / 1000).ToString
            If s.Length = 1 Then
                s = s & ".00"
            ElseIf s.Length = 3 Then
                s = s & "0"
            End If
            ss = s & "k"
        ElseIf freq >= 100 Then
            s = freq.ToString
            ss = s
        Else
            s = freq.ToString
            If s.Length = 2 Then
                s = s & ".0"
            End If
            ss = s
        End If

        Return (ss)
    End Function

    Private Function GetQString(ByVal q As Double) As String
        Dim s As String
        Dim ss As String

        ' A one-character result is padded, so 1 becomes "1.0" while 0.7 stays "0.7".
        s = q.ToString
        If s.Length = 1 Then
            s = s & ".0"
        End If
        ss = s

        Return (ss)
    End Function

    Private Function GetTypeCount(ByVal iType As Integer, _
                                  ByVal idx As Integer) As Integer
        Dim stat As Boolean = False
        Dim cnt As Integer = 0
        Dim i As Integer

        ' Slot idx is skipped so a slot keeping its own type never counts against itself.
        For i = 0 To 11
            If i <> idx Then
                If m_EqWork(i).Type = iType Then
                    cnt = cnt + 1
                End If
            End If
        Next

        GetTypeCount = cnt
    End Function

    Private Function GetTypeMax(ByVal iType As Integer) As Integer
        Dim cnt As Integer = 0
        Dim speakercnt As Integer
        Dim speakercntTemp As Integer

        ' PEQ limit depends on the stored speaker EQ: the PEQ maximum from m_SpEqFixData minus its
        ' fixed bands. Through allows all 12 slots, HPF and LPF one each, and an unknown type gets
        ' 0, refusing every change.
        Select Case iType
            Case EQITEM_TYPE_THR  'THROUGH
                cnt = 12
            Case EQITEM_TYPE_PEQ  'PEQ
                ' スピーカーが決定してないと値がない 
                speakercnt = m_SetData.Outputs.Item(m_Index).SpeakerEq
                m_SpEqFixData.GetSpEqItemNumber(speakercnt, speakercntTemp)
                cnt = m_SpEqFixData.GetPeqItemMax() - speakercntTemp
            Case EQITEM_TYPE_HPF
                cnt = 1
            Case EQITEM_TYPE_LPF
                cnt = 1
        End Select

        GetTypeMax = cnt
    End Function

    Private Sub ShowContextMenu(ByVal obj As Object, _
                    ByVal pt As System.Drawing.Point)
        ' Menu entries are enabled from m_CopyFunc state, then the menu opens at the click point
        ' relative to the clicked control.
        MenuItemCopy.Enabled = m_CopyFunc.EnabledCopy
        MenuItemPut.Enabled = m_CopyFunc.EnabledPut

        ContextMenuEdit.Show(CType(obj, Control), pt)
    End Sub

    ' EQ設定調整用
    ' chidx[in]	チャンネル
    ' bandidx[in]	EQ設定INDEX
    ' igval[in]	GAIN設定値
    ' iqval[in]	Q設定値
    ' ifval[in]	FREQ設定値
    Private Sub AdjustEqSetting(ByVal chidx As Integer, _
                                ByVal bandidx As Integer, _
                                ByVal igval As Integer, _
                                ByVal iqval As Integer, _
                                ByVal ifval As Integer)

        ' Any argument out of range drops the packet silently: channel 0 to 7, band 0 to 9, gain 0
        ' to 24, frequency 0 to 30, Q 0 to 7, the same sizes as the value tables.
        If chidx < 0 Or chidx > 7 Then
            Exit Sub
        End If

        If bandidx < 0 Or bandidx > 9 Then
            Exit Sub
        End If

        If igval < 0 Or igval > 24 Then
            Exit Sub
        End If

        If ifval < 0 Or ifval > 30 Then
            Exit Sub
        End If

        If iqval < 0 Or iqval > 7 Then
            Exit Sub
        End If


        ' 内部データの更新
        ' 更新用（変更の無いところは前回と同じ値）、FPGAデータ更新用
        Dim ClassEqUpdate As New ClassAdjustData
        ' データ作成.

        ClassEqUpdate.Command = COMM_CMD_EQ
        ' Seven-byte packet; byte 2 is 1 here and 0 in AdjustEqOffSetting, the only difference
        ' between them, and bytes 3 to 6 carry band, gain, Q and frequency indices.
        ClassEqUpdate.DataLength = 7
        ClassEqUpdate(0) = 1
        ClassEqUpdate(1) = CByte(chidx)
        ClassEqUpdate(2) = 1
        ClassEqUpdate(3) = CByte(bandidx)
        ClassEqUpdate(4) = CByte(igval)
        ClassEqUpdate(5) = CByte(iqval)
        ClassEqUpdate(6) = CByte(ifval)

        ' 送信リストにデータを追加
        m_AdjustData.AddData(ClassEqUpdate)
    End Sub

    ' EQ設定解除用
    ' chidx[in]:チャンネル
    ' bandidx[in]:EQ設定INDEX
    ' igval[in]:GAIN設定値
    ' iqval[in]:Q設定値
    ' ifval[in]	FREQ設定値
    Private Sub AdjustEqOffSetting(ByVal chidx As Integer, _
                                   ByVal bandidx As Integer, _
                                   ByVal igval As Integer, _
                                   ByVal iqval As Integer, _
                                   ByVal ifval As Integer)

        If chidx < 0 Or chidx > 7 Then
            Exit Sub
        End If

        If bandidx < 0 Or bandidx > 9 Then
            Exit Sub
        End If

        If igval < 0 Or igval > 24 Then
            Exit Sub
        End If

        If ifval < 0 Or ifval > 30 Then
            Exit Sub
        End If

        If iqval < 0 Or iqval > 7 Then
            Exit Sub
        End If


        ' 内部データの更新
        ' 更新用（変更の無いところは前回と同じ値）、FPGAデータ更新用
        Dim ClassEqUpdate As New ClassAdjustData
        ' データ作成.

        ClassEqUpdate.Command = COMM_CMD_EQ
        ClassEqUpdate.DataLength = 7
        ClassEqUpdate(0) = 1
        ClassEqUpdate(1) = CByte(chidx)
        ' Same layout as AdjustEqSetting with byte 2 cleared; ButtonAdjust uses it only for
        ' padding bands when no band was used.
        ClassEqUpdate(2) = 0
        ClassEqUpdate(3) = CByte(bandidx)
        ClassEqUpdate(4) = CByte(igval)
        ClassEqUpdate(5) = CByte(iqval)
        ClassEqUpdate(6) = CByte(ifval)

        ' 送信リストにデータを追加
        m_AdjustData.AddData(ClassEqUpdate)
    End Sub

    ' 出力フィルタ設定用(HPF)
    ' chidx[in]	;チャンネル
    ' ival[in]	;値
    Private Sub AdjustFilterSettingHpf(ByVal chidx As Integer, _
                                       ByVal ival As Integer)
        If chidx < 0 Or chidx > 7 Then
            Exit Sub
        End If

        ' HPF and LPF share COMM_CMD_FILTER and a four-byte layout, with byte 2 at 0 for HPF and 1
        ' for LPF. The top value 31 is one above the last frequency index, leaving room for the
        ' HPF +1 offset.
        If ival < 0 Or ival > 31 Then
            Exit Sub
        End If

        ' 内部データの更新
        ' 更新用（変更の無いところは前回と同じ値）、FPGAデータ更新用
        Dim ClassEqUpdate As New ClassAdjustData
        ' データ作成.

        ClassEqUpdate.Command = COMM_CMD_FILTER
        ClassEqUpdate.DataLength = 4
        ClassEqUpdate(0) = 1
        ClassEqUpdate(1) = CByte(chidx)
        ClassEqUpdate(2) = 0
        ClassEqUpdate(3) = CByte(ival)

        ' 送信リストにデータを追加
        m_AdjustData.AddData(ClassEqUpdate)

    End Sub

    ' 出力フィルタ設定用(LPF)
    ' chidx[in]	;チャンネル
    ' ival[in] 	;値
    Private Sub AdjustFilterSettingLpf(ByVal chidx As Integer, _
                                       ByVal ival As Integer)
        If chidx < 0 Or chidx > 7 Then
            Exit Sub
        End If

        If ival < 0 Or ival > 31 Then
            Exit Sub
        End If

        ' 内部データの更新
        ' 更新用（変更の無いところは前回と同じ値）、FPGAデータ更新用
        Dim ClassEqUpdate As New ClassAdjustData
        ' データ作成.

        ClassEqUpdate.Command = COMM_CMD_FILTER
        ClassEqUpdate.DataLength = 4
        ClassEqUpdate(0) = 1
        ClassEqUpdate(1) = CByte(chidx)
        ClassEqUpdate(2) = 1
        ClassEqUpdate(3) = CByte(ival)

        ' 送信リストにデータを追加
        m_AdjustData.AddData(ClassEqUpdate)

    End Sub

    ' スピーカーEQ設定用
    ' chidx[in]	;チャンネル
    ' ival[in]	;値
    Private Sub AdjustSpeakerEqSetting(ByVal chidx As Integer, _
                                       ByVal ival As Integer)
        If chidx < 0 Or chidx > 7 Then
            Exit Sub
        End If

        ' Accepts numbers 0 to 35, one per m_SpeakerEqItems entry; the packet carries only channel
        ' and number.
        If ival < 0 Or ival >= 36 Then
            Exit Sub
        End If

        ' 内部データの更新
        ' 更新用（変更の無いところは前回と同じ値）、FPGAデータ更新用
        Dim ClassEqUpdate As New ClassAdjustData
        ' データ作成.

        ClassEqUpdate.Command = COMM_CMD_SPEAKEREQ
        ClassEqUpdate.DataLength = 2
        ClassEqUpdate(0) = CByte(chidx)
        ClassEqUpdate(1) = CByte(ival)

        ' 送信リストにデータを追加
        m_AdjustData.AddData(ClassEqUpdate)

    End Sub

    Private Sub SetEqItemNoComboBox(ByRef cmb As ComboBox)
        With cmb
            .BeginUpdate()
            .Items.Clear()
            .Items.AddRange(m_EqItemNoItems)
            .EndUpdate()
        End With
    End Sub

    Private Sub UpdateEqItemNo(ByVal idx As Integer)
        If idx < 0 Or idx > 11 Then
            Exit Sub
        End If

        ' Rebuilds the slot selector and selects idx + 1 as text; ComboBoxSelect's handler then
        ' finds the same number and does nothing.
        On Error GoTo ERROR_

        ' コンボボックスのアイテム設定
        SetEqItemNoComboBox(ComboBoxSelect)

        ' UserContolの表示を更新
        ComboBoxSelect.SelectedItem = (idx + 1).ToString
        Exit Sub
ERROR_:
        ' 表示更新失
        MsgBox("ERROR:UpdateEqItemNo index=" & idx.ToString)
    End Sub

    Private Sub SaveEqData()
        ' Every edit ends here: the work slots go to m_SetData first, then the snapshot is taken.
        SetEqData()

        m_PreEqWork.Copy(m_EqWork)
    End Sub

    Private Function GetSpeakerEq() As Integer
        ' Read from m_SetData on each call, so it follows a speaker-EQ change at once.
        Return m_SetData.Outputs.Item(m_Index).SpeakerEq
    End Function

    Public Sub UpdateDisplay()
        If m_SetData Is Nothing Then
            Exit Sub
        End If

        Dim stat As Boolean
        Dim uc As UserControlFishBoneMix
        Dim ucVol As UserControlVolIn = Nothing
        uc = Nothing
        stat = False

        ' For a disabled output channel it refreshes and shows UserControlVolIn window 2, clears
        ' the selection in UserControlFishBoneMix window 1, resets Index to 0 and loads nothing.
        If m_SetData.EnabledOutputCh(m_Index, True) = False Then

            stat = ClassWindowManager.GetInstance().GetUserControl("UserControlVolIn", 2, ucVol)
            If stat Then
                ucVol.UpdateDisplay()
            End If
            ClassWindowManager.GetInstance().ShowWindow("UserControlVolIn", 2)

            stat = ClassWindowManager.GetInstance().GetUserControl("UserControlFishBoneMix", 1, uc)
            If stat Then
                uc.UpdateDispNoSelect()
            End If
            Me.Index = 0
            Exit Sub
        End If

        ' GetEqData must run before the refreshes below, since each of them reads m_EqWork.
        GetEqData()

        TextBoxInfo.Text = My.Resources.Key_Out & (m_Index + 1) & " : " & m_SetData.Outputs.Name(m_Index)
        UpdateSpeakerEq()
        UpdateData()
        UpdateGraph()

        ' save current condition.
        m_PreEqWork.Copy(m_EqWork)

        ' A freshly loaded channel starts the Flat button at disable.
        m_AllBypassToggle = False
    End Sub

    Public Property Index() As Integer
        Get
            Return m_Index
        End Get
        Set(ByVal value As Integer)
            ' Only stores the channel; nothing is reloaded until UpdateDisplay runs.
            m_Index = value
        End Set
    End Property

    Public Property EqItemNo() As Integer
        Get
            Return m_EqItemNo
        End Get
        Set(ByVal value As Integer)
            ' Stored without a range check; UpdateData ignores values outside 1 to 12.
            m_EqItemNo = value
        End Set
    End Property

    Public ReadOnly Property SpEqFixData() As ClassSpEqFixData
        Get
            ' Returns the live instance, the same object UpdateGraph hands to the graph.
            Return m_SpEqFixData
        End Get
    End Property
End Class
