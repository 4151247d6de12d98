' Refreshes and edits the eight input-channel strips of the volume panel: each Update method reads
' one input's settings from m_SetData, shows or hides its controls, and greys out the odd-indexed
' control of a stereo-linked pair. A fader level from 0 to 161 maps to a tick's vertical pixel
' position between VOL_Y_MAX (top, loudest) and VOL_Y_MIN (bottom), and to a dB label.
' GetDragVolumeValue and GetClickVolumeValue turn mouse input back into levels on the same scale.
' The Adjust methods pack a new value into a ClassAdjustData command and queue it on m_AdjustData.
' The selected channel is held 1-based in SelectChNo, with 0 for none, and is mirrored on the
' UserControlFishBoneMix instance obtained from ClassWindowManager.
Partial Public Class UserControlVolIn
    Inherits System.Windows.Forms.UserControl

#Region " Windows フォーム デザイナで必要です。 "

    'UserControl は Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。

#End Region

    ''' <summary>
    ''' Pixel Y of the tick at level 0, the bottom of the track. Y grows downward, so this is larger
    ''' than VOL_Y_MAX.
    ''' </summary>
    Private Const VOL_Y_MIN As Integer = 338
    ''' <summary>
    ''' Pixel Y of the tick at level 161, the top of the track. The track spans 338 - 162 = 176
    ''' pixels.
    ''' </summary>
    Private Const VOL_Y_MAX As Integer = 162
    ''' <summary>
    ''' Fixed X of every tick; only Y moves with the level.
    ''' </summary>
    Private Const VOL_X As Integer = 28
    'メーカーからのデータシートより変換テーブルを作成
    'Fader(%) = 4095 /(Vol-1024) => Vol=1023(dB) ---Vol(htx)に変換--> 255 =4095/(1023-1024+16)=244.8 .... => Vol(htx)=245 ◯

    '*****************************************************************************
    '機能：Ｂａｓｓ状態の再表示
    '引数：idx = Input配列NO
    '戻値：無し
    '備考：
    '*****************************************************************************
    Private Sub UpdateToneBass(ByVal idx As Integer)
        ' Any runtime error in the refresh, such as a Bass value that is not a valid index into
        ' m_ToneBassTrebleItems, goes to ErrJump, which shows a message with the index and the raw
        ' value.
        On Error GoTo ErrJump

        ' idx indexes this array directly, so it must be 0..7.
        Dim cmbbox() As ComboBox = New ComboBox(7) {ComboBoxBass1, ComboBoxBass2, ComboBoxBass3, ComboBoxBass4, ComboBoxBass5, ComboBoxBass6, ComboBoxBass7, ComboBoxBass8}
        Dim bVis As Boolean = False
        Dim bEnabled As Boolean = True

        ' Only an enabled input shows its combo box. A disabled input hides it, and Enabled is
        ' still reset to True.
        If m_SetData.EnabledInputCh(idx, True, False, False, False) Then
            ' The items are rebuilt before selecting, so SelectedItem can match an object from
            ' m_ToneBassTrebleItems. The stored Bass value is the index into that array (0..24).
            SetToneBassTrebleComboBox(idx, cmbbox(idx))
            cmbbox(idx).SelectedItem = m_ToneBassTrebleItems(m_SetData.Inputs(idx).D001.Tone.Bass)
            bVis = True
            ' In a stereo-linked pair the odd index (for example idx 1 beside idx 0) is greyed
            ' out, so only the even channel's control can be changed.
            If (idx Mod 2) <> 0 And m_SetData.Inputs.StereoLink(idx) Then bEnabled = False
        End If
        cmbbox(idx).Visible = bVis
        cmbbox(idx).Enabled = bEnabled

        Exit Sub
ErrJump:
        MsgBox("ERROR:UpdateToneBass input index=" & idx.ToString & ", tone bass=" & m_SetData.Inputs(idx).D001.Tone.Bass.ToString)
    End Sub

    '*****************************************************************************
    '機能：Treble状態の再表示
    '引数：idx = Input配列NO
    '戻値：無し
    '備考：
    '*****************************************************************************
    Private Sub UpdateToneTreble(ByVal idx As Integer)
        On Error GoTo ErrJump

        Dim cmbbox() As ComboBox = New ComboBox(7) {ComboBoxTreble1, ComboBoxTreble2, ComboBoxTreble3, ComboBoxTreble4, ComboBoxTreble5, ComboBoxTreble6, ComboBoxTreble7, ComboBoxTreble8}
        Dim bVis As Boolean = False
        Dim bEnabled As Boolean = True

        If m_SetData.EnabledInputCh(idx, True, False, False, False) Then
            SetToneBassTrebleComboBox(idx, cmbbox(idx))
            ' Same visibility, link and error rules as UpdateToneBass, reading Treble instead of
            ' Bass.
            cmbbox(idx).SelectedItem = m_ToneBassTrebleItems(m_SetData.Inputs(idx).D001.Tone.Treble)
            bVis = True
            If (idx Mod 2) <> 0 And m_SetData.Inputs.StereoLink(idx) Then bEnabled = False
        End If
        cmbbox(idx).Visible = bVis
        cmbbox(idx).Enabled = bEnabled

        Exit Sub
ErrJump:
        MsgBox("ERROR:UpdateToneTreble input index=" & idx.ToString & ", tone treble=" & m_SetData.Inputs(idx).D001.Tone.Treble.ToString)
    End Sub

    '*****************************************************************************
    '機能：Loudness状態の再表示
    '引数：idx = Input配列NO
    '戻値：無し
    '備考：
    '*****************************************************************************
    Private Sub UpdateLoudness(ByVal idx As Integer)
        On Error GoTo ErrJump

        Dim lbls() As Label = New Label(7) {LabelLoudness1, LabelLoudness2, LabelLoudness3, LabelLoudness4, LabelLoudness5, LabelLoudness6, LabelLoudness7, LabelLoudness8}
        Dim chkbx() As CheckBox = New CheckBox(7) {CheckBoxLoudness1, CheckBoxLoudness2, CheckBoxLoudness3, CheckBoxLoudness4, CheckBoxLoudness5, CheckBoxLoudness6, CheckBoxLoudness7, CheckBoxLoudness8}
        Dim bVis As Boolean = False
        Dim bEnabled As Boolean = True

        If m_SetData.EnabledInputCh(idx, True, False, False, False) Then
            ' The check box shows the stored on/off state. The label and check box are hidden and
            ' greyed together below.
            chkbx(idx).Checked = m_SetData.Inputs(idx).D001.Loudness.OnOff
            bVis = True
            If (idx Mod 2) <> 0 And m_SetData.Inputs.StereoLink(idx) Then bEnabled = False
        End If
        lbls(idx).Visible = bVis
        chkbx(idx).Visible = bVis
        lbls(idx).Enabled = bEnabled
        chkbx(idx).Enabled = bEnabled

        Exit Sub
ErrJump:
        MsgBox("ERROR:UpdateLoudness input index=" & idx.ToString & ", loudness=" & m_SetData.Inputs(idx).D001.Loudness.OnOff.ToString)
    End Sub

    '*****************************************************************************
    '機能：PowerOnコンボボックスの初期化
    '引数：cmb = コンボボックス
    '戻値：無し
    '備考：
    '*****************************************************************************
    Private Sub SetPowerOnComboBox(ByRef cmb As ComboBox)
        With cmb
            ' Clear before AddRange keeps repeated calls from duplicating items. BeginUpdate and
            ' EndUpdate stop redrawing while the list changes.
            .BeginUpdate()
            .Items.Clear()
            .Items.AddRange(m_PowerOnItems)
            .EndUpdate()
        End With
    End Sub

    '*****************************************************************************
    '機能：Sensitivityコンボボックスの初期化
    '引数：idx = Output配列NO
    '      cmb = コンボボックス
    '戻値：無し
    '備考：
    '*****************************************************************************
    Private Sub SetSensitivityComboBox(ByVal idx As Integer, ByRef cmb As ComboBox)
        With cmb
            ' Same repopulation as SetPowerOnComboBox, using m_SensitivityItems.
            .BeginUpdate()
            .Items.Clear()
            .Items.AddRange(m_SensitivityItems)
            .EndUpdate()
        End With
    End Sub

    '*****************************************************************************
    '機能：ToneBass(Treble)コンボボックスの初期化
    '引数：idx = Input配列NO
    '      cmb = コンボボックス
    '戻値：無し
    '備考：
    '*****************************************************************************
    Private Sub SetToneBassTrebleComboBox(ByVal idx As Integer, ByRef cmb As ComboBox)
        With cmb
            .BeginUpdate()
            .Items.Clear()
            ' Items are added from index 24 down to 0, so the highest level is at the top of the
            ' drop-down and index 0 is at the bottom.
            For i As Integer = 24 To 0 Step -1
                .Items.Add(m_ToneBassTrebleItems(i))
            Next
            .EndUpdate()
        End With

    End Sub

    '*****************************************************************************
    '機能：Volume＝　-dBに対応する　実Volume出力
    '引数：ivol = Volume
    '戻値：ボリュームフェーダーLevel
    '備考：
    '*****************************************************************************
    Private Function AdjustVolume2Step(ByVal ivol As Integer) As Integer
        '以下参照　　20090727
        If ivol > 1 And ivol <= 5 Then
            ' Snaps levels 2..21 up to the next of 5, 9, 13, 17 or 21, giving 2 dB label steps in
            ' that range. For example, 7 becomes 9 and 14 becomes 17. Other values reach End
            ' Function and return Integer's default 0; DisplayVolume calls this only for 2..21.
            Return 5
        ElseIf ivol >= 6 And ivol <= 9 Then
            Return 9
        ElseIf ivol >= 8 And ivol <= 13 Then
            Return 13
        ElseIf ivol >= 14 And ivol <= 17 Then
            Return 17
        ElseIf ivol >= 18 And ivol <= 21 Then
            Return 21
        End If
    End Function

    '*****************************************************************************
    '機能：音量表示
    '引数：idx = Input配列NO
    '      Fader = ボリュームフェーダーLevel 0..161
    '戻値：なし 
    '備考：
    '*****************************************************************************
    Private Sub DisplayVolume(ByVal idx As Integer, ByRef fader As Integer)
        ' An out-of-range index or level leaves the display unchanged.
        If idx < 0 Or idx > 7 Then Exit Sub
        If fader < 0 Or fader > 161 Then Exit Sub

        Dim lblVols() As Label = New Label(7) {LabelVol1, LabelVol2, LabelVol3, LabelVol4, LabelVol5, LabelVol6, LabelVol7, LabelVol8}
        Dim picTics() As PictureBox = New PictureBox(7) {PictureBoxTick1, PictureBoxTick2, PictureBoxTick3, PictureBoxTick4, PictureBoxTick5, PictureBoxTick6, PictureBoxTick7, PictureBoxTick8}
        ' 176 pixels over 162 levels is about 1.0864 pixels per level.
        Dim pxl As Double = (VOL_Y_MIN - VOL_Y_MAX) / 162.0         '1Level  = 1.08642 pixcel
        ' Level 161 puts the tick at Y 162. Level 0 gives 161 * 1.0864 + 162 ≈ 336.9, which is
        ' rounded to 337 when assigned to Integer.
        Dim pxl_Y As Integer = (161 - fader) * pxl + VOL_Y_MAX      'Current position pixcel
        Dim vol As Single                                           'dB this 
        ' The tick is placed from the level as passed in, before the snapping below changes fader.
        picTics(idx).Location = New Point(VOL_X, pxl_Y)

        ' Level 0 means muted, so the label shows the infinity resource text instead of a number.
        If fader = 0 Then
            lblVols(idx).Text = My.Resources.key_Infinity     '-∞
        Else
            '以下参照 　　　２００９年７月　２７日
            If fader > 1 And fader <= 21 Then
                ' fader is ByRef, so snapping here also changes the caller's variable. For
                ' example, 7 becomes 9, and the label shows -70 + 8 * 0.5 = -66.0 dB.
                fader = AdjustVolume2Step(fader)
                vol = -70.0 + (fader - 1) * 0.5 '変換テーブル
            ElseIf fader > 21 And fader < 61 Then
                vol = -70.0 + (fader - 1) * 0.5 '変換テーブル
                ' From 22 to 60, a half-dB value is moved up to the next whole dB by one level.
                ' For example, 22 gives -59.5, which becomes -59.0, and 23 is handed back to the
                ' caller.
                If (vol - CInt(vol)) <> 0.0 Then   '小数点以下がある場合、加算してフェーダーステップ１つ分ずらして以下に表示
                    vol = vol + 0.5
                    fader = fader + 1
                End If
            Else
                ' Levels 1 and 61..161 keep 0.5 dB steps. For example, 1 gives -70.0, 62 gives
                ' -39.5 and 161 gives +10.0.
                vol = -70.0 + (fader - 1) * 0.5 '変換テーブル
            End If

            ' Whole values get an explicit ".0" because Single.ToString leaves it out, so every
            ' label has one decimal, for example -66.0 and -39.5.
            If (vol - CInt(vol)) = 0.0 Then
                lblVols(idx).Text = vol.ToString & ".0" & My.Resources.key_Db   '２０１００８１７　追加
            Else
                lblVols(idx).Text = vol.ToString & My.Resources.key_Db
            End If
        End If
    End Sub

    '*****************************************************************************
    '機能：ドラッグした際のﾎﾞﾘｭｰﾑﾌｪｰﾀｰLevel(0...161)の取得（初期化時）
    '引数：idx = Input配列NO
    '      pt = ドラッグした際のカーソル座標値 
    '戻値：ボリュームフェーダーLevel 0..161
    '備考：
    '*****************************************************************************
    Private Function GetDragVolumeValue(ByVal idx As Integer, ByVal pt As Point) As Integer
        Dim vol As Integer
        ' An out-of-range idx makes the function return Integer's default 0.
        If idx < 0 Or idx > 7 Then Exit Function

        Dim picTics() As PictureBox = New PictureBox(7) {PictureBoxTick1, PictureBoxTick2, PictureBoxTick3, PictureBoxTick4, PictureBoxTick5, PictureBoxTick6, PictureBoxTick7, PictureBoxTick8}
        ' The level is found by reversing DisplayVolume's mapping. The tick's top plus the
        ' cursor's Y minus m_MousePoint.Y (the press point) gives the new tick Y, which is counted
        ' in levels down from the top. For example, a tick at 162 (level 161) dragged 11 pixels
        ' down gives (173 - 162) / 1.0864 ≈ 10.1; CInt makes that 10, so the level is 151.
        Dim pxl As Double = (VOL_Y_MIN - VOL_Y_MAX) / 162.0    '=1.08642
        '現在位置・ドラッグ量から位置を求め Volume に戻す
        vol = 161 - CInt(((picTics(idx).Location.Y + pt.Y) - m_MousePoint.Y - VOL_Y_MAX) / pxl)

        ' Dragging past either end of the track clamps the level to 0 or 161.
        If vol < 0 Then
            vol = 0
        ElseIf vol > 161 Then
            vol = 161
        End If

        Return vol
    End Function

    '*****************************************************************************
    '機能：クリックした際のﾎﾞﾘｭｰﾑﾌｪｰﾀｰLevel(0...161)の取得（マウスクリック時）
    '引数：idx  = Input配列NO
    '      fader = 現在のボリュームフェーダーLevel
    '戻値：ボリュームフェーダーLevel 0..161
    '備考：
    '*****************************************************************************
    Private Function GetClickVolumeValue(ByVal idx As Integer, ByVal fader As Integer) As Integer
        Dim vol As Integer
        ' An out-of-range idx makes the function return 0.
        If idx < 0 Or idx > 7 Then Exit Function

        Dim L, R, T, H As Integer
        Dim picTics() As PictureBox = New PictureBox(7) {PictureBoxTick1, PictureBoxTick2, PictureBoxTick3, PictureBoxTick4, PictureBoxTick5, PictureBoxTick6, PictureBoxTick7, PictureBoxTick8}

        ' L to R spans the tick's width, and T is its top, used to decide whether the click is
        ' above or below the tick. m_MousePoint must be in the same coordinates as the tick's
        ' Location.
        L = picTics(idx).Left
        R = picTics(idx).Left + picTics(idx).Width
        T = picTics(idx).Top
        H = picTics(idx).Height
        ' A click outside the track returns the current level unchanged.
        vol = fader

        ' The vertical range runs from the top of the track to its bottom plus the tick height, so
        ' clicks on a tick at level 0 still count.
        If m_MousePoint.X >= L And m_MousePoint.X <= R AndAlso _
            m_MousePoint.Y >= VOL_Y_MAX And m_MousePoint.Y <= (VOL_Y_MIN + H) Then
            ' A click below the tick lowers the level and a click above raises it. The step is 4
            ' levels in the low range (matching AdjustVolume2Step's 5, 9, 13, 17, 21), 2 in the
            ' middle and 1 elsewhere. For example, 13 goes to 9 below and to 17 above, and 40 goes
            ' to 38 below.
            If m_MousePoint.Y > T Then
                If fader >= 5 And fader <= 21 Then
                    fader = fader - 4
                ElseIf fader > 21 And fader <= 61 Then
                    fader = fader - 2
                Else
                    fader = fader - 1
                End If
            Else
                ' Raising uses shifted bounds: 21 rises by 2 to 23, 61 rises by 1 to 62, and 1
                ' rises by 1 to 2.
                If fader > 1 And fader < 21 Then
                    fader = fader + 4
                ElseIf fader >= 21 And fader < 61 Then
                    fader = fader + 2
                Else
                    fader = fader + 1
                End If
            End If
            ' Clamping keeps the result in 0..161; for example, 0 clicked below gives -1, which
            ' becomes 0.
            If fader < 0 Then
                fader = 0
            ElseIf fader > 161 Then
                fader = 161
            End If
            vol = fader
        End If
        Return vol
    End Function


    '*****************************************************************************
    '機能：ファンタム電源（入力ch-1..7）の設定
    '引数：chidx = Input配列NO(0...7)
    '      bval = ファンタム電源状態
    '戻値：なし 
    '備考：
    '*****************************************************************************
    Private Sub AdjustPhantomPowerSetting(ByVal chidx As Integer, ByVal bval As Boolean)
        ' Only channel indexes 0..7 produce a command.
        If chidx < 0 Or chidx > 7 Then Exit Sub

        ' Phantom power packs the channel into Cls and the state (1 for on, 0 for off) into Ch.
        ' DataLength 2 counts those two bytes after the command, in the same way the other
        ' commands count Cls, Ch and their value slots.
        Dim st As New ClassAdjustData
        st.Command = COMM_CMD_PHANTOMPOWER
        st.DataLength = 2
        st.Cls = CByte(chidx)
        st.Ch = 0
        If bval Then st.Ch = 1
        m_AdjustData.AddData(st)
    End Sub

    '*****************************************************************************
    '機能：フェーダーゲインの設定
    '引数：chidx = Input配列NO(0...7) 
    '      ival = ボリュームフェーダーLevel 0..161
    '戻値：なし 
    '備考：
    '   0x91 - アナログ入力フェーダー
    '   {0x91, <cls>, <channel>, <position>}
    '   channel = 7..0 = input 8..1
    '   <position> = TBL_FADER_POSITION(ival)
    '*****************************************************************************
    Private Sub AdjustChannelFaderGain(ByVal chidx As Integer, ByVal ival As Integer)
        ' The guards keep ival a valid table index and chidx within the eight inputs.
        If chidx < 0 Or chidx > 7 Then Exit Sub
        If ival < 0 Or ival > 161 Then Exit Sub
        Dim st As New ClassAdjustData
        st.Command = COMM_CMD_CHFADER
        ' Three bytes follow the command: Cls (0), Ch (the channel) and the fader position.
        st.DataLength = 3
        st.Cls = 0
        st.Ch = CByte(chidx)
        ' TBL_FADER_POSITION must hold an entry for every level 0..161. The entry is sent as a
        ' single byte through CByte.
        st.SetVal(0, CByte(TBL_FADER_POSITION(ival)))
        m_AdjustData.AddData(st)
    End Sub

    '*****************************************************************************
    '機能：Ｂａｓｓ状態値の設定
    '引数：chidx = Input配列NO(0...7) 
    '      ival = -12 .. +12 Levels --> 0..24 
    '20090406追加
    '戻値：なし 
    '備考：
    '   0xAA - アナログ入力トーン
    '   {0xAA, <cls>, <channel>, <band>, <level>}
    '   channel = 7..0 = input 8..1
    '   band = 0 = LOW, 1 = HIGH
    '   level= -12 .. +12 dB = 0..24
    '   
    '*****************************************************************************
    Private Sub AdjustToneControlBass(ByVal chidx As Integer, ByVal ival As Integer)
        If chidx < 0 Or chidx > 7 Then Exit Sub
        ' ival is the stored 0..24 index; by the header's -12..+12 mapping, 12 is 0 dB.
        If ival < 0 Or ival > 24 Then Exit Sub

        Dim st As New ClassAdjustData
        st.Command = COMM_CMD_TONE
        ' Four bytes follow the command: Cls, Ch, the band selector and the level.
        st.DataLength = 4
        st.Cls = 0
        st.Ch = CByte(chidx)
        ' The band is chosen by COMM_TONE_BASS. AdjustToneControlTreble differs only in using
        ' COMM_TONE_TREBLE here.
        st.SetVal(0, COMM_TONE_BASS)
        st.SetVal(1, CByte(ival))
        m_AdjustData.AddData(st)
    End Sub

    '*****************************************************************************
    '機能：Ｔｒｅｂｌｅ状態値の設定
    '引数：chidx = Input配列NO(0...7) 
    '      ival = -12 .. +12 Levels --> 0..24dB 
    '戻値：なし 
    '備考：
    '   0xAA - アナログ入力トーン
    '   {0xAA, <cls>, <channel>, <band>, <level>}
    '   channel = 7..0 = input 8..1
    '   band = 0 = LOW, 1 = HIGH
    '   level= -12 .. +12 dB = 0..24
    '   
    '*****************************************************************************
    Private Sub AdjustToneControlTreble(ByVal chidx As Integer, ByVal ival As Integer)
        If chidx < 0 Or chidx > 7 Then Exit Sub
        If ival < 0 Or ival > 24 Then Exit Sub

        Dim st As New ClassAdjustData
        st.Command = COMM_CMD_TONE
        st.DataLength = 4
        st.Cls = 0
        st.Ch = CByte(chidx)
        st.SetVal(0, COMM_TONE_TREBLE)
        st.SetVal(1, CByte(ival))
        m_AdjustData.AddData(st)
    End Sub

    '*****************************************************************************
    '機能：Loudness状態値の設定
    '引数：chidx = Input配列NO(0...7) 
    '      bval = True(on), False(off) 
    '戻値：なし 
    '備考：
    '   0xAB - アナログ入力ラウドネス
    '   {0xAB, <cls>, <channel>}
    '    cls = 0 = analog 0 = U5
    '   channel = 0 = input 1, 1 = input 2, 2 = input 3
    '   
    '*****************************************************************************
    Private Sub AdjustLoudnessSetting(ByVal chidx As Integer, ByVal bval As Boolean)
        If chidx < 0 Or chidx > 7 Then Exit Sub

        Dim st As New ClassAdjustData()
        st.Command = COMM_CMD_LOUDNESS
        st.DataLength = 3
        st.Cls = 0
        st.Ch = CByte(chidx)
        ' The value slot starts at 0 (off) and is overwritten with 1 when bval is True.
        st.SetVal(0, 0)
        If bval Then st.SetVal(0, 1)
        m_AdjustData.AddData(st)
    End Sub

    '*****************************************************************************
    '機能：SENシビティの設定
    '引数：chidx = Input配列NO(0...7)
    '      ival  = SENシビティ値(0...8) 
    '戻値：なし 
    '備考：
    '   0xAC - アナログ入力SENシビティ
    '   {0xAC, <channel>, <level>}
    '   channel = 0 = input 1, 1 = input 2, 2 = input 3
    '   <level> = 0 = 6.13V 0.5V CFL 
    '             1 = 3.86V 1.0V DIV
    '             2 = 3.07V 1.3v DIV
    '             3 = 2.43V 1.65v DIV
    '             4 = 1.53V 2.6V DIV
    '             5 = 1.21V 3.2V DIV
    '             6 = 1.12V 3.5V DIV
    '             7 = 1.10V 3.6V DIV
    '             8 = OFF
    '   
    '*****************************************************************************
    Private Sub AdjustSensitivitySetting(ByVal chidx As Integer, ByVal ival As Integer)
        If chidx < 0 Or chidx > 7 Then Exit Sub
        ' ival 0..8 covers the nine levels listed above, where 8 is OFF.
        If ival < 0 Or ival > 8 Then Exit Sub

        Dim st As New ClassAdjustData()
        st.Command = COMM_CMD_SENSITIVITY
        st.DataLength = 2
        ' As with phantom power, the channel goes into Cls and the value into Ch, with DataLength
        ' 2.
        st.Cls = CByte(chidx)
        st.Ch = CByte(ival)

        m_AdjustData.AddData(st)
    End Sub

    ''' <summary>
    ''' 1-based selected input (1..8), or 0 when none is selected. UpdateSelectCh and UpdateDisplay
    ''' subtract 1 to get the channel index. The setter only stores the value and redraws nothing.
    ''' </summary>
    Public Property SelectChNo() As Integer
        Get
            Return m_SelectChNo
        End Get
        Set(ByVal value As Integer)
            m_SelectChNo = value
        End Set
    End Property

    Private Sub UpdateSelectCh(ByVal chNo As Integer)
        Dim dbtn() As System.Windows.Forms.Button
        Dim ctrl As UserControlFishBoneMix = Nothing
        Dim uCtrlFindFlag As Boolean = False
        ' The mix control is looked up on every call. Its eight input buttons are gathered so the
        ' one matching chNo can be highlighted.
        uCtrlFindFlag = ClassWindowManager.GetInstance().GetUserControl("UserControlFishBoneMix", 1, ctrl)
        dbtn = New Button() {ctrl.ButtonInVol1, ctrl.ButtonInVol2, ctrl.ButtonInVol3, ctrl.ButtonInVol4, ctrl.ButtonInVol5, ctrl.ButtonInVol6, ctrl.ButtonInVol7, ctrl.ButtonInVol8}

        ' Re-selecting the current channel does nothing. The old number is kept in bn so its panel
        ' can be reset, and the new number is stored before ResetCh and SelectCh run.
        If SelectChNo <> chNo Then
            Dim bn As Integer = SelectChNo
            SelectChNo = chNo
            ResetCh("UserControlVolIn", "PanelVol", bn)
            SelectCh("UserControlVolIn", "PanelVol", chNo, True)
            ' chNo is 1-based, so its button is at index chNo - 1.
            ctrl.UpdateDispSelect(dbtn(chNo - 1))
        End If

    End Sub

    '*****************************************************************************
    '機能：UserControlVolInの再表示
    '引数：無し
    '戻値：無し
    '備考：
    '★2009.04.06　変更
    '*****************************************************************************
    Public Sub UpdateDisplay()
        ' Nothing is refreshed until settings data exists.
        If m_SetData Is Nothing Then Exit Sub
        Dim uCtrlFindFlag As Boolean = False
        Dim ctrl As UserControlFishBoneMix = Nothing


        ' All eight strips are refreshed in the same order each time; each Update method decides
        ' its own controls' visibility.
        For i As Integer = 0 To 7 Step 1
            UpdateVolume(i)
            UpdatePhantomPower(i)

            UpdateSensitivity(i)
            UpdateToneBass(i)
            UpdateToneTreble(i)
            UpdateLoudness(i)

        Next

        ' After refreshing, the selection is kept only if its channel is still enabled under these
        ' flags. Otherwise it is cleared to 0, and the mix control is told to show no selection.
        If SelectChNo > 0 Then
            If (m_SetData.EnabledInputCh(SelectChNo - 1, True, False, True, True)) Then
                SelectCh("UserControlVolIn", "PanelVol", SelectChNo, True)
            Else
                SelectChNo = 0
                ' If the mix control is not found, SelectChNo still stays cleared.
                uCtrlFindFlag = ClassWindowManager.GetInstance().GetUserControl("UserControlFishBoneMix", 1, ctrl)
                If uCtrlFindFlag Then
                    ctrl.UpdateDispNoSelect()
                End If
            End If
        End If
    End Sub

    '*****************************************************************************
    '機能：UserControlVolInのない場合 灰色背景表示
    '引数：無し
    '戻値：無し
    '備考：
    '2009.04.06　追加

    '*****************************************************************************
    Public Sub UpdateNoChDisplay()
        ' Every strip gets the no-slider background; other controls on the panels are not changed
        ' here.
        Dim pnl() As Panel = New Panel() {PanelVol1, PanelVol2, PanelVol3, PanelVol4, PanelVol5, PanelVol6, PanelVol7, PanelVol8}
        For i As Integer = 0 To 7 Step 1
            pnl(i).BackgroundImage = My.Resources.Back_NoSlider
        Next
    End Sub


End Class
