''' <summary>
''' Splash screen that My.Application shows at start (OnCreateSplashScreen).
''' </summary>
Public Class SplashScreen
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Text = My.Resources.key_TitleSplash
        ' With no border and no taskbar entry, the form shows only its background image and title.
        Me.FormBorderStyle = FormBorderStyle.None
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.ShowInTaskbar = False
        Me.ClientSize = New Size(400, 240)
        Me.BackgroundImage = My.Resources.splash_screen
        Me.BackgroundImageLayout = ImageLayout.Stretch
        ' The title label fills the whole 400 x 240 client area and centres its text.
        Dim title As New Label()
        title.Text = My.Resources.key_TitleSplash
        title.Dock = DockStyle.Fill
        title.TextAlign = ContentAlignment.MiddleCenter
        Me.Controls.Add(title)
    End Sub

End Class
