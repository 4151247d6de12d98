''' <summary>
''' Shows and edits a key-lock setting held in m_SetData.Keylock: eight input and eight output
''' channel locks, utility, power, an "All" flag and a password. The constructor fills the label
''' captions, and Load copies the stored values into the controls through UpdateDisplay. The
''' CheckedChanged and TextChanged handlers write control changes back into m_SetData.Keylock. Each
''' handler writes only when the value differs, because the Update routines set the same controls
''' and so raise these events again. Turning "All" on or off rewrites every lock and then redraws
''' all of them.
''' </summary>
Public Class UserControlKeyLock

    '   Label Text Function
    Private Sub InitFormControls()
        ' Channel labels are numbered from one while the array is zero-based, so index 0 shows the
        ' key_Ch text followed by "1" and index 7 shows it followed by "8".
        Dim ary() As Label = New Label() {Me.LabelCh1, Me.LabelCh2, Me.LabelCh3, Me.LabelCh4, _
                                         Me.LabelCh5, Me.LabelCh6, Me.LabelCh7, Me.LabelCh8}
        Me.Text = My.Resources.Key_TitleKeyLock
        Me.LabelKeyLock.Text = My.Resources.Key_KeyLock
        Me.LabelAll.Text = My.Resources.key_All

        Dim i As Integer
        For i = LBound(ary) To UBound(ary)
            ary(i).Text = My.Resources.key_Ch + (i + 1).ToString
        Next

        Me.LabelInput.Text = My.Resources.key_Input
        Me.LabelOutput.Text = My.Resources.key_Output
        Me.LabelUtility.Text = My.Resources.key_Utility
        Me.LabelPower.Text = My.Resources.key_Power
        Me.LabelPassword.Text = My.Resources.key_Password
        Me.LabelPasswordComment.Text = My.Resources.key_PasswordComment

        Me.LabelSuggestion.Text = My.Resources.Key_KeylockSuggestion

    End Sub

    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.InitFormControls()

    End Sub

    Private Sub UserControlKeyLock_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If m_SetData Is Nothing Then
            Exit Sub
        End If
        Me.UpdateDisplay()
    End Sub

    ''' <summary>
    ''' Setting CheckBoxKeyAll.Checked in UpdateKeylockAll raises this event again, and the equality
    ''' check ends that second call. The handler then copies the new All value into all eight
    ''' inputs, all eight outputs, utility and power before redrawing them.
    ''' </summary>
    Private Sub CheckBoxKeyAll_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxKeyAll.CheckedChanged
        Dim obj As CheckBox = CType(sender, CheckBox)
        If m_SetData.Keylock.All = obj.Checked Then
            Exit Sub
        End If

        m_SetData.Keylock.All = obj.Checked

        Dim i As Integer
        For i = 0 To 7
            m_SetData.Keylock.Input(i) = m_SetData.Keylock.All
        Next

        For i = 0 To 7
            m_SetData.Keylock.Output(i) = m_SetData.Keylock.All
        Next

        m_SetData.Keylock.Utility = m_SetData.Keylock.All
        m_SetData.Keylock.Power = m_SetData.Keylock.All

        ' Redrawing sets each channel box's Checked value, which raises that box's handler. Those
        ' handlers find the stored value already equal and leave it unchanged.
        Me.UpdateKeylockAll()

    End Sub

    Private Sub CheckBoxKeyIn_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxKeyIn1.CheckedChanged, CheckBoxKeyIn2.CheckedChanged, CheckBoxKeyIn3.CheckedChanged, CheckBoxKeyIn4.CheckedChanged, CheckBoxKeyIn5.CheckedChanged, CheckBoxKeyIn6.CheckedChanged, CheckBoxKeyIn7.CheckedChanged, CheckBoxKeyIn8.CheckedChanged

        Dim obj As CheckBox = CType(sender, CheckBox)
        ' The channel index comes from the number in the control's name, made zero-based. For
        ' example, a returned 3 gives idx 2.
        Dim no As Integer = GetStringNumber(obj.Name)
        Dim idx As Integer = no - 1
        If Not m_SetData.Keylock.Input(idx) = obj.Checked Then
            m_SetData.Keylock.Input(idx) = obj.Checked
        End If

    End Sub

    Private Sub CheckBoxKeyOut_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxKeyOut1.CheckedChanged, CheckBoxKeyOut2.CheckedChanged, CheckBoxKeyOut3.CheckedChanged, CheckBoxKeyOut4.CheckedChanged, CheckBoxKeyOut5.CheckedChanged, CheckBoxKeyOut6.CheckedChanged, CheckBoxKeyOut7.CheckedChanged, CheckBoxKeyOut8.CheckedChanged
        Dim obj As CheckBox = CType(sender, CheckBox)
        Dim no As Integer = GetStringNumber(obj.Name)
        Dim idx As Integer = no - 1
        If Not m_SetData.Keylock.Output(idx) = obj.Checked Then
            m_SetData.Keylock.Output(idx) = obj.Checked
        End If
    End Sub

    Private Sub CheckBoxKeyUtility_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxKeyUtility.CheckedChanged
        Dim obj As CheckBox = CType(sender, CheckBox)
        If Not m_SetData.Keylock.Utility = obj.Checked Then
            m_SetData.Keylock.Utility = obj.Checked
        End If
    End Sub

    Private Sub CheckBoxKeyPower_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxKeyPower.CheckedChanged
        Dim obj As CheckBox = CType(sender, CheckBox)
        If Not m_SetData.Keylock.Power = obj.Checked Then
            m_SetData.Keylock.Power = obj.Checked
        End If
    End Sub

    Private Sub TextBoxPassword_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxPassword.TextChanged
        Dim obj As TextBox = CType(sender, TextBox)
        ' After CheckPassword runs, the caret is moved to the end of the text and the text is
        ' stored when it differs. Because UpdateKeylockPassword assigns this text, this handler
        ' also runs when the display is refreshed.
        CheckPassword(obj.Text)
        obj.SelectionStart = obj.TextLength
        If Not m_SetData.Keylock.Password.CompareTo(obj.Text) = 0 Then
            m_SetData.Keylock.Password = obj.Text
        End If
    End Sub

    '   Display Function
    Private Sub UpdateDisplay()
        ' Load checks for a null m_SetData too, but this guard also covers any other caller.
        If m_SetData Is Nothing Then
            Exit Sub
        End If
        Me.UpdateKeylockAll()
        Me.UpdateKeylockPassword()
    End Sub

    Private Sub UpdateKeylockAll()
        On Error GoTo ErrorHandler
        ' Any error in this routine or in its sub-steps that is not handled there jumps to the
        ' message box instead of propagating to the caller.
        Me.CheckBoxKeyAll.Checked = m_SetData.Keylock.All

        Dim ch As Integer

        ' Input and output channels are refreshed one index at a time. Each call checks the index
        ' and decides by itself whether that channel is available.
        For ch = 0 To 7
            Me.UpdateKeylockInput(ch)
        Next

        For ch = 0 To 7
            Me.UpdateKeylockOutput(ch)
        Next

        Me.UpdateKeylockutility()
        Me.UpdateKeylockPower()

        Exit Sub

ErrorHandler:
        MsgBox("ERROR:UpdateKeylockAll key all=" + m_SetData.Keylock.All.ToString)
    End Sub

    Private Sub UpdateKeylockInput(ByVal idx As Integer)
        ' Indexes outside 0..7 are ignored without a message, which matches the eight checkboxes
        ' below.
        If idx < 0 Or idx > 7 Then
            Exit Sub
        End If

        On Error GoTo ErrorHandler

        Dim objs() As CheckBox = New CheckBox() {Me.CheckBoxKeyIn1, Me.CheckBoxKeyIn2, Me.CheckBoxKeyIn3, Me.CheckBoxKeyIn4, Me.CheckBoxKeyIn5, Me.CheckBoxKeyIn6, Me.CheckBoxKeyIn7, Me.CheckBoxKeyIn8}

        ' For an unavailable channel the box is cleared and disabled. If it was checked, clearing
        ' it raises CheckBoxKeyIn_CheckedChanged, which stores False in Keylock.Input(idx). For an
        ' available channel, the box is disabled only while All is set.
        If True = m_SetData.EnabledInputCh(idx, True, True, True, True) Then
            objs(idx).Checked = m_SetData.Keylock.Input(idx)
            objs(idx).Enabled = Not m_SetData.Keylock.All
        Else
            objs(idx).Checked = False
            objs(idx).Enabled = False
        End If

        Exit Sub

ErrorHandler:
        MsgBox("ERROR:UpdateKeylockInput input index=" + idx.ToString + ", key input=" + m_SetData.Keylock.Input(idx).ToString)

    End Sub

    Private Sub UpdateKeylockOutput(ByVal idx As Integer)
        If idx < 0 Or idx > 7 Then
            Exit Sub
        End If

        On Error GoTo ErrorHandler

        Dim objs() As CheckBox = New CheckBox() {Me.CheckBoxKeyOut1, Me.CheckBoxKeyOut2, Me.CheckBoxKeyOut3, Me.CheckBoxKeyOut4, Me.CheckBoxKeyOut5, Me.CheckBoxKeyOut6, Me.CheckBoxKeyOut7, Me.CheckBoxKeyOut8}

        ' This follows the same rule as the inputs. An unavailable output channel is shown cleared
        ' and disabled, and clearing a checked box also writes False back into
        ' Keylock.Output(idx).
        If True = m_SetData.EnabledOutputCh(idx, True) Then
            objs(idx).Checked = m_SetData.Keylock.Output(idx)
            objs(idx).Enabled = Not m_SetData.Keylock.All
        Else
            objs(idx).Checked = False
            objs(idx).Enabled = False
        End If

        Exit Sub

ErrorHandler:
        MsgBox("ERROR:UpdateKeylockOutput output index=" + idx.ToString + ", key output=" + m_SetData.Keylock.Output(idx).ToString)

    End Sub

    Private Sub UpdateKeylockutility()
        On Error GoTo ErrorHandler

        Me.CheckBoxKeyUtility.Checked = m_SetData.Keylock.Utility
        ' Utility and power are always available. They are greyed out only while All is on,
        ' because All then decides their value.
        Me.CheckBoxKeyUtility.Enabled = Not m_SetData.Keylock.All

        Exit Sub

ErrorHandler:
        MsgBox("ERROR:UpdateKeylockutility key utility=" + m_SetData.Keylock.Utility.ToString)

    End Sub

    Private Sub UpdateKeylockPower()
        On Error GoTo ErrorHandler

        Me.CheckBoxKeyPower.Checked = m_SetData.Keylock.Power
        Me.CheckBoxKeyPower.Enabled = Not m_SetData.Keylock.All

        Exit Sub

ErrorHandler:
        MsgBox("ERROR:UpdateKeylockPower key power=" + m_SetData.Keylock.Power.ToString)

    End Sub

    Private Sub UpdateKeylockPassword()
        On Error GoTo ErrorHandler

        ' Assigning the text raises TextBoxPassword_TextChanged. That handler runs CheckPassword
        ' on the stored value and compares it before writing anything back.
        Me.TextBoxPassword.Text = m_SetData.Keylock.Password

        Exit Sub

ErrorHandler:
        MsgBox("ERROR:UpdateKeylockPassword key password=" + m_SetData.Keylock.Password)

    End Sub

End Class
