''' <summary>
''' Takes a snapshot of the shared set data when the form loads, and on closing either keeps the
''' edits or restores that snapshot. The OK and Cancel buttons record their choice in
''' m_FormCloseFrom before closing. FormClosing keeps the data for OK and restores it for Cancel.
''' Any other close asks the user first. None of this runs unless CheckSerializeSetData returns
''' True.
''' </summary>
Public Class FormCin

    ''' <summary>
    ''' NONE marks a close from neither button, such as the title bar, which leads to the warning
    ''' prompt.
    ''' </summary>
    Private m_FormCloseFrom As Integer = enumFormCloseFrom.NONE

    Public Sub New()

        InitializeComponent()

        ' Runs after InitializeComponent because it resizes the form and sets text on controls
        ' that call creates.
        InitFormControls()

    End Sub
    Private Sub FormCin_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        If m_SetData Is Nothing Then Return

        Dim bResult As Boolean = True

        m_FormCloseFrom = enumFormCloseFrom.NONE

        ' DeserializeSetData restores this snapshot when the edits are discarded.
        bResult = SerializeSetData(enumSetDataSaveType.SETDATA)

    End Sub
    Private Sub FormCin_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing

        Dim bResult As Boolean = True
        Dim bBoolResult As Boolean = True

        bResult = CheckSerializeSetData(enumSetDataSaveType.SETDATA)

        If bResult = True Then

            Select Case m_FormCloseFrom

                Case enumFormCloseFrom.OK ' data save

                Case enumFormCloseFrom.CANCEL ' data not save
                    bBoolResult = DeserializeSetData(enumSetDataSaveType.SETDATA)

                Case Else
                    If ShowWarning(FormWarning.enumWarning.warning_Caption_101, Me) <> System.Windows.Forms.DialogResult.Yes Then

                        ' Any answer other than Yes keeps the form open with its edits.
                        e.Cancel = True

                    Else
                        bBoolResult = DeserializeSetData(enumSetDataSaveType.SETDATA)

                    End If

            End Select

        End If

    End Sub
    Private Sub FormCin_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        UserControlCin1.ExclusiveControl()

    End Sub
    Private Sub ButtonCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCancel.Click

        m_FormCloseFrom = enumFormCloseFrom.CANCEL

        Me.Close()

    End Sub
    Private Sub ButtonOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOk.Click

        ' Must be set before Close, because FormClosing reads it.
        m_FormCloseFrom = enumFormCloseFrom.OK

        FormBase.UpdateDisplay()

        Me.Close()

    End Sub
    Private Sub InitFormControls()

        '  Check Screen Size
        If Me.Width > SCREEN_WIDTH Then

            ' A form wider than SCREEN_WIDTH shrinks to that width and moves to the left edge.
            Me.Width = SCREEN_WIDTH
            Me.Left = 0

        End If

        If Me.Height > SCREEN_HEIGHT Then

            Me.Height = SCREEN_HEIGHT
            Me.Top = 0

        End If

        Text = My.Resources.key_TitleCIn

        ButtonOk.Text = My.Resources.Key_ButtonOk
        ButtonCancel.Text = My.Resources.Key_ButtonCancel

    End Sub

End Class
