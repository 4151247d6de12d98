''' <summary>
''' Lets the user pick one of 32 scene entries from m_SetData.Scenes and send it to the connected
''' device. On load, UpdateDisplay copies the scene names into m_SceneSelectionItems and fills the
''' combo box, reselecting the last chosen index, and the combo box handler keeps m_SceneNoSelectIdx
''' in step with the selection. Start opens the comm port, writes the chosen scene to a temporary
''' file through the FormBase object given by FormSet, then passes that file to CommA9k.Restore and
''' shows that object's progress dialog. FormSet has to be called before Start is clicked, because
''' Start calls methods on that object. SetFormEnable sets Enabled on the UI thread, so it can be
''' called from any thread.
''' </summary>
Public Class FormSendScene

#Region "Declaration"
#Region "---- Form Controls ----"

#End Region

#Region "---- Control Variables ----"


#End Region

#Region "---- Form variables ----"
    ''' <summary>
    ''' Set to START or CLOSE by the buttons and reset to NONE each time the form loads with set
    ''' data.
    ''' </summary>
    Private m_FormCloseFrom As Integer = enumFormCloseFrom.NONE

    Private m_SceneSelectionItems() As String   'scene no
    ''' <summary>
    ''' Zero-based index into the 32 scene entries. It is kept across loads of the same form
    ''' instance, so reopening the form reselects the last choice.
    ''' </summary>
    Private m_SceneNoSelectIdx As Integer = 0

#End Region

#Region "---- Other variables ----"
    Private Form As FormBase
#End Region

#End Region

#Region "--Property--"
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        InitFormControls()
    End Sub
#End Region

#Region "--Event--"

    Private Sub FormSendScene_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'INITIALIZE DISPLAY EVERY TIME FORM IS LOADED
        If m_SetData Is Nothing Then
            ' Without set data there is nothing to list, so the combo box and the close reason are
            ' left as they were.
            Exit Sub
        End If

        m_FormCloseFrom = enumFormCloseFrom.NONE

        UpdateDisplay()
        Exit Sub

    End Sub

    Private Sub FormSendScene_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
    End Sub

    Private Sub FormSendScene_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
    End Sub


    Private Sub ButtonStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonStart.Click
        Dim ret As Integer

        m_FormCloseFrom = enumFormCloseFrom.START
        Dim tmpPath As String = ""
        m_FormCloseFrom = enumFormCloseFrom.START

        Call OpenCommPort()
        ' OpenCommPort reports its result through m_Connect rather than a return value; on failure
        ' the user is told and no file is written.
        If m_Connect = False Then
            Dim strMsg = My.Resources.key_MessageCommunicationError
            MessageBox.Show(strMsg, Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        ' The file name is fixed, so each Start overwrites the file from the previous one.
        tmpPath = m_FolderTmp & System.IO.Path.DirectorySeparatorChar & "SetDataScene.bin"
        ' The writer takes a one-based scene number, so the second combo entry (index 1) is
        ' written as scene 2.
        ret = Form.WriteSceneSetFile(tmpPath, (m_SceneNoSelectIdx + 1))

        ' Only RET_WT_OK and RET_WT_NG are handled. Any other result ends silently, with no upload
        ' and no message.
        Select Case ret
            Case RET_WT_OK
                m_Communication = True
                Form.InitProgress()
                m_RestoreProc = enumRestoreProc.PROC_RESTORE_SCENE
                CommA9k.FormSetting = Me
                ' Restore receives the zero-based index as a byte, unlike the writer above;
                ' indices 0 to 31 fit in a byte.
                CommA9k.Restore(tmpPath, CType(m_SetData.Mode, Short), SETTIMG_MODE_SCENE, CByte(m_SceneNoSelectIdx))

                ' ShowDialog blocks this handler until the progress dialog is closed.
                Form.progressbar.ShowDialog()
            Case RET_WT_NG
                ' The port opened above is closed before the write error is reported.
                CloseCommPort()
                Dim strMsg = My.Resources.Key_MessageSceneWriteFileError
                MessageBox.Show(strMsg, Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Select
    End Sub

    Private Sub ButtonClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonClose.Click
        m_FormCloseFrom = enumFormCloseFrom.CLOSE
        Me.Close()
    End Sub

    Private Sub ComboBoxSceneNo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxSceneNo.SelectedIndexChanged
        Dim cmb As ComboBox
        Dim iScene As Integer
        '
        'EVENT TRIGGERS WHEN ANY ITEM IN A CONBO
        'BOX IS SELECTED.
        '
        cmb = CType(sender, System.Windows.Forms.ComboBox)
        ' SelectedIndex is -1 when nothing is selected, for example after Items.Clear during a
        ' refill; returning here keeps the stored index from becoming -1.
        If cmb.SelectedIndex() < 0 Then Exit Sub
        iScene = cmb.SelectedIndex()
        '

        If m_SceneNoSelectIdx <> iScene Then
            m_SceneNoSelectIdx = iScene
        End If

        Exit Sub

    End Sub
#End Region

#Region "--Method--"
    ''' <summary>
    ''' Called once, from the constructor. It shrinks the form to the screen constants, moving it to
    ''' the left or top edge, and loads the captions from resources.
    ''' </summary>
    Private Sub InitFormControls()
        'GLOBALLY INITIALIZE ALL FORM CONTROLS
        If Me.Width > SCREEN_WIDTH Then
            Me.Width = SCREEN_WIDTH
            Me.Left = 0
        End If

        If Me.Height > SCREEN_HEIGHT Then
            Me.Height = SCREEN_HEIGHT
            Me.Top = 0
        End If
        Me.Text = My.Resources.Key_TitleUploadScene

        Me.GroupBoxSceneNo.Text = My.Resources.Key_UploadSceneNo
        Me.ButtonStart.Text = My.Resources.Key_ButtonStart
        Me.ButtonClose.Text = My.Resources.key_ButtonClose
    End Sub

    ''' <summary>
    ''' Clearing first keeps repeated loads from adding duplicate entries; BeginUpdate and EndUpdate
    ''' make the control redraw only once.
    ''' </summary>
    Private Sub SetSceneSelectionComboBox(ByRef cmb As ComboBox)
        With cmb
            .BeginUpdate()
            .Items.Clear()
            .Items.AddRange(m_SceneSelectionItems)
            .EndUpdate()
        End With
    End Sub

    Private Sub UpdateSceneNo()
        '
        On Error GoTo ProcError
        '
        SetSceneSelectionComboBox(ComboBoxSceneNo)
        ' Assigning SelectedIndex raises SelectedIndexChanged, which writes the same value back.
        ' An index outside the item range throws, and the handler below shows that index.
        ComboBoxSceneNo.SelectedIndex = m_SceneNoSelectIdx
        ComboBoxSceneNo.Visible = True
        '
        Exit Sub

        '================================
ProcError:
        MsgBox("ERROR:UpdateSceneNo scene no. index=" & m_SceneNoSelectIdx.ToString)
        '================================
    End Sub

    Private Sub UpdateDisplay()

        ' ReDim with 31 gives 32 elements, indices 0 to 31, filled from the first 32 entries of
        ' m_SetData.Scenes.
        ReDim m_SceneSelectionItems(31)
        Dim i As Integer
        For i = LBound(m_SceneSelectionItems) To UBound(m_SceneSelectionItems)
            m_SceneSelectionItems(i) = m_SetData.Scenes(i)
        Next
        UpdateSceneNo()

    End Sub

    Public Delegate Sub SetFormEnableDelegate()
    Public Sub SetFormEnable()
        If Me.InvokeRequired = True Then
            Dim d As New SetFormEnableDelegate(AddressOf SetFormEnable)
            Me.Invoke(d)
        Else
            Me.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Stores the FormBase whose scene file writer, InitProgress and progress dialog are used by
    ''' Start.
    ''' </summary>
    Public WriteOnly Property FormSet() As FormBase
        Set(ByVal value As FormBase)
            Form = value
        End Set
    End Property

    Public ReadOnly Property FormGet() As FormBase
        Get
            Return Form
        End Get
    End Property
#End Region
End Class
