' Event handlers for a mixer overview control whose per-channel buttons open detail panels in
' window slot 2 through the shared ClassWindowManager instance. Each handler first marks the
' clicked control with UpdateDispSelect. When the name held for slot 2 differs from the panel it
' wants, it fetches that panel, refreshes it and shows it. Panels with a channel then either get a
' new Index (EQ, UserControlAn, UserControlZp), or have their SelectChNo moved, with the old
' channel's highlight reset and the new one selected. Right-clicking an enabled input or output
' label records that channel in m_CopyFunc for the context menu's Copy and Put items, and Put
' refreshes the display afterwards.
Imports System.Drawing.Drawing2D

Partial Public Class UserControlFishBoneMix
    Inherits System.Windows.Forms.UserControl

    Private CH_LINE_COLOR As Color = Color.Gray
    ''' <summary>
    ''' Shared copy/paste state. The channel label handlers fill its Type, Index and SetData on a
    ''' right-click, and the Copy and Put menu items act on whatever was stored last.
    ''' </summary>
    Private m_CopyFunc As New ClassCopyFunction
    Private m_SelectCh As Integer = 0
    ''' <summary>
    ''' Name of the paging volume button, passed to DrawButton when the paging volume panel is
    ''' switched into slot 2.
    ''' </summary>
    Private Const PAGING_VOL_BTN As String = "ButtonPageVol"

    Private m_GrdPaintFlg As Integer = 0
    ''' <summary>
    ''' Upper bound 10 gives eleven flags, indices 0 through 10.
    ''' </summary>
    Private m_LineEnable(10) As Boolean

    Public Sub New()
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        InitFormControls()
        ' The loop bound 10 matches the declared upper bound of m_LineEnable, so every flag starts
        ' False when the control is constructed.
        For I = 0 To 10
            m_LineEnable(I) = False
        Next
    End Sub

    ''' <summary>
    ''' Fits the crosspoint panel size first, so the layout is adjusted even when there is no data.
    ''' The rest runs only when m_SetData exists and CheckSetModule returns True. Otherwise the
    ''' display is not updated and m_PreScene is left as it was.
    ''' </summary>
    Private Sub UserControlFishBoneMix_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' クロスポイントのパネルサイズを合わせる
        SizeFitMatrix()

        If m_SetData Is Nothing Then
            Return
        End If
        If m_SetData.CheckSetModule() = False Then
            Return
        End If
        ' The display is refreshed from the current settings before the pre-edit snapshot is
        ' taken. m_PreScene is replaced with a new ClassSceneData just before SetPreEditScenesData
        ' runs, so each successful load starts from a fresh object.
        UpdateDisplay()
        m_PreScene = New ClassSceneData
        SetPreEditScenesData()
    End Sub


#Region "フォームの項目用"

#Region "Crosspoint PictureBox"

#End Region

#Region "Panel インプット用"
    Private Sub PanelIn_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PanelIn7.Paint, PanelIn8.Paint, PanelIn5.Paint, PanelIn4.Paint, PanelIn3.Paint, PanelIn2.Paint, PanelIn1.Paint, PanelIn6.Paint
    End Sub

    ''' <summary>
    ''' Priority buttons 1 to 8 ensure UserControlPagingInput is in slot 2, refreshing it before
    ''' showing only when it was not already there. They then set its SelectChNo to the 1-based
    ''' channel from the button name and pass the 0-based index to UpdateInPriority. For example,
    ''' channel 3 gives index 2.
    ''' </summary>
    Private Sub ButtonPriority_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonPriority1.Click, ButtonPriority2.Click, ButtonPriority4.Click, ButtonPriority3.Click, ButtonPriority7.Click, ButtonPriority8.Click, ButtonPriority5.Click, ButtonPriority6.Click
        Dim button As Button = DirectCast(sender, Button)
        Dim stringNo As Integer = GetStringNumber(button.Name)
        Dim index As Integer = stringNo - 1

        Dim uc As UserControlPagingInput = Nothing
        Dim ret As Boolean = False
        UpdateDispSelect(button)
        ' The window manager's entry for slot 2 is compared by name with the wanted panel. A
        ' non-zero CompareTo result means another panel currently fills the slot.
        If ClassWindowManager.GetInstance()(2).CompareTo("UserControlPagingInput") <> 0 Then
            ret = ClassWindowManager.GetInstance().GetUserControl("UserControlPagingInput", 2, uc)
            If ret = True Then
                uc.UpdateDisplay()
            End If
            ClassWindowManager.GetInstance().ShowWindow("UserControlPagingInput", 2)
        End If
        ' Fetched again after the optional ShowWindow, so the same lookup serves both the
        ' already-shown and the just-switched cases.
        ret = ClassWindowManager.GetInstance().GetUserControl("UserControlPagingInput", 2, uc)
        uc.SelectChNo = stringNo
        UpdateInPriority(index)
    End Sub

    ''' <summary>
    ''' Input volume buttons switch slot 2 to UserControlVolIn if needed, then move that panel's
    ''' channel selection to the clicked channel.
    ''' </summary>
    Private Sub ButtonInVol_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonInVol1.Click, ButtonInVol2.Click, ButtonInVol3.Click, ButtonInVol4.Click, ButtonInVol5.Click, ButtonInVol6.Click, ButtonInVol7.Click, ButtonInVol8.Click
        Dim button As Button = DirectCast(sender, Button)
        Dim stringNo As Integer = GetStringNumber(button.Name)
        Dim index As Integer = stringNo - 1
        Dim chNo As Integer
        Dim uc As UserControlVolIn = Nothing
        Dim ret As Boolean = False
        UpdateDispSelect(button)
        If ClassWindowManager.GetInstance()(2).CompareTo("UserControlVolIn") <> 0 Then
            ret = ClassWindowManager.GetInstance().GetUserControl("UserControlVolIn", 2, uc)
            If ret = True Then
                uc.UpdateDisplay()
            End If
            ClassWindowManager.GetInstance().ShowWindow("UserControlVolIn", 2)
        End If
        ret = ClassWindowManager.GetInstance().GetUserControl("UserControlVolIn", 2, uc)
        If ret = True Then
            ' Nothing is redrawn when the clicked channel is already selected. Otherwise the old
            ' number is saved before SelectChNo is overwritten, so ResetCh can clear the old
            ' PanelVol highlight before SelectCh marks the new one. For example, going from
            ' channel 2 to 5 resets PanelVol 2 and selects PanelVol 5.
            If stringNo <> uc.SelectChNo Then
                chNo = uc.SelectChNo
                uc.SelectChNo = stringNo
                ResetCh("UserControlVolIn", "PanelVol", chNo)
                SelectCh("UserControlVolIn", "PanelVol", stringNo, True)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Input EQ buttons test for equality rather than inequality. Both branches set the panel's
    ''' Index to the 0-based channel, reset EqItemNo to 1 and refresh. So a click on an EQ panel
    ''' that is already visible also switches channel and returns to the first item. Only the branch
    ''' where slot 2 held another panel calls ShowWindow.
    ''' </summary>
    Private Sub ButtonInEq_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonInEq8.Click, ButtonInEq7.Click, ButtonInEq6.Click, ButtonInEq5.Click, ButtonInEq4.Click, ButtonInEq3.Click, ButtonInEq2.Click, ButtonInEq1.Click
        Dim button As Button = DirectCast(sender, Button)
        Dim stringNo As Integer = GetStringNumber(button.Name)
        Dim index As Integer = stringNo - 1
        Dim uc As UserControlEqIn = Nothing
        Dim ret As Boolean = False
        UpdateDispSelect(button)
        If ClassWindowManager.GetInstance()(2).CompareTo("UserControlEqIn") = 0 Then
            ret = ClassWindowManager.GetInstance().GetUserControl("UserControlEqIn", 2, uc)
            If ret = True Then
                uc.Index = index
                uc.EqItemNo = 1
                uc.UpdateDisplay()
            End If
        Else
            ret = ClassWindowManager.GetInstance().GetUserControl("UserControlEqIn", 2, uc)
            If ret = True Then
                uc.Index = index
                uc.EqItemNo = 1
                uc.UpdateDisplay()
            End If
            ClassWindowManager.GetInstance().ShowWindow("UserControlEqIn", 2)
        End If
    End Sub

    ''' <summary>
    ''' Input compressor buttons use the same channel-swap flow as the input volume handler, on
    ''' UserControlCompIn and its PanelComp highlights.
    ''' </summary>
    Private Sub ButtonInComp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonInComp8.Click, ButtonInComp7.Click, ButtonInComp6.Click, ButtonInComp5.Click, ButtonInComp4.Click, ButtonInComp3.Click, ButtonInComp2.Click, ButtonInComp1.Click
        Dim button As Button = DirectCast(sender, Button)
        Dim stringNo As Integer = GetStringNumber(button.Name)
        Dim index As Integer = stringNo - 1
        Dim chNo As Integer
        Dim uc As UserControlCompIn = Nothing
        Dim ret As Boolean = False
        UpdateDispSelect(button)
        If ClassWindowManager.GetInstance()(2).CompareTo("UserControlCompIn") <> 0 Then
            ret = ClassWindowManager.GetInstance().GetUserControl("UserControlCompIn", 2, uc)
            If ret = True Then
                uc.UpdateDisplay()
            End If
            ClassWindowManager.GetInstance().ShowWindow("UserControlCompIn", 2)
        End If
        ret = ClassWindowManager.GetInstance().GetUserControl("UserControlCompIn", 2, uc)
        If ret = True Then
            ' The previous SelectChNo is read before being overwritten, and the swap is skipped
            ' when the same channel is clicked again.
            If stringNo <> uc.SelectChNo Then
                chNo = uc.SelectChNo
                uc.SelectChNo = stringNo
                ResetCh("UserControlCompIn", "PanelComp", chNo)
                SelectCh("UserControlCompIn", "PanelComp", stringNo, True)
            End If
        End If
    End Sub

    ''' <summary>
    ''' UserControlAn buttons set the panel's Index to the 0-based channel and refresh it in both
    ''' branches. ShowWindow runs only when slot 2 held a different panel.
    ''' </summary>
    Private Sub ButtonInAn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonInAn8.Click, ButtonInAn7.Click, ButtonInAn6.Click, ButtonInAn5.Click, ButtonInAn4.Click, ButtonInAn3.Click, ButtonInAn2.Click, ButtonInAn1.Click
        Dim button As Button = DirectCast(sender, Button)
        Dim stringNo As Integer = GetStringNumber(button.Name)
        Dim index As Integer = stringNo - 1
        Dim uc As UserControlAn = Nothing
        Dim ret As Boolean = False
        UpdateDispSelect(button)
        If ClassWindowManager.GetInstance()(2).CompareTo("UserControlAn") = 0 Then
            ret = ClassWindowManager.GetInstance().GetUserControl("UserControlAn", 2, uc)
            If ret = True Then
                uc.Index = index
                uc.UpdateDisplay()
            End If
        Else
            ret = ClassWindowManager.GetInstance().GetUserControl("UserControlAn", 2, uc)
            If ret = True Then
                uc.Index = index
                uc.UpdateDisplay()
            End If
            ClassWindowManager.GetInstance().ShowWindow("UserControlAn", 2)
        End If
    End Sub

    ''' <summary>
    ''' Same flow as the UserControlAn handler, applied to UserControlZp, with no item number to
    ''' reset.
    ''' </summary>
    Private Sub ButtonInZp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonInZp8.Click, ButtonInZp7.Click, ButtonInZp6.Click, ButtonInZp5.Click, ButtonInZp4.Click, ButtonInZp3.Click, ButtonInZp2.Click, ButtonInZp1.Click
        Dim button As Button = DirectCast(sender, Button)
        Dim stringNo As Integer = GetStringNumber(button.Name)
        Dim index As Integer = stringNo - 1
        Dim uc As UserControlZp = Nothing
        Dim ret As Boolean = False
        UpdateDispSelect(button)
        If ClassWindowManager.GetInstance()(2).CompareTo("UserControlZp") = 0 Then
            ret = ClassWindowManager.GetInstance().GetUserControl("UserControlZp", 2, uc)
            If ret = True Then
                uc.Index = index
                uc.UpdateDisplay()
            End If
        Else
            ret = ClassWindowManager.GetInstance().GetUserControl("UserControlZp", 2, uc)
            If ret = True Then
                uc.Index = index
                uc.UpdateDisplay()
            End If
            ClassWindowManager.GetInstance().ShowWindow("UserControlZp", 2)
        End If
    End Sub
#End Region

#Region "Panel アウトプット用"
    ''' <summary>
    ''' Output volume buttons use the channel-swap flow of the input volume handler on
    ''' UserControlVolOut and its PanelVol highlights.
    ''' </summary>
    Private Sub ButtonOutVol_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonOutVol1.Click, ButtonOutVol2.Click, ButtonOutVol3.Click, ButtonOutVol4.Click, ButtonOutVol5.Click, ButtonOutVol6.Click, ButtonOutVol7.Click, ButtonOutVol8.Click
        Dim button As Button = DirectCast(sender, Button)
        Dim stringNo As Integer = GetStringNumber(button.Name)
        Dim index As Integer = stringNo - 1
        Dim chNo As Integer
        Dim uc As UserControlVolOut = Nothing
        Dim ret As Boolean = False
        UpdateDispSelect(button)
        If ClassWindowManager.GetInstance()(2).CompareTo("UserControlVolOut") <> 0 Then
            ret = ClassWindowManager.GetInstance().GetUserControl("UserControlVolOut", 2, uc)
            If ret = True Then
                uc.UpdateDisplay()
            End If
            ClassWindowManager.GetInstance().ShowWindow("UserControlVolOut", 2)
        End If
        ret = ClassWindowManager.GetInstance().GetUserControl("UserControlVolOut", 2, uc)
        If ret = True Then
            If stringNo <> uc.SelectChNo Then
                chNo = uc.SelectChNo
                uc.SelectChNo = stringNo
                ResetCh("UserControlVolOut", "PanelVol", chNo)
                SelectCh("UserControlVolOut", "PanelVol", stringNo, True)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Output EQ buttons mirror the input EQ handler. On every click, Index gets the 0-based
    ''' channel and EqItemNo is reset to 1, whether or not UserControlEqOut was already in slot 2.
    ''' </summary>
    Private Sub ButtonOutEq_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonOutEq1.Click, ButtonOutEq2.Click, ButtonOutEq3.Click, ButtonOutEq4.Click, ButtonOutEq5.Click, ButtonOutEq6.Click, ButtonOutEq7.Click, ButtonOutEq8.Click
        Dim button As Button = DirectCast(sender, Button)
        Dim stringNo As Integer = GetStringNumber(button.Name)
        Dim index As Integer = stringNo - 1
        Dim uc As UserControlEqOut = Nothing
        Dim ret As Boolean = False
        UpdateDispSelect(button)
        If ClassWindowManager.GetInstance()(2).CompareTo("UserControlEqOut") = 0 Then
            ret = ClassWindowManager.GetInstance().GetUserControl("UserControlEqOut", 2, uc)
            If ret = True Then
                uc.Index = index
                uc.EqItemNo = 1
                uc.UpdateDisplay()
            End If
        Else
            ret = ClassWindowManager.GetInstance().GetUserControl("UserControlEqOut", 2, uc)
            If ret = True Then
                uc.Index = index
                uc.EqItemNo = 1
                uc.UpdateDisplay()
            End If
            ClassWindowManager.GetInstance().ShowWindow("UserControlEqOut", 2)
        End If
    End Sub

    ''' <summary>
    ''' Output compressor buttons use the channel-swap flow on UserControlCompOut with PanelComp
    ''' highlights.
    ''' </summary>
    Private Sub ButtonOutComp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonOutComp1.Click, ButtonOutComp2.Click, ButtonOutComp3.Click, ButtonOutComp4.Click, ButtonOutComp5.Click, ButtonOutComp6.Click, ButtonOutComp7.Click, ButtonOutComp8.Click
        Dim button As Button = DirectCast(sender, Button)
        Dim stringNo As Integer = GetStringNumber(button.Name)
        Dim index As Integer = stringNo - 1
        Dim chNo As Integer
        Dim uc As UserControlCompOut = Nothing
        Dim ret As Boolean = False
        UpdateDispSelect(button)
        If ClassWindowManager.GetInstance()(2).CompareTo("UserControlCompOut") <> 0 Then
            ret = ClassWindowManager.GetInstance().GetUserControl("UserControlCompOut", 2, uc)
            If ret = True Then
                uc.UpdateDisplay()
            End If
            ClassWindowManager.GetInstance().ShowWindow("UserControlCompOut", 2)
        End If
        ret = ClassWindowManager.GetInstance().GetUserControl("UserControlCompOut", 2, uc)
        If ret = True Then
            If stringNo <> uc.SelectChNo Then
                chNo = uc.SelectChNo
                uc.SelectChNo = stringNo
                ResetCh("UserControlCompOut", "PanelComp", chNo)
                SelectCh("UserControlCompOut", "PanelComp", stringNo, True)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Delay buttons use the channel-swap flow on UserControlDelay. The highlights are addressed
    ''' through the PanelComp prefix passed to ResetCh and SelectCh.
    ''' </summary>
    Private Sub ButtonOutDelay_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonOutDelay1.Click, ButtonOutDelay2.Click, ButtonOutDelay3.Click, ButtonOutDelay4.Click, ButtonOutDelay5.Click, ButtonOutDelay6.Click, ButtonOutDelay7.Click, ButtonOutDelay8.Click
        Dim button As Button = DirectCast(sender, Button)
        Dim stringNo As Integer = GetStringNumber(button.Name)
        Dim index As Integer = stringNo - 1
        Dim chNo As Integer
        Dim uc As UserControlDelay = Nothing
        Dim ret As Boolean = False
        UpdateDispSelect(button)
        If ClassWindowManager.GetInstance()(2).CompareTo("UserControlDelay") <> 0 Then
            ret = ClassWindowManager.GetInstance().GetUserControl("UserControlDelay", 2, uc)
            If ret = True Then
                uc.UpdateDisplay()
            End If
            ClassWindowManager.GetInstance().ShowWindow("UserControlDelay", 2)
        End If
        ret = ClassWindowManager.GetInstance().GetUserControl("UserControlDelay", 2, uc)
        If ret = True Then
            If stringNo <> uc.SelectChNo Then
                chNo = uc.SelectChNo
                uc.SelectChNo = stringNo
                ResetCh("UserControlDelay", "PanelComp", chNo)
                SelectCh("UserControlDelay", "PanelComp", stringNo, True)
            End If
        End If
    End Sub
#End Region

#Region "Gate Comp用"
    ''' <summary>
    ''' Gate buttons on the input strips use the channel-swap flow on UserControlGate with PanelGate
    ''' highlights.
    ''' </summary>
    Private Sub ButtonGate1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonInGate1.Click, ButtonInGate2.Click, ButtonInGate3.Click, ButtonInGate4.Click, ButtonInGate5.Click, ButtonInGate6.Click, ButtonInGate7.Click, ButtonInGate8.Click
        Dim button As Button = DirectCast(sender, Button)
        Dim stringNo As Integer = GetStringNumber(button.Name)
        Dim index As Integer = stringNo - 1
        Dim chNo As Integer
        Dim uc As UserControlGate = Nothing
        Dim ret As Boolean = False
        UpdateDispSelect(button)
        If ClassWindowManager.GetInstance()(2).CompareTo("UserControlGate") <> 0 Then
            ret = ClassWindowManager.GetInstance().GetUserControl("UserControlGate", 2, uc)
            If ret = True Then
                uc.UpdateDisplay()
            End If
            ClassWindowManager.GetInstance().ShowWindow("UserControlGate", 2)
        End If
        ret = ClassWindowManager.GetInstance().GetUserControl("UserControlGate", 2, uc)
        If ret = True Then
            If stringNo <> uc.SelectChNo Then
                chNo = uc.SelectChNo
                uc.SelectChNo = stringNo
                ResetCh("UserControlGate", "PanelGate", chNo)
                SelectCh("UserControlGate", "PanelGate", stringNo, True)
            End If
        End If
    End Sub
#End Region

#Region "デイ・ベルボタン"
    ''' <summary>
    ''' The single paging button has no channel number. It only switches slot 2 to
    ''' UserControlPaging, refreshing it first. A click while it is already shown just updates the
    ''' selection highlight.
    ''' </summary>
    Private Sub ButtonPaging_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonPaging.Click
        Dim button As Button = DirectCast(sender, Button)
        Dim uc As UserControlPaging = Nothing
        Dim ret As Boolean = False
        UpdateDispSelect(button)
        If ClassWindowManager.GetInstance()(2).CompareTo("UserControlPaging") <> 0 Then
            ret = ClassWindowManager.GetInstance().GetUserControl("UserControlPaging", 2, uc)
            If ret = True Then
                uc.UpdateDisplay()
            End If
            ClassWindowManager.GetInstance().ShowWindow("UserControlPaging", 2)
        End If
    End Sub

    ''' <summary>
    ''' Besides switching slot 2 to UserControlPagingVol, this redraws the paging volume button
    ''' through DrawButton with m_PagingVolButtonSelColor. The redraw sits inside the switch branch,
    ''' so it happens only when another panel was in the slot.
    ''' </summary>
    Private Sub ButtonPagingVol_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonPageVol.Click
        Dim button As Button = DirectCast(sender, Button)
        Dim uc As UserControlPagingVol = Nothing
        Dim ret As Boolean = False

        UpdateDispSelect(button)
        If ClassWindowManager.GetInstance()(2).CompareTo("UserControlPagingVol") <> 0 Then
            ret = ClassWindowManager.GetInstance().GetUserControl("UserControlPagingVol", 2, uc)
            If ret = True Then
                uc.UpdateDisplay()
            End If
            ClassWindowManager.GetInstance().ShowWindow("UserControlPagingVol", 2)
            DrawButton("UserControlFishBoneMix", PAGING_VOL_BTN, "ButtonOutVol", m_PagingVolButtonSelColor, True)
        End If
    End Sub

#End Region

#Region "クロスポイントピクチャーボックス"
    ''' <summary>
    ''' Only left clicks on the crosspoint matrix act; other buttons return before the selection
    ''' highlight changes. The crosspoint panel is refreshed on every left click and is shown only
    ''' if slot 2 held something else.
    ''' </summary>
    Private Sub PictureBoxMatrix_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBoxMatrix.MouseClick
        Dim pictureBox As PictureBox = DirectCast(sender, PictureBox)
        Dim uc As UserControlCrossPoint = Nothing
        Dim ret As Boolean = False
        If e.Button <> Windows.Forms.MouseButtons.Left Then
            Return
        End If
        UpdateDispSelect(pictureBox)
        If ClassWindowManager.GetInstance()(2).CompareTo("UserControlCrossPoint") = 0 Then
            ret = ClassWindowManager.GetInstance().GetUserControl("UserControlCrossPoint", 2, uc)
            If ret = True Then
                uc.UpdateDisplay()
            End If
        Else
            ret = ClassWindowManager.GetInstance().GetUserControl("UserControlCrossPoint", 2, uc)
            If ret = True Then
                uc.UpdateDisplay()
            End If
            ClassWindowManager.GetInstance().ShowWindow("UserControlCrossPoint", 2)
        End If
    End Sub
#End Region

#Region "入力CH出力CHのFunctionメニュー"
    ''' <summary>
    ''' A right-click on an input channel label arms the copy/paste menu. The enabled check comes
    ''' first, so a disabled channel ignores every mouse button and m_CopyFunc keeps its previous
    ''' contents. Other mouse buttons on an enabled channel do nothing.
    ''' </summary>
    Private Sub LabelPagingCh_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LabelPagingCh1.MouseUp, LabelPagingCh2.MouseUp, LabelPagingCh3.MouseUp, LabelPagingCh4.MouseUp, LabelPagingCh5.MouseUp, LabelPagingCh6.MouseUp, LabelPagingCh7.MouseUp, LabelPagingCh8.MouseUp
        Dim label As Label = DirectCast(sender, Label)
        Dim stringNo As Integer = GetStringNumber(label.Name)
        Dim index As Integer = stringNo - 1

        If m_SetData.EnabledInputCh(index, True, True, True, True) = False Then
            Return
        End If

        If e.Button = Windows.Forms.MouseButtons.Right Then
            ' Type, Index and the current m_SetData are stored together. A later Copy or Put
            ' therefore works on this channel even if other labels are clicked meanwhile with a
            ' non-right button.
            m_CopyFunc.Type = INPUT
            m_CopyFunc.Index = index
            m_CopyFunc.SetData = m_SetData
            ' The sender and the event coordinates are passed on. MouseEventArgs X and Y are
            ' relative to the clicked label, not to this control.
            ShowContextMenu(sender, New Point(e.X, e.Y))
        End If
    End Sub

    ''' <summary>
    ''' Output label counterpart to the input handler. EnabledOutputCh takes a single flag, and a
    ''' right-click records OUTPUT as the copy type.
    ''' </summary>
    Private Sub LabelOutCh_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LabelOutCh1.MouseUp, LabelOutCh2.MouseUp, LabelOutCh3.MouseUp, LabelOutCh4.MouseUp, LabelOutCh5.MouseUp, LabelOutCh6.MouseUp, LabelOutCh7.MouseUp, LabelOutCh8.MouseUp
        Dim label As Label = DirectCast(sender, Label)
        Dim stringNo As Integer = GetStringNumber(label.Name)
        Dim index As Integer = stringNo - 1

        If m_SetData.EnabledOutputCh(index, True) = False Then
            Return
        End If
        If e.Button = Windows.Forms.MouseButtons.Right Then
            m_CopyFunc.Type = OUTPUT
            m_CopyFunc.Index = index
            m_CopyFunc.SetData = m_SetData
            ShowContextMenu(sender, New Point(e.X, e.Y))
        End If
    End Sub

    ''' <summary>
    ''' Copies from whichever channel the most recent right-click on an enabled label recorded in
    ''' m_CopyFunc.
    ''' </summary>
    Private Sub MenuItemCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemCopy.Click
        m_CopyFunc.Copy()
    End Sub

    ''' <summary>
    ''' Pastes through m_CopyFunc, then refreshes according to the recorded type. An input paste
    ''' first recomputes priority for the stored channel with UpdateInPriority and then refreshes
    ''' the main form. An output paste only refreshes the main form. Any other Type value refreshes
    ''' nothing.
    ''' </summary>
    Private Sub MenuItemPut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemPut.Click
        m_CopyFunc.Put()
        Select Case m_CopyFunc.Type
            Case INPUT
                UpdateInPriority(m_CopyFunc.Index)
                FormBase.UpdateDisplay()
            Case OUTPUT
                FormBase.UpdateDisplay()
        End Select
    End Sub

#End Region

#End Region

End Class
