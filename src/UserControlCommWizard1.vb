''' <summary>
''' Wizard page that sets its title and message labels from string resources once the designer has
''' built its controls.
''' </summary>
Public Class UserControlCommWizard1

    ' -----------------------------------------------------------------------
    ' メソッド定義
    ' -----------------------------------------------------------------------

    ''' <summary>
    ''' 生成
    ''' </summary>
    Public Sub New()
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        Call InitFormControls()

    End Sub

    ''' <summary>
    ''' 初期化
    ''' </summary>
    Private Sub InitFormControls()
        ' This must run after InitializeComponent, which creates the labels, and the first wizard
        ' page uses the same title resource.
        Me.LabelTitle.Text = My.Resources.Key_CommSerialPortSetting
        Me.LabelMsg.Text = My.Resources.Key_CommWizard1Message
    End Sub

End Class
