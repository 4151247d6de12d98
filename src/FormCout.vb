''' <summary>
''' A settings dialog that snapshots its shared set data when loaded and, on closing, decides
''' whether to keep or roll back the edits. Load serializes the data, and the OK and Cancel buttons
''' record a close reason in m_FormCloseFrom before calling Close. When CheckSerializeSetData
''' returns True, FormClosing acts on that reason: OK keeps the edits, Cancel restores the snapshot,
''' and any other close asks the user and cancels the close unless they answer Yes. After the form
''' has closed, the user control's exclusive setting is applied again.
''' </summary>
Public Class FormCout
    ''' <summary>
    ''' This must be set before Close is called, because FormClosing reads it, and the load handler
    ''' resets it to NONE.
    ''' </summary>
    Private m_FormCloseFrom As Integer = enumFormCloseFrom.NONE      'ｺｰﾄﾞがｸﾛｰｽﾞされる場所 0:Default 1:OK 2:Cancel
    Public Sub New()

        ' この呼び出しは、コンポーネント デザイナで必要です。
        InitializeComponent()


        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        InitFormControls()

    End Sub

    'ﾌｫｰﾑロードイベント
    Private Sub FormCout_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' With no data there is nothing to snapshot, and the reset of the close reason below is
        ' skipped as well.
        If m_SetData Is Nothing Then
            Exit Sub
        End If

        Dim bRet As Boolean = True

        'Form ｸﾛｰｽﾞ要因を クリア
        m_FormCloseFrom = enumFormCloseFrom.NONE

        'データ復元(FORM CLOSE時のｽｸﾘﾌﾟﾄによる書き換えが不要なため)
        bRet = SerializeSetData(enumSetDataSaveType.SETDATA)

    End Sub

    'ﾌｫｰﾑｸﾛｰｽﾞ中
    Private Sub FormCout_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Dim bRet As Boolean = True
        Dim bResult As Boolean = True


        'ﾃﾞｰﾀが変更されているか
        bRet = CheckSerializeSetData(enumSetDataSaveType.SETDATA)

        If bRet = True Then
            Select Case m_FormCloseFrom
                Case enumFormCloseFrom.OK
                    '確認ﾒｯｾｰｼﾞは 表示せず

                Case enumFormCloseFrom.CANCEL
                    'データ復元
                    bResult = DeserializeSetData(enumSetDataSaveType.SETDATA)
                Case Else

                    'ﾒｯｾｰｼﾞ表示
                    If ShowWarning(FormWarning.enumWarning.WARNING_CLOSING_ANSWERLESS, Me) <> DialogResult.Yes Then
                        ' The form stays open with the edits intact and the close reason still
                        ' NONE.
                        e.Cancel = True
                    Else
                        'データ復元
                        bResult = DeserializeSetData(enumSetDataSaveType.SETDATA)
                    End If
            End Select
        End If


    End Sub
    'ﾌｫｰﾑｸﾛｰｽﾞ後
    Private Sub FormCout_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        'ｺﾝﾄﾛｰﾙの排他設定
        UserControlCout1.ExclusiveControl()
    End Sub
    'Cancelボタン
    Private Sub ButtonCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCancel.Click
        'Form ｸﾛｰｽﾞ要因を "CANCEL" に変更
        m_FormCloseFrom = enumFormCloseFrom.CANCEL

        Me.Close()
    End Sub
    'OKﾎﾞﾀﾝｸﾘｯｸ
    Private Sub ButtonOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOk.Click
        'Form ｸﾛｰｽﾞ要因を "OK" に変更
        m_FormCloseFrom = enumFormCloseFrom.OK

        Me.Close()
    End Sub
    'Form上のコントロール外観設定
    Private Sub InitFormControls()
        '**********************
        '　Form 外観設定
        '**********************
        'Form
        If Me.Width > SCREEN_WIDTH Then
            ' An oversized form is shrunk to the screen size and moved to its edge so that the
            ' whole window fits.
            Me.Width = SCREEN_WIDTH
            Me.Left = 0
        End If
        If Me.Height > SCREEN_HEIGHT Then
            Me.Height = SCREEN_HEIGHT
            Me.Top = 0
        End If

        '********************************
        '　多言語対応（ResourceManager）
        '********************************
        Me.Text = My.Resources.Resources.key_TitleCOut
        Me.ButtonOk.Text = My.Resources.Resources.Key_ButtonOk
        Me.ButtonCancel.Text = My.Resources.Resources.Key_ButtonCancel

    End Sub

End Class
