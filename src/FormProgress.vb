''' <summary>
''' Shows a progress dialog whose bar is refreshed by a 500 ms timer rather than by the caller. The
''' caller sets Value and MaxValue from any thread, and each tick scales them to a bar fixed at 0 to
''' 100. Cancelling, by the button or a user close, raises ProgressCancel and keeps the window open.
''' FormClose marshals to the UI thread and marks the close as internal so FormClosing lets it
''' through. Passing False to the constructor hides the cancel button and removes the close box
''' through CreateParams.
''' </summary>
Public Class FormProgress
    Public Event ProgressCancel As ProgressCancelEventHandler
    Public Delegate Sub ProgressCancelEventHandler(ByVal sender As Object, ByVal e As EventArgs)
    Public Delegate Sub SetProgressBarMaximunDelegate()
    Public Delegate Sub SetProgressBarValueDelegate()
    Public Delegate Sub FormCloseDelegate()

    Dim m_MaxValue As Integer = 100
    Dim m_Value As Integer = 0
    Dim m_MinValue As Integer = 0
    Dim m_bCancel As Boolean                    '취소여부
    ''' <summary>
    ''' When True, FormClosing allows the close at once; only FormClose sets it.
    ''' </summary>
    Dim m_bInnerClose As Boolean                '내부에서 취소

    Public Sub New()
        ' 이 호출은 Windows Form 디자이너에 필요합니다.
        InitializeComponent()

        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하십시오.
        InitFormControls()

        m_bCancel = True
        m_bInnerClose = False
    End Sub

    Public Sub New(ByVal bCancel As Boolean)
        ' 이 호출은 Windows Form 디자이너에 필요합니다.
        InitializeComponent()

        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하십시오.
        InitFormControls()

        m_bCancel = bCancel
        ' Must be set before the window handle is created, because CreateParams reads it to add
        ' CS_NOCLOSE.
        If m_bCancel = False Then ButtonCancel.Visible = False
    End Sub

    Private Sub FormProgress_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        With Me.ProgressBar
            .Minimum = m_MinValue
            .Maximum = 100
            .Value = .Minimum
        End With
        ' Each tick recomputes the bar from m_Value, so the bar can trail Value by up to half a
        ' second.
        Me.Timer.Interval = 500
        Me.Show()
        Me.Timer.Start()
    End Sub

    Private Sub FormProgress_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        If m_bInnerClose = True Then
            Timer.Stop()
            Exit Sub
        End If

        If e.CloseReason = CloseReason.UserClosing Then
            ' A disabled button means cancel was already requested, so later user closes are
            ' refused without raising the event again.
            If ButtonCancel.Enabled = False Then
                e.Cancel = True
                Exit Sub
            End If

            RaiseEvent ProgressCancel(Me, New EventArgs)
            LabelCancelMessage.Visible = True
            ButtonCancel.Enabled = False
            ' The window stays open after a cancel request; the owner is expected to close it
            ' through FormClose.
            e.Cancel = True
        End If
        Timer.Stop()
    End Sub

    Private Sub ButtonCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCancel.Click
        RaiseEvent ProgressCancel(Me, New EventArgs)
        Timer.Stop()
        LabelCancelMessage.Visible = True
        ButtonCancel.Enabled = False
    End Sub

    Private Sub Timer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer.Tick
        SetProgressBarValue()
    End Sub

    Private Sub InitFormControls()
        If Me.Width > SCREEN_WIDTH Then
            Me.Width = SCREEN_WIDTH
            Me.Left = 0
        End If
        If Me.Height > SCREEN_HEIGHT Then
            Me.Height = SCREEN_HEIGHT
            Me.Top = 0
        End If

        Me.Text = My.Resources.Key_TitleProgress
        Me.ButtonCancel.Text = My.Resources.Key_ButtonCancel
        Me.LabelCancelMessage.Text = My.Resources.Key_CommCancelMessage
    End Sub

    '=============================================================================
    Public Sub SetProgressBarMaximun()
        If Me.InvokeRequired Then
            Dim d As New SetProgressBarMaximunDelegate(AddressOf SetProgressBarMaximun)
            Me.Invoke(d)
            Exit Sub
        End If
        Me.ProgressBar.Maximum = 100
    End Sub

    Public Sub SetProgressBarValue()
        Try
            If Me.InvokeRequired Then
                Dim d As New SetProgressBarValueDelegate(AddressOf SetProgressBarValue)
                Me.Invoke(d)
                Exit Sub
            End If
            ' VB "/" divides as Double: Value 30 with MaxValue 120 gives 25. A MaxValue of 0 or a
            ' result above 100 throws, and the catch stops the timer.
            Me.ProgressBar.Value = CInt(m_Value / m_MaxValue * 100)
        Catch ex As Exception
            Timer.Stop()
        End Try
    End Sub
    '=============================================================================

    Public Sub FormClose()
        If Me.InvokeRequired Then
            Dim d As New FormCloseDelegate(AddressOf FormClose)
            Me.Invoke(d)
            Exit Sub
        End If

        ' Set before Close so that FormClosing skips the cancel handling.
        m_bInnerClose = True
        Me.Close()
    End Sub

    Public WriteOnly Property MaxValue() As Integer
        Set(ByVal Value As Integer)
            ' Only stored for scaling. The bar keeps a maximum of 100.
            m_MaxValue = Value
        End Set
    End Property
    Public Property Value() As Integer
        Get
            Return m_Value
        End Get
        Set(ByVal Value As Integer)
            m_Value = Value
        End Set
    End Property
    ''' <summary>
    ''' Works on ProgressBar.Minimum directly; Load later resets Minimum to m_MinValue.
    ''' </summary>
    Public Property MinValue() As Integer
        Get
            Return ProgressBar.Minimum
        End Get
        Set(ByVal Value As Integer)
            ProgressBar.Minimum = Value
        End Set
    End Property

    Protected Overrides ReadOnly Property CreateParams() As System.Windows.Forms.CreateParams
        Get
            ''Its for removing X button
            Const CS_NOCLOSE As Integer = &H200

            Dim CP As System.Windows.Forms.CreateParams = MyBase.CreateParams
            ' CS_NOCLOSE disables the title-bar close box, which is only done when cancelling is
            ' not offered.
            If Me.m_bCancel = False Then CP.ClassStyle = CP.ClassStyle Or CS_NOCLOSE
            Return CP
        End Get
    End Property

End Class
