''' <summary>
''' Shows a progress bar and a Stop button while a serial communication test runs in CommA9k. Other
''' code sets MaxValue and Value, possibly from another thread. Value only stores the number, and a
''' 500 ms timer copies it into the bar on the UI thread. ProgressEnd fills the bar and closes the
''' form. Stop also closes it, and any other close cancels the communication in FormClosing.
''' </summary>
Public Class FormSerialTest

#Region "Declaration"
#Region "---- Control Variables ----"

#End Region

#Region "---- Form variables ----"
    ''' <summary>
    ''' The maximum set through MaxValue. It is applied to the bar by SetProgressBarMaximum and
    ''' again on each Load.
    ''' </summary>
    Private m_MaxValue As Integer
    Private m_CurrentValue As Integer

    ''' <summary>
    ''' True when the form closes itself through Stop or ProgressEnd, so FormClosing does not cancel
    ''' again. Load resets it to False.
    ''' </summary>
    Private m_bInnerClose As Boolean
#End Region

#Region "---- Other variables ----"

#End Region
#End Region

#Region "--Property--"
    ''' <summary>
    ''' Constructor
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New()
        Me.InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.InitFormControls()
    End Sub

#End Region

#Region "--Event--"
    Private Sub FormSerialTest_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Counter and bar are reset on every load, so a reused form starts empty at the stored
        ' maximum.
        m_CurrentValue = 0
        m_bInnerClose = False

        With ProgressBar
            .Minimum = 0
            .Maximum = m_MaxValue
            .Value = .Minimum
        End With

        TimerProgress.Interval = 500
        Text = My.Resources.Key_TitleSerialTest
        Me.Show()
        TimerProgress.Start()
    End Sub

    Private Sub FormSerialTest_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' A close not started by the form itself, such as the title bar close box, cancels the
        ' communication.
        If Me.m_bInnerClose = False Then
            A9000M2.CommA9k.CommCancel()
        End If
        ' The timer stops on every close, so no later tick updates the bar.
        TimerProgress.Stop()
    End Sub

    Private Sub TimerProgress_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TimerProgress.Tick
        SetProgressBarValue()
    End Sub

    Private Sub ButtoStop_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtoStop.Click
        A9000M2.CommA9k.CommCancel()
        TimerProgress.Stop()
        m_bInnerClose = True
        Me.Close()
    End Sub
#End Region

#Region "--Method--"
    Private Sub InitFormControls()
        Me.Text = My.Resources.Key_CommFormSerialTest
        Me.Label1.Text = My.Resources.Key_CommTesting
        ButtoStop.Text = My.Resources.key_Stop

        ' MaxValue stays 0 until it is set; the bar's 100 here is replaced by m_MaxValue on Load.
        m_MaxValue = 0
        m_CurrentValue = 0
        With ProgressBar
            .Maximum = 100
            .Minimum = 0
            .Value = 0
        End With

    End Sub

    Public Delegate Sub ProgressEndDelegate()
    Public Sub ProgressEnd()
        ' May be called from the communication thread; Invoke runs this same method again on the
        ' UI thread.
        If Me.InvokeRequired = True Then
            Dim d As New ProgressEndDelegate(AddressOf ProgressEnd)
            Me.Invoke(d)
        Else
            ProgressBar.Value = ProgressBar.Maximum
            m_bInnerClose = True
            Me.Close()
        End If
    End Sub

    Public Delegate Sub SetProgressBarMaximumDelegate()
    Public Sub SetProgressBarMaximum()
        If Me.InvokeRequired = True Then
            Dim d As New SetProgressBarMaximumDelegate(AddressOf SetProgressBarMaximum)
            Me.Invoke(d)
        Else
            ' If the new maximum is below the bar's current Value, the ProgressBar lowers Value to
            ' match.
            ProgressBar.Maximum = Me.m_MaxValue
        End If
    End Sub

    Public Delegate Sub SetProgressBarValueDelegate()
    Public Sub SetProgressBarValue()
        Try
            If Me.InvokeRequired = True Then
                Dim d As New SetProgressBarValueDelegate(AddressOf SetProgressBarValue)
                Me.Invoke(d)
            Else
                ' Values above Maximum are skipped, not clamped: with Maximum 50, a value of 60
                ' leaves the bar where it was.
                If (ProgressBar.Maximum >= m_CurrentValue) Then
                    ProgressBar.Value = m_CurrentValue
                End If
            End If

        Catch ex As Exception
            ' An exception, such as a value below Minimum, stops the timer, so the same failure
            ' does not repeat every tick.
            TimerProgress.Stop()
        End Try
    End Sub

    Public Property Value() As Integer
        Get
            ' Returns what the bar shows, which can lag a newly set value by up to one tick.
            Return ProgressBar.Value
        End Get
        Set(ByVal value As Integer)
            Me.m_CurrentValue = value
        End Set
    End Property

    Public Property MaxValue() As Integer
        Get
            Return ProgressBar.Maximum
        End Get
        Set(ByVal value As Integer)
            Me.m_MaxValue = value
            SetProgressBarMaximum()
        End Set
    End Property

    Public Property MinValue() As Integer
        Get
            Return ProgressBar.Minimum
        End Get
        Set(ByVal value As Integer)
            ' Unlike the other setters, this writes to the control directly, without Invoke.
            ProgressBar.Minimum = value
        End Set
    End Property
#End Region
End Class
