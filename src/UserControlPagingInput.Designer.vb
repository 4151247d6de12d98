<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UserControlPagingInput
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

    'Windows フォーム デザイナによって必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.LabelPagingCh8 = New System.Windows.Forms.Label()
        Me.LabelPagingCh7 = New System.Windows.Forms.Label()
        Me.LabelPagingCh6 = New System.Windows.Forms.Label()
        Me.LabelPagingCh4 = New System.Windows.Forms.Label()
        Me.LabelPagingCh3 = New System.Windows.Forms.Label()
        Me.LabelPagingCh2 = New System.Windows.Forms.Label()
        Me.LabelPagingCh5 = New System.Windows.Forms.Label()
        Me.LabelPagingCh1 = New System.Windows.Forms.Label()
        Me.ComboBoxInPriority8 = New A9000M2.ExComboBox()
        Me.ComboBoxInPriority7 = New A9000M2.ExComboBox()
        Me.ComboBoxInPriority6 = New A9000M2.ExComboBox()
        Me.ComboBoxInPriority4 = New A9000M2.ExComboBox()
        Me.ComboBoxInPriority3 = New A9000M2.ExComboBox()
        Me.ComboBoxInPriority5 = New A9000M2.ExComboBox()
        Me.ComboBoxInPriority2 = New A9000M2.ExComboBox()
        Me.ComboBoxInPriority1 = New A9000M2.ExComboBox()
        Me.LabelPriority = New System.Windows.Forms.Label()
        Me.PictureBoxTrigger = New System.Windows.Forms.PictureBox()
        Me.ComboBoxDuckingLevel1 = New A9000M2.ExComboBox()
        Me.ComboBoxDuckingLevel2 = New A9000M2.ExComboBox()
        Me.ComboBoxDuckingLevel3 = New A9000M2.ExComboBox()
        Me.ComboBoxDuckingLevel4 = New A9000M2.ExComboBox()
        Me.ComboBoxDuckingLevel5 = New A9000M2.ExComboBox()
        Me.ComboBoxDuckingLevel6 = New A9000M2.ExComboBox()
        Me.ComboBoxDuckingLevel7 = New A9000M2.ExComboBox()
        Me.ComboBoxDuckingLevel8 = New A9000M2.ExComboBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.LabelDuckingLebel = New System.Windows.Forms.Label()
        Me.LabelVoxOnOff = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.LabelVoxThreshold = New System.Windows.Forms.Label()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.LabelVoxReleaseTime = New System.Windows.Forms.Label()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.ComboBoxVoxThreshold1 = New A9000M2.ExComboBox()
        Me.ComboBoxVoxThreshold2 = New A9000M2.ExComboBox()
        Me.ComboBoxVoxThreshold5 = New A9000M2.ExComboBox()
        Me.ComboBoxVoxThreshold3 = New A9000M2.ExComboBox()
        Me.ComboBoxVoxThreshold4 = New A9000M2.ExComboBox()
        Me.ComboBoxVoxThreshold6 = New A9000M2.ExComboBox()
        Me.ComboBoxVoxThreshold7 = New A9000M2.ExComboBox()
        Me.ComboBoxVoxThreshold8 = New A9000M2.ExComboBox()
        Me.ComboBoxReleaseTime1 = New A9000M2.ExComboBox()
        Me.ComboBoxReleaseTime2 = New A9000M2.ExComboBox()
        Me.ComboBoxReleaseTime5 = New A9000M2.ExComboBox()
        Me.ComboBoxReleaseTime3 = New A9000M2.ExComboBox()
        Me.ComboBoxReleaseTime4 = New A9000M2.ExComboBox()
        Me.ComboBoxReleaseTime6 = New A9000M2.ExComboBox()
        Me.ComboBoxReleaseTime7 = New A9000M2.ExComboBox()
        Me.ComboBoxReleaseTime8 = New A9000M2.ExComboBox()
        Me.CheckBoxVox1 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxVox2 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxVox3 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxVox4 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxVox5 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxVox6 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxVox7 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxVox8 = New System.Windows.Forms.CheckBox()
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBoxTrigger, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.BackgroundImage = My.Resources.Resources.PagingPanel
        Me.Panel1.Controls.Add(Me.LabelPagingCh8)
        Me.Panel1.Controls.Add(Me.LabelPagingCh7)
        Me.Panel1.Controls.Add(Me.LabelPagingCh6)
        Me.Panel1.Controls.Add(Me.LabelPagingCh4)
        Me.Panel1.Controls.Add(Me.LabelPagingCh3)
        Me.Panel1.Controls.Add(Me.LabelPagingCh2)
        Me.Panel1.Controls.Add(Me.LabelPagingCh5)
        Me.Panel1.Controls.Add(Me.LabelPagingCh1)
        Me.Panel1.Location = New System.Drawing.Point(18, 43)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(70, 272)
        Me.Panel1.TabIndex = 92
        '
        'LabelPagingCh8
        '
        Me.LabelPagingCh8.BackColor = System.Drawing.Color.Transparent
        Me.LabelPagingCh8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelPagingCh8.ForeColor = System.Drawing.Color.White
        Me.LabelPagingCh8.Location = New System.Drawing.Point(25, 234)
        Me.LabelPagingCh8.Name = "LabelPagingCh8"
        Me.LabelPagingCh8.Size = New System.Drawing.Size(32, 16)
        Me.LabelPagingCh8.TabIndex = 15
        Me.LabelPagingCh8.Text = "Ch.8"
        Me.LabelPagingCh8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelPagingCh7
        '
        Me.LabelPagingCh7.BackColor = System.Drawing.Color.Transparent
        Me.LabelPagingCh7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelPagingCh7.ForeColor = System.Drawing.Color.White
        Me.LabelPagingCh7.Location = New System.Drawing.Point(25, 204)
        Me.LabelPagingCh7.Name = "LabelPagingCh7"
        Me.LabelPagingCh7.Size = New System.Drawing.Size(32, 16)
        Me.LabelPagingCh7.TabIndex = 14
        Me.LabelPagingCh7.Text = "Ch.7"
        Me.LabelPagingCh7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelPagingCh6
        '
        Me.LabelPagingCh6.BackColor = System.Drawing.Color.Transparent
        Me.LabelPagingCh6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelPagingCh6.ForeColor = System.Drawing.Color.White
        Me.LabelPagingCh6.Location = New System.Drawing.Point(25, 174)
        Me.LabelPagingCh6.Name = "LabelPagingCh6"
        Me.LabelPagingCh6.Size = New System.Drawing.Size(32, 16)
        Me.LabelPagingCh6.TabIndex = 13
        Me.LabelPagingCh6.Text = "Ch.6"
        Me.LabelPagingCh6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelPagingCh4
        '
        Me.LabelPagingCh4.BackColor = System.Drawing.Color.Transparent
        Me.LabelPagingCh4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelPagingCh4.ForeColor = System.Drawing.Color.White
        Me.LabelPagingCh4.Location = New System.Drawing.Point(25, 114)
        Me.LabelPagingCh4.Name = "LabelPagingCh4"
        Me.LabelPagingCh4.Size = New System.Drawing.Size(32, 16)
        Me.LabelPagingCh4.TabIndex = 12
        Me.LabelPagingCh4.Text = "Ch.4"
        Me.LabelPagingCh4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelPagingCh3
        '
        Me.LabelPagingCh3.BackColor = System.Drawing.Color.Transparent
        Me.LabelPagingCh3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelPagingCh3.ForeColor = System.Drawing.Color.White
        Me.LabelPagingCh3.Location = New System.Drawing.Point(25, 84)
        Me.LabelPagingCh3.Name = "LabelPagingCh3"
        Me.LabelPagingCh3.Size = New System.Drawing.Size(32, 16)
        Me.LabelPagingCh3.TabIndex = 11
        Me.LabelPagingCh3.Text = "Ch.3"
        Me.LabelPagingCh3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelPagingCh2
        '
        Me.LabelPagingCh2.BackColor = System.Drawing.Color.Transparent
        Me.LabelPagingCh2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelPagingCh2.ForeColor = System.Drawing.Color.White
        Me.LabelPagingCh2.Location = New System.Drawing.Point(25, 54)
        Me.LabelPagingCh2.Name = "LabelPagingCh2"
        Me.LabelPagingCh2.Size = New System.Drawing.Size(32, 16)
        Me.LabelPagingCh2.TabIndex = 10
        Me.LabelPagingCh2.Text = "Ch.2"
        Me.LabelPagingCh2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelPagingCh5
        '
        Me.LabelPagingCh5.BackColor = System.Drawing.Color.Transparent
        Me.LabelPagingCh5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelPagingCh5.ForeColor = System.Drawing.Color.White
        Me.LabelPagingCh5.Location = New System.Drawing.Point(25, 144)
        Me.LabelPagingCh5.Name = "LabelPagingCh5"
        Me.LabelPagingCh5.Size = New System.Drawing.Size(32, 16)
        Me.LabelPagingCh5.TabIndex = 9
        Me.LabelPagingCh5.Text = "Ch.5"
        Me.LabelPagingCh5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelPagingCh1
        '
        Me.LabelPagingCh1.BackColor = System.Drawing.Color.Transparent
        Me.LabelPagingCh1.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelPagingCh1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelPagingCh1.ForeColor = System.Drawing.Color.White
        Me.LabelPagingCh1.Location = New System.Drawing.Point(25, 24)
        Me.LabelPagingCh1.Name = "LabelPagingCh1"
        Me.LabelPagingCh1.Size = New System.Drawing.Size(32, 16)
        Me.LabelPagingCh1.TabIndex = 8
        Me.LabelPagingCh1.Text = "Ch.1"
        Me.LabelPagingCh1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ComboBoxInPriority8
        '
        Me.ComboBoxInPriority8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxInPriority8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxInPriority8.Items.AddRange(New Object() {"-", "1", "2", "3"})
        Me.ComboBoxInPriority8.Location = New System.Drawing.Point(116, 277)
        Me.ComboBoxInPriority8.Name = "ComboBoxInPriority8"
        Me.ComboBoxInPriority8.Size = New System.Drawing.Size(72, 22)
        Me.ComboBoxInPriority8.TabIndex = 101
        '
        'ComboBoxInPriority7
        '
        Me.ComboBoxInPriority7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxInPriority7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxInPriority7.Items.AddRange(New Object() {"-", "1", "2", "3"})
        Me.ComboBoxInPriority7.Location = New System.Drawing.Point(116, 247)
        Me.ComboBoxInPriority7.Name = "ComboBoxInPriority7"
        Me.ComboBoxInPriority7.Size = New System.Drawing.Size(72, 22)
        Me.ComboBoxInPriority7.TabIndex = 100
        '
        'ComboBoxInPriority6
        '
        Me.ComboBoxInPriority6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxInPriority6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxInPriority6.Items.AddRange(New Object() {"-", "1", "2", "3"})
        Me.ComboBoxInPriority6.Location = New System.Drawing.Point(116, 217)
        Me.ComboBoxInPriority6.Name = "ComboBoxInPriority6"
        Me.ComboBoxInPriority6.Size = New System.Drawing.Size(72, 22)
        Me.ComboBoxInPriority6.TabIndex = 99
        '
        'ComboBoxInPriority4
        '
        Me.ComboBoxInPriority4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxInPriority4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxInPriority4.Items.AddRange(New Object() {"-", "1", "2", "3"})
        Me.ComboBoxInPriority4.Location = New System.Drawing.Point(116, 157)
        Me.ComboBoxInPriority4.Name = "ComboBoxInPriority4"
        Me.ComboBoxInPriority4.Size = New System.Drawing.Size(72, 22)
        Me.ComboBoxInPriority4.TabIndex = 97
        '
        'ComboBoxInPriority3
        '
        Me.ComboBoxInPriority3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxInPriority3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxInPriority3.Items.AddRange(New Object() {"-", "1", "2", "3"})
        Me.ComboBoxInPriority3.Location = New System.Drawing.Point(116, 127)
        Me.ComboBoxInPriority3.Name = "ComboBoxInPriority3"
        Me.ComboBoxInPriority3.Size = New System.Drawing.Size(72, 22)
        Me.ComboBoxInPriority3.TabIndex = 96
        '
        'ComboBoxInPriority5
        '
        Me.ComboBoxInPriority5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxInPriority5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxInPriority5.Items.AddRange(New Object() {"-", "1", "2", "3"})
        Me.ComboBoxInPriority5.Location = New System.Drawing.Point(116, 187)
        Me.ComboBoxInPriority5.Name = "ComboBoxInPriority5"
        Me.ComboBoxInPriority5.Size = New System.Drawing.Size(72, 22)
        Me.ComboBoxInPriority5.TabIndex = 98
        '
        'ComboBoxInPriority2
        '
        Me.ComboBoxInPriority2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxInPriority2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxInPriority2.Items.AddRange(New Object() {"-", "1", "2", "3"})
        Me.ComboBoxInPriority2.Location = New System.Drawing.Point(116, 97)
        Me.ComboBoxInPriority2.Name = "ComboBoxInPriority2"
        Me.ComboBoxInPriority2.Size = New System.Drawing.Size(72, 22)
        Me.ComboBoxInPriority2.TabIndex = 95
        '
        'ComboBoxInPriority1
        '
        Me.ComboBoxInPriority1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxInPriority1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxInPriority1.Items.AddRange(New Object() {"-", "1", "2", "3"})
        Me.ComboBoxInPriority1.Location = New System.Drawing.Point(116, 67)
        Me.ComboBoxInPriority1.Name = "ComboBoxInPriority1"
        Me.ComboBoxInPriority1.Size = New System.Drawing.Size(72, 22)
        Me.ComboBoxInPriority1.TabIndex = 94
        '
        'LabelPriority
        '
        Me.LabelPriority.BackColor = System.Drawing.Color.Transparent
        Me.LabelPriority.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelPriority.ForeColor = System.Drawing.Color.White
        Me.LabelPriority.Location = New System.Drawing.Point(126, 43)
        Me.LabelPriority.Name = "LabelPriority"
        Me.LabelPriority.Size = New System.Drawing.Size(88, 16)
        Me.LabelPriority.TabIndex = 93
        Me.LabelPriority.Text = "Priority"
        '
        'PictureBoxTrigger
        '
        Me.PictureBoxTrigger.BackColor = System.Drawing.Color.Transparent
        Me.PictureBoxTrigger.BackgroundImage = My.Resources.Resources.PointMark
        Me.PictureBoxTrigger.Location = New System.Drawing.Point(109, 47)
        Me.PictureBoxTrigger.Name = "PictureBoxTrigger"
        Me.PictureBoxTrigger.Size = New System.Drawing.Size(10, 9)
        Me.PictureBoxTrigger.TabIndex = 102
        Me.PictureBoxTrigger.TabStop = False
        '
        'ComboBoxDuckingLevel1
        '
        Me.ComboBoxDuckingLevel1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxDuckingLevel1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxDuckingLevel1.Items.AddRange(New Object() {"0dB", "-10dB", "-20dB", "-30dB", "-40dB", "-50dB", "OFF"})
        Me.ComboBoxDuckingLevel1.Location = New System.Drawing.Point(541, 66)
        Me.ComboBoxDuckingLevel1.Name = "ComboBoxDuckingLevel1"
        Me.ComboBoxDuckingLevel1.Size = New System.Drawing.Size(72, 22)
        Me.ComboBoxDuckingLevel1.TabIndex = 103
        '
        'ComboBoxDuckingLevel2
        '
        Me.ComboBoxDuckingLevel2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxDuckingLevel2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxDuckingLevel2.Items.AddRange(New Object() {"0dB", "-10dB", "-20dB", "-30dB", "-40dB", "-50dB", "OFF"})
        Me.ComboBoxDuckingLevel2.Location = New System.Drawing.Point(541, 97)
        Me.ComboBoxDuckingLevel2.Name = "ComboBoxDuckingLevel2"
        Me.ComboBoxDuckingLevel2.Size = New System.Drawing.Size(72, 22)
        Me.ComboBoxDuckingLevel2.TabIndex = 104
        '
        'ComboBoxDuckingLevel3
        '
        Me.ComboBoxDuckingLevel3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxDuckingLevel3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxDuckingLevel3.Items.AddRange(New Object() {"0dB", "-10dB", "-20dB", "-30dB", "-40dB", "-50dB", "OFF"})
        Me.ComboBoxDuckingLevel3.Location = New System.Drawing.Point(541, 127)
        Me.ComboBoxDuckingLevel3.Name = "ComboBoxDuckingLevel3"
        Me.ComboBoxDuckingLevel3.Size = New System.Drawing.Size(72, 22)
        Me.ComboBoxDuckingLevel3.TabIndex = 105
        '
        'ComboBoxDuckingLevel4
        '
        Me.ComboBoxDuckingLevel4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxDuckingLevel4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxDuckingLevel4.Items.AddRange(New Object() {"0dB", "-10dB", "-20dB", "-30dB", "-40dB", "-50dB", "OFF"})
        Me.ComboBoxDuckingLevel4.Location = New System.Drawing.Point(541, 157)
        Me.ComboBoxDuckingLevel4.Name = "ComboBoxDuckingLevel4"
        Me.ComboBoxDuckingLevel4.Size = New System.Drawing.Size(72, 22)
        Me.ComboBoxDuckingLevel4.TabIndex = 106
        '
        'ComboBoxDuckingLevel5
        '
        Me.ComboBoxDuckingLevel5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxDuckingLevel5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxDuckingLevel5.Items.AddRange(New Object() {"0dB", "-10dB", "-20dB", "-30dB", "-40dB", "-50dB", "OFF"})
        Me.ComboBoxDuckingLevel5.Location = New System.Drawing.Point(541, 187)
        Me.ComboBoxDuckingLevel5.Name = "ComboBoxDuckingLevel5"
        Me.ComboBoxDuckingLevel5.Size = New System.Drawing.Size(72, 22)
        Me.ComboBoxDuckingLevel5.TabIndex = 107
        '
        'ComboBoxDuckingLevel6
        '
        Me.ComboBoxDuckingLevel6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxDuckingLevel6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxDuckingLevel6.Items.AddRange(New Object() {"0dB", "-10dB", "-20dB", "-30dB", "-40dB", "-50dB", "OFF"})
        Me.ComboBoxDuckingLevel6.Location = New System.Drawing.Point(541, 217)
        Me.ComboBoxDuckingLevel6.Name = "ComboBoxDuckingLevel6"
        Me.ComboBoxDuckingLevel6.Size = New System.Drawing.Size(72, 22)
        Me.ComboBoxDuckingLevel6.TabIndex = 108
        '
        'ComboBoxDuckingLevel7
        '
        Me.ComboBoxDuckingLevel7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxDuckingLevel7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxDuckingLevel7.Items.AddRange(New Object() {"0dB", "-10dB", "-20dB", "-30dB", "-40dB", "-50dB", "OFF"})
        Me.ComboBoxDuckingLevel7.Location = New System.Drawing.Point(541, 247)
        Me.ComboBoxDuckingLevel7.Name = "ComboBoxDuckingLevel7"
        Me.ComboBoxDuckingLevel7.Size = New System.Drawing.Size(72, 22)
        Me.ComboBoxDuckingLevel7.TabIndex = 109
        '
        'ComboBoxDuckingLevel8
        '
        Me.ComboBoxDuckingLevel8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxDuckingLevel8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxDuckingLevel8.Items.AddRange(New Object() {"0dB", "-10dB", "-20dB", "-30dB", "-40dB", "-50dB", "OFF"})
        Me.ComboBoxDuckingLevel8.Location = New System.Drawing.Point(541, 277)
        Me.ComboBoxDuckingLevel8.Name = "ComboBoxDuckingLevel8"
        Me.ComboBoxDuckingLevel8.Size = New System.Drawing.Size(72, 22)
        Me.ComboBoxDuckingLevel8.TabIndex = 110
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.BackgroundImage = My.Resources.Resources.PointMark
        Me.PictureBox1.Location = New System.Drawing.Point(531, 47)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(10, 9)
        Me.PictureBox1.TabIndex = 112
        Me.PictureBox1.TabStop = False
        '
        'LabelDuckingLebel
        '
        Me.LabelDuckingLebel.BackColor = System.Drawing.Color.Transparent
        Me.LabelDuckingLebel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelDuckingLebel.ForeColor = System.Drawing.Color.White
        Me.LabelDuckingLebel.Location = New System.Drawing.Point(548, 43)
        Me.LabelDuckingLebel.Name = "LabelDuckingLebel"
        Me.LabelDuckingLebel.Size = New System.Drawing.Size(120, 16)
        Me.LabelDuckingLebel.TabIndex = 111
        Me.LabelDuckingLebel.Text = "Ducking Level"
        '
        'LabelVoxOnOff
        '
        Me.LabelVoxOnOff.BackColor = System.Drawing.Color.Transparent
        Me.LabelVoxOnOff.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelVoxOnOff.ForeColor = System.Drawing.Color.White
        Me.LabelVoxOnOff.Location = New System.Drawing.Point(221, 43)
        Me.LabelVoxOnOff.Name = "LabelVoxOnOff"
        Me.LabelVoxOnOff.Size = New System.Drawing.Size(88, 16)
        Me.LabelVoxOnOff.TabIndex = 93
        Me.LabelVoxOnOff.Text = "Vox"
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox2.BackgroundImage = My.Resources.Resources.PointMark
        Me.PictureBox2.Location = New System.Drawing.Point(204, 47)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(10, 9)
        Me.PictureBox2.TabIndex = 102
        Me.PictureBox2.TabStop = False
        '
        'LabelVoxThreshold
        '
        Me.LabelVoxThreshold.BackColor = System.Drawing.Color.Transparent
        Me.LabelVoxThreshold.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelVoxThreshold.ForeColor = System.Drawing.Color.White
        Me.LabelVoxThreshold.Location = New System.Drawing.Point(294, 43)
        Me.LabelVoxThreshold.Name = "LabelVoxThreshold"
        Me.LabelVoxThreshold.Size = New System.Drawing.Size(104, 16)
        Me.LabelVoxThreshold.TabIndex = 93
        Me.LabelVoxThreshold.Text = "Vox Threshold"
        '
        'PictureBox3
        '
        Me.PictureBox3.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox3.BackgroundImage = My.Resources.Resources.PointMark
        Me.PictureBox3.Location = New System.Drawing.Point(277, 47)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(10, 9)
        Me.PictureBox3.TabIndex = 102
        Me.PictureBox3.TabStop = False
        '
        'LabelVoxReleaseTime
        '
        Me.LabelVoxReleaseTime.BackColor = System.Drawing.Color.Transparent
        Me.LabelVoxReleaseTime.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelVoxReleaseTime.ForeColor = System.Drawing.Color.White
        Me.LabelVoxReleaseTime.Location = New System.Drawing.Point(421, 43)
        Me.LabelVoxReleaseTime.Name = "LabelVoxReleaseTime"
        Me.LabelVoxReleaseTime.Size = New System.Drawing.Size(88, 16)
        Me.LabelVoxReleaseTime.TabIndex = 93
        Me.LabelVoxReleaseTime.Text = "ReleaseTime"
        '
        'PictureBox4
        '
        Me.PictureBox4.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox4.BackgroundImage = My.Resources.Resources.PointMark
        Me.PictureBox4.Location = New System.Drawing.Point(404, 47)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(10, 9)
        Me.PictureBox4.TabIndex = 102
        Me.PictureBox4.TabStop = False
        '
        'ComboBoxVoxThreshold1
        '
        Me.ComboBoxVoxThreshold1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxVoxThreshold1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxVoxThreshold1.Items.AddRange(New Object() {"-", "1", "2", "3"})
        Me.ComboBoxVoxThreshold1.Location = New System.Drawing.Point(283, 67)
        Me.ComboBoxVoxThreshold1.Name = "ComboBoxVoxThreshold1"
        Me.ComboBoxVoxThreshold1.Size = New System.Drawing.Size(72, 22)
        Me.ComboBoxVoxThreshold1.TabIndex = 94
        '
        'ComboBoxVoxThreshold2
        '
        Me.ComboBoxVoxThreshold2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxVoxThreshold2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxVoxThreshold2.Items.AddRange(New Object() {"-", "1", "2", "3"})
        Me.ComboBoxVoxThreshold2.Location = New System.Drawing.Point(283, 97)
        Me.ComboBoxVoxThreshold2.Name = "ComboBoxVoxThreshold2"
        Me.ComboBoxVoxThreshold2.Size = New System.Drawing.Size(72, 22)
        Me.ComboBoxVoxThreshold2.TabIndex = 95
        '
        'ComboBoxVoxThreshold5
        '
        Me.ComboBoxVoxThreshold5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxVoxThreshold5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxVoxThreshold5.Items.AddRange(New Object() {"-", "1", "2", "3"})
        Me.ComboBoxVoxThreshold5.Location = New System.Drawing.Point(283, 187)
        Me.ComboBoxVoxThreshold5.Name = "ComboBoxVoxThreshold5"
        Me.ComboBoxVoxThreshold5.Size = New System.Drawing.Size(72, 22)
        Me.ComboBoxVoxThreshold5.TabIndex = 98
        '
        'ComboBoxVoxThreshold3
        '
        Me.ComboBoxVoxThreshold3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxVoxThreshold3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxVoxThreshold3.Items.AddRange(New Object() {"-", "1", "2", "3"})
        Me.ComboBoxVoxThreshold3.Location = New System.Drawing.Point(283, 127)
        Me.ComboBoxVoxThreshold3.Name = "ComboBoxVoxThreshold3"
        Me.ComboBoxVoxThreshold3.Size = New System.Drawing.Size(72, 22)
        Me.ComboBoxVoxThreshold3.TabIndex = 96
        '
        'ComboBoxVoxThreshold4
        '
        Me.ComboBoxVoxThreshold4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxVoxThreshold4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxVoxThreshold4.Items.AddRange(New Object() {"-", "1", "2", "3"})
        Me.ComboBoxVoxThreshold4.Location = New System.Drawing.Point(283, 157)
        Me.ComboBoxVoxThreshold4.Name = "ComboBoxVoxThreshold4"
        Me.ComboBoxVoxThreshold4.Size = New System.Drawing.Size(72, 22)
        Me.ComboBoxVoxThreshold4.TabIndex = 97
        '
        'ComboBoxVoxThreshold6
        '
        Me.ComboBoxVoxThreshold6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxVoxThreshold6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxVoxThreshold6.Items.AddRange(New Object() {"-", "1", "2", "3"})
        Me.ComboBoxVoxThreshold6.Location = New System.Drawing.Point(283, 217)
        Me.ComboBoxVoxThreshold6.Name = "ComboBoxVoxThreshold6"
        Me.ComboBoxVoxThreshold6.Size = New System.Drawing.Size(72, 22)
        Me.ComboBoxVoxThreshold6.TabIndex = 99
        '
        'ComboBoxVoxThreshold7
        '
        Me.ComboBoxVoxThreshold7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxVoxThreshold7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxVoxThreshold7.Items.AddRange(New Object() {"-", "1", "2", "3"})
        Me.ComboBoxVoxThreshold7.Location = New System.Drawing.Point(283, 247)
        Me.ComboBoxVoxThreshold7.Name = "ComboBoxVoxThreshold7"
        Me.ComboBoxVoxThreshold7.Size = New System.Drawing.Size(72, 22)
        Me.ComboBoxVoxThreshold7.TabIndex = 100
        '
        'ComboBoxVoxThreshold8
        '
        Me.ComboBoxVoxThreshold8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxVoxThreshold8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxVoxThreshold8.Items.AddRange(New Object() {"-", "1", "2", "3"})
        Me.ComboBoxVoxThreshold8.Location = New System.Drawing.Point(283, 277)
        Me.ComboBoxVoxThreshold8.Name = "ComboBoxVoxThreshold8"
        Me.ComboBoxVoxThreshold8.Size = New System.Drawing.Size(72, 22)
        Me.ComboBoxVoxThreshold8.TabIndex = 101
        '
        'ComboBoxReleaseTime1
        '
        Me.ComboBoxReleaseTime1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxReleaseTime1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxReleaseTime1.Items.AddRange(New Object() {"-", "1", "2", "3"})
        Me.ComboBoxReleaseTime1.Location = New System.Drawing.Point(415, 67)
        Me.ComboBoxReleaseTime1.Name = "ComboBoxReleaseTime1"
        Me.ComboBoxReleaseTime1.Size = New System.Drawing.Size(72, 22)
        Me.ComboBoxReleaseTime1.TabIndex = 94
        '
        'ComboBoxReleaseTime2
        '
        Me.ComboBoxReleaseTime2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxReleaseTime2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxReleaseTime2.Items.AddRange(New Object() {"-", "1", "2", "3"})
        Me.ComboBoxReleaseTime2.Location = New System.Drawing.Point(415, 97)
        Me.ComboBoxReleaseTime2.Name = "ComboBoxReleaseTime2"
        Me.ComboBoxReleaseTime2.Size = New System.Drawing.Size(72, 22)
        Me.ComboBoxReleaseTime2.TabIndex = 95
        '
        'ComboBoxReleaseTime5
        '
        Me.ComboBoxReleaseTime5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxReleaseTime5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxReleaseTime5.Items.AddRange(New Object() {"-", "1", "2", "3"})
        Me.ComboBoxReleaseTime5.Location = New System.Drawing.Point(415, 187)
        Me.ComboBoxReleaseTime5.Name = "ComboBoxReleaseTime5"
        Me.ComboBoxReleaseTime5.Size = New System.Drawing.Size(72, 22)
        Me.ComboBoxReleaseTime5.TabIndex = 98
        '
        'ComboBoxReleaseTime3
        '
        Me.ComboBoxReleaseTime3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxReleaseTime3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxReleaseTime3.Items.AddRange(New Object() {"-", "1", "2", "3"})
        Me.ComboBoxReleaseTime3.Location = New System.Drawing.Point(415, 127)
        Me.ComboBoxReleaseTime3.Name = "ComboBoxReleaseTime3"
        Me.ComboBoxReleaseTime3.Size = New System.Drawing.Size(72, 22)
        Me.ComboBoxReleaseTime3.TabIndex = 96
        '
        'ComboBoxReleaseTime4
        '
        Me.ComboBoxReleaseTime4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxReleaseTime4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxReleaseTime4.Items.AddRange(New Object() {"-", "1", "2", "3"})
        Me.ComboBoxReleaseTime4.Location = New System.Drawing.Point(415, 157)
        Me.ComboBoxReleaseTime4.Name = "ComboBoxReleaseTime4"
        Me.ComboBoxReleaseTime4.Size = New System.Drawing.Size(72, 22)
        Me.ComboBoxReleaseTime4.TabIndex = 97
        '
        'ComboBoxReleaseTime6
        '
        Me.ComboBoxReleaseTime6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxReleaseTime6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxReleaseTime6.Items.AddRange(New Object() {"-", "1", "2", "3"})
        Me.ComboBoxReleaseTime6.Location = New System.Drawing.Point(415, 217)
        Me.ComboBoxReleaseTime6.Name = "ComboBoxReleaseTime6"
        Me.ComboBoxReleaseTime6.Size = New System.Drawing.Size(72, 22)
        Me.ComboBoxReleaseTime6.TabIndex = 99
        '
        'ComboBoxReleaseTime7
        '
        Me.ComboBoxReleaseTime7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxReleaseTime7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxReleaseTime7.Items.AddRange(New Object() {"-", "1", "2", "3"})
        Me.ComboBoxReleaseTime7.Location = New System.Drawing.Point(415, 247)
        Me.ComboBoxReleaseTime7.Name = "ComboBoxReleaseTime7"
        Me.ComboBoxReleaseTime7.Size = New System.Drawing.Size(72, 22)
        Me.ComboBoxReleaseTime7.TabIndex = 100
        '
        'ComboBoxReleaseTime8
        '
        Me.ComboBoxReleaseTime8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxReleaseTime8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxReleaseTime8.Items.AddRange(New Object() {"-", "1", "2", "3"})
        Me.ComboBoxReleaseTime8.Location = New System.Drawing.Point(415, 277)
        Me.ComboBoxReleaseTime8.Name = "ComboBoxReleaseTime8"
        Me.ComboBoxReleaseTime8.Size = New System.Drawing.Size(72, 22)
        Me.ComboBoxReleaseTime8.TabIndex = 101
        '
        'CheckBoxVox1
        '
        Me.CheckBoxVox1.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxVox1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBoxVox1.ForeColor = System.Drawing.Color.White
        Me.CheckBoxVox1.Location = New System.Drawing.Point(224, 70)
        Me.CheckBoxVox1.Name = "CheckBoxVox1"
        Me.CheckBoxVox1.Size = New System.Drawing.Size(16, 16)
        Me.CheckBoxVox1.TabIndex = 113
        Me.CheckBoxVox1.UseVisualStyleBackColor = False
        '
        'CheckBoxVox2
        '
        Me.CheckBoxVox2.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxVox2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBoxVox2.ForeColor = System.Drawing.Color.White
        Me.CheckBoxVox2.Location = New System.Drawing.Point(224, 100)
        Me.CheckBoxVox2.Name = "CheckBoxVox2"
        Me.CheckBoxVox2.Size = New System.Drawing.Size(16, 16)
        Me.CheckBoxVox2.TabIndex = 113
        Me.CheckBoxVox2.UseVisualStyleBackColor = False
        '
        'CheckBoxVox3
        '
        Me.CheckBoxVox3.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxVox3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBoxVox3.ForeColor = System.Drawing.Color.White
        Me.CheckBoxVox3.Location = New System.Drawing.Point(224, 130)
        Me.CheckBoxVox3.Name = "CheckBoxVox3"
        Me.CheckBoxVox3.Size = New System.Drawing.Size(16, 16)
        Me.CheckBoxVox3.TabIndex = 113
        Me.CheckBoxVox3.UseVisualStyleBackColor = False
        '
        'CheckBoxVox4
        '
        Me.CheckBoxVox4.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxVox4.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBoxVox4.ForeColor = System.Drawing.Color.White
        Me.CheckBoxVox4.Location = New System.Drawing.Point(224, 160)
        Me.CheckBoxVox4.Name = "CheckBoxVox4"
        Me.CheckBoxVox4.Size = New System.Drawing.Size(16, 16)
        Me.CheckBoxVox4.TabIndex = 113
        Me.CheckBoxVox4.UseVisualStyleBackColor = False
        '
        'CheckBoxVox5
        '
        Me.CheckBoxVox5.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxVox5.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBoxVox5.ForeColor = System.Drawing.Color.White
        Me.CheckBoxVox5.Location = New System.Drawing.Point(224, 190)
        Me.CheckBoxVox5.Name = "CheckBoxVox5"
        Me.CheckBoxVox5.Size = New System.Drawing.Size(16, 16)
        Me.CheckBoxVox5.TabIndex = 113
        Me.CheckBoxVox5.UseVisualStyleBackColor = False
        '
        'CheckBoxVox6
        '
        Me.CheckBoxVox6.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxVox6.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBoxVox6.ForeColor = System.Drawing.Color.White
        Me.CheckBoxVox6.Location = New System.Drawing.Point(224, 220)
        Me.CheckBoxVox6.Name = "CheckBoxVox6"
        Me.CheckBoxVox6.Size = New System.Drawing.Size(16, 16)
        Me.CheckBoxVox6.TabIndex = 113
        Me.CheckBoxVox6.UseVisualStyleBackColor = False
        '
        'CheckBoxVox7
        '
        Me.CheckBoxVox7.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxVox7.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBoxVox7.ForeColor = System.Drawing.Color.White
        Me.CheckBoxVox7.Location = New System.Drawing.Point(224, 250)
        Me.CheckBoxVox7.Name = "CheckBoxVox7"
        Me.CheckBoxVox7.Size = New System.Drawing.Size(16, 16)
        Me.CheckBoxVox7.TabIndex = 113
        Me.CheckBoxVox7.UseVisualStyleBackColor = False
        '
        'CheckBoxVox8
        '
        Me.CheckBoxVox8.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxVox8.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBoxVox8.ForeColor = System.Drawing.Color.White
        Me.CheckBoxVox8.Location = New System.Drawing.Point(224, 280)
        Me.CheckBoxVox8.Name = "CheckBoxVox8"
        Me.CheckBoxVox8.Size = New System.Drawing.Size(16, 16)
        Me.CheckBoxVox8.TabIndex = 113
        Me.CheckBoxVox8.UseVisualStyleBackColor = False
        '
        'UserControlPagingInput
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.BackColor = System.Drawing.Color.Black
        Me.BackgroundImage = My.Resources.Resources.back_10pix
        Me.Controls.Add(Me.CheckBoxVox8)
        Me.Controls.Add(Me.CheckBoxVox7)
        Me.Controls.Add(Me.CheckBoxVox6)
        Me.Controls.Add(Me.CheckBoxVox5)
        Me.Controls.Add(Me.CheckBoxVox4)
        Me.Controls.Add(Me.CheckBoxVox3)
        Me.Controls.Add(Me.CheckBoxVox2)
        Me.Controls.Add(Me.CheckBoxVox1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.LabelDuckingLebel)
        Me.Controls.Add(Me.ComboBoxDuckingLevel8)
        Me.Controls.Add(Me.ComboBoxDuckingLevel7)
        Me.Controls.Add(Me.ComboBoxDuckingLevel6)
        Me.Controls.Add(Me.ComboBoxDuckingLevel5)
        Me.Controls.Add(Me.ComboBoxDuckingLevel4)
        Me.Controls.Add(Me.ComboBoxDuckingLevel3)
        Me.Controls.Add(Me.ComboBoxDuckingLevel2)
        Me.Controls.Add(Me.ComboBoxDuckingLevel1)
        Me.Controls.Add(Me.PictureBox4)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBoxTrigger)
        Me.Controls.Add(Me.ComboBoxReleaseTime8)
        Me.Controls.Add(Me.ComboBoxVoxThreshold8)
        Me.Controls.Add(Me.ComboBoxInPriority8)
        Me.Controls.Add(Me.ComboBoxReleaseTime7)
        Me.Controls.Add(Me.ComboBoxVoxThreshold7)
        Me.Controls.Add(Me.ComboBoxInPriority7)
        Me.Controls.Add(Me.ComboBoxReleaseTime6)
        Me.Controls.Add(Me.ComboBoxVoxThreshold6)
        Me.Controls.Add(Me.ComboBoxInPriority6)
        Me.Controls.Add(Me.ComboBoxReleaseTime4)
        Me.Controls.Add(Me.ComboBoxVoxThreshold4)
        Me.Controls.Add(Me.ComboBoxInPriority4)
        Me.Controls.Add(Me.ComboBoxReleaseTime3)
        Me.Controls.Add(Me.ComboBoxVoxThreshold3)
        Me.Controls.Add(Me.ComboBoxInPriority3)
        Me.Controls.Add(Me.ComboBoxReleaseTime5)
        Me.Controls.Add(Me.ComboBoxVoxThreshold5)
        Me.Controls.Add(Me.ComboBoxInPriority5)
        Me.Controls.Add(Me.ComboBoxReleaseTime2)
        Me.Controls.Add(Me.ComboBoxVoxThreshold2)
        Me.Controls.Add(Me.ComboBoxInPriority2)
        Me.Controls.Add(Me.ComboBoxReleaseTime1)
        Me.Controls.Add(Me.ComboBoxVoxThreshold1)
        Me.Controls.Add(Me.ComboBoxInPriority1)
        Me.Controls.Add(Me.LabelVoxReleaseTime)
        Me.Controls.Add(Me.LabelVoxThreshold)
        Me.Controls.Add(Me.LabelVoxOnOff)
        Me.Controls.Add(Me.LabelPriority)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "UserControlPagingInput"
        Me.Size = New System.Drawing.Size(770, 408)
        Me.Panel1.ResumeLayout(False)
        CType(Me.PictureBoxTrigger, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents LabelPagingCh8 As System.Windows.Forms.Label
    Friend WithEvents LabelPagingCh7 As System.Windows.Forms.Label
    Friend WithEvents LabelPagingCh6 As System.Windows.Forms.Label
    Friend WithEvents LabelPagingCh4 As System.Windows.Forms.Label
    Friend WithEvents LabelPagingCh3 As System.Windows.Forms.Label
    Friend WithEvents LabelPagingCh2 As System.Windows.Forms.Label
    Friend WithEvents LabelPagingCh5 As System.Windows.Forms.Label
    Friend WithEvents LabelPagingCh1 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxInPriority8 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxInPriority7 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxInPriority6 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxInPriority4 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxInPriority3 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxInPriority5 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxInPriority2 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxInPriority1 As System.Windows.Forms.ComboBox
    Friend WithEvents LabelPriority As System.Windows.Forms.Label
    Friend WithEvents PictureBoxTrigger As System.Windows.Forms.PictureBox
    Friend WithEvents ComboBoxDuckingLevel1 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxDuckingLevel2 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxDuckingLevel3 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxDuckingLevel4 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxDuckingLevel5 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxDuckingLevel6 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxDuckingLevel7 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxDuckingLevel8 As System.Windows.Forms.ComboBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents LabelDuckingLebel As System.Windows.Forms.Label
    Friend WithEvents LabelVoxOnOff As System.Windows.Forms.Label
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents LabelVoxThreshold As System.Windows.Forms.Label
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents LabelVoxReleaseTime As System.Windows.Forms.Label
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents ComboBoxVoxThreshold1 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxVoxThreshold2 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxVoxThreshold5 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxVoxThreshold3 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxVoxThreshold4 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxVoxThreshold6 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxVoxThreshold7 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxVoxThreshold8 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxReleaseTime1 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxReleaseTime2 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxReleaseTime5 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxReleaseTime3 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxReleaseTime4 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxReleaseTime6 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxReleaseTime7 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxReleaseTime8 As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBoxVox1 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxVox2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxVox3 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxVox4 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxVox5 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxVox6 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxVox7 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxVox8 As System.Windows.Forms.CheckBox

End Class
