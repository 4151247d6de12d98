<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UserControlGate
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
        Me.PanelGate8 = New System.Windows.Forms.Panel
        Me.LabelNom8 = New System.Windows.Forms.Label
        Me.LabelVox8 = New System.Windows.Forms.Label
        Me.CheckBoxNom8 = New System.Windows.Forms.CheckBox
        Me.CheckBoxVox8 = New System.Windows.Forms.CheckBox
        Me.ComboBoxNom8 = New ExComboBox
        Me.ComboBoxVoxB8 = New ExComboBox
        Me.ComboBoxVoxA8 = New ExComboBox
        Me.LabelVoxCh8 = New System.Windows.Forms.Label
        Me.PanelGate7 = New System.Windows.Forms.Panel
        Me.LabelNom7 = New System.Windows.Forms.Label
        Me.LabelVox7 = New System.Windows.Forms.Label
        Me.CheckBoxNom7 = New System.Windows.Forms.CheckBox
        Me.CheckBoxVox7 = New System.Windows.Forms.CheckBox
        Me.ComboBoxNom7 = New ExComboBox
        Me.ComboBoxVoxB7 = New ExComboBox
        Me.ComboBoxVoxA7 = New ExComboBox
        Me.LabelVoxCh7 = New System.Windows.Forms.Label
        Me.PanelGate6 = New System.Windows.Forms.Panel
        Me.LabelNom6 = New System.Windows.Forms.Label
        Me.LabelVox6 = New System.Windows.Forms.Label
        Me.CheckBoxNom6 = New System.Windows.Forms.CheckBox
        Me.CheckBoxVox6 = New System.Windows.Forms.CheckBox
        Me.ComboBoxNom6 = New ExComboBox
        Me.ComboBoxVoxB6 = New ExComboBox
        Me.ComboBoxVoxA6 = New ExComboBox
        Me.LabelVoxCh6 = New System.Windows.Forms.Label
        Me.PanelGate5 = New System.Windows.Forms.Panel
        Me.LabelNom5 = New System.Windows.Forms.Label
        Me.LabelVox5 = New System.Windows.Forms.Label
        Me.CheckBoxNom5 = New System.Windows.Forms.CheckBox
        Me.CheckBoxVox5 = New System.Windows.Forms.CheckBox
        Me.ComboBoxNom5 = New ExComboBox
        Me.ComboBoxVoxB5 = New ExComboBox
        Me.ComboBoxVoxA5 = New ExComboBox
        Me.LabelVoxCh5 = New System.Windows.Forms.Label
        Me.PanelGate4 = New System.Windows.Forms.Panel
        Me.LabelNom4 = New System.Windows.Forms.Label
        Me.LabelVox4 = New System.Windows.Forms.Label
        Me.CheckBoxNom4 = New System.Windows.Forms.CheckBox
        Me.CheckBoxVox4 = New System.Windows.Forms.CheckBox
        Me.ComboBoxNom4 = New ExComboBox
        Me.ComboBoxVoxB4 = New ExComboBox
        Me.ComboBoxVoxA4 = New ExComboBox
        Me.LabelVoxCh4 = New System.Windows.Forms.Label
        Me.PanelGate3 = New System.Windows.Forms.Panel
        Me.LabelNom3 = New System.Windows.Forms.Label
        Me.LabelVox3 = New System.Windows.Forms.Label
        Me.CheckBoxNom3 = New System.Windows.Forms.CheckBox
        Me.CheckBoxVox3 = New System.Windows.Forms.CheckBox
        Me.ComboBoxNom3 = New ExComboBox
        Me.ComboBoxVoxB3 = New ExComboBox
        Me.ComboBoxVoxA3 = New ExComboBox
        Me.LabelVoxCh3 = New System.Windows.Forms.Label
        Me.PanelGate2 = New System.Windows.Forms.Panel
        Me.LabelNom2 = New System.Windows.Forms.Label
        Me.LabelVox2 = New System.Windows.Forms.Label
        Me.CheckBoxNom2 = New System.Windows.Forms.CheckBox
        Me.CheckBoxVox2 = New System.Windows.Forms.CheckBox
        Me.ComboBoxNom2 = New ExComboBox
        Me.ComboBoxVoxB2 = New ExComboBox
        Me.ComboBoxVoxA2 = New ExComboBox
        Me.LabelVoxCh2 = New System.Windows.Forms.Label
        Me.PanelGate1 = New System.Windows.Forms.Panel
        Me.LabelNom1 = New System.Windows.Forms.Label
        Me.LabelVox1 = New System.Windows.Forms.Label
        Me.CheckBoxNom1 = New System.Windows.Forms.CheckBox
        Me.CheckBoxVox1 = New System.Windows.Forms.CheckBox
        Me.ComboBoxNom1 = New ExComboBox
        Me.ComboBoxVoxB1 = New ExComboBox
        Me.ComboBoxVoxA1 = New ExComboBox
        Me.LabelVoxCh1 = New System.Windows.Forms.Label
        Me.LabelGateNom = New System.Windows.Forms.Label
        Me.PictureBox10 = New System.Windows.Forms.PictureBox
        Me.PanelGate8.SuspendLayout()
        Me.PanelGate7.SuspendLayout()
        Me.PanelGate6.SuspendLayout()
        Me.PanelGate5.SuspendLayout()
        Me.PanelGate4.SuspendLayout()
        Me.PanelGate3.SuspendLayout()
        Me.PanelGate2.SuspendLayout()
        Me.PanelGate1.SuspendLayout()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelGate8
        '
        Me.PanelGate8.BackgroundImage = My.Resources.Resources.VoxPanelMask
        Me.PanelGate8.Controls.Add(Me.LabelNom8)
        Me.PanelGate8.Controls.Add(Me.LabelVox8)
        Me.PanelGate8.Controls.Add(Me.CheckBoxNom8)
        Me.PanelGate8.Controls.Add(Me.CheckBoxVox8)
        Me.PanelGate8.Controls.Add(Me.ComboBoxNom8)
        Me.PanelGate8.Controls.Add(Me.ComboBoxVoxB8)
        Me.PanelGate8.Controls.Add(Me.ComboBoxVoxA8)
        Me.PanelGate8.Controls.Add(Me.LabelVoxCh8)
        Me.PanelGate8.Location = New System.Drawing.Point(642, 76)
        Me.PanelGate8.Name = "PanelGate8"
        Me.PanelGate8.Size = New System.Drawing.Size(90, 264)
        Me.PanelGate8.TabIndex = 61
        '
        'LabelNom8
        '
        Me.LabelNom8.BackColor = System.Drawing.Color.Transparent
        Me.LabelNom8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelNom8.ForeColor = System.Drawing.Color.White
        Me.LabelNom8.Location = New System.Drawing.Point(24, 130)
        Me.LabelNom8.Name = "LabelNom8"
        Me.LabelNom8.Size = New System.Drawing.Size(64, 16)
        Me.LabelNom8.TabIndex = 10
        Me.LabelNom8.Text = "NOM"
        Me.LabelNom8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelVox8
        '
        Me.LabelVox8.BackColor = System.Drawing.Color.Transparent
        Me.LabelVox8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelVox8.ForeColor = System.Drawing.Color.White
        Me.LabelVox8.Location = New System.Drawing.Point(24, 32)
        Me.LabelVox8.Name = "LabelVox8"
        Me.LabelVox8.Size = New System.Drawing.Size(64, 16)
        Me.LabelVox8.TabIndex = 8
        Me.LabelVox8.Text = "GATE"
        Me.LabelVox8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CheckBoxNom8
        '
        Me.CheckBoxNom8.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxNom8.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBoxNom8.ForeColor = System.Drawing.Color.White
        Me.CheckBoxNom8.Location = New System.Drawing.Point(8, 130)
        Me.CheckBoxNom8.Name = "CheckBoxNom8"
        Me.CheckBoxNom8.Size = New System.Drawing.Size(16, 16)
        Me.CheckBoxNom8.TabIndex = 7
        Me.CheckBoxNom8.UseVisualStyleBackColor = False
        '
        'CheckBoxVox8
        '
        Me.CheckBoxVox8.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxVox8.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBoxVox8.ForeColor = System.Drawing.Color.White
        Me.CheckBoxVox8.Location = New System.Drawing.Point(8, 32)
        Me.CheckBoxVox8.Name = "CheckBoxVox8"
        Me.CheckBoxVox8.Size = New System.Drawing.Size(16, 16)
        Me.CheckBoxVox8.TabIndex = 1
        Me.CheckBoxVox8.UseVisualStyleBackColor = False
        '
        'ComboBoxNom8
        '
        Me.ComboBoxNom8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxNom8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxNom8.Items.AddRange(New Object() {"20", "19", "18", "17", "16", "15", "14", "13", "12", "11", "10", "9", "8", "7", "6", "5", "4", "3", "2", "1", "0"})
        Me.ComboBoxNom8.Location = New System.Drawing.Point(9, 154)
        Me.ComboBoxNom8.Name = "ComboBoxNom8"
        Me.ComboBoxNom8.Size = New System.Drawing.Size(72, 22)
        Me.ComboBoxNom8.TabIndex = 8
        '
        'ComboBoxVoxB8
        '
        Me.ComboBoxVoxB8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxVoxB8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxVoxB8.Items.AddRange(New Object() {"8sec", "7sec", "6sec", "5sec", "4sec", "3sec", "2sec", "1sec"})
        Me.ComboBoxVoxB8.Location = New System.Drawing.Point(8, 88)
        Me.ComboBoxVoxB8.Name = "ComboBoxVoxB8"
        Me.ComboBoxVoxB8.Size = New System.Drawing.Size(72, 22)
        Me.ComboBoxVoxB8.TabIndex = 3
        '
        'ComboBoxVoxA8
        '
        Me.ComboBoxVoxA8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxVoxA8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxVoxA8.Items.AddRange(New Object() {"-5dB", "-10dB", "-15dB", "-20dB", "-25dB", "-30dB", "-35dB", "-40dB"})
        Me.ComboBoxVoxA8.Location = New System.Drawing.Point(8, 56)
        Me.ComboBoxVoxA8.Name = "ComboBoxVoxA8"
        Me.ComboBoxVoxA8.Size = New System.Drawing.Size(72, 22)
        Me.ComboBoxVoxA8.TabIndex = 2
        '
        'LabelVoxCh8
        '
        Me.LabelVoxCh8.BackColor = System.Drawing.Color.Transparent
        Me.LabelVoxCh8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelVoxCh8.ForeColor = System.Drawing.Color.White
        Me.LabelVoxCh8.Location = New System.Drawing.Point(24, 6)
        Me.LabelVoxCh8.Name = "LabelVoxCh8"
        Me.LabelVoxCh8.Size = New System.Drawing.Size(32, 16)
        Me.LabelVoxCh8.TabIndex = 1
        Me.LabelVoxCh8.Text = "Ch.8"
        Me.LabelVoxCh8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelGate7
        '
        Me.PanelGate7.BackgroundImage = My.Resources.Resources.VoxPanel
        Me.PanelGate7.Controls.Add(Me.LabelNom7)
        Me.PanelGate7.Controls.Add(Me.LabelVox7)
        Me.PanelGate7.Controls.Add(Me.CheckBoxNom7)
        Me.PanelGate7.Controls.Add(Me.CheckBoxVox7)
        Me.PanelGate7.Controls.Add(Me.ComboBoxNom7)
        Me.PanelGate7.Controls.Add(Me.ComboBoxVoxB7)
        Me.PanelGate7.Controls.Add(Me.ComboBoxVoxA7)
        Me.PanelGate7.Controls.Add(Me.LabelVoxCh7)
        Me.PanelGate7.Location = New System.Drawing.Point(554, 76)
        Me.PanelGate7.Name = "PanelGate7"
        Me.PanelGate7.Size = New System.Drawing.Size(90, 264)
        Me.PanelGate7.TabIndex = 60
        '
        'LabelNom7
        '
        Me.LabelNom7.BackColor = System.Drawing.Color.Transparent
        Me.LabelNom7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelNom7.ForeColor = System.Drawing.Color.White
        Me.LabelNom7.Location = New System.Drawing.Point(24, 130)
        Me.LabelNom7.Name = "LabelNom7"
        Me.LabelNom7.Size = New System.Drawing.Size(64, 16)
        Me.LabelNom7.TabIndex = 9
        Me.LabelNom7.Text = "NOM"
        Me.LabelNom7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelVox7
        '
        Me.LabelVox7.BackColor = System.Drawing.Color.Transparent
        Me.LabelVox7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelVox7.ForeColor = System.Drawing.Color.White
        Me.LabelVox7.Location = New System.Drawing.Point(24, 32)
        Me.LabelVox7.Name = "LabelVox7"
        Me.LabelVox7.Size = New System.Drawing.Size(64, 16)
        Me.LabelVox7.TabIndex = 7
        Me.LabelVox7.Text = "GATE"
        Me.LabelVox7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CheckBoxNom7
        '
        Me.CheckBoxNom7.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxNom7.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBoxNom7.ForeColor = System.Drawing.Color.White
        Me.CheckBoxNom7.Location = New System.Drawing.Point(8, 130)
        Me.CheckBoxNom7.Name = "CheckBoxNom7"
        Me.CheckBoxNom7.Size = New System.Drawing.Size(16, 16)
        Me.CheckBoxNom7.TabIndex = 7
        Me.CheckBoxNom7.UseVisualStyleBackColor = False
        '
        'CheckBoxVox7
        '
        Me.CheckBoxVox7.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxVox7.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBoxVox7.ForeColor = System.Drawing.Color.White
        Me.CheckBoxVox7.Location = New System.Drawing.Point(8, 32)
        Me.CheckBoxVox7.Name = "CheckBoxVox7"
        Me.CheckBoxVox7.Size = New System.Drawing.Size(16, 16)
        Me.CheckBoxVox7.TabIndex = 1
        Me.CheckBoxVox7.UseVisualStyleBackColor = False
        '
        'ComboBoxNom7
        '
        Me.ComboBoxNom7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxNom7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxNom7.Items.AddRange(New Object() {"20", "19", "18", "17", "16", "15", "14", "13", "12", "11", "10", "9", "8", "7", "6", "5", "4", "3", "2", "1", "0"})
        Me.ComboBoxNom7.Location = New System.Drawing.Point(9, 154)
        Me.ComboBoxNom7.Name = "ComboBoxNom7"
        Me.ComboBoxNom7.Size = New System.Drawing.Size(72, 22)
        Me.ComboBoxNom7.TabIndex = 8
        '
        'ComboBoxVoxB7
        '
        Me.ComboBoxVoxB7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxVoxB7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxVoxB7.Items.AddRange(New Object() {"8sec", "7sec", "6sec", "5sec", "4sec", "3sec", "2sec", "1sec"})
        Me.ComboBoxVoxB7.Location = New System.Drawing.Point(8, 88)
        Me.ComboBoxVoxB7.Name = "ComboBoxVoxB7"
        Me.ComboBoxVoxB7.Size = New System.Drawing.Size(72, 22)
        Me.ComboBoxVoxB7.TabIndex = 3
        '
        'ComboBoxVoxA7
        '
        Me.ComboBoxVoxA7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxVoxA7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxVoxA7.Items.AddRange(New Object() {"-5dB", "-10dB", "-15dB", "-20dB", "-25dB", "-30dB", "-35dB", "-40dB"})
        Me.ComboBoxVoxA7.Location = New System.Drawing.Point(8, 56)
        Me.ComboBoxVoxA7.Name = "ComboBoxVoxA7"
        Me.ComboBoxVoxA7.Size = New System.Drawing.Size(72, 22)
        Me.ComboBoxVoxA7.TabIndex = 2
        '
        'LabelVoxCh7
        '
        Me.LabelVoxCh7.BackColor = System.Drawing.Color.Transparent
        Me.LabelVoxCh7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelVoxCh7.ForeColor = System.Drawing.Color.White
        Me.LabelVoxCh7.Location = New System.Drawing.Point(24, 6)
        Me.LabelVoxCh7.Name = "LabelVoxCh7"
        Me.LabelVoxCh7.Size = New System.Drawing.Size(32, 14)
        Me.LabelVoxCh7.TabIndex = 1
        Me.LabelVoxCh7.Text = "Ch.7"
        Me.LabelVoxCh7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelGate6
        '
        Me.PanelGate6.BackgroundImage = My.Resources.Resources.VoxPanel
        Me.PanelGate6.Controls.Add(Me.LabelNom6)
        Me.PanelGate6.Controls.Add(Me.LabelVox6)
        Me.PanelGate6.Controls.Add(Me.CheckBoxNom6)
        Me.PanelGate6.Controls.Add(Me.CheckBoxVox6)
        Me.PanelGate6.Controls.Add(Me.ComboBoxNom6)
        Me.PanelGate6.Controls.Add(Me.ComboBoxVoxB6)
        Me.PanelGate6.Controls.Add(Me.ComboBoxVoxA6)
        Me.PanelGate6.Controls.Add(Me.LabelVoxCh6)
        Me.PanelGate6.Location = New System.Drawing.Point(466, 76)
        Me.PanelGate6.Name = "PanelGate6"
        Me.PanelGate6.Size = New System.Drawing.Size(90, 264)
        Me.PanelGate6.TabIndex = 59
        '
        'LabelNom6
        '
        Me.LabelNom6.BackColor = System.Drawing.Color.Transparent
        Me.LabelNom6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelNom6.ForeColor = System.Drawing.Color.White
        Me.LabelNom6.Location = New System.Drawing.Point(24, 130)
        Me.LabelNom6.Name = "LabelNom6"
        Me.LabelNom6.Size = New System.Drawing.Size(64, 16)
        Me.LabelNom6.TabIndex = 8
        Me.LabelNom6.Text = "NOM"
        Me.LabelNom6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelVox6
        '
        Me.LabelVox6.BackColor = System.Drawing.Color.Transparent
        Me.LabelVox6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelVox6.ForeColor = System.Drawing.Color.White
        Me.LabelVox6.Location = New System.Drawing.Point(24, 32)
        Me.LabelVox6.Name = "LabelVox6"
        Me.LabelVox6.Size = New System.Drawing.Size(64, 16)
        Me.LabelVox6.TabIndex = 6
        Me.LabelVox6.Text = "GATE"
        Me.LabelVox6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CheckBoxNom6
        '
        Me.CheckBoxNom6.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxNom6.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBoxNom6.ForeColor = System.Drawing.Color.White
        Me.CheckBoxNom6.Location = New System.Drawing.Point(8, 130)
        Me.CheckBoxNom6.Name = "CheckBoxNom6"
        Me.CheckBoxNom6.Size = New System.Drawing.Size(16, 16)
        Me.CheckBoxNom6.TabIndex = 7
        Me.CheckBoxNom6.UseVisualStyleBackColor = False
        '
        'CheckBoxVox6
        '
        Me.CheckBoxVox6.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxVox6.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBoxVox6.ForeColor = System.Drawing.Color.White
        Me.CheckBoxVox6.Location = New System.Drawing.Point(8, 32)
        Me.CheckBoxVox6.Name = "CheckBoxVox6"
        Me.CheckBoxVox6.Size = New System.Drawing.Size(16, 16)
        Me.CheckBoxVox6.TabIndex = 1
        Me.CheckBoxVox6.UseVisualStyleBackColor = False
        '
        'ComboBoxNom6
        '
        Me.ComboBoxNom6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxNom6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxNom6.Items.AddRange(New Object() {"20", "19", "18", "17", "16", "15", "14", "13", "12", "11", "10", "9", "8", "7", "6", "5", "4", "3", "2", "1", "0"})
        Me.ComboBoxNom6.Location = New System.Drawing.Point(9, 154)
        Me.ComboBoxNom6.Name = "ComboBoxNom6"
        Me.ComboBoxNom6.Size = New System.Drawing.Size(72, 22)
        Me.ComboBoxNom6.TabIndex = 8
        '
        'ComboBoxVoxB6
        '
        Me.ComboBoxVoxB6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxVoxB6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxVoxB6.Items.AddRange(New Object() {"8sec", "7sec", "6sec", "5sec", "4sec", "3sec", "2sec", "1sec"})
        Me.ComboBoxVoxB6.Location = New System.Drawing.Point(8, 88)
        Me.ComboBoxVoxB6.Name = "ComboBoxVoxB6"
        Me.ComboBoxVoxB6.Size = New System.Drawing.Size(72, 22)
        Me.ComboBoxVoxB6.TabIndex = 3
        '
        'ComboBoxVoxA6
        '
        Me.ComboBoxVoxA6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxVoxA6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxVoxA6.Items.AddRange(New Object() {"-5dB", "-10dB", "-15dB", "-20dB", "-25dB", "-30dB", "-35dB", "-40dB"})
        Me.ComboBoxVoxA6.Location = New System.Drawing.Point(8, 56)
        Me.ComboBoxVoxA6.Name = "ComboBoxVoxA6"
        Me.ComboBoxVoxA6.Size = New System.Drawing.Size(72, 22)
        Me.ComboBoxVoxA6.TabIndex = 2
        '
        'LabelVoxCh6
        '
        Me.LabelVoxCh6.BackColor = System.Drawing.Color.Transparent
        Me.LabelVoxCh6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelVoxCh6.ForeColor = System.Drawing.Color.White
        Me.LabelVoxCh6.Location = New System.Drawing.Point(24, 6)
        Me.LabelVoxCh6.Name = "LabelVoxCh6"
        Me.LabelVoxCh6.Size = New System.Drawing.Size(32, 14)
        Me.LabelVoxCh6.TabIndex = 1
        Me.LabelVoxCh6.Text = "Ch.6"
        Me.LabelVoxCh6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelGate5
        '
        Me.PanelGate5.BackgroundImage = My.Resources.Resources.VoxPanel
        Me.PanelGate5.Controls.Add(Me.LabelNom5)
        Me.PanelGate5.Controls.Add(Me.LabelVox5)
        Me.PanelGate5.Controls.Add(Me.CheckBoxNom5)
        Me.PanelGate5.Controls.Add(Me.CheckBoxVox5)
        Me.PanelGate5.Controls.Add(Me.ComboBoxNom5)
        Me.PanelGate5.Controls.Add(Me.ComboBoxVoxB5)
        Me.PanelGate5.Controls.Add(Me.ComboBoxVoxA5)
        Me.PanelGate5.Controls.Add(Me.LabelVoxCh5)
        Me.PanelGate5.Location = New System.Drawing.Point(378, 76)
        Me.PanelGate5.Name = "PanelGate5"
        Me.PanelGate5.Size = New System.Drawing.Size(90, 264)
        Me.PanelGate5.TabIndex = 58
        '
        'LabelNom5
        '
        Me.LabelNom5.BackColor = System.Drawing.Color.Transparent
        Me.LabelNom5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelNom5.ForeColor = System.Drawing.Color.White
        Me.LabelNom5.Location = New System.Drawing.Point(24, 130)
        Me.LabelNom5.Name = "LabelNom5"
        Me.LabelNom5.Size = New System.Drawing.Size(64, 16)
        Me.LabelNom5.TabIndex = 7
        Me.LabelNom5.Text = "NOM"
        Me.LabelNom5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelVox5
        '
        Me.LabelVox5.BackColor = System.Drawing.Color.Transparent
        Me.LabelVox5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelVox5.ForeColor = System.Drawing.Color.White
        Me.LabelVox5.Location = New System.Drawing.Point(24, 32)
        Me.LabelVox5.Name = "LabelVox5"
        Me.LabelVox5.Size = New System.Drawing.Size(64, 16)
        Me.LabelVox5.TabIndex = 5
        Me.LabelVox5.Text = "GATE"
        Me.LabelVox5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CheckBoxNom5
        '
        Me.CheckBoxNom5.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxNom5.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBoxNom5.ForeColor = System.Drawing.Color.White
        Me.CheckBoxNom5.Location = New System.Drawing.Point(8, 130)
        Me.CheckBoxNom5.Name = "CheckBoxNom5"
        Me.CheckBoxNom5.Size = New System.Drawing.Size(16, 16)
        Me.CheckBoxNom5.TabIndex = 7
        Me.CheckBoxNom5.UseVisualStyleBackColor = False
        '
        'CheckBoxVox5
        '
        Me.CheckBoxVox5.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxVox5.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBoxVox5.ForeColor = System.Drawing.Color.White
        Me.CheckBoxVox5.Location = New System.Drawing.Point(8, 32)
        Me.CheckBoxVox5.Name = "CheckBoxVox5"
        Me.CheckBoxVox5.Size = New System.Drawing.Size(16, 16)
        Me.CheckBoxVox5.TabIndex = 1
        Me.CheckBoxVox5.UseVisualStyleBackColor = False
        '
        'ComboBoxNom5
        '
        Me.ComboBoxNom5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxNom5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxNom5.Items.AddRange(New Object() {"20", "19", "18", "17", "16", "15", "14", "13", "12", "11", "10", "9", "8", "7", "6", "5", "4", "3", "2", "1", "0"})
        Me.ComboBoxNom5.Location = New System.Drawing.Point(9, 154)
        Me.ComboBoxNom5.Name = "ComboBoxNom5"
        Me.ComboBoxNom5.Size = New System.Drawing.Size(72, 22)
        Me.ComboBoxNom5.TabIndex = 8
        '
        'ComboBoxVoxB5
        '
        Me.ComboBoxVoxB5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxVoxB5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxVoxB5.Items.AddRange(New Object() {"8sec", "7sec", "6sec", "5sec", "4sec", "3sec", "2sec", "1sec"})
        Me.ComboBoxVoxB5.Location = New System.Drawing.Point(8, 88)
        Me.ComboBoxVoxB5.Name = "ComboBoxVoxB5"
        Me.ComboBoxVoxB5.Size = New System.Drawing.Size(72, 22)
        Me.ComboBoxVoxB5.TabIndex = 3
        '
        'ComboBoxVoxA5
        '
        Me.ComboBoxVoxA5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxVoxA5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxVoxA5.Items.AddRange(New Object() {"-5dB", "-10dB", "-15dB", "-20dB", "-25dB", "-30dB", "-35dB", "-40dB"})
        Me.ComboBoxVoxA5.Location = New System.Drawing.Point(8, 56)
        Me.ComboBoxVoxA5.Name = "ComboBoxVoxA5"
        Me.ComboBoxVoxA5.Size = New System.Drawing.Size(72, 22)
        Me.ComboBoxVoxA5.TabIndex = 2
        '
        'LabelVoxCh5
        '
        Me.LabelVoxCh5.BackColor = System.Drawing.Color.Transparent
        Me.LabelVoxCh5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelVoxCh5.ForeColor = System.Drawing.Color.White
        Me.LabelVoxCh5.Location = New System.Drawing.Point(24, 6)
        Me.LabelVoxCh5.Name = "LabelVoxCh5"
        Me.LabelVoxCh5.Size = New System.Drawing.Size(32, 14)
        Me.LabelVoxCh5.TabIndex = 1
        Me.LabelVoxCh5.Text = "Ch.5"
        Me.LabelVoxCh5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelGate4
        '
        Me.PanelGate4.BackgroundImage = My.Resources.Resources.VoxPanel
        Me.PanelGate4.Controls.Add(Me.LabelNom4)
        Me.PanelGate4.Controls.Add(Me.LabelVox4)
        Me.PanelGate4.Controls.Add(Me.CheckBoxNom4)
        Me.PanelGate4.Controls.Add(Me.CheckBoxVox4)
        Me.PanelGate4.Controls.Add(Me.ComboBoxNom4)
        Me.PanelGate4.Controls.Add(Me.ComboBoxVoxB4)
        Me.PanelGate4.Controls.Add(Me.ComboBoxVoxA4)
        Me.PanelGate4.Controls.Add(Me.LabelVoxCh4)
        Me.PanelGate4.Location = New System.Drawing.Point(290, 76)
        Me.PanelGate4.Name = "PanelGate4"
        Me.PanelGate4.Size = New System.Drawing.Size(90, 264)
        Me.PanelGate4.TabIndex = 57
        '
        'LabelNom4
        '
        Me.LabelNom4.BackColor = System.Drawing.Color.Transparent
        Me.LabelNom4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelNom4.ForeColor = System.Drawing.Color.White
        Me.LabelNom4.Location = New System.Drawing.Point(24, 130)
        Me.LabelNom4.Name = "LabelNom4"
        Me.LabelNom4.Size = New System.Drawing.Size(64, 16)
        Me.LabelNom4.TabIndex = 6
        Me.LabelNom4.Text = "NOM"
        Me.LabelNom4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelVox4
        '
        Me.LabelVox4.BackColor = System.Drawing.Color.Transparent
        Me.LabelVox4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelVox4.ForeColor = System.Drawing.Color.White
        Me.LabelVox4.Location = New System.Drawing.Point(24, 32)
        Me.LabelVox4.Name = "LabelVox4"
        Me.LabelVox4.Size = New System.Drawing.Size(64, 16)
        Me.LabelVox4.TabIndex = 4
        Me.LabelVox4.Text = "GATE"
        Me.LabelVox4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CheckBoxNom4
        '
        Me.CheckBoxNom4.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxNom4.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBoxNom4.ForeColor = System.Drawing.Color.White
        Me.CheckBoxNom4.Location = New System.Drawing.Point(8, 130)
        Me.CheckBoxNom4.Name = "CheckBoxNom4"
        Me.CheckBoxNom4.Size = New System.Drawing.Size(16, 16)
        Me.CheckBoxNom4.TabIndex = 7
        Me.CheckBoxNom4.UseVisualStyleBackColor = False
        '
        'CheckBoxVox4
        '
        Me.CheckBoxVox4.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxVox4.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBoxVox4.ForeColor = System.Drawing.Color.White
        Me.CheckBoxVox4.Location = New System.Drawing.Point(8, 32)
        Me.CheckBoxVox4.Name = "CheckBoxVox4"
        Me.CheckBoxVox4.Size = New System.Drawing.Size(16, 16)
        Me.CheckBoxVox4.TabIndex = 1
        Me.CheckBoxVox4.UseVisualStyleBackColor = False
        '
        'ComboBoxNom4
        '
        Me.ComboBoxNom4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxNom4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxNom4.Items.AddRange(New Object() {"20", "19", "18", "17", "16", "15", "14", "13", "12", "11", "10", "9", "8", "7", "6", "5", "4", "3", "2", "1", "0"})
        Me.ComboBoxNom4.Location = New System.Drawing.Point(9, 154)
        Me.ComboBoxNom4.Name = "ComboBoxNom4"
        Me.ComboBoxNom4.Size = New System.Drawing.Size(72, 22)
        Me.ComboBoxNom4.TabIndex = 8
        '
        'ComboBoxVoxB4
        '
        Me.ComboBoxVoxB4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxVoxB4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxVoxB4.Items.AddRange(New Object() {"8sec", "7sec", "6sec", "5sec", "4sec", "3sec", "2sec", "1sec"})
        Me.ComboBoxVoxB4.Location = New System.Drawing.Point(8, 88)
        Me.ComboBoxVoxB4.Name = "ComboBoxVoxB4"
        Me.ComboBoxVoxB4.Size = New System.Drawing.Size(72, 22)
        Me.ComboBoxVoxB4.TabIndex = 3
        '
        'ComboBoxVoxA4
        '
        Me.ComboBoxVoxA4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxVoxA4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxVoxA4.Items.AddRange(New Object() {"-5dB", "-10dB", "-15dB", "-20dB", "-25dB", "-30dB", "-35dB", "-40dB"})
        Me.ComboBoxVoxA4.Location = New System.Drawing.Point(8, 56)
        Me.ComboBoxVoxA4.Name = "ComboBoxVoxA4"
        Me.ComboBoxVoxA4.Size = New System.Drawing.Size(72, 22)
        Me.ComboBoxVoxA4.TabIndex = 2
        '
        'LabelVoxCh4
        '
        Me.LabelVoxCh4.BackColor = System.Drawing.Color.Transparent
        Me.LabelVoxCh4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelVoxCh4.ForeColor = System.Drawing.Color.White
        Me.LabelVoxCh4.Location = New System.Drawing.Point(24, 6)
        Me.LabelVoxCh4.Name = "LabelVoxCh4"
        Me.LabelVoxCh4.Size = New System.Drawing.Size(32, 14)
        Me.LabelVoxCh4.TabIndex = 1
        Me.LabelVoxCh4.Text = "Ch.4"
        Me.LabelVoxCh4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelGate3
        '
        Me.PanelGate3.BackgroundImage = My.Resources.Resources.VoxPanel
        Me.PanelGate3.Controls.Add(Me.LabelNom3)
        Me.PanelGate3.Controls.Add(Me.LabelVox3)
        Me.PanelGate3.Controls.Add(Me.CheckBoxNom3)
        Me.PanelGate3.Controls.Add(Me.CheckBoxVox3)
        Me.PanelGate3.Controls.Add(Me.ComboBoxNom3)
        Me.PanelGate3.Controls.Add(Me.ComboBoxVoxB3)
        Me.PanelGate3.Controls.Add(Me.ComboBoxVoxA3)
        Me.PanelGate3.Controls.Add(Me.LabelVoxCh3)
        Me.PanelGate3.Location = New System.Drawing.Point(202, 76)
        Me.PanelGate3.Name = "PanelGate3"
        Me.PanelGate3.Size = New System.Drawing.Size(90, 264)
        Me.PanelGate3.TabIndex = 56
        '
        'LabelNom3
        '
        Me.LabelNom3.BackColor = System.Drawing.Color.Transparent
        Me.LabelNom3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelNom3.ForeColor = System.Drawing.Color.White
        Me.LabelNom3.Location = New System.Drawing.Point(24, 130)
        Me.LabelNom3.Name = "LabelNom3"
        Me.LabelNom3.Size = New System.Drawing.Size(64, 16)
        Me.LabelNom3.TabIndex = 5
        Me.LabelNom3.Text = "NOM"
        Me.LabelNom3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelVox3
        '
        Me.LabelVox3.BackColor = System.Drawing.Color.Transparent
        Me.LabelVox3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelVox3.ForeColor = System.Drawing.Color.White
        Me.LabelVox3.Location = New System.Drawing.Point(24, 32)
        Me.LabelVox3.Name = "LabelVox3"
        Me.LabelVox3.Size = New System.Drawing.Size(64, 16)
        Me.LabelVox3.TabIndex = 3
        Me.LabelVox3.Text = "GATE"
        Me.LabelVox3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CheckBoxNom3
        '
        Me.CheckBoxNom3.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxNom3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBoxNom3.ForeColor = System.Drawing.Color.White
        Me.CheckBoxNom3.Location = New System.Drawing.Point(8, 130)
        Me.CheckBoxNom3.Name = "CheckBoxNom3"
        Me.CheckBoxNom3.Size = New System.Drawing.Size(16, 16)
        Me.CheckBoxNom3.TabIndex = 7
        Me.CheckBoxNom3.UseVisualStyleBackColor = False
        '
        'CheckBoxVox3
        '
        Me.CheckBoxVox3.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxVox3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBoxVox3.ForeColor = System.Drawing.Color.White
        Me.CheckBoxVox3.Location = New System.Drawing.Point(8, 32)
        Me.CheckBoxVox3.Name = "CheckBoxVox3"
        Me.CheckBoxVox3.Size = New System.Drawing.Size(16, 16)
        Me.CheckBoxVox3.TabIndex = 1
        Me.CheckBoxVox3.UseVisualStyleBackColor = False
        '
        'ComboBoxNom3
        '
        Me.ComboBoxNom3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxNom3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxNom3.Items.AddRange(New Object() {"20", "19", "18", "17", "16", "15", "14", "13", "12", "11", "10", "9", "8", "7", "6", "5", "4", "3", "2", "1", "0"})
        Me.ComboBoxNom3.Location = New System.Drawing.Point(9, 154)
        Me.ComboBoxNom3.Name = "ComboBoxNom3"
        Me.ComboBoxNom3.Size = New System.Drawing.Size(72, 22)
        Me.ComboBoxNom3.TabIndex = 8
        '
        'ComboBoxVoxB3
        '
        Me.ComboBoxVoxB3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxVoxB3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxVoxB3.Items.AddRange(New Object() {"8sec", "7sec", "6sec", "5sec", "4sec", "3sec", "2sec", "1sec"})
        Me.ComboBoxVoxB3.Location = New System.Drawing.Point(8, 88)
        Me.ComboBoxVoxB3.Name = "ComboBoxVoxB3"
        Me.ComboBoxVoxB3.Size = New System.Drawing.Size(72, 22)
        Me.ComboBoxVoxB3.TabIndex = 3
        '
        'ComboBoxVoxA3
        '
        Me.ComboBoxVoxA3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxVoxA3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxVoxA3.Items.AddRange(New Object() {"-5dB", "-10dB", "-15dB", "-20dB", "-25dB", "-30dB", "-35dB", "-40dB"})
        Me.ComboBoxVoxA3.Location = New System.Drawing.Point(8, 56)
        Me.ComboBoxVoxA3.Name = "ComboBoxVoxA3"
        Me.ComboBoxVoxA3.Size = New System.Drawing.Size(72, 22)
        Me.ComboBoxVoxA3.TabIndex = 2
        '
        'LabelVoxCh3
        '
        Me.LabelVoxCh3.BackColor = System.Drawing.Color.Transparent
        Me.LabelVoxCh3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelVoxCh3.ForeColor = System.Drawing.Color.White
        Me.LabelVoxCh3.Location = New System.Drawing.Point(24, 6)
        Me.LabelVoxCh3.Name = "LabelVoxCh3"
        Me.LabelVoxCh3.Size = New System.Drawing.Size(32, 14)
        Me.LabelVoxCh3.TabIndex = 1
        Me.LabelVoxCh3.Text = "Ch.3"
        Me.LabelVoxCh3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelGate2
        '
        Me.PanelGate2.BackgroundImage = My.Resources.Resources.VoxPanel
        Me.PanelGate2.Controls.Add(Me.LabelNom2)
        Me.PanelGate2.Controls.Add(Me.LabelVox2)
        Me.PanelGate2.Controls.Add(Me.CheckBoxNom2)
        Me.PanelGate2.Controls.Add(Me.CheckBoxVox2)
        Me.PanelGate2.Controls.Add(Me.ComboBoxNom2)
        Me.PanelGate2.Controls.Add(Me.ComboBoxVoxB2)
        Me.PanelGate2.Controls.Add(Me.ComboBoxVoxA2)
        Me.PanelGate2.Controls.Add(Me.LabelVoxCh2)
        Me.PanelGate2.Location = New System.Drawing.Point(114, 76)
        Me.PanelGate2.Name = "PanelGate2"
        Me.PanelGate2.Size = New System.Drawing.Size(90, 264)
        Me.PanelGate2.TabIndex = 55
        '
        'LabelNom2
        '
        Me.LabelNom2.BackColor = System.Drawing.Color.Transparent
        Me.LabelNom2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelNom2.ForeColor = System.Drawing.Color.White
        Me.LabelNom2.Location = New System.Drawing.Point(24, 130)
        Me.LabelNom2.Name = "LabelNom2"
        Me.LabelNom2.Size = New System.Drawing.Size(64, 16)
        Me.LabelNom2.TabIndex = 5
        Me.LabelNom2.Text = "NOM"
        Me.LabelNom2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelVox2
        '
        Me.LabelVox2.BackColor = System.Drawing.Color.Transparent
        Me.LabelVox2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelVox2.ForeColor = System.Drawing.Color.White
        Me.LabelVox2.Location = New System.Drawing.Point(24, 32)
        Me.LabelVox2.Name = "LabelVox2"
        Me.LabelVox2.Size = New System.Drawing.Size(64, 16)
        Me.LabelVox2.TabIndex = 3
        Me.LabelVox2.Text = "GATE"
        Me.LabelVox2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CheckBoxNom2
        '
        Me.CheckBoxNom2.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxNom2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBoxNom2.ForeColor = System.Drawing.Color.White
        Me.CheckBoxNom2.Location = New System.Drawing.Point(8, 130)
        Me.CheckBoxNom2.Name = "CheckBoxNom2"
        Me.CheckBoxNom2.Size = New System.Drawing.Size(16, 16)
        Me.CheckBoxNom2.TabIndex = 7
        Me.CheckBoxNom2.UseVisualStyleBackColor = False
        '
        'CheckBoxVox2
        '
        Me.CheckBoxVox2.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxVox2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBoxVox2.ForeColor = System.Drawing.Color.White
        Me.CheckBoxVox2.Location = New System.Drawing.Point(8, 32)
        Me.CheckBoxVox2.Name = "CheckBoxVox2"
        Me.CheckBoxVox2.Size = New System.Drawing.Size(16, 16)
        Me.CheckBoxVox2.TabIndex = 1
        Me.CheckBoxVox2.UseVisualStyleBackColor = False
        '
        'ComboBoxNom2
        '
        Me.ComboBoxNom2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxNom2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxNom2.Items.AddRange(New Object() {"20", "19", "18", "17", "16", "15", "14", "13", "12", "11", "10", "9", "8", "7", "6", "5", "4", "3", "2", "1", "0"})
        Me.ComboBoxNom2.Location = New System.Drawing.Point(9, 154)
        Me.ComboBoxNom2.Name = "ComboBoxNom2"
        Me.ComboBoxNom2.Size = New System.Drawing.Size(72, 22)
        Me.ComboBoxNom2.TabIndex = 8
        '
        'ComboBoxVoxB2
        '
        Me.ComboBoxVoxB2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxVoxB2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxVoxB2.Items.AddRange(New Object() {"8sec", "7sec", "6sec", "5sec", "4sec", "3sec", "2sec", "1sec"})
        Me.ComboBoxVoxB2.Location = New System.Drawing.Point(8, 88)
        Me.ComboBoxVoxB2.Name = "ComboBoxVoxB2"
        Me.ComboBoxVoxB2.Size = New System.Drawing.Size(72, 22)
        Me.ComboBoxVoxB2.TabIndex = 3
        '
        'ComboBoxVoxA2
        '
        Me.ComboBoxVoxA2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxVoxA2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxVoxA2.Items.AddRange(New Object() {"-5dB", "-10dB", "-15dB", "-20dB", "-25dB", "-30dB", "-35dB", "-40dB"})
        Me.ComboBoxVoxA2.Location = New System.Drawing.Point(8, 56)
        Me.ComboBoxVoxA2.Name = "ComboBoxVoxA2"
        Me.ComboBoxVoxA2.Size = New System.Drawing.Size(72, 22)
        Me.ComboBoxVoxA2.TabIndex = 2
        '
        'LabelVoxCh2
        '
        Me.LabelVoxCh2.BackColor = System.Drawing.Color.Transparent
        Me.LabelVoxCh2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelVoxCh2.ForeColor = System.Drawing.Color.White
        Me.LabelVoxCh2.Location = New System.Drawing.Point(24, 6)
        Me.LabelVoxCh2.Name = "LabelVoxCh2"
        Me.LabelVoxCh2.Size = New System.Drawing.Size(32, 14)
        Me.LabelVoxCh2.TabIndex = 1
        Me.LabelVoxCh2.Text = "Ch.2"
        Me.LabelVoxCh2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelGate1
        '
        Me.PanelGate1.BackgroundImage = My.Resources.Resources.VoxPanel
        Me.PanelGate1.Controls.Add(Me.LabelNom1)
        Me.PanelGate1.Controls.Add(Me.LabelVox1)
        Me.PanelGate1.Controls.Add(Me.CheckBoxNom1)
        Me.PanelGate1.Controls.Add(Me.CheckBoxVox1)
        Me.PanelGate1.Controls.Add(Me.ComboBoxNom1)
        Me.PanelGate1.Controls.Add(Me.ComboBoxVoxB1)
        Me.PanelGate1.Controls.Add(Me.ComboBoxVoxA1)
        Me.PanelGate1.Controls.Add(Me.LabelVoxCh1)
        Me.PanelGate1.Location = New System.Drawing.Point(26, 76)
        Me.PanelGate1.Name = "PanelGate1"
        Me.PanelGate1.Size = New System.Drawing.Size(90, 264)
        Me.PanelGate1.TabIndex = 54
        '
        'LabelNom1
        '
        Me.LabelNom1.BackColor = System.Drawing.Color.Transparent
        Me.LabelNom1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelNom1.ForeColor = System.Drawing.Color.White
        Me.LabelNom1.Location = New System.Drawing.Point(24, 130)
        Me.LabelNom1.Name = "LabelNom1"
        Me.LabelNom1.Size = New System.Drawing.Size(64, 16)
        Me.LabelNom1.TabIndex = 4
        Me.LabelNom1.Text = "NOM"
        Me.LabelNom1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelVox1
        '
        Me.LabelVox1.BackColor = System.Drawing.Color.Transparent
        Me.LabelVox1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelVox1.ForeColor = System.Drawing.Color.White
        Me.LabelVox1.Location = New System.Drawing.Point(24, 32)
        Me.LabelVox1.Name = "LabelVox1"
        Me.LabelVox1.Size = New System.Drawing.Size(64, 16)
        Me.LabelVox1.TabIndex = 2
        Me.LabelVox1.Text = "GATE"
        Me.LabelVox1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CheckBoxNom1
        '
        Me.CheckBoxNom1.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxNom1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBoxNom1.ForeColor = System.Drawing.Color.White
        Me.CheckBoxNom1.Location = New System.Drawing.Point(8, 130)
        Me.CheckBoxNom1.Name = "CheckBoxNom1"
        Me.CheckBoxNom1.Size = New System.Drawing.Size(16, 16)
        Me.CheckBoxNom1.TabIndex = 7
        Me.CheckBoxNom1.UseVisualStyleBackColor = False
        '
        'CheckBoxVox1
        '
        Me.CheckBoxVox1.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxVox1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBoxVox1.ForeColor = System.Drawing.Color.White
        Me.CheckBoxVox1.Location = New System.Drawing.Point(8, 32)
        Me.CheckBoxVox1.Name = "CheckBoxVox1"
        Me.CheckBoxVox1.Size = New System.Drawing.Size(16, 16)
        Me.CheckBoxVox1.TabIndex = 1
        Me.CheckBoxVox1.UseVisualStyleBackColor = False
        '
        'ComboBoxNom1
        '
        Me.ComboBoxNom1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxNom1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxNom1.Items.AddRange(New Object() {"20", "19", "18", "17", "16", "15", "14", "13", "12", "11", "10", "9", "8", "7", "6", "5", "4", "3", "2", "1", "0"})
        Me.ComboBoxNom1.Location = New System.Drawing.Point(8, 154)
        Me.ComboBoxNom1.Name = "ComboBoxNom1"
        Me.ComboBoxNom1.Size = New System.Drawing.Size(72, 22)
        Me.ComboBoxNom1.TabIndex = 8
        '
        'ComboBoxVoxB1
        '
        Me.ComboBoxVoxB1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxVoxB1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxVoxB1.Items.AddRange(New Object() {"8sec", "7sec", "6sec", "5sec", "4sec", "3sec", "2sec", "1sec"})
        Me.ComboBoxVoxB1.Location = New System.Drawing.Point(8, 88)
        Me.ComboBoxVoxB1.Name = "ComboBoxVoxB1"
        Me.ComboBoxVoxB1.Size = New System.Drawing.Size(72, 22)
        Me.ComboBoxVoxB1.TabIndex = 3
        '
        'ComboBoxVoxA1
        '
        Me.ComboBoxVoxA1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxVoxA1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxVoxA1.Items.AddRange(New Object() {"-5dB", "-10dB", "-15dB", "-20dB", "-25dB", "-30dB", "-35dB", "-40dB"})
        Me.ComboBoxVoxA1.Location = New System.Drawing.Point(8, 56)
        Me.ComboBoxVoxA1.Name = "ComboBoxVoxA1"
        Me.ComboBoxVoxA1.Size = New System.Drawing.Size(72, 22)
        Me.ComboBoxVoxA1.TabIndex = 2
        '
        'LabelVoxCh1
        '
        Me.LabelVoxCh1.BackColor = System.Drawing.Color.Transparent
        Me.LabelVoxCh1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelVoxCh1.ForeColor = System.Drawing.Color.White
        Me.LabelVoxCh1.Location = New System.Drawing.Point(24, 6)
        Me.LabelVoxCh1.Name = "LabelVoxCh1"
        Me.LabelVoxCh1.Size = New System.Drawing.Size(32, 14)
        Me.LabelVoxCh1.TabIndex = 1
        Me.LabelVoxCh1.Text = "Ch.1"
        Me.LabelVoxCh1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelGateNom
        '
        Me.LabelGateNom.BackColor = System.Drawing.Color.Transparent
        Me.LabelGateNom.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelGateNom.ForeColor = System.Drawing.Color.White
        Me.LabelGateNom.Location = New System.Drawing.Point(32, 25)
        Me.LabelGateNom.Name = "LabelGateNom"
        Me.LabelGateNom.Size = New System.Drawing.Size(160, 24)
        Me.LabelGateNom.TabIndex = 53
        Me.LabelGateNom.Text = "GATE/DUCKER/NOM"
        Me.LabelGateNom.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox10
        '
        Me.PictureBox10.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PictureBox10.BackgroundImage = My.Resources.Resources.SkyblueMark
        Me.PictureBox10.Location = New System.Drawing.Point(16, 31)
        Me.PictureBox10.Name = "PictureBox10"
        Me.PictureBox10.Size = New System.Drawing.Size(11, 11)
        Me.PictureBox10.TabIndex = 52
        Me.PictureBox10.TabStop = False
        '
        'UserControlGate
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.BackColor = System.Drawing.Color.Black
        Me.BackgroundImage = My.Resources.Resources.back_10pix
        Me.Controls.Add(Me.PanelGate8)
        Me.Controls.Add(Me.PanelGate7)
        Me.Controls.Add(Me.PanelGate6)
        Me.Controls.Add(Me.PanelGate5)
        Me.Controls.Add(Me.PanelGate4)
        Me.Controls.Add(Me.PanelGate3)
        Me.Controls.Add(Me.PanelGate2)
        Me.Controls.Add(Me.PanelGate1)
        Me.Controls.Add(Me.LabelGateNom)
        Me.Controls.Add(Me.PictureBox10)
        Me.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "UserControlGate"
        Me.Size = New System.Drawing.Size(770, 408)
        Me.PanelGate8.ResumeLayout(False)
        Me.PanelGate7.ResumeLayout(False)
        Me.PanelGate6.ResumeLayout(False)
        Me.PanelGate5.ResumeLayout(False)
        Me.PanelGate4.ResumeLayout(False)
        Me.PanelGate3.ResumeLayout(False)
        Me.PanelGate2.ResumeLayout(False)
        Me.PanelGate1.ResumeLayout(False)
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelGate8 As System.Windows.Forms.Panel
    Friend WithEvents LabelNom8 As System.Windows.Forms.Label
    Friend WithEvents LabelVox8 As System.Windows.Forms.Label
    Friend WithEvents CheckBoxNom8 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxVox8 As System.Windows.Forms.CheckBox
    Friend WithEvents ComboBoxNom8 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxVoxB8 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxVoxA8 As System.Windows.Forms.ComboBox
    Friend WithEvents LabelVoxCh8 As System.Windows.Forms.Label
    Friend WithEvents PanelGate7 As System.Windows.Forms.Panel
    Friend WithEvents LabelNom7 As System.Windows.Forms.Label
    Friend WithEvents LabelVox7 As System.Windows.Forms.Label
    Friend WithEvents CheckBoxNom7 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxVox7 As System.Windows.Forms.CheckBox
    Friend WithEvents ComboBoxNom7 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxVoxB7 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxVoxA7 As System.Windows.Forms.ComboBox
    Friend WithEvents LabelVoxCh7 As System.Windows.Forms.Label
    Friend WithEvents PanelGate6 As System.Windows.Forms.Panel
    Friend WithEvents LabelNom6 As System.Windows.Forms.Label
    Friend WithEvents LabelVox6 As System.Windows.Forms.Label
    Friend WithEvents CheckBoxNom6 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxVox6 As System.Windows.Forms.CheckBox
    Friend WithEvents ComboBoxNom6 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxVoxB6 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxVoxA6 As System.Windows.Forms.ComboBox
    Friend WithEvents LabelVoxCh6 As System.Windows.Forms.Label
    Friend WithEvents PanelGate5 As System.Windows.Forms.Panel
    Friend WithEvents LabelNom5 As System.Windows.Forms.Label
    Friend WithEvents LabelVox5 As System.Windows.Forms.Label
    Friend WithEvents CheckBoxNom5 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxVox5 As System.Windows.Forms.CheckBox
    Friend WithEvents ComboBoxNom5 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxVoxB5 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxVoxA5 As System.Windows.Forms.ComboBox
    Friend WithEvents LabelVoxCh5 As System.Windows.Forms.Label
    Friend WithEvents PanelGate4 As System.Windows.Forms.Panel
    Friend WithEvents LabelNom4 As System.Windows.Forms.Label
    Friend WithEvents LabelVox4 As System.Windows.Forms.Label
    Friend WithEvents CheckBoxNom4 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxVox4 As System.Windows.Forms.CheckBox
    Friend WithEvents ComboBoxNom4 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxVoxB4 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxVoxA4 As System.Windows.Forms.ComboBox
    Friend WithEvents LabelVoxCh4 As System.Windows.Forms.Label
    Friend WithEvents PanelGate3 As System.Windows.Forms.Panel
    Friend WithEvents LabelNom3 As System.Windows.Forms.Label
    Friend WithEvents LabelVox3 As System.Windows.Forms.Label
    Friend WithEvents CheckBoxNom3 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxVox3 As System.Windows.Forms.CheckBox
    Friend WithEvents ComboBoxNom3 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxVoxB3 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxVoxA3 As System.Windows.Forms.ComboBox
    Friend WithEvents LabelVoxCh3 As System.Windows.Forms.Label
    Friend WithEvents PanelGate2 As System.Windows.Forms.Panel
    Friend WithEvents LabelNom2 As System.Windows.Forms.Label
    Friend WithEvents LabelVox2 As System.Windows.Forms.Label
    Friend WithEvents CheckBoxNom2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxVox2 As System.Windows.Forms.CheckBox
    Friend WithEvents ComboBoxNom2 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxVoxB2 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxVoxA2 As System.Windows.Forms.ComboBox
    Friend WithEvents LabelVoxCh2 As System.Windows.Forms.Label
    Friend WithEvents PanelGate1 As System.Windows.Forms.Panel
    Friend WithEvents LabelNom1 As System.Windows.Forms.Label
    Friend WithEvents LabelVox1 As System.Windows.Forms.Label
    Friend WithEvents CheckBoxNom1 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxVox1 As System.Windows.Forms.CheckBox
    Friend WithEvents ComboBoxNom1 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxVoxB1 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxVoxA1 As System.Windows.Forms.ComboBox
    Friend WithEvents LabelVoxCh1 As System.Windows.Forms.Label
    Friend WithEvents LabelGateNom As System.Windows.Forms.Label
    Friend WithEvents PictureBox10 As System.Windows.Forms.PictureBox

End Class
