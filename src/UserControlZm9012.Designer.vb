<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UserControlZm9012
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

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.PanelCh1 = New System.Windows.Forms.Panel
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.LabelAdr = New System.Windows.Forms.Label
        Me.PanelCh1CIn = New System.Windows.Forms.Panel
        Me.PanelLine8 = New System.Windows.Forms.Panel
        Me.RadioButtonVolLed8 = New System.Windows.Forms.RadioButton
        Me.CheckBoxAlloc8 = New System.Windows.Forms.CheckBox
        Me.LabelNo8 = New System.Windows.Forms.Label
        Me.PanelLine4 = New System.Windows.Forms.Panel
        Me.RadioButtonVolLed4 = New System.Windows.Forms.RadioButton
        Me.CheckBoxAlloc4 = New System.Windows.Forms.CheckBox
        Me.LabelNo4 = New System.Windows.Forms.Label
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.PictureBox4 = New System.Windows.Forms.PictureBox
        Me.PanelLine7 = New System.Windows.Forms.Panel
        Me.RadioButtonVolLed7 = New System.Windows.Forms.RadioButton
        Me.CheckBoxAlloc7 = New System.Windows.Forms.CheckBox
        Me.LabelNo7 = New System.Windows.Forms.Label
        Me.PanelLine3 = New System.Windows.Forms.Panel
        Me.RadioButtonVolLed3 = New System.Windows.Forms.RadioButton
        Me.CheckBoxAlloc3 = New System.Windows.Forms.CheckBox
        Me.LabelNo3 = New System.Windows.Forms.Label
        Me.PanelLine6 = New System.Windows.Forms.Panel
        Me.RadioButtonVolLed6 = New System.Windows.Forms.RadioButton
        Me.CheckBoxAlloc6 = New System.Windows.Forms.CheckBox
        Me.LabelNo6 = New System.Windows.Forms.Label
        Me.PanelLine2 = New System.Windows.Forms.Panel
        Me.RadioButtonVolLed2 = New System.Windows.Forms.RadioButton
        Me.CheckBoxAlloc2 = New System.Windows.Forms.CheckBox
        Me.LabelNo2 = New System.Windows.Forms.Label
        Me.PanelLine5 = New System.Windows.Forms.Panel
        Me.RadioButtonVolLed5 = New System.Windows.Forms.RadioButton
        Me.CheckBoxAlloc5 = New System.Windows.Forms.CheckBox
        Me.LabelNo5 = New System.Windows.Forms.Label
        Me.LabelVolLed = New System.Windows.Forms.Label
        Me.LabelAssignedCh = New System.Windows.Forms.Label
        Me.PanelLine1 = New System.Windows.Forms.Panel
        Me.RadioButtonVolLed1 = New System.Windows.Forms.RadioButton
        Me.CheckBoxAlloc1 = New System.Windows.Forms.CheckBox
        Me.LabelNo1 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.RadioButtonVolOut = New System.Windows.Forms.RadioButton
        Me.RadioButtonVolIn = New System.Windows.Forms.RadioButton
        Me.PictureBoxFig = New System.Windows.Forms.PictureBox
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.LabelTitle = New System.Windows.Forms.Label
        Me.PanelCh1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.PanelCh1CIn.SuspendLayout()
        Me.PanelLine8.SuspendLayout()
        Me.PanelLine4.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelLine7.SuspendLayout()
        Me.PanelLine3.SuspendLayout()
        Me.PanelLine6.SuspendLayout()
        Me.PanelLine2.SuspendLayout()
        Me.PanelLine5.SuspendLayout()
        Me.PanelLine1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.PictureBoxFig, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelCh1
        '
        Me.PanelCh1.BackgroundImage = My.Resources.Resources.RemoteGroupBack
        Me.PanelCh1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelCh1.Controls.Add(Me.GroupBox2)
        Me.PanelCh1.Controls.Add(Me.PanelCh1CIn)
        Me.PanelCh1.Controls.Add(Me.GroupBox1)
        Me.PanelCh1.Controls.Add(Me.PictureBoxFig)
        Me.PanelCh1.Location = New System.Drawing.Point(15, 30)
        Me.PanelCh1.Name = "PanelCh1"
        Me.PanelCh1.Size = New System.Drawing.Size(735, 358)
        Me.PanelCh1.TabIndex = 92
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox2.Controls.Add(Me.LabelAdr)
        Me.GroupBox2.Location = New System.Drawing.Point(19, 2)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(123, 41)
        Me.GroupBox2.TabIndex = 83
        Me.GroupBox2.TabStop = False
        '
        'LabelAdr
        '
        Me.LabelAdr.BackColor = System.Drawing.Color.Transparent
        Me.LabelAdr.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelAdr.ForeColor = System.Drawing.Color.White
        Me.LabelAdr.Location = New System.Drawing.Point(13, 14)
        Me.LabelAdr.Name = "LabelAdr"
        Me.LabelAdr.Size = New System.Drawing.Size(100, 19)
        Me.LabelAdr.TabIndex = 89
        Me.LabelAdr.Text = "ADDRESS = 2"
        Me.LabelAdr.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelCh1CIn
        '
        Me.PanelCh1CIn.BackColor = System.Drawing.Color.Transparent
        Me.PanelCh1CIn.Controls.Add(Me.PanelLine8)
        Me.PanelCh1CIn.Controls.Add(Me.PanelLine4)
        Me.PanelCh1CIn.Controls.Add(Me.PictureBox3)
        Me.PanelCh1CIn.Controls.Add(Me.PictureBox4)
        Me.PanelCh1CIn.Controls.Add(Me.PanelLine7)
        Me.PanelCh1CIn.Controls.Add(Me.PanelLine3)
        Me.PanelCh1CIn.Controls.Add(Me.PanelLine6)
        Me.PanelCh1CIn.Controls.Add(Me.PanelLine2)
        Me.PanelCh1CIn.Controls.Add(Me.PanelLine5)
        Me.PanelCh1CIn.Controls.Add(Me.LabelVolLed)
        Me.PanelCh1CIn.Controls.Add(Me.LabelAssignedCh)
        Me.PanelCh1CIn.Controls.Add(Me.PanelLine1)
        Me.PanelCh1CIn.Location = New System.Drawing.Point(417, 15)
        Me.PanelCh1CIn.Name = "PanelCh1CIn"
        Me.PanelCh1CIn.Size = New System.Drawing.Size(310, 319)
        Me.PanelCh1CIn.TabIndex = 82
        '
        'PanelLine8
        '
        Me.PanelLine8.BackgroundImage = My.Resources.Resources.ZmInLine2
        Me.PanelLine8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelLine8.Controls.Add(Me.RadioButtonVolLed8)
        Me.PanelLine8.Controls.Add(Me.CheckBoxAlloc8)
        Me.PanelLine8.Controls.Add(Me.LabelNo8)
        Me.PanelLine8.Location = New System.Drawing.Point(22, 282)
        Me.PanelLine8.Name = "PanelLine8"
        Me.PanelLine8.Size = New System.Drawing.Size(280, 25)
        Me.PanelLine8.TabIndex = 18
        '
        'RadioButtonVolLed8
        '
        Me.RadioButtonVolLed8.AutoSize = True
        Me.RadioButtonVolLed8.Location = New System.Drawing.Point(200, 3)
        Me.RadioButtonVolLed8.Name = "RadioButtonVolLed8"
        Me.RadioButtonVolLed8.Size = New System.Drawing.Size(14, 13)
        Me.RadioButtonVolLed8.TabIndex = 2
        Me.RadioButtonVolLed8.TabStop = True
        Me.RadioButtonVolLed8.UseVisualStyleBackColor = True
        Me.RadioButtonVolLed8.Visible = False
        '
        'CheckBoxAlloc8
        '
        Me.CheckBoxAlloc8.AutoSize = True
        Me.CheckBoxAlloc8.Location = New System.Drawing.Point(95, 3)
        Me.CheckBoxAlloc8.Name = "CheckBoxAlloc8"
        Me.CheckBoxAlloc8.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxAlloc8.TabIndex = 1
        Me.CheckBoxAlloc8.UseVisualStyleBackColor = True
        '
        'LabelNo8
        '
        Me.LabelNo8.BackColor = System.Drawing.Color.Transparent
        Me.LabelNo8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelNo8.ForeColor = System.Drawing.Color.White
        Me.LabelNo8.Location = New System.Drawing.Point(18, 0)
        Me.LabelNo8.Name = "LabelNo8"
        Me.LabelNo8.Size = New System.Drawing.Size(45, 25)
        Me.LabelNo8.TabIndex = 0
        Me.LabelNo8.Text = "08"
        Me.LabelNo8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelLine4
        '
        Me.PanelLine4.BackgroundImage = My.Resources.Resources.ZmInLine2
        Me.PanelLine4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelLine4.Controls.Add(Me.RadioButtonVolLed4)
        Me.PanelLine4.Controls.Add(Me.CheckBoxAlloc4)
        Me.PanelLine4.Controls.Add(Me.LabelNo4)
        Me.PanelLine4.Location = New System.Drawing.Point(22, 138)
        Me.PanelLine4.Name = "PanelLine4"
        Me.PanelLine4.Size = New System.Drawing.Size(280, 25)
        Me.PanelLine4.TabIndex = 14
        '
        'RadioButtonVolLed4
        '
        Me.RadioButtonVolLed4.AutoSize = True
        Me.RadioButtonVolLed4.Location = New System.Drawing.Point(200, 3)
        Me.RadioButtonVolLed4.Name = "RadioButtonVolLed4"
        Me.RadioButtonVolLed4.Size = New System.Drawing.Size(14, 13)
        Me.RadioButtonVolLed4.TabIndex = 2
        Me.RadioButtonVolLed4.TabStop = True
        Me.RadioButtonVolLed4.UseVisualStyleBackColor = True
        Me.RadioButtonVolLed4.Visible = False
        '
        'CheckBoxAlloc4
        '
        Me.CheckBoxAlloc4.AutoSize = True
        Me.CheckBoxAlloc4.Location = New System.Drawing.Point(95, 3)
        Me.CheckBoxAlloc4.Name = "CheckBoxAlloc4"
        Me.CheckBoxAlloc4.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxAlloc4.TabIndex = 1
        Me.CheckBoxAlloc4.UseVisualStyleBackColor = True
        '
        'LabelNo4
        '
        Me.LabelNo4.BackColor = System.Drawing.Color.Transparent
        Me.LabelNo4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelNo4.ForeColor = System.Drawing.Color.White
        Me.LabelNo4.Location = New System.Drawing.Point(18, 0)
        Me.LabelNo4.Name = "LabelNo4"
        Me.LabelNo4.Size = New System.Drawing.Size(45, 25)
        Me.LabelNo4.TabIndex = 0
        Me.LabelNo4.Text = "04"
        Me.LabelNo4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox3
        '
        Me.PictureBox3.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox3.BackgroundImage = My.Resources.Resources.PointMark_GrayBack
        Me.PictureBox3.Location = New System.Drawing.Point(170, 10)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(10, 9)
        Me.PictureBox3.TabIndex = 58
        Me.PictureBox3.TabStop = False
        '
        'PictureBox4
        '
        Me.PictureBox4.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox4.BackgroundImage = My.Resources.Resources.PointMark_GrayBack
        Me.PictureBox4.Location = New System.Drawing.Point(63, 10)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(10, 9)
        Me.PictureBox4.TabIndex = 58
        Me.PictureBox4.TabStop = False
        '
        'PanelLine7
        '
        Me.PanelLine7.BackgroundImage = My.Resources.Resources.ZmInLine1
        Me.PanelLine7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelLine7.Controls.Add(Me.RadioButtonVolLed7)
        Me.PanelLine7.Controls.Add(Me.CheckBoxAlloc7)
        Me.PanelLine7.Controls.Add(Me.LabelNo7)
        Me.PanelLine7.Location = New System.Drawing.Point(22, 246)
        Me.PanelLine7.Name = "PanelLine7"
        Me.PanelLine7.Size = New System.Drawing.Size(280, 25)
        Me.PanelLine7.TabIndex = 17
        '
        'RadioButtonVolLed7
        '
        Me.RadioButtonVolLed7.AutoSize = True
        Me.RadioButtonVolLed7.Location = New System.Drawing.Point(200, 3)
        Me.RadioButtonVolLed7.Name = "RadioButtonVolLed7"
        Me.RadioButtonVolLed7.Size = New System.Drawing.Size(14, 13)
        Me.RadioButtonVolLed7.TabIndex = 2
        Me.RadioButtonVolLed7.TabStop = True
        Me.RadioButtonVolLed7.UseVisualStyleBackColor = True
        Me.RadioButtonVolLed7.Visible = False
        '
        'CheckBoxAlloc7
        '
        Me.CheckBoxAlloc7.AutoSize = True
        Me.CheckBoxAlloc7.Location = New System.Drawing.Point(95, 3)
        Me.CheckBoxAlloc7.Name = "CheckBoxAlloc7"
        Me.CheckBoxAlloc7.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxAlloc7.TabIndex = 1
        Me.CheckBoxAlloc7.UseVisualStyleBackColor = True
        '
        'LabelNo7
        '
        Me.LabelNo7.BackColor = System.Drawing.Color.Transparent
        Me.LabelNo7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelNo7.ForeColor = System.Drawing.Color.White
        Me.LabelNo7.Location = New System.Drawing.Point(18, 0)
        Me.LabelNo7.Name = "LabelNo7"
        Me.LabelNo7.Size = New System.Drawing.Size(45, 25)
        Me.LabelNo7.TabIndex = 0
        Me.LabelNo7.Text = "07"
        Me.LabelNo7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelLine3
        '
        Me.PanelLine3.BackgroundImage = My.Resources.Resources.ZmInLine1
        Me.PanelLine3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelLine3.Controls.Add(Me.RadioButtonVolLed3)
        Me.PanelLine3.Controls.Add(Me.CheckBoxAlloc3)
        Me.PanelLine3.Controls.Add(Me.LabelNo3)
        Me.PanelLine3.Location = New System.Drawing.Point(22, 102)
        Me.PanelLine3.Name = "PanelLine3"
        Me.PanelLine3.Size = New System.Drawing.Size(280, 25)
        Me.PanelLine3.TabIndex = 13
        '
        'RadioButtonVolLed3
        '
        Me.RadioButtonVolLed3.AutoSize = True
        Me.RadioButtonVolLed3.Location = New System.Drawing.Point(200, 3)
        Me.RadioButtonVolLed3.Name = "RadioButtonVolLed3"
        Me.RadioButtonVolLed3.Size = New System.Drawing.Size(14, 13)
        Me.RadioButtonVolLed3.TabIndex = 2
        Me.RadioButtonVolLed3.TabStop = True
        Me.RadioButtonVolLed3.UseVisualStyleBackColor = True
        Me.RadioButtonVolLed3.Visible = False
        '
        'CheckBoxAlloc3
        '
        Me.CheckBoxAlloc3.AutoSize = True
        Me.CheckBoxAlloc3.Location = New System.Drawing.Point(95, 3)
        Me.CheckBoxAlloc3.Name = "CheckBoxAlloc3"
        Me.CheckBoxAlloc3.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxAlloc3.TabIndex = 1
        Me.CheckBoxAlloc3.UseVisualStyleBackColor = True
        '
        'LabelNo3
        '
        Me.LabelNo3.BackColor = System.Drawing.Color.Transparent
        Me.LabelNo3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelNo3.ForeColor = System.Drawing.Color.White
        Me.LabelNo3.Location = New System.Drawing.Point(18, 0)
        Me.LabelNo3.Name = "LabelNo3"
        Me.LabelNo3.Size = New System.Drawing.Size(45, 25)
        Me.LabelNo3.TabIndex = 0
        Me.LabelNo3.Text = "03"
        Me.LabelNo3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelLine6
        '
        Me.PanelLine6.BackgroundImage = My.Resources.Resources.ZmInLine2
        Me.PanelLine6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelLine6.Controls.Add(Me.RadioButtonVolLed6)
        Me.PanelLine6.Controls.Add(Me.CheckBoxAlloc6)
        Me.PanelLine6.Controls.Add(Me.LabelNo6)
        Me.PanelLine6.Location = New System.Drawing.Point(22, 210)
        Me.PanelLine6.Name = "PanelLine6"
        Me.PanelLine6.Size = New System.Drawing.Size(280, 25)
        Me.PanelLine6.TabIndex = 16
        '
        'RadioButtonVolLed6
        '
        Me.RadioButtonVolLed6.AutoSize = True
        Me.RadioButtonVolLed6.Location = New System.Drawing.Point(200, 3)
        Me.RadioButtonVolLed6.Name = "RadioButtonVolLed6"
        Me.RadioButtonVolLed6.Size = New System.Drawing.Size(14, 13)
        Me.RadioButtonVolLed6.TabIndex = 2
        Me.RadioButtonVolLed6.TabStop = True
        Me.RadioButtonVolLed6.UseVisualStyleBackColor = True
        Me.RadioButtonVolLed6.Visible = False
        '
        'CheckBoxAlloc6
        '
        Me.CheckBoxAlloc6.AutoSize = True
        Me.CheckBoxAlloc6.Location = New System.Drawing.Point(95, 3)
        Me.CheckBoxAlloc6.Name = "CheckBoxAlloc6"
        Me.CheckBoxAlloc6.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxAlloc6.TabIndex = 1
        Me.CheckBoxAlloc6.UseVisualStyleBackColor = True
        '
        'LabelNo6
        '
        Me.LabelNo6.BackColor = System.Drawing.Color.Transparent
        Me.LabelNo6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelNo6.ForeColor = System.Drawing.Color.White
        Me.LabelNo6.Location = New System.Drawing.Point(18, 0)
        Me.LabelNo6.Name = "LabelNo6"
        Me.LabelNo6.Size = New System.Drawing.Size(45, 25)
        Me.LabelNo6.TabIndex = 0
        Me.LabelNo6.Text = "06"
        Me.LabelNo6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelLine2
        '
        Me.PanelLine2.BackgroundImage = My.Resources.Resources.ZmInLine2
        Me.PanelLine2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelLine2.Controls.Add(Me.RadioButtonVolLed2)
        Me.PanelLine2.Controls.Add(Me.CheckBoxAlloc2)
        Me.PanelLine2.Controls.Add(Me.LabelNo2)
        Me.PanelLine2.Location = New System.Drawing.Point(22, 66)
        Me.PanelLine2.Name = "PanelLine2"
        Me.PanelLine2.Size = New System.Drawing.Size(280, 25)
        Me.PanelLine2.TabIndex = 12
        '
        'RadioButtonVolLed2
        '
        Me.RadioButtonVolLed2.AutoSize = True
        Me.RadioButtonVolLed2.Location = New System.Drawing.Point(200, 3)
        Me.RadioButtonVolLed2.Name = "RadioButtonVolLed2"
        Me.RadioButtonVolLed2.Size = New System.Drawing.Size(14, 13)
        Me.RadioButtonVolLed2.TabIndex = 2
        Me.RadioButtonVolLed2.TabStop = True
        Me.RadioButtonVolLed2.UseVisualStyleBackColor = True
        Me.RadioButtonVolLed2.Visible = False
        '
        'CheckBoxAlloc2
        '
        Me.CheckBoxAlloc2.AutoSize = True
        Me.CheckBoxAlloc2.Location = New System.Drawing.Point(95, 3)
        Me.CheckBoxAlloc2.Name = "CheckBoxAlloc2"
        Me.CheckBoxAlloc2.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxAlloc2.TabIndex = 1
        Me.CheckBoxAlloc2.UseVisualStyleBackColor = True
        '
        'LabelNo2
        '
        Me.LabelNo2.BackColor = System.Drawing.Color.Transparent
        Me.LabelNo2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelNo2.ForeColor = System.Drawing.Color.White
        Me.LabelNo2.Location = New System.Drawing.Point(18, 0)
        Me.LabelNo2.Name = "LabelNo2"
        Me.LabelNo2.Size = New System.Drawing.Size(45, 25)
        Me.LabelNo2.TabIndex = 0
        Me.LabelNo2.Text = "02"
        Me.LabelNo2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelLine5
        '
        Me.PanelLine5.BackgroundImage = My.Resources.Resources.ZmInLine1
        Me.PanelLine5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelLine5.Controls.Add(Me.RadioButtonVolLed5)
        Me.PanelLine5.Controls.Add(Me.CheckBoxAlloc5)
        Me.PanelLine5.Controls.Add(Me.LabelNo5)
        Me.PanelLine5.Location = New System.Drawing.Point(22, 174)
        Me.PanelLine5.Name = "PanelLine5"
        Me.PanelLine5.Size = New System.Drawing.Size(280, 25)
        Me.PanelLine5.TabIndex = 15
        '
        'RadioButtonVolLed5
        '
        Me.RadioButtonVolLed5.AutoSize = True
        Me.RadioButtonVolLed5.Location = New System.Drawing.Point(200, 3)
        Me.RadioButtonVolLed5.Name = "RadioButtonVolLed5"
        Me.RadioButtonVolLed5.Size = New System.Drawing.Size(14, 13)
        Me.RadioButtonVolLed5.TabIndex = 2
        Me.RadioButtonVolLed5.TabStop = True
        Me.RadioButtonVolLed5.UseVisualStyleBackColor = True
        Me.RadioButtonVolLed5.Visible = False
        '
        'CheckBoxAlloc5
        '
        Me.CheckBoxAlloc5.AutoSize = True
        Me.CheckBoxAlloc5.Location = New System.Drawing.Point(95, 3)
        Me.CheckBoxAlloc5.Name = "CheckBoxAlloc5"
        Me.CheckBoxAlloc5.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxAlloc5.TabIndex = 1
        Me.CheckBoxAlloc5.UseVisualStyleBackColor = True
        '
        'LabelNo5
        '
        Me.LabelNo5.BackColor = System.Drawing.Color.Transparent
        Me.LabelNo5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelNo5.ForeColor = System.Drawing.Color.White
        Me.LabelNo5.Location = New System.Drawing.Point(18, 0)
        Me.LabelNo5.Name = "LabelNo5"
        Me.LabelNo5.Size = New System.Drawing.Size(45, 25)
        Me.LabelNo5.TabIndex = 0
        Me.LabelNo5.Text = "05"
        Me.LabelNo5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelVolLed
        '
        Me.LabelVolLed.BackColor = System.Drawing.Color.Transparent
        Me.LabelVolLed.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelVolLed.ForeColor = System.Drawing.Color.White
        Me.LabelVolLed.Location = New System.Drawing.Point(184, 6)
        Me.LabelVolLed.Name = "LabelVolLed"
        Me.LabelVolLed.Size = New System.Drawing.Size(120, 14)
        Me.LabelVolLed.TabIndex = 56
        Me.LabelVolLed.Text = "Allocate Vol LED"
        Me.LabelVolLed.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelAssignedCh
        '
        Me.LabelAssignedCh.BackColor = System.Drawing.Color.Transparent
        Me.LabelAssignedCh.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelAssignedCh.ForeColor = System.Drawing.Color.White
        Me.LabelAssignedCh.Location = New System.Drawing.Point(77, 6)
        Me.LabelAssignedCh.Name = "LabelAssignedCh"
        Me.LabelAssignedCh.Size = New System.Drawing.Size(90, 16)
        Me.LabelAssignedCh.TabIndex = 56
        Me.LabelAssignedCh.Text = "Allocation"
        Me.LabelAssignedCh.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelLine1
        '
        Me.PanelLine1.BackgroundImage = My.Resources.Resources.ZmInLine1
        Me.PanelLine1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelLine1.Controls.Add(Me.RadioButtonVolLed1)
        Me.PanelLine1.Controls.Add(Me.CheckBoxAlloc1)
        Me.PanelLine1.Controls.Add(Me.LabelNo1)
        Me.PanelLine1.Location = New System.Drawing.Point(22, 30)
        Me.PanelLine1.Name = "PanelLine1"
        Me.PanelLine1.Size = New System.Drawing.Size(280, 25)
        Me.PanelLine1.TabIndex = 11
        '
        'RadioButtonVolLed1
        '
        Me.RadioButtonVolLed1.AutoSize = True
        Me.RadioButtonVolLed1.Location = New System.Drawing.Point(200, 3)
        Me.RadioButtonVolLed1.Name = "RadioButtonVolLed1"
        Me.RadioButtonVolLed1.Size = New System.Drawing.Size(14, 13)
        Me.RadioButtonVolLed1.TabIndex = 2
        Me.RadioButtonVolLed1.TabStop = True
        Me.RadioButtonVolLed1.UseVisualStyleBackColor = True
        Me.RadioButtonVolLed1.Visible = False
        '
        'CheckBoxAlloc1
        '
        Me.CheckBoxAlloc1.AutoSize = True
        Me.CheckBoxAlloc1.Location = New System.Drawing.Point(95, 3)
        Me.CheckBoxAlloc1.Name = "CheckBoxAlloc1"
        Me.CheckBoxAlloc1.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxAlloc1.TabIndex = 1
        Me.CheckBoxAlloc1.UseVisualStyleBackColor = True
        '
        'LabelNo1
        '
        Me.LabelNo1.BackColor = System.Drawing.Color.Transparent
        Me.LabelNo1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelNo1.ForeColor = System.Drawing.Color.White
        Me.LabelNo1.Location = New System.Drawing.Point(18, 0)
        Me.LabelNo1.Name = "LabelNo1"
        Me.LabelNo1.Size = New System.Drawing.Size(45, 25)
        Me.LabelNo1.TabIndex = 0
        Me.LabelNo1.Text = "01"
        Me.LabelNo1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.RadioButtonVolOut)
        Me.GroupBox1.Controls.Add(Me.RadioButtonVolIn)
        Me.GroupBox1.Location = New System.Drawing.Point(204, 25)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(185, 97)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        '
        'RadioButtonVolOut
        '
        Me.RadioButtonVolOut.AutoSize = True
        Me.RadioButtonVolOut.BackColor = System.Drawing.Color.Transparent
        Me.RadioButtonVolOut.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.RadioButtonVolOut.ForeColor = System.Drawing.Color.White
        Me.RadioButtonVolOut.Location = New System.Drawing.Point(27, 57)
        Me.RadioButtonVolOut.Name = "RadioButtonVolOut"
        Me.RadioButtonVolOut.Size = New System.Drawing.Size(124, 19)
        Me.RadioButtonVolOut.TabIndex = 3
        Me.RadioButtonVolOut.Text = "OUTPUT VOLUME"
        Me.RadioButtonVolOut.UseVisualStyleBackColor = False
        '
        'RadioButtonVolIn
        '
        Me.RadioButtonVolIn.AutoSize = True
        Me.RadioButtonVolIn.BackColor = System.Drawing.Color.Transparent
        Me.RadioButtonVolIn.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.RadioButtonVolIn.ForeColor = System.Drawing.Color.White
        Me.RadioButtonVolIn.Location = New System.Drawing.Point(27, 22)
        Me.RadioButtonVolIn.Name = "RadioButtonVolIn"
        Me.RadioButtonVolIn.Size = New System.Drawing.Size(111, 19)
        Me.RadioButtonVolIn.TabIndex = 2
        Me.RadioButtonVolIn.Text = "INPUT VOLUME"
        Me.RadioButtonVolIn.UseVisualStyleBackColor = False
        '
        'PictureBoxFig
        '
        Me.PictureBoxFig.BackColor = System.Drawing.Color.DarkGray
        Me.PictureBoxFig.BackgroundImage = My.Resources.Resources.zm9012_pf1e
        Me.PictureBoxFig.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBoxFig.Location = New System.Drawing.Point(18, 61)
        Me.PictureBoxFig.Name = "PictureBoxFig"
        Me.PictureBoxFig.Size = New System.Drawing.Size(137, 236)
        Me.PictureBoxFig.TabIndex = 80
        Me.PictureBoxFig.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.BackgroundImage = My.Resources.Resources.OrangeMark
        Me.PictureBox2.Location = New System.Drawing.Point(12, 7)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(12, 11)
        Me.PictureBox2.TabIndex = 90
        Me.PictureBox2.TabStop = False
        '
        'LabelTitle
        '
        Me.LabelTitle.BackColor = System.Drawing.Color.Transparent
        Me.LabelTitle.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTitle.ForeColor = System.Drawing.Color.White
        Me.LabelTitle.Location = New System.Drawing.Point(30, 4)
        Me.LabelTitle.Name = "LabelTitle"
        Me.LabelTitle.Size = New System.Drawing.Size(700, 19)
        Me.LabelTitle.TabIndex = 91
        Me.LabelTitle.Text = "ZM-9012 SETTING   ( Remainder Setting Number 2/16 )"
        Me.LabelTitle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'UserControlZm9012
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.BackColor = System.Drawing.Color.Black
        Me.BackgroundImage = My.Resources.Resources.back_10pix
        Me.Controls.Add(Me.PanelCh1)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.LabelTitle)
        Me.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "UserControlZm9012"
        Me.Size = New System.Drawing.Size(760, 410)
        Me.PanelCh1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.PanelCh1CIn.ResumeLayout(False)
        Me.PanelLine8.ResumeLayout(False)
        Me.PanelLine8.PerformLayout()
        Me.PanelLine4.ResumeLayout(False)
        Me.PanelLine4.PerformLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelLine7.ResumeLayout(False)
        Me.PanelLine7.PerformLayout()
        Me.PanelLine3.ResumeLayout(False)
        Me.PanelLine3.PerformLayout()
        Me.PanelLine6.ResumeLayout(False)
        Me.PanelLine6.PerformLayout()
        Me.PanelLine2.ResumeLayout(False)
        Me.PanelLine2.PerformLayout()
        Me.PanelLine5.ResumeLayout(False)
        Me.PanelLine5.PerformLayout()
        Me.PanelLine1.ResumeLayout(False)
        Me.PanelLine1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.PictureBoxFig, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelCh1 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents LabelAdr As System.Windows.Forms.Label
    Friend WithEvents PanelCh1CIn As System.Windows.Forms.Panel
    Friend WithEvents PanelLine8 As System.Windows.Forms.Panel
    Friend WithEvents CheckBoxAlloc8 As System.Windows.Forms.CheckBox
    Friend WithEvents LabelNo8 As System.Windows.Forms.Label
    Friend WithEvents PanelLine4 As System.Windows.Forms.Panel
    Friend WithEvents RadioButtonVolLed4 As System.Windows.Forms.RadioButton
    Friend WithEvents CheckBoxAlloc4 As System.Windows.Forms.CheckBox
    Friend WithEvents LabelNo4 As System.Windows.Forms.Label
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents PanelLine7 As System.Windows.Forms.Panel
    Friend WithEvents CheckBoxAlloc7 As System.Windows.Forms.CheckBox
    Friend WithEvents LabelNo7 As System.Windows.Forms.Label
    Friend WithEvents PanelLine3 As System.Windows.Forms.Panel
    Friend WithEvents CheckBoxAlloc3 As System.Windows.Forms.CheckBox
    Friend WithEvents LabelNo3 As System.Windows.Forms.Label
    Friend WithEvents PanelLine6 As System.Windows.Forms.Panel
    Friend WithEvents RadioButtonVolLed6 As System.Windows.Forms.RadioButton
    Friend WithEvents CheckBoxAlloc6 As System.Windows.Forms.CheckBox
    Friend WithEvents LabelNo6 As System.Windows.Forms.Label
    Friend WithEvents PanelLine2 As System.Windows.Forms.Panel
    Friend WithEvents RadioButtonVolLed2 As System.Windows.Forms.RadioButton
    Friend WithEvents CheckBoxAlloc2 As System.Windows.Forms.CheckBox
    Friend WithEvents LabelNo2 As System.Windows.Forms.Label
    Friend WithEvents PanelLine5 As System.Windows.Forms.Panel
    Friend WithEvents RadioButtonVolLed5 As System.Windows.Forms.RadioButton
    Friend WithEvents CheckBoxAlloc5 As System.Windows.Forms.CheckBox
    Friend WithEvents LabelNo5 As System.Windows.Forms.Label
    Friend WithEvents LabelVolLed As System.Windows.Forms.Label
    Friend WithEvents LabelAssignedCh As System.Windows.Forms.Label
    Friend WithEvents PanelLine1 As System.Windows.Forms.Panel
    Friend WithEvents CheckBoxAlloc1 As System.Windows.Forms.CheckBox
    Friend WithEvents LabelNo1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButtonVolOut As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonVolIn As System.Windows.Forms.RadioButton
    Friend WithEvents PictureBoxFig As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents LabelTitle As System.Windows.Forms.Label
    Friend WithEvents RadioButtonVolLed8 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonVolLed7 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonVolLed3 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonVolLed1 As System.Windows.Forms.RadioButton
End Class
