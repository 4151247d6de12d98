<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UserControlCommWizard3
    Inherits System.Windows.Forms.UserControl

    'UserControl はコンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.LabelTitle = New System.Windows.Forms.Label()
        Me.LabelMsg = New System.Windows.Forms.Label()
        Me.RadioButtonAuto = New System.Windows.Forms.RadioButton()
        Me.RadioButtonManual = New System.Windows.Forms.RadioButton()
        Me.ComboBoxPort = New System.Windows.Forms.ComboBox()
        Me.LabelBaudrate = New System.Windows.Forms.Label()
        Me.ComboBoxBaudrate = New System.Windows.Forms.ComboBox()
        Me.LabelRate = New System.Windows.Forms.Label()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PictureBox2
        '
        Me.PictureBox2.BackgroundImage = Global.A9000M2.My.Resources.Resources.OrangeMark
        Me.PictureBox2.Location = New System.Drawing.Point(18, 9)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(12, 11)
        Me.PictureBox2.TabIndex = 0
        Me.PictureBox2.TabStop = False
        '
        'LabelTitle
        '
        Me.LabelTitle.BackColor = System.Drawing.Color.Transparent
        Me.LabelTitle.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTitle.ForeColor = System.Drawing.Color.White
        Me.LabelTitle.Location = New System.Drawing.Point(34, 5)
        Me.LabelTitle.Name = "LabelTitle"
        Me.LabelTitle.Size = New System.Drawing.Size(276, 19)
        Me.LabelTitle.TabIndex = 1
        Me.LabelTitle.Text = "Serial Port Setting"
        Me.LabelTitle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelMsg
        '
        Me.LabelMsg.BackColor = System.Drawing.Color.Transparent
        Me.LabelMsg.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelMsg.ForeColor = System.Drawing.Color.White
        Me.LabelMsg.Location = New System.Drawing.Point(80, 38)
        Me.LabelMsg.Name = "LabelMsg"
        Me.LabelMsg.Size = New System.Drawing.Size(540, 28)
        Me.LabelMsg.TabIndex = 2
        Me.LabelMsg.Text = "Set the serial communication"
        '
        'RadioButtonAuto
        '
        Me.RadioButtonAuto.BackColor = System.Drawing.Color.Transparent
        Me.RadioButtonAuto.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.RadioButtonAuto.ForeColor = System.Drawing.Color.White
        Me.RadioButtonAuto.Location = New System.Drawing.Point(100, 82)
        Me.RadioButtonAuto.Name = "RadioButtonAuto"
        Me.RadioButtonAuto.Size = New System.Drawing.Size(200, 26)
        Me.RadioButtonAuto.TabIndex = 3
        Me.RadioButtonAuto.Text = "Auto"
        Me.RadioButtonAuto.UseVisualStyleBackColor = False
        '
        'RadioButtonManual
        '
        Me.RadioButtonManual.BackColor = System.Drawing.Color.Transparent
        Me.RadioButtonManual.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.RadioButtonManual.ForeColor = System.Drawing.Color.White
        Me.RadioButtonManual.Location = New System.Drawing.Point(100, 116)
        Me.RadioButtonManual.Name = "RadioButtonManual"
        Me.RadioButtonManual.Size = New System.Drawing.Size(200, 26)
        Me.RadioButtonManual.TabIndex = 4
        Me.RadioButtonManual.Text = "Select manually"
        Me.RadioButtonManual.UseVisualStyleBackColor = False
        '
        'ComboBoxPort
        '
        Me.ComboBoxPort.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxPort.Location = New System.Drawing.Point(320, 118)
        Me.ComboBoxPort.Name = "ComboBoxPort"
        Me.ComboBoxPort.Size = New System.Drawing.Size(120, 23)
        Me.ComboBoxPort.TabIndex = 5
        '
        'LabelBaudrate
        '
        Me.LabelBaudrate.BackColor = System.Drawing.Color.Transparent
        Me.LabelBaudrate.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.LabelBaudrate.ForeColor = System.Drawing.Color.White
        Me.LabelBaudrate.Location = New System.Drawing.Point(118, 152)
        Me.LabelBaudrate.Name = "LabelBaudrate"
        Me.LabelBaudrate.Size = New System.Drawing.Size(190, 26)
        Me.LabelBaudrate.TabIndex = 6
        Me.LabelBaudrate.Text = "Baudrate"
        Me.LabelBaudrate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ComboBoxBaudrate
        '
        Me.ComboBoxBaudrate.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxBaudrate.Location = New System.Drawing.Point(320, 154)
        Me.ComboBoxBaudrate.Name = "ComboBoxBaudrate"
        Me.ComboBoxBaudrate.Size = New System.Drawing.Size(120, 23)
        Me.ComboBoxBaudrate.TabIndex = 7
        '
        'LabelRate
        '
        Me.LabelRate.BackColor = System.Drawing.Color.Transparent
        Me.LabelRate.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LabelRate.ForeColor = System.Drawing.Color.White
        Me.LabelRate.Location = New System.Drawing.Point(118, 188)
        Me.LabelRate.Name = "LabelRate"
        Me.LabelRate.Size = New System.Drawing.Size(500, 22)
        Me.LabelRate.TabIndex = 8
        Me.LabelRate.Text = "Set transmission rate for both"
        Me.LabelRate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'UserControlCommWizard3
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.BackColor = System.Drawing.Color.Black
        Me.BackgroundImage = Global.A9000M2.My.Resources.Resources.back_10pix
        Me.Controls.Add(Me.LabelRate)
        Me.Controls.Add(Me.ComboBoxBaudrate)
        Me.Controls.Add(Me.LabelBaudrate)
        Me.Controls.Add(Me.ComboBoxPort)
        Me.Controls.Add(Me.RadioButtonManual)
        Me.Controls.Add(Me.RadioButtonAuto)
        Me.Controls.Add(Me.LabelMsg)
        Me.Controls.Add(Me.LabelTitle)
        Me.Controls.Add(Me.PictureBox2)
        Me.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "UserControlCommWizard3"
        Me.Size = New System.Drawing.Size(670, 250)
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents LabelTitle As System.Windows.Forms.Label
    Friend WithEvents LabelMsg As System.Windows.Forms.Label
    Friend WithEvents RadioButtonAuto As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonManual As System.Windows.Forms.RadioButton
    Friend WithEvents ComboBoxPort As System.Windows.Forms.ComboBox
    Friend WithEvents LabelBaudrate As System.Windows.Forms.Label
    Friend WithEvents ComboBoxBaudrate As System.Windows.Forms.ComboBox
    Friend WithEvents LabelRate As System.Windows.Forms.Label

End Class
