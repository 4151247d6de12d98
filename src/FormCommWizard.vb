Public Class FormCommWizard

#Region "Constants"
    ''' <summary>
    ''' Index 0 is the Back slot, 1 the Next/Finish slot and 2 the Cancel slot. Finish's designer
    ''' position (598, 254) is replaced by slot 1 on step 4.
    ''' </summary>
    Private OPERATION_BUTTON_LOC() As Drawing.Point = {New Drawing.Point(420, 286), _
                                                        New Drawing.Point(509, 286), _
                                                        New Drawing.Point(598, 286)}
#End Region

#Region "Member Variables"
    Private m_SelectUc As Control = Nothing
    Private m_timer As Timer
    Private m_timer1 As Timer
    Public progressbar As FormSerialTest
#End Region

#Region "Constructor/Destructor"
    ''' <summary>
    ''' Defualt constructor 
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()
        ' All four buttons stay hidden until a step is chosen and UpdateOperationButton places
        ' them.
        InitFormControls()
        ' The test-end handlers are attached once, when the form is built.
        InitCommEvents()
        ' Add any initialization after the InitializeComponent() call.

    End Sub
#End Region

#Region " Delegate"
    Delegate Sub ShowWizard4Delegate()

    ''' <summary>
    ''' Invoke waits for StartInitWizard, including its ShowDialog, so a calling thread stays
    ''' blocked until the wizard closes.
    ''' </summary>
    Sub ShowWizard4()
        If Me.InvokeRequired Then
            Me.Invoke(New ShowWizard4Delegate(AddressOf Me.ShowWizard4))
        Else
            StartInitWizard("UserControlCommWizard4")
        End If
    End Sub
#End Region

#Region "Event Handlers"

    Private Sub FormCommWizard_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' This first window is replaced when a test starts.
        progressbar = New FormSerialTest()
    End Sub

    ''' <summary>
    ''' 'Cancel button pressed
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub ButtonCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Finish button pressed
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub ButtonFinish_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonFinish.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Next button pressed
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub ButtonNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonNext.Click
        Dim ctrl As Control = Nothing
        ' SelectUc must already be set by StartInitWizard before Next or Back is pressed.
        Dim ucName As String = SelectUc.Name
        Select Case ucName
            Case "UserControlCommWizard1"
                ' hide current usercontrol
                SelectUc.Visible = False
                ' show next usercontrol and its status
                ctrl = FindControl(Me, "UserControlCommWizard2")
                ctrl.Visible = True
                SelectUc = ctrl

                UpdateOperationButton()
            Case "UserControlCommWizard2"
                ' hide current usercontrol
                SelectUc.Visible = False
                ' show next usercontrol and its status
                ctrl = FindControl(Me, "UserControlCommWizard3")
                ctrl.Visible = True
                SelectUc = ctrl

                UpdateOperationButton()
            Case "UserControlCommWizard3"
                ' While a test is running, a second Next press returns at once without hiding step
                ' 3 or opening another progress window. The end handlers clear the flag.
                If m_Communication = True Then
                    Exit Sub

                Else
                    m_Communication = True
                    CommA9k.FormSetting = Me
                    ' communication test to update usb connection status
                    ' the m_SerialPortBaudIdx will be updated in the serial test process
                    If progressbar IsNot Nothing Then progressbar.Dispose()
                    progressbar = New FormSerialTest()
                    If (m_ConnectAuto = True) Then
                        CommA9k.AutoCommSetting()


                    Else
                        ' Only the manual test sets the maximum to 100. The automatic path keeps
                        ' the window's default.
                        progressbar.MaxValue = 100
                        CommA9k.ManualCommTest()
                    End If

                End If

                ' hide current usercontrol
                SelectUc.Visible = False

                ' show next usercontrol and its status
                progressbar.ShowDialog(Me)
                ' ShowDialog is modal, so step 4 appears only after the progress window closes.
                ctrl = FindControl(Me, "UserControlCommWizard4")
                ctrl.Visible = True
                SelectUc = ctrl

                UpdateOperationButton()
        End Select
    End Sub

    ' track button pressed and hide the pressed UserControl and
    ' display previous UserControl
    Private Sub ButtonBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonBack.Click
        Dim ctrl As Control = Nothing
        ' Back is hidden on step 1, so no case is needed for it.
        SelectUc.Visible = False
        Dim ucName As String = SelectUc.Name
        Select Case ucName
            Case "UserControlCommWizard2"
                ctrl = FindControl(Me, "UserControlCommWizard1")
                ctrl.Visible = True
                SelectUc = ctrl
                UpdateOperationButton()
            Case "UserControlCommWizard3"
                ctrl = FindControl(Me, "UserControlCommWizard2")
                ctrl.Visible = True
                SelectUc = ctrl
                UpdateOperationButton()
            Case "UserControlCommWizard4"
                ctrl = FindControl(Me, "UserControlCommWizard3")
                ctrl.Visible = True
                SelectUc = ctrl
                UpdateOperationButton()
        End Select
    End Sub

#End Region

#Region "Timer"
    Private Sub ClockEvent(ByVal sender As Object, ByVal e As EventArgs)
        Dim ctrl As Control = Nothing

        ' Both timers share this handler, and the sender tells them apart.
        If sender.Equals(m_timer) Then

            ' close timer
            m_timer.Enabled = False

            ' The automatic setting starts, and its progress window is shown, only when
            ' no test is running and automatic mode is on.
            If (m_Communication = True) Then
                Exit Sub
            End If

            If (m_ConnectAuto = True) Then
                m_Communication = True
                CommA9k.FormSetting = Me
                If progressbar IsNot Nothing Then progressbar.Dispose()
                progressbar = New FormSerialTest()
                CommA9k.AutoCommSetting()
                progressbar.ShowDialog(FindForm())
            End If



        ElseIf sender.Equals(m_timer1) Then
            ' close timer
            m_timer1.Enabled = False
            ' This timer reopens the wizard at step 2.
            StartInitWizard("UserControlCommWizard2")
        End If

    End Sub

#End Region

#Region "Private Methods"

    ''' <summary>
    ''' initialize form specific controls
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub InitFormControls()

        ' make sure form fits in the screen
        If (Me.Width > SCREEN_WIDTH) Then
            ' Left is set to 0 so the width-clamped form starts at the screen edge.
            Me.Width = SCREEN_WIDTH
            Me.Left = 0
        End If
        If (Me.Height > SCREEN_HEIGHT) Then
            Me.Height = SCREEN_HEIGHT
            Me.Top = 0
        End If

        ' control availability
        ButtonFinish.Visible = False
        ButtonBack.Visible = False
        ButtonCancel.Visible = False
        ButtonNext.Visible = False

    End Sub

    'Serial Test Process Operation
    Private Sub SerialTestProgressStop()
        progressbar.ProgressEnd()
    End Sub

    ''' <summary>
    ''' Dynamically add UserControls to the form.
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub AddUserControl()
        'Communication Setting
        Dim obj1 As New UserControlCommWizard1()
        ' All four steps sit at (0, 0) and overlap. Only the one held by SelectUc is made visible.
        obj1.Location = New Point(0, 0)
        obj1.Visible = False
        Controls.Add(obj1)

        Dim obj2 As New UserControlCommWizard2()
        obj2.Location = New Point(0, 0)
        obj2.Visible = False
        Controls.Add(obj2)

        Dim obj3 As New UserControlCommWizard3()
        obj3.Location = New Point(0, 0)
        obj3.Visible = False
        Controls.Add(obj3)

        Dim obj4 As New UserControlCommWizard4()
        obj4.Location = New Point(0, 0)
        obj4.Visible = False
        Controls.Add(obj4)

    End Sub

    ''' <summary>
    ''' Display operatation button status depends on which step of Wizard.
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub UpdateOperationButton()
        ' The next/finish button will always be enabled, if needed the button can be hidden (visible = false).
        ButtonNext.Enabled = True

        Dim ucName As String = SelectUc.Name

        Select Case ucName
            Case "UserControlCommWizard1"
                ' hide finish and back button
                ButtonFinish.Visible = False
                ButtonBack.Visible = False

                ' display cancel and next button
                ButtonCancel.Location = OPERATION_BUTTON_LOC(2)
                ButtonCancel.Visible = True
                ButtonNext.Location = OPERATION_BUTTON_LOC(1)
                ButtonNext.Visible = True
                ButtonNext.Select()
                Text = My.Resources.Key_TitleCommWizard + " (1/4)"

            Case "UserControlCommWizard2"
                ' Hide finish button
                ButtonFinish.Visible = False

                ' display Next, Cancel, Back buttons
                ButtonBack.Location = OPERATION_BUTTON_LOC(0)
                ButtonBack.Visible = True
                ButtonCancel.Location = OPERATION_BUTTON_LOC(2)
                ButtonCancel.Visible = True
                ButtonNext.Location = OPERATION_BUTTON_LOC(1)
                ButtonNext.Visible = True
                ButtonNext.Select()
                Text = My.Resources.Key_TitleCommWizard + " (2/4)"

            Case "UserControlCommWizard3"
                ' Enable/disable next button depends on the TestingProgress
                ' Display the next button after test successfully.
                ' Hide finish button
                ButtonFinish.Visible = False

                ' display Next, Cancel, Back buttons
                ButtonBack.Location = OPERATION_BUTTON_LOC(0)
                ButtonBack.Visible = True
                ButtonCancel.Location = OPERATION_BUTTON_LOC(2)
                ButtonCancel.Visible = True
                ButtonNext.Location = OPERATION_BUTTON_LOC(1)
                ButtonNext.Visible = True
                ButtonNext.Select()
                Text = My.Resources.Key_TitleCommWizard + " (3/4)"
                ' On step 3, Next stays disabled until CommPortNum is above zero. Zero or a
                ' negative value keeps it off.
                If CType(SelectUc, UserControlCommWizard3).CommPortNum > 0 Then
                    ButtonNext.Enabled = True
                Else
                    ButtonNext.Enabled = False
                End If
            Case "UserControlCommWizard4"
                ' Hide next and cancel button
                ButtonNext.Visible = False

                ' Display back and finish button
                ButtonBack.Location = OPERATION_BUTTON_LOC(0)
                ButtonBack.Visible = True
                ButtonCancel.Location = OPERATION_BUTTON_LOC(2)
                ' Cancel is moved to its slot but hidden, leaving only Back and Finish on step 4.
                ButtonCancel.Visible = False
                ButtonFinish.Location = OPERATION_BUTTON_LOC(1)
                ButtonFinish.Visible = True
                ButtonFinish.Select()
                Text = My.Resources.Key_TitleCommWizard + " (4/4)"

        End Select
    End Sub


    ''' <summary>
    ''' Initialize communication events
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub InitCommEvents()
        AddHandler CommA9k.AutoCommSettingEnd, AddressOf CommA9k_AutoCommSettingEnd
        AddHandler CommA9k.ManualCommTestEnd, AddressOf CommA9k_ManualCommTestEnd
    End Sub


    ''' <summary>
    ''' Communcation event handler
    ''' </summary>
    ''' <param name="sender">object</param>
    ''' <param name="e">EventArgs</param>
    ''' <param name="status">status</param>
    ''' <remarks></remarks>
    Public Sub CommA9k_AutoCommSettingEnd(ByVal sender As Object, ByVal e As EventArgs, ByVal status As Integer)
        ' Results that arrive when this form has no test running are ignored.
        If (m_Communication = False) Then
            Exit Sub
        End If
        Dim str_Status As String
        ' Status 1 is reported as success, 2 as a connection error and 3 as no response. Status 4
        ' and any other value end no progress window and show no message.
        Select Case status
            Case enumCOMMRESULT.OK
                progressbar.ProgressEnd()
                str_Status = My.Resources.Key_CommTestOK
                MessageBox.Show(str_Status, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Case enumCOMMRESULT.NG
                progressbar.ProgressEnd()
                str_Status = My.Resources.key_MessageConnectError
                MessageBox.Show(str_Status, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Case enumCOMMRESULT.NORES
                progressbar.ProgressEnd()
                str_Status = My.Resources.key_MessageNoResponse
                MessageBox.Show(str_Status, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Case enumCOMMRESULT.CANCEL

        End Select

        ' For every status the port is closed and the flag cleared, so Next on step 3 can start
        ' another test.
        CloseCommPort()
        m_Communication = False
    End Sub

    Public Sub CommA9k_ManualCommTestEnd(ByVal sender As Object, ByVal e As EventArgs, ByVal status As Integer)
        If (m_Communication = False) Then
            Exit Sub
        End If
        Dim str_Status As String
        Select Case status
            Case enumCOMMRESULT.OK
                progressbar.ProgressEnd()
                str_Status = My.Resources.Key_CommTestOK
                MessageBox.Show(str_Status, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Case enumCOMMRESULT.NG
                progressbar.ProgressEnd()
                str_Status = My.Resources.key_MessageConnectError
                MessageBox.Show(str_Status, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Case enumCOMMRESULT.NORES
                progressbar.ProgressEnd()
                str_Status = My.Resources.key_MessageNoResponse
                MessageBox.Show(str_Status, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Case enumCOMMRESULT.CANCEL

        End Select

        CloseCommPort()
        m_Communication = False
    End Sub
#End Region

#Region "Public Methods"

    '''<summary>
    ''' Wraps the initialization of the wizard (AddUserControl, DisplayUserControl) 
    ''' and then ShowDialog. When the wizard is explicitly constucted it is customary
    ''' to descend from System.Windows.Forms.Forms and not override ShowDialog.
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub StartInitWizard(ByVal ucName As String)
        Dim ctrl As Control = Nothing

        ' All four steps are hidden first, so only the requested step ends up visible.
        AddUserControl()

        ctrl = FindControl(Me, "UserControlCommWizard1")
        ctrl.Visible = False
        ctrl = FindControl(Me, "UserControlCommWizard2")
        ctrl.Visible = False
        ctrl = FindControl(Me, "UserControlCommWizard3")
        ctrl.Visible = False
        ctrl = FindControl(Me, "UserControlCommWizard4")
        ctrl.Visible = False

        ' A name outside the four steps matches no case, so ctrl still holds step 4 from the
        ' hiding block above and step 4 is shown.
        Select Case ucName
            Case "UserControlCommWizard1"
                ctrl = FindControl(Me, "UserControlCommWizard1")
            Case "UserControlCommWizard2"
                ctrl = FindControl(Me, "UserControlCommWizard2")
            Case "UserControlCommWizard3"
                ctrl = FindControl(Me, "UserControlCommWizard3")
            Case "UserControlCommWizard4"
                ctrl = FindControl(Me, "UserControlCommWizard4")
        End Select

        ctrl.Visible = True

        SelectUc = ctrl
        UpdateOperationButton()

        ' The call is modal and returns only when the wizard closes.
        ShowDialog()
    End Sub

    ''' <summary>
    ''' Serial Test Progress
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub SerialTestProgress()

        ' Modal. Returns when the progress window closes.
        progressbar.ShowDialog()

    End Sub
#End Region

#Region "Public Properites"
    ''' <summary>
    ''' Holds the step currently shown. Next, Back and UpdateOperationButton all branch on its Name.
    ''' </summary>
    Public Property SelectUc() As Control
        Get
            Return Me.m_SelectUc
        End Get
        Set(ByVal Value As Control)
            Me.m_SelectUc = Value
        End Set
    End Property
#End Region

End Class
