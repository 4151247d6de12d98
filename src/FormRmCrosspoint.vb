' Lets the user edit one crosspoint entry of the shared m_SetData, picked by the embedded user
' control's RmNo and SwNo. On load the entry is passed to SerializeRmCrosspointsData for editing,
' and on closing CheckSerializeRmCrosspointsData tells whether anything differs from it.
' m_FormCloseFrom carries the button choice from the click handlers to FormClosing, which then
' leaves the edits, calls DeserializeRmCrosspointsData, or asks the user first.
Option Strict On
Option Explicit On
Option Infer Off

Public Class FormRmCrosspoint

    '-------------------------------------------------------------------------------
    ' フォームモジュール変数宣言
    '-------------------------------------------------------------------------------
    Private m_FormCloseFrom As Integer = enumFormCloseFrom.NONE

    '-------------------------------------------------------------------------------
    ' フォームのロードイベント
    '-------------------------------------------------------------------------------
    Private Sub FormRmCrosspoint_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim Res As Boolean = True
        Dim RmNo As Integer             'RmNo
        Dim SwNo As Integer             'SwNo

        ' With no m_SetData there is nothing to edit, and FormClosing exits the same way, so no
        ' compare or restore happens.
        If (m_SetData Is Nothing) Then
            Exit Sub
        End If

        ' Reset so a value left by an earlier close cannot steer the next FormClosing.
        m_FormCloseFrom = enumFormCloseFrom.NONE

        'フォームモジュール変数設定
        RmNo = Me.UserControlRmCrosspoint1.RmNo
        ' RmNo and SwNo count from 1, so the indexes below subtract 1, e.g. RmNo 2 and SwNo 3
        ' select Rms(1)(2).
        SwNo = Me.UserControlRmCrosspoint1.SwNo

        '構造体データ⇒テーブルデータ
        Res = SerializeRmCrosspointsData(m_SetData.Rms(RmNo - 1)(SwNo - 1))

    End Sub
    '-------------------------------------------------------------------------------
    ' フォームのクロ－ズイベント
    '-------------------------------------------------------------------------------
    Private Sub FormRmCrosspoint_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Dim Res As Boolean = True
        Dim IsChanged As Boolean = True
        Dim RmNo As Integer = Me.UserControlRmCrosspoint1.RmNo
        Dim SwNo As Integer = Me.UserControlRmCrosspoint1.SwNo

        If (m_SetData Is Nothing) Then
            Exit Sub
        End If

        Res = True
        ' The same RmNo and SwNo as at load are used, so the check compares against the entry that
        ' was loaded.
        IsChanged = CBool(CheckSerializeRmCrosspointsData(m_SetData.Rms(RmNo - 1)(SwNo - 1)))

        ' With no change the close goes ahead with no call and no prompt, whatever started it.
        If IsChanged = True Then
            Select Case m_FormCloseFrom

                ' OK needs no call here; the close proceeds as it is.
                Case enumFormCloseFrom.OK           'OKボタン

                Case enumFormCloseFrom.CANCEL       'NGボタン
                    '構造体データ⇒テーブルデータ
                    Res = DeserializeRmCrosspointsData(RmNo, SwNo)

                ' Reached when neither button set the flag, e.g. closing from the title bar; only
                ' a Yes answer lets the close proceed.
                Case Else
                    If ShowWarning(FormWarning.enumWarning.WarningAbandonEdit, Me) <> System.Windows.Forms.DialogResult.Yes Then
                        ' The form stays open with the flag still NONE, so a later close prompts
                        ' again.
                        e.Cancel = True                 'クロ－ズイベントを中止
                    Else
                        '構造体データ⇒テーブルデータ
                        Res = DeserializeRmCrosspointsData(RmNo, SwNo)
                    End If

            End Select
        End If

    End Sub
    '-------------------------------------------------------------------------------
    ' フォームのクロ－ズイベント
    '-------------------------------------------------------------------------------
    Private Sub FormRmCrosspoint_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed

    End Sub
    '-------------------------------------------------------------------------------
    ' ボタンのクリックイベント
    '-------------------------------------------------------------------------------
    Private Sub ButtonCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCancel.Click

        ' Set before Close because FormClosing reads the flag while Close runs.
        m_FormCloseFrom = enumFormCloseFrom.CANCEL

        'フォームを閉じる
        Me.Close()
    End Sub
    '-------------------------------------------------------------------------------
    ' ボタンのクリックイベント
    '-------------------------------------------------------------------------------
    Private Sub ButtonOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOk.Click
        Dim Res As Boolean = False              '処理結果
        Dim ctrlFirst As Control = Nothing      '先頭コントロール

        '妥当性チェック
        '無

        m_FormCloseFrom = enumFormCloseFrom.OK

        'フォームを閉じる
        Me.Close()
    End Sub
    '-------------------------------------------------------------------------------
    ' フォームコントロールの初期化
    '-------------------------------------------------------------------------------
    Private Sub InitFormControls()

        'ダブルバッファを有効
        Me.SetStyle(ControlStyles.DoubleBuffer, True)
        ' Together with the other two styles this makes the form paint through a double buffer.
        Me.SetStyle(ControlStyles.UserPaint, True)
        Me.SetStyle(ControlStyles.AllPaintingInWmPaint, True)

        '解像度に合わせる
        If (Me.Width > SCREEN_WIDTH) = True Then
            ' A form wider than the screen is shrunk to SCREEN_WIDTH and moved to the left edge so
            ' it fits; height is handled the same way below.
            Me.Width = SCREEN_WIDTH
            Me.Left = 0
        End If
        If (Me.Height > SCREEN_HEIGHT) = True Then
            Me.Height = SCREEN_HEIGHT
            Me.Top = 0
        End If

        'テキスト設定
        Me.Text = My.Resources.Key_TitleRmCrosspoint

        '各フォーム部品のテキストを設定
        Me.ButtonOk.Text = My.Resources.Key_ButtonOk
        ' Captions come from resources, so changing the text needs no code edit.
        Me.ButtonCancel.Text = My.Resources.Key_ButtonCancel

    End Sub
    '-------------------------------------------------------------------------------
    ' コンストラクタ
    '-------------------------------------------------------------------------------
    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        InitFormControls()

    End Sub

End Class
