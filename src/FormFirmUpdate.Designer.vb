<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormFirmUpdate
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormFirmUpdate))
		Me.GroupBoxMessage = New System.Windows.Forms.GroupBox()
		Me.ListBoxMessage = New System.Windows.Forms.ListBox()
		Me.GroupBoxDownloadFile = New System.Windows.Forms.GroupBox()
		Me.LabelDownloadFile = New System.Windows.Forms.Label()
		Me.ButtonBrowse = New System.Windows.Forms.Button()
		Me.ButtonClose = New System.Windows.Forms.Button()
		Me.ButtonStart = New System.Windows.Forms.Button()
		Me.TextBoxDownloadFile = New System.Windows.Forms.TextBox()
		Me.GroupBoxMessage.SuspendLayout()
		Me.GroupBoxDownloadFile.SuspendLayout()
		Me.SuspendLayout()
		'
		'GroupBoxMessage
		'
		Me.GroupBoxMessage.BackgroundImage = CType(resources.GetObject("GroupBoxMessage.BackgroundImage"), System.Drawing.Image)
		Me.GroupBoxMessage.Controls.Add(Me.ListBoxMessage)
		Me.GroupBoxMessage.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
		Me.GroupBoxMessage.ForeColor = System.Drawing.Color.White
		Me.GroupBoxMessage.Location = New System.Drawing.Point(14, 116)
		Me.GroupBoxMessage.Name = "GroupBoxMessage"
		Me.GroupBoxMessage.Size = New System.Drawing.Size(544, 164)
		Me.GroupBoxMessage.TabIndex = 3
		Me.GroupBoxMessage.TabStop = False
		Me.GroupBoxMessage.Text = "Message"
		'
		'ListBoxMessage
		'
		Me.ListBoxMessage.FormattingEnabled = True
		Me.ListBoxMessage.ItemHeight = 15
		Me.ListBoxMessage.Location = New System.Drawing.Point(11, 22)
		Me.ListBoxMessage.Name = "ListBoxMessage"
		Me.ListBoxMessage.Size = New System.Drawing.Size(523, 124)
		Me.ListBoxMessage.TabIndex = 0
		'
		'GroupBoxDownloadFile
		'
		Me.GroupBoxDownloadFile.BackgroundImage = CType(resources.GetObject("GroupBoxDownloadFile.BackgroundImage"), System.Drawing.Image)
		Me.GroupBoxDownloadFile.Controls.Add(Me.TextBoxDownloadFile)
		Me.GroupBoxDownloadFile.Controls.Add(Me.LabelDownloadFile)
		Me.GroupBoxDownloadFile.Controls.Add(Me.ButtonBrowse)
		Me.GroupBoxDownloadFile.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
		Me.GroupBoxDownloadFile.ForeColor = System.Drawing.Color.White
		Me.GroupBoxDownloadFile.Location = New System.Drawing.Point(14, 8)
		Me.GroupBoxDownloadFile.Name = "GroupBoxDownloadFile"
		Me.GroupBoxDownloadFile.Size = New System.Drawing.Size(544, 75)
		Me.GroupBoxDownloadFile.TabIndex = 1
		Me.GroupBoxDownloadFile.TabStop = False
		Me.GroupBoxDownloadFile.Text = "Download File"
		'
		'LabelDownloadFile
		'
		Me.LabelDownloadFile.AutoEllipsis = True
		Me.LabelDownloadFile.BackColor = System.Drawing.Color.White
		Me.LabelDownloadFile.ForeColor = System.Drawing.Color.Black
		Me.LabelDownloadFile.Location = New System.Drawing.Point(12, 14)
		Me.LabelDownloadFile.MinimumSize = New System.Drawing.Size(304, 18)
		Me.LabelDownloadFile.Name = "LabelDownloadFile"
		Me.LabelDownloadFile.Size = New System.Drawing.Size(445, 18)
		Me.LabelDownloadFile.TabIndex = 6
		Me.LabelDownloadFile.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.LabelDownloadFile.Visible = False
		'
		'ButtonBrowse
		'
		Me.ButtonBrowse.BackColor = System.Drawing.Color.Transparent
		Me.ButtonBrowse.BackgroundImage = Global.A9000M2.My.Resources.Resources.ButtonBlue
		Me.ButtonBrowse.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.ButtonBrowse.FlatStyle = System.Windows.Forms.FlatStyle.Popup
		Me.ButtonBrowse.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ButtonBrowse.ForeColor = System.Drawing.Color.White
		Me.ButtonBrowse.Location = New System.Drawing.Point(457, 31)
		Me.ButtonBrowse.Name = "ButtonBrowse"
		Me.ButtonBrowse.Size = New System.Drawing.Size(77, 22)
		Me.ButtonBrowse.TabIndex = 1
		Me.ButtonBrowse.Text = "Browse..."
		Me.ButtonBrowse.UseVisualStyleBackColor = False
		'
		'ButtonClose
		'
		Me.ButtonClose.BackColor = System.Drawing.Color.Transparent
		Me.ButtonClose.BackgroundImage = Global.A9000M2.My.Resources.Resources.ButtonBlue
		Me.ButtonClose.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.ButtonClose.FlatStyle = System.Windows.Forms.FlatStyle.Popup
		Me.ButtonClose.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ButtonClose.ForeColor = System.Drawing.Color.White
		Me.ButtonClose.Location = New System.Drawing.Point(470, 296)
		Me.ButtonClose.Name = "ButtonClose"
		Me.ButtonClose.Size = New System.Drawing.Size(77, 22)
		Me.ButtonClose.TabIndex = 4
		Me.ButtonClose.Text = "CLOSE"
		Me.ButtonClose.UseVisualStyleBackColor = False
		'
		'ButtonStart
		'
		Me.ButtonStart.BackColor = System.Drawing.Color.Transparent
		Me.ButtonStart.BackgroundImage = Global.A9000M2.My.Resources.Resources.ButtonBlue
		Me.ButtonStart.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.ButtonStart.FlatStyle = System.Windows.Forms.FlatStyle.Popup
		Me.ButtonStart.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ButtonStart.ForeColor = System.Drawing.Color.White
		Me.ButtonStart.Location = New System.Drawing.Point(471, 89)
		Me.ButtonStart.Name = "ButtonStart"
		Me.ButtonStart.Size = New System.Drawing.Size(77, 22)
		Me.ButtonStart.TabIndex = 2
		Me.ButtonStart.Text = "START"
		Me.ButtonStart.UseVisualStyleBackColor = False
		'
		'TextBoxDownloadFile
		'
		Me.TextBoxDownloadFile.ForeColor = System.Drawing.Color.Black
		Me.TextBoxDownloadFile.Location = New System.Drawing.Point(12, 32)
		Me.TextBoxDownloadFile.Name = "TextBoxDownloadFile"
		Me.TextBoxDownloadFile.Size = New System.Drawing.Size(445, 21)
		Me.TextBoxDownloadFile.TabIndex = 7
		'
		'FormFirmUpdate
		'
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
		Me.BackColor = System.Drawing.Color.Black
		Me.BackgroundImage = Global.A9000M2.My.Resources.Resources.back_10pix
		Me.ClientSize = New System.Drawing.Size(572, 326)
		Me.Controls.Add(Me.ButtonStart)
		Me.Controls.Add(Me.ButtonClose)
		Me.Controls.Add(Me.GroupBoxMessage)
		Me.Controls.Add(Me.GroupBoxDownloadFile)
		Me.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "FormFirmUpdate"
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
		Me.Text = "Firmware Update"
		Me.GroupBoxMessage.ResumeLayout(False)
		Me.GroupBoxDownloadFile.ResumeLayout(False)
		Me.GroupBoxDownloadFile.PerformLayout()
		Me.ResumeLayout(False)

	End Sub
	Friend WithEvents GroupBoxMessage As System.Windows.Forms.GroupBox
	Friend WithEvents ListBoxMessage As System.Windows.Forms.ListBox
	Friend WithEvents GroupBoxDownloadFile As System.Windows.Forms.GroupBox
	Friend WithEvents ButtonBrowse As System.Windows.Forms.Button
	Friend WithEvents ButtonClose As System.Windows.Forms.Button
	Friend WithEvents ButtonStart As System.Windows.Forms.Button
	Friend WithEvents LabelDownloadFile As System.Windows.Forms.Label
	Friend WithEvents TextBoxDownloadFile As System.Windows.Forms.TextBox
End Class
