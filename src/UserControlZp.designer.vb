<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UserControlZp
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

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UserControlZp))
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.LabelPreAnnounceTone = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.ComboBoxConnectTime = New ExComboBox()
        Me.LabelConnectTime = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.ComboBoxMode = New ExComboBox()
        Me.LabelMode = New System.Windows.Forms.Label()
        Me.CheckBoxPreAnnounceTone = New System.Windows.Forms.CheckBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.RadioButtonPagingMode3 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonPagingMode2 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonPagingMode1 = New System.Windows.Forms.RadioButton()
        Me.GroupBox2.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        'GroupBox2
        Me.GroupBox2.BackgroundImage = CType(resources.GetObject("GroupBox2.BackgroundImage"), System.Drawing.Image)
        Me.GroupBox2.Controls.Add(Me.LabelPreAnnounceTone)
        Me.GroupBox2.Controls.Add(Me.Panel2)
        Me.GroupBox2.Controls.Add(Me.Panel1)
        Me.GroupBox2.Controls.Add(Me.CheckBoxPreAnnounceTone)
        Me.GroupBox2.Location = New System.Drawing.Point(285, 110)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(328, 179)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.TabStop = False
        'LabelPreAnnounceTone
        Me.LabelPreAnnounceTone.BackColor = System.Drawing.Color.Transparent
        Me.LabelPreAnnounceTone.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelPreAnnounceTone.ForeColor = System.Drawing.Color.White
        Me.LabelPreAnnounceTone.Location = New System.Drawing.Point(56, 75)
        Me.LabelPreAnnounceTone.Name = "LabelPreAnnounceTone"
        Me.LabelPreAnnounceTone.Size = New System.Drawing.Size(264, 24)
        Me.LabelPreAnnounceTone.TabIndex = 3
        Me.LabelPreAnnounceTone.Text = "Pre Announce Tone"
        Me.LabelPreAnnounceTone.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'Panel2
        Me.Panel2.BackgroundImage = CType(resources.GetObject("Panel2.BackgroundImage"), System.Drawing.Image)
        Me.Panel2.Controls.Add(Me.ComboBoxConnectTime)
        Me.Panel2.Controls.Add(Me.LabelConnectTime)
        Me.Panel2.Location = New System.Drawing.Point(19, 121)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(301, 25)
        Me.Panel2.TabIndex = 4
        'ComboBoxConnectTime
        Me.ComboBoxConnectTime.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxConnectTime.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxConnectTime.Items.AddRange(New Object() {"30sec", "10min"})
        Me.ComboBoxConnectTime.Location = New System.Drawing.Point(136, 2)
        Me.ComboBoxConnectTime.Name = "ComboBoxConnectTime"
        Me.ComboBoxConnectTime.Size = New System.Drawing.Size(128, 22)
        Me.ComboBoxConnectTime.TabIndex = 1
        'LabelConnectTime
        Me.LabelConnectTime.BackColor = System.Drawing.Color.Transparent
        Me.LabelConnectTime.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelConnectTime.ForeColor = System.Drawing.Color.White
        Me.LabelConnectTime.Location = New System.Drawing.Point(32, 0)
        Me.LabelConnectTime.Name = "LabelConnectTime"
        Me.LabelConnectTime.Size = New System.Drawing.Size(98, 25)
        Me.LabelConnectTime.TabIndex = 0
        Me.LabelConnectTime.Text = "CONNECT TIME"
        Me.LabelConnectTime.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'Panel1
        Me.Panel1.BackgroundImage = CType(resources.GetObject("Panel1.BackgroundImage"), System.Drawing.Image)
        Me.Panel1.Controls.Add(Me.ComboBoxMode)
        Me.Panel1.Controls.Add(Me.LabelMode)
        Me.Panel1.Location = New System.Drawing.Point(18, 29)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(301, 25)
        Me.Panel1.TabIndex = 1
        'ComboBoxMode
        Me.ComboBoxMode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxMode.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxMode.Items.AddRange(New Object() {"PAGING PORT", "RING SIGNAL"})
        Me.ComboBoxMode.Location = New System.Drawing.Point(94, 2)
        Me.ComboBoxMode.Name = "ComboBoxMode"
        Me.ComboBoxMode.Size = New System.Drawing.Size(170, 22)
        Me.ComboBoxMode.TabIndex = 1
        'LabelMode
        Me.LabelMode.BackColor = System.Drawing.Color.Transparent
        Me.LabelMode.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelMode.ForeColor = System.Drawing.Color.White
        Me.LabelMode.Location = New System.Drawing.Point(32, 0)
        Me.LabelMode.Name = "LabelMode"
        Me.LabelMode.Size = New System.Drawing.Size(60, 25)
        Me.LabelMode.TabIndex = 0
        Me.LabelMode.Text = "MODE"
        Me.LabelMode.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'CheckBoxPreAnnounceTone
        Me.CheckBoxPreAnnounceTone.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxPreAnnounceTone.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBoxPreAnnounceTone.ForeColor = System.Drawing.Color.White
        Me.CheckBoxPreAnnounceTone.Location = New System.Drawing.Point(32, 75)
        Me.CheckBoxPreAnnounceTone.Name = "CheckBoxPreAnnounceTone"
        Me.CheckBoxPreAnnounceTone.Size = New System.Drawing.Size(16, 24)
        Me.CheckBoxPreAnnounceTone.TabIndex = 2
        Me.CheckBoxPreAnnounceTone.UseVisualStyleBackColor = False
        'GroupBox1
        Me.GroupBox1.BackgroundImage = CType(resources.GetObject("GroupBox1.BackgroundImage"), System.Drawing.Image)
        Me.GroupBox1.Controls.Add(Me.RadioButtonPagingMode3)
        Me.GroupBox1.Controls.Add(Me.RadioButtonPagingMode2)
        Me.GroupBox1.Controls.Add(Me.RadioButtonPagingMode1)
        Me.GroupBox1.Location = New System.Drawing.Point(158, 109)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(105, 179)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        'RadioButtonPagingMode3
        Me.RadioButtonPagingMode3.AutoSize = True
        Me.RadioButtonPagingMode3.BackColor = System.Drawing.Color.Transparent
        Me.RadioButtonPagingMode3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.RadioButtonPagingMode3.ForeColor = System.Drawing.Color.White
        Me.RadioButtonPagingMode3.Location = New System.Drawing.Point(17, 140)
        Me.RadioButtonPagingMode3.Name = "RadioButtonPagingMode3"
        Me.RadioButtonPagingMode3.Size = New System.Drawing.Size(66, 19)
        Me.RadioButtonPagingMode3.TabIndex = 3
        Me.RadioButtonPagingMode3.TabStop = True
        Me.RadioButtonPagingMode3.Text = "GROUP"
        Me.RadioButtonPagingMode3.UseVisualStyleBackColor = False
        'RadioButtonPagingMode2
        Me.RadioButtonPagingMode2.AutoSize = True
        Me.RadioButtonPagingMode2.BackColor = System.Drawing.Color.Transparent
        Me.RadioButtonPagingMode2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.RadioButtonPagingMode2.ForeColor = System.Drawing.Color.White
        Me.RadioButtonPagingMode2.Location = New System.Drawing.Point(17, 75)
        Me.RadioButtonPagingMode2.Name = "RadioButtonPagingMode2"
        Me.RadioButtonPagingMode2.Size = New System.Drawing.Size(57, 19)
        Me.RadioButtonPagingMode2.TabIndex = 2
        Me.RadioButtonPagingMode2.TabStop = True
        Me.RadioButtonPagingMode2.Text = "AUTO"
        Me.RadioButtonPagingMode2.UseVisualStyleBackColor = False
        'RadioButtonPagingMode1
        Me.RadioButtonPagingMode1.AutoSize = True
        Me.RadioButtonPagingMode1.BackColor = System.Drawing.Color.Transparent
        Me.RadioButtonPagingMode1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.RadioButtonPagingMode1.ForeColor = System.Drawing.Color.White
        Me.RadioButtonPagingMode1.Location = New System.Drawing.Point(17, 13)
        Me.RadioButtonPagingMode1.Name = "RadioButtonPagingMode1"
        Me.RadioButtonPagingMode1.Size = New System.Drawing.Size(74, 19)
        Me.RadioButtonPagingMode1.TabIndex = 1
        Me.RadioButtonPagingMode1.TabStop = True
        Me.RadioButtonPagingMode1.Text = "MANUAL"
        Me.RadioButtonPagingMode1.UseVisualStyleBackColor = False
        'UserControlZp
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.BackColor = System.Drawing.Color.Black
        Me.BackgroundImage = Global.A9000M2.My.Resources.Resources.back_10pix
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "UserControlZp"
        Me.Size = New System.Drawing.Size(770, 408)
        Me.GroupBox2.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents LabelPreAnnounceTone As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents ComboBoxConnectTime As System.Windows.Forms.ComboBox
    Friend WithEvents LabelConnectTime As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents ComboBoxMode As System.Windows.Forms.ComboBox
    Friend WithEvents LabelMode As System.Windows.Forms.Label
    Friend WithEvents CheckBoxPreAnnounceTone As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButtonPagingMode3 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonPagingMode2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonPagingMode1 As System.Windows.Forms.RadioButton

End Class
