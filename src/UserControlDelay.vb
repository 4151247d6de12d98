''' <summary>
''' Shows a delay-time dropdown for each of eight output channels, edits the Delay.Time values in
''' m_SetData.Outputs, and tracks which channel is selected. The constructor fills the label texts
''' and the shared m_DelayTimeItems list, which later steps use to convert between a stored time and
''' a dropdown entry. UpdateDisplay runs on load or when a caller invokes it, and redraws every
''' channel through UpdateDelayTime. A dropdown change writes back to the data, keeps each channel
''' pair within 40 ms in total, copies the value to a linked partner, and then passes the selection
''' to UpdateSelectCh. UpdateSelectCh also mirrors the selection on the buttons of a
''' UserControlFishBoneMix instance.
''' </summary>
Public Class UserControlDelay
    ''' <summary>
    ''' Indexes 0 to 40 hold the labels for that many milliseconds, and the last index,
    ''' enumDELAYTIME.OFF, holds the off label, so a stored Delay.Time is directly an index into
    ''' this array.
    ''' </summary>
    Private m_DelayTimeItems() As String    ' Delay Timeの選択項目
    ''' <summary>
    ''' Starts at -1, and UpdateDisplay may set it to 0; any value not above 0 means no channel is
    ''' selected.
    ''' </summary>
    Private m_SelectChNo As Integer = -1        ' 選択されているチャンネル番号(1～)
    Sub New()
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' Must run before UpdateDisplay, because UpdateDelayTime looks up entries in
        ' m_DelayTimeItems, which is built here.
        InitFormControls()
    End Sub

    Private Sub UserControlDelay_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If m_SetData Is Nothing Then Exit Sub
        UpdateDisplay()
    End Sub

    ' Delay Timeが変更された時
    Private Sub ComboBoxDelayTime_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
                ComboBoxDelayTime1.SelectedIndexChanged, _
                ComboBoxDelayTime2.SelectedIndexChanged, _
                ComboBoxDelayTime3.SelectedIndexChanged, _
                ComboBoxDelayTime4.SelectedIndexChanged, _
                ComboBoxDelayTime5.SelectedIndexChanged, _
                ComboBoxDelayTime6.SelectedIndexChanged, _
                ComboBoxDelayTime7.SelectedIndexChanged, _
                ComboBoxDelayTime8.SelectedIndexChanged

        ' The event also fires while the controls are filled before any data is set.
        If m_SetData Is Nothing Then Exit Sub

        ' The event is also raised when SetDelayTimeComboBox clears the list and SelectedIndex
        ' falls to -1; the unselected check below drops that case before anything is written.
        Dim cmb As ComboBox = sender
        Dim chNo As Integer = GetStringNumber(cmb.Name)

        ' Channel numbers run from 1 to 8, so idx addresses Outputs and the control arrays from 0.
        Dim idx As Integer = chNo - 1
        Dim vals() As ComboBox = {ComboBoxDelayTime1, ComboBoxDelayTime2, ComboBoxDelayTime3, ComboBoxDelayTime4, _
                                  ComboBoxDelayTime5, ComboBoxDelayTime6, ComboBoxDelayTime7, ComboBoxDelayTime8}

        ' 未選択ならなにもしない
        If cmb.SelectedIndex < 0 Then Exit Sub

        ' 選択されている項目のインデックスを取得
        Dim time As Integer = Array.IndexOf(Me.m_DelayTimeItems, cmb.SelectedItem)

        ' time is the position of the chosen text in m_DelayTimeItems, so the 15 ms entry stores
        ' 15. This comparison also stops feedback: when UpdateDelayTime sets SelectedItem from the
        ' stored value, this handler runs again but finds nothing changed.
        If m_SetData.Outputs(idx).Delay.Time <> time Then
            m_SetData.Outputs(idx).Delay.Time = time

            'レイテンシ上限の40ミリセカンドまでの時間を超えていたら反対側のチャンネルの値を小さくする.リンク時は関係なし.
            Dim idxLink As Integer  '反対側のチャンネル
            ' Channels pair as 1–2, 3–4, 5–6 and 7–8, so even idx 2 pairs with 3 and odd idx 3
            ' pairs with 2.
            If idx Mod 2 = 0 Then
                idxLink = idx + 1
            Else
                idxLink = idx - 1
            End If
            ' If either side of the pair is off, the 40 ms check is skipped.
            If Not (m_SetData.Outputs(idx).Delay.Time = enumDELAYTIME.OFF) And Not (m_SetData.Outputs(idxLink).Delay.Time = enumDELAYTIME.OFF) Then
                ' Example: channel 1 is set to 30 while channel 2 holds 25; the sum is 55, which
                ' is over 40, so channel 2 is cut to 10 and its dropdown is redrawn.
                If (m_SetData.Outputs(idx).Delay.Time + m_SetData.Outputs(idxLink).Delay.Time) > 40 Then
                    m_SetData.Outputs(idxLink).Delay.Time = 40 - m_SetData.Outputs(idx).Delay.Time
                    UpdateDelayTime(idxLink)
                End If
            End If

            ' In a linked pair, the following channel idx+1 receives the same time and is redrawn.
            If m_SetData.Outputs.StereoLink(idx) = True Then
                m_SetData.Outputs(idx + 1).Delay.Time = time
                UpdateDelayTime(idx + 1)
            End If
            ' Editing a channel also makes it the selected channel.
            UpdateSelectCh(chNo)
        End If
    End Sub

    ' パネルがクリックされた時は選択ＣＨの変更
    Private Sub PanelDelay_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
                PanelComp1.Click, _
                PanelComp2.Click, _
                PanelComp3.Click, _
                PanelComp4.Click, _
                PanelComp5.Click, _
                PanelComp6.Click, _
                PanelComp7.Click, _
                PanelComp8.Click
        If m_SetData Is Nothing Then Exit Sub
        Dim mr As Panel = sender
        ' 1 ＜＝＞ 8
        Dim chNo As Integer = GetStringNumber(mr.Name)
        Dim idx As Integer = chNo - 1
        ' A disabled channel cannot be selected by clicking its panel.
        If m_SetData.EnabledOutputCh(idx, True) = True Then
            UpdateSelectCh(chNo)
        End If
    End Sub

    ' CHラベルがクリックされた時は選択ＣＨの変更
    Private Sub LabelCh1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
                LabelCh8.Click, _
                LabelCh7.Click, _
                LabelCh6.Click, _
                LabelCh5.Click, _
                LabelCh4.Click, _
                LabelCh3.Click, _
                LabelCh2.Click, _
                LabelCh1.Click
        If m_SetData Is Nothing Then Exit Sub
        Dim lbl As Label = sender
        ' 1 ＜＝＞ 8
        Dim chNo As Integer = GetStringNumber(lbl.Name)
        Dim idx As Integer = chNo - 1
        ' The same rule as the panel click applies: only an enabled channel takes the selection.
        If m_SetData.EnabledOutputCh(idx, True) = True Then
            UpdateSelectCh(chNo)
        End If
    End Sub

    Private Sub InitFormControls()
        Dim aryLabelCh() As Label = {LabelCh1, LabelCh2, LabelCh3, LabelCh4, _
                                     LabelCh5, LabelCh6, LabelCh7, LabelCh8}
        Dim aryLabelDelayTime() As Label = {LabelDelayTime1, LabelDelayTime2, LabelDelayTime3, LabelDelayTime4, _
                                            LabelDelayTime5, LabelDelayTime6, LabelDelayTime7, LabelDelayTime8}
        ' 名称の設定
        Me.Text = My.Resources.key_TitleDelay
        Dim i As Integer
        For i = LBound(aryLabelDelayTime) To UBound(aryLabelDelayTime)
            aryLabelDelayTime(i).Text = My.Resources.key_DelayTime
        Next

        For i = 0 To 7
            aryLabelCh(i).Text = My.Resources.key_Ch + (i + 1).ToString
        Next

        ' Sizing the array to enumDELAYTIME.OFF makes the off entry the last element, after the
        ' 0–40 ms entries.
        ReDim m_DelayTimeItems(enumDELAYTIME.OFF)
        For i = 0 To 40
            ' Entry i is i followed by the ms unit text, so the index equals the milliseconds.
            m_DelayTimeItems(i) = i.ToString + My.Resources.key_Msec
        Next
        m_DelayTimeItems(enumDELAYTIME.OFF) = My.Resources.key_Off
    End Sub

    Private Sub UpdateDelayTime(ByVal idx As Integer)
        ' Only channels 0 to 7 have controls.
        If idx < 0 Or idx > 7 Then Exit Sub

        ' Any failure below, such as a stored Delay.Time outside m_DelayTimeItems, jumps to a
        ' message box that shows the index and the time.
        On Error GoTo ERR_H

        Dim ary() As Panel = {PanelComp1, PanelComp2, PanelComp3, PanelComp4, _
                              PanelComp5, PanelComp6, PanelComp7, PanelComp8}
        Dim aryComboBox() As ComboBox = {ComboBoxDelayTime1, ComboBoxDelayTime2, ComboBoxDelayTime3, ComboBoxDelayTime4, _
                                         ComboBoxDelayTime5, ComboBoxDelayTime6, ComboBoxDelayTime7, ComboBoxDelayTime8}
        Dim lblDelayTime() As Label = {LabelDelayTime1, LabelDelayTime2, LabelDelayTime3, LabelDelayTime4, _
                                       LabelDelayTime5, LabelDelayTime6, LabelDelayTime7, LabelDelayTime8}
        Dim sVisible As Boolean = False
        Dim sEnabled As Boolean = True

        ' An enabled channel gets the normal panel image and a visible dropdown and label; any
        ' other channel gets the masked image, and its dropdown and label are hidden.
        If m_SetData.EnabledOutputCh(idx, True) = True Then
            ary(idx).BackgroundImage = My.Resources.VoxPanel
            ' The list is rebuilt before the selection is set because the allowed range depends on
            ' the current link state.
            SetDelayTimeComboBox(idx, aryComboBox(idx))
            aryComboBox(idx).SelectedItem = m_DelayTimeItems(m_SetData.Outputs(idx).Delay.Time)
            sVisible = True
            ' An odd idx whose StereoLink is set is the follower in a linked pair, so its dropdown
            ' is shown but cannot be edited.
            If Not (idx Mod 2 = 0) And m_SetData.Outputs.StereoLink(idx) Then
                sEnabled = False
            End If
        Else
            ary(idx).BackgroundImage = My.Resources.VoxPanelMask
        End If
        aryComboBox(idx).Visible = sVisible
        aryComboBox(idx).Enabled = sEnabled

        lblDelayTime(idx).Visible = sVisible
        Exit Sub

ERR_H:
        MsgBox("ERROR:UpdateDelayTime output index=" & idx.ToString & ", delay time=" & m_SetData.Outputs(idx).Delay.Time.ToString)
    End Sub

    ''' <summary>
    ''' Fills cmb in descending order, from the longest delay down, and ends with the off entry.
    ''' </summary>
    Private Sub SetDelayTimeComboBox(ByVal idx As Integer, ByRef cmb As ComboBox)
        If idx < 0 Or idx > 7 Then Exit Sub
        Dim i As Integer

        With cmb
            .BeginUpdate()
            .Items.Clear()

            ' A linked channel is offered only 20 ms down to 0, so two equal values never exceed
            ' the 40 ms total; an unlinked channel is offered 40 down to 0.
            If m_SetData.Outputs.StereoLink(idx) = False Then
                For i = 40 To 21 Step -1
                    .Items.Add(m_DelayTimeItems(i))
                Next
            End If
            For i = 20 To 0 Step -1
                .Items.Add(m_DelayTimeItems(i))
            Next
            .Items.Add(m_DelayTimeItems(enumDELAYTIME.OFF))
            .EndUpdate()
        End With
    End Sub


    ' 選択されているＣＨ番号の更新
    Private Sub UpdateSelectCh(ByVal chNo As Integer)
        Dim uc As UserControlFishBoneMix = Nothing
        Dim sGetUC As Boolean = False
        ' Fetches instance 1 of the fishbone mix control, whose eight output-delay buttons mirror
        ' this control's channels.
        sGetUC = ClassWindowManager.GetInstance().GetUserControl("UserControlFishBoneMix", 1, uc)
        Dim btn() As Button = {uc.ButtonOutDelay1, uc.ButtonOutDelay2, uc.ButtonOutDelay3, uc.ButtonOutDelay4, _
                              uc.ButtonOutDelay5, uc.ButtonOutDelay6, uc.ButtonOutDelay7, uc.ButtonOutDelay8}
        ' Nothing happens if the channel is already selected. Otherwise the old panel highlight is
        ' cleared, the new one is set, and the matching button is marked in the mix view, for
        ' example ButtonOutDelay3 for channel 3.
        If SelectChNo <> chNo Then
            Dim iOldChNo As Integer = SelectChNo
            SelectChNo = chNo
            ' 選択ＣＨの更新
            Call ResetCh("UserControlDelay", "PanelComp", iOldChNo)
            Call SelectCh("UserControlDelay", "PanelComp", chNo, True)
            uc.UpdateDispSelect(btn(chNo - 1))
        End If
    End Sub

    Public Sub UpdateDisplay()
        If m_SetData Is Nothing Then Exit Sub

        Dim i As Integer

        Dim uc As UserControlFishBoneMix = Nothing
        Dim sGetUC As Boolean = False

        ' All eight channels are refreshed first so that the enabled state is current before the
        ' selection is checked.
        For i = 0 To 7
            Call UpdateDelayTime(i)
        Next

        If Me.SelectChNo > 0 Then
            ' A channel that is still enabled is highlighted again. A selection on a channel that
            ' has since been disabled is reset to 0, and the mix view is told that nothing is
            ' selected.
            If m_SetData.EnabledOutputCh(Me.SelectChNo - 1, True) = True Then
                ' 選択ＣＨの更新
                Call SelectCh("UserControlDelay", "PanelComp", SelectChNo, True)
            Else
                Me.SelectChNo = 0
                sGetUC = ClassWindowManager.GetInstance().GetUserControl("UserControlFishBoneMix", 1, uc)
                If sGetUC Then
                    uc.UpdateDispNoSelect()
                End If
            End If
        End If

    End Sub

    Public Property SelectChNo() As Integer
        Get
            Return m_SelectChNo
        End Get
        Set(ByVal Value As Integer)
            m_SelectChNo = Value
        End Set
    End Property

End Class
