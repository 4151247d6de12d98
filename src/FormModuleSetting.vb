''' <summary>
''' Lets the user edit module settings, snapshots the setting data when the dialog loads, and
''' decides when it closes whether to keep or roll back the edits. The OK and Cancel buttons record
''' in m_FormCloseFrom how the close began and then call Close. FormClosing reads that field: OK
''' keeps the edits, Cancel restores the snapshot, and any other close asks the user first.
''' </summary>
Public Class FormModuleSetting
    Dim m_FormCloseFrom As Integer = enumFormCloseFrom.NONE

    Public Sub New()

        ' 이 호출은 Windows Form 디자이너에 필요합니다.
        InitializeComponent()

        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하십시오.
        InitFormControls()
    End Sub

    Private Sub FormModuleSetting_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' With no setting data there is nothing to snapshot, so the form opens without calling
        ' SerializeSetData.
        If m_SetData Is Nothing Then Exit Sub

        Dim bRet As Boolean = True
        m_FormCloseFrom = enumFormCloseFrom.NONE

        ' Stores a copy of the setting data under SETDATA; the DeserializeSetData calls in
        ' FormClosing use the same type.
        bRet = SerializeSetData(enumSetDataSaveType.SETDATA)
    End Sub

    Private Sub FormModuleSetting_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Dim bRet As Boolean = True
        Dim bRet1 As Boolean = True

        bRet1 = CheckSerializeSetData(enumSetDataSaveType.SETDATA)

        ' When CheckSerializeSetData returns False, the close goes ahead with no prompt and no
        ' rollback.
        If bRet1 = True Then
            Select Case m_FormCloseFrom
                ' An OK close leaves the edited data as it is.
                Case enumFormCloseFrom.OK
                Case enumFormCloseFrom.CANCEL

                    bRet = DeserializeSetData(enumSetDataSaveType.SETDATA)

                ' Reached when no button set the field, as with the title-bar close box; any
                ' answer other than Yes keeps the form open.
                Case Else
                    If ShowWarning(FormWarning.enumWarning.SETTING_SAVE_WARN, Me) <> Windows.Forms.DialogResult.Yes Then
                        e.Cancel = True
                    Else
                        bRet = DeserializeSetData(enumSetDataSaveType.SETDATA)
                    End If
            End Select

        End If
    End Sub

    Private Sub FormModuleSetting_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed

    End Sub

    Private Sub ButtonCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCancel.Click
        m_FormCloseFrom = enumFormCloseFrom.CANCEL
        Me.Close()
    End Sub

    Private Sub ButtonOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOk.Click
        Dim i As Integer
        Dim j As Integer
        Dim c As System.Windows.Forms.Control = Nothing
        Dim bRet As Boolean = False

        ' This must be set before Close, because FormClosing reads it to keep the edits instead of
        ' prompting.
        m_FormCloseFrom = enumFormCloseFrom.OK

        For i = 0 To 7
            UpdatePagingCh(i)
        Next

        ' The returned flag is not checked; the loops below make 8 by 8 = 64 calls, with j as the
        ' first argument and i as the second.
        bRet = ClassWindowManager.GetInstance().GetUserControl("UserControlCrossPoint", 2, c)

        For j = 0 To 7
            For i = 0 To 7
                CType(c, UserControlCrossPoint).UpdateCrossPointGainOff(j, i)
            Next
        Next

        FormBase.UpdateDisplay()

        Me.Close()
    End Sub

    Private Sub InitFormControls()
        ' An oversize width is clipped to SCREEN_WIDTH and the form is moved to the left edge;
        ' height is handled the same way below.
        If Me.Width > SCREEN_WIDTH Then
            Me.Width = SCREEN_WIDTH
            Me.Left = 0
        End If
        If Me.Height > SCREEN_HEIGHT Then
            Me.Height = SCREEN_HEIGHT
            Me.Top = 0
        End If

        Me.Text = My.Resources.Key_TitleModuleSetting
        Me.ButtonOk.Text = My.Resources.Key_ButtonOk
        Me.ButtonCancel.Text = My.Resources.Key_ButtonCancel
    End Sub
End Class
