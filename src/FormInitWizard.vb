''' <summary>
''' Runs a modal setup wizard with a module-setting page and, when any slot holds an RC001 module, a
''' remote controller page. StartInitWizard adds both pages, shows the module page, lays out the
''' buttons and then blocks in ShowDialog. Next and Back swap the visible page through SelectUc and
''' UpdateOperationButton. Finish derives paging and cross-point values from the shared m_SetData,
''' refreshes the display and closes. Each button records its cause in m_FormCloseFrom before
''' calling Close, and FormClosing uses that cause to keep the edited data or restore the serialized
''' copy.
''' </summary>
Public Class FormInitWizard

#Region "Variable Definitions"


    ''' <summary>
    ''' Reset in Load and set by Cancel and Finish just before Close; FormClosing branches on it,
    ''' and any other value there counts as a close without a button.
    ''' </summary>
    Private m_FormCloseFrom As Integer = enumFormCloseFrom.NONE ' 0 :NONE, 2 :cancel, 3 :finish

    ''' <summary>
    ''' Three button slots, left to right, as UpdateOperationButton assigns them: index 0 holds
    ''' Back, 1 holds Next or Finish, and 2 holds Cancel.
    ''' </summary>
    Private OPERATION_BUTTON_LOC() As Drawing.Point = { _
                New Drawing.Point(593, 499), _
                New Drawing.Point(682, 499), _
                New Drawing.Point(771, 499)}

    ''' <summary>
    ''' The page now shown; UpdateOperationButton reads its Name to choose buttons and title, so it
    ''' must be set before that call.
    ''' </summary>
    Private m_SelectUc As System.Windows.Forms.Control = Nothing
    ''' <summary>
    ''' Kept from StartInitWizard so Finish can reach the start menu when the wizard was opened from
    ''' it.
    ''' </summary>
    Private m_Owner As System.Windows.Forms.IWin32Window = Nothing

#End Region

#Region "Sub/Function"

    Public Sub New()
        InitializeComponent()
        InitFormControls()
    End Sub

    ''' <summary>
    ''' Returns at once when no settings are loaded; otherwise clears the close cause so a close
    ''' without a button press takes the question branch in FormClosing.
    ''' </summary>
    Private Sub FormInitWizard_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim ret As Boolean = True

        'Initial Set
        If (m_SetData Is Nothing) Then
            Return
        Else
        End If

        'Set FormCloseFrom Code
        m_FormCloseFrom = enumFormCloseFrom.NONE 'NONE

    End Sub

    Private Sub FormInitWizard_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim ret As Boolean = True
        Dim retDeserialize As Boolean = True
        Dim modeCheck As Boolean = True

        ' When opened from the start menu (m_InitWizardFrom 0), Cancel only restores the
        ' serialized settings and does not refresh FormBase; every other case goes through the
        ' Select below.
        If (m_InitWizardFrom = 0 AndAlso m_FormCloseFrom = enumFormCloseFrom.CANCEL) Then
            'Initial setting cancelled
            modeCheck = CheckSerializeSetData(enumSetDataSaveType.SETDATA)
            If (modeCheck = True) Then
                retDeserialize = DeserializeSetData(enumSetDataSaveType.SETDATA)
            Else
            End If
        Else
            ' Nothing is restored or asked when CheckSerializeSetData reports no saved copy.
            modeCheck = CheckSerializeSetData(enumSetDataSaveType.SETDATA)
            If (modeCheck = True) Then
                ' Finish keeps the edited data. Cancel restores the saved copy and refreshes the
                ' main display. Any other close, such as the window's close box, asks the save
                ' question: any answer but Yes sets e.Cancel so the wizard stays open, while Yes
                ' restores the saved copy and refreshes.
                Select Case (m_FormCloseFrom)
                    Case enumFormCloseFrom.FINISH 'finish
                        Exit Select
                    Case enumFormCloseFrom.CANCEL 'cancel
                        retDeserialize = DeserializeSetData(enumSetDataSaveType.SETDATA)
                        FormBase.UpdateDisplay()
                        Exit Select
                    Case Else
                        If (ShowWarning(FormWarning.enumWarning.SETTING_SAVE_QUESTION, Me) <> Windows.Forms.DialogResult.Yes) Then
                            e.Cancel = True
                        Else
                            retDeserialize = DeserializeSetData(enumSetDataSaveType.SETDATA)
                            FormBase.UpdateDisplay()
                        End If
                        Exit Select
                End Select
            Else
            End If
        End If

        Exit Sub
    End Sub

    Private Sub FormInitWizard_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

    End Sub

    ''' <summary>
    ''' The cause must be set before Close so FormClosing takes the Cancel branch.
    ''' </summary>
    Private Sub ButtonCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCancel.Click

        'Set FormCloseFrom Code
        m_FormCloseFrom = enumFormCloseFrom.CANCEL 'cancel

        Me.Close()
    End Sub

    ''' <summary>
    ''' Commits the wizard: adjusts paging for each of the 8 inputs, updates cross points on the
    ''' cross-point page and in every remote switch table, refreshes, and closes with the Finish
    ''' cause so FormClosing keeps the edited data.
    ''' </summary>
    Private Sub ButtonFinish_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonFinish.Click
        Dim getUc As System.Windows.Forms.Control = Nothing
        Dim bExist As Boolean = False
        Dim i As Integer
        Dim j As Integer
        Dim inidx As Integer

        'Set FormCloseFrom Code
        m_FormCloseFrom = enumFormCloseFrom.FINISH 'finish

        'set value
        For inidx = 0 To 7
            'Blank set to Power save-mode-----------------------------
            If m_SetData.InputSetModule(inidx) = ModuleCommon.enumMODULE.ZP001 _
                AndAlso m_SetData.Pagings(inidx) = enumPRIORITYPAGING.NONE _
                Then
                ' A ZP001 input set to NONE is moved to P02 before UpdatePagingCh runs for that
                ' input, so the channel update sees the new mode.
                m_SetData.Pagings(inidx) = enumPRIORITYPAGING.P02
            Else
            End If

            'Set Paging'---------------------------------------------
            UpdatePagingCh(inidx)
        Next

        ' Fetches the cross-point page registered under index 2 and updates gain-off for all 8 by
        ' 8 input/output pairs, after every input's paging has been updated by the loop above.
        bExist = ClassWindowManager.GetInstance.GetUserControl("UserControlCrossPoint", 2, getUc)
        For i = 0 To 7
            For j = 0 To 7
                'Cross point
                DirectCast(getUc, UserControlCrossPoint).UpdateCrossPointGainOff(i, j)
            Next
        Next
        ' Runs after paging is settled because UpdateCrossPoint reads EnabledPagingCh while paging
        ' is on.
        UpdateAllRmCrossPoint()

        'update display
        FormBase.UpdateDisplay()

        Dim menu As FormStartMenu

        ' Initial Set
        If (m_InitWizardFrom = 0) Then ' When Initial
            ' The owner is cast to FormStartMenu only in the initial case, and FormClose is called
            ' on it before the wizard closes itself.
            menu = CType(m_Owner, FormStartMenu)
            menu.FormClose()
        Else
        End If

        Me.Close()
    End Sub

    ''' <summary>
    ''' Moves from the module page to the remote controller page: hides the current page, refreshes
    ''' the target with UpdateDisplayDirect before showing it, and makes it SelectUc so the buttons
    ''' switch to Back, Finish and Cancel.
    ''' </summary>
    Private Sub ButtonNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonNext.Click
        Dim getUc As System.Windows.Forms.Control = Nothing

        'User Control Change
        SelectUc.Visible = False
        getUc = ModuleCommon.FindControl(Me, "UserControlRemoteController")
        'Update Display
        DirectCast(getUc, UserControlRemoteController).UpdateDisplayDirect()
        getUc.Visible = True
        SelectUc = getUc

        'Update Operation-button
        UpdateOperationButton()
    End Sub

    ''' <summary>
    ''' Mirror of Next, returning to the module-setting page; UpdateOperationButton then recounts
    ''' RC001 modules, so the page count in the title may change.
    ''' </summary>
    Private Sub ButtonBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonBack.Click
        Dim getUc As System.Windows.Forms.Control = Nothing

        'User Control Change
        SelectUc.Visible = False
        getUc = ModuleCommon.FindControl(Me, "UserControlModuleSetting")
        'Update Display
        DirectCast(getUc, UserControlModuleSetting).UpdateDisplayDirect()
        getUc.Visible = True
        SelectUc = getUc

        'Update Operation-button
        UpdateOperationButton()
    End Sub

    ''' <summary>
    ''' Clamps the form to the screen size, pinning it to the left or top edge when shrunk, sets
    ''' localized texts, and hides all four buttons until UpdateOperationButton shows the ones for
    ''' the current page.
    ''' </summary>
    Private Sub InitFormControls()
        'Form Location
        'Form Size
        If Me.Width > SCREEN_WIDTH Then
            Me.Width = SCREEN_WIDTH
            Me.Left = 0
        End If
        If Me.Height > SCREEN_HEIGHT Then
            Me.Height = SCREEN_HEIGHT
            Me.Top = 0
        End If

        'Form caption
        Text = My.Resources.Key_TitleInitWizard

        'Opration Button text and visible 
        ButtonFinish.Text = My.Resources.Key_ButtonFinish
        ButtonBack.Text = My.Resources.Key_ButtonBack
        ButtonCancel.Text = My.Resources.Key_ButtonCancel
        ButtonNext.Text = My.Resources.Key_ButtonNext
        ButtonFinish.Visible = False
        ButtonBack.Visible = False
        ButtonCancel.Visible = False
        ButtonNext.Visible = False
    End Sub

    ''' <summary>
    ''' Both pages sit at the form origin and start hidden; they are found later by name through
    ''' FindControl, so this must run before StartInitWizard looks them up.
    ''' </summary>
    Private Sub AddUserControl()
        Dim UCModuleSetting As New UserControlModuleSetting()
        Dim UCRemoteController As UserControlRemoteController

        'UserControl User Control(UserControlModuleSetting)----------------------------------------
        UCModuleSetting.Location = New Point(0, 0)
        UCModuleSetting.Visible = False
        Me.Controls.Add(UCModuleSetting)

        'UserControl User Control(UserControlRemoteController)-------------------------------------
        UCRemoteController = New UserControlRemoteController()
        UCRemoteController.Location = New Point(0, 0)
        UCRemoteController.Visible = False
        Me.Controls.Add(UCRemoteController)
    End Sub

    Private Sub UpdateOperationButton()
        ' Buttons are chosen by the page's Name; any other name leaves the buttons as they are.
        Select Case (SelectUc.Name)
            Case "UserControlModuleSetting"
                ' Set a button visible and location
                ButtonFinish.Visible = False
                ButtonBack.Visible = False
                ButtonCancel.Location = OPERATION_BUTTON_LOC(2)
                ButtonCancel.Visible = True
                ButtonNext.Location = OPERATION_BUTTON_LOC(1)
                ButtonNext.Visible = True
                ButtonNext.Select()

                ' With no RC001 module in any slot the remote controller page is skipped. Finish
                ' then takes Next's slot and the title reads (1/1).
                If m_SetData.SlotSetModuleCount(enumMODULE.RC001) > 0 Then

                    Me.Text = My.Resources.Key_TitleInitWizard & " (1/2)"
                Else
                    ' Set a button visible and location
                    ButtonNext.Visible = False
                    ButtonFinish.Location = OPERATION_BUTTON_LOC(1)
                    ButtonFinish.Visible = True
                    ButtonFinish.Select()
                    Me.Text = My.Resources.Key_TitleInitWizard & " (1/1)"
                End If
            ' Second page: Back in slot 0, Finish in slot 1 and Cancel in slot 2, with Finish
            ' focused.
            Case "UserControlRemoteController"
                ' Set a button visible and location
                ButtonNext.Visible = False
                ButtonBack.Location = OPERATION_BUTTON_LOC(0)
                ButtonBack.Visible = True
                ButtonCancel.Location = OPERATION_BUTTON_LOC(2)
                ButtonCancel.Visible = True
                ButtonFinish.Location = OPERATION_BUTTON_LOC(1)
                ButtonFinish.Visible = True
                ButtonFinish.Select()
                Me.Text = My.Resources.Key_TitleInitWizard & " (2/2)"
            Case Else
                ' Process for default
                ' No process
                Exit Select
        End Select
    End Sub

    ''' <summary>
    ''' Applies UpdateCrossPoint to every remote index 0 to RM_NUM_IDX_MAX, every switch 0 to
    ''' RM_SW_IDX_MAX and all 8 by 8 input/output pairs, bounds inclusive.
    ''' </summary>
    Private Sub UpdateAllRmCrossPoint()
        Dim i As Integer
        Dim j As Integer
        Dim k As Integer
        Dim l As Integer

        If (m_SetData Is Nothing) Then
            Return
        End If

        For k = 0 To RM_NUM_IDX_MAX
            For l = 0 To RM_SW_IDX_MAX
                For i = 0 To 7
                    For j = 0 To 7
                        UpdateCrossPoint(k, l, i, j)
                    Next
                Next
            Next
        Next
    End Sub

    ''' <summary>
    ''' Clears one remote switch cross point when the input is disabled, is a paging channel while
    ''' paging is on, the output is disabled, or the output is the AN001 monitor group; otherwise
    ''' the stored value is left unchanged and never set to True. Indices outside 0 to 7 are
    ''' ignored.
    ''' </summary>
    Private Sub UpdateCrossPoint(ByVal rmIdx As Integer, ByVal swIdx As Integer, ByVal inidx As Integer, ByVal outidx As Integer)
        Dim i As Integer = -1
        Dim group As Integer = -1
        Dim bPaging As Boolean = False
        Dim mode As Boolean = False

        If (inidx < 0 Or inidx > 7) Then
            Exit Sub
        End If
        If (outidx < 0 Or outidx > 7) Then
            Exit Sub
        End If

        ' Paging blocks a route only while the global paging switch is on; otherwise bPaging stays
        ' False.
        If (m_SetData.Paging.OnOff = True) Then
            'Set Paging----------------------------------------
            'Get Paging
            bPaging = m_SetData.EnabledPagingCh(inidx)
        Else
        End If

        ' The first AN001 input with An001 on and OutputCh other than 8 supplies the monitor group,
        ' and later matches are ignored. With no match, group stays -1, which never equals an
        ' output index, so no output is excluded.
        For i = 0 To 7
            If (m_SetData.InputSetModule(i) = ModuleCommon.enumMODULE.AN001 _
                And m_SetData.Inputs(i).An001.OnOff = True _
                And m_SetData.Inputs(i).An001.OutputCh <> 8) Then
                group = m_SetData.Inputs(i).An001.MonitorOut
                Exit For
            Else
            End If
        Next

        'Set RmSw--------------------------------------------------
        ' Check Enabled
        If (m_SetData.EnabledInputCh(inidx, True, False, True, True) And bPaging = False And m_SetData.EnabledOutputCh(outidx, True) And group <> outidx) Then
        Else
            ' For example, with group 3, every input's entry for output 3 is cleared on every
            ' remote and switch.
            m_SetData.Rms(rmIdx)(swIdx)(inidx)(outidx) = False
        End If
    End Sub

#End Region

#Region "Public Method"
    ''' <summary>
    ''' Order matters: pages must be added before FindControl looks them up, and SelectUc must be
    ''' set before UpdateOperationButton reads its Name. ShowDialog blocks until the wizard closes
    ''' and the form is disposed afterwards, so an instance serves one run.
    ''' </summary>
    Public Sub StartInitWizard(ByVal setData As ClassSetData, ByVal owner As IWin32Window)
        Dim getUc As System.Windows.Forms.Control = Nothing

        'Save Owner
        m_Owner = owner

        'User Control Add
        AddUserControl()

        'User Control Default
        getUc = ModuleCommon.FindControl(Me, "UserControlRemoteController")
        getUc.Visible = False
        getUc = ModuleCommon.FindControl(Me, "UserControlModuleSetting")
        getUc.Visible = True
        'Select UC
        SelectUc = getUc
        'Update Operation-button
        UpdateOperationButton()
        Me.ShowDialog()
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Lets other code re-run the button layout, for example after a change in RC001 slot count
    ''' alters the page count.
    ''' </summary>
    Public Sub UpdataDisplay()
        ' Update Operation-button
        UpdateOperationButton()
    End Sub

#End Region

#Region "Property"
    ''' <summary>
    ''' The setter only stores the page and does not lay out buttons, so callers follow it with
    ''' UpdateOperationButton.
    ''' </summary>
    Public Property SelectUc() As System.Windows.Forms.Control
        Get
            Return m_SelectUc
        End Get
        Set(ByVal value As System.Windows.Forms.Control)
            m_SelectUc = value
        End Set
    End Property
#End Region

End Class
