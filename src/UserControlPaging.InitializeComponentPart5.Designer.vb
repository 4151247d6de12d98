Partial Class UserControlPaging
    Inherits System.Windows.Forms.UserControl

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()

        '
        'Panel27
        '
        Me.Panel27.Controls.Add(Me.PictureBoxSyncOut22_01)
        Me.Panel27.Controls.Add(Me.PictureBoxInOut228)
        Me.Panel27.Controls.Add(Me.PictureBoxInOut227)
        Me.Panel27.Controls.Add(Me.PictureBoxInOut226)
        Me.Panel27.Controls.Add(Me.PictureBoxInOut225)
        Me.Panel27.Controls.Add(Me.PictureBoxInOut224)
        Me.Panel27.Controls.Add(Me.PictureBoxInOut223)
        Me.Panel27.Controls.Add(Me.PictureBoxInOut222)
        Me.Panel27.Controls.Add(Me.PictureBoxInOut221)
        Me.Panel27.Controls.Add(Me.ComboBoxTrigger22)
        Me.Panel27.Controls.Add(Me.LabelPriority22)
        Me.Panel27.Controls.Add(Me.ComboBoxInput22)
        Me.Panel27.Controls.Add(Me.LabelEventNo22)
        Me.Panel27.Location = New System.Drawing.Point(6, 742)
        Me.Panel27.Name = "Panel27"
        Me.Panel27.Size = New System.Drawing.Size(740, 25)
        Me.Panel27.TabIndex = 22
        '
        'PictureBoxSyncOut22_12
        '
        Me.PictureBoxSyncOut22_12.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut22_12.Location = New System.Drawing.Point(723, 6)
        Me.PictureBoxSyncOut22_12.Name = "PictureBoxSyncOut22_12"
        Me.PictureBoxSyncOut22_12.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut22_12.TabIndex = 122
        Me.PictureBoxSyncOut22_12.TabStop = False
        Me.PictureBoxSyncOut22_12.Visible = False
        '
        'PictureBoxSyncOut22_11
        '
        Me.PictureBoxSyncOut22_11.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut22_11.Location = New System.Drawing.Point(704, 6)
        Me.PictureBoxSyncOut22_11.Name = "PictureBoxSyncOut22_11"
        Me.PictureBoxSyncOut22_11.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut22_11.TabIndex = 125
        Me.PictureBoxSyncOut22_11.TabStop = False
        Me.PictureBoxSyncOut22_11.Visible = False
        '
        'PictureBoxSyncOut22_10
        '
        Me.PictureBoxSyncOut22_10.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut22_10.Location = New System.Drawing.Point(685, 6)
        Me.PictureBoxSyncOut22_10.Name = "PictureBoxSyncOut22_10"
        Me.PictureBoxSyncOut22_10.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut22_10.TabIndex = 124
        Me.PictureBoxSyncOut22_10.TabStop = False
        Me.PictureBoxSyncOut22_10.Visible = False
        '
        'PictureBoxSyncOut22_09
        '
        Me.PictureBoxSyncOut22_09.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut22_09.Location = New System.Drawing.Point(666, 6)
        Me.PictureBoxSyncOut22_09.Name = "PictureBoxSyncOut22_09"
        Me.PictureBoxSyncOut22_09.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut22_09.TabIndex = 126
        Me.PictureBoxSyncOut22_09.TabStop = False
        Me.PictureBoxSyncOut22_09.Visible = False
        '
        'PictureBoxSyncOut22_08
        '
        Me.PictureBoxSyncOut22_08.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut22_08.Location = New System.Drawing.Point(647, 6)
        Me.PictureBoxSyncOut22_08.Name = "PictureBoxSyncOut22_08"
        Me.PictureBoxSyncOut22_08.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut22_08.TabIndex = 128
        Me.PictureBoxSyncOut22_08.TabStop = False
        Me.PictureBoxSyncOut22_08.Visible = False
        '
        'PictureBoxSyncOut22_07
        '
        Me.PictureBoxSyncOut22_07.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut22_07.Location = New System.Drawing.Point(628, 6)
        Me.PictureBoxSyncOut22_07.Name = "PictureBoxSyncOut22_07"
        Me.PictureBoxSyncOut22_07.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut22_07.TabIndex = 127
        Me.PictureBoxSyncOut22_07.TabStop = False
        Me.PictureBoxSyncOut22_07.Visible = False
        '
        'PictureBoxSyncOut22_06
        '
        Me.PictureBoxSyncOut22_06.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut22_06.Location = New System.Drawing.Point(609, 6)
        Me.PictureBoxSyncOut22_06.Name = "PictureBoxSyncOut22_06"
        Me.PictureBoxSyncOut22_06.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut22_06.TabIndex = 123
        Me.PictureBoxSyncOut22_06.TabStop = False
        Me.PictureBoxSyncOut22_06.Visible = False
        '
        'PictureBoxSyncOut22_05
        '
        Me.PictureBoxSyncOut22_05.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut22_05.Location = New System.Drawing.Point(590, 6)
        Me.PictureBoxSyncOut22_05.Name = "PictureBoxSyncOut22_05"
        Me.PictureBoxSyncOut22_05.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut22_05.TabIndex = 120
        Me.PictureBoxSyncOut22_05.TabStop = False
        Me.PictureBoxSyncOut22_05.Visible = False
        '
        'PictureBoxSyncOut22_04
        '
        Me.PictureBoxSyncOut22_04.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut22_04.Location = New System.Drawing.Point(563, 6)
        Me.PictureBoxSyncOut22_04.Name = "PictureBoxSyncOut22_04"
        Me.PictureBoxSyncOut22_04.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut22_04.TabIndex = 121
        Me.PictureBoxSyncOut22_04.TabStop = False
        Me.PictureBoxSyncOut22_04.Visible = False
        '
        'PictureBoxSyncOut22_03
        '
        Me.PictureBoxSyncOut22_03.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut22_03.Location = New System.Drawing.Point(544, 6)
        Me.PictureBoxSyncOut22_03.Name = "PictureBoxSyncOut22_03"
        Me.PictureBoxSyncOut22_03.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut22_03.TabIndex = 119
        Me.PictureBoxSyncOut22_03.TabStop = False
        Me.PictureBoxSyncOut22_03.Visible = False
        '
        'PictureBoxSyncOut22_02
        '
        Me.PictureBoxSyncOut22_02.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut22_02.Location = New System.Drawing.Point(525, 6)
        Me.PictureBoxSyncOut22_02.Name = "PictureBoxSyncOut22_02"
        Me.PictureBoxSyncOut22_02.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut22_02.TabIndex = 118
        Me.PictureBoxSyncOut22_02.TabStop = False
        Me.PictureBoxSyncOut22_02.Visible = False
        '
        'PictureBoxSyncOut22_01
        '
        Me.PictureBoxSyncOut22_01.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut22_01.Location = New System.Drawing.Point(506, 6)
        Me.PictureBoxSyncOut22_01.Name = "PictureBoxSyncOut22_01"
        Me.PictureBoxSyncOut22_01.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut22_01.TabIndex = 117
        Me.PictureBoxSyncOut22_01.TabStop = False
        Me.PictureBoxSyncOut22_01.Visible = False
        '
        'PictureBoxInOut221
        '
        Me.PictureBoxInOut221.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut221.Location = New System.Drawing.Point(282, 6)
        Me.PictureBoxInOut221.Name = "PictureBoxInOut221"
        Me.PictureBoxInOut221.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut221.TabIndex = 109
        Me.PictureBoxInOut221.TabStop = False
        Me.PictureBoxInOut221.Visible = False
        '
        'ComboBoxTrigger22
        '
        Me.ComboBoxTrigger22.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxTrigger22.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxTrigger22.Items.AddRange(New Object() {"NONE", "VOX", "C-IN1", "C-IN2", "C-IN3", "C-IN4", "C-IN5", "C-IN6", "C-IN7", "C-IN8", "C-IN9", "C-IN10", "C-IN11", "C-IN12"})
        Me.ComboBoxTrigger22.Location = New System.Drawing.Point(185, 1)
        Me.ComboBoxTrigger22.Name = "ComboBoxTrigger22"
        Me.ComboBoxTrigger22.Size = New System.Drawing.Size(89, 22)
        Me.ComboBoxTrigger22.TabIndex = 4
        Me.ComboBoxTrigger22.TabStop = False
        Me.ComboBoxTrigger22.Visible = False
        '
        'LabelPriority22
        '
        Me.LabelPriority22.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelPriority22.ForeColor = System.Drawing.Color.White
        Me.LabelPriority22.Image = My.Resources.Resources.PriorityBox
        Me.LabelPriority22.Location = New System.Drawing.Point(152, 3)
        Me.LabelPriority22.Name = "LabelPriority22"
        Me.LabelPriority22.Size = New System.Drawing.Size(29, 19)
        Me.LabelPriority22.TabIndex = 3
        Me.LabelPriority22.Text = "1"
        Me.LabelPriority22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelPriority22.Visible = False
        '
        'ComboBoxInput22
        '
        Me.ComboBoxInput22.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxInput22.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxInput22.Items.AddRange(New Object() {"IN1", "IN2", "IN3", "IN4", "IN5", "IN6", "IN7", "IN8"})
        Me.ComboBoxInput22.Location = New System.Drawing.Point(52, 1)
        Me.ComboBoxInput22.Name = "ComboBoxInput22"
        Me.ComboBoxInput22.Size = New System.Drawing.Size(96, 22)
        Me.ComboBoxInput22.TabIndex = 2
        Me.ComboBoxInput22.TabStop = False
        '
        'LabelEventNo22
        '
        Me.LabelEventNo22.BackColor = System.Drawing.Color.Transparent
        Me.LabelEventNo22.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEventNo22.ForeColor = System.Drawing.Color.White
        Me.LabelEventNo22.Location = New System.Drawing.Point(14, 0)
        Me.LabelEventNo22.Name = "LabelEventNo22"
        Me.LabelEventNo22.Size = New System.Drawing.Size(48, 25)
        Me.LabelEventNo22.TabIndex = 0
        Me.LabelEventNo22.Text = "No.22"
        Me.LabelEventNo22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBoxInOut268
        '
        Me.PictureBoxInOut268.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut268.Location = New System.Drawing.Point(471, 6)
        Me.PictureBoxInOut268.Name = "PictureBoxInOut268"
        Me.PictureBoxInOut268.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut268.TabIndex = 116
        Me.PictureBoxInOut268.TabStop = False
        Me.PictureBoxInOut268.Visible = False
        '
        'PictureBoxInOut267
        '
        Me.PictureBoxInOut267.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut267.Location = New System.Drawing.Point(444, 6)
        Me.PictureBoxInOut267.Name = "PictureBoxInOut267"
        Me.PictureBoxInOut267.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut267.TabIndex = 115
        Me.PictureBoxInOut267.TabStop = False
        Me.PictureBoxInOut267.Visible = False
        '
        'PictureBoxInOut266
        '
        Me.PictureBoxInOut266.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut266.Location = New System.Drawing.Point(417, 6)
        Me.PictureBoxInOut266.Name = "PictureBoxInOut266"
        Me.PictureBoxInOut266.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut266.TabIndex = 114
        Me.PictureBoxInOut266.TabStop = False
        Me.PictureBoxInOut266.Visible = False
        '
        'PictureBoxInOut265
        '
        Me.PictureBoxInOut265.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut265.Location = New System.Drawing.Point(390, 6)
        Me.PictureBoxInOut265.Name = "PictureBoxInOut265"
        Me.PictureBoxInOut265.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut265.TabIndex = 113
        Me.PictureBoxInOut265.TabStop = False
        Me.PictureBoxInOut265.Visible = False
        '
        'PictureBoxInOut273
        '
        Me.PictureBoxInOut273.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut273.Location = New System.Drawing.Point(336, 6)
        Me.PictureBoxInOut273.Name = "PictureBoxInOut273"
        Me.PictureBoxInOut273.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut273.TabIndex = 111
        Me.PictureBoxInOut273.TabStop = False
        Me.PictureBoxInOut273.Visible = False
        '
        'PictureBoxInOut264
        '
        Me.PictureBoxInOut264.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut264.Location = New System.Drawing.Point(363, 6)
        Me.PictureBoxInOut264.Name = "PictureBoxInOut264"
        Me.PictureBoxInOut264.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut264.TabIndex = 112
        Me.PictureBoxInOut264.TabStop = False
        Me.PictureBoxInOut264.Visible = False
        '
        'PictureBoxInOut272
        '
        Me.PictureBoxInOut272.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut272.Location = New System.Drawing.Point(309, 6)
        Me.PictureBoxInOut272.Name = "PictureBoxInOut272"
        Me.PictureBoxInOut272.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut272.TabIndex = 110
        Me.PictureBoxInOut272.TabStop = False
        Me.PictureBoxInOut272.Visible = False
        '
        'PictureBoxInOut271
        '
        Me.PictureBoxInOut271.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut271.Location = New System.Drawing.Point(282, 6)
        Me.PictureBoxInOut271.Name = "PictureBoxInOut271"
        Me.PictureBoxInOut271.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut271.TabIndex = 109
        Me.PictureBoxInOut271.TabStop = False
        Me.PictureBoxInOut271.Visible = False
        '
        'PictureBoxInOut263
        '
        Me.PictureBoxInOut263.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut263.Location = New System.Drawing.Point(336, 6)
        Me.PictureBoxInOut263.Name = "PictureBoxInOut263"
        Me.PictureBoxInOut263.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut263.TabIndex = 111
        Me.PictureBoxInOut263.TabStop = False
        Me.PictureBoxInOut263.Visible = False
        '
        'PictureBoxInOut278
        '
        Me.PictureBoxInOut278.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut278.Location = New System.Drawing.Point(471, 6)
        Me.PictureBoxInOut278.Name = "PictureBoxInOut278"
        Me.PictureBoxInOut278.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut278.TabIndex = 116
        Me.PictureBoxInOut278.TabStop = False
        Me.PictureBoxInOut278.Visible = False
        '
        'PictureBoxInOut277
        '
        Me.PictureBoxInOut277.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut277.Location = New System.Drawing.Point(444, 6)
        Me.PictureBoxInOut277.Name = "PictureBoxInOut277"
        Me.PictureBoxInOut277.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut277.TabIndex = 115
        Me.PictureBoxInOut277.TabStop = False
        Me.PictureBoxInOut277.Visible = False
        '
        'PictureBoxInOut262
        '
        Me.PictureBoxInOut262.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut262.Location = New System.Drawing.Point(309, 6)
        Me.PictureBoxInOut262.Name = "PictureBoxInOut262"
        Me.PictureBoxInOut262.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut262.TabIndex = 110
        Me.PictureBoxInOut262.TabStop = False
        Me.PictureBoxInOut262.Visible = False
        '
        'PictureBoxInOut276
        '
        Me.PictureBoxInOut276.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut276.Location = New System.Drawing.Point(417, 6)
        Me.PictureBoxInOut276.Name = "PictureBoxInOut276"
        Me.PictureBoxInOut276.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut276.TabIndex = 114
        Me.PictureBoxInOut276.TabStop = False
        Me.PictureBoxInOut276.Visible = False
        '
        'PictureBoxInOut275
        '
        Me.PictureBoxInOut275.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut275.Location = New System.Drawing.Point(390, 6)
        Me.PictureBoxInOut275.Name = "PictureBoxInOut275"
        Me.PictureBoxInOut275.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut275.TabIndex = 113
        Me.PictureBoxInOut275.TabStop = False
        Me.PictureBoxInOut275.Visible = False
        '
        'PictureBoxInOut274
        '
        Me.PictureBoxInOut274.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut274.Location = New System.Drawing.Point(363, 6)
        Me.PictureBoxInOut274.Name = "PictureBoxInOut274"
        Me.PictureBoxInOut274.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut274.TabIndex = 112
        Me.PictureBoxInOut274.TabStop = False
        Me.PictureBoxInOut274.Visible = False
        '
        'PictureBoxInOut261
        '
        Me.PictureBoxInOut261.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut261.Location = New System.Drawing.Point(282, 6)
        Me.PictureBoxInOut261.Name = "PictureBoxInOut261"
        Me.PictureBoxInOut261.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut261.TabIndex = 109
        Me.PictureBoxInOut261.TabStop = False
        Me.PictureBoxInOut261.Visible = False
        '
        'Panel39
        '
        Me.Panel39.BackgroundImage = My.Resources.Resources.EventLine2
        Me.Panel39.Controls.Add(Me.PictureBoxSyncOut26_12)
        Me.Panel39.Controls.Add(Me.PictureBoxSyncOut26_11)
        Me.Panel39.Controls.Add(Me.PictureBoxSyncOut26_10)
        Me.Panel39.Controls.Add(Me.PictureBoxSyncOut26_09)
        Me.Panel39.Controls.Add(Me.PictureBoxSyncOut26_08)
        Me.Panel39.Controls.Add(Me.PictureBoxSyncOut26_07)
        Me.Panel39.Controls.Add(Me.PictureBoxSyncOut26_06)
        Me.Panel39.Controls.Add(Me.PictureBoxSyncOut26_05)
        Me.Panel39.Controls.Add(Me.PictureBoxSyncOut26_04)
        Me.Panel39.Controls.Add(Me.PictureBoxSyncOut26_03)
        Me.Panel39.Controls.Add(Me.PictureBoxSyncOut26_02)
        Me.Panel39.Controls.Add(Me.PictureBoxSyncOut26_01)
        Me.Panel39.Controls.Add(Me.PictureBoxInOut268)
        Me.Panel39.Controls.Add(Me.PictureBoxInOut267)
        Me.Panel39.Controls.Add(Me.PictureBoxInOut266)
        Me.Panel39.Controls.Add(Me.PictureBoxInOut265)
        Me.Panel39.Controls.Add(Me.PictureBoxInOut264)
        Me.Panel39.Controls.Add(Me.PictureBoxInOut263)
        Me.Panel39.Controls.Add(Me.PictureBoxInOut262)
        Me.Panel39.Controls.Add(Me.PictureBoxInOut261)
        Me.Panel39.Controls.Add(Me.ComboBoxTrigger26)
        Me.Panel39.Controls.Add(Me.LabelPriority26)
        Me.Panel39.Controls.Add(Me.ComboBoxInput26)
        Me.Panel39.Controls.Add(Me.LabelEventNo26)
        Me.Panel39.Location = New System.Drawing.Point(6, 870)
        Me.Panel39.Name = "Panel39"
        Me.Panel39.Size = New System.Drawing.Size(740, 25)
        Me.Panel39.TabIndex = 26
        '
        'PictureBoxSyncOut26_12
        '
        Me.PictureBoxSyncOut26_12.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut26_12.Location = New System.Drawing.Point(723, 6)
        Me.PictureBoxSyncOut26_12.Name = "PictureBoxSyncOut26_12"
        Me.PictureBoxSyncOut26_12.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut26_12.TabIndex = 122
        Me.PictureBoxSyncOut26_12.TabStop = False
        Me.PictureBoxSyncOut26_12.Visible = False
        '
        'PictureBoxSyncOut26_11
        '
        Me.PictureBoxSyncOut26_11.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut26_11.Location = New System.Drawing.Point(704, 6)
        Me.PictureBoxSyncOut26_11.Name = "PictureBoxSyncOut26_11"
        Me.PictureBoxSyncOut26_11.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut26_11.TabIndex = 125
        Me.PictureBoxSyncOut26_11.TabStop = False
        Me.PictureBoxSyncOut26_11.Visible = False
        '
        'PictureBoxSyncOut26_10
        '
        Me.PictureBoxSyncOut26_10.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut26_10.Location = New System.Drawing.Point(685, 6)
        Me.PictureBoxSyncOut26_10.Name = "PictureBoxSyncOut26_10"
        Me.PictureBoxSyncOut26_10.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut26_10.TabIndex = 124
        Me.PictureBoxSyncOut26_10.TabStop = False
        Me.PictureBoxSyncOut26_10.Visible = False
        '
        'PictureBoxSyncOut26_09
        '
        Me.PictureBoxSyncOut26_09.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut26_09.Location = New System.Drawing.Point(666, 6)
        Me.PictureBoxSyncOut26_09.Name = "PictureBoxSyncOut26_09"
        Me.PictureBoxSyncOut26_09.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut26_09.TabIndex = 126
        Me.PictureBoxSyncOut26_09.TabStop = False
        Me.PictureBoxSyncOut26_09.Visible = False
        '
        'PictureBoxSyncOut26_08
        '
        Me.PictureBoxSyncOut26_08.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut26_08.Location = New System.Drawing.Point(647, 6)
        Me.PictureBoxSyncOut26_08.Name = "PictureBoxSyncOut26_08"
        Me.PictureBoxSyncOut26_08.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut26_08.TabIndex = 128
        Me.PictureBoxSyncOut26_08.TabStop = False
        Me.PictureBoxSyncOut26_08.Visible = False
        '
        'PictureBoxSyncOut26_07
        '
        Me.PictureBoxSyncOut26_07.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut26_07.Location = New System.Drawing.Point(628, 6)
        Me.PictureBoxSyncOut26_07.Name = "PictureBoxSyncOut26_07"
        Me.PictureBoxSyncOut26_07.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut26_07.TabIndex = 127
        Me.PictureBoxSyncOut26_07.TabStop = False
        Me.PictureBoxSyncOut26_07.Visible = False
        '
        'PictureBoxSyncOut26_06
        '
        Me.PictureBoxSyncOut26_06.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut26_06.Location = New System.Drawing.Point(609, 6)
        Me.PictureBoxSyncOut26_06.Name = "PictureBoxSyncOut26_06"
        Me.PictureBoxSyncOut26_06.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut26_06.TabIndex = 123
        Me.PictureBoxSyncOut26_06.TabStop = False
        Me.PictureBoxSyncOut26_06.Visible = False
        '
        'PictureBoxSyncOut26_05
        '
        Me.PictureBoxSyncOut26_05.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut26_05.Location = New System.Drawing.Point(590, 6)
        Me.PictureBoxSyncOut26_05.Name = "PictureBoxSyncOut26_05"
        Me.PictureBoxSyncOut26_05.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut26_05.TabIndex = 120
        Me.PictureBoxSyncOut26_05.TabStop = False
        Me.PictureBoxSyncOut26_05.Visible = False
        '
        'PictureBoxSyncOut26_04
        '
        Me.PictureBoxSyncOut26_04.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut26_04.Location = New System.Drawing.Point(563, 6)
        Me.PictureBoxSyncOut26_04.Name = "PictureBoxSyncOut26_04"
        Me.PictureBoxSyncOut26_04.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut26_04.TabIndex = 121
        Me.PictureBoxSyncOut26_04.TabStop = False
        Me.PictureBoxSyncOut26_04.Visible = False
        '
        'PictureBoxSyncOut26_03
        '
        Me.PictureBoxSyncOut26_03.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut26_03.Location = New System.Drawing.Point(544, 6)
        Me.PictureBoxSyncOut26_03.Name = "PictureBoxSyncOut26_03"
        Me.PictureBoxSyncOut26_03.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut26_03.TabIndex = 119
        Me.PictureBoxSyncOut26_03.TabStop = False
        Me.PictureBoxSyncOut26_03.Visible = False
        '
        'PictureBoxSyncOut26_02
        '
        Me.PictureBoxSyncOut26_02.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut26_02.Location = New System.Drawing.Point(525, 6)
        Me.PictureBoxSyncOut26_02.Name = "PictureBoxSyncOut26_02"
        Me.PictureBoxSyncOut26_02.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut26_02.TabIndex = 118
        Me.PictureBoxSyncOut26_02.TabStop = False
        Me.PictureBoxSyncOut26_02.Visible = False
        '
        'PictureBoxSyncOut26_01
        '
        Me.PictureBoxSyncOut26_01.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut26_01.Location = New System.Drawing.Point(506, 6)
        Me.PictureBoxSyncOut26_01.Name = "PictureBoxSyncOut26_01"
        Me.PictureBoxSyncOut26_01.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut26_01.TabIndex = 117
        Me.PictureBoxSyncOut26_01.TabStop = False
        Me.PictureBoxSyncOut26_01.Visible = False
        '
        'ComboBoxTrigger26
        '
        Me.ComboBoxTrigger26.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxTrigger26.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxTrigger26.Items.AddRange(New Object() {"NONE", "VOX", "C-IN1", "C-IN2", "C-IN3", "C-IN4", "C-IN5", "C-IN6", "C-IN7", "C-IN8", "C-IN9", "C-IN10", "C-IN11", "C-IN12"})
        Me.ComboBoxTrigger26.Location = New System.Drawing.Point(185, 1)
        Me.ComboBoxTrigger26.Name = "ComboBoxTrigger26"
        Me.ComboBoxTrigger26.Size = New System.Drawing.Size(89, 22)
        Me.ComboBoxTrigger26.TabIndex = 4
        Me.ComboBoxTrigger26.TabStop = False
        Me.ComboBoxTrigger26.Visible = False
        '
        'LabelPriority26
        '
        Me.LabelPriority26.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelPriority26.ForeColor = System.Drawing.Color.White
        Me.LabelPriority26.Image = My.Resources.Resources.PriorityBox
        Me.LabelPriority26.Location = New System.Drawing.Point(152, 3)
        Me.LabelPriority26.Name = "LabelPriority26"
        Me.LabelPriority26.Size = New System.Drawing.Size(29, 19)
        Me.LabelPriority26.TabIndex = 3
        Me.LabelPriority26.Text = "1"
        Me.LabelPriority26.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelPriority26.Visible = False
        '
        'ComboBoxInput26
        '
        Me.ComboBoxInput26.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxInput26.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxInput26.Items.AddRange(New Object() {"IN1", "IN2", "IN3", "IN4", "IN5", "IN6", "IN7", "IN8"})
        Me.ComboBoxInput26.Location = New System.Drawing.Point(52, 1)
        Me.ComboBoxInput26.Name = "ComboBoxInput26"
        Me.ComboBoxInput26.Size = New System.Drawing.Size(96, 22)
        Me.ComboBoxInput26.TabIndex = 2
        Me.ComboBoxInput26.TabStop = False
        '
        'LabelEventNo26
        '
        Me.LabelEventNo26.BackColor = System.Drawing.Color.Transparent
        Me.LabelEventNo26.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEventNo26.ForeColor = System.Drawing.Color.White
        Me.LabelEventNo26.Location = New System.Drawing.Point(14, 0)
        Me.LabelEventNo26.Name = "LabelEventNo26"
        Me.LabelEventNo26.Size = New System.Drawing.Size(48, 25)
        Me.LabelEventNo26.TabIndex = 0
        Me.LabelEventNo26.Text = "No.26"
        Me.LabelEventNo26.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelEventNo27
        '
        Me.LabelEventNo27.BackColor = System.Drawing.Color.Transparent
        Me.LabelEventNo27.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEventNo27.ForeColor = System.Drawing.Color.White
        Me.LabelEventNo27.Location = New System.Drawing.Point(14, 0)
        Me.LabelEventNo27.Name = "LabelEventNo27"
        Me.LabelEventNo27.Size = New System.Drawing.Size(48, 25)
        Me.LabelEventNo27.TabIndex = 0
        Me.LabelEventNo27.Text = "No.27"
        Me.LabelEventNo27.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBoxInOut288
        '
        Me.PictureBoxInOut288.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut288.Location = New System.Drawing.Point(471, 6)
        Me.PictureBoxInOut288.Name = "PictureBoxInOut288"
        Me.PictureBoxInOut288.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut288.TabIndex = 116
        Me.PictureBoxInOut288.TabStop = False
        Me.PictureBoxInOut288.Visible = False
        '
        'ComboBoxInput27
        '
        Me.ComboBoxInput27.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxInput27.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxInput27.Items.AddRange(New Object() {"IN1", "IN2", "IN3", "IN4", "IN5", "IN6", "IN7", "IN8"})
        Me.ComboBoxInput27.Location = New System.Drawing.Point(52, 1)
        Me.ComboBoxInput27.Name = "ComboBoxInput27"
        Me.ComboBoxInput27.Size = New System.Drawing.Size(96, 22)
        Me.ComboBoxInput27.TabIndex = 2
        Me.ComboBoxInput27.TabStop = False
        '
        'PictureBoxInOut287
        '
        Me.PictureBoxInOut287.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut287.Location = New System.Drawing.Point(444, 6)
        Me.PictureBoxInOut287.Name = "PictureBoxInOut287"
        Me.PictureBoxInOut287.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut287.TabIndex = 115
        Me.PictureBoxInOut287.TabStop = False
        Me.PictureBoxInOut287.Visible = False
        '
        'PictureBoxInOut286
        '
        Me.PictureBoxInOut286.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut286.Location = New System.Drawing.Point(417, 6)
        Me.PictureBoxInOut286.Name = "PictureBoxInOut286"
        Me.PictureBoxInOut286.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut286.TabIndex = 114
        Me.PictureBoxInOut286.TabStop = False
        Me.PictureBoxInOut286.Visible = False
        '
        'PictureBoxInOut285
        '
        Me.PictureBoxInOut285.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut285.Location = New System.Drawing.Point(390, 6)
        Me.PictureBoxInOut285.Name = "PictureBoxInOut285"
        Me.PictureBoxInOut285.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut285.TabIndex = 113
        Me.PictureBoxInOut285.TabStop = False
        Me.PictureBoxInOut285.Visible = False
        '
        'PictureBoxInOut284
        '
        Me.PictureBoxInOut284.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut284.Location = New System.Drawing.Point(363, 6)
        Me.PictureBoxInOut284.Name = "PictureBoxInOut284"
        Me.PictureBoxInOut284.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut284.TabIndex = 112
        Me.PictureBoxInOut284.TabStop = False
        Me.PictureBoxInOut284.Visible = False
        '
        'PictureBoxInOut283
        '
        Me.PictureBoxInOut283.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut283.Location = New System.Drawing.Point(336, 6)
        Me.PictureBoxInOut283.Name = "PictureBoxInOut283"
        Me.PictureBoxInOut283.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut283.TabIndex = 111
        Me.PictureBoxInOut283.TabStop = False
        Me.PictureBoxInOut283.Visible = False
        '
        'LabelPriority27
        '
        Me.LabelPriority27.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelPriority27.ForeColor = System.Drawing.Color.White
        Me.LabelPriority27.Image = My.Resources.Resources.PriorityBox
        Me.LabelPriority27.Location = New System.Drawing.Point(152, 3)
        Me.LabelPriority27.Name = "LabelPriority27"
        Me.LabelPriority27.Size = New System.Drawing.Size(29, 19)
        Me.LabelPriority27.TabIndex = 3
        Me.LabelPriority27.Text = "1"
        Me.LabelPriority27.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelPriority27.Visible = False
        '
        'ComboBoxTrigger27
        '
        Me.ComboBoxTrigger27.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxTrigger27.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxTrigger27.Items.AddRange(New Object() {"NONE", "VOX", "C-IN1", "C-IN2", "C-IN3", "C-IN4", "C-IN5", "C-IN6", "C-IN7", "C-IN8", "C-IN9", "C-IN10", "C-IN11", "C-IN12"})
        Me.ComboBoxTrigger27.Location = New System.Drawing.Point(185, 1)
        Me.ComboBoxTrigger27.Name = "ComboBoxTrigger27"
        Me.ComboBoxTrigger27.Size = New System.Drawing.Size(89, 22)
        Me.ComboBoxTrigger27.TabIndex = 4
        Me.ComboBoxTrigger27.TabStop = False
        Me.ComboBoxTrigger27.Visible = False
        '
        'PictureBoxInOut282
        '
        Me.PictureBoxInOut282.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut282.Location = New System.Drawing.Point(309, 6)
        Me.PictureBoxInOut282.Name = "PictureBoxInOut282"
        Me.PictureBoxInOut282.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut282.TabIndex = 110
        Me.PictureBoxInOut282.TabStop = False
        Me.PictureBoxInOut282.Visible = False
        '
        'PictureBoxInOut281
        '
        Me.PictureBoxInOut281.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut281.Location = New System.Drawing.Point(282, 6)
        Me.PictureBoxInOut281.Name = "PictureBoxInOut281"
        Me.PictureBoxInOut281.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut281.TabIndex = 109
        Me.PictureBoxInOut281.TabStop = False
        Me.PictureBoxInOut281.Visible = False
        '
        'PictureBoxInOut258
        '
        Me.PictureBoxInOut258.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut258.Location = New System.Drawing.Point(471, 6)
        Me.PictureBoxInOut258.Name = "PictureBoxInOut258"
        Me.PictureBoxInOut258.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut258.TabIndex = 116
        Me.PictureBoxInOut258.TabStop = False
        Me.PictureBoxInOut258.Visible = False
        '
        'LabelLInput
        '
        Me.LabelLInput.BackColor = System.Drawing.Color.Transparent
        Me.LabelLInput.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelLInput.ForeColor = System.Drawing.Color.White
        Me.LabelLInput.Location = New System.Drawing.Point(68, 1096)
        Me.LabelLInput.Name = "LabelLInput"
        Me.LabelLInput.Size = New System.Drawing.Size(41, 18)
        Me.LabelLInput.TabIndex = 190
        Me.LabelLInput.Text = "INPUT"
        Me.LabelLInput.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBoxLInput
        '
        Me.PictureBoxLInput.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.PictureBoxLInput.BackgroundImage = My.Resources.Resources.PointMark_Opp
        Me.PictureBoxLInput.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBoxLInput.Location = New System.Drawing.Point(58, 1098)
        Me.PictureBoxLInput.Name = "PictureBoxLInput"
        Me.PictureBoxLInput.Size = New System.Drawing.Size(13, 14)
        Me.PictureBoxLInput.TabIndex = 189
        Me.PictureBoxLInput.TabStop = False
        '
        'PictureBoxInOut257
        '
        Me.PictureBoxInOut257.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut257.Location = New System.Drawing.Point(444, 6)
        Me.PictureBoxInOut257.Name = "PictureBoxInOut257"
        Me.PictureBoxInOut257.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut257.TabIndex = 115
        Me.PictureBoxInOut257.TabStop = False
        Me.PictureBoxInOut257.Visible = False
        '
        'PictureBoxInOut256
        '
        Me.PictureBoxInOut256.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut256.Location = New System.Drawing.Point(417, 6)
        Me.PictureBoxInOut256.Name = "PictureBoxInOut256"
        Me.PictureBoxInOut256.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut256.TabIndex = 114
        Me.PictureBoxInOut256.TabStop = False
        Me.PictureBoxInOut256.Visible = False
        '
        'LabelLTrigger
        '
        Me.LabelLTrigger.BackColor = System.Drawing.Color.Transparent
        Me.LabelLTrigger.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelLTrigger.ForeColor = System.Drawing.Color.White
        Me.LabelLTrigger.Location = New System.Drawing.Point(210, 1096)
        Me.LabelLTrigger.Name = "LabelLTrigger"
        Me.LabelLTrigger.Size = New System.Drawing.Size(64, 16)
        Me.LabelLTrigger.TabIndex = 194
        Me.LabelLTrigger.Text = "TRIGGER"
        Me.LabelLTrigger.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBoxLTrigger
        '
        Me.PictureBoxLTrigger.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.PictureBoxLTrigger.BackgroundImage = My.Resources.Resources.PointMark_Opp
        Me.PictureBoxLTrigger.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBoxLTrigger.Location = New System.Drawing.Point(200, 1098)
        Me.PictureBoxLTrigger.Name = "PictureBoxLTrigger"
        Me.PictureBoxLTrigger.Size = New System.Drawing.Size(13, 14)
        Me.PictureBoxLTrigger.TabIndex = 193
        Me.PictureBoxLTrigger.TabStop = False
        '
        'LabelLPriority
        '
        Me.LabelLPriority.BackColor = System.Drawing.Color.Transparent
        Me.LabelLPriority.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelLPriority.ForeColor = System.Drawing.Color.White
        Me.LabelLPriority.Location = New System.Drawing.Point(169, 1096)
        Me.LabelLPriority.Name = "LabelLPriority"
        Me.LabelLPriority.Size = New System.Drawing.Size(34, 18)
        Me.LabelLPriority.TabIndex = 192
        Me.LabelLPriority.Text = "PRI."
        Me.LabelLPriority.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBoxLPriority
        '
        Me.PictureBoxLPriority.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.PictureBoxLPriority.BackgroundImage = My.Resources.Resources.PointMark_Opp
        Me.PictureBoxLPriority.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBoxLPriority.Location = New System.Drawing.Point(158, 1098)
        Me.PictureBoxLPriority.Name = "PictureBoxLPriority"
        Me.PictureBoxLPriority.Size = New System.Drawing.Size(13, 14)
        Me.PictureBoxLPriority.TabIndex = 191
        Me.PictureBoxLPriority.TabStop = False
        '
        'PictureBoxInOut255
        '
        Me.PictureBoxInOut255.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut255.Location = New System.Drawing.Point(390, 6)
        Me.PictureBoxInOut255.Name = "PictureBoxInOut255"
        Me.PictureBoxInOut255.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut255.TabIndex = 113
        Me.PictureBoxInOut255.TabStop = False
        Me.PictureBoxInOut255.Visible = False
        '
        'PictureBoxInOut254
        '
        Me.PictureBoxInOut254.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut254.Location = New System.Drawing.Point(363, 6)
        Me.PictureBoxInOut254.Name = "PictureBoxInOut254"
        Me.PictureBoxInOut254.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut254.TabIndex = 112
        Me.PictureBoxInOut254.TabStop = False
        Me.PictureBoxInOut254.Visible = False
        '
        'PictureBoxInOut253
        '
        Me.PictureBoxInOut253.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut253.Location = New System.Drawing.Point(336, 6)
        Me.PictureBoxInOut253.Name = "PictureBoxInOut253"
        Me.PictureBoxInOut253.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut253.TabIndex = 111
        Me.PictureBoxInOut253.TabStop = False
        Me.PictureBoxInOut253.Visible = False
        '
        'LabelUParameter
        '
        Me.LabelUParameter.BackColor = System.Drawing.Color.Transparent
        Me.LabelUParameter.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelUParameter.ForeColor = System.Drawing.Color.White
        Me.LabelUParameter.Location = New System.Drawing.Point(509, 22)
        Me.LabelUParameter.Name = "LabelUParameter"
        Me.LabelUParameter.Size = New System.Drawing.Size(96, 16)
        Me.LabelUParameter.TabIndex = 196
        Me.LabelUParameter.Text = "SYNC OUT"
        Me.LabelUParameter.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBoxInOut252
        '
        Me.PictureBoxInOut252.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut252.Location = New System.Drawing.Point(309, 6)
        Me.PictureBoxInOut252.Name = "PictureBoxInOut252"
        Me.PictureBoxInOut252.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut252.TabIndex = 110
        Me.PictureBoxInOut252.TabStop = False
        Me.PictureBoxInOut252.Visible = False
        '
        'PictureBoxInOut251
        '
        Me.PictureBoxInOut251.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut251.Location = New System.Drawing.Point(282, 6)
        Me.PictureBoxInOut251.Name = "PictureBoxInOut251"
        Me.PictureBoxInOut251.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut251.TabIndex = 109
        Me.PictureBoxInOut251.TabStop = False
        Me.PictureBoxInOut251.Visible = False
        '
        'LabelLParameter
        '
        Me.LabelLParameter.BackColor = System.Drawing.Color.Transparent
        Me.LabelLParameter.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelLParameter.ForeColor = System.Drawing.Color.White
        Me.LabelLParameter.Location = New System.Drawing.Point(509, 1118)
        Me.LabelLParameter.Name = "LabelLParameter"
        Me.LabelLParameter.Size = New System.Drawing.Size(88, 16)
        Me.LabelLParameter.TabIndex = 197
        Me.LabelLParameter.Text = "SYNC OUT"
        Me.LabelLParameter.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBoxUTrigger
        '
        Me.PictureBoxUTrigger.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.PictureBoxUTrigger.BackgroundImage = My.Resources.Resources.PointMark
        Me.PictureBoxUTrigger.Location = New System.Drawing.Point(200, 50)
        Me.PictureBoxUTrigger.Name = "PictureBoxUTrigger"
        Me.PictureBoxUTrigger.Size = New System.Drawing.Size(10, 9)
        Me.PictureBoxUTrigger.TabIndex = 185
        Me.PictureBoxUTrigger.TabStop = False
        '
        'ComboBoxTrigger25
        '
        Me.ComboBoxTrigger25.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxTrigger25.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxTrigger25.Items.AddRange(New Object() {"NONE", "VOX", "C-IN1", "C-IN2", "C-IN3", "C-IN4", "C-IN5", "C-IN6", "C-IN7", "C-IN8", "C-IN9", "C-IN10", "C-IN11", "C-IN12"})
        Me.ComboBoxTrigger25.Location = New System.Drawing.Point(185, 1)
        Me.ComboBoxTrigger25.Name = "ComboBoxTrigger25"
        Me.ComboBoxTrigger25.Size = New System.Drawing.Size(89, 22)
        Me.ComboBoxTrigger25.TabIndex = 4
        Me.ComboBoxTrigger25.TabStop = False
        Me.ComboBoxTrigger25.Visible = False
        '
        'LabelPriority25
        '
        Me.LabelPriority25.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelPriority25.ForeColor = System.Drawing.Color.White
        Me.LabelPriority25.Image = My.Resources.Resources.PriorityBox
        Me.LabelPriority25.Location = New System.Drawing.Point(152, 3)
        Me.LabelPriority25.Name = "LabelPriority25"
        Me.LabelPriority25.Size = New System.Drawing.Size(29, 19)
        Me.LabelPriority25.TabIndex = 3
        Me.LabelPriority25.Text = "1"
        Me.LabelPriority25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelPriority25.Visible = False
        '
        'ComboBoxInput25
        '
        Me.ComboBoxInput25.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxInput25.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxInput25.Items.AddRange(New Object() {"IN1", "IN2", "IN3", "IN4", "IN5", "IN6", "IN7", "IN8"})
        Me.ComboBoxInput25.Location = New System.Drawing.Point(52, 1)
        Me.ComboBoxInput25.Name = "ComboBoxInput25"
        Me.ComboBoxInput25.Size = New System.Drawing.Size(96, 22)
        Me.ComboBoxInput25.TabIndex = 2
        Me.ComboBoxInput25.TabStop = False
        '
        'LabelEventNo25
        '
        Me.LabelEventNo25.BackColor = System.Drawing.Color.Transparent
        Me.LabelEventNo25.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEventNo25.ForeColor = System.Drawing.Color.White
        Me.LabelEventNo25.Location = New System.Drawing.Point(14, 0)
        Me.LabelEventNo25.Name = "LabelEventNo25"
        Me.LabelEventNo25.Size = New System.Drawing.Size(48, 25)
        Me.LabelEventNo25.TabIndex = 0
        Me.LabelEventNo25.Text = "No.25"
        Me.LabelEventNo25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelUTrigger
        '
        Me.LabelUTrigger.BackColor = System.Drawing.Color.Transparent
        Me.LabelUTrigger.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelUTrigger.ForeColor = System.Drawing.Color.White
        Me.LabelUTrigger.Location = New System.Drawing.Point(210, 46)
        Me.LabelUTrigger.Name = "LabelUTrigger"
        Me.LabelUTrigger.Size = New System.Drawing.Size(64, 16)
        Me.LabelUTrigger.TabIndex = 186
        Me.LabelUTrigger.Text = "TRIGGER"
        Me.LabelUTrigger.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelUPriority
        '
        Me.LabelUPriority.BackColor = System.Drawing.Color.Transparent
        Me.LabelUPriority.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelUPriority.ForeColor = System.Drawing.Color.White
        Me.LabelUPriority.Location = New System.Drawing.Point(169, 46)
        Me.LabelUPriority.Name = "LabelUPriority"
        Me.LabelUPriority.Size = New System.Drawing.Size(34, 15)
        Me.LabelUPriority.TabIndex = 184
        Me.LabelUPriority.Text = "PRI."
        Me.LabelUPriority.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBoxUPriority
        '
        Me.PictureBoxUPriority.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.PictureBoxUPriority.BackgroundImage = My.Resources.Resources.PointMark
        Me.PictureBoxUPriority.Location = New System.Drawing.Point(158, 50)
        Me.PictureBoxUPriority.Name = "PictureBoxUPriority"
        Me.PictureBoxUPriority.Size = New System.Drawing.Size(10, 9)
        Me.PictureBoxUPriority.TabIndex = 183
        Me.PictureBoxUPriority.TabStop = False
        '
        'LabelUInput
        '
        Me.LabelUInput.BackColor = System.Drawing.Color.Transparent
        Me.LabelUInput.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelUInput.ForeColor = System.Drawing.Color.White
        Me.LabelUInput.Location = New System.Drawing.Point(68, 46)
        Me.LabelUInput.Name = "LabelUInput"
    End Sub


End Class
