''' <summary>
''' Runs a modal, page-by-page setup wizard over the shared m_SetData: a top page, an overall
''' settings page, then one page per RM whose user control is chosen by that RM's type. Callers use
''' the single shared instance, run Preparation to add the page controls, then call StartRmWizard to
''' reset to the top page and show the dialog. Next and Back move SelectRmNo, work out the type of
''' the destination page and hand it to UpdateUclZm. UpdateUclZm shows the matching control, lays
''' out the buttons through UpdateOperationButton and sets the title. A snapshot of the data taken
''' at Load lets Cancel, or a confirmed title-bar close, roll back the edits, while Finish keeps
''' them.
''' </summary>
Public NotInheritable Class FormRmWizard

#Region " *** Windows フォーム デザイナで生成されたコード  *** "

    ''' <summary>
    ''' Created when the class is first used; with the private constructor below, this is the only
    ''' instance, reached through Instance.
    ''' </summary>
    Private Shared _instance As New FormRmWizard
    ''' <summary>
    ''' Private so other code can only use the shared instance; the screen-size limit and button
    ''' texts are applied here once, not on each showing.
    ''' </summary>
    Private Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化で追加します。
        InitFormControls()
    End Sub

#End Region

#Region " *** 定数宣言  *** "

    ''' <summary>
    ''' Three button slots on one row: index 0 is the left slot (Back), 1 the middle slot (Next or
    ''' Finish) and 2 the right slot (Cancel).
    ''' </summary>
    Private OPERATION_BUTTON_LOC() As Point = {New Point(593, 499), _
                                               New Point(682, 499), _
                                               New Point(771, 499)}

    ''' <summary>
    ''' Page numbers held in SelectRmNo: -1 is the top page, 0 the overall settings page, and 1 to
    ''' RmNum are RM pages, page n showing Rm(n - 1).
    ''' </summary>
    Private Const RMNO_TOP_PAGE As Integer = -1
    Private Const RMNO_ALL_SETTING As Integer = 0

    ''' <summary>
    ''' Pseudo type values passed to UpdateUclZm for the two fixed pages, since they have no RM
    ''' entry to read a type from.
    ''' </summary>
    Private Const RMTYPE_TOP_PAGE As Integer = -2
    Private Const RMTYPE_ALL_SETTING As Integer = -1

#End Region

#Region " *** メンバー変数宣言  *** "

    ''' <summary>
    ''' Records which button started the close; FormClosing reads it to decide whether to keep the
    ''' data, roll it back or ask first.
    ''' </summary>
    Private m_FormCloseFrom As Integer = enumFormCloseFrom.NONE
    ''' <summary>
    ''' The page control currently visible; Next and Back hide it before the next page is shown.
    ''' </summary>
    Private m_SelectUc As Control = Nothing
    Private m_SelectRmNo As Integer = RMNO_TOP_PAGE
    ''' <summary>
    ''' SelectionSystem as it was when the top page or overall settings page was last entered;
    ''' ValidatedCrossPoint compares against it to detect a change.
    ''' </summary>
    Private m_PreSourceSelectionMode As Integer
#End Region

#Region " *** イベント定義  *** "

    Private Sub FormRmWizard_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim ret As Boolean = True

        ' Without setting data there is nothing to snapshot, so no copy is taken for this showing.
        If m_SetData Is Nothing Then Exit Sub

        ' Reset so that only a button pressed during this showing decides how FormClosing treats
        ' the data.
        m_FormCloseFrom = enumFormCloseFrom.NONE

        Me.Text = My.Resources.Key_TitleRmWizard            '***KEY COMMENT*** FormRmWizard タイトルバー文字列

        ' Takes the snapshot that FormClosing checks against and restores from.
        ret = SerializeSetData(enumSetDataSaveType.SETDATA)

    End Sub

    Private Sub FormRmWizard_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Dim isNeedSave As Boolean = True
        Dim ret As Boolean = True

        ' When this check gives False, nothing is restored and no confirmation is asked, whichever
        ' way the form was closed.
        isNeedSave = CBool(CheckSerializeSetData(enumSetDataSaveType.SETDATA))
        If isNeedSave = True Then
            Select Case m_FormCloseFrom
                ' Finish keeps the edited data as it is.
                Case enumFormCloseFrom.FINISH
                    '------------------------
                    'FINISHボタンで終了
                    '------------------------
                Case enumFormCloseFrom.CANCEL
                    '------------------------
                    'CANCELボタンで終了
                    '------------------------
                    ret = DeserializeSetData(enumSetDataSaveType.SETDATA)
                ' Any other close, such as the title-bar button, asks for confirmation before
                ' rolling back.
                Case Else
                    '------------------------
                    '×ボタンで終了
                    '------------------------
                    If ShowWarning(FormWarning.enumWarning.ConfirmCloseRmWizard, Me) <> Windows.Forms.DialogResult.Yes Then
                        ' Any answer but Yes keeps the wizard open with the edits intact.
                        e.Cancel = True
                    Else
                        ret = DeserializeSetData(enumSetDataSaveType.SETDATA)
                    End If
            End Select
        End If

    End Sub

    Private Sub FormRmWizard_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
    End Sub

    Private Sub ButtonCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCancel.Click
        ' Must be set before Close, because FormClosing reads it and then rolls back without
        ' asking.
        m_FormCloseFrom = enumFormCloseFrom.CANCEL
        Me.Close()
    End Sub

    Private Sub ButtonFinish_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonFinish.Click
        ' Invalid input on the current page keeps the wizard open and leaves the close source
        ' unchanged.
        If ValidatedCrossPoint() = False Then Exit Sub

        m_FormCloseFrom = enumFormCloseFrom.FINISH

        ' Refreshes the main form with the kept data before this dialog closes.
        FormBase.UpdateDisplay()

        Me.Close()
    End Sub

    Private Sub ButtonNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonNext.Click
        Dim preRmNo As Integer = 0
        Dim preType As Integer = 0

        ' Stops on invalid input, leaving the current page shown.
        If ValidatedCrossPoint() = False Then Exit Sub

        SelectUc.Visible = False

        ' The destination page is SelectRmNo + 1, and its RM index is that minus 1, which is the
        ' current SelectRmNo, so preType ends up holding the type of the page being entered.
        ' Example: on page 2, Next reads Rm(2) and shows page 3.
        preRmNo = SelectRmNo
        ' From the top page the next page is the overall settings page, which has no RM entry.
        If SelectRmNo = RMNO_TOP_PAGE Then
            '----------------------
            '先頭ページ
            '  → 全体設定ページ
            '----------------------
            preType = RMTYPE_ALL_SETTING
        Else
            '----------------------
            'User Controlが選択されている場合のみの処理
            '----------------------
            preType = m_SetData.Rms.Rm(preRmNo).RmType.Type
        End If

        SelectRmNo += 1

        UpdateUclZm(preType, SelectRmNo)

    End Sub

    Private Sub ButtonBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonBack.Click
        Dim targetRmNo As Integer
        Dim targetType As Integer
        Dim relativeUC As Control = Nothing
        Dim preType As Integer

        If m_SetData Is Nothing Then Exit Sub

        targetRmNo = 0
        preType = 0

        ' Back does nothing on the top page or beyond the last RM page.
        If SelectRmNo < RMNO_ALL_SETTING Then Exit Sub
        If SelectRmNo > m_SetData.Rms.RmNum Then Exit Sub

        SelectUc.Visible = False

        ' Page 1 goes back to the overall page and page 0 goes back to the top page; only pages 2
        ' and up have a previous RM whose type can be read.
        If SelectRmNo = 1 Then
            '----------------------
            '1番目のRM
            '  → 全体設定ページ
            '----------------------
            preType = RMTYPE_ALL_SETTING
        ElseIf SelectRmNo = RMNO_ALL_SETTING Then
            '----------------------
            '全体設定ページ
            '  → 先頭ページ
            '----------------------
            preType = RMTYPE_TOP_PAGE
        Else
            ' The previous page is SelectRmNo - 1, and its RM index is one lower again. Example:
            ' on page 3, targetRmNo is 1 and page 2 is shown with Rm(1)'s type.
            targetRmNo = SelectRmNo - 1 - 1
            preType = m_SetData.Rms.Rm(targetRmNo).RmType.Type
        End If

        SelectRmNo -= 1

        ' Back does not call ValidatedCrossPoint, so values on the page being left are not
        ' checked.
        UpdateUclZm(preType, SelectRmNo)

    End Sub

#End Region

#Region " *** 関数宣言  *** "


    '------------------------------------------------------------------------------
    'フォームコントロールの初期設定
    '------------------------------------------------------------------------------
    Private Sub InitFormControls()

        ' Clamps the form to the screen size and pins it to that edge so it stays fully on screen.
        If Me.Width > SCREEN_WIDTH Then
            Me.Width = SCREEN_WIDTH
            Me.Left = 0
        End If
        If Me.Height > SCREEN_HEIGHT Then
            Me.Height = SCREEN_HEIGHT
            Me.Top = 0
        End If

        Me.Text = My.Resources.Key_TitleRmWizard            '***KEY COMMENT*** FormRmWizard タイトルバー文字列

        ButtonFinish.Text = My.Resources.Key_ButtonFinish   '***KEY COMMENT*** FormRmWizard FINISHボタン文字列
        ButtonBack.Text = My.Resources.Key_ButtonBack       '***KEY COMMENT*** FormRmWizard BACKボタン文字列
        ButtonCancel.Text = My.Resources.Key_ButtonCancel   '***KEY COMMENT*** FormRmWizard CANCELボタン文字列
        ButtonNext.Text = My.Resources.Key_ButtonNext       '***KEY COMMENT*** FormRmWizard NEXTボタン文字列

        ' Buttons stay hidden until UpdateOperationButton places them for the first page.
        ButtonFinish.Visible = False
        ButtonBack.Visible = False
        ButtonCancel.Visible = False
        ButtonNext.Visible = False

    End Sub

    '------------------------------------------------------------------------------
    'RM選択時に表示するユーザーコントロールの追加と初期設定
    '------------------------------------------------------------------------------
    Private Sub AddUserControl()
        Dim wUcl As UserControlRemote
        Dim wUczm9011 As UserControlZm9011
        Dim wUczm9012 As UserControlZm9012
        Dim wUczm9013 As UserControlZm9013
        Dim wUczm9014 As UserControlZm9014
        Dim wUcrmControl As UserControlRemoteController

        '----------------------------
        'ユーザーコントロールリモコン

        wUcl = New UserControlRemote
        ' Every page control sits at the origin and starts hidden, so changing pages only toggles
        ' Visible; the strings later passed to FindControl are these class names.
        wUcl.Location = New Point(0, 0)
        wUcl.Visible = False
        Me.Controls.Add(wUcl)

        '----------------------------
        'ユーザーコントロール設定

        wUcrmControl = New UserControlRemoteController
        wUcrmControl.Location = New Point(0, 0)
        wUcrmControl.Visible = False
        Me.Controls.Add(wUcrmControl)

        '----------------------------
        'ユーザーコントロールサーボスライドスイッチ

        wUczm9011 = New UserControlZm9011
        wUczm9011.Location = New Point(0, 0)
        wUczm9011.Visible = False
        Me.Controls.Add(wUczm9011)

        '----------------------------
        'ユーザーコントロールプライオリティスイッチ

        wUczm9012 = New UserControlZm9012
        wUczm9012.Location = New Point(0, 0)
        wUczm9012.Visible = False
        Me.Controls.Add(wUczm9012)

        '----------------------------
        'ユーザーコントロールクロスポイントスイッチ

        wUczm9013 = New UserControlZm9013
        wUczm9013.Location = New Point(0, 0)
        wUczm9013.Visible = False
        Me.Controls.Add(wUczm9013)

        '----------------------------
        'ユーザーコントロールP-to-Pスイッチ

        wUczm9014 = New UserControlZm9014
        wUczm9014.Location = New Point(0, 0)
        wUczm9014.Visible = False
        Me.Controls.Add(wUczm9014)

    End Sub

    '------------------------------------------------------------------------------
    'Buttonの表示切替
    '------------------------------------------------------------------------------
    Private Sub UpdateOperationButton(ByVal rmAdr As Integer)
        ' Picks one of three layouts from the page number: the top page, the last page, or any
        ' page in between.
        If m_SetData Is Nothing Then Exit Sub

        Select Case rmAdr
            Case RMNO_TOP_PAGE
                '----------------------
                '先頭ページ時
                '  非表示　　  : FINISH
                '  非表示　　  : BACK
                '  位置移動　  : CANCEL (1→3)
                '  位置移動　  : NEXT (2→2)
                '  表示　　　  : CANCEL
                '  表示　　　  : NEXT
                '----------------------
                ButtonFinish.Visible = False
                ' The top page has nothing to go back to, so Next takes the middle slot and Cancel
                ' the right slot.
                ButtonBack.Visible = False
                ButtonCancel.Location = OPERATION_BUTTON_LOC(2)
                ButtonCancel.Visible = True
                ButtonNext.Location = OPERATION_BUTTON_LOC(1)
                ButtonNext.Visible = True

                ' Gives focus to the forward button.
                ButtonNext.Select()

            ' This case matches the last RM page. When RmNum is 0, the overall settings page (0)
            ' also matches here, so it shows Finish instead of Next.
            Case m_SetData.Rms.RmNum
                '----------------------
                '終了ページ
                '  非表示　　  : NEXT
                '  位置移動　  : BACK (1→1)
                '  位置移動　  : CANCEL (2→3)
                '  位置移動　  : FINISH (3→2)
                '  表示　　　  : BACK
                '  表示　　　  : CANCEL
                '  表示　　　  : FINISH
                '----------------------
                ButtonNext.Visible = False
                ButtonBack.Location = OPERATION_BUTTON_LOC(0)
                ButtonBack.Visible = True
                ButtonCancel.Location = OPERATION_BUTTON_LOC(2)
                ButtonCancel.Visible = True
                ButtonFinish.Location = OPERATION_BUTTON_LOC(1)
                ButtonFinish.Visible = True

                ButtonFinish.Select()

            ' The overall settings page when RMs exist, and every RM page before the last.
            Case Else
                '----------------------
                'それ以外
                '  非表示　　  : FINISH
                '  位置移動　  : BACK (1→1)
                '  位置移動　  : CANCEL (2→3)
                '  位置移動　  : NEXT (3→2)
                '  表示　　　  : BACK
                '  表示　　　  : CANCEL
                '  表示　　　  : NEXT
                '----------------------
                ButtonFinish.Visible = False
                ButtonBack.Location = OPERATION_BUTTON_LOC(0)
                ButtonBack.Visible = True
                ButtonCancel.Location = OPERATION_BUTTON_LOC(2)
                ButtonCancel.Visible = True
                ButtonNext.Location = OPERATION_BUTTON_LOC(1)
                ButtonNext.Visible = True

                ButtonNext.Select()

        End Select
    End Sub

    '------------------------------------------------------------------------------
    'Zmコントロール表示/非表示切替
    'rmType : 表示対象の種別
    'rmNo : 表示対象rm_no
    '------------------------------------------------------------------------------
    Private Sub UpdateUclZm(ByVal rmType As enumRmTypeItem, ByVal rmNo As Integer)

        Dim wControl As Control = Nothing

        If m_SetData Is Nothing Then Exit Sub

        '-------------------------
        'Type名から対象とする表示Objectを取得
        '-------------------------
        Select Case rmType

            ' For the fixed pages, the control is shown as it is, without refilling it for rmNo.
            Case RMTYPE_TOP_PAGE

                wControl = FindControl(Me, "UserControlRemote")
                wControl.Visible = True
                SelectUc = wControl

                UpdateOperationButton(rmNo)

            Case RMTYPE_ALL_SETTING

                wControl = FindControl(Me, "UserControlRemoteController")
                wControl.Visible = True
                ' Recorded each time the overall page is entered, so ValidatedCrossPoint only
                ' warns about a change made since then.
                m_PreSourceSelectionMode = m_SetData.Rms.SelectionSystem
                SelectUc = wControl

                UpdateOperationButton(rmNo)

            ' On RM pages each control is refilled for rmNo before it is shown, so one control
            ' instance serves every RM of its type.
            Case enumRmTypeItem.ZM_9011

                wControl = FindControl(Me, "UserControlZm9011")
                CType(wControl, UserControlZm9011).UpdateDisplay(rmNo)
                wControl.Visible = True
                SelectUc = wControl
                UpdateOperationButton(rmNo)

            Case enumRmTypeItem.ZM_9012

                wControl = FindControl(Me, "UserControlZm9012")
                CType(wControl, UserControlZm9012).UpdateDisplay(rmNo)
                wControl.Visible = True
                SelectUc = wControl
                UpdateOperationButton(rmNo)

            Case enumRmTypeItem.ZM_9013

                wControl = FindControl(Me, "UserControlZm9013")
                CType(wControl, UserControlZm9013).UpdateDisplay(rmNo)
                wControl.Visible = True
                SelectUc = wControl
                UpdateOperationButton(rmNo)

            Case enumRmTypeItem.ZM_9014

                wControl = FindControl(Me, "UserControlZm9014")
                CType(wControl, UserControlZm9014).UpdateDisplay(rmNo)
                wControl.Visible = True
                SelectUc = wControl
                UpdateOperationButton(rmNo)

        End Select

        ' Only RM pages carry a page counter in the title; for example, rmNo 2 with RmNum 5 gives
        ' the title followed by (2/5).
        Select Case rmNo
            Case RMNO_TOP_PAGE, RMNO_ALL_SETTING
                Me.Text = My.Resources.Key_TitleRmWizard                '***KEY COMMENT*** FormRmWizard タイトルバー文字列

            Case Else
                Me.Text = My.Resources.Key_TitleRmWizard & " (" & rmNo & "/" & m_SetData.Rms.RmNum & ")"    '***KEY COMMENT*** FormRmWizard タイトルバー文字列

        End Select

    End Sub

    '------------------------------------------------------------------------------
    'クロスポイントの入力値群についてのException処理
    'True:正常終了、False:異常終了（ページ遷移させない）
    '　順序依存、ここを実行した後に継続処理にいかず値をクリアして
    '　表示を変更すると問題が発生するため注意が必要
    '------------------------------------------------------------------------------
    Private Function ValidatedCrossPoint() As Boolean
        Dim ret As Boolean
        Dim wUclCrPoint As UserControlZm9013
        Dim wUclRmControl As UserControlRemoteController
        Dim wDlgValue As DialogResult
        Dim rmNo As Integer
        Dim rmSw As Integer

        ' Only SelectionSystem 0 is checked; with any other value every page passes.
        If m_SetData.Rms.SelectionSystem <> 0 Then
            Return True
        End If

        ' On the two fixed pages, validation means confirming a change of SelectionSystem rather
        ' than checking entered values.
        If (SelectRmNo = RMNO_TOP_PAGE) Or (SelectRmNo = RMNO_ALL_SETTING) Then
            'サーボスイッチからSelectのSystemが変化した場合は強制確認ダイヤログを表示
            If m_PreSourceSelectionMode = m_SetData.Rms.SelectionSystem Then Return True

            ' Yes clears the RM switch settings, No reverts the choice, and any other answer falls
            ' through to True.
            wDlgValue = ShowWarning(FormWarning.enumWarning.ConfirmChangeRmCrosspointSet, Me)
            If wDlgValue = Windows.Forms.DialogResult.Yes Then
                ' Clears every entry from 0 to RM_NUM_IDX_MAX and from 0 to RM_SW_IDX_MAX, not
                ' only the first RmNum RMs.
                For rmNo = 0 To RM_NUM_IDX_MAX
                    For rmSw = 0 To RM_SW_IDX_MAX
                        m_SetData.Rms.Rm(rmNo).Rms(rmSw).Clear()
                    Next rmSw
                Next rmNo
            ElseIf wDlgValue = Windows.Forms.DialogResult.No Then
                'Noの場合は対象コントロールの初期化が実施されるため
                'Selection Systemの初期値は異なるもの設定する必要がある
                m_SetData.Rms.SelectionSystem = 1
                wUclRmControl = CType(FindControl(Me, "UserControlRemoteController"), UserControlRemoteController)
                wUclRmControl.UpdateDisplayDirect()
                wUclRmControl.RadioButtonSelectionSystem2.Focus()

                Return False
            End If

        Else
            ' On an RM page the current RM is Rm(SelectRmNo - 1), and its control checks the
            ' entered values; types not listed here, such as ZM_9012, pass.
            ret = True

            Select Case m_SetData.Rms.Rm(SelectRmNo - 1).RmType.Type
                Case enumRmTypeItem.ZM_9011
                    'ZM_9011
                    Dim wUclZm9011 As UserControlZm9011
                    wUclZm9011 = CType(FindControl(Me, "UserControlZm9011"), UserControlZm9011)
                    ret = wUclZm9011.ValidateAsignValue()

                Case enumRmTypeItem.ZM_9013
                    'ZM_9013
                    wUclCrPoint = CType(FindControl(Me, "UserControlZm9013"), UserControlZm9013)
                    ret = wUclCrPoint.ValidateAsignValue()

                Case enumRmTypeItem.ZM_9014
                    'ZM_9014
                    Dim wUclZm9014 As UserControlZm9014
                    wUclZm9014 = CType(FindControl(Me, "UserControlZm9014"), UserControlZm9014)
                    ret = wUclZm9014.ValidateAsignValue()

            End Select

            ' On failure the warning is shown and navigation stops.
            If ret = False Then
                ShowWarning(FormWarning.enumWarning.ErrInvalidInputValueAllClear, Me)
                Return False
            End If
        End If

        Return True
    End Function
#End Region

#Region " *** InterFace宣言  *** "

    '------------------------------------------------------------------------------
    'WizardScreenの開始
    '------------------------------------------------------------------------------
    Public Sub StartRmWizard()
        Dim wUc As Control = Nothing

        ' Hides any page left visible from a previous run, then shows the top page; Preparation
        ' must have added these controls first.
        wUc = FindControl(Me, "UserControlZm9011")
        wUc.Visible = False
        wUc = FindControl(Me, "UserControlZm9012")
        wUc.Visible = False
        wUc = FindControl(Me, "UserControlZm9013")
        wUc.Visible = False
        wUc = FindControl(Me, "UserControlZm9014")
        wUc.Visible = False
        wUc = FindControl(Me, "UserControlRemoteController")
        wUc.Visible = False

        wUc = FindControl(Me, "UserControlRemote")
        wUc.Visible = True
        CType(wUc, UserControlRemote).UpdateDisplayDirect()
        ' Baseline for detecting a SelectionSystem change on the first two pages.
        m_PreSourceSelectionMode = m_SetData.Rms.SelectionSystem
        SelectUc = wUc
        ' Starts at the top page and lays out its buttons before the dialog is shown.
        SelectRmNo = RMNO_TOP_PAGE

        UpdateOperationButton(SelectRmNo)

        ' Blocks until the wizard closes; Load takes the rollback snapshot once the dialog opens.
        Me.ShowDialog()

    End Sub

    Public Sub UpdateOperationButtonChangeRm()
        ' Lays out the buttons of a fixed page after the RM count changes: with no RMs there is no
        ' RM page to reach, so Finish takes the middle slot in place of Next; otherwise Next does,
        ' and Back is hidden either way.
        If m_SetData.Rms.RmNum = 0 Then
            '------------------------
            'Rm数を0にされたとき
            ' →　Close処理
            '------------------------
            ' 左 : なし
            ' 真ん中 : FINISH
            ' 右 : CANCEL
            ButtonNext.Visible = False
            ButtonBack.Visible = False
            ButtonCancel.Location = OPERATION_BUTTON_LOC(2)
            ButtonCancel.Visible = True
            ButtonFinish.Location = OPERATION_BUTTON_LOC(1)
            ButtonFinish.Visible = True

            ButtonFinish.Select()
        Else
            ' 左 : なし
            ' 真ん中 : NEXT
            ' 右 : CANCEL
            ButtonFinish.Visible = False
            ButtonBack.Visible = False
            ButtonCancel.Location = OPERATION_BUTTON_LOC(2)
            ButtonCancel.Visible = True
            ButtonNext.Location = OPERATION_BUTTON_LOC(1)
            ButtonNext.Visible = True

            ButtonNext.Select()

        End If

    End Sub

    '-----------------------------------------------------------------------------------------
    'Wizard起動前準備処理
    '-----------------------------------------------------------------------------------------
    Public Sub Preparation()

        ' Adds the page controls that StartRmWizard and UpdateUclZm look up; run it before
        ' StartRmWizard.
        AddUserControl()

    End Sub
#End Region

#Region " *** property宣言  *** "
    '-----------------------------------------------------------------------------------------
    'SelectUcプロパティ
    '  選択中のユーザーコントロール
    '-----------------------------------------------------------------------------------------
    Public Property SelectUc() As Control
        Get
            Return m_SelectUc
        End Get
        Set(ByVal Value As Control)
            ' Whatever is set here is what Next and Back hide when leaving the page.
            m_SelectUc = Value

        End Set
    End Property


    '-----------------------------------------------------------------------------------------
    'SelectRmNoプロパティ
    '  選択中のrmNo
    '-----------------------------------------------------------------------------------------
    Public Property SelectRmNo() As Integer
        Get
            Return m_SelectRmNo
        End Get
        Set(ByVal Value As Integer)
            ' No range check here; Back guards the range itself, and the button layout and title
            ' expect values from -1 to RmNum.
            m_SelectRmNo = Value
        End Set
    End Property


    '-----------------------------------------------------------------------------------------
    'Instanceプロパティ
    '-----------------------------------------------------------------------------------------
    Public Shared ReadOnly Property Instance() As FormRmWizard
        Get
            ' Returns the same instance created by the shared field.
            Return _instance
        End Get

    End Property

#End Region

End Class
