' Shows and edits a compressor preset depth for eight input channels, each row being a panel, a
' channel label, a name label and a ratio combo box. InitFormControls builds the shared list of
' choice texts at construction. UpdateDisplay redraws every row from m_SetData, and the ratio
' handler writes the chosen choice position back as Depth, copying it to the partner channel when
' stereo-linked. Clicking a row or changing its ratio selects that channel: ModuleCommon moves the
' highlight and the UserControlFishBoneMix instance is told which of its buttons matches.
' SelectChNo keeps the selected channel between full redraws, which either restore it or clear it.
Imports System.Diagnostics.Debug

Public Class UserControlCompIn
    ''' <summary>
    ''' Six choice texts: index 0 is the off text and 1 to 5 are the compressor presets. A channel's
    ''' Depth is stored as an index into this array, so it must stay within 0 to 5.
    ''' </summary>
    Private m_RatioItems() As String

    '######### CH状態保持用変数 #########
    Private m_SelectChNo As Integer = -1
    '########################################################

#Region "イベント"
    ''' <summary>
    ''' InitFormControls runs here so that m_RatioItems is filled before any display update loads
    ''' the combo boxes.
    ''' </summary>
    Public Sub New()
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        InitFormControls()
    End Sub

    ''' <summary>
    ''' Drawing is skipped until setting data is present; UpdateDisplay is public and can be called
    ''' once it is.
    ''' </summary>
    Private Sub UserControlCompIn_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        If m_SetData Is Nothing Then
            Exit Sub
        End If

        'ユーザコントロール表示更新
        UpdateDisplay()
    End Sub

    'Ratio
    Private Sub ComboBoxRatio_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxRatio1.SelectedIndexChanged, ComboBoxRatio2.SelectedIndexChanged, ComboBoxRatio3.SelectedIndexChanged, ComboBoxRatio4.SelectedIndexChanged, ComboBoxRatio5.SelectedIndexChanged, ComboBoxRatio6.SelectedIndexChanged, ComboBoxRatio7.SelectedIndexChanged, ComboBoxRatio8.SelectedIndexChanged
        If m_SetData Is Nothing Then
            Exit Sub
        End If

        Dim cmb As ComboBox
        Dim ratio1 As Integer
        Dim chno As Integer
        Dim idx As Integer

        'イベント元
        cmb = CType(sender, ComboBox)
        ' chno is the 1-based channel and idx the zero-based slot used for data and control lists,
        ' so chno 3 gives idx 2.
        chno = GetStringNumber(cmb.Name)
        idx = chno - 1

        ' SetRatioComboBox clears the items, which can leave no selection, so the handler exits
        ' rather than look up a missing item.
        If cmb.SelectedIndex < 0 Then
            Exit Sub
        End If

        '選択された比率項目の番号
        ratio1 = Array.IndexOf(m_RatioItems, cmb.SelectedItem)

        ' Items were added in reverse, so the text is mapped back with IndexOf rather than
        ' SelectedIndex: the top item (SelectedIndex 0) is m_RatioItems(5), giving Depth 5, and
        ' the bottom off item gives Depth 0. Data is written only on a change, so when UpdateRatio
        ' re-selects the stored value, nothing is rewritten and the selection does not move.
        If m_SetData.Inputs(idx).D001.Compressor.Depth <> ratio1 Then
            'データ更新
            m_SetData.Inputs(idx).D001.Compressor.Depth = ratio1
            'ステレオリンクならば、相手もデータ更新
            If m_SetData.Inputs.StereoLink(idx) = True Then
                ' The linked partner is the next slot, and its combo is redrawn to show the copied
                ' value.
                m_SetData.Inputs(idx + 1).D001.Compressor.Depth = ratio1
                'ユーザコントロール表示更新
                UpdateRatio(idx + 1)
            End If

            'チャンネル選択
            UpdateSelectCh(chno)
        End If
    End Sub

    ''' <summary>
    ''' Clicking a row background selects its channel, using the same EnabledInputCh arguments as
    ''' UpdateRatio, so only rows whose ratio combo is shown can be selected.
    ''' </summary>
    Private Sub PanelComp1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PanelComp1.Click, PanelComp2.Click, PanelComp3.Click, PanelComp4.Click, PanelComp5.Click, PanelComp6.Click, PanelComp7.Click, PanelComp8.Click
        If m_SetData Is Nothing Then
            Exit Sub
        End If

        Dim pnl As Panel
        Dim chno As Integer
        Dim idx As Integer

        'イベント元
        pnl = CType(sender, Panel)
        chno = GetStringNumber(pnl.Name)
        idx = chno - 1

        'チャンネル有効なら下記実行
        If m_SetData.EnabledInputCh(idx, True, False, False, False) Then
            'チャンネル選択
            UpdateSelectCh(chno)
        End If

    End Sub

    ''' <summary>
    ''' Channel label clicks behave exactly like panel clicks.
    ''' </summary>
    Private Sub LabelCh_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LabelCh1.Click, LabelCh2.Click, LabelCh3.Click, LabelCh4.Click, LabelCh5.Click, LabelCh6.Click, LabelCh7.Click, LabelCh8.Click
        If m_SetData Is Nothing Then
            Exit Sub
        End If

        Dim lbl As Label
        Dim chno As Integer
        Dim idx As Integer

        'イベント元
        lbl = CType(sender, Label)
        chno = GetStringNumber(lbl.Name)
        idx = chno - 1

        'チャンネル有効なら下記実行
        If m_SetData.EnabledInputCh(idx, True, False, False, False) Then
            'チャンネル選択
            UpdateSelectCh(chno)
        End If
    End Sub
#End Region

#Region "フォームコントロール初期化"
    Private Sub InitFormControls()
        Dim LabelChList() As Label
        Dim LabelRatioList() As Label

        LabelChList = New Label() {LabelCh1, LabelCh2, LabelCh3, LabelCh4, LabelCh5, LabelCh6, LabelCh7, LabelCh8}
        LabelRatioList = New Label() {LabelRatio1, LabelRatio2, LabelRatio3, LabelRatio4, LabelRatio5, LabelRatio6, LabelRatio7, LabelRatio8}

        'テキスト設定
        Dim RatioText() As String = New String() {My.Resources.key_Compressor1, My.Resources.key_Compressor2, My.Resources.key_Compressor3, _
                                                  My.Resources.key_Compressor4, My.Resources.key_Compressor5}
        Dim i As Integer

        'タイトルテキスト
        Me.Text = My.Resources.key_TitleComp

        ' All eight ratio captions show the same presets text.
        For i = LBound(LabelRatioList) To UBound(LabelRatioList)
            LabelRatioList(i).Text = My.Resources.key_Presets
        Next i

        For i = 0 To 7
            LabelChList(i).Text = My.Resources.key_Ch + (i + 1).ToString
        Next i

        '選択項目
        ReDim m_RatioItems(5)
        ' Index 0 is the off choice and RatioText(0..4) fill indexes 1 to 5, giving six choices in
        ' all.
        m_RatioItems(0) = My.Resources.key_Off
        For i = 1 To 5
            m_RatioItems(i) = RatioText(i - 1)
        Next i

    End Sub
#End Region

#Region "ユーザコントロール表示更新"
    Private Sub UpdateName(ByVal idx As Integer)
        ' Indexes outside 0 to 7 are ignored, because each row list here has eight entries.
        If idx < 0 Or idx > 7 Then
            Exit Sub
        End If

        ' Any runtime error below jumps to Err, which reports the index and name in a message box
        ' instead of propagating.
        On Error GoTo Err

        Dim PanelCompList() As Panel
        Dim LabelNameList() As Label
        Dim visibleFlg As Boolean
        Dim i As Integer

        PanelCompList = New Panel() {PanelComp1, PanelComp2, PanelComp3, PanelComp4, PanelComp5, PanelComp6, PanelComp7, PanelComp8}
        LabelNameList = New Label() {LabelName1, LabelName2, LabelName3, LabelName4, LabelName5, LabelName6, LabelName7, LabelName8}

        visibleFlg = False
        '有効
        If m_SetData.EnabledInputCh(idx, True, True, True, True) Then
            ' The name and panel image use a different EnabledInputCh argument set from the ratio
            ' controls.
            PanelCompList(idx).BackgroundImage = My.Resources.VoxPanel

            ' A single & in Label text is taken as a mnemonic marker and hidden, so each & is
            ' doubled: "A&B" becomes "A&&B" and displays as A&B.
            If m_SetData.Inputs.Name(idx).Contains("&") = True Then
                LabelNameList(idx).Text = ""
                For i = 0 To m_SetData.Inputs.Name(idx).Length - 1

                    If m_SetData.Inputs.Name(idx).Chars(i) = "&" Then
                        LabelNameList(idx).Text += m_SetData.Inputs.Name(idx).Chars(i) + "&"

                    Else
                        LabelNameList(idx).Text += m_SetData.Inputs.Name(idx).Chars(i)

                    End If

                Next

            Else
                LabelNameList(idx).Text = m_SetData.Inputs.Name(idx)

            End If


            visibleFlg = True
            '無効
        Else
            ' A disabled row gets the masked panel image and its name label is hidden.
            PanelCompList(idx).BackgroundImage = My.Resources.VoxPanelMask
        End If

        LabelNameList(idx).Visible = visibleFlg

        Exit Sub
Err:
        MsgBox("ERROR:UpdateName input" & " index=" & idx.ToString & ", name=" & m_SetData.Inputs.Name(idx))
    End Sub

    Private Sub UpdateRatio(ByVal idx As Integer)
        If idx < 0 Or idx > 7 Then
            Exit Sub
        End If

        ' A Depth outside 0 to 5 makes the m_RatioItems lookup fail, so the code lands in Err,
        ' which shows the stored presets value.
        On Error GoTo Err

        Dim ComboBoxList() As ComboBox
        Dim enabledFlg As Boolean
        Dim LabelRatioList() As Label
        Dim visibleFlg As Boolean

        ComboBoxList = New ComboBox() {ComboBoxRatio1, ComboBoxRatio2, ComboBoxRatio3, _
                                       ComboBoxRatio4, ComboBoxRatio5, ComboBoxRatio6, _
                                       ComboBoxRatio7, ComboBoxRatio8}

        LabelRatioList = New Label() {LabelRatio1, LabelRatio2, LabelRatio3, _
                                      LabelRatio4, LabelRatio5, LabelRatio6, _
                                      LabelRatio7, LabelRatio8}

        visibleFlg = False
        enabledFlg = True
        '有効
        If m_SetData.EnabledInputCh(idx, True, False, False, False) Then
            'Ratio項目設定
            SetRatioComboBox(idx, ComboBoxList(idx))
            ' The combo is refilled before the selection is set, and setting SelectedItem raises
            ' SelectedIndexChanged; the handler then finds the same Depth and writes nothing.
            ComboBoxList(idx).SelectedItem = m_RatioItems(m_SetData.Inputs(idx).D001.Compressor.Depth)
            visibleFlg = True

            'ステレオリンク
            If (idx Mod 2 <> 0) And m_SetData.Inputs.StereoLink(idx) Then
                ' In a linked pair the odd slot is shown but disabled, so edits come from the even
                ' slot, whose handler copies the value across.
                enabledFlg = False
            End If
        End If

        ComboBoxList(idx).Visible = visibleFlg
        ComboBoxList(idx).Enabled = enabledFlg
        LabelRatioList(idx).Visible = visibleFlg

        Exit Sub
Err:
        MsgBox("ERROR:UpdateRatio" & " input" & " index=" & idx.ToString & ", presets=" & m_SetData.Inputs(idx).D001.Compressor.Depth.ToString)
    End Sub

    Private Sub SetRatioComboBox(ByVal idx As Integer, ByRef cmb As ComboBox)
        If idx < 0 Or idx > 7 Then
            Exit Sub
        End If

        With cmb
            .BeginUpdate()
            .Items.Clear()
            Dim i As Integer
            ' Items run from index 5 down to 0, which puts the off choice last; the handler relies
            ' on Array.IndexOf, not on position, to get Depth.
            For i = 5 To 0 Step -1
                .Items.Add(m_RatioItems(i))
            Next
            .EndUpdate()
        End With
    End Sub

    '全体更新
    Public Sub UpdateDisplay()
        '設定値が有効かどうか
        If m_SetData Is Nothing Then
            Exit Sub
        End If

        Dim i As Integer
        Dim fishBoneMix As UserControlFishBoneMix = Nothing
        Dim found As Boolean = False

        ' Every row is redrawn first, and then the remembered selection is reapplied.
        For i = 0 To 7
            'ユーザコントロール表示更新
            UpdateName(i)
            UpdateRatio(i)

        Next i

        '選択CH戻し
        If SelectChNo > 0 Then
            '戻すCHがEnabledを保持出来ているかのチェック
            If m_SetData.EnabledInputCh(SelectChNo - 1, True, True, True, True) Then

                'ユーザコントロール選択(CH)状態設定
                ModuleCommon.SelectCh("UserControlCompIn", "PanelComp", SelectChNo, True)

            Else
                ' The remembered channel is no longer enabled, so the selection is cleared to 0
                ' (none) and the fish-bone mix view switches to its no-selection display when it
                ' is found.
                SelectChNo = 0
                'UserControlFishBoneMix表示
                found = ClassWindowManager.GetInstance().GetUserControl("UserControlFishBoneMix", 1, fishBoneMix)
                If found Then
                    fishBoneMix.UpdateDispNoSelect()
                End If

            End If

        End If

    End Sub

    'チャンネル選択
    Private Sub UpdateSelectCh(ByVal chNo As Integer)
        Dim ButtonList() As Button
        Dim befNo As Integer
        Dim found As Boolean = False

        '############# UserControlCompIn → UserControlFishMixへ変更 #############
        Dim UCFM As UserControlFishBoneMix = Nothing
        ' Instance 1 of UserControlFishBoneMix holds eight compressor input buttons, and
        ' ButtonList(chNo - 1) picks the one for the chosen channel, so channel 4 uses
        ' ButtonInComp4.
        found = ClassWindowManager.GetInstance().GetUserControl("UserControlFishBoneMix", 1, UCFM)

        ButtonList = New Button() {UCFM.ButtonInComp1, UCFM.ButtonInComp2, UCFM.ButtonInComp3, UCFM.ButtonInComp4, _
                                   UCFM.ButtonInComp5, UCFM.ButtonInComp6, UCFM.ButtonInComp7, UCFM.ButtonInComp8}
        '#########################################################################

        If SelectChNo <> chNo Then
            ' Reselecting the current channel does nothing. Otherwise the old panel's highlight is
            ' reset before the new one is set.
            befNo = SelectChNo
            SelectChNo = chNo

            'ユーザコントロール選択(CH)状態解除
            ModuleCommon.ResetCh("UserControlCompIn", "PanelComp", befNo)
            ModuleCommon.SelectCh("UserControlCompIn", "PanelComp", chNo, True)

            '選択CHのボタンで表示更新
            UCFM.UpdateDispSelect(ButtonList(chNo - 1))


        End If

    End Sub
#End Region

#Region "プロパティ"
    ''' <summary>
    ''' The value is -1 before any selection, 0 after UpdateDisplay clears it, and 1 to 8 for a
    ''' selected channel; UpdateDisplay restores only values above 0.
    ''' </summary>
    Public Property SelectChNo() As Integer
        Get
            Return m_SelectChNo
        End Get
        Set(ByVal value As Integer)
            m_SelectChNo = value
        End Set
    End Property
#End Region

End Class
