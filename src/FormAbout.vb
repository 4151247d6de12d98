''' <summary>
''' Builds the About dialog, shrinking it to fit the screen and then showing the title and a version
''' label.
''' </summary>
Public Class FormAbout
    Public Sub New()
        ' この呼び出しは、Windows フォーム デザイナで必要です.
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        InitFormControls()

    End Sub

    ''' <summary>
    ''' A form wider or taller than the screen is shrunk and moved to the left or top edge.
    ''' </summary>
    Private Sub InitFormControls()

        ' Form 基本機能
        If (Me.Width > SCREEN_WIDTH) Then
            Me.Width = SCREEN_WIDTH
            Me.Left = 0
        End If
        If (Me.Height > SCREEN_HEIGHT) Then
            Me.Height = SCREEN_HEIGHT
            Me.Top = 0
        End If

        ' タイトル
        Me.Text = My.Resources.key_TitleAbout

        ' フォームのコントロールの設定をします。

        ' ラベル
        Dim strArray() As String = Application.ProductVersion.Split(New Char() {"."c})
        Me.LabelVersion.Text = String.Format("{0} {1}.{2:00}", My.Resources.key_Version, CInt(strArray(0)), CInt(strArray(1)))

    End Sub
End Class
