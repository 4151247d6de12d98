''' <summary>
''' Shows VOX and Nom settings for eight input channels and writes each change made in a checkbox or
''' combo box into m_SetData, then redraws the controls that depend on it. Each event handler works
''' out a 0-based channel index from the sender's name. It writes only when the new value differs
''' from m_SetData, copies the value to the next index when StereoLink is set, and ends by calling
''' UpdateSelectCh. The Update methods read m_SetData to set each control's visibility, enabled
''' state and selected item, and some of them also correct the data by forcing VOX or Nom off.
''' InitFormControls must run before any Update method, because the combo lists and their selection
''' lookups index into the item arrays it builds. The selected channel is kept in m_SelectChNo and
''' mirrored onto the channel buttons of the UserControlFishBoneMix instance fetched through
''' ClassWindowManager.
''' </summary>
Public Class UserControlGate
    '--------------------------------------------------------------------------
    ' メンバー変数の定義
    '--------------------------------------------------------------------------
    Private m_VoxSensitivityItems() As String           'VOX感度選択の表示内容
    ''' <summary>
    ''' Entry i is i + 1 followed by key_Sec and is filled once in InitFormControls;
    ''' Inputs.VoxReleaseTime is used as an index into this array, so it has to stay within 0 to 7.
    ''' </summary>
    Private m_VoxReleaseTimeItems() As String           'VOX Release Time選択の表示内容
    ''' <summary>
    ''' Holds 21 entries, the texts 0 to 20, so Inputs.NomAttenuation is both the array index and
    ''' the number shown.
    ''' </summary>
    Private m_NomAttenuationItems() As String           'Nomアッテネータ選択の表示内容

    '選択されたチャンネル番号(ダミー)
    Private m_SelectChNo As Integer = -1                'SelectChNo = -1

    '--------------------------------------------------------------------------
    ' メソッド宣言
    '--------------------------------------------------------------------------
    ' ロード処理
    Private Sub UserControlGate_Load(ByVal sender As System.Object, _
                                        ByVal e As System.EventArgs) Handles MyBase.Load
        ' With no data yet nothing is drawn; the item arrays were already built in the
        ' constructor, so UpdateDisplay can index them once data exists.
        If m_SetData Is Nothing Then Return
        '画面表示を更新する

        UpdateDisplay()

    End Sub

    ' VOX ON/OFF変更 CheckedChanged()
    Private Sub CheckBoxVox_CheckedChanged(ByVal sender As System.Object, _
                                                ByVal e As System.EventArgs) _
                                                Handles CheckBoxVox1.CheckedChanged, _
                                                        CheckBoxVox2.CheckedChanged, _
                                                        CheckBoxVox3.CheckedChanged, _
                                                        CheckBoxVox4.CheckedChanged, _
                                                        CheckBoxVox5.CheckedChanged, _
                                                        CheckBoxVox6.CheckedChanged, _
                                                        CheckBoxVox7.CheckedChanged, _
                                                        CheckBoxVox8.CheckedChanged
        ' m_SetData can be Nothing until data is assigned, and events raised before then must not
        ' touch it, so every handler returns early in that case.
        If m_SetData Is Nothing Then Return

        Dim diplNo As Integer
        Dim idx As Integer
        Dim cboVoxALevel() As ComboBox
        Dim cboVoxBTime() As ComboBox

        'sender から名前index を特定してdiplNo,idx とする
        Dim c As CheckBox = sender
        ' The result is used as the 1-based channel number of the control that raised the event;
        ' for the control numbered 3, diplNo is 3 and idx is 2, the index into m_SetData.Inputs
        ' and into the eight-entry control arrays.
        diplNo = GetStringNumber(c.Name)
        idx = diplNo - 1

        'cboVoxAlevel,cboVoxBTime のListをidx で参照可能にする
        cboVoxALevel = New ComboBox() {ComboBoxVoxA1, ComboBoxVoxA2, _
                                                ComboBoxVoxA3, ComboBoxVoxA4, _
                                                ComboBoxVoxA5, ComboBoxVoxA6, _
                                                ComboBoxVoxA7, ComboBoxVoxA8}
        cboVoxBTime = New ComboBox() {ComboBoxVoxB1, ComboBoxVoxB2, _
                                                ComboBoxVoxB3, ComboBoxVoxB4, _
                                                ComboBoxVoxB5, ComboBoxVoxB6, _
                                                ComboBoxVoxB7, ComboBoxVoxB8}


        'Vox on/off flag値の変更設定
        If m_SetData.Inputs(idx).D001.Vox.OnOff <> CType(sender, CheckBox).Checked Then
            ' Only a real change is written, because UpdateVoxOnOff later sets Checked from code,
            ' which raises this handler again, and the equality check turns that second call into
            ' a no-op. The four refreshes that follow all read Vox.OnOff, and UpdateNomOnOff can
            ' force Nom.OnOff to False when VOX goes off, which is why UpdateNomAttenuation runs
            ' after it.
            m_SetData.Inputs(idx).D001.Vox.OnOff = CType(sender, CheckBox).Checked

            '関連データの連動
            'Vox Sensitivity の有効/無効状態をCH 数に合わせる
            Call UpdateVoxSensitivity(idx)
            'Vox Release Timeの有効/無効状態をCH 数に合わせる
            Call UpdateVoxReleaseTime(idx)

            'Nom ON/OFF状態の更新
            Call UpdateNomOnOff(idx)

            'Nom Attenuationの有効/無効状態の更新
            Call UpdateNomAttenuation(idx)

            ' When StereoLink is set at this index, the same on/off value is copied to index idx +
            ' 1 and that channel's checkbox is refreshed; for example, a change at idx 2 also
            ' writes Inputs(3).D001.Vox.OnOff.
            If m_SetData.Inputs.StereoLink(idx) = True Then
                m_SetData.Inputs(idx + 1).D001.Vox.OnOff = CType(sender, CheckBox).Checked
                Call UpdateVoxOnOff(idx + 1)

            End If

            ' This runs only inside the change branch, so an event raised by a refresh that leaves
            ' the data as it was does not move the channel selection.
            UpdateSelectCh(diplNo)
        End If



    End Sub


    'Vox Sensitivity変更
    Private Sub ComboBoxVoxA_SelectedIndexChanged(ByVal sender As System.Object, _
                                                        ByVal e As System.EventArgs) _
    Handles ComboBoxVoxA1.SelectedIndexChanged, _
                ComboBoxVoxA2.SelectedIndexChanged, _
                ComboBoxVoxA3.SelectedIndexChanged, _
                ComboBoxVoxA4.SelectedIndexChanged, _
                ComboBoxVoxA5.SelectedIndexChanged, _
                ComboBoxVoxA6.SelectedIndexChanged, _
                ComboBoxVoxA7.SelectedIndexChanged, _
                ComboBoxVoxA8.SelectedIndexChanged

        If m_SetData Is Nothing Then Return

        Dim diplNo As Integer
        Dim idx As Integer
        Dim voxAingIndex As Integer

        'sender から名前index を特定してdiplNo,idx とする
        Dim c As ComboBox = sender
        diplNo = GetStringNumber(c.Name)
        ' A negative SelectedIndex, checked next, means nothing is selected, as happens while
        ' SetVoxSensitivityComboBox has just cleared and refilled the list; the handler then
        ' leaves the data alone.
        idx = diplNo - 1

        '未選択(-1)では、処理を抜ける
        If c.SelectedIndex < 0 Then Return

        'VOX Sensitivity取得
        voxAingIndex = Array.IndexOf(m_VoxSensitivityItems, c.SelectedItem)

        'Vox Sensitivity の設定
        If (m_SetData.Inputs(idx).D001.Vox.Sensitivity <> voxAingIndex) Then
            ' The stored Sensitivity is the position of the chosen text in m_VoxSensitivityItems,
            ' found with Array.IndexOf on SelectedItem, so it does not depend on the order of the
            ' combo's items; choosing the text built for i = 3, which is -20 followed by key_Db,
            ' stores 3.
            m_SetData.Inputs(idx).D001.Vox.Sensitivity = voxAingIndex
            '関連データの連動
            If m_SetData.Inputs.StereoLink(idx) = True Then
                ' With StereoLink set at idx, the partner channel idx + 1 gets the same
                ' sensitivity and its combo is refreshed; setting that combo's SelectedItem raises
                ' this handler for it, and the handler finds the value already equal and stops.
                m_SetData.Inputs(idx + 1).D001.Vox.Sensitivity = voxAingIndex
                Call UpdateVoxSensitivity(idx + 1)
            End If

            UpdateSelectCh(diplNo)

        End If

    End Sub

    'Vox Release Time変更
    Private Sub ComboBoxVoxB_SelectedIndexChanged(ByVal sender As System.Object, _
                                                        ByVal e As System.EventArgs) _
    Handles ComboBoxVoxB1.SelectedIndexChanged, _
                ComboBoxVoxB2.SelectedIndexChanged, _
                ComboBoxVoxB3.SelectedIndexChanged, _
                ComboBoxVoxB4.SelectedIndexChanged, _
                ComboBoxVoxB5.SelectedIndexChanged, _
                ComboBoxVoxB6.SelectedIndexChanged, _
                ComboBoxVoxB7.SelectedIndexChanged, _
                ComboBoxVoxB8.SelectedIndexChanged

        If m_SetData Is Nothing Then Return

        Dim diplNo As Integer
        Dim idx As Integer
        Dim cboVoxBTime() As ComboBox

        Dim i As Integer
        Dim voxBingIndex As Integer                 'VOX Release Time選択位置のIndex値


        '選択されたコンボボックスのnameから表示No, データIndex（0開始）を取得する
        diplNo = GetStringNumber(CType(sender, ComboBox).Name)
        idx = diplNo - 1

        'cboVoxBTime のListをidx で参照可能にする
        cboVoxBTime = New ComboBox() {ComboBoxVoxB1, ComboBoxVoxB2, _
                                                        ComboBoxVoxB3, ComboBoxVoxB4, _
                                                        ComboBoxVoxB5, ComboBoxVoxB6, _
                                                        ComboBoxVoxB7, ComboBoxVoxB8}

        '未選択(-1)では、処理を抜ける
        If CType(sender, ComboBox).SelectedIndex < 0 Then Return

        'VOX Release Time操作前のデータindex(0開始)を取得
        voxBingIndex = Array.IndexOf(m_VoxReleaseTimeItems, CType(sender, ComboBox).SelectedItem)

        'Vox Release Time の設定(全てのinputに対する共通パラメータ)
        If (m_SetData.Inputs.VoxReleaseTime <> voxBingIndex) Then

            ' VoxReleaseTime is one value shared by all inputs rather than a per-channel setting.
            ' IndexOf on SelectedItem turns the chosen text back into its position in
            ' m_VoxReleaseTimeItems even though SetVoxReleaseTimeComboBox lists those items in
            ' reverse, so picking the first listed entry, built for i = 7 as 8 followed by
            ' key_Sec, stores 7.
            m_SetData.Inputs.VoxReleaseTime = voxBingIndex

            '関連データの連動
            For i = 0 To 7       'Panel1～Panel8の8であることに注意
                ' Because the value is shared, every channel's release-time combo is re-selected.
                ' Each of those assignments raises this handler for another combo, which finds the
                ' value already equal and writes nothing.
                Call UpdateVoxReleaseTime(i)     ' Vox Release Time の有効/無効状態をCH 数に合わせる
            Next


            ' The channel whose combo was used becomes the selected channel.
            UpdateSelectCh(diplNo)

        End If


    End Sub


    'Nom ON/OFF変更
    Private Sub CheckBoxNom_CheckedChanged(ByVal sender As System.Object, _
                                                    ByVal e As System.EventArgs) _
                                                    Handles CheckBoxNom1.CheckedChanged, _
                                                    CheckBoxNom2.CheckedChanged, _
                                                    CheckBoxNom3.CheckedChanged, _
                                                    CheckBoxNom4.CheckedChanged, _
                                                    CheckBoxNom5.CheckedChanged, _
                                                    CheckBoxNom6.CheckedChanged, _
                                                    CheckBoxNom7.CheckedChanged, _
                                                    CheckBoxNom8.CheckedChanged
        If m_SetData Is Nothing Then Return

        Dim diplNo As Integer
        Dim idx As Integer
        Dim cboNomDisp() As ComboBox

        'sender から名前index を特定してdiplNo,idx とする
        Dim c As CheckBox = sender
        diplNo = GetStringNumber(c.Name)
        idx = diplNo - 1

        'cboNomDisp のListをidx で参照可能にする
        cboNomDisp = New ComboBox() {ComboBoxNom1, ComboBoxNom2, _
                                                ComboBoxNom3, ComboBoxNom4, _
                                                ComboBoxNom5, ComboBoxNom6, _
                                                ComboBoxNom7, ComboBoxNom8}


        'Nom on/off flag値の変更設定
        If m_SetData.Inputs(idx).Nom.OnOff <> CType(sender, CheckBox).Checked Then
            ' Unlike the VOX handlers, this one writes only the sender's channel. Only the
            ' attenuation combo is refreshed, because its enabled state is the one that depends on
            ' Nom.OnOff.
            m_SetData.Inputs(idx).Nom.OnOff = CType(sender, CheckBox).Checked

            'Nom Attenuationの有効/無効状態の更新
            Call UpdateNomAttenuation(idx)

            UpdateSelectCh(diplNo)

        End If

    End Sub

    'Nom Attenuation変更
    Private Sub ComboBoxNom1_SelectedIndexChanged(ByVal sender As System.Object, _
                                            ByVal e As System.EventArgs) Handles _
                                                ComboBoxNom1.SelectedIndexChanged, _
                                                ComboBoxNom2.SelectedIndexChanged, _
                                                ComboBoxNom3.SelectedIndexChanged, _
                                                ComboBoxNom4.SelectedIndexChanged, _
                                                ComboBoxNom5.SelectedIndexChanged, _
                                                ComboBoxNom6.SelectedIndexChanged, _
                                                ComboBoxNom7.SelectedIndexChanged, _
                                                ComboBoxNom8.SelectedIndexChanged
        If m_SetData Is Nothing Then Return

        Dim diplNo As Integer
        Dim idx As Integer
        Dim cboNomAttenuation() As ComboBox

        Dim i As Integer
        Dim nomingIndex As Integer                 'Nom Attenuation選択位置のIndex値


        '選択されたコンボボックスのnameから表示No, データIndex（0開始）を取得する
        diplNo = GetStringNumber(CType(sender, ComboBox).Name)
        idx = diplNo - 1

        'cboNomAttenuation のListをidx で参照可能にする
        cboNomAttenuation = New ComboBox() {ComboBoxNom1, ComboBoxNom2, _
                                                        ComboBoxNom3, ComboBoxNom4, _
                                                        ComboBoxNom5, ComboBoxNom6, _
                                                        ComboBoxNom7, ComboBoxNom8}

        '未選択(-1)では、処理を抜ける
        If CType(sender, ComboBox).SelectedIndex < 0 Then Return

        'Nom Attenuation操作前のデータindex(0開始)を取得
        nomingIndex = Array.IndexOf(m_NomAttenuationItems, CType(sender, ComboBox).SelectedItem)

        'Nom Attenuation の設定(全てのinputに対する共通パラメータ)
        If (m_SetData.Inputs.NomAttenuation <> nomingIndex) Then

            ' NomAttenuation, like VoxReleaseTime, is one value for all inputs. The chosen text is
            ' matched back into m_NomAttenuationItems, where entry i is the text of i, so picking
            ' 12 stores 12 whatever its position in the reversed list.
            m_SetData.Inputs.NomAttenuation = nomingIndex
            For i = 0 To 7       'Panel1～Panel8の8であることに注意
                ' All eight attenuation combos are re-selected and their enabled state recomputed;
                ' the handler calls this raises for the other combos see an equal value and return
                ' without writing.
                Call UpdateNomAttenuation(i)
            Next

            UpdateSelectCh(diplNo)

        End If
    End Sub

    'Vox及びNomのChBOXクリック
    Private Sub PanelGate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PanelGate8.Click, _
                                                                                            PanelGate7.Click, _
                                                                                            PanelGate6.Click, _
                                                                                            PanelGate5.Click, _
                                                                                            PanelGate4.Click, _
                                                                                            PanelGate3.Click, _
                                                                                            PanelGate2.Click, _
                                                                                            PanelGate1.Click
        If m_SetData Is Nothing Then Return

        Dim idx As Integer
        Dim diplNo As Integer

        'sender から名前index を特定してdiplNo,idx とする
        Dim c As Panel = sender
        diplNo = GetStringNumber(c.Name)
        idx = diplNo - 1

        ' The panel click selects the channel only when EnabledInputCh accepts it with this
        ' argument set. UpdateVoxPanel uses the same test to choose the unmasked background, so a
        ' masked panel cannot become the selected channel.
        If m_SetData.EnabledInputCh(idx, True, False, True, True) Then
            'CHが表示されているならば
            'NOM,VOXともに有効Data、つまりEnable,Modeともに１の場合のみSelectCh 処理する
            'それ以外では何もしない
            UpdateSelectCh(diplNo)

        End If
    End Sub

    'Vox及びNomのChBOXクリック
    Private Sub LabelVoxCh1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LabelVoxCh8.Click, _
                                                                                            LabelVoxCh7.Click, _
                                                                                            LabelVoxCh6.Click, _
                                                                                                LabelVoxCh5.Click, _
                                                                                                LabelVoxCh4.Click, _
                                                                                                LabelVoxCh3.Click, _
                                                                                                LabelVoxCh2.Click, _
                                                                                                LabelVoxCh1.Click


        If m_SetData Is Nothing Then Return

        Dim idx As Integer
        Dim diplNo As Integer

        'sender から名前index を特定してdiplNo,idx とする
        Dim c As Label = sender
        diplNo = GetStringNumber(c.Name)
        idx = diplNo - 1

        ' Clicking a channel's title label behaves exactly like clicking its panel, with the same
        ' EnabledInputCh test.
        If m_SetData.EnabledInputCh(idx, True, False, True, True) Then
            'CHが表示されているならば
            'NOM,VOXともに有効Data、つまりEnable,Modeともに１の場合のみSelectCh 処理する
            'それ以外では何もしない
            UpdateSelectCh(diplNo)

        End If

    End Sub

    'フォームコントロール共通初期化
    ' MEMO:ユーザーコントロール表示直後に１回だけ表示後に処理するものを格納
    '      特定のデータに依存しないForm共通の処理を記載
    '      特定のデータ依存の処理はUpdate～メソッドを作成しその中で処理することが望ましい
    ' CALLED BY: （ロード直後１回だけ）
    '            Public  :   New
    Private Sub InitFormControls()

        Dim i As Integer
        Dim lblTitle() As Label             'コンボボックスの表題ラベル
        Dim lblGate() As Label           'コンボボックスの１
        Dim lblNore() As Label           'コンボボックスの２

        lblTitle = New Label() {LabelVoxCh1, LabelVoxCh2, LabelVoxCh3, LabelVoxCh4, _
                       LabelVoxCh5, LabelVoxCh6, LabelVoxCh7, LabelVoxCh8}

        lblGate = New Label() {LabelVox1, LabelVox2, LabelVox3, LabelVox4, _
                       LabelVox5, LabelVox6, LabelVox7, LabelVox8}
        lblNore = New Label() {LabelNom1, LabelNom2, LabelNom3, LabelNom4, _
                       LabelNom5, LabelNom6, LabelNom7, LabelNom8}

        '背景のちらつきを抑える
        Me.SetStyle(ControlStyles.DoubleBuffer, True)
        ' Double buffering combined with UserPaint and AllPaintingInWmPaint makes the control
        ' paint into an off-screen buffer during WM_PAINT only, which is what keeps the background
        ' from flickering.
        Me.SetStyle(ControlStyles.UserPaint, True)
        Me.SetStyle(ControlStyles.AllPaintingInWmPaint, True)

        '表題
        Me.Text = My.Resources.Key_GateNom


        'コンボボックスのタイトルを表示 'Vox-Ch#
        'コンボボックスのタイトルを表示 'Gate#/Nom#
        For i = 0 To 7       'panelの8であることに注意
            ' Titles are numbered 1 to 8 from the 0-based loop index; for example, i = 0 gives
            ' key_VoxCh followed by 1.
            lblTitle(i).Text = My.Resources.Key_VoxCh & CStr(i + 1)
            lblGate(i).Text = My.Resources.key_Gate
            lblNore(i).Text = My.Resources.key_Nom
        Next

        'Voxの ComboBoxA -Sensitivityの初期化
        ReDim m_VoxSensitivityItems(7)              'VOX Sensitivityの表示文字列
        For i = 0 To 7       'panelの8であることに注意
            ' Entries step by -5 starting at -5: i = 0 gives -5, i = 3 gives -20 and i = 7 gives
            ' -40, each followed by key_Db. The stored Sensitivity is the index i, not the number
            ' shown.
            m_VoxSensitivityItems(i) = ((i * -5) - 5).ToString & My.Resources.key_Db
        Next


        'Vox ComboBoxB- Release Timeのタイトルを表示 'VOX Release Time を表示
        ReDim m_VoxReleaseTimeItems(7)              'VOX Release Timeの表示文字列

        For i = 0 To 7       'panelの8であることに注意
            ' Entries are 1 to 8 followed by key_Sec, so a stored value of 0 shows as 1 and a
            ' stored value of 7 shows as 8.
            m_VoxReleaseTimeItems(i) = (i + 1).ToString & My.Resources.key_Sec
        Next

        'Nom ComboBox- Attenuationの表示文字列 '0～20
        ReDim m_NomAttenuationItems(20) 'Nom Attenuationの表示文字列

        For i = 0 To 20       '21項目であることに注意
            ' ReDim with an upper bound of 20 gives 21 slots, 0 to 20, each holding its own index
            ' as text, so the stored attenuation and the displayed number are equal.
            m_NomAttenuationItems(i) = (i).ToString
        Next

    End Sub
    ' Vox表示 UpdateVoxPanel()
    ' CALLED BY: （設定変更時に実行されるメソッド）
    '            UpdateDisplay()
    '
    Private Sub UpdateVoxPanel(ByVal idx As Integer)
        'idx範囲にあれば
        If idx < 0 Or idx > 7 Then Exit Sub

        ' An idx outside 0 to 7 has already returned silently, since every control array here
        ' holds eight entries. Any runtime error after this point jumps to ErrorHandler, which
        ' reports the index in a message box instead of letting the exception escape.
        On Error GoTo ErrorHandler

        'パネル更新用データ格納
        Dim Pnl() As Panel

        ' The panels are listed in channel order, so Pnl(idx) is the panel for display channel idx
        ' + 1.
        Pnl = New Panel() {PanelGate1, PanelGate2, PanelGate3, PanelGate4, PanelGate5, PanelGate6, PanelGate7, PanelGate8}

        '表示するかどうか
        If m_SetData.EnabledInputCh(idx, True, False, True, True) = True Then
            'CHが表示されているならば、CHパネル表示
            Pnl(idx).BackgroundImage = My.Resources.VoxPanel
        Else
            'CHが非表示ならば、CHパネル非表示
            Pnl(idx).BackgroundImage = My.Resources.VoxPanelMask
        End If

        ' Exit Sub keeps normal flow from falling through into the ErrorHandler label below.
        Exit Sub

ErrorHandler:
        '例外が発生した時の処理
        MsgBox("ERROR:UpdateVoxPanel input index=" & idx.ToString)

    End Sub
    ' Vox on/off状態表示 UpdateVoxOnOff()
    ' CALLED BY: （設定変更時に実行されるメソッド）
    '            UpdateDisplay()
    '
    Private Sub UpdateVoxOnOff(ByVal idx As Integer)
        'idx範囲にあれば
        If idx < 0 Or idx > 7 Then Exit Sub

        On Error GoTo ErrorHandler

        'ラベル、チェックボックス表示データ
        Dim lblTitle() As Label             'コンボボックスの表題ラベル
        Dim chkVox() As CheckBox

        Dim toDisp As Boolean
        Dim toEnabled As Boolean              '有効・無効=True・False

        lblTitle = New Label() {LabelVox1, LabelVox2, LabelVox3, LabelVox4, _
                       LabelVox5, LabelVox6, LabelVox7, LabelVox8}

        chkVox = New CheckBox() {CheckBoxVox1, CheckBoxVox2, CheckBoxVox3, CheckBoxVox4, _
                       CheckBoxVox5, CheckBoxVox6, CheckBoxVox7, CheckBoxVox8}

        toDisp = False
        ' The defaults are hidden but enabled. If EnabledInputCh rejects the channel, the label
        ' and checkbox end up invisible and the checkbox's Checked state is left as it was.
        toEnabled = True

        '初期にタイトルを表示する(再描画がちらつかないように動的な書き換えはしない)
        lblTitle(idx).Text = My.Resources.key_Gate

        '表示するかどうか
        If m_SetData.EnabledInputCh(idx, True, False, False, False) = True Then
            'CHが表示されているならば
            toDisp = True
            '有効・無効状態
            'ステレオリンク時かつ偶数CHの時、奇数CHのOn/OffにFollowするためEnableFalse
            If Not (idx Mod 2 = 0) And m_SetData.Inputs.StereoLink(idx) = True Then
                ' An odd idx, that is display channel 2, 4, 6 or 8, with StereoLink set is locked
                ' because its on/off is meant to follow the channel before it; in that case the
                ' event scan in the Else branch is skipped.
                toEnabled = False
            Else
                ' The 32 Events are scanned for one whose Input equals this channel's 1-based
                ' number and whose Trigger is enumTRIGGER.VOX; idx 2, for example, matches Input =
                ' 3. The first match locks the checkbox and forces Vox.OnOff to False in the data
                ' itself, so the later Update calls for this channel see VOX as off.
                Dim i As Integer
                'Vox SourceがCH ならば
                For i = 0 To 31       'イベント数32であることに注意
                    'Vox Source=CH(=0) ,かつ CHナンバーがIdx=CH-1と一致すれば
                    If (m_SetData.Events(i).Input = idx + 1 AndAlso _
                            m_SetData.Events(i).Trigger = enumTRIGGER.VOX) Then
                        'Vox OnOff=off
                        toEnabled = False   'チェックボックスEnable=false(変更不可)にする
                        m_SetData.Inputs(idx).D001.Vox.OnOff = False   'チェックフラグをOFFにする
                        Exit For
                    End If
                Next i
            End If

            '表示データ更新
            chkVox(idx).Checked = m_SetData.Inputs(idx).D001.Vox.OnOff	'チェックボックスON,OFF設定
        End If


        '表示・非表示の設定
        lblTitle(idx).Visible = toDisp
        ' These assignments run on both paths, so a channel that EnabledInputCh rejects is hidden
        ' here while its data and its Checked state stay untouched.
        chkVox(idx).Visible = toDisp
        chkVox(idx).Enabled = toEnabled
        Exit Sub

ErrorHandler:
        '例外が発生した時の処理
        MsgBox("ERROR:UpdateVoxOnOff input index=" & idx.ToString & ", vox ono/ff=" & m_SetData.Inputs(idx).D001.Vox.OnOff.ToString)

    End Sub


    ' Vox Sensitivity 選択状態表示 UpdateVoxSensitivity()
    ' CALLED BY: （設定変更時に実行されるメソッド）
    '            UpdateDisplay()
    '
    Private Sub UpdateVoxSensitivity(ByVal idx As Integer)
        'idx範囲にあれば
        If idx < 0 Or idx > 7 Then Exit Sub

        On Error GoTo ErrorHandler

        Dim cmbVoxA() As ComboBox           'VOX Sensitivity選択表示用ComboBoxの配列
        Dim toDisp As Boolean
        Dim toEnabled As Boolean              '有効・無効=True・False

        cmbVoxA = New ComboBox() {ComboBoxVoxA1, ComboBoxVoxA2, _
                                   ComboBoxVoxA3, ComboBoxVoxA4, _
                                   ComboBoxVoxA5, ComboBoxVoxA6, _
                                   ComboBoxVoxA7, ComboBoxVoxA8}

        toDisp = False
        toEnabled = True

        'VOX Sensitivity選択の表示・内部選択状態の初期化

        If m_SetData.EnabledInputCh(idx, True, False, False, False) = True Then
            'CHが表示されているならば
            'VOX Sensitivity選択の表示・内部選択状態の初期化処理
            SetVoxSensitivityComboBox(idx, cmbVoxA(idx))

            '初期設定されているVOX Sensitivityの設定位置にセット
            cmbVoxA(idx).SelectedItem = m_VoxSensitivityItems(m_SetData.Inputs(idx).D001.Vox.Sensitivity)

            ' The SelectedItem assignment just above looks up the stored Sensitivity in
            ' m_VoxSensitivityItems. A value outside 0 to 7 raises an index error that goes to
            ' ErrorHandler, skipping the Visible and Enabled updates below. The assignment also
            ' raises ComboBoxVoxA_SelectedIndexChanged, which finds the stored value equal and
            ' writes nothing.
            toDisp = True
            '有効・無効状態
            If Not (idx Mod 2 = 0) And m_SetData.Inputs.StereoLink(idx) = True Then
                'ステレオリンク時かつ偶数CHの時、奇数CHのOn/OffにFollowするためEnableFalse
                toEnabled = False
            ElseIf m_SetData.Inputs(idx).D001.Vox.OnOff = False Then
                'VOX ON/OFF=OFFならば
                toEnabled = False 'VOX ON/OFF=ON時のみSensitivityの値に対する変更可
            End If

        End If

        ' Enabled ends up True only when the channel is shown, is not an odd linked index, and has
        ' VOX on; for example, display channel 3 (idx 2) with VOX off shows its combo greyed out.
        cmbVoxA(idx).Visible = toDisp
        cmbVoxA(idx).Enabled = toEnabled
        Exit Sub

ErrorHandler:
        '例外が発生した時の処理
        MsgBox("ERROR:UpdateVoxSensitivity input index=" & idx.ToString & ", vox sensitivity=" & m_SetData.Inputs(idx).D001.Vox.Sensitivity.ToString)

    End Sub
    ' VOX Release Time状態表示
    ' CALLED BY: （設定変更時に実行されるメソッド）
    '            UpdateDisplay()
    '
    Private Sub UpdateVoxReleaseTime(ByVal idx As Integer)
        'idx範囲にあれば
        If idx < 0 Or idx > 7 Then Exit Sub

        On Error GoTo ErrorHandler

        Dim cmbVoxB() As ComboBox             'VOX Release Time選択表示用ComboBoxの配列
        Dim toDisp As Boolean
        Dim toEnabled As Boolean              '有効・無効=True・False

        cmbVoxB = New ComboBox() {ComboBoxVoxB1, ComboBoxVoxB2, _
                                            ComboBoxVoxB3, ComboBoxVoxB4, _
                                            ComboBoxVoxB5, ComboBoxVoxB6, _
                                            ComboBoxVoxB7, ComboBoxVoxB8}

        toDisp = False
        toEnabled = True

        'VOX Release Time選択の表示・内部選択状態の初期化
        '初期設定されているVOX Release Timeの設定位置にセット

        If m_SetData.EnabledInputCh(idx, True, False, False, False) = True Then
            'CHが表示されているならば
            'VOX Release Time選択の表示・内部選択状態の初期化処理
            SetVoxReleaseTimeComboBox(idx, cmbVoxB(idx))

            ' The shared VoxReleaseTime selects the same text in every shown channel's combo. Its
            ' position in the list differs from the stored value because the list is reversed: a
            ' stored 0 shows 1 with key_Sec as the last of the eight entries.
            cmbVoxB(idx).SelectedItem = m_VoxReleaseTimeItems(m_SetData.Inputs.VoxReleaseTime)

            toDisp = True
            '有効・無効状態
            If Not (idx Mod 2 = 0) And m_SetData.Inputs.StereoLink(idx) = True Then
                'ステレオリンク時かつ偶数CHの時、奇数CHのOn/OffにFollowするためEnableFalse
                toEnabled = False
            ElseIf m_SetData.Inputs(idx).D001.Vox.OnOff = False Then
                'VOX ON/OFF=OFFならば
                toEnabled = False 'VOX ON/OFF=ON時のみRelease Timeの値に対する変更可
            End If
        End If

        ' Although the value is shared, each channel's combo is enabled separately according to
        ' that channel's own VOX on/off and link state.
        cmbVoxB(idx).Visible = toDisp
        cmbVoxB(idx).Enabled = toEnabled
        Exit Sub

ErrorHandler:
        '例外が発生した時の処理
        MsgBox("ERROR:UpdateVoxReleaseTime input index=" & idx.ToString & ", vox release time=" & m_SetData.Inputs.VoxReleaseTime.ToString)

    End Sub

    ' Nom on/off状態表示 UpdateNomOnOff()
    ' CALLED BY: （設定データ変更時に実行されるメソッド）
    '            UpdateDisplay()
    '
    Private Sub UpdateNomOnOff(ByVal idx As Integer)
        'idx範囲にあれば
        If idx < 0 Or idx > 7 Then Exit Sub

        On Error GoTo ErrorHandler

        Dim lblTitle() As Label             'コンボボックスの表題ラベル
        Dim chkNom() As CheckBox


        Dim toDisp As Boolean
        Dim toEnabled As Boolean              '有効・無効=True・False

        lblTitle = New Label() {LabelNom1, LabelNom2, LabelNom3, LabelNom4, _
                            LabelNom5, LabelNom6, LabelNom7, LabelNom8}

        chkNom = New CheckBox() {CheckBoxNom1, CheckBoxNom2, CheckBoxNom3, CheckBoxNom4, _
                                   CheckBoxNom5, CheckBoxNom6, CheckBoxNom7, CheckBoxNom8}


        toDisp = False
        ' Unlike the VOX controls, Nom on/off is locked on any index with StereoLink set, not only
        ' on odd ones. Otherwise it is locked while VOX is off, and Nom.OnOff is then also forced
        ' to False in the data, so both the checkbox and UpdateNomAttenuation see Nom as off.
        toEnabled = True

        'Nom on/off選択の表示・比較前状態の初期化

        '初期設定されているNomの設定位置にセット
        If m_SetData.EnabledInputCh(idx, True, False, False, False) = True Then
            'CHが表示されているならば
            toDisp = True
            '有効・無効状態
            If m_SetData.Inputs.StereoLink(idx) = True Then
                'ステレオリンク時ならば
                toEnabled = False
            ElseIf m_SetData.Inputs(idx).D001.Vox.OnOff = False Then
                'VOX ON/OFF=OFFならば
                toEnabled = False 'VOX ON/OFF=ON時のみNom ON/OFFの変更可

                'VOX ON/OFF=OFFになった場合の表示異常を起こさないよう補正
                m_SetData.Inputs(idx).Nom.OnOff = False 'NOM ON/OFF=OFF
            End If

            '表示データ更新
            chkNom(idx).Checked = m_SetData.Inputs(idx).Nom.OnOff


        End If


        '表示・非表示の設定
        lblTitle(idx).Visible = toDisp
        ' The Checked assignment above raises CheckBoxNom_CheckedChanged, which finds Nom.OnOff
        ' already equal and stops.
        chkNom(idx).Visible = toDisp
        chkNom(idx).Enabled = toEnabled
        Exit Sub

ErrorHandler:
        '例外が発生した時の処理
        MsgBox("ERROR:UpdateNomOnOff input index=" & idx.ToString & ", nom on/off=" & m_SetData.Inputs(idx).Nom.OnOff.ToString)

    End Sub

    ' Nom Attenuation 選択状態表示 UpdateNomAttenuation()
    ' CALLED BY: （設定変更時に実行されるメソッド）
    '            UpdateDisplay()
    '
    Private Sub UpdateNomAttenuation(ByVal idx As Integer)
        'idx範囲にあれば
        If idx < 0 Or idx > 7 Then Exit Sub

        On Error GoTo ErrorHandler

        Dim cmbNom() As ComboBox           'Nom Attenuation選択表示用ComboBoxの配列
        Dim toDisp As Boolean
        Dim toEnabled As Boolean              '有効・無効=True・False

        cmbNom = New ComboBox() {ComboBoxNom1, ComboBoxNom2, _
                                   ComboBoxNom3, ComboBoxNom4, _
                                   ComboBoxNom5, ComboBoxNom6, _
                                   ComboBoxNom7, ComboBoxNom8}

        toDisp = False
        toEnabled = True

        'Nom Attenuation選択の表示・内部選択状態の初期化

        If m_SetData.EnabledInputCh(idx, True, False, False, False) = True Then
            'CHが表示されているならば
            'Nom Attenuation選択の表示・内部選択状態の初期化処理
            SetNomAttenuationComboBox(idx, cmbNom(idx))

            '初期設定されているNom Attenuationの設定位置にセット
            cmbNom(idx).SelectedItem = m_NomAttenuationItems(m_SetData.Inputs.NomAttenuation)


            ' Because entry i of m_NomAttenuationItems is the text of i, the selected text is the
            ' stored NomAttenuation itself; a stored value above 20 goes to ErrorHandler.
            toDisp = True
            '有効・無効状態
            toEnabled = m_SetData.Inputs(idx).Nom.OnOff
            ' Enabled starts from Nom.OnOff and is then cleared by StereoLink or by VOX being off,
            ' so all three conditions must allow it: Nom on, not linked and VOX on. Nom on with
            ' VOX off, for example, still gives a disabled combo.
            If m_SetData.Inputs.StereoLink(idx) = True Then
                'ステレオリンク時ならば
                toEnabled = False
            End If

            If m_SetData.Inputs(idx).D001.Vox.OnOff = False Then
                'VOX ON/OFF=OFFならば
                toEnabled = False 'VOX ON/OFF=ON時のみAttenuationの値に対する変更可
            End If

        End If

        cmbNom(idx).Visible = toDisp
        cmbNom(idx).Enabled = toEnabled
        Exit Sub

ErrorHandler:
        '例外が発生した時の処理
        MsgBox("ERROR:UpdateNomAttenuation input index=" & idx.ToString & ", nom attenuation=" & m_SetData.Inputs.NomAttenuation.ToString)

    End Sub

    ' Vox Sensitivity 選択の表示・内部選択状態の初期化
    ' CALLED BY:  (初期化・Ch Link・Input選択時）
    '
    Private Sub SetVoxSensitivityComboBox(ByVal idx As Integer, ByRef cmb As ComboBox)
        'idx範囲にあれば
        If idx < 0 Or idx > 7 Then Exit Sub

        'cmbの項目をクリアして設定した項目配列を設定する
        With cmb
            ' BeginUpdate and EndUpdate suspend redrawing while the list is cleared and refilled.
            ' Clearing drops any selection, so the caller has to set SelectedItem afterwards, as
            ' the Update methods do; idx is only range-checked here.
            .BeginUpdate()
            .Items.Clear()

            'm_VoxSensitivityItems()の項目で表示
            .Items.AddRange(m_VoxSensitivityItems)

            .EndUpdate()
        End With

    End Sub
    ' VOX Release Time 選択の表示・内部選択状態の初期化
    ' CALLED BY:  (初期化・Ch Link・Input選択時）
    '
    Private Sub SetVoxReleaseTimeComboBox(ByVal idx As Integer, ByRef cmb As ComboBox)
        'idx範囲にあれば
        If idx < 0 Or idx > 7 Then Exit Sub
        Dim i As Integer        'ＶＯＸ ReleaseTime内部カウンタ

        'cmbの項目をクリアして設定した項目配列を設定する
        With cmb
            .BeginUpdate()
            .Items.Clear()

            'm_VoxReleaseTimeItems()の項目で表示（内部位置を反映するため逆順表示）
            For i = 7 To 0 Step -1
                ' Items are added from index 7 down to 0, so the list shows the longest time, 8
                ' with key_Sec, first and 1 last; selections still map to stored values by text,
                ' not by list position.
                .Items.Add(m_VoxReleaseTimeItems(i))

            Next

            .EndUpdate()
        End With
    End Sub

    ' Nom Attenuation 選択の表示・内部選択状態の初期化
    ' CALLED BY:  (初期化・Ch Link・Input選択時）
    '
    Private Sub SetNomAttenuationComboBox(ByVal idx As Integer, ByRef cmb As ComboBox)
        'idx範囲にあれば
        If idx < 0 Or idx > 7 Then Exit Sub
        Dim i As Integer        'Nom Attenuation内部カウンタ

        'cmbの項目をクリアして設定した項目配列を設定する
        With cmb
            .BeginUpdate()
            .Items.Clear()

            'm_NomAttenuationItems()の項目で表示（内部位置を反映するため逆順表示）
            For i = 20 To 0 Step -1
                ' Items are added from 20 down to 0, so 20 is the first entry and 0 the last; for
                ' example, list position 5 holds the text 15.
                .Items.Add(m_NomAttenuationItems(i))

            Next

            .EndUpdate()
        End With
    End Sub

    'Vox選択状態を設定し、GateDuckerパネル、Vox示選択を更新
    ' ・Vox選択表示
    ' ・GateDuckerパネル選択色表示(None以外を選択)
    '--入力--
    ' chNo:選択されたch No.(1～8)
    ' ※該当CHが表示されていることを前提とする
    '
    ' CALLED BY:  Click
    '               CheckedChanged
    '               SelectedIndexChanged
    '
    '
    Private Sub UpdateSelectCh(ByVal chNo As Integer)

        Const FIND_NAME As String = "UserControlFishBoneMix"        '参照する処理を持つコントロール

        ' GetUserControl fills this through its third argument and reports success in find. The
        ' Button array below reads from it directly, so the FishBoneMix control has to be
        ' registered with ClassWindowManager whenever a channel is selected.
        Dim userControlFBM As UserControlFishBoneMix = Nothing     'FishBoneMix のインスタンス
        Dim find As Boolean = False                     '処理を持つコントロールインスタンス取得成功

        'UserControlGate 中にはUserControlFishBoneMixのインスタンスは無いため、ClassWindowManagerからインスタンスを取得する
        find = ClassWindowManager.GetInstance().GetUserControl(FIND_NAME, 1, userControlFBM)

        '参照するユーザーコントロールのButtonInGate1～8を配列として参照可能にする
        Dim buttonIn() As Button = _
                    New Button() {userControlFBM.ButtonInGate1, userControlFBM.ButtonInGate2, _
                                    userControlFBM.ButtonInGate3, userControlFBM.ButtonInGate4, _
                                    userControlFBM.ButtonInGate5, userControlFBM.ButtonInGate6, _
                                    userControlFBM.ButtonInGate7, userControlFBM.ButtonInGate8}


        ' The previous number is kept so that ResetCh can clear that channel's highlight. The new
        ' number is then stored, the PanelGate frame of chNo is drawn selected, and the
        ' FishBoneMix button at chNo - 1 is highlighted; for example, moving from 2 to 5 resets
        ' frame 2, selects frame 5 and passes ButtonInGate5. Because m_SelectChNo starts at -1,
        ' the first call always takes this path.
        If Me.SelectChNo <> chNo Then
            '（一度ChがSelectされている状態で再度選択されているCHがSelectされた場合、表示変更の必要なし）

            Dim PreviousSelectChNo As Integer   '呼び出し時に選択されていたCh

            '呼び出し時に選択されていたChを保存（ResetChの動作では呼び出し時選択CHのMaskの消去が必要だから）
            PreviousSelectChNo = Me.SelectChNo

            '選択されたCh No.を保存する
            Me.SelectChNo = chNo

            'ChFrameの全てをリセット
            ModuleCommon.ResetCh("UserControlGate", "PanelGate", PreviousSelectChNo)
            'ChFrameの指定Chを選択色表示でMaskOff
            ModuleCommon.SelectCh("UserControlGate", "PanelGate", chNo, True)

            '選択されているChの指定InパネルをBlue表示
            userControlFBM.UpdateDispSelect(buttonIn(chNo - 1))

        End If
    End Sub


    ' 現在のデータに基づき、Form上のControlの状態を設定する（表示、非表示）
    ' CALLED BY:  UserControlGate_Load（初期表示時）
    '             ・(自身から呼ばれない)
    '
    Public Sub UpdateDisplay()
        'データがまだ用意されていない時は描画処理を行わない
        If m_SetData Is Nothing Then Return

        ' For each channel the six refreshes run in a fixed order: UpdateVoxOnOff may force
        ' Vox.OnOff off before the sensitivity, release-time and Nom methods read it, and
        ' UpdateNomOnOff may force Nom.OnOff off before UpdateNomAttenuation reads it.
        Dim i As Integer                'データ変更を行ったChごとに行う場合のCH
        Dim find As Boolean = False                     '処理を持つコントロールインスタンス取得成功
        Dim userControlFBM As UserControlFishBoneMix = Nothing     'FishBoneMix のインスタンス

        '表題
        LabelGateNom.Text = My.Resources.Key_GateNom

        '各コントロールの表示更新
        For i = 0 To 7   'panelの8であることに注意
            'CH操作状態表示
            UpdateVoxPanel(i)
            'VOX ON/OFF状態表示
            UpdateVoxOnOff(i)

            'Vox Sensitivity 選択状態表示
            UpdateVoxSensitivity(i)
            'Vox Release Time状態表示
            UpdateVoxReleaseTime(i)
            'Nom on/off状態表示
            UpdateNomOnOff(i)
            'Nom Attenuation 選択状態表示
            UpdateNomAttenuation(i)

        Next

        '選択されているCHが非表示ならば、CH選択を解除
        If Me.SelectChNo > 0 Then       '0以外の時に初期化作業
            ' A positive selection is re-applied when the channel still passes EnabledInputCh and
            ' is otherwise cleared to 0. The initial -1 skips this block, and because 0 marks a
            ' cleared selection, any later UpdateSelectCh call for channel 1 to 8 counts as a
            ' change.
            If m_SetData.EnabledInputCh(Me.SelectChNo - 1, True, False, True, True) = True Then
                '選択されたChが表示されているならば
                ModuleCommon.SelectCh("UserControlGate", "PanelGate", Me.SelectChNo, True)
            Else
                '指定Chが無いので、CH選択色を非表示
                Me.SelectChNo = 0

                'CH選択色をクリア
                find = ClassWindowManager.GetInstance().GetUserControl("UserControlFishBoneMix", 1, userControlFBM)
                'UserControlFishBoneMixの全CH・選択Chを初期化する
                If find Then
                    ' The FishBoneMix side is cleared only when the lookup succeeded.
                    userControlFBM.UpdateDispNoSelect()
                End If
            End If
        End If
    End Sub


    ''' <summary>
    ''' Holds the selected display channel: 1 to 8 when set by UpdateSelectCh, -1 before any
    ''' selection, and 0 after UpdateDisplay clears one. The setter stores any value without checks.
    ''' </summary>
    Public Property SelectChNo() As Integer
        Get
            Return m_SelectChNo
        End Get
        Set(ByVal Value As Integer)
            m_SelectChNo = Value
        End Set
    End Property

    'Publicコンストラクタ
    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        'フォームコントロール共通初期化
        InitFormControls()

    End Sub


End Class
