' Handles user input for a scene list that shows scene slots as two pages of 16 rows. Each row has
' a panel, a number label, a name text box, a power-on radio button and a delete check box. Every
' row handler turns its control into a scene index as 16 × (page − 1) + row − 1, and the drawing
' helpers map back with index Mod 16, so both directions depend on m_SceneDispMax. The selection
' in m_SceneIndex drives Load and Save, which both end by refreshing FormBase and storing the
' pre-edit copy. Delete marks build up in m_DelScene across both pages until ButtonDelete clears
' the marked scenes from m_SetData.Scenes.
Option Explicit On

Partial Public Class UserControlScene
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Rows per page; the page offset in every handler and the Mod in the Update helpers both rely
    ''' on this value.
    ''' </summary>
    Dim m_SceneDispMax As Integer = 16
    ''' <summary>
    ''' Current page, 1 or 2; page 2 offsets every row by 16, so its first row is scene index 16.
    ''' </summary>
    Dim m_ScenePageNo As Integer = 1

    ''' <summary>
    ''' One delete mark per scene index 0 to 31, kept for both pages so a mark survives a page
    ''' switch.
    ''' </summary>
    Dim m_DelScene(31) As Boolean

    ''' <summary>
    ''' Captions are set only after the designer has created the controls, because InitFormControls
    ''' writes to them.
    ''' </summary>
    Public Sub New()
        ' この呼び出しはデザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        Call InitFormControls()

    End Sub
    Private Sub UserControlScene_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Without setting data there is nothing to show, so the page and the delete marks are left
        ' unchanged.
        If m_SetData Is Nothing Then Exit Sub

        ' Each load starts on page 1, so the first row maps to scene index 0.
        m_ScenePageNo = 1

        ' 削除チェックボックス全クリア
        Call ClearDelSceneData()

        ' Enable無しでクリアしているので、表示更新
        Call UpdateDisplay()

    End Sub

    Private Sub ButtonLoad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonLoad.Click
        If m_SetData Is Nothing Then Exit Sub
        ' Only a selection from enumScene.Start to enumScene.End can be loaded; any other index
        ' leaves the data untouched.
        If m_SceneIndex < enumScene.Start Or m_SceneIndex > enumScene.End Then Exit Sub

        '画面に編集データがある
        Editing = CheckEditingScenesData()
        If m_bEditing Then
            ' Unsaved edits are discarded only when the user answers Yes; any other answer returns
            ' and keeps them.
            If ShowWarning(FormWarning.enumWarning.W609_ConfirmLoadScene, Me) <> Windows.Forms.DialogResult.Yes Then
                '何もしない
                Exit Sub
            End If
        End If
        ' After loading, SceneIndex records the slot, the edit flag is reset and the pre-edit copy
        ' is retaken, in that order, so the freshly loaded data counts as unedited.
        Call LoadScene(m_SceneIndex) '保存しないデータを破棄し最後にSaveしたデータを読む
        m_SetData.SceneIndex = m_SceneIndex
        '完了ポップアップ
        Call ShowWarning(FormWarning.enumWarning.W610_LoadedScene, Me)
        m_bEditing = False
        FormBase.UpdateDisplay()
        Call SetPreEditScenesData() '編集前データを保存

    End Sub

    Private Sub ButtonSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonSave.Click
        Dim stSplineNo(9) As Integer

        If m_SetData Is Nothing Then Exit Sub
        If m_SceneIndex < enumScene.Start Or m_SceneIndex > enumScene.End Then Exit Sub

        'SPLINEの連番チェック
        '　その画面にある連番と
        '　未保存のシーンの連番と
        '　チェックボックスがチェックされているシーンの連番をチェックする

        ' 連番のエラーの場合
        If IsSpEqWithinLimit() = False Then
            ' 本シーンSP範囲の設定の方が正しかった場合、警告表示
            ShowWarning(FormWarning.enumWarning.W613_BeyondSplineNoSpec, Me)
            ' Returning here skips SaveScene, so a failed spline number check writes nothing and
            ' leaves the edit flag as it was.
            Exit Sub
        End If

        '現在のシーンを保存
        Call SaveScene(m_SceneIndex)
        ' As with Load, the saved slot becomes SceneIndex and the saved data becomes the new
        ' pre-edit copy.
        m_SetData.SceneIndex = m_SceneIndex
        Call ShowWarning(FormWarning.enumWarning.W611_SavedScene, Me)
        m_bEditing = False
        FormBase.UpdateDisplay()
        Call SetPreEditScenesData() '編集前データを保存

    End Sub

    Private Sub ButtonDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonDelete.Click
        If m_SetData Is Nothing Then Exit Sub
        ' 削除したいアイテムを削除する
        Dim idx As Integer = 0
        ' Array order must match the row numbers, because the loop below uses the array position
        ' as the row on the page.
        Dim controls() As CheckBox = New CheckBox() _
            {CheckBoxDeleteScene1, CheckBoxDeleteScene2, CheckBoxDeleteScene3, CheckBoxDeleteScene4, _
             CheckBoxDeleteScene5, CheckBoxDeleteScene6, CheckBoxDeleteScene7, CheckBoxDeleteScene8, _
             CheckBoxDeleteScene9, CheckBoxDeleteScene10, CheckBoxDeleteScene11, CheckBoxDeleteScene12, _
             CheckBoxDeleteScene13, CheckBoxDeleteScene14, CheckBoxDeleteScene15, CheckBoxDeleteScene16}

        ' No0-31(71-102)を削除
        For idx = 0 To CInt(enumScene.End)
            ' Marks are read for every scene from 0 to enumScene.End, so a scene marked on the
            ' hidden page is cleared as well.
            If m_DelScene(idx) Then
                m_SetData.Scenes.Clear(idx)
            End If
        Next

        ' Unchecking each box below fires CheckBoxDeleteScene_CheckedChanged, which rewrites that
        ' mark and re-evaluates ButtonDelete.Enabled.
        Call ClearDelSceneData()

        ' 表示を更新する
        For idx = 0 To m_SceneDispMax - 1
            ' Example: page 2, array position 3 gives 16 × 1 + 3 = 19, the scene shown in the
            ' fourth row.
            Dim dispidx As Integer = m_SceneDispMax * (m_ScenePageNo - 1) + idx
            ' Only checked rows on the shown page get their name box redrawn here; this loop does
            ' not redraw names for the hidden page.
            If controls(idx).Checked Then
                Call UpdateSceneName(dispidx)
                controls(idx).Checked = False
            End If
        Next
        FormBase.UpdateDisplay()

    End Sub

    Private Sub RadioButtonPowerOnLast_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonPowerOnLast.CheckedChanged
        If m_SetData Is Nothing Then Exit Sub
        Dim idx As Integer
        Dim power As RadioButton
        ' CheckedChanged also fires when the button is unchecked, so only the newly checked button
        ' acts.
        power = CType(sender, RadioButton)
        idx = m_SetData.Scenes.PowerOn
        If power.Checked = False Then Exit Sub
        ' idx still holds the old power-on value, so UpdatePowerOnScene redraws the row that lost
        ' the mark.
        If idx <> enumScene.Last Then
            m_SetData.Scenes.PowerOn = enumScene.Last
            Call UpdatePowerOnScene(idx)
        End If

    End Sub

    Private Sub RadioButtonPowerOnScene_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles RadioButtonPowerOnScene1.CheckedChanged, RadioButtonPowerOnScene2.CheckedChanged, RadioButtonPowerOnScene3.CheckedChanged, _
            RadioButtonPowerOnScene4.CheckedChanged, RadioButtonPowerOnScene5.CheckedChanged, RadioButtonPowerOnScene6.CheckedChanged, _
            RadioButtonPowerOnScene7.CheckedChanged, RadioButtonPowerOnScene8.CheckedChanged, RadioButtonPowerOnScene9.CheckedChanged, _
            RadioButtonPowerOnScene10.CheckedChanged, RadioButtonPowerOnScene11.CheckedChanged, RadioButtonPowerOnScene12.CheckedChanged, _
            RadioButtonPowerOnScene13.CheckedChanged, RadioButtonPowerOnScene14.CheckedChanged, RadioButtonPowerOnScene15.CheckedChanged, _
            RadioButtonPowerOnScene16.CheckedChanged

        If m_SetData Is Nothing Then Exit Sub
        Dim idx As Integer
        Dim sidx As Integer
        Dim power As RadioButton
        Dim dispidx As Integer

        power = CType(sender, System.Windows.Forms.RadioButton)
        ' GetStringNumber is applied to the radio button's name to get its 1-based row.
        sidx = GetStringNumber(power.Name)
        idx = sidx - 1
        ' The previous power-on value is kept before it is overwritten so its old display can be
        ' undone.
        dispidx = m_SetData.Scenes.PowerOn

        ' 表示上のPOWERON位置を算出
        idx = m_SceneDispMax * (m_ScenePageNo - 1) + idx

        If power.Checked = False Then Exit Sub
        If m_SetData.Scenes.PowerOn <> idx Then
            ' PowerOn holds the plain scene index (offset NO1 = 0).
            m_SetData.Scenes.PowerOn = idx + CInt(enumScene.NO1)
            ' The new value is already stored, so when the old value lay outside Start to End,
            ' UpdatePowerOnLast reads the new one and unchecks the Last button; otherwise the old
            ' scene's row is redrawn.
            If dispidx >= enumScene.Start And dispidx <= enumScene.End Then
                Call UpdatePowerOnScene(dispidx)
            Else
                Call UpdatePowerOnLast()
            End If
        End If
    End Sub

    Private Sub PanelScene_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles PanelScene1.Click, PanelScene2.Click, PanelScene3.Click, PanelScene4.Click, _
            PanelScene5.Click, PanelScene6.Click, PanelScene7.Click, PanelScene8.Click, _
            PanelScene9.Click, PanelScene10.Click, PanelScene11.Click, PanelScene12.Click, _
            PanelScene13.Click, PanelScene14.Click, PanelScene15.Click, PanelScene16.Click
        Dim idx As Integer
        Dim sidx As Integer
        Dim b As Integer
        Dim scene As Panel = CType(sender, Panel)

        sidx = GetStringNumber(scene.Name)
        idx = sidx - 1
        ' b keeps the previous selection so its row can be repainted without the highlight.
        b = m_SceneIndex

        ' 表示なので
        ' シーンインデックスは表示上の位置から求める
        idx = m_SceneDispMax * (m_ScenePageNo - 1) + idx

        ' UpdateSceneLine chooses the highlight by comparing with m_SceneIndex, so the new index
        ' must be stored before either row is repainted.
        If b <> idx Then
            m_SceneIndex = idx
            Call UpdateSceneLine(idx)
            ' An old index outside the range has no row to repaint; this branch is also where Load
            ' and Save become enabled.
            If b >= enumScene.Start And b <= enumScene.End Then
                Call UpdateSceneLine(b)
            Else    '71-102以外の場合
                ButtonLoad.Enabled = True
                ButtonSave.Enabled = True
            End If
        End If
    End Sub

    Private Sub PanelScene_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles PanelScene1.MouseEnter, PanelScene2.MouseEnter, PanelScene3.MouseEnter, PanelScene4.MouseEnter, _
            PanelScene5.MouseEnter, PanelScene6.MouseEnter, PanelScene7.MouseEnter, PanelScene8.MouseEnter, _
            PanelScene9.MouseEnter, PanelScene10.MouseEnter, PanelScene11.MouseEnter, PanelScene12.MouseEnter, _
            PanelScene13.MouseEnter, PanelScene14.MouseEnter, PanelScene15.MouseEnter, PanelScene16.MouseEnter
        Dim idx As Integer
        Dim sidx As Integer
        Dim scene As Panel = CType(sender, Panel)

        sidx = GetStringNumber(scene.Name)
        idx = sidx - 1

        ' 表示なので
        ' シーンインデックスは表示上の位置から求める
        idx = m_SceneDispMax * (m_ScenePageNo - 1) + idx

        ' MouseEnterScene receives the scene index, not the row, so the page offset is already
        ' applied.
        MouseEnterScene(idx)

    End Sub

    Private Sub PanelScene_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles PanelScene1.MouseLeave, PanelScene2.MouseLeave, PanelScene3.MouseLeave, PanelScene4.MouseLeave, _
            PanelScene5.MouseLeave, PanelScene6.MouseLeave, PanelScene7.MouseLeave, PanelScene8.MouseLeave, _
            PanelScene9.MouseLeave, PanelScene10.MouseLeave, PanelScene11.MouseLeave, PanelScene12.MouseLeave, _
            PanelScene13.MouseLeave, PanelScene14.MouseLeave, PanelScene15.MouseLeave, PanelScene16.MouseLeave
        Dim idx As Integer
        Dim sidx As Integer
        Dim scene As Panel = CType(sender, Panel)

        sidx = GetStringNumber(scene.Name)
        idx = sidx - 1

        ' 表示なので
        ' シーンインデックスは表示上の位置から求める
        idx = m_SceneDispMax * (m_ScenePageNo - 1) + idx

        ' Uses the same row-to-index conversion as the enter handler, so enter and leave name the
        ' same scene.
        MouseLeaveScene(idx)

    End Sub

    Private Sub LabelScene_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
   Handles LabelScene1.Click, LabelScene2.Click, LabelScene3.Click, LabelScene4.Click, LabelScene5.Click, LabelScene6.Click, _
           LabelScene7.Click, LabelScene8.Click, LabelScene9.Click, LabelScene10.Click, LabelScene11.Click, LabelScene12.Click, _
           LabelScene13.Click, LabelScene14.Click, LabelScene15.Click, LabelScene16.Click
        Dim idx As Integer
        Dim sidx As Integer
        Dim b As Integer
        Dim lbl As Label = CType(sender, Label)
        sidx = GetStringNumber(lbl.Name)
        idx = sidx - 1
        b = m_SceneIndex

        ' 表示なので
        ' シーンインデックスは表示上の位置から求める
        idx = m_SceneDispMax * (m_ScenePageNo - 1) + idx

        ' Same selection logic as PanelScene_Click, so clicking a row's label or its panel behaves
        ' alike.
        If b <> idx Then
            m_SceneIndex = idx
            Call UpdateSceneLine(idx)

            '71-102の場合
            If b >= enumScene.Start And b <= enumScene.End Then
                ' Because 16 is even, a repaint by b Mod 16 gives the row the same background on
                ' either page.
                Call UpdateSceneLine(b)
            Else    '71-102以外の場合
                ButtonLoad.Enabled = True
                ButtonSave.Enabled = True
            End If
        End If
    End Sub

    Private Sub LabelScene_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles LabelScene1.MouseEnter, LabelScene2.MouseEnter, LabelScene3.MouseEnter, LabelScene4.MouseEnter, LabelScene5.MouseEnter, LabelScene6.MouseEnter, _
                LabelScene7.MouseEnter, LabelScene8.MouseEnter, LabelScene9.MouseEnter, LabelScene10.MouseEnter, LabelScene11.MouseEnter, LabelScene12.MouseEnter, _
                LabelScene13.MouseEnter, LabelScene14.MouseEnter, LabelScene15.MouseEnter, LabelScene16.MouseEnter
        Dim idx As Integer
        Dim sidx As Integer
        Dim lbl As Label = CType(sender, Label)
        sidx = GetStringNumber(lbl.Name)
        idx = sidx - 1

        ' 表示なので
        ' シーンインデックスは表示上の位置から求める
        idx = m_SceneDispMax * (m_ScenePageNo - 1) + idx

        ' Hovering over a label reports the same scene index as hovering over its panel.
        MouseEnterScene(idx)

    End Sub

    Private Sub LabelScene1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles LabelScene1.MouseLeave, LabelScene2.MouseLeave, LabelScene3.MouseLeave, LabelScene4.MouseLeave, LabelScene5.MouseLeave, LabelScene6.MouseLeave, _
                LabelScene7.MouseLeave, LabelScene8.MouseLeave, LabelScene9.MouseLeave, LabelScene10.MouseLeave, LabelScene11.MouseLeave, LabelScene12.MouseLeave, _
                LabelScene13.MouseLeave, LabelScene14.MouseLeave, LabelScene15.MouseLeave, LabelScene16.MouseLeave
        Dim idx As Integer
        Dim sidx As Integer
        Dim lbl As Label = CType(sender, Label)
        sidx = GetStringNumber(lbl.Name)
        idx = sidx - 1

        ' 表示なので
        ' シーンインデックスは表示上の位置から求める
        idx = m_SceneDispMax * (m_ScenePageNo - 1) + idx

        MouseLeaveScene(idx)

    End Sub

    Private Sub ButtonSceneNoSwitch_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonSceneNoSwitch.Click
        ' ページ切り替え
        Select Case m_ScenePageNo
            Case 1
                m_ScenePageNo = 2
            Case 2
                m_ScenePageNo = 1
        End Select

        ' UpdatePage runs after the page number changes, so it redraws the rows with the new
        ' offset.
        UpdatePage()

    End Sub

    Private Sub CheckBoxDeleteScene_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
 Handles CheckBoxDeleteScene1.CheckedChanged, CheckBoxDeleteScene2.CheckedChanged, CheckBoxDeleteScene3.CheckedChanged, CheckBoxDeleteScene4.CheckedChanged, _
                     CheckBoxDeleteScene5.CheckedChanged, CheckBoxDeleteScene6.CheckedChanged, CheckBoxDeleteScene7.CheckedChanged, CheckBoxDeleteScene8.CheckedChanged, _
                     CheckBoxDeleteScene9.CheckedChanged, CheckBoxDeleteScene10.CheckedChanged, CheckBoxDeleteScene11.CheckedChanged, CheckBoxDeleteScene12.CheckedChanged, _
                     CheckBoxDeleteScene13.CheckedChanged, CheckBoxDeleteScene14.CheckedChanged, CheckBoxDeleteScene15.CheckedChanged, CheckBoxDeleteScene16.CheckedChanged

        Dim chk As CheckBox = CType(sender, CheckBox)
        Dim idx As Integer
        Dim sidx As Integer

        ' どのチェックボックスが押されたのかを求める
        sidx = GetStringNumber(chk.Name)
        ' Example: CheckBoxDeleteScene5 on page 2 gives 5 − 1 = 4, then 16 + 4 = 20 as the mark
        ' index.
        idx = sidx - 1

        ' 表示なので
        ' シーンインデックスは表示上の位置から求める
        idx = m_SceneDispMax * (m_ScenePageNo - 1) + idx

        ' 選択情報を更新する
        m_DelScene(idx) = chk.Checked

        ' A check enables Delete at once; an uncheck scans all 32 marks on both pages, so a mark
        ' on the hidden page keeps the button enabled.
        If chk.Checked Then
            ' ボタンを押せるようにする
            ButtonDelete.Enabled = True
        Else
            ' ボタンのEnable確認
            For idx = LBound(m_DelScene) To UBound(m_DelScene)
                If m_DelScene(idx) Then
                    ButtonDelete.Enabled = True
                    Exit Sub
                End If
            Next
            ' すべてFalse
            ButtonDelete.Enabled = False
        End If

    End Sub

    Private Sub TextBoxSceneName_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
 Handles TextBoxSceneName1.TextChanged, TextBoxSceneName2.TextChanged, TextBoxSceneName3.TextChanged, TextBoxSceneName4.TextChanged, _
                     TextBoxSceneName5.TextChanged, TextBoxSceneName6.TextChanged, TextBoxSceneName7.TextChanged, TextBoxSceneName8.TextChanged, _
                     TextBoxSceneName9.TextChanged, TextBoxSceneName10.TextChanged, TextBoxSceneName11.TextChanged, TextBoxSceneName12.TextChanged, _
                     TextBoxSceneName13.TextChanged, TextBoxSceneName14.TextChanged, TextBoxSceneName15.TextChanged, TextBoxSceneName16.TextChanged

        Dim tb As TextBox = CType(sender, TextBox)
        Dim idx As Integer

        ' Returns before any data change when no setting data is bound.
        If m_SetData Is Nothing Then Exit Sub
        ' Only a box being typed in has the focus, so Text set by the designer or the code is left alone.
        If tb.Focused = False Then Exit Sub

        ' 表示上の位置からシーンインデックスを求める
        idx = m_SceneDispMax * (m_ScenePageNo - 1) + GetStringNumber(tb.Name) - 1

        ' CheckName is given the typed text before it is stored, and the caret is then moved back
        ' to the end of the box.
        CheckName(tb.Text)
        tb.SelectionStart = tb.TextLength

        ' The name is stored only on a real change; when the edited scene is the one in
        ' m_SetData.SceneIndex, UpdateSelectSceneName refreshes that name as well.
        If m_SetData.Scenes.Name(idx) <> tb.Text Then
            m_SetData.Scenes.Name(idx) = tb.Text
            If idx = m_SetData.SceneIndex Then Call UpdateSelectSceneName()
        End If

    End Sub

    Private Sub InitFormControls()
        Dim idx As Integer = 0
        ' Same count as m_SceneDispMax; captions are set for page 1, so the labels read 01 to 16.
        Dim max As Integer = 16
        Dim labels() As Label = New Label() _
        {LabelScene1, LabelScene2, LabelScene3, LabelScene4, LabelScene5, LabelScene6, LabelScene7, LabelScene8, _
         LabelScene9, LabelScene10, LabelScene11, LabelScene12, LabelScene13, LabelScene14, LabelScene15, LabelScene16}

        ' Double buffering with all painting in WM_PAINT reduces flicker when row background
        ' images are swapped.
        Me.SetStyle(ControlStyles.OptimizedDoubleBuffer, True)
        Me.SetStyle(ControlStyles.AllPaintingInWmPaint, True)

        Me.Text = My.Resources.key_TitleLoadSave

        LabelSelectSceneNo.Text = My.Resources.Key_SceneNoCurrentTitle
        LabelPowerOn1.Text = My.Resources.key_PowerOn
        LabelDel1.Text = My.Resources.key_Del
        LabelLast.Text = My.Resources.key_Last

        For idx = 0 To max - 1
            ' Format with "00" pads to two digits, so array position 0 shows 01.
            labels(idx).Text = My.Resources.Key_SceneNo & Format(idx + 1, "00")
        Next
        ButtonLoad.Text = My.Resources.key_ButtonLoad
        ButtonSave.Text = My.Resources.key_ButtonSave
        ButtonDelete.Text = My.Resources.key_ButtonDelete

    End Sub

    ''' <summary>
    ''' Repaints one row for scene idx: it uses the selection image when idx is m_SceneIndex,
    ''' otherwise a background chosen by parity.
    ''' </summary>
    Private Sub UpdateSceneLine(ByVal idx As Integer)
        ' 範囲外の場合は何もしない
        If idx < 0 Or idx > enumScene.End Then
            Exit Sub
        End If

        Dim dispidx
        Dim panels() As Panel = New Panel() _
            {PanelScene1, PanelScene2, PanelScene3, PanelScene4, PanelScene5, PanelScene6, PanelScene7, PanelScene8, _
             PanelScene9, PanelScene10, PanelScene11, PanelScene12, PanelScene13, PanelScene14, PanelScene15, PanelScene16}

        ' Example: scene 18 maps to 18 Mod 16 = 2, the third panel, which is the same position on
        ' either page.
        dispidx = idx Mod m_SceneDispMax

        If m_SceneIndex = idx Then
            ' 選択中の場合はそのイメージを使用
            panels(dispidx).BackgroundImage = My.Resources.Back_SelectScene
        Else
            ' Scene index parity alternates the row backgrounds between the two images.
            If idx Mod 2 = 0 Then
                panels(dispidx).BackgroundImage = My.Resources.Scene1Back
            Else
                panels(dispidx).BackgroundImage = My.Resources.Scene2Back
            End If
        End If

        ' Name box enabling is refreshed for the current selection, whichever row was repainted.
        Call UpdateSceneNameEnabled(m_SceneIndex)
    End Sub

    ''' <summary>
    ''' Relabels the row that holds scene idx with its 1-based number; for example, scene 18 on the
    ''' third row reads 19.
    ''' </summary>
    Private Sub UpdateSceneNo(ByVal idx As Integer)
        ' 範囲外の場合は何もしない
        If idx < 0 Or idx > enumScene.End Then
            Exit Sub
        End If

        Dim dispidx
        Dim labels() As Label = New Label() _
            {LabelScene1, LabelScene2, LabelScene3, LabelScene4, LabelScene5, LabelScene6, LabelScene7, LabelScene8, _
             LabelScene9, LabelScene10, LabelScene11, LabelScene12, LabelScene13, LabelScene14, LabelScene15, LabelScene16}

        dispidx = idx Mod m_SceneDispMax
        labels(dispidx).Text = My.Resources.Key_SceneNo & Format(idx + 1, "00")
    End Sub

    ''' <summary>
    ''' Copies the stored name of scene idx into its row's text box; indices outside 0 to
    ''' enumScene.End are ignored.
    ''' </summary>
    Private Sub UpdateSceneName(ByVal idx As Integer)
        ' 範囲外の場合は何もしない
        If idx < 0 Or idx > enumScene.End Then
            Exit Sub
        End If

        Dim dispidx As Integer
        Dim textBoxes() As TextBox = New TextBox() _
            {TextBoxSceneName1, TextBoxSceneName2, TextBoxSceneName3, TextBoxSceneName4, TextBoxSceneName5, TextBoxSceneName6, TextBoxSceneName7, TextBoxSceneName8, _
             TextBoxSceneName9, TextBoxSceneName10, TextBoxSceneName11, TextBoxSceneName12, TextBoxSceneName13, TextBoxSceneName14, TextBoxSceneName15, TextBoxSceneName16}

        dispidx = idx Mod m_SceneDispMax
        ' This write also raises TextBoxSceneName_TextChanged, which ignores a box without focus
        ' and stores nothing when the text is unchanged.
        textBoxes(dispidx).Text = m_SetData.Scenes.Name(idx)

    End Sub

    ''' <summary>
    ''' Keeps the Last radio button in step with Scenes.PowerOn; unchecking it fires
    ''' RadioButtonPowerOnLast_CheckedChanged, which returns at once for an unchecked button.
    ''' </summary>
    Private Sub UpdatePowerOnLast()
        If m_SetData.Scenes.PowerOn = enumScene.Last Then
            RadioButtonPowerOnLast.Checked = True
        Else
            RadioButtonPowerOnLast.Checked = False
        End If
    End Sub

End Class
