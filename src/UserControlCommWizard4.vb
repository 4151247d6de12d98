''' <summary>
''' Wizard page control whose constructor builds its designer components, then fills its title and
''' message labels from resource strings.
''' </summary>
Public Class UserControlCommWizard4

    ''コンストラクタ
    Public Sub New()

        '設計者のサポートに必要な呼び出しです。
        InitializeComponent()

        'InitializeComponent() 呼び出しの後で初期化を追加します。
        InitFormControls()

    End Sub

    ''' <summary>
    ''' Runs only after InitializeComponent, because the labels it sets are created there.
    ''' </summary>
    Private Sub InitFormControls()
        '画面表示文字列定義のリソースを取得する
        LabelTitle.Text = My.Resources.Key_CommSerialPortSetting
        LabelMsg.Text = My.Resources.Key_CommWizard4Message

    End Sub
End Class
