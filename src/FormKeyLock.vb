''' <summary>
''' Shows a modal key-lock settings dialog with OK and Cancel. On load it saves a copy of the shared
''' m_SetData through SerializeSetData, and the buttons record their cause in m_FormCloseFrom before
''' calling Close. FormClosing, when CheckSerializeSetData confirms a saved copy, keeps the edits on
''' OK, restores the copy on Cancel, and for any other close asks the save question, staying open
''' unless the answer is Yes, which restores the copy.
''' </summary>
Public Class FormKeyLock

#Region "Variable Definitions"

    ''' <summary>
    ''' Reset in Load and set by the buttons just before Close; FormClosing branches on it.
    ''' </summary>
    Private m_FormCloseFrom As Integer = enumFormCloseFrom.NONE ' 0 :NONE, 1 :ok, and 2 :cancel

#End Region

#Region "Sub/Function"

    Public Sub New()
        InitializeComponent()
        InitFormControls()
    End Sub

    ''' <summary>
    ''' The copy is taken only when settings exist; with m_SetData Nothing the load returns before
    ''' serializing.
    ''' </summary>
    Private Sub FormKeyLock_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim ret As Boolean = True

        'Initial Set
        If (m_SetData Is Nothing) Then
            Return
        Else
        End If

        'Set FormCloseFrom Code
        m_FormCloseFrom = enumFormCloseFrom.NONE 'NONE

        ' Serialize SetData
        ret = SerializeSetData(enumSetDataSaveType.SETDATA)
    End Sub

    Private Sub FormKeyLock_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim ret As Boolean = True
        Dim retDeserialize As Boolean = True
        Dim modeCheck As Boolean = True

        modeCheck = CheckSerializeSetData(enumSetDataSaveType.SETDATA)
        If (modeCheck = True) Then
            Select Case (m_FormCloseFrom)
                Case enumFormCloseFrom.OK 'ok
                    Exit Select
                Case enumFormCloseFrom.CANCEL ' cancel
                    ' Deserialize SetData
                    retDeserialize = DeserializeSetData(enumSetDataSaveType.SETDATA)
                    Exit Select
                Case Else
                    If (ShowWarning(FormWarning.enumWarning.SETTING_SAVE_QUESTION, Me) <> Windows.Forms.DialogResult.Yes) Then
                        e.Cancel = True
                    Else
                        ' Deserialize SetData
                        retDeserialize = DeserializeSetData(enumSetDataSaveType.SETDATA)
                    End If
                    Exit Select
            End Select
        Else ' Mode = False
        End If

        Exit Sub
    End Sub


    Private Sub FormKeyLock_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

    End Sub

    Private Sub ButtonCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCancel.Click

        'Set FormCloseFrom Code
        m_FormCloseFrom = enumFormCloseFrom.CANCEL 'cancel

        Me.Close()
    End Sub

    ''' <summary>
    ''' Setting OK before Close makes FormClosing keep the edited data without asking.
    ''' </summary>
    Private Sub ButtonOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOk.Click

        'Set FormCloseFrom Code
        m_FormCloseFrom = enumFormCloseFrom.OK 'ok

        Me.Close()
    End Sub

    ''' <summary>
    ''' Same screen clamp as the wizard: an oversized form is shrunk to the screen and moved to the
    ''' left or top edge.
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
        Text = My.Resources.Key_TitleKeyLock

        'Opration Button text and visible
        ButtonOk.Text = My.Resources.Key_ButtonOk
        ButtonCancel.Text = My.Resources.Key_ButtonCancel

    End Sub

#End Region

End Class
