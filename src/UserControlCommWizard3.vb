''' <summary>
''' Step 3 of the serial setting wizard: automatic search, or the port and baud rate picked by hand.
''' The choice goes straight into m_ConnectAuto and m_SetData.Comm, which the test on Next uses.
''' </summary>
Public Class UserControlCommWizard3

    Public Sub New()
        InitializeComponent()
        InitFormControls()
        ShowSetting()
    End Sub

    Private Sub InitFormControls()
        Me.LabelTitle.Text = My.Resources.Key_CommSerialPortSetting
        Me.LabelMsg.Text = My.Resources.Key_CommSerialPortSet
        Me.RadioButtonAuto.Text = My.Resources.Key_CommAuto
        Me.RadioButtonManual.Text = My.Resources.Key_CommManual
        Me.LabelBaudrate.Text = My.Resources.Key_CommBaudrate
        Me.LabelRate.Text = My.Resources.Key_CommSetTransmissionRate
        ' The ports the automatic search can try (indexes 0 to 11) and the rates of the baud indexes.
        Dim comm As New ClassCommData
        For i As Integer = 0 To 11
            Me.ComboBoxPort.Items.Add(GetCommComNo(i))
        Next
        For i As Integer = 0 To 4
            comm.Baudrate = i
            Me.ComboBoxBaudrate.Items.Add(comm.BaudrateValue.ToString())
        Next
    End Sub

    Private Sub ShowSetting()
        Me.ComboBoxPort.SelectedIndex = m_SetData.Comm.PortNo
        Me.ComboBoxBaudrate.SelectedIndex = m_SetData.Comm.Baudrate
        Me.RadioButtonAuto.Checked = m_ConnectAuto
        Me.RadioButtonManual.Checked = Not m_ConnectAuto
    End Sub

    ' An automatic search may have changed the setting since the step was last shown.
    Private Sub UserControlCommWizard3_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Me.Visible Then ShowSetting()
    End Sub

    Private Sub RadioButtonAuto_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButtonAuto.CheckedChanged
        m_ConnectAuto = Me.RadioButtonAuto.Checked
        Me.ComboBoxPort.Enabled = Not m_ConnectAuto
        Me.ComboBoxBaudrate.Enabled = Not m_ConnectAuto
    End Sub

    Private Sub ComboBoxPort_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxPort.SelectedIndexChanged
        If Me.ComboBoxPort.SelectedIndex >= 0 Then m_SetData.Comm.PortNo = Me.ComboBoxPort.SelectedIndex
    End Sub

    Private Sub ComboBoxBaudrate_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxBaudrate.SelectedIndexChanged
        If Me.ComboBoxBaudrate.SelectedIndex >= 0 Then m_SetData.Comm.Baudrate = Me.ComboBoxBaudrate.SelectedIndex
    End Sub

    ''' <summary>
    ''' The number of the chosen port (n of COMn), 0 when none is chosen. FormCommWizard enables Next
    ''' on this step only when it is above 0.
    ''' </summary>
    Public ReadOnly Property CommPortNum() As Integer
        Get
            Return Me.ComboBoxPort.SelectedIndex + 1
        End Get
    End Property

End Class
