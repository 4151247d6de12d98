Partial Class UserControlPaging
    Inherits System.Windows.Forms.UserControl

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart8()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UserControlPaging))
        '
        'PictureBoxInOut056
        '
        Me.PictureBoxInOut056.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut056.TabIndex = 114
        Me.PictureBoxInOut056.TabStop = False
        Me.PictureBoxInOut056.Visible = False
        '
        'PictureBoxInOut082
        '
        Me.PictureBoxInOut082.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut082.Location = New System.Drawing.Point(309, 6)
        Me.PictureBoxInOut082.Name = "PictureBoxInOut082"
        Me.PictureBoxInOut082.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut082.TabIndex = 110
        Me.PictureBoxInOut082.TabStop = False
        Me.PictureBoxInOut082.Visible = False
        '
        'PictureBoxInOut081
        '
        Me.PictureBoxInOut081.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut081.Location = New System.Drawing.Point(282, 6)
        Me.PictureBoxInOut081.Name = "PictureBoxInOut081"
        Me.PictureBoxInOut081.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut081.TabIndex = 109
        Me.PictureBoxInOut081.TabStop = False
        Me.PictureBoxInOut081.Visible = False
        '
        'PictureBoxInOut055
        '
        Me.PictureBoxInOut055.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut055.Location = New System.Drawing.Point(390, 6)
        Me.PictureBoxInOut055.Name = "PictureBoxInOut055"
        Me.PictureBoxInOut055.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut055.TabIndex = 113
        Me.PictureBoxInOut055.TabStop = False
        Me.PictureBoxInOut055.Visible = False
        '
        'PictureBoxInOut054
        '
        Me.PictureBoxInOut054.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut054.Location = New System.Drawing.Point(363, 6)
        Me.PictureBoxInOut054.Name = "PictureBoxInOut054"
        Me.PictureBoxInOut054.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut054.TabIndex = 112
        Me.PictureBoxInOut054.TabStop = False
        Me.PictureBoxInOut054.Visible = False
        '
        'PictureBoxInOut053
        '
        Me.PictureBoxInOut053.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut053.Location = New System.Drawing.Point(336, 6)
        Me.PictureBoxInOut053.Name = "PictureBoxInOut053"
        Me.PictureBoxInOut053.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut053.TabIndex = 111
        Me.PictureBoxInOut053.TabStop = False
        Me.PictureBoxInOut053.Visible = False
        '
        'ComboBoxTrigger8
        '
        Me.ComboBoxTrigger8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxTrigger8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxTrigger8.Items.AddRange(New Object() {"C-IN1", "C-IN2", "C-IN3", "C-IN4", "C-IN5", "C-IN6", "C-IN7", "C-IN8", "C-IN9", "C-IN10", "C-IN11", "C-IN12"})
        Me.ComboBoxTrigger8.Location = New System.Drawing.Point(185, 1)
        Me.ComboBoxTrigger8.Name = "ComboBoxTrigger8"
        Me.ComboBoxTrigger8.Size = New System.Drawing.Size(89, 22)
        Me.ComboBoxTrigger8.TabIndex = 4
        Me.ComboBoxTrigger8.TabStop = False
        Me.ComboBoxTrigger8.Visible = False
        '
        'LabelPriority8
        '
        Me.LabelPriority8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelPriority8.ForeColor = System.Drawing.Color.White
        Me.LabelPriority8.Image = CType(resources.GetObject("LabelPriority8.Image"), System.Drawing.Image)
        Me.LabelPriority8.Location = New System.Drawing.Point(152, 3)
        Me.LabelPriority8.Name = "LabelPriority8"
        Me.LabelPriority8.Size = New System.Drawing.Size(29, 19)
        Me.LabelPriority8.TabIndex = 3
        Me.LabelPriority8.Text = "1"
        Me.LabelPriority8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelPriority8.Visible = False
        '
        'ComboBoxInput8
        '
        Me.ComboBoxInput8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxInput8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxInput8.Items.AddRange(New Object() {"IN1", "IN2", "IN3", "IN4", "IN5", "IN6", "IN7", "IN8"})
        Me.ComboBoxInput8.Location = New System.Drawing.Point(52, 1)
        Me.ComboBoxInput8.Name = "ComboBoxInput8"
        Me.ComboBoxInput8.Size = New System.Drawing.Size(96, 22)
        Me.ComboBoxInput8.TabIndex = 2
        Me.ComboBoxInput8.TabStop = False
        '
        'PictureBoxInOut052
        '
        Me.PictureBoxInOut052.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut052.Location = New System.Drawing.Point(309, 6)
        Me.PictureBoxInOut052.Name = "PictureBoxInOut052"
        Me.PictureBoxInOut052.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut052.TabIndex = 110
        Me.PictureBoxInOut052.TabStop = False
        Me.PictureBoxInOut052.Visible = False
        '
        'LabelEventNo8
        '
        Me.LabelEventNo8.BackColor = System.Drawing.Color.Transparent
        Me.LabelEventNo8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEventNo8.ForeColor = System.Drawing.Color.White
        Me.LabelEventNo8.Location = New System.Drawing.Point(14, 0)
        Me.LabelEventNo8.Name = "LabelEventNo8"
        Me.LabelEventNo8.Size = New System.Drawing.Size(48, 25)
        Me.LabelEventNo8.TabIndex = 0
        Me.LabelEventNo8.Text = "No.08"
        Me.LabelEventNo8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBoxInOut051
        '
        Me.PictureBoxInOut051.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut051.Location = New System.Drawing.Point(282, 6)
        Me.PictureBoxInOut051.Name = "PictureBoxInOut051"
        Me.PictureBoxInOut051.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut051.TabIndex = 109
        Me.PictureBoxInOut051.TabStop = False
        Me.PictureBoxInOut051.Visible = False
        '
        'PictureBoxInOut085
        '
        Me.PictureBoxInOut085.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut085.Location = New System.Drawing.Point(390, 6)
        Me.PictureBoxInOut085.Name = "PictureBoxInOut085"
        Me.PictureBoxInOut085.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut085.TabIndex = 113
        Me.PictureBoxInOut085.TabStop = False
        Me.PictureBoxInOut085.Visible = False
        '
        'ComboBoxTrigger5
        '
        Me.ComboBoxTrigger5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxTrigger5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxTrigger5.Items.AddRange(New Object() {"NONE", "VOX", "C-IN1", "C-IN2", "C-IN3", "C-IN4", "C-IN5", "C-IN6", "C-IN7", "C-IN8", "C-IN9", "C-IN10", "C-IN11", "C-IN12"})
        Me.ComboBoxTrigger5.Location = New System.Drawing.Point(185, 1)
        Me.ComboBoxTrigger5.Name = "ComboBoxTrigger5"
        Me.ComboBoxTrigger5.Size = New System.Drawing.Size(89, 22)
        Me.ComboBoxTrigger5.TabIndex = 4
        Me.ComboBoxTrigger5.TabStop = False
        Me.ComboBoxTrigger5.Visible = False
        '
        'LabelPriority5
        '
        Me.LabelPriority5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelPriority5.ForeColor = System.Drawing.Color.White
        Me.LabelPriority5.Image = My.Resources.Resources.PriorityBox
        Me.LabelPriority5.Location = New System.Drawing.Point(152, 3)
        Me.LabelPriority5.Name = "LabelPriority5"
        Me.LabelPriority5.Size = New System.Drawing.Size(29, 19)
        Me.LabelPriority5.TabIndex = 3
        Me.LabelPriority5.Text = "1"
        Me.LabelPriority5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelPriority5.Visible = False
        '
        'PictureBoxInOut086
        '
        Me.PictureBoxInOut086.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut086.Location = New System.Drawing.Point(417, 6)
        Me.PictureBoxInOut086.Name = "PictureBoxInOut086"
        Me.PictureBoxInOut086.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut086.TabIndex = 114
        Me.PictureBoxInOut086.TabStop = False
        Me.PictureBoxInOut086.Visible = False
        '
        'PictureBoxInOut087
        '
        Me.PictureBoxInOut087.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut087.Location = New System.Drawing.Point(444, 6)
        Me.PictureBoxInOut087.Name = "PictureBoxInOut087"
        Me.PictureBoxInOut087.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut087.TabIndex = 115
        Me.PictureBoxInOut087.TabStop = False
        Me.PictureBoxInOut087.Visible = False
        '
        'Panel14
        '
        Me.Panel14.BackgroundImage = My.Resources.Resources.EventLine1
        Me.Panel14.Controls.Add(Me.PictureBoxSyncOut05_12)
        Me.Panel14.Controls.Add(Me.PictureBoxSyncOut05_11)
        Me.Panel14.Controls.Add(Me.PictureBoxSyncOut05_10)
        Me.Panel14.Controls.Add(Me.PictureBoxSyncOut05_09)
        Me.Panel14.Controls.Add(Me.PictureBoxSyncOut05_08)
        Me.Panel14.Controls.Add(Me.PictureBoxSyncOut05_07)
        Me.Panel14.Controls.Add(Me.PictureBoxSyncOut05_06)
        Me.Panel14.Controls.Add(Me.PictureBoxSyncOut05_05)
        Me.Panel14.Controls.Add(Me.PictureBoxSyncOut05_04)
        Me.Panel14.Controls.Add(Me.PictureBoxSyncOut05_03)
        Me.Panel14.Controls.Add(Me.PictureBoxSyncOut05_02)
        Me.Panel14.Controls.Add(Me.PictureBoxSyncOut05_01)
        Me.Panel14.Controls.Add(Me.PictureBoxInOut058)
        Me.Panel14.Controls.Add(Me.PictureBoxInOut057)
        Me.Panel14.Controls.Add(Me.PictureBoxInOut056)
        Me.Panel14.Controls.Add(Me.PictureBoxInOut055)
        Me.Panel14.Controls.Add(Me.PictureBoxInOut054)
        Me.Panel14.Controls.Add(Me.PictureBoxInOut053)
        Me.Panel14.Controls.Add(Me.PictureBoxInOut052)
        Me.Panel14.Controls.Add(Me.PictureBoxInOut051)
        Me.Panel14.Controls.Add(Me.ComboBoxTrigger5)
        Me.Panel14.Controls.Add(Me.LabelPriority5)
        Me.Panel14.Controls.Add(Me.ComboBoxInput5)
        Me.Panel14.Controls.Add(Me.LabelEventNo5)
        Me.Panel14.Location = New System.Drawing.Point(6, 198)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(740, 25)
        Me.Panel14.TabIndex = 5
        '
        'PictureBoxSyncOut05_12
        '
        Me.PictureBoxSyncOut05_12.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut05_12.Location = New System.Drawing.Point(723, 6)
        Me.PictureBoxSyncOut05_12.Name = "PictureBoxSyncOut05_12"
        Me.PictureBoxSyncOut05_12.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut05_12.TabIndex = 122
        Me.PictureBoxSyncOut05_12.TabStop = False
        Me.PictureBoxSyncOut05_12.Visible = False
        '
        'PictureBoxSyncOut05_11
        '
        Me.PictureBoxSyncOut05_11.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut05_11.Location = New System.Drawing.Point(704, 6)
        Me.PictureBoxSyncOut05_11.Name = "PictureBoxSyncOut05_11"
        Me.PictureBoxSyncOut05_11.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut05_11.TabIndex = 125
        Me.PictureBoxSyncOut05_11.TabStop = False
        Me.PictureBoxSyncOut05_11.Visible = False
        '
        'PictureBoxSyncOut05_10
        '
        Me.PictureBoxSyncOut05_10.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut05_10.Location = New System.Drawing.Point(685, 6)
        Me.PictureBoxSyncOut05_10.Name = "PictureBoxSyncOut05_10"
        Me.PictureBoxSyncOut05_10.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut05_10.TabIndex = 124
        Me.PictureBoxSyncOut05_10.TabStop = False
        Me.PictureBoxSyncOut05_10.Visible = False
        '
        'PictureBoxSyncOut05_09
        '
        Me.PictureBoxSyncOut05_09.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut05_09.Location = New System.Drawing.Point(666, 6)
        Me.PictureBoxSyncOut05_09.Name = "PictureBoxSyncOut05_09"
        Me.PictureBoxSyncOut05_09.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut05_09.TabIndex = 126
        Me.PictureBoxSyncOut05_09.TabStop = False
        Me.PictureBoxSyncOut05_09.Visible = False
        '
        'PictureBoxSyncOut05_08
        '
        Me.PictureBoxSyncOut05_08.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut05_08.Location = New System.Drawing.Point(647, 6)
        Me.PictureBoxSyncOut05_08.Name = "PictureBoxSyncOut05_08"
        Me.PictureBoxSyncOut05_08.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut05_08.TabIndex = 128
        Me.PictureBoxSyncOut05_08.TabStop = False
        Me.PictureBoxSyncOut05_08.Visible = False
        '
        'PictureBoxSyncOut05_07
        '
        Me.PictureBoxSyncOut05_07.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut05_07.Location = New System.Drawing.Point(628, 6)
        Me.PictureBoxSyncOut05_07.Name = "PictureBoxSyncOut05_07"
        Me.PictureBoxSyncOut05_07.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut05_07.TabIndex = 127
        Me.PictureBoxSyncOut05_07.TabStop = False
        Me.PictureBoxSyncOut05_07.Visible = False
        '
        'PictureBoxSyncOut05_06
        '
        Me.PictureBoxSyncOut05_06.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut05_06.Location = New System.Drawing.Point(609, 6)
        Me.PictureBoxSyncOut05_06.Name = "PictureBoxSyncOut05_06"
        Me.PictureBoxSyncOut05_06.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut05_06.TabIndex = 123
        Me.PictureBoxSyncOut05_06.TabStop = False
        Me.PictureBoxSyncOut05_06.Visible = False
        '
        'PictureBoxSyncOut05_05
        '
        Me.PictureBoxSyncOut05_05.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut05_05.Location = New System.Drawing.Point(590, 6)
        Me.PictureBoxSyncOut05_05.Name = "PictureBoxSyncOut05_05"
        Me.PictureBoxSyncOut05_05.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut05_05.TabIndex = 120
        Me.PictureBoxSyncOut05_05.TabStop = False
        Me.PictureBoxSyncOut05_05.Visible = False
        '
        'PictureBoxSyncOut05_04
        '
        Me.PictureBoxSyncOut05_04.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut05_04.Location = New System.Drawing.Point(563, 6)
        Me.PictureBoxSyncOut05_04.Name = "PictureBoxSyncOut05_04"
        Me.PictureBoxSyncOut05_04.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut05_04.TabIndex = 121
        Me.PictureBoxSyncOut05_04.TabStop = False
        Me.PictureBoxSyncOut05_04.Visible = False
        '
        'PictureBoxSyncOut05_03
        '
        Me.PictureBoxSyncOut05_03.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut05_03.Location = New System.Drawing.Point(544, 6)
        Me.PictureBoxSyncOut05_03.Name = "PictureBoxSyncOut05_03"
        Me.PictureBoxSyncOut05_03.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut05_03.TabIndex = 119
        Me.PictureBoxSyncOut05_03.TabStop = False
        Me.PictureBoxSyncOut05_03.Visible = False
        '
        'PictureBoxSyncOut05_02
        '
        Me.PictureBoxSyncOut05_02.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut05_02.Location = New System.Drawing.Point(525, 6)
        Me.PictureBoxSyncOut05_02.Name = "PictureBoxSyncOut05_02"
        Me.PictureBoxSyncOut05_02.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut05_02.TabIndex = 118
        Me.PictureBoxSyncOut05_02.TabStop = False
        Me.PictureBoxSyncOut05_02.Visible = False
        '
        'PictureBoxSyncOut05_01
        '
        Me.PictureBoxSyncOut05_01.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut05_01.Location = New System.Drawing.Point(506, 6)
        Me.PictureBoxSyncOut05_01.Name = "PictureBoxSyncOut05_01"
        Me.PictureBoxSyncOut05_01.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut05_01.TabIndex = 117
        Me.PictureBoxSyncOut05_01.TabStop = False
        Me.PictureBoxSyncOut05_01.Visible = False
        '
        'ComboBoxInput5
        '
        Me.ComboBoxInput5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxInput5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxInput5.Items.AddRange(New Object() {"IN1", "IN2", "IN3", "IN4", "IN5", "IN6", "IN7", "IN8"})
        Me.ComboBoxInput5.Location = New System.Drawing.Point(52, 1)
        Me.ComboBoxInput5.Name = "ComboBoxInput5"
        Me.ComboBoxInput5.Size = New System.Drawing.Size(96, 22)
        Me.ComboBoxInput5.TabIndex = 2
        Me.ComboBoxInput5.TabStop = False
        '
        'LabelEventNo5
        '
        Me.LabelEventNo5.BackColor = System.Drawing.Color.Transparent
        Me.LabelEventNo5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEventNo5.ForeColor = System.Drawing.Color.White
        Me.LabelEventNo5.Location = New System.Drawing.Point(14, 0)
        Me.LabelEventNo5.Name = "LabelEventNo5"
        Me.LabelEventNo5.Size = New System.Drawing.Size(48, 25)
        Me.LabelEventNo5.TabIndex = 0
        Me.LabelEventNo5.Text = "No.05"
        Me.LabelEventNo5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel15
        '
        Me.Panel15.BackgroundImage = My.Resources.Resources.EventLine2
        Me.Panel15.Controls.Add(Me.PictureBoxSyncOut08_12)
        Me.Panel15.Controls.Add(Me.PictureBoxSyncOut08_11)
        Me.Panel15.Controls.Add(Me.PictureBoxSyncOut08_10)
        Me.Panel15.Controls.Add(Me.PictureBoxSyncOut08_09)
        Me.Panel15.Controls.Add(Me.PictureBoxSyncOut08_08)
        Me.Panel15.Controls.Add(Me.PictureBoxSyncOut08_07)
        Me.Panel15.Controls.Add(Me.PictureBoxSyncOut08_06)
        Me.Panel15.Controls.Add(Me.PictureBoxSyncOut08_05)
        Me.Panel15.Controls.Add(Me.PictureBoxSyncOut08_04)
        Me.Panel15.Controls.Add(Me.PictureBoxSyncOut08_03)
        Me.Panel15.Controls.Add(Me.PictureBoxSyncOut08_02)
        Me.Panel15.Controls.Add(Me.PictureBoxSyncOut08_01)
        Me.Panel15.Controls.Add(Me.PictureBoxInOut088)
        Me.Panel15.Controls.Add(Me.PictureBoxInOut087)
        Me.Panel15.Controls.Add(Me.PictureBoxInOut086)
        Me.Panel15.Controls.Add(Me.PictureBoxInOut085)
        Me.Panel15.Controls.Add(Me.PictureBoxInOut084)
        Me.Panel15.Controls.Add(Me.PictureBoxInOut083)
        Me.Panel15.Controls.Add(Me.PictureBoxInOut082)
        Me.Panel15.Controls.Add(Me.PictureBoxInOut081)
        Me.Panel15.Controls.Add(Me.ComboBoxTrigger8)
        Me.Panel15.Controls.Add(Me.LabelPriority8)
        Me.Panel15.Controls.Add(Me.ComboBoxInput8)
        Me.Panel15.Controls.Add(Me.LabelEventNo8)
        Me.Panel15.Location = New System.Drawing.Point(6, 294)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(740, 25)
        Me.Panel15.TabIndex = 8
        '
        'PictureBoxSyncOut08_12
        '
        Me.PictureBoxSyncOut08_12.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut08_12.Location = New System.Drawing.Point(723, 6)
        Me.PictureBoxSyncOut08_12.Name = "PictureBoxSyncOut08_12"
        Me.PictureBoxSyncOut08_12.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut08_12.TabIndex = 122
        Me.PictureBoxSyncOut08_12.TabStop = False
        Me.PictureBoxSyncOut08_12.Visible = False
        '
        'PictureBoxSyncOut08_11
        '
        Me.PictureBoxSyncOut08_11.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut08_11.Location = New System.Drawing.Point(704, 6)
        Me.PictureBoxSyncOut08_11.Name = "PictureBoxSyncOut08_11"
        Me.PictureBoxSyncOut08_11.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut08_11.TabIndex = 125
        Me.PictureBoxSyncOut08_11.TabStop = False
        Me.PictureBoxSyncOut08_11.Visible = False
        '
        'PictureBoxSyncOut08_10
        '
        Me.PictureBoxSyncOut08_10.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut08_10.Location = New System.Drawing.Point(685, 6)
        Me.PictureBoxSyncOut08_10.Name = "PictureBoxSyncOut08_10"
        Me.PictureBoxSyncOut08_10.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut08_10.TabIndex = 124
        Me.PictureBoxSyncOut08_10.TabStop = False
        Me.PictureBoxSyncOut08_10.Visible = False
        '
        'PictureBoxSyncOut08_09
        '
        Me.PictureBoxSyncOut08_09.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut08_09.Location = New System.Drawing.Point(666, 6)
        Me.PictureBoxSyncOut08_09.Name = "PictureBoxSyncOut08_09"
        Me.PictureBoxSyncOut08_09.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut08_09.TabIndex = 126
        Me.PictureBoxSyncOut08_09.TabStop = False
        Me.PictureBoxSyncOut08_09.Visible = False
        '
        'PictureBoxSyncOut08_08
        '
        Me.PictureBoxSyncOut08_08.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut08_08.Location = New System.Drawing.Point(647, 6)
        Me.PictureBoxSyncOut08_08.Name = "PictureBoxSyncOut08_08"
        Me.PictureBoxSyncOut08_08.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut08_08.TabIndex = 128
        Me.PictureBoxSyncOut08_08.TabStop = False
        Me.PictureBoxSyncOut08_08.Visible = False
        '
        'PictureBoxSyncOut08_07
        '
        Me.PictureBoxSyncOut08_07.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut08_07.Location = New System.Drawing.Point(628, 6)
        Me.PictureBoxSyncOut08_07.Name = "PictureBoxSyncOut08_07"
        Me.PictureBoxSyncOut08_07.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut08_07.TabIndex = 127
        Me.PictureBoxSyncOut08_07.TabStop = False
        Me.PictureBoxSyncOut08_07.Visible = False
        '
        'PictureBoxSyncOut08_06
        '
        Me.PictureBoxSyncOut08_06.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut08_06.Location = New System.Drawing.Point(609, 6)
        Me.PictureBoxSyncOut08_06.Name = "PictureBoxSyncOut08_06"
        Me.PictureBoxSyncOut08_06.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut08_06.TabIndex = 123
        Me.PictureBoxSyncOut08_06.TabStop = False
        Me.PictureBoxSyncOut08_06.Visible = False
        '
        'PictureBoxSyncOut08_05
        '
        Me.PictureBoxSyncOut08_05.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut08_05.Location = New System.Drawing.Point(590, 6)
        Me.PictureBoxSyncOut08_05.Name = "PictureBoxSyncOut08_05"
        Me.PictureBoxSyncOut08_05.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut08_05.TabIndex = 120
        Me.PictureBoxSyncOut08_05.TabStop = False
        Me.PictureBoxSyncOut08_05.Visible = False
        '
        'PictureBoxSyncOut08_04
        '
        Me.PictureBoxSyncOut08_04.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut08_04.Location = New System.Drawing.Point(563, 6)
        Me.PictureBoxSyncOut08_04.Name = "PictureBoxSyncOut08_04"
        Me.PictureBoxSyncOut08_04.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut08_04.TabIndex = 121
        Me.PictureBoxSyncOut08_04.TabStop = False
        Me.PictureBoxSyncOut08_04.Visible = False
        '
        'PictureBoxSyncOut08_03
        '
        Me.PictureBoxSyncOut08_03.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut08_03.Location = New System.Drawing.Point(544, 6)
        Me.PictureBoxSyncOut08_03.Name = "PictureBoxSyncOut08_03"
        Me.PictureBoxSyncOut08_03.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut08_03.TabIndex = 119
        Me.PictureBoxSyncOut08_03.TabStop = False
        Me.PictureBoxSyncOut08_03.Visible = False
        '
        'PictureBoxSyncOut08_02
        '
        Me.PictureBoxSyncOut08_02.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut08_02.Location = New System.Drawing.Point(525, 6)
        Me.PictureBoxSyncOut08_02.Name = "PictureBoxSyncOut08_02"
        Me.PictureBoxSyncOut08_02.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut08_02.TabIndex = 118
        Me.PictureBoxSyncOut08_02.TabStop = False
        Me.PictureBoxSyncOut08_02.Visible = False
        '
        'PictureBoxSyncOut08_01
        '
        Me.PictureBoxSyncOut08_01.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut08_01.Location = New System.Drawing.Point(506, 6)
        Me.PictureBoxSyncOut08_01.Name = "PictureBoxSyncOut08_01"
        Me.PictureBoxSyncOut08_01.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut08_01.TabIndex = 117
        Me.PictureBoxSyncOut08_01.TabStop = False
        Me.PictureBoxSyncOut08_01.Visible = False
        '
        'PictureBoxInOut088
        '
        Me.PictureBoxInOut088.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut088.Location = New System.Drawing.Point(471, 6)
        Me.PictureBoxInOut088.Name = "PictureBoxInOut088"
        Me.PictureBoxInOut088.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut088.TabIndex = 116
        Me.PictureBoxInOut088.TabStop = False
        Me.PictureBoxInOut088.Visible = False
        '
        'PictureBoxInOut037
        '
        Me.PictureBoxInOut037.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut037.Location = New System.Drawing.Point(444, 6)
        Me.PictureBoxInOut037.Name = "PictureBoxInOut037"
        Me.PictureBoxInOut037.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut037.TabIndex = 115
        Me.PictureBoxInOut037.TabStop = False
        Me.PictureBoxInOut037.Visible = False
        '
        'PictureBoxInOut038
        '
        Me.PictureBoxInOut038.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut038.Location = New System.Drawing.Point(471, 6)
        Me.PictureBoxInOut038.Name = "PictureBoxInOut038"
        Me.PictureBoxInOut038.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut038.TabIndex = 116
        Me.PictureBoxInOut038.TabStop = False
        Me.PictureBoxInOut038.Visible = False
        '
        'LabelLOutCh8
        '
        Me.LabelLOutCh8.BackColor = System.Drawing.Color.Transparent
        Me.LabelLOutCh8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelLOutCh8.ForeColor = System.Drawing.Color.White
        Me.LabelLOutCh8.Location = New System.Drawing.Point(198, 0)
        Me.LabelLOutCh8.Name = "LabelLOutCh8"
        Me.LabelLOutCh8.Size = New System.Drawing.Size(18, 18)
        Me.LabelLOutCh8.TabIndex = 2
        Me.LabelLOutCh8.Text = "8"
        Me.LabelLOutCh8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel9
        '
        Me.Panel9.BackgroundImage = My.Resources.Resources.EventLine1
        Me.Panel9.Controls.Add(Me.PictureBoxInOut018)
        Me.Panel9.Controls.Add(Me.PictureBoxInOut017)
        Me.Panel9.Controls.Add(Me.PictureBoxInOut016)
        Me.Panel9.Controls.Add(Me.PictureBoxInOut015)
        Me.Panel9.Controls.Add(Me.PictureBoxSyncOut01_12)
        Me.Panel9.Controls.Add(Me.PictureBoxSyncOut01_11)
        Me.Panel9.Controls.Add(Me.PictureBoxSyncOut01_10)
        Me.Panel9.Controls.Add(Me.PictureBoxSyncOut01_09)
        Me.Panel9.Controls.Add(Me.PictureBoxSyncOut01_08)
        Me.Panel9.Controls.Add(Me.PictureBoxSyncOut01_07)
        Me.Panel9.Controls.Add(Me.PictureBoxSyncOut01_06)
        Me.Panel9.Controls.Add(Me.PictureBoxSyncOut01_05)
        Me.Panel9.Controls.Add(Me.PictureBoxSyncOut01_04)
        Me.Panel9.Controls.Add(Me.PictureBoxInOut014)
        Me.Panel9.Controls.Add(Me.PictureBoxSyncOut01_03)
        Me.Panel9.Controls.Add(Me.PictureBoxInOut013)
        Me.Panel9.Controls.Add(Me.PictureBoxSyncOut01_02)
        Me.Panel9.Controls.Add(Me.PictureBoxInOut012)
        Me.Panel9.Controls.Add(Me.PictureBoxSyncOut01_01)
        Me.Panel9.Controls.Add(Me.PictureBoxInOut011)
        Me.Panel9.Controls.Add(Me.ComboBoxTrigger1)
        Me.Panel9.Controls.Add(Me.LabelPriority1)
        Me.Panel9.Controls.Add(Me.ComboBoxInput1)
        Me.Panel9.Controls.Add(Me.LabelEventNo1)
        Me.Panel9.Location = New System.Drawing.Point(6, 70)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(740, 25)
        Me.Panel9.TabIndex = 1
        '
        'PictureBoxInOut018
        '
        Me.PictureBoxInOut018.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut018.Location = New System.Drawing.Point(471, 6)
        Me.PictureBoxInOut018.Name = "PictureBoxInOut018"
        Me.PictureBoxInOut018.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut018.TabIndex = 116
        Me.PictureBoxInOut018.TabStop = False
        Me.PictureBoxInOut018.Visible = False
        '
        'PictureBoxInOut017
        '
        Me.PictureBoxInOut017.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut017.Location = New System.Drawing.Point(444, 6)
        Me.PictureBoxInOut017.Name = "PictureBoxInOut017"
        Me.PictureBoxInOut017.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut017.TabIndex = 115
        Me.PictureBoxInOut017.TabStop = False
        Me.PictureBoxInOut017.Visible = False
        '
        'PictureBoxInOut016
        '
        Me.PictureBoxInOut016.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut016.Location = New System.Drawing.Point(417, 6)
        Me.PictureBoxInOut016.Name = "PictureBoxInOut016"
        Me.PictureBoxInOut016.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut016.TabIndex = 114
        Me.PictureBoxInOut016.TabStop = False
        Me.PictureBoxInOut016.Visible = False
        '
        'PictureBoxInOut015
        '
        Me.PictureBoxInOut015.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut015.Location = New System.Drawing.Point(390, 6)
        Me.PictureBoxInOut015.Name = "PictureBoxInOut015"
        Me.PictureBoxInOut015.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut015.TabIndex = 113
        Me.PictureBoxInOut015.TabStop = False
        Me.PictureBoxInOut015.Visible = False
        '
        'PictureBoxSyncOut01_12
        '
        Me.PictureBoxSyncOut01_12.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut01_12.Location = New System.Drawing.Point(723, 6)
        Me.PictureBoxSyncOut01_12.Name = "PictureBoxSyncOut01_12"
        Me.PictureBoxSyncOut01_12.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut01_12.TabIndex = 112
        Me.PictureBoxSyncOut01_12.TabStop = False
        Me.PictureBoxSyncOut01_12.Visible = False
        '
        'PictureBoxSyncOut01_11
        '
        Me.PictureBoxSyncOut01_11.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut01_11.Location = New System.Drawing.Point(704, 6)
        Me.PictureBoxSyncOut01_11.Name = "PictureBoxSyncOut01_11"
        Me.PictureBoxSyncOut01_11.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut01_11.TabIndex = 112
        Me.PictureBoxSyncOut01_11.TabStop = False
        Me.PictureBoxSyncOut01_11.Visible = False
        '
        'PictureBoxSyncOut01_10
        '
        Me.PictureBoxSyncOut01_10.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut01_10.Location = New System.Drawing.Point(685, 6)
        Me.PictureBoxSyncOut01_10.Name = "PictureBoxSyncOut01_10"
        Me.PictureBoxSyncOut01_10.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut01_10.TabIndex = 112
        Me.PictureBoxSyncOut01_10.TabStop = False
        Me.PictureBoxSyncOut01_10.Visible = False
        '
        'PictureBoxSyncOut01_09
        '
        Me.PictureBoxSyncOut01_09.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut01_09.Location = New System.Drawing.Point(666, 6)
        Me.PictureBoxSyncOut01_09.Name = "PictureBoxSyncOut01_09"
        Me.PictureBoxSyncOut01_09.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut01_09.TabIndex = 112
        Me.PictureBoxSyncOut01_09.TabStop = False
        Me.PictureBoxSyncOut01_09.Visible = False
        '
        'PictureBoxSyncOut01_08
        '
        Me.PictureBoxSyncOut01_08.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut01_08.Location = New System.Drawing.Point(647, 6)
        Me.PictureBoxSyncOut01_08.Name = "PictureBoxSyncOut01_08"
        Me.PictureBoxSyncOut01_08.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut01_08.TabIndex = 112
        Me.PictureBoxSyncOut01_08.TabStop = False
        Me.PictureBoxSyncOut01_08.Visible = False
        '
        'PictureBoxSyncOut01_07
        '
        Me.PictureBoxSyncOut01_07.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut01_07.Location = New System.Drawing.Point(628, 6)
        Me.PictureBoxSyncOut01_07.Name = "PictureBoxSyncOut01_07"
        Me.PictureBoxSyncOut01_07.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut01_07.TabIndex = 112
        Me.PictureBoxSyncOut01_07.TabStop = False
        Me.PictureBoxSyncOut01_07.Visible = False
        '
        'PictureBoxSyncOut01_06
        '
        Me.PictureBoxSyncOut01_06.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut01_06.Location = New System.Drawing.Point(609, 6)
        Me.PictureBoxSyncOut01_06.Name = "PictureBoxSyncOut01_06"
        Me.PictureBoxSyncOut01_06.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut01_06.TabIndex = 112
        Me.PictureBoxSyncOut01_06.TabStop = False
        Me.PictureBoxSyncOut01_06.Visible = False
        '
        'PictureBoxSyncOut01_05
        '
        Me.PictureBoxSyncOut01_05.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut01_05.Location = New System.Drawing.Point(590, 6)
        Me.PictureBoxSyncOut01_05.Name = "PictureBoxSyncOut01_05"
        Me.PictureBoxSyncOut01_05.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut01_05.TabIndex = 112
        Me.PictureBoxSyncOut01_05.TabStop = False
        Me.PictureBoxSyncOut01_05.Visible = False
        '
        'PictureBoxSyncOut01_04
        '
        Me.PictureBoxSyncOut01_04.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut01_04.Location = New System.Drawing.Point(563, 6)
        Me.PictureBoxSyncOut01_04.Name = "PictureBoxSyncOut01_04"
        Me.PictureBoxSyncOut01_04.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut01_04.TabIndex = 112
        Me.PictureBoxSyncOut01_04.TabStop = False
        Me.PictureBoxSyncOut01_04.Visible = False
        '
        'PictureBoxInOut014
        '
        Me.PictureBoxInOut014.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut014.Location = New System.Drawing.Point(363, 6)
        Me.PictureBoxInOut014.Name = "PictureBoxInOut014"
        Me.PictureBoxInOut014.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut014.TabIndex = 112
        Me.PictureBoxInOut014.TabStop = False
        Me.PictureBoxInOut014.Visible = False
        '
        'PictureBoxSyncOut01_03
        '
        Me.PictureBoxSyncOut01_03.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut01_03.Location = New System.Drawing.Point(544, 6)
        Me.PictureBoxSyncOut01_03.Name = "PictureBoxSyncOut01_03"
        Me.PictureBoxSyncOut01_03.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut01_03.TabIndex = 111
        Me.PictureBoxSyncOut01_03.TabStop = False
        Me.PictureBoxSyncOut01_03.Visible = False
        '
        'PictureBoxInOut013
        '
        Me.PictureBoxInOut013.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut013.Location = New System.Drawing.Point(336, 6)
        Me.PictureBoxInOut013.Name = "PictureBoxInOut013"
        Me.PictureBoxInOut013.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut013.TabIndex = 111
        Me.PictureBoxInOut013.TabStop = False
        Me.PictureBoxInOut013.Visible = False
        '
        'PictureBoxSyncOut01_02
        '
        Me.PictureBoxSyncOut01_02.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut01_02.Location = New System.Drawing.Point(525, 6)
        Me.PictureBoxSyncOut01_02.Name = "PictureBoxSyncOut01_02"
        Me.PictureBoxSyncOut01_02.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut01_02.TabIndex = 110
        Me.PictureBoxSyncOut01_02.TabStop = False
        Me.PictureBoxSyncOut01_02.Visible = False
        '
        'PictureBoxInOut012
        '
        Me.PictureBoxInOut012.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut012.Location = New System.Drawing.Point(309, 6)
        Me.PictureBoxInOut012.Name = "PictureBoxInOut012"
        Me.PictureBoxInOut012.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut012.TabIndex = 110
        Me.PictureBoxInOut012.TabStop = False
        Me.PictureBoxInOut012.Visible = False
        '
        'PictureBoxSyncOut01_01
        '
        Me.PictureBoxSyncOut01_01.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut01_01.Location = New System.Drawing.Point(506, 6)
        Me.PictureBoxSyncOut01_01.Name = "PictureBoxSyncOut01_01"
        Me.PictureBoxSyncOut01_01.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut01_01.TabIndex = 109
        Me.PictureBoxSyncOut01_01.TabStop = False
        Me.PictureBoxSyncOut01_01.Visible = False
        '
        'PictureBoxInOut011
        '
        Me.PictureBoxInOut011.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut011.Location = New System.Drawing.Point(282, 6)
        Me.PictureBoxInOut011.Name = "PictureBoxInOut011"
        Me.PictureBoxInOut011.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut011.TabIndex = 109
        Me.PictureBoxInOut011.TabStop = False
        Me.PictureBoxInOut011.Visible = False
        '
        'ComboBoxTrigger1
        '
        Me.ComboBoxTrigger1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxTrigger1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxTrigger1.Items.AddRange(New Object() {"NONE", "VOX", "C-IN1", "C-IN2", "C-IN3", "C-IN4", "C-IN5", "C-IN6", "C-IN7", "C-IN8", "C-IN9", "C-IN10", "C-IN11", "C-IN12"})
        Me.ComboBoxTrigger1.Location = New System.Drawing.Point(185, 1)
        Me.ComboBoxTrigger1.Name = "ComboBoxTrigger1"
        Me.ComboBoxTrigger1.Size = New System.Drawing.Size(89, 22)
        Me.ComboBoxTrigger1.TabIndex = 4
        Me.ComboBoxTrigger1.TabStop = False
        Me.ComboBoxTrigger1.Visible = False
        '
        'LabelPriority1
        '
        Me.LabelPriority1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelPriority1.ForeColor = System.Drawing.Color.White
        Me.LabelPriority1.Image = My.Resources.Resources.PriorityBox
        Me.LabelPriority1.Location = New System.Drawing.Point(152, 3)
        Me.LabelPriority1.Name = "LabelPriority1"
        Me.LabelPriority1.Size = New System.Drawing.Size(29, 19)
        Me.LabelPriority1.TabIndex = 3
        Me.LabelPriority1.Text = "1"
        Me.LabelPriority1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelPriority1.Visible = False
        '
        'ComboBoxInput1
        '
        Me.ComboBoxInput1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxInput1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxInput1.Items.AddRange(New Object() {"IN1", "IN2", "IN3", "IN4", "IN5", "IN6", "IN7", "IN8"})
        Me.ComboBoxInput1.Location = New System.Drawing.Point(52, 1)
        Me.ComboBoxInput1.Name = "ComboBoxInput1"
        Me.ComboBoxInput1.Size = New System.Drawing.Size(96, 22)
        Me.ComboBoxInput1.TabIndex = 2
        Me.ComboBoxInput1.TabStop = False
        '
        'LabelEventNo1
        '
        Me.LabelEventNo1.BackColor = System.Drawing.Color.Transparent
        Me.LabelEventNo1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEventNo1.ForeColor = System.Drawing.Color.White
        Me.LabelEventNo1.Location = New System.Drawing.Point(14, 0)
        Me.LabelEventNo1.Name = "LabelEventNo1"
        Me.LabelEventNo1.Size = New System.Drawing.Size(48, 25)
        Me.LabelEventNo1.TabIndex = 0
        Me.LabelEventNo1.Text = "No.01"
        Me.LabelEventNo1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel8
        '
        Me.Panel8.BackgroundImage = My.Resources.Resources.OutputCh4Line
        Me.Panel8.Location = New System.Drawing.Point(472, 62)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(22, 1032)
        Me.Panel8.TabIndex = 143
        '
        'Panel7
        '
        Me.Panel7.BackgroundImage = My.Resources.Resources.OutputCh3Line
        Me.Panel7.Location = New System.Drawing.Point(445, 62)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(22, 1032)
        Me.Panel7.TabIndex = 142
        '
        'LabelLOutCh7
        '
        Me.LabelLOutCh7.BackColor = System.Drawing.Color.Transparent
        Me.LabelLOutCh7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelLOutCh7.ForeColor = System.Drawing.Color.White
        Me.LabelLOutCh7.Location = New System.Drawing.Point(171, 0)
        Me.LabelLOutCh7.Name = "LabelLOutCh7"
        Me.LabelLOutCh7.Size = New System.Drawing.Size(18, 18)
        Me.LabelLOutCh7.TabIndex = 2
        Me.LabelLOutCh7.Text = "7"
        Me.LabelLOutCh7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelLOutCh6
        '
        Me.LabelLOutCh6.BackColor = System.Drawing.Color.Transparent
        Me.LabelLOutCh6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelLOutCh6.ForeColor = System.Drawing.Color.White
        Me.LabelLOutCh6.Location = New System.Drawing.Point(144, 0)
        Me.LabelLOutCh6.Name = "LabelLOutCh6"
        Me.LabelLOutCh6.Size = New System.Drawing.Size(18, 18)
        Me.LabelLOutCh6.TabIndex = 2
        Me.LabelLOutCh6.Text = "6"
        Me.LabelLOutCh6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelLOutCh2
        '
        Me.LabelLOutCh2.BackColor = System.Drawing.Color.Transparent
        Me.LabelLOutCh2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelLOutCh2.ForeColor = System.Drawing.Color.White
        Me.LabelLOutCh2.Location = New System.Drawing.Point(36, 0)
        Me.LabelLOutCh2.Name = "LabelLOutCh2"
        Me.LabelLOutCh2.Size = New System.Drawing.Size(18, 18)
        Me.LabelLOutCh2.TabIndex = 2
        Me.LabelLOutCh2.Text = "2"
        Me.LabelLOutCh2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel6
        '
        Me.Panel6.BackgroundImage = My.Resources.Resources.OutputCh2Line
        Me.Panel6.Location = New System.Drawing.Point(418, 62)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(22, 1032)
        Me.Panel6.TabIndex = 141
        '
        'LabelLOutCh3
        '
        Me.LabelLOutCh3.BackColor = System.Drawing.Color.Transparent
        Me.LabelLOutCh3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelLOutCh3.ForeColor = System.Drawing.Color.White
        Me.LabelLOutCh3.Location = New System.Drawing.Point(63, 0)
        Me.LabelLOutCh3.Name = "LabelLOutCh3"
        Me.LabelLOutCh3.Size = New System.Drawing.Size(18, 18)
        Me.LabelLOutCh3.TabIndex = 2
        Me.LabelLOutCh3.Text = "3"
        Me.LabelLOutCh3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelLOutCh1
        '
        Me.LabelLOutCh1.BackColor = System.Drawing.Color.Transparent
        Me.LabelLOutCh1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelLOutCh1.ForeColor = System.Drawing.Color.White
        Me.LabelLOutCh1.Location = New System.Drawing.Point(9, 0)
        Me.LabelLOutCh1.Name = "LabelLOutCh1"
        Me.LabelLOutCh1.Size = New System.Drawing.Size(18, 18)
        Me.LabelLOutCh1.TabIndex = 1
        Me.LabelLOutCh1.Text = "1"
        Me.LabelLOutCh1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel5
        '
        Me.Panel5.BackgroundImage = My.Resources.Resources.OutputCh1Line
        Me.Panel5.Location = New System.Drawing.Point(391, 62)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(22, 1032)
        Me.Panel5.TabIndex = 140
        '
        'Panel4
        '
        Me.Panel4.BackgroundImage = My.Resources.Resources.OutputCh4Line
        Me.Panel4.Location = New System.Drawing.Point(364, 62)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(22, 1032)
        Me.Panel4.TabIndex = 139
        '
        'LabelLOutCh5
        '
        Me.LabelLOutCh5.BackColor = System.Drawing.Color.Transparent
        Me.LabelLOutCh5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelLOutCh5.ForeColor = System.Drawing.Color.White
        Me.LabelLOutCh5.Location = New System.Drawing.Point(117, 0)
        Me.LabelLOutCh5.Name = "LabelLOutCh5"
        Me.LabelLOutCh5.Size = New System.Drawing.Size(18, 18)
        Me.LabelLOutCh5.TabIndex = 2
        Me.LabelLOutCh5.Text = "5"
        Me.LabelLOutCh5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel3
        '
        Me.Panel3.BackgroundImage = My.Resources.Resources.OutputCh3Line
        Me.Panel3.Location = New System.Drawing.Point(337, 62)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(22, 1032)
        Me.Panel3.TabIndex = 138
        '
        'LabelLOutCh4
        '
        Me.LabelLOutCh4.BackColor = System.Drawing.Color.Transparent
        Me.LabelLOutCh4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelLOutCh4.ForeColor = System.Drawing.Color.White
        Me.LabelLOutCh4.Location = New System.Drawing.Point(90, 0)
        Me.LabelLOutCh4.Name = "LabelLOutCh4"
        Me.LabelLOutCh4.Size = New System.Drawing.Size(18, 18)
        Me.LabelLOutCh4.TabIndex = 2
        Me.LabelLOutCh4.Text = "4"
        Me.LabelLOutCh4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel2
        '
        Me.Panel2.BackgroundImage = My.Resources.Resources.OutputCh2Line
        Me.Panel2.Location = New System.Drawing.Point(310, 62)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(22, 1032)
        Me.Panel2.TabIndex = 137
    End Sub

End Class
