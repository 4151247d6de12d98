Partial Class UserControlScene
    Inherits System.Windows.Forms.UserControl

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.LabelDel1 = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.LabelPowerOn1 = New System.Windows.Forms.Label
        Me.PictureBox9 = New System.Windows.Forms.PictureBox
        Me.PanelScene16 = New System.Windows.Forms.Panel
        Me.CheckBoxDeleteScene16 = New System.Windows.Forms.CheckBox
        Me.RadioButtonPowerOnScene16 = New System.Windows.Forms.RadioButton
        Me.TextBoxSceneName16 = New System.Windows.Forms.TextBox
        Me.LabelScene16 = New System.Windows.Forms.Label
        Me.PanelScene15 = New System.Windows.Forms.Panel
        Me.CheckBoxDeleteScene15 = New System.Windows.Forms.CheckBox
        Me.RadioButtonPowerOnScene15 = New System.Windows.Forms.RadioButton
        Me.TextBoxSceneName15 = New System.Windows.Forms.TextBox
        Me.LabelScene15 = New System.Windows.Forms.Label
        Me.PanelScene14 = New System.Windows.Forms.Panel
        Me.CheckBoxDeleteScene14 = New System.Windows.Forms.CheckBox
        Me.RadioButtonPowerOnScene14 = New System.Windows.Forms.RadioButton
        Me.TextBoxSceneName14 = New System.Windows.Forms.TextBox
        Me.LabelScene14 = New System.Windows.Forms.Label
        Me.PanelScene13 = New System.Windows.Forms.Panel
        Me.CheckBoxDeleteScene13 = New System.Windows.Forms.CheckBox
        Me.RadioButtonPowerOnScene13 = New System.Windows.Forms.RadioButton
        Me.TextBoxSceneName13 = New System.Windows.Forms.TextBox
        Me.LabelScene13 = New System.Windows.Forms.Label
        Me.PanelScene12 = New System.Windows.Forms.Panel
        Me.CheckBoxDeleteScene12 = New System.Windows.Forms.CheckBox
        Me.RadioButtonPowerOnScene12 = New System.Windows.Forms.RadioButton
        Me.TextBoxSceneName12 = New System.Windows.Forms.TextBox
        Me.LabelScene12 = New System.Windows.Forms.Label
        Me.PanelScene11 = New System.Windows.Forms.Panel
        Me.CheckBoxDeleteScene11 = New System.Windows.Forms.CheckBox
        Me.RadioButtonPowerOnScene11 = New System.Windows.Forms.RadioButton
        Me.TextBoxSceneName11 = New System.Windows.Forms.TextBox
        Me.LabelScene11 = New System.Windows.Forms.Label
        Me.PanelScene10 = New System.Windows.Forms.Panel
        Me.CheckBoxDeleteScene10 = New System.Windows.Forms.CheckBox
        Me.RadioButtonPowerOnScene10 = New System.Windows.Forms.RadioButton
        Me.TextBoxSceneName10 = New System.Windows.Forms.TextBox
        Me.LabelScene10 = New System.Windows.Forms.Label
        Me.PanelScene9 = New System.Windows.Forms.Panel
        Me.CheckBoxDeleteScene9 = New System.Windows.Forms.CheckBox
        Me.RadioButtonPowerOnScene9 = New System.Windows.Forms.RadioButton
        Me.TextBoxSceneName9 = New System.Windows.Forms.TextBox
        Me.LabelScene9 = New System.Windows.Forms.Label
        Me.PanelScene8 = New System.Windows.Forms.Panel
        Me.CheckBoxDeleteScene8 = New System.Windows.Forms.CheckBox
        Me.RadioButtonPowerOnScene8 = New System.Windows.Forms.RadioButton
        Me.TextBoxSceneName8 = New System.Windows.Forms.TextBox
        Me.LabelScene8 = New System.Windows.Forms.Label
        Me.PanelScene7 = New System.Windows.Forms.Panel
        Me.CheckBoxDeleteScene7 = New System.Windows.Forms.CheckBox
        Me.RadioButtonPowerOnScene7 = New System.Windows.Forms.RadioButton
        Me.TextBoxSceneName7 = New System.Windows.Forms.TextBox
        Me.LabelScene7 = New System.Windows.Forms.Label
        Me.PanelScene6 = New System.Windows.Forms.Panel
        Me.CheckBoxDeleteScene6 = New System.Windows.Forms.CheckBox
        Me.RadioButtonPowerOnScene6 = New System.Windows.Forms.RadioButton
        Me.TextBoxSceneName6 = New System.Windows.Forms.TextBox
        Me.LabelScene6 = New System.Windows.Forms.Label
        Me.PanelScene5 = New System.Windows.Forms.Panel
        Me.CheckBoxDeleteScene5 = New System.Windows.Forms.CheckBox
        Me.RadioButtonPowerOnScene5 = New System.Windows.Forms.RadioButton
        Me.TextBoxSceneName5 = New System.Windows.Forms.TextBox
        Me.LabelScene5 = New System.Windows.Forms.Label
        Me.PanelScene4 = New System.Windows.Forms.Panel
        Me.CheckBoxDeleteScene4 = New System.Windows.Forms.CheckBox
        Me.RadioButtonPowerOnScene4 = New System.Windows.Forms.RadioButton
        Me.TextBoxSceneName4 = New System.Windows.Forms.TextBox
        Me.LabelScene4 = New System.Windows.Forms.Label
        Me.PanelScene3 = New System.Windows.Forms.Panel
        Me.CheckBoxDeleteScene3 = New System.Windows.Forms.CheckBox
        Me.RadioButtonPowerOnScene3 = New System.Windows.Forms.RadioButton
        Me.TextBoxSceneName3 = New System.Windows.Forms.TextBox
        Me.LabelScene3 = New System.Windows.Forms.Label
        Me.PanelScene2 = New System.Windows.Forms.Panel
        Me.CheckBoxDeleteScene2 = New System.Windows.Forms.CheckBox
        Me.RadioButtonPowerOnScene2 = New System.Windows.Forms.RadioButton
        Me.TextBoxSceneName2 = New System.Windows.Forms.TextBox
        Me.LabelScene2 = New System.Windows.Forms.Label
        Me.PanelScene1 = New System.Windows.Forms.Panel
        Me.CheckBoxDeleteScene1 = New System.Windows.Forms.CheckBox
        Me.RadioButtonPowerOnScene1 = New System.Windows.Forms.RadioButton
        Me.TextBoxSceneName1 = New System.Windows.Forms.TextBox
        Me.LabelScene1 = New System.Windows.Forms.Label
        Me.PanelLast = New System.Windows.Forms.Panel
        Me.RadioButtonPowerOnLast = New System.Windows.Forms.RadioButton
        Me.LabelLast = New System.Windows.Forms.Label
        Me.ButtonSave = New System.Windows.Forms.Button
        Me.ButtonLoad = New System.Windows.Forms.Button
        Me.ButtonDelete = New System.Windows.Forms.Button
        Me.LabelSelectSceneNo = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.LabelSceneNo = New System.Windows.Forms.Label
        Me.LabelSceneName = New System.Windows.Forms.Label
        Me.ButtonSceneNoSwitch = New System.Windows.Forms.Button
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelScene16.SuspendLayout()
        Me.PanelScene15.SuspendLayout()
        Me.PanelScene14.SuspendLayout()
        Me.PanelScene13.SuspendLayout()
        Me.PanelScene12.SuspendLayout()
        Me.PanelScene11.SuspendLayout()
        Me.PanelScene10.SuspendLayout()
        Me.PanelScene9.SuspendLayout()
        Me.PanelScene8.SuspendLayout()
        Me.PanelScene7.SuspendLayout()
        Me.PanelScene6.SuspendLayout()
        Me.PanelScene5.SuspendLayout()
        Me.PanelScene4.SuspendLayout()
        Me.PanelScene3.SuspendLayout()
        Me.PanelScene2.SuspendLayout()
        Me.PanelScene1.SuspendLayout()
        Me.PanelLast.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'LabelDel1
        '
        Me.LabelDel1.BackColor = System.Drawing.Color.Transparent
        Me.LabelDel1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelDel1.ForeColor = System.Drawing.Color.White
        Me.LabelDel1.Location = New System.Drawing.Point(197, 124)
        Me.LabelDel1.Name = "LabelDel1"
        Me.LabelDel1.Size = New System.Drawing.Size(40, 16)
        Me.LabelDel1.TabIndex = 66
        Me.LabelDel1.Text = "DEL"
        Me.LabelDel1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.BackgroundImage = My.Resources.Resources.PointMark
        Me.PictureBox1.Location = New System.Drawing.Point(203, 150)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(10, 9)
        Me.PictureBox1.TabIndex = 65
        Me.PictureBox1.TabStop = False
        '
        'LabelPowerOn1
        '
        Me.LabelPowerOn1.BackColor = System.Drawing.Color.Transparent
        Me.LabelPowerOn1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelPowerOn1.ForeColor = System.Drawing.Color.White
        Me.LabelPowerOn1.Location = New System.Drawing.Point(148, 108)
        Me.LabelPowerOn1.Name = "LabelPowerOn1"
        Me.LabelPowerOn1.Size = New System.Drawing.Size(60, 32)
        Me.LabelPowerOn1.TabIndex = 64
        Me.LabelPowerOn1.Text = "POWER ON"
        Me.LabelPowerOn1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PictureBox9
        '
        Me.PictureBox9.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox9.BackgroundImage = My.Resources.Resources.PointMark
        Me.PictureBox9.Location = New System.Drawing.Point(177, 150)
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.Size = New System.Drawing.Size(10, 9)
        Me.PictureBox9.TabIndex = 63
        Me.PictureBox9.TabStop = False
        '
        'PanelScene16
        '
        Me.PanelScene16.BackgroundImage = My.Resources.Resources.Scene2Back
        Me.PanelScene16.Controls.Add(Me.CheckBoxDeleteScene16)
        Me.PanelScene16.Controls.Add(Me.RadioButtonPowerOnScene16)
        Me.PanelScene16.Controls.Add(Me.TextBoxSceneName16)
        Me.PanelScene16.Controls.Add(Me.LabelScene16)
        Me.PanelScene16.Location = New System.Drawing.Point(9, 570)
        Me.PanelScene16.Name = "PanelScene16"
        Me.PanelScene16.Size = New System.Drawing.Size(225, 25)
        Me.PanelScene16.TabIndex = 16
        '
        'CheckBoxDeleteScene16
        '
        Me.CheckBoxDeleteScene16.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxDeleteScene16.Location = New System.Drawing.Point(194, 6)
        Me.CheckBoxDeleteScene16.Name = "CheckBoxDeleteScene16"
        Me.CheckBoxDeleteScene16.Size = New System.Drawing.Size(14, 14)
        Me.CheckBoxDeleteScene16.TabIndex = 4
        Me.CheckBoxDeleteScene16.UseVisualStyleBackColor = False
        '
        'RadioButtonPowerOnScene16
        '
        Me.RadioButtonPowerOnScene16.BackColor = System.Drawing.Color.Transparent
        Me.RadioButtonPowerOnScene16.Location = New System.Drawing.Point(168, 6)
        Me.RadioButtonPowerOnScene16.Name = "RadioButtonPowerOnScene16"
        Me.RadioButtonPowerOnScene16.Size = New System.Drawing.Size(14, 14)
        Me.RadioButtonPowerOnScene16.TabIndex = 3
        Me.RadioButtonPowerOnScene16.UseVisualStyleBackColor = False
        '
        'TextBoxSceneName16
        '
        Me.TextBoxSceneName16.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxSceneName16.Location = New System.Drawing.Point(59, 2)
        Me.TextBoxSceneName16.MaxLength = 7
        Me.TextBoxSceneName16.Name = "TextBoxSceneName16"
        Me.TextBoxSceneName16.Size = New System.Drawing.Size(100, 20)
        Me.TextBoxSceneName16.TabIndex = 2
        Me.TextBoxSceneName16.Text = "SCENE16"
        '
        'LabelScene16
        '
        Me.LabelScene16.BackColor = System.Drawing.Color.Transparent
        Me.LabelScene16.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelScene16.ForeColor = System.Drawing.Color.White
        Me.LabelScene16.Location = New System.Drawing.Point(16, 0)
        Me.LabelScene16.Name = "LabelScene16"
        Me.LabelScene16.Size = New System.Drawing.Size(50, 25)
        Me.LabelScene16.TabIndex = 1
        Me.LabelScene16.Text = "No.16"
        Me.LabelScene16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelScene15
        '
        Me.PanelScene15.BackgroundImage = My.Resources.Resources.Scene1Back
        Me.PanelScene15.Controls.Add(Me.CheckBoxDeleteScene15)
        Me.PanelScene15.Controls.Add(Me.RadioButtonPowerOnScene15)
        Me.PanelScene15.Controls.Add(Me.TextBoxSceneName15)
        Me.PanelScene15.Controls.Add(Me.LabelScene15)
        Me.PanelScene15.Location = New System.Drawing.Point(9, 543)
        Me.PanelScene15.Name = "PanelScene15"
        Me.PanelScene15.Size = New System.Drawing.Size(225, 25)
        Me.PanelScene15.TabIndex = 15
        '
        'CheckBoxDeleteScene15
        '
        Me.CheckBoxDeleteScene15.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxDeleteScene15.Location = New System.Drawing.Point(194, 6)
        Me.CheckBoxDeleteScene15.Name = "CheckBoxDeleteScene15"
        Me.CheckBoxDeleteScene15.Size = New System.Drawing.Size(14, 14)
        Me.CheckBoxDeleteScene15.TabIndex = 4
        Me.CheckBoxDeleteScene15.UseVisualStyleBackColor = False
        '
        'RadioButtonPowerOnScene15
        '
        Me.RadioButtonPowerOnScene15.BackColor = System.Drawing.Color.Transparent
        Me.RadioButtonPowerOnScene15.Location = New System.Drawing.Point(168, 6)
        Me.RadioButtonPowerOnScene15.Name = "RadioButtonPowerOnScene15"
        Me.RadioButtonPowerOnScene15.Size = New System.Drawing.Size(14, 14)
        Me.RadioButtonPowerOnScene15.TabIndex = 3
        Me.RadioButtonPowerOnScene15.UseVisualStyleBackColor = False
        '
        'TextBoxSceneName15
        '
        Me.TextBoxSceneName15.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxSceneName15.Location = New System.Drawing.Point(59, 2)
        Me.TextBoxSceneName15.MaxLength = 7
        Me.TextBoxSceneName15.Name = "TextBoxSceneName15"
        Me.TextBoxSceneName15.Size = New System.Drawing.Size(100, 20)
        Me.TextBoxSceneName15.TabIndex = 2
        Me.TextBoxSceneName15.Text = "SCENE15"
        '
        'LabelScene15
        '
        Me.LabelScene15.BackColor = System.Drawing.Color.Transparent
        Me.LabelScene15.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelScene15.ForeColor = System.Drawing.Color.White
        Me.LabelScene15.Location = New System.Drawing.Point(16, 0)
        Me.LabelScene15.Name = "LabelScene15"
        Me.LabelScene15.Size = New System.Drawing.Size(50, 25)
        Me.LabelScene15.TabIndex = 1
        Me.LabelScene15.Text = "No.15"
        Me.LabelScene15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelScene14
        '
        Me.PanelScene14.BackgroundImage = My.Resources.Resources.Scene2Back
        Me.PanelScene14.Controls.Add(Me.CheckBoxDeleteScene14)
        Me.PanelScene14.Controls.Add(Me.RadioButtonPowerOnScene14)
        Me.PanelScene14.Controls.Add(Me.TextBoxSceneName14)
        Me.PanelScene14.Controls.Add(Me.LabelScene14)
        Me.PanelScene14.Location = New System.Drawing.Point(9, 516)
        Me.PanelScene14.Name = "PanelScene14"
        Me.PanelScene14.Size = New System.Drawing.Size(225, 25)
        Me.PanelScene14.TabIndex = 14
        '
        'CheckBoxDeleteScene14
        '
        Me.CheckBoxDeleteScene14.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxDeleteScene14.Location = New System.Drawing.Point(194, 6)
        Me.CheckBoxDeleteScene14.Name = "CheckBoxDeleteScene14"
        Me.CheckBoxDeleteScene14.Size = New System.Drawing.Size(14, 14)
        Me.CheckBoxDeleteScene14.TabIndex = 4
        Me.CheckBoxDeleteScene14.UseVisualStyleBackColor = False
        '
        'RadioButtonPowerOnScene14
        '
        Me.RadioButtonPowerOnScene14.BackColor = System.Drawing.Color.Transparent
        Me.RadioButtonPowerOnScene14.Location = New System.Drawing.Point(168, 6)
        Me.RadioButtonPowerOnScene14.Name = "RadioButtonPowerOnScene14"
        Me.RadioButtonPowerOnScene14.Size = New System.Drawing.Size(14, 14)
        Me.RadioButtonPowerOnScene14.TabIndex = 3
        Me.RadioButtonPowerOnScene14.UseVisualStyleBackColor = False
        '
        'TextBoxSceneName14
        '
        Me.TextBoxSceneName14.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxSceneName14.Location = New System.Drawing.Point(59, 2)
        Me.TextBoxSceneName14.MaxLength = 7
        Me.TextBoxSceneName14.Name = "TextBoxSceneName14"
        Me.TextBoxSceneName14.Size = New System.Drawing.Size(100, 20)
        Me.TextBoxSceneName14.TabIndex = 2
        Me.TextBoxSceneName14.Text = "SCENE14"
        '
        'LabelScene14
        '
        Me.LabelScene14.BackColor = System.Drawing.Color.Transparent
        Me.LabelScene14.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelScene14.ForeColor = System.Drawing.Color.White
        Me.LabelScene14.Location = New System.Drawing.Point(16, 0)
        Me.LabelScene14.Name = "LabelScene14"
        Me.LabelScene14.Size = New System.Drawing.Size(50, 25)
        Me.LabelScene14.TabIndex = 1
        Me.LabelScene14.Text = "No.14"
        Me.LabelScene14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelScene13
        '
        Me.PanelScene13.BackgroundImage = My.Resources.Resources.Scene1Back
        Me.PanelScene13.Controls.Add(Me.CheckBoxDeleteScene13)
        Me.PanelScene13.Controls.Add(Me.RadioButtonPowerOnScene13)
        Me.PanelScene13.Controls.Add(Me.TextBoxSceneName13)
        Me.PanelScene13.Controls.Add(Me.LabelScene13)
        Me.PanelScene13.Location = New System.Drawing.Point(9, 489)
        Me.PanelScene13.Name = "PanelScene13"
        Me.PanelScene13.Size = New System.Drawing.Size(225, 25)
        Me.PanelScene13.TabIndex = 13
        '
        'CheckBoxDeleteScene13
        '
        Me.CheckBoxDeleteScene13.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxDeleteScene13.Location = New System.Drawing.Point(194, 6)
        Me.CheckBoxDeleteScene13.Name = "CheckBoxDeleteScene13"
        Me.CheckBoxDeleteScene13.Size = New System.Drawing.Size(14, 14)
        Me.CheckBoxDeleteScene13.TabIndex = 4
        Me.CheckBoxDeleteScene13.UseVisualStyleBackColor = False
        '
        'RadioButtonPowerOnScene13
        '
        Me.RadioButtonPowerOnScene13.BackColor = System.Drawing.Color.Transparent
        Me.RadioButtonPowerOnScene13.Location = New System.Drawing.Point(168, 6)
        Me.RadioButtonPowerOnScene13.Name = "RadioButtonPowerOnScene13"
        Me.RadioButtonPowerOnScene13.Size = New System.Drawing.Size(14, 14)
        Me.RadioButtonPowerOnScene13.TabIndex = 3
        Me.RadioButtonPowerOnScene13.UseVisualStyleBackColor = False
        '
        'TextBoxSceneName13
        '
        Me.TextBoxSceneName13.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxSceneName13.Location = New System.Drawing.Point(59, 2)
        Me.TextBoxSceneName13.MaxLength = 7
        Me.TextBoxSceneName13.Name = "TextBoxSceneName13"
        Me.TextBoxSceneName13.Size = New System.Drawing.Size(100, 20)
        Me.TextBoxSceneName13.TabIndex = 2
        Me.TextBoxSceneName13.Text = "SCENE13"
        '
        'LabelScene13
        '
        Me.LabelScene13.BackColor = System.Drawing.Color.Transparent
        Me.LabelScene13.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelScene13.ForeColor = System.Drawing.Color.White
        Me.LabelScene13.Location = New System.Drawing.Point(16, 0)
        Me.LabelScene13.Name = "LabelScene13"
        Me.LabelScene13.Size = New System.Drawing.Size(50, 25)
        Me.LabelScene13.TabIndex = 1
        Me.LabelScene13.Text = "No.13"
        Me.LabelScene13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelScene12
        '
        Me.PanelScene12.BackgroundImage = My.Resources.Resources.Scene2Back
        Me.PanelScene12.Controls.Add(Me.CheckBoxDeleteScene12)
        Me.PanelScene12.Controls.Add(Me.RadioButtonPowerOnScene12)
        Me.PanelScene12.Controls.Add(Me.TextBoxSceneName12)
        Me.PanelScene12.Controls.Add(Me.LabelScene12)
        Me.PanelScene12.Location = New System.Drawing.Point(9, 462)
        Me.PanelScene12.Name = "PanelScene12"
        Me.PanelScene12.Size = New System.Drawing.Size(225, 25)
        Me.PanelScene12.TabIndex = 12
        '
        'CheckBoxDeleteScene12
        '
        Me.CheckBoxDeleteScene12.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxDeleteScene12.Location = New System.Drawing.Point(194, 6)
        Me.CheckBoxDeleteScene12.Name = "CheckBoxDeleteScene12"
        Me.CheckBoxDeleteScene12.Size = New System.Drawing.Size(14, 14)
        Me.CheckBoxDeleteScene12.TabIndex = 4
        Me.CheckBoxDeleteScene12.UseVisualStyleBackColor = False
        '
        'RadioButtonPowerOnScene12
        '
        Me.RadioButtonPowerOnScene12.BackColor = System.Drawing.Color.Transparent
        Me.RadioButtonPowerOnScene12.Location = New System.Drawing.Point(168, 6)
        Me.RadioButtonPowerOnScene12.Name = "RadioButtonPowerOnScene12"
        Me.RadioButtonPowerOnScene12.Size = New System.Drawing.Size(14, 14)
        Me.RadioButtonPowerOnScene12.TabIndex = 3
        Me.RadioButtonPowerOnScene12.UseVisualStyleBackColor = False
        '
        'TextBoxSceneName12
        '
        Me.TextBoxSceneName12.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxSceneName12.Location = New System.Drawing.Point(59, 2)
        Me.TextBoxSceneName12.MaxLength = 7
        Me.TextBoxSceneName12.Name = "TextBoxSceneName12"
        Me.TextBoxSceneName12.Size = New System.Drawing.Size(100, 20)
        Me.TextBoxSceneName12.TabIndex = 2
        Me.TextBoxSceneName12.Text = "SCENE12"
        '
        'LabelScene12
        '
        Me.LabelScene12.BackColor = System.Drawing.Color.Transparent
        Me.LabelScene12.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelScene12.ForeColor = System.Drawing.Color.White
        Me.LabelScene12.Location = New System.Drawing.Point(16, 0)
        Me.LabelScene12.Name = "LabelScene12"
        Me.LabelScene12.Size = New System.Drawing.Size(50, 25)
        Me.LabelScene12.TabIndex = 1
        Me.LabelScene12.Text = "No.12"
        Me.LabelScene12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelScene11
        '
        Me.PanelScene11.BackgroundImage = My.Resources.Resources.Scene1Back
        Me.PanelScene11.Controls.Add(Me.CheckBoxDeleteScene11)
        Me.PanelScene11.Controls.Add(Me.RadioButtonPowerOnScene11)
        Me.PanelScene11.Controls.Add(Me.TextBoxSceneName11)
        Me.PanelScene11.Controls.Add(Me.LabelScene11)
        Me.PanelScene11.Location = New System.Drawing.Point(9, 435)
        Me.PanelScene11.Name = "PanelScene11"
        Me.PanelScene11.Size = New System.Drawing.Size(225, 25)
        Me.PanelScene11.TabIndex = 11
        '
        'CheckBoxDeleteScene11
        '
        Me.CheckBoxDeleteScene11.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxDeleteScene11.Location = New System.Drawing.Point(194, 6)
        Me.CheckBoxDeleteScene11.Name = "CheckBoxDeleteScene11"
        Me.CheckBoxDeleteScene11.Size = New System.Drawing.Size(14, 14)
        Me.CheckBoxDeleteScene11.TabIndex = 4
        Me.CheckBoxDeleteScene11.UseVisualStyleBackColor = False
        '
        'RadioButtonPowerOnScene11
        '
        Me.RadioButtonPowerOnScene11.BackColor = System.Drawing.Color.Transparent
        Me.RadioButtonPowerOnScene11.Location = New System.Drawing.Point(168, 6)
        Me.RadioButtonPowerOnScene11.Name = "RadioButtonPowerOnScene11"
        Me.RadioButtonPowerOnScene11.Size = New System.Drawing.Size(14, 14)
        Me.RadioButtonPowerOnScene11.TabIndex = 3
        Me.RadioButtonPowerOnScene11.UseVisualStyleBackColor = False
        '
        'TextBoxSceneName11
        '
        Me.TextBoxSceneName11.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxSceneName11.Location = New System.Drawing.Point(59, 2)
        Me.TextBoxSceneName11.MaxLength = 7
        Me.TextBoxSceneName11.Name = "TextBoxSceneName11"
        Me.TextBoxSceneName11.Size = New System.Drawing.Size(100, 20)
        Me.TextBoxSceneName11.TabIndex = 2
        Me.TextBoxSceneName11.Text = "SCENE11"
        '
        'LabelScene11
        '
        Me.LabelScene11.BackColor = System.Drawing.Color.Transparent
        Me.LabelScene11.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelScene11.ForeColor = System.Drawing.Color.White
        Me.LabelScene11.Location = New System.Drawing.Point(16, 0)
        Me.LabelScene11.Name = "LabelScene11"
        Me.LabelScene11.Size = New System.Drawing.Size(50, 25)
        Me.LabelScene11.TabIndex = 1
        Me.LabelScene11.Text = "No.11"
        Me.LabelScene11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelScene10
        '
        Me.PanelScene10.BackgroundImage = My.Resources.Resources.Scene2Back
        Me.PanelScene10.Controls.Add(Me.CheckBoxDeleteScene10)
        Me.PanelScene10.Controls.Add(Me.RadioButtonPowerOnScene10)
        Me.PanelScene10.Controls.Add(Me.TextBoxSceneName10)
        Me.PanelScene10.Controls.Add(Me.LabelScene10)
        Me.PanelScene10.Location = New System.Drawing.Point(9, 408)
        Me.PanelScene10.Name = "PanelScene10"
        Me.PanelScene10.Size = New System.Drawing.Size(225, 25)
        Me.PanelScene10.TabIndex = 10
        '
        'CheckBoxDeleteScene10
        '
        Me.CheckBoxDeleteScene10.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxDeleteScene10.Location = New System.Drawing.Point(194, 6)
        Me.CheckBoxDeleteScene10.Name = "CheckBoxDeleteScene10"
        Me.CheckBoxDeleteScene10.Size = New System.Drawing.Size(14, 14)
        Me.CheckBoxDeleteScene10.TabIndex = 4
        Me.CheckBoxDeleteScene10.UseVisualStyleBackColor = False
        '
        'RadioButtonPowerOnScene10
        '
        Me.RadioButtonPowerOnScene10.BackColor = System.Drawing.Color.Transparent
        Me.RadioButtonPowerOnScene10.Location = New System.Drawing.Point(168, 6)
        Me.RadioButtonPowerOnScene10.Name = "RadioButtonPowerOnScene10"
        Me.RadioButtonPowerOnScene10.Size = New System.Drawing.Size(14, 14)
        Me.RadioButtonPowerOnScene10.TabIndex = 3
        Me.RadioButtonPowerOnScene10.UseVisualStyleBackColor = False
        '
        'TextBoxSceneName10
        '
        Me.TextBoxSceneName10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxSceneName10.Location = New System.Drawing.Point(59, 2)
        Me.TextBoxSceneName10.MaxLength = 7
        Me.TextBoxSceneName10.Name = "TextBoxSceneName10"
        Me.TextBoxSceneName10.Size = New System.Drawing.Size(100, 20)
        Me.TextBoxSceneName10.TabIndex = 2
        Me.TextBoxSceneName10.Text = "SCENE10"
        '
        'LabelScene10
        '
        Me.LabelScene10.BackColor = System.Drawing.Color.Transparent
        Me.LabelScene10.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelScene10.ForeColor = System.Drawing.Color.White
        Me.LabelScene10.Location = New System.Drawing.Point(16, 0)
        Me.LabelScene10.Name = "LabelScene10"
        Me.LabelScene10.Size = New System.Drawing.Size(50, 25)
        Me.LabelScene10.TabIndex = 1
        Me.LabelScene10.Text = "No.10"
        Me.LabelScene10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelScene9
        '
        Me.PanelScene9.BackgroundImage = My.Resources.Resources.Scene1Back
        Me.PanelScene9.Controls.Add(Me.CheckBoxDeleteScene9)
        Me.PanelScene9.Controls.Add(Me.RadioButtonPowerOnScene9)
        Me.PanelScene9.Controls.Add(Me.TextBoxSceneName9)
        Me.PanelScene9.Controls.Add(Me.LabelScene9)
        Me.PanelScene9.Location = New System.Drawing.Point(9, 381)
        Me.PanelScene9.Name = "PanelScene9"
        Me.PanelScene9.Size = New System.Drawing.Size(225, 25)
        Me.PanelScene9.TabIndex = 9
        '
        'CheckBoxDeleteScene9
        '
        Me.CheckBoxDeleteScene9.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxDeleteScene9.Location = New System.Drawing.Point(194, 6)
        Me.CheckBoxDeleteScene9.Name = "CheckBoxDeleteScene9"
        Me.CheckBoxDeleteScene9.Size = New System.Drawing.Size(14, 14)
        Me.CheckBoxDeleteScene9.TabIndex = 4
        Me.CheckBoxDeleteScene9.UseVisualStyleBackColor = False
        '
        'RadioButtonPowerOnScene9
        '
        Me.RadioButtonPowerOnScene9.BackColor = System.Drawing.Color.Transparent
        Me.RadioButtonPowerOnScene9.Location = New System.Drawing.Point(168, 6)
        Me.RadioButtonPowerOnScene9.Name = "RadioButtonPowerOnScene9"
        Me.RadioButtonPowerOnScene9.Size = New System.Drawing.Size(14, 14)
        Me.RadioButtonPowerOnScene9.TabIndex = 3
        Me.RadioButtonPowerOnScene9.UseVisualStyleBackColor = False
        '
        'TextBoxSceneName9
        '
        Me.TextBoxSceneName9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxSceneName9.Location = New System.Drawing.Point(59, 2)
        Me.TextBoxSceneName9.MaxLength = 7
        Me.TextBoxSceneName9.Name = "TextBoxSceneName9"
        Me.TextBoxSceneName9.Size = New System.Drawing.Size(100, 20)
        Me.TextBoxSceneName9.TabIndex = 2
        Me.TextBoxSceneName9.Text = "SCENE9"
        '
        'LabelScene9
        '
        Me.LabelScene9.BackColor = System.Drawing.Color.Transparent
        Me.LabelScene9.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelScene9.ForeColor = System.Drawing.Color.White
        Me.LabelScene9.Location = New System.Drawing.Point(16, 0)
        Me.LabelScene9.Name = "LabelScene9"
        Me.LabelScene9.Size = New System.Drawing.Size(50, 25)
        Me.LabelScene9.TabIndex = 1
        Me.LabelScene9.Text = "No.09"
        Me.LabelScene9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelScene8
        '
        Me.PanelScene8.BackgroundImage = My.Resources.Resources.Scene2Back
        Me.PanelScene8.Controls.Add(Me.CheckBoxDeleteScene8)
        Me.PanelScene8.Controls.Add(Me.RadioButtonPowerOnScene8)
        Me.PanelScene8.Controls.Add(Me.TextBoxSceneName8)
        Me.PanelScene8.Controls.Add(Me.LabelScene8)
        Me.PanelScene8.Location = New System.Drawing.Point(9, 354)
        Me.PanelScene8.Name = "PanelScene8"
        Me.PanelScene8.Size = New System.Drawing.Size(225, 25)
        Me.PanelScene8.TabIndex = 8
        '
        'CheckBoxDeleteScene8
        '
        Me.CheckBoxDeleteScene8.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxDeleteScene8.Location = New System.Drawing.Point(194, 6)
        Me.CheckBoxDeleteScene8.Name = "CheckBoxDeleteScene8"
        Me.CheckBoxDeleteScene8.Size = New System.Drawing.Size(14, 14)
        Me.CheckBoxDeleteScene8.TabIndex = 4
        Me.CheckBoxDeleteScene8.UseVisualStyleBackColor = False
        '
        'RadioButtonPowerOnScene8
        '
        Me.RadioButtonPowerOnScene8.BackColor = System.Drawing.Color.Transparent
        Me.RadioButtonPowerOnScene8.Location = New System.Drawing.Point(168, 6)
        Me.RadioButtonPowerOnScene8.Name = "RadioButtonPowerOnScene8"
        Me.RadioButtonPowerOnScene8.Size = New System.Drawing.Size(14, 14)
        Me.RadioButtonPowerOnScene8.TabIndex = 3
        Me.RadioButtonPowerOnScene8.UseVisualStyleBackColor = False
        '
        'TextBoxSceneName8
        '
        Me.TextBoxSceneName8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxSceneName8.Location = New System.Drawing.Point(59, 2)
        Me.TextBoxSceneName8.MaxLength = 7
        Me.TextBoxSceneName8.Name = "TextBoxSceneName8"
        Me.TextBoxSceneName8.Size = New System.Drawing.Size(100, 20)
        Me.TextBoxSceneName8.TabIndex = 2
        Me.TextBoxSceneName8.Text = "SCENE8"
        '
        'LabelScene8
        '
        Me.LabelScene8.BackColor = System.Drawing.Color.Transparent
        Me.LabelScene8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelScene8.ForeColor = System.Drawing.Color.White
        Me.LabelScene8.Location = New System.Drawing.Point(16, 0)
        Me.LabelScene8.Name = "LabelScene8"
        Me.LabelScene8.Size = New System.Drawing.Size(50, 25)
        Me.LabelScene8.TabIndex = 1
        Me.LabelScene8.Text = "No.08"
        Me.LabelScene8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelScene7
        '
        Me.PanelScene7.BackgroundImage = My.Resources.Resources.Scene1Back
        Me.PanelScene7.Controls.Add(Me.CheckBoxDeleteScene7)
        Me.PanelScene7.Controls.Add(Me.RadioButtonPowerOnScene7)
        Me.PanelScene7.Controls.Add(Me.TextBoxSceneName7)
        Me.PanelScene7.Controls.Add(Me.LabelScene7)
        Me.PanelScene7.Location = New System.Drawing.Point(9, 327)
        Me.PanelScene7.Name = "PanelScene7"
        Me.PanelScene7.Size = New System.Drawing.Size(225, 25)
        Me.PanelScene7.TabIndex = 7
        '
        'CheckBoxDeleteScene7
        '
        Me.CheckBoxDeleteScene7.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxDeleteScene7.Location = New System.Drawing.Point(194, 6)
        Me.CheckBoxDeleteScene7.Name = "CheckBoxDeleteScene7"
        Me.CheckBoxDeleteScene7.Size = New System.Drawing.Size(14, 14)
        Me.CheckBoxDeleteScene7.TabIndex = 4
        Me.CheckBoxDeleteScene7.UseVisualStyleBackColor = False
        '
        'RadioButtonPowerOnScene7
        '
        Me.RadioButtonPowerOnScene7.BackColor = System.Drawing.Color.Transparent
        Me.RadioButtonPowerOnScene7.Location = New System.Drawing.Point(168, 6)
        Me.RadioButtonPowerOnScene7.Name = "RadioButtonPowerOnScene7"
        Me.RadioButtonPowerOnScene7.Size = New System.Drawing.Size(14, 14)
        Me.RadioButtonPowerOnScene7.TabIndex = 3
        Me.RadioButtonPowerOnScene7.UseVisualStyleBackColor = False
        '
        'TextBoxSceneName7
        '
        Me.TextBoxSceneName7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxSceneName7.Location = New System.Drawing.Point(59, 2)
        Me.TextBoxSceneName7.MaxLength = 7
        Me.TextBoxSceneName7.Name = "TextBoxSceneName7"
        Me.TextBoxSceneName7.Size = New System.Drawing.Size(100, 20)
        Me.TextBoxSceneName7.TabIndex = 2
        Me.TextBoxSceneName7.Text = "SCENE7"
        '
        'LabelScene7
        '
        Me.LabelScene7.BackColor = System.Drawing.Color.Transparent
        Me.LabelScene7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelScene7.ForeColor = System.Drawing.Color.White
        Me.LabelScene7.Location = New System.Drawing.Point(16, 0)
        Me.LabelScene7.Name = "LabelScene7"
        Me.LabelScene7.Size = New System.Drawing.Size(50, 25)
        Me.LabelScene7.TabIndex = 1
        Me.LabelScene7.Text = "No.07"
        Me.LabelScene7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelScene6
        '
        Me.PanelScene6.BackgroundImage = My.Resources.Resources.Scene2Back
        Me.PanelScene6.Controls.Add(Me.CheckBoxDeleteScene6)
        Me.PanelScene6.Controls.Add(Me.RadioButtonPowerOnScene6)
        Me.PanelScene6.Controls.Add(Me.TextBoxSceneName6)
        Me.PanelScene6.Controls.Add(Me.LabelScene6)
        Me.PanelScene6.Location = New System.Drawing.Point(9, 300)
        Me.PanelScene6.Name = "PanelScene6"
        Me.PanelScene6.Size = New System.Drawing.Size(225, 25)
        Me.PanelScene6.TabIndex = 6
        '
        'CheckBoxDeleteScene6
        '
        Me.CheckBoxDeleteScene6.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxDeleteScene6.Location = New System.Drawing.Point(194, 6)
        Me.CheckBoxDeleteScene6.Name = "CheckBoxDeleteScene6"
        Me.CheckBoxDeleteScene6.Size = New System.Drawing.Size(14, 14)
        Me.CheckBoxDeleteScene6.TabIndex = 4
        Me.CheckBoxDeleteScene6.UseVisualStyleBackColor = False
        '
        'RadioButtonPowerOnScene6
        '
        Me.RadioButtonPowerOnScene6.BackColor = System.Drawing.Color.Transparent
        Me.RadioButtonPowerOnScene6.Location = New System.Drawing.Point(168, 6)
        Me.RadioButtonPowerOnScene6.Name = "RadioButtonPowerOnScene6"
        Me.RadioButtonPowerOnScene6.Size = New System.Drawing.Size(14, 14)
        Me.RadioButtonPowerOnScene6.TabIndex = 3
        Me.RadioButtonPowerOnScene6.UseVisualStyleBackColor = False
        '
        'TextBoxSceneName6
        '
        Me.TextBoxSceneName6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxSceneName6.Location = New System.Drawing.Point(59, 2)
        Me.TextBoxSceneName6.MaxLength = 7
        Me.TextBoxSceneName6.Name = "TextBoxSceneName6"
        Me.TextBoxSceneName6.Size = New System.Drawing.Size(100, 20)
        Me.TextBoxSceneName6.TabIndex = 2
        Me.TextBoxSceneName6.Text = "SCENE6"
        '
        'LabelScene6
        '
        Me.LabelScene6.BackColor = System.Drawing.Color.Transparent
        Me.LabelScene6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelScene6.ForeColor = System.Drawing.Color.White
        Me.LabelScene6.Location = New System.Drawing.Point(16, 0)
        Me.LabelScene6.Name = "LabelScene6"
        Me.LabelScene6.Size = New System.Drawing.Size(50, 25)
        Me.LabelScene6.TabIndex = 1
        Me.LabelScene6.Text = "No.06"
        Me.LabelScene6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelScene5
        '
        Me.PanelScene5.BackgroundImage = My.Resources.Resources.Back_SelScene1
        Me.PanelScene5.Controls.Add(Me.CheckBoxDeleteScene5)
        Me.PanelScene5.Controls.Add(Me.RadioButtonPowerOnScene5)
        Me.PanelScene5.Controls.Add(Me.TextBoxSceneName5)
        Me.PanelScene5.Controls.Add(Me.LabelScene5)
        Me.PanelScene5.Location = New System.Drawing.Point(9, 273)
        Me.PanelScene5.Name = "PanelScene5"
        Me.PanelScene5.Size = New System.Drawing.Size(225, 25)
        Me.PanelScene5.TabIndex = 5
        '
        'CheckBoxDeleteScene5
        '
        Me.CheckBoxDeleteScene5.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxDeleteScene5.Location = New System.Drawing.Point(194, 6)
        Me.CheckBoxDeleteScene5.Name = "CheckBoxDeleteScene5"
        Me.CheckBoxDeleteScene5.Size = New System.Drawing.Size(14, 14)
        Me.CheckBoxDeleteScene5.TabIndex = 4
        Me.CheckBoxDeleteScene5.UseVisualStyleBackColor = False
        '
        'RadioButtonPowerOnScene5
        '
        Me.RadioButtonPowerOnScene5.BackColor = System.Drawing.Color.Transparent
        Me.RadioButtonPowerOnScene5.Location = New System.Drawing.Point(168, 6)
        Me.RadioButtonPowerOnScene5.Name = "RadioButtonPowerOnScene5"
        Me.RadioButtonPowerOnScene5.Size = New System.Drawing.Size(14, 14)
        Me.RadioButtonPowerOnScene5.TabIndex = 3
        Me.RadioButtonPowerOnScene5.UseVisualStyleBackColor = False
        '
        'TextBoxSceneName5
        '
        Me.TextBoxSceneName5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxSceneName5.Location = New System.Drawing.Point(59, 2)
        Me.TextBoxSceneName5.MaxLength = 7
        Me.TextBoxSceneName5.Name = "TextBoxSceneName5"
        Me.TextBoxSceneName5.Size = New System.Drawing.Size(100, 20)
        Me.TextBoxSceneName5.TabIndex = 2
        Me.TextBoxSceneName5.Text = "SCENE5"
        '
        'LabelScene5
        '
        Me.LabelScene5.BackColor = System.Drawing.Color.Transparent
        Me.LabelScene5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelScene5.ForeColor = System.Drawing.Color.White
        Me.LabelScene5.Location = New System.Drawing.Point(16, 0)
        Me.LabelScene5.Name = "LabelScene5"
        Me.LabelScene5.Size = New System.Drawing.Size(50, 25)
        Me.LabelScene5.TabIndex = 1
        Me.LabelScene5.Text = "No.05"
        Me.LabelScene5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelScene4
        '
        Me.PanelScene4.BackgroundImage = My.Resources.Resources.Scene2Back
        Me.PanelScene4.Controls.Add(Me.CheckBoxDeleteScene4)
        Me.PanelScene4.Controls.Add(Me.RadioButtonPowerOnScene4)
        Me.PanelScene4.Controls.Add(Me.TextBoxSceneName4)
        Me.PanelScene4.Controls.Add(Me.LabelScene4)
        Me.PanelScene4.Location = New System.Drawing.Point(9, 246)
        Me.PanelScene4.Name = "PanelScene4"
        Me.PanelScene4.Size = New System.Drawing.Size(225, 25)
        Me.PanelScene4.TabIndex = 4
        '
        'CheckBoxDeleteScene4
        '
        Me.CheckBoxDeleteScene4.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxDeleteScene4.Location = New System.Drawing.Point(194, 6)
        Me.CheckBoxDeleteScene4.Name = "CheckBoxDeleteScene4"
        Me.CheckBoxDeleteScene4.Size = New System.Drawing.Size(14, 14)
        Me.CheckBoxDeleteScene4.TabIndex = 4
        Me.CheckBoxDeleteScene4.UseVisualStyleBackColor = False
        '
        'RadioButtonPowerOnScene4
        '
        Me.RadioButtonPowerOnScene4.BackColor = System.Drawing.Color.Transparent
        Me.RadioButtonPowerOnScene4.Location = New System.Drawing.Point(168, 6)
        Me.RadioButtonPowerOnScene4.Name = "RadioButtonPowerOnScene4"
        Me.RadioButtonPowerOnScene4.Size = New System.Drawing.Size(14, 14)
        Me.RadioButtonPowerOnScene4.TabIndex = 3
        Me.RadioButtonPowerOnScene4.UseVisualStyleBackColor = False
        '
        'TextBoxSceneName4
        '
        Me.TextBoxSceneName4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxSceneName4.Location = New System.Drawing.Point(59, 2)
        Me.TextBoxSceneName4.MaxLength = 7
        Me.TextBoxSceneName4.Name = "TextBoxSceneName4"
        Me.TextBoxSceneName4.Size = New System.Drawing.Size(100, 20)
        Me.TextBoxSceneName4.TabIndex = 2
        Me.TextBoxSceneName4.Text = "SCENE4"
        '
        'LabelScene4
        '
        Me.LabelScene4.BackColor = System.Drawing.Color.Transparent
        Me.LabelScene4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelScene4.ForeColor = System.Drawing.Color.White
        Me.LabelScene4.Location = New System.Drawing.Point(16, 0)
        Me.LabelScene4.Name = "LabelScene4"
        Me.LabelScene4.Size = New System.Drawing.Size(50, 25)
        Me.LabelScene4.TabIndex = 1
        Me.LabelScene4.Text = "No.04"
        Me.LabelScene4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelScene3
        '
        Me.PanelScene3.BackgroundImage = My.Resources.Resources.Scene1Back
        Me.PanelScene3.Controls.Add(Me.CheckBoxDeleteScene3)
        Me.PanelScene3.Controls.Add(Me.RadioButtonPowerOnScene3)
        Me.PanelScene3.Controls.Add(Me.TextBoxSceneName3)
        Me.PanelScene3.Controls.Add(Me.LabelScene3)
        Me.PanelScene3.Location = New System.Drawing.Point(9, 219)
        Me.PanelScene3.Name = "PanelScene3"
        Me.PanelScene3.Size = New System.Drawing.Size(225, 25)
        Me.PanelScene3.TabIndex = 3
        '
        'CheckBoxDeleteScene3
        '
        Me.CheckBoxDeleteScene3.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxDeleteScene3.Location = New System.Drawing.Point(194, 6)
        Me.CheckBoxDeleteScene3.Name = "CheckBoxDeleteScene3"
        Me.CheckBoxDeleteScene3.Size = New System.Drawing.Size(14, 14)
        Me.CheckBoxDeleteScene3.TabIndex = 4
        Me.CheckBoxDeleteScene3.UseVisualStyleBackColor = False
        '
        'RadioButtonPowerOnScene3
        '
        Me.RadioButtonPowerOnScene3.BackColor = System.Drawing.Color.Transparent
        Me.RadioButtonPowerOnScene3.Location = New System.Drawing.Point(168, 6)
        Me.RadioButtonPowerOnScene3.Name = "RadioButtonPowerOnScene3"
        Me.RadioButtonPowerOnScene3.Size = New System.Drawing.Size(14, 14)
        Me.RadioButtonPowerOnScene3.TabIndex = 3
        Me.RadioButtonPowerOnScene3.UseVisualStyleBackColor = False
        '
        'TextBoxSceneName3
        '
        Me.TextBoxSceneName3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxSceneName3.Location = New System.Drawing.Point(59, 2)
        Me.TextBoxSceneName3.MaxLength = 7
        Me.TextBoxSceneName3.Name = "TextBoxSceneName3"
        Me.TextBoxSceneName3.Size = New System.Drawing.Size(100, 20)
        Me.TextBoxSceneName3.TabIndex = 2
        Me.TextBoxSceneName3.Text = "SCENE3"
        '
        'LabelScene3
        '
        Me.LabelScene3.BackColor = System.Drawing.Color.Transparent
        Me.LabelScene3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelScene3.ForeColor = System.Drawing.Color.White
        Me.LabelScene3.Location = New System.Drawing.Point(16, 0)
        Me.LabelScene3.Name = "LabelScene3"
        Me.LabelScene3.Size = New System.Drawing.Size(50, 25)
        Me.LabelScene3.TabIndex = 1
        Me.LabelScene3.Text = "No.03"
        Me.LabelScene3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelScene2
        '
        Me.PanelScene2.BackgroundImage = My.Resources.Resources.Scene2Back
        Me.PanelScene2.Controls.Add(Me.CheckBoxDeleteScene2)
        Me.PanelScene2.Controls.Add(Me.RadioButtonPowerOnScene2)
        Me.PanelScene2.Controls.Add(Me.TextBoxSceneName2)
        Me.PanelScene2.Controls.Add(Me.LabelScene2)
        Me.PanelScene2.Location = New System.Drawing.Point(9, 192)
        Me.PanelScene2.Name = "PanelScene2"
        Me.PanelScene2.Size = New System.Drawing.Size(225, 25)
        Me.PanelScene2.TabIndex = 2
        '
        'CheckBoxDeleteScene2
        '
        Me.CheckBoxDeleteScene2.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxDeleteScene2.Location = New System.Drawing.Point(194, 6)
        Me.CheckBoxDeleteScene2.Name = "CheckBoxDeleteScene2"
        Me.CheckBoxDeleteScene2.Size = New System.Drawing.Size(14, 14)
        Me.CheckBoxDeleteScene2.TabIndex = 4
        Me.CheckBoxDeleteScene2.UseVisualStyleBackColor = False
        '
        'RadioButtonPowerOnScene2
        '
        Me.RadioButtonPowerOnScene2.BackColor = System.Drawing.Color.Transparent
        Me.RadioButtonPowerOnScene2.Location = New System.Drawing.Point(168, 6)
        Me.RadioButtonPowerOnScene2.Name = "RadioButtonPowerOnScene2"
        Me.RadioButtonPowerOnScene2.Size = New System.Drawing.Size(14, 14)
        Me.RadioButtonPowerOnScene2.TabIndex = 3
        Me.RadioButtonPowerOnScene2.UseVisualStyleBackColor = False
        '
        'TextBoxSceneName2
        '
        Me.TextBoxSceneName2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxSceneName2.Location = New System.Drawing.Point(59, 2)
        Me.TextBoxSceneName2.MaxLength = 7
        Me.TextBoxSceneName2.Name = "TextBoxSceneName2"
        Me.TextBoxSceneName2.Size = New System.Drawing.Size(100, 20)
        Me.TextBoxSceneName2.TabIndex = 2
        Me.TextBoxSceneName2.Text = "SCENE2"
        '
        'LabelScene2
        '
        Me.LabelScene2.BackColor = System.Drawing.Color.Transparent
        Me.LabelScene2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelScene2.ForeColor = System.Drawing.Color.White
        Me.LabelScene2.Location = New System.Drawing.Point(16, 0)
        Me.LabelScene2.Name = "LabelScene2"
        Me.LabelScene2.Size = New System.Drawing.Size(50, 25)
        Me.LabelScene2.TabIndex = 1
        Me.LabelScene2.Text = "No.02"
        Me.LabelScene2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelScene1
        '
        Me.PanelScene1.BackgroundImage = My.Resources.Resources.Scene1Back
        Me.PanelScene1.Controls.Add(Me.CheckBoxDeleteScene1)
        Me.PanelScene1.Controls.Add(Me.RadioButtonPowerOnScene1)
        Me.PanelScene1.Controls.Add(Me.TextBoxSceneName1)
        Me.PanelScene1.Controls.Add(Me.LabelScene1)
        Me.PanelScene1.Location = New System.Drawing.Point(9, 165)
        Me.PanelScene1.Name = "PanelScene1"
        Me.PanelScene1.Size = New System.Drawing.Size(225, 25)
        Me.PanelScene1.TabIndex = 1
        '
        'CheckBoxDeleteScene1
        '
        Me.CheckBoxDeleteScene1.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxDeleteScene1.Location = New System.Drawing.Point(194, 6)
        Me.CheckBoxDeleteScene1.Name = "CheckBoxDeleteScene1"
        Me.CheckBoxDeleteScene1.Size = New System.Drawing.Size(14, 14)
        Me.CheckBoxDeleteScene1.TabIndex = 4
        Me.CheckBoxDeleteScene1.UseVisualStyleBackColor = False
        '
        'RadioButtonPowerOnScene1
        '
        Me.RadioButtonPowerOnScene1.BackColor = System.Drawing.Color.Transparent
        Me.RadioButtonPowerOnScene1.Location = New System.Drawing.Point(168, 6)
        Me.RadioButtonPowerOnScene1.Name = "RadioButtonPowerOnScene1"
        Me.RadioButtonPowerOnScene1.Size = New System.Drawing.Size(14, 14)
        Me.RadioButtonPowerOnScene1.TabIndex = 3
        Me.RadioButtonPowerOnScene1.UseVisualStyleBackColor = False
        '
        'TextBoxSceneName1
        '
        Me.TextBoxSceneName1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxSceneName1.Location = New System.Drawing.Point(59, 2)
        Me.TextBoxSceneName1.MaxLength = 7
        Me.TextBoxSceneName1.Name = "TextBoxSceneName1"
        Me.TextBoxSceneName1.Size = New System.Drawing.Size(100, 20)
        Me.TextBoxSceneName1.TabIndex = 2
        Me.TextBoxSceneName1.Text = "SCENE1"
        '
        'LabelScene1
        '
        Me.LabelScene1.BackColor = System.Drawing.Color.Transparent
        Me.LabelScene1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelScene1.ForeColor = System.Drawing.Color.White
        Me.LabelScene1.Location = New System.Drawing.Point(16, 0)
        Me.LabelScene1.Name = "LabelScene1"
        Me.LabelScene1.Size = New System.Drawing.Size(50, 25)
        Me.LabelScene1.TabIndex = 1
        Me.LabelScene1.Text = "No.01"
        Me.LabelScene1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelLast
        '
        Me.PanelLast.BackgroundImage = My.Resources.Resources.LastBack
        Me.PanelLast.Controls.Add(Me.RadioButtonPowerOnLast)
        Me.PanelLast.Controls.Add(Me.LabelLast)
        Me.PanelLast.Location = New System.Drawing.Point(9, 597)
        Me.PanelLast.Name = "PanelLast"
        Me.PanelLast.Size = New System.Drawing.Size(225, 25)
        Me.PanelLast.TabIndex = 17
        '
        'RadioButtonPowerOnLast
        '
        Me.RadioButtonPowerOnLast.BackColor = System.Drawing.Color.Transparent
        Me.RadioButtonPowerOnLast.Location = New System.Drawing.Point(168, 6)
        Me.RadioButtonPowerOnLast.Name = "RadioButtonPowerOnLast"
        Me.RadioButtonPowerOnLast.Size = New System.Drawing.Size(14, 14)
        Me.RadioButtonPowerOnLast.TabIndex = 4
        Me.RadioButtonPowerOnLast.UseVisualStyleBackColor = False
        '
        'LabelLast
        '
        Me.LabelLast.BackColor = System.Drawing.Color.Transparent
        Me.LabelLast.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelLast.ForeColor = System.Drawing.Color.White
        Me.LabelLast.Location = New System.Drawing.Point(26, 0)
        Me.LabelLast.Name = "LabelLast"
        Me.LabelLast.Size = New System.Drawing.Size(50, 25)
        Me.LabelLast.TabIndex = 0
        Me.LabelLast.Text = "LAST"
        Me.LabelLast.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ButtonSave
        '
        Me.ButtonSave.BackColor = System.Drawing.Color.Transparent
        Me.ButtonSave.BackgroundImage = My.Resources.Resources.ButtonSave
        Me.ButtonSave.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ButtonSave.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonSave.ForeColor = System.Drawing.Color.White
        Me.ButtonSave.Location = New System.Drawing.Point(98, 646)
        Me.ButtonSave.Name = "ButtonSave"
        Me.ButtonSave.Size = New System.Drawing.Size(65, 21)
        Me.ButtonSave.TabIndex = 74
        Me.ButtonSave.Text = "SAVE"
        Me.ButtonSave.UseVisualStyleBackColor = False
        '
        'ButtonLoad
        '
        Me.ButtonLoad.BackColor = System.Drawing.Color.Transparent
        Me.ButtonLoad.BackgroundImage = My.Resources.Resources.ButtonLoad
        Me.ButtonLoad.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ButtonLoad.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonLoad.ForeColor = System.Drawing.Color.White
        Me.ButtonLoad.Location = New System.Drawing.Point(33, 646)
        Me.ButtonLoad.Name = "ButtonLoad"
        Me.ButtonLoad.Size = New System.Drawing.Size(65, 21)
        Me.ButtonLoad.TabIndex = 73
        Me.ButtonLoad.Text = "LOAD"
        Me.ButtonLoad.UseVisualStyleBackColor = False
        '
        'ButtonDelete
        '
        Me.ButtonDelete.BackColor = System.Drawing.Color.Transparent
        Me.ButtonDelete.BackgroundImage = My.Resources.Resources.ButtonDelete
        Me.ButtonDelete.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonDelete.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ButtonDelete.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonDelete.ForeColor = System.Drawing.Color.DarkOrange
        Me.ButtonDelete.Location = New System.Drawing.Point(164, 646)
        Me.ButtonDelete.Name = "ButtonDelete"
        Me.ButtonDelete.Size = New System.Drawing.Size(65, 21)
        Me.ButtonDelete.TabIndex = 75
        Me.ButtonDelete.Text = "DELETE"
        Me.ButtonDelete.UseVisualStyleBackColor = False
        '
        'LabelSelectSceneNo
        '
        Me.LabelSelectSceneNo.AutoSize = True
        Me.LabelSelectSceneNo.BackColor = System.Drawing.Color.Transparent
        Me.LabelSelectSceneNo.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSelectSceneNo.ForeColor = System.Drawing.Color.White
        Me.LabelSelectSceneNo.Location = New System.Drawing.Point(1, 11)
        Me.LabelSelectSceneNo.MinimumSize = New System.Drawing.Size(120, 21)
        Me.LabelSelectSceneNo.Name = "LabelSelectSceneNo"
        Me.LabelSelectSceneNo.Size = New System.Drawing.Size(120, 21)
        Me.LabelSelectSceneNo.TabIndex = 75
        Me.LabelSelectSceneNo.Text = "SELECT SCENE NO.:"
        Me.LabelSelectSceneNo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.LabelSceneNo)
        Me.GroupBox1.Controls.Add(Me.LabelSceneName)
        Me.GroupBox1.Controls.Add(Me.LabelSelectSceneNo)
        Me.GroupBox1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(4, 22)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(230, 36)
        Me.GroupBox1.TabIndex = 76
        Me.GroupBox1.TabStop = False
        '
        'LabelSceneNo
        '
        Me.LabelSceneNo.BackColor = System.Drawing.Color.Transparent
        Me.LabelSceneNo.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSceneNo.ForeColor = System.Drawing.Color.White
        Me.LabelSceneNo.Location = New System.Drawing.Point(125, 11)
        Me.LabelSceneNo.Name = "LabelSceneNo"
        Me.LabelSceneNo.Size = New System.Drawing.Size(21, 21)
        Me.LabelSceneNo.TabIndex = 77
        Me.LabelSceneNo.Text = "32"
        Me.LabelSceneNo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelSceneName
        '
        Me.LabelSceneName.BackColor = System.Drawing.Color.Transparent
        Me.LabelSceneName.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSceneName.ForeColor = System.Drawing.Color.White
        Me.LabelSceneName.Location = New System.Drawing.Point(150, 11)
        Me.LabelSceneName.Name = "LabelSceneName"
        Me.LabelSceneName.Size = New System.Drawing.Size(80, 21)
        Me.LabelSceneName.TabIndex = 76
        Me.LabelSceneName.Text = "SCENE32"
        Me.LabelSceneName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ButtonSceneNoSwitch
        '
        Me.ButtonSceneNoSwitch.BackColor = System.Drawing.Color.Transparent
        Me.ButtonSceneNoSwitch.BackgroundImage = My.Resources.Resources.ButtonSave
        Me.ButtonSceneNoSwitch.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ButtonSceneNoSwitch.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonSceneNoSwitch.ForeColor = System.Drawing.Color.White
        Me.ButtonSceneNoSwitch.Location = New System.Drawing.Point(9, 103)
        Me.ButtonSceneNoSwitch.Name = "ButtonSceneNoSwitch"
        Me.ButtonSceneNoSwitch.Size = New System.Drawing.Size(96, 21)
        Me.ButtonSceneNoSwitch.TabIndex = 0
        Me.ButtonSceneNoSwitch.Text = "1-16/17-32"
        Me.ButtonSceneNoSwitch.UseVisualStyleBackColor = False
        '
        'UserControlScene
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.BackgroundImage = My.Resources.Resources.back_10pix
        Me.Controls.Add(Me.ButtonSceneNoSwitch)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.ButtonSave)
        Me.Controls.Add(Me.ButtonLoad)
        Me.Controls.Add(Me.ButtonDelete)
        Me.Controls.Add(Me.LabelDel1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.LabelPowerOn1)
        Me.Controls.Add(Me.PictureBox9)
        Me.Controls.Add(Me.PanelScene16)
        Me.Controls.Add(Me.PanelScene15)
        Me.Controls.Add(Me.PanelScene14)
        Me.Controls.Add(Me.PanelScene13)
        Me.Controls.Add(Me.PanelScene12)
        Me.Controls.Add(Me.PanelScene11)
        Me.Controls.Add(Me.PanelScene10)
        Me.Controls.Add(Me.PanelScene9)
        Me.Controls.Add(Me.PanelScene8)
        Me.Controls.Add(Me.PanelScene7)
        Me.Controls.Add(Me.PanelScene6)
        Me.Controls.Add(Me.PanelScene5)
        Me.Controls.Add(Me.PanelScene4)
        Me.Controls.Add(Me.PanelScene3)
        Me.Controls.Add(Me.PanelScene2)
        Me.Controls.Add(Me.PanelScene1)
        Me.Controls.Add(Me.PanelLast)
        Me.Name = "UserControlScene"
        Me.Size = New System.Drawing.Size(245, 710)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelScene16.ResumeLayout(False)
        Me.PanelScene16.PerformLayout()
        Me.PanelScene15.ResumeLayout(False)
        Me.PanelScene15.PerformLayout()
        Me.PanelScene14.ResumeLayout(False)
        Me.PanelScene14.PerformLayout()
        Me.PanelScene13.ResumeLayout(False)
        Me.PanelScene13.PerformLayout()
        Me.PanelScene12.ResumeLayout(False)
        Me.PanelScene12.PerformLayout()
        Me.PanelScene11.ResumeLayout(False)
        Me.PanelScene11.PerformLayout()
        Me.PanelScene10.ResumeLayout(False)
        Me.PanelScene10.PerformLayout()
        Me.PanelScene9.ResumeLayout(False)
        Me.PanelScene9.PerformLayout()
        Me.PanelScene8.ResumeLayout(False)
        Me.PanelScene8.PerformLayout()
        Me.PanelScene7.ResumeLayout(False)
        Me.PanelScene7.PerformLayout()
        Me.PanelScene6.ResumeLayout(False)
        Me.PanelScene6.PerformLayout()
        Me.PanelScene5.ResumeLayout(False)
        Me.PanelScene5.PerformLayout()
        Me.PanelScene4.ResumeLayout(False)
        Me.PanelScene4.PerformLayout()
        Me.PanelScene3.ResumeLayout(False)
        Me.PanelScene3.PerformLayout()
        Me.PanelScene2.ResumeLayout(False)
        Me.PanelScene2.PerformLayout()
        Me.PanelScene1.ResumeLayout(False)
        Me.PanelScene1.PerformLayout()
        Me.PanelLast.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
