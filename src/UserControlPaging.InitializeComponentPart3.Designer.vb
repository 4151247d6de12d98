Partial Class UserControlPaging
    Inherits System.Windows.Forms.UserControl

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        '
        'LabelEventNo20
        '
        Me.LabelEventNo20.Location = New System.Drawing.Point(14, 0)
        Me.LabelEventNo20.Name = "LabelEventNo20"
        Me.LabelEventNo20.Size = New System.Drawing.Size(48, 25)
        Me.LabelEventNo20.TabIndex = 0
        Me.LabelEventNo20.Text = "No.20"
        Me.LabelEventNo20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBoxInOut205
        '
        Me.PictureBoxInOut205.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut205.Location = New System.Drawing.Point(390, 6)
        Me.PictureBoxInOut205.Name = "PictureBoxInOut205"
        Me.PictureBoxInOut205.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut205.TabIndex = 113
        Me.PictureBoxInOut205.TabStop = False
        Me.PictureBoxInOut205.Visible = False
        '
        'PictureBoxInOut204
        '
        Me.PictureBoxInOut204.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut204.Location = New System.Drawing.Point(363, 6)
        Me.PictureBoxInOut204.Name = "PictureBoxInOut204"
        Me.PictureBoxInOut204.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut204.TabIndex = 112
        Me.PictureBoxInOut204.TabStop = False
        Me.PictureBoxInOut204.Visible = False
        '
        'PictureBoxInOut202
        '
        Me.PictureBoxInOut202.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut202.Location = New System.Drawing.Point(309, 6)
        Me.PictureBoxInOut202.Name = "PictureBoxInOut202"
        Me.PictureBoxInOut202.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut202.TabIndex = 110
        Me.PictureBoxInOut202.TabStop = False
        Me.PictureBoxInOut202.Visible = False
        '
        'PictureBoxInOut203
        '
        Me.PictureBoxInOut203.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut203.Location = New System.Drawing.Point(336, 6)
        Me.PictureBoxInOut203.Name = "PictureBoxInOut203"
        Me.PictureBoxInOut203.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut203.TabIndex = 111
        Me.PictureBoxInOut203.TabStop = False
        Me.PictureBoxInOut203.Visible = False
        '
        'PictureBoxInOut201
        '
        Me.PictureBoxInOut201.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut201.Location = New System.Drawing.Point(282, 6)
        Me.PictureBoxInOut201.Name = "PictureBoxInOut201"
        Me.PictureBoxInOut201.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut201.TabIndex = 109
        Me.PictureBoxInOut201.TabStop = False
        Me.PictureBoxInOut201.Visible = False
        '
        'PictureBoxInOut218
        '
        Me.PictureBoxInOut218.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut218.Location = New System.Drawing.Point(471, 6)
        Me.PictureBoxInOut218.Name = "PictureBoxInOut218"
        Me.PictureBoxInOut218.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut218.TabIndex = 116
        Me.PictureBoxInOut218.TabStop = False
        Me.PictureBoxInOut218.Visible = False
        '
        'PictureBoxInOut217
        '
        Me.PictureBoxInOut217.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut217.Location = New System.Drawing.Point(444, 6)
        Me.PictureBoxInOut217.Name = "PictureBoxInOut217"
        Me.PictureBoxInOut217.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut217.TabIndex = 115
        Me.PictureBoxInOut217.TabStop = False
        Me.PictureBoxInOut217.Visible = False
        '
        'PictureBoxInOut216
        '
        Me.PictureBoxInOut216.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut216.Location = New System.Drawing.Point(417, 6)
        Me.PictureBoxInOut216.Name = "PictureBoxInOut216"
        Me.PictureBoxInOut216.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut216.TabIndex = 114
        Me.PictureBoxInOut216.TabStop = False
        Me.PictureBoxInOut216.Visible = False
        '
        'PictureBoxInOut215
        '
        Me.PictureBoxInOut215.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut215.Location = New System.Drawing.Point(390, 6)
        Me.PictureBoxInOut215.Name = "PictureBoxInOut215"
        Me.PictureBoxInOut215.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut215.TabIndex = 113
        Me.PictureBoxInOut215.TabStop = False
        Me.PictureBoxInOut215.Visible = False
        '
        'PictureBoxInOut214
        '
        Me.PictureBoxInOut214.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut214.Location = New System.Drawing.Point(363, 6)
        Me.PictureBoxInOut214.Name = "PictureBoxInOut214"
        Me.PictureBoxInOut214.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut214.TabIndex = 112
        Me.PictureBoxInOut214.TabStop = False
        Me.PictureBoxInOut214.Visible = False
        '
        'PictureBoxInOut213
        '
        Me.PictureBoxInOut213.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut213.Location = New System.Drawing.Point(336, 6)
        Me.PictureBoxInOut213.Name = "PictureBoxInOut213"
        Me.PictureBoxInOut213.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut213.TabIndex = 111
        Me.PictureBoxInOut213.TabStop = False
        Me.PictureBoxInOut213.Visible = False
        '
        'PictureBoxInOut212
        '
        Me.PictureBoxInOut212.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut212.Location = New System.Drawing.Point(309, 6)
        Me.PictureBoxInOut212.Name = "PictureBoxInOut212"
        Me.PictureBoxInOut212.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut212.TabIndex = 110
        Me.PictureBoxInOut212.TabStop = False
        Me.PictureBoxInOut212.Visible = False
        '
        'PictureBoxInOut211
        '
        Me.PictureBoxInOut211.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut211.Location = New System.Drawing.Point(282, 6)
        Me.PictureBoxInOut211.Name = "PictureBoxInOut211"
        Me.PictureBoxInOut211.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut211.TabIndex = 109
        Me.PictureBoxInOut211.TabStop = False
        Me.PictureBoxInOut211.Visible = False
        '
        'ComboBoxTrigger21
        '
        Me.ComboBoxTrigger21.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxTrigger21.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxTrigger21.Items.AddRange(New Object() {"NONE", "VOX", "C-IN1", "C-IN2", "C-IN3", "C-IN4", "C-IN5", "C-IN6", "C-IN7", "C-IN8", "C-IN9", "C-IN10", "C-IN11", "C-IN12"})
        Me.ComboBoxTrigger21.Location = New System.Drawing.Point(185, 1)
        Me.ComboBoxTrigger21.Name = "ComboBoxTrigger21"
        Me.ComboBoxTrigger21.Size = New System.Drawing.Size(89, 22)
        Me.ComboBoxTrigger21.TabIndex = 4
        Me.ComboBoxTrigger21.TabStop = False
        Me.ComboBoxTrigger21.Visible = False
        '
        'LabelPriority21
        '
        Me.LabelPriority21.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelPriority21.ForeColor = System.Drawing.Color.White
        Me.LabelPriority21.Image = My.Resources.Resources.PriorityBox
        Me.LabelPriority21.Location = New System.Drawing.Point(152, 3)
        Me.LabelPriority21.Name = "LabelPriority21"
        Me.LabelPriority21.Size = New System.Drawing.Size(29, 19)
        Me.LabelPriority21.TabIndex = 3
        Me.LabelPriority21.Text = "1"
        Me.LabelPriority21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelPriority21.Visible = False
        '
        'ComboBoxTrigger18
        '
        Me.ComboBoxTrigger18.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxTrigger18.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxTrigger18.Items.AddRange(New Object() {"NONE", "VOX", "C-IN1", "C-IN2", "C-IN3", "C-IN4", "C-IN5", "C-IN6", "C-IN7", "C-IN8", "C-IN9", "C-IN10", "C-IN11", "C-IN12"})
        Me.ComboBoxTrigger18.Location = New System.Drawing.Point(185, 1)
        Me.ComboBoxTrigger18.Name = "ComboBoxTrigger18"
        Me.ComboBoxTrigger18.Size = New System.Drawing.Size(89, 22)
        Me.ComboBoxTrigger18.TabIndex = 4
        Me.ComboBoxTrigger18.TabStop = False
        Me.ComboBoxTrigger18.Visible = False
        '
        'LabelPriority18
        '
        Me.LabelPriority18.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelPriority18.ForeColor = System.Drawing.Color.White
        Me.LabelPriority18.Image = My.Resources.Resources.PriorityBox
        Me.LabelPriority18.Location = New System.Drawing.Point(152, 3)
        Me.LabelPriority18.Name = "LabelPriority18"
        Me.LabelPriority18.Size = New System.Drawing.Size(29, 19)
        Me.LabelPriority18.TabIndex = 3
        Me.LabelPriority18.Text = "1"
        Me.LabelPriority18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelPriority18.Visible = False
        '
        'ComboBoxInput18
        '
        Me.ComboBoxInput18.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxInput18.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxInput18.Items.AddRange(New Object() {"IN1", "IN2", "IN3", "IN4", "IN5", "IN6", "IN7", "IN8"})
        Me.ComboBoxInput18.Location = New System.Drawing.Point(52, 1)
        Me.ComboBoxInput18.Name = "ComboBoxInput18"
        Me.ComboBoxInput18.Size = New System.Drawing.Size(96, 22)
        Me.ComboBoxInput18.TabIndex = 2
        Me.ComboBoxInput18.TabStop = False
        '
        'LabelEventNo18
        '
        Me.LabelEventNo18.BackColor = System.Drawing.Color.Transparent
        Me.LabelEventNo18.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEventNo18.ForeColor = System.Drawing.Color.White
        Me.LabelEventNo18.Location = New System.Drawing.Point(14, 0)
        Me.LabelEventNo18.Name = "LabelEventNo18"
        Me.LabelEventNo18.Size = New System.Drawing.Size(48, 25)
        Me.LabelEventNo18.TabIndex = 0
        Me.LabelEventNo18.Text = "No.18"
        Me.LabelEventNo18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel33
        '
        Me.Panel33.BackgroundImage = My.Resources.Resources.EventLine2
        Me.Panel33.Controls.Add(Me.PictureBoxSyncOut32_12)
        Me.Panel33.Controls.Add(Me.PictureBoxSyncOut32_11)
        Me.Panel33.Controls.Add(Me.PictureBoxSyncOut32_10)
        Me.Panel33.Controls.Add(Me.PictureBoxSyncOut32_09)
        Me.Panel33.Controls.Add(Me.PictureBoxSyncOut32_08)
        Me.Panel33.Controls.Add(Me.PictureBoxSyncOut32_07)
        Me.Panel33.Controls.Add(Me.PictureBoxSyncOut32_06)
        Me.Panel33.Controls.Add(Me.PictureBoxSyncOut32_05)
        Me.Panel33.Controls.Add(Me.PictureBoxSyncOut32_04)
        Me.Panel33.Controls.Add(Me.PictureBoxSyncOut32_03)
        Me.Panel33.Controls.Add(Me.PictureBoxSyncOut32_02)
        Me.Panel33.Controls.Add(Me.PictureBoxSyncOut32_01)
        Me.Panel33.Controls.Add(Me.PictureBoxInOut328)
        Me.Panel33.Controls.Add(Me.PictureBoxInOut327)
        Me.Panel33.Controls.Add(Me.PictureBoxInOut326)
        Me.Panel33.Controls.Add(Me.PictureBoxInOut325)
        Me.Panel33.Controls.Add(Me.PictureBoxInOut324)
        Me.Panel33.Controls.Add(Me.PictureBoxInOut323)
        Me.Panel33.Controls.Add(Me.PictureBoxInOut322)
        Me.Panel33.Controls.Add(Me.PictureBoxInOut321)
        Me.Panel33.Controls.Add(Me.ComboBoxTrigger32)
        Me.Panel33.Controls.Add(Me.LabelPriority32)
        Me.Panel33.Controls.Add(Me.ComboBoxInput32)
        Me.Panel33.Controls.Add(Me.LabelEventNo32)
        Me.Panel33.Location = New System.Drawing.Point(6, 1062)
        Me.Panel33.Name = "Panel33"
        Me.Panel33.Size = New System.Drawing.Size(740, 25)
        Me.Panel33.TabIndex = 32
        '
        'PictureBoxSyncOut32_12
        '
        Me.PictureBoxSyncOut32_12.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut32_12.Location = New System.Drawing.Point(723, 6)
        Me.PictureBoxSyncOut32_12.Name = "PictureBoxSyncOut32_12"
        Me.PictureBoxSyncOut32_12.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut32_12.TabIndex = 122
        Me.PictureBoxSyncOut32_12.TabStop = False
        Me.PictureBoxSyncOut32_12.Visible = False
        '
        'PictureBoxSyncOut32_11
        '
        Me.PictureBoxSyncOut32_11.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut32_11.Location = New System.Drawing.Point(704, 6)
        Me.PictureBoxSyncOut32_11.Name = "PictureBoxSyncOut32_11"
        Me.PictureBoxSyncOut32_11.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut32_11.TabIndex = 125
        Me.PictureBoxSyncOut32_11.TabStop = False
        Me.PictureBoxSyncOut32_11.Visible = False
        '
        'PictureBoxSyncOut32_10
        '
        Me.PictureBoxSyncOut32_10.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut32_10.Location = New System.Drawing.Point(685, 6)
        Me.PictureBoxSyncOut32_10.Name = "PictureBoxSyncOut32_10"
        Me.PictureBoxSyncOut32_10.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut32_10.TabIndex = 124
        Me.PictureBoxSyncOut32_10.TabStop = False
        Me.PictureBoxSyncOut32_10.Visible = False
        '
        'PictureBoxSyncOut32_09
        '
        Me.PictureBoxSyncOut32_09.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut32_09.Location = New System.Drawing.Point(666, 6)
        Me.PictureBoxSyncOut32_09.Name = "PictureBoxSyncOut32_09"
        Me.PictureBoxSyncOut32_09.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut32_09.TabIndex = 126
        Me.PictureBoxSyncOut32_09.TabStop = False
        Me.PictureBoxSyncOut32_09.Visible = False
        '
        'PictureBoxSyncOut32_08
        '
        Me.PictureBoxSyncOut32_08.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut32_08.Location = New System.Drawing.Point(647, 6)
        Me.PictureBoxSyncOut32_08.Name = "PictureBoxSyncOut32_08"
        Me.PictureBoxSyncOut32_08.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut32_08.TabIndex = 128
        Me.PictureBoxSyncOut32_08.TabStop = False
        Me.PictureBoxSyncOut32_08.Visible = False
        '
        'PictureBoxSyncOut32_07
        '
        Me.PictureBoxSyncOut32_07.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut32_07.Location = New System.Drawing.Point(628, 6)
        Me.PictureBoxSyncOut32_07.Name = "PictureBoxSyncOut32_07"
        Me.PictureBoxSyncOut32_07.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut32_07.TabIndex = 127
        Me.PictureBoxSyncOut32_07.TabStop = False
        Me.PictureBoxSyncOut32_07.Visible = False
        '
        'PictureBoxSyncOut32_06
        '
        Me.PictureBoxSyncOut32_06.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut32_06.Location = New System.Drawing.Point(609, 6)
        Me.PictureBoxSyncOut32_06.Name = "PictureBoxSyncOut32_06"
        Me.PictureBoxSyncOut32_06.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut32_06.TabIndex = 123
        Me.PictureBoxSyncOut32_06.TabStop = False
        Me.PictureBoxSyncOut32_06.Visible = False
        '
        'PictureBoxSyncOut32_05
        '
        Me.PictureBoxSyncOut32_05.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut32_05.Location = New System.Drawing.Point(590, 6)
        Me.PictureBoxSyncOut32_05.Name = "PictureBoxSyncOut32_05"
        Me.PictureBoxSyncOut32_05.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut32_05.TabIndex = 120
        Me.PictureBoxSyncOut32_05.TabStop = False
        Me.PictureBoxSyncOut32_05.Visible = False
        '
        'PictureBoxSyncOut32_04
        '
        Me.PictureBoxSyncOut32_04.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut32_04.Location = New System.Drawing.Point(563, 6)
        Me.PictureBoxSyncOut32_04.Name = "PictureBoxSyncOut32_04"
        Me.PictureBoxSyncOut32_04.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut32_04.TabIndex = 121
        Me.PictureBoxSyncOut32_04.TabStop = False
        Me.PictureBoxSyncOut32_04.Visible = False
        '
        'PictureBoxSyncOut32_03
        '
        Me.PictureBoxSyncOut32_03.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut32_03.Location = New System.Drawing.Point(544, 6)
        Me.PictureBoxSyncOut32_03.Name = "PictureBoxSyncOut32_03"
        Me.PictureBoxSyncOut32_03.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut32_03.TabIndex = 119
        Me.PictureBoxSyncOut32_03.TabStop = False
        Me.PictureBoxSyncOut32_03.Visible = False
        '
        'PictureBoxSyncOut32_02
        '
        Me.PictureBoxSyncOut32_02.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut32_02.Location = New System.Drawing.Point(525, 6)
        Me.PictureBoxSyncOut32_02.Name = "PictureBoxSyncOut32_02"
        Me.PictureBoxSyncOut32_02.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut32_02.TabIndex = 118
        Me.PictureBoxSyncOut32_02.TabStop = False
        Me.PictureBoxSyncOut32_02.Visible = False
        '
        'PictureBoxSyncOut32_01
        '
        Me.PictureBoxSyncOut32_01.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut32_01.Location = New System.Drawing.Point(506, 6)
        Me.PictureBoxSyncOut32_01.Name = "PictureBoxSyncOut32_01"
        Me.PictureBoxSyncOut32_01.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut32_01.TabIndex = 117
        Me.PictureBoxSyncOut32_01.TabStop = False
        Me.PictureBoxSyncOut32_01.Visible = False
        '
        'PictureBoxInOut328
        '
        Me.PictureBoxInOut328.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut328.Location = New System.Drawing.Point(471, 6)
        Me.PictureBoxInOut328.Name = "PictureBoxInOut328"
        Me.PictureBoxInOut328.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut328.TabIndex = 116
        Me.PictureBoxInOut328.TabStop = False
        Me.PictureBoxInOut328.Visible = False
        '
        'PictureBoxInOut327
        '
        Me.PictureBoxInOut327.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut327.Location = New System.Drawing.Point(444, 6)
        Me.PictureBoxInOut327.Name = "PictureBoxInOut327"
        Me.PictureBoxInOut327.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut327.TabIndex = 115
        Me.PictureBoxInOut327.TabStop = False
        Me.PictureBoxInOut327.Visible = False
        '
        'PictureBoxInOut326
        '
        Me.PictureBoxInOut326.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut326.Location = New System.Drawing.Point(417, 6)
        Me.PictureBoxInOut326.Name = "PictureBoxInOut326"
        Me.PictureBoxInOut326.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut326.TabIndex = 114
        Me.PictureBoxInOut326.TabStop = False
        Me.PictureBoxInOut326.Visible = False
        '
        'PictureBoxInOut325
        '
        Me.PictureBoxInOut325.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut325.Location = New System.Drawing.Point(390, 6)
        Me.PictureBoxInOut325.Name = "PictureBoxInOut325"
        Me.PictureBoxInOut325.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut325.TabIndex = 113
        Me.PictureBoxInOut325.TabStop = False
        Me.PictureBoxInOut325.Visible = False
        '
        'PictureBoxInOut324
        '
        Me.PictureBoxInOut324.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut324.Location = New System.Drawing.Point(363, 6)
        Me.PictureBoxInOut324.Name = "PictureBoxInOut324"
        Me.PictureBoxInOut324.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut324.TabIndex = 112
        Me.PictureBoxInOut324.TabStop = False
        Me.PictureBoxInOut324.Visible = False
        '
        'PictureBoxInOut323
        '
        Me.PictureBoxInOut323.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut323.Location = New System.Drawing.Point(336, 6)
        Me.PictureBoxInOut323.Name = "PictureBoxInOut323"
        Me.PictureBoxInOut323.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut323.TabIndex = 111
        Me.PictureBoxInOut323.TabStop = False
        Me.PictureBoxInOut323.Visible = False
        '
        'PictureBoxInOut322
        '
        Me.PictureBoxInOut322.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut322.Location = New System.Drawing.Point(309, 6)
        Me.PictureBoxInOut322.Name = "PictureBoxInOut322"
        Me.PictureBoxInOut322.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut322.TabIndex = 110
        Me.PictureBoxInOut322.TabStop = False
        Me.PictureBoxInOut322.Visible = False
        '
        'PictureBoxInOut321
        '
        Me.PictureBoxInOut321.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut321.Location = New System.Drawing.Point(282, 6)
        Me.PictureBoxInOut321.Name = "PictureBoxInOut321"
        Me.PictureBoxInOut321.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut321.TabIndex = 109
        Me.PictureBoxInOut321.TabStop = False
        Me.PictureBoxInOut321.Visible = False
        '
        'ComboBoxTrigger32
        '
        Me.ComboBoxTrigger32.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxTrigger32.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxTrigger32.Items.AddRange(New Object() {"NONE", "VOX", "C-IN1", "C-IN2", "C-IN3", "C-IN4", "C-IN5", "C-IN6", "C-IN7", "C-IN8", "C-IN9", "C-IN10", "C-IN11", "C-IN12"})
        Me.ComboBoxTrigger32.Location = New System.Drawing.Point(185, 1)
        Me.ComboBoxTrigger32.Name = "ComboBoxTrigger32"
        Me.ComboBoxTrigger32.Size = New System.Drawing.Size(89, 22)
        Me.ComboBoxTrigger32.TabIndex = 4
        Me.ComboBoxTrigger32.TabStop = False
        Me.ComboBoxTrigger32.Visible = False
        '
        'LabelPriority32
        '
        Me.LabelPriority32.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelPriority32.ForeColor = System.Drawing.Color.White
        Me.LabelPriority32.Image = My.Resources.Resources.PriorityBox
        Me.LabelPriority32.Location = New System.Drawing.Point(152, 3)
        Me.LabelPriority32.Name = "LabelPriority32"
        Me.LabelPriority32.Size = New System.Drawing.Size(29, 19)
        Me.LabelPriority32.TabIndex = 3
        Me.LabelPriority32.Text = "1"
        Me.LabelPriority32.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelPriority32.Visible = False
        '
        'ComboBoxInput32
        '
        Me.ComboBoxInput32.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxInput32.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxInput32.Items.AddRange(New Object() {"IN1", "IN2", "IN3", "IN4", "IN5", "IN6", "IN7", "IN8"})
        Me.ComboBoxInput32.Location = New System.Drawing.Point(52, 1)
        Me.ComboBoxInput32.Name = "ComboBoxInput32"
        Me.ComboBoxInput32.Size = New System.Drawing.Size(96, 22)
        Me.ComboBoxInput32.TabIndex = 2
        Me.ComboBoxInput32.TabStop = False
        '
        'LabelEventNo32
        '
        Me.LabelEventNo32.BackColor = System.Drawing.Color.Transparent
        Me.LabelEventNo32.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEventNo32.ForeColor = System.Drawing.Color.White
        Me.LabelEventNo32.Location = New System.Drawing.Point(14, 0)
        Me.LabelEventNo32.Name = "LabelEventNo32"
        Me.LabelEventNo32.Size = New System.Drawing.Size(48, 25)
        Me.LabelEventNo32.TabIndex = 0
        Me.LabelEventNo32.Text = "No.32"
        Me.LabelEventNo32.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel32
        '
        Me.Panel32.BackgroundImage = My.Resources.Resources.EventLine1
        Me.Panel32.Controls.Add(Me.PictureBoxSyncOut17_12)
        Me.Panel32.Controls.Add(Me.PictureBoxSyncOut17_11)
        Me.Panel32.Controls.Add(Me.PictureBoxSyncOut17_10)
        Me.Panel32.Controls.Add(Me.PictureBoxSyncOut17_09)
        Me.Panel32.Controls.Add(Me.PictureBoxSyncOut17_08)
        Me.Panel32.Controls.Add(Me.PictureBoxSyncOut17_07)
        Me.Panel32.Controls.Add(Me.PictureBoxSyncOut17_06)
        Me.Panel32.Controls.Add(Me.PictureBoxSyncOut17_05)
        Me.Panel32.Controls.Add(Me.PictureBoxSyncOut17_04)
        Me.Panel32.Controls.Add(Me.PictureBoxSyncOut17_03)
        Me.Panel32.Controls.Add(Me.PictureBoxSyncOut17_02)
        Me.Panel32.Controls.Add(Me.PictureBoxSyncOut17_01)
        Me.Panel32.Controls.Add(Me.PictureBoxInOut178)
        Me.Panel32.Controls.Add(Me.PictureBoxInOut177)
        Me.Panel32.Controls.Add(Me.PictureBoxInOut176)
        Me.Panel32.Controls.Add(Me.PictureBoxInOut175)
        Me.Panel32.Controls.Add(Me.PictureBoxInOut174)
        Me.Panel32.Controls.Add(Me.PictureBoxInOut173)
        Me.Panel32.Controls.Add(Me.PictureBoxInOut172)
        Me.Panel32.Controls.Add(Me.PictureBoxInOut171)
        Me.Panel32.Controls.Add(Me.ComboBoxTrigger17)
        Me.Panel32.Controls.Add(Me.LabelPriority17)
        Me.Panel32.Controls.Add(Me.ComboBoxInput17)
        Me.Panel32.Controls.Add(Me.LabelEventNo17)
        Me.Panel32.Location = New System.Drawing.Point(6, 582)
        Me.Panel32.Name = "Panel32"
        Me.Panel32.Size = New System.Drawing.Size(740, 25)
        Me.Panel32.TabIndex = 17
        '
        'PictureBoxSyncOut17_12
        '
        Me.PictureBoxSyncOut17_12.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut17_12.Location = New System.Drawing.Point(723, 6)
        Me.PictureBoxSyncOut17_12.Name = "PictureBoxSyncOut17_12"
        Me.PictureBoxSyncOut17_12.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut17_12.TabIndex = 122
        Me.PictureBoxSyncOut17_12.TabStop = False
        Me.PictureBoxSyncOut17_12.Visible = False
        '
        'PictureBoxSyncOut17_11
        '
        Me.PictureBoxSyncOut17_11.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut17_11.Location = New System.Drawing.Point(704, 6)
        Me.PictureBoxSyncOut17_11.Name = "PictureBoxSyncOut17_11"
        Me.PictureBoxSyncOut17_11.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut17_11.TabIndex = 125
        Me.PictureBoxSyncOut17_11.TabStop = False
        Me.PictureBoxSyncOut17_11.Visible = False
        '
        'PictureBoxSyncOut17_10
        '
        Me.PictureBoxSyncOut17_10.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut17_10.Location = New System.Drawing.Point(685, 6)
        Me.PictureBoxSyncOut17_10.Name = "PictureBoxSyncOut17_10"
        Me.PictureBoxSyncOut17_10.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut17_10.TabIndex = 124
        Me.PictureBoxSyncOut17_10.TabStop = False
        Me.PictureBoxSyncOut17_10.Visible = False
        '
        'PictureBoxSyncOut17_09
        '
        Me.PictureBoxSyncOut17_09.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut17_09.Location = New System.Drawing.Point(666, 6)
        Me.PictureBoxSyncOut17_09.Name = "PictureBoxSyncOut17_09"
        Me.PictureBoxSyncOut17_09.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut17_09.TabIndex = 126
        Me.PictureBoxSyncOut17_09.TabStop = False
        Me.PictureBoxSyncOut17_09.Visible = False
        '
        'PictureBoxSyncOut17_08
        '
        Me.PictureBoxSyncOut17_08.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut17_08.Location = New System.Drawing.Point(647, 6)
        Me.PictureBoxSyncOut17_08.Name = "PictureBoxSyncOut17_08"
        Me.PictureBoxSyncOut17_08.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut17_08.TabIndex = 128
        Me.PictureBoxSyncOut17_08.TabStop = False
        Me.PictureBoxSyncOut17_08.Visible = False
        '
        'PictureBoxSyncOut17_07
        '
        Me.PictureBoxSyncOut17_07.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut17_07.Location = New System.Drawing.Point(628, 6)
        Me.PictureBoxSyncOut17_07.Name = "PictureBoxSyncOut17_07"
        Me.PictureBoxSyncOut17_07.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut17_07.TabIndex = 127
        Me.PictureBoxSyncOut17_07.TabStop = False
        Me.PictureBoxSyncOut17_07.Visible = False
        '
        'PictureBoxSyncOut17_06
        '
        Me.PictureBoxSyncOut17_06.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut17_06.Location = New System.Drawing.Point(609, 6)
        Me.PictureBoxSyncOut17_06.Name = "PictureBoxSyncOut17_06"
        Me.PictureBoxSyncOut17_06.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut17_06.TabIndex = 123
        Me.PictureBoxSyncOut17_06.TabStop = False
        Me.PictureBoxSyncOut17_06.Visible = False
        '
        'PictureBoxSyncOut17_05
        '
        Me.PictureBoxSyncOut17_05.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut17_05.Location = New System.Drawing.Point(590, 6)
        Me.PictureBoxSyncOut17_05.Name = "PictureBoxSyncOut17_05"
        Me.PictureBoxSyncOut17_05.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut17_05.TabIndex = 120
        Me.PictureBoxSyncOut17_05.TabStop = False
        Me.PictureBoxSyncOut17_05.Visible = False
        '
        'PictureBoxSyncOut17_04
        '
        Me.PictureBoxSyncOut17_04.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut17_04.Location = New System.Drawing.Point(563, 6)
        Me.PictureBoxSyncOut17_04.Name = "PictureBoxSyncOut17_04"
        Me.PictureBoxSyncOut17_04.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut17_04.TabIndex = 121
        Me.PictureBoxSyncOut17_04.TabStop = False
        Me.PictureBoxSyncOut17_04.Visible = False
        '
        'PictureBoxSyncOut17_03
        '
        Me.PictureBoxSyncOut17_03.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut17_03.Location = New System.Drawing.Point(544, 6)
        Me.PictureBoxSyncOut17_03.Name = "PictureBoxSyncOut17_03"
        Me.PictureBoxSyncOut17_03.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut17_03.TabIndex = 119
        Me.PictureBoxSyncOut17_03.TabStop = False
        Me.PictureBoxSyncOut17_03.Visible = False
        '
        'PictureBoxSyncOut17_02
        '
        Me.PictureBoxSyncOut17_02.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut17_02.Location = New System.Drawing.Point(525, 6)
        Me.PictureBoxSyncOut17_02.Name = "PictureBoxSyncOut17_02"
        Me.PictureBoxSyncOut17_02.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut17_02.TabIndex = 118
        Me.PictureBoxSyncOut17_02.TabStop = False
        Me.PictureBoxSyncOut17_02.Visible = False
        '
        'PictureBoxSyncOut17_01
        '
        Me.PictureBoxSyncOut17_01.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut17_01.Location = New System.Drawing.Point(506, 6)
        Me.PictureBoxSyncOut17_01.Name = "PictureBoxSyncOut17_01"
        Me.PictureBoxSyncOut17_01.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut17_01.TabIndex = 117
        Me.PictureBoxSyncOut17_01.TabStop = False
        Me.PictureBoxSyncOut17_01.Visible = False
        '
        'PictureBoxInOut178
        '
        Me.PictureBoxInOut178.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut178.Location = New System.Drawing.Point(471, 6)
        Me.PictureBoxInOut178.Name = "PictureBoxInOut178"
        Me.PictureBoxInOut178.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut178.TabIndex = 116
        Me.PictureBoxInOut178.TabStop = False
        Me.PictureBoxInOut178.Visible = False
        '
        'PictureBoxInOut177
        '
        Me.PictureBoxInOut177.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut177.Location = New System.Drawing.Point(444, 6)
        Me.PictureBoxInOut177.Name = "PictureBoxInOut177"
        Me.PictureBoxInOut177.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut177.TabIndex = 115
        Me.PictureBoxInOut177.TabStop = False
        Me.PictureBoxInOut177.Visible = False
        '
        'PictureBoxInOut176
        '
        Me.PictureBoxInOut176.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut176.Location = New System.Drawing.Point(417, 6)
        Me.PictureBoxInOut176.Name = "PictureBoxInOut176"
        Me.PictureBoxInOut176.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut176.TabIndex = 114
        Me.PictureBoxInOut176.TabStop = False
        Me.PictureBoxInOut176.Visible = False
        '
        'PictureBoxInOut175
        '
        Me.PictureBoxInOut175.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut175.Location = New System.Drawing.Point(390, 6)
        Me.PictureBoxInOut175.Name = "PictureBoxInOut175"
        Me.PictureBoxInOut175.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut175.TabIndex = 113
        Me.PictureBoxInOut175.TabStop = False
        Me.PictureBoxInOut175.Visible = False
        '
        'PictureBoxInOut174
        '
        Me.PictureBoxInOut174.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut174.Location = New System.Drawing.Point(363, 6)
        Me.PictureBoxInOut174.Name = "PictureBoxInOut174"
        Me.PictureBoxInOut174.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut174.TabIndex = 112
        Me.PictureBoxInOut174.TabStop = False
        Me.PictureBoxInOut174.Visible = False
        '
        'PictureBoxInOut173
        '
        Me.PictureBoxInOut173.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut173.Location = New System.Drawing.Point(336, 6)
        Me.PictureBoxInOut173.Name = "PictureBoxInOut173"
        Me.PictureBoxInOut173.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut173.TabIndex = 111
        Me.PictureBoxInOut173.TabStop = False
        Me.PictureBoxInOut173.Visible = False
        '
        'PictureBoxInOut172
        '
        Me.PictureBoxInOut172.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut172.Location = New System.Drawing.Point(309, 6)
        Me.PictureBoxInOut172.Name = "PictureBoxInOut172"
        Me.PictureBoxInOut172.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut172.TabIndex = 110
        Me.PictureBoxInOut172.TabStop = False
        Me.PictureBoxInOut172.Visible = False
        '
        'PictureBoxInOut171
        '
        Me.PictureBoxInOut171.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut171.Location = New System.Drawing.Point(282, 6)
        Me.PictureBoxInOut171.Name = "PictureBoxInOut171"
        Me.PictureBoxInOut171.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut171.TabIndex = 109
        Me.PictureBoxInOut171.TabStop = False
        Me.PictureBoxInOut171.Visible = False
        '
        'ComboBoxTrigger17
        '
        Me.ComboBoxTrigger17.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxTrigger17.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxTrigger17.Items.AddRange(New Object() {"NONE", "VOX", "C-IN1", "C-IN2", "C-IN3", "C-IN4", "C-IN5", "C-IN6", "C-IN7", "C-IN8", "C-IN9", "C-IN10", "C-IN11", "C-IN12"})
        Me.ComboBoxTrigger17.Location = New System.Drawing.Point(185, 1)
        Me.ComboBoxTrigger17.Name = "ComboBoxTrigger17"
        Me.ComboBoxTrigger17.Size = New System.Drawing.Size(89, 22)
        Me.ComboBoxTrigger17.TabIndex = 4
        Me.ComboBoxTrigger17.TabStop = False
        Me.ComboBoxTrigger17.Visible = False
        '
        'LabelPriority17
        '
        Me.LabelPriority17.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelPriority17.ForeColor = System.Drawing.Color.White
        Me.LabelPriority17.Image = My.Resources.Resources.PriorityBox
        Me.LabelPriority17.Location = New System.Drawing.Point(152, 3)
        Me.LabelPriority17.Name = "LabelPriority17"
        Me.LabelPriority17.Size = New System.Drawing.Size(29, 19)
        Me.LabelPriority17.TabIndex = 3
        Me.LabelPriority17.Text = "1"
        Me.LabelPriority17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelPriority17.Visible = False
        '
        'ComboBoxInput17
        '
        Me.ComboBoxInput17.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxInput17.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxInput17.Items.AddRange(New Object() {"IN1", "IN2", "IN3", "IN4", "IN5", "IN6", "IN7", "IN8"})
        Me.ComboBoxInput17.Location = New System.Drawing.Point(52, 1)
        Me.ComboBoxInput17.Name = "ComboBoxInput17"
        Me.ComboBoxInput17.Size = New System.Drawing.Size(96, 22)
        Me.ComboBoxInput17.TabIndex = 2
        Me.ComboBoxInput17.TabStop = False
        '
        'LabelEventNo17
        '
        Me.LabelEventNo17.BackColor = System.Drawing.Color.Transparent
        Me.LabelEventNo17.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEventNo17.ForeColor = System.Drawing.Color.White
        Me.LabelEventNo17.Location = New System.Drawing.Point(14, 0)
        Me.LabelEventNo17.Name = "LabelEventNo17"
        Me.LabelEventNo17.Size = New System.Drawing.Size(48, 25)
        Me.LabelEventNo17.TabIndex = 0
        Me.LabelEventNo17.Text = "No.17"
        Me.LabelEventNo17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel31
        '
        Me.Panel31.BackgroundImage = My.Resources.Resources.EventLine2
        Me.Panel31.Controls.Add(Me.PictureBoxSyncOut18_12)
        Me.Panel31.Controls.Add(Me.PictureBoxSyncOut18_11)
        Me.Panel31.Controls.Add(Me.PictureBoxSyncOut18_10)
        Me.Panel31.Controls.Add(Me.PictureBoxSyncOut18_09)
        Me.Panel31.Controls.Add(Me.PictureBoxSyncOut18_08)
        Me.Panel31.Controls.Add(Me.PictureBoxSyncOut18_07)
        Me.Panel31.Controls.Add(Me.PictureBoxSyncOut18_06)
        Me.Panel31.Controls.Add(Me.PictureBoxSyncOut18_05)
        Me.Panel31.Controls.Add(Me.PictureBoxSyncOut18_04)
        Me.Panel31.Controls.Add(Me.PictureBoxSyncOut18_03)
        Me.Panel31.Controls.Add(Me.PictureBoxSyncOut18_02)
        Me.Panel31.Controls.Add(Me.PictureBoxSyncOut18_01)
        Me.Panel31.Controls.Add(Me.PictureBoxInOut188)
        Me.Panel31.Controls.Add(Me.PictureBoxInOut187)
        Me.Panel31.Controls.Add(Me.PictureBoxInOut186)
        Me.Panel31.Controls.Add(Me.PictureBoxInOut185)
        Me.Panel31.Controls.Add(Me.PictureBoxInOut184)
        Me.Panel31.Controls.Add(Me.PictureBoxInOut183)
        Me.Panel31.Controls.Add(Me.PictureBoxInOut182)
        Me.Panel31.Controls.Add(Me.PictureBoxInOut181)
        Me.Panel31.Controls.Add(Me.ComboBoxTrigger18)
        Me.Panel31.Controls.Add(Me.LabelPriority18)
        Me.Panel31.Controls.Add(Me.ComboBoxInput18)
        Me.Panel31.Controls.Add(Me.LabelEventNo18)
        Me.Panel31.Location = New System.Drawing.Point(6, 614)
        Me.Panel31.Name = "Panel31"
        Me.Panel31.Size = New System.Drawing.Size(740, 25)
        Me.Panel31.TabIndex = 18
        '
        'PictureBoxSyncOut18_12
        '
        Me.PictureBoxSyncOut18_12.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut18_12.Location = New System.Drawing.Point(723, 6)
        Me.PictureBoxSyncOut18_12.Name = "PictureBoxSyncOut18_12"
        Me.PictureBoxSyncOut18_12.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut18_12.TabIndex = 122
        Me.PictureBoxSyncOut18_12.TabStop = False
        Me.PictureBoxSyncOut18_12.Visible = False
        '
        'PictureBoxSyncOut18_11
        '
        Me.PictureBoxSyncOut18_11.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut18_11.Location = New System.Drawing.Point(704, 6)
        Me.PictureBoxSyncOut18_11.Name = "PictureBoxSyncOut18_11"
        Me.PictureBoxSyncOut18_11.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut18_11.TabIndex = 125
        Me.PictureBoxSyncOut18_11.TabStop = False
        Me.PictureBoxSyncOut18_11.Visible = False
        '
        'PictureBoxSyncOut18_10
        '
        Me.PictureBoxSyncOut18_10.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut18_10.Location = New System.Drawing.Point(685, 6)
        Me.PictureBoxSyncOut18_10.Name = "PictureBoxSyncOut18_10"
        Me.PictureBoxSyncOut18_10.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut18_10.TabIndex = 124
        Me.PictureBoxSyncOut18_10.TabStop = False
        Me.PictureBoxSyncOut18_10.Visible = False
        '
        'PictureBoxSyncOut18_09
        '
        Me.PictureBoxSyncOut18_09.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut18_09.Location = New System.Drawing.Point(666, 6)
        Me.PictureBoxSyncOut18_09.Name = "PictureBoxSyncOut18_09"
        Me.PictureBoxSyncOut18_09.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut18_09.TabIndex = 126
        Me.PictureBoxSyncOut18_09.TabStop = False
        Me.PictureBoxSyncOut18_09.Visible = False
        '
        'PictureBoxSyncOut18_08
        '
        Me.PictureBoxSyncOut18_08.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut18_08.Location = New System.Drawing.Point(647, 6)
        Me.PictureBoxSyncOut18_08.Name = "PictureBoxSyncOut18_08"
        Me.PictureBoxSyncOut18_08.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut18_08.TabIndex = 128
        Me.PictureBoxSyncOut18_08.TabStop = False
        Me.PictureBoxSyncOut18_08.Visible = False
        '
        'PictureBoxSyncOut18_07
        '
        Me.PictureBoxSyncOut18_07.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut18_07.Location = New System.Drawing.Point(628, 6)
        Me.PictureBoxSyncOut18_07.Name = "PictureBoxSyncOut18_07"
        Me.PictureBoxSyncOut18_07.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut18_07.TabIndex = 127
        Me.PictureBoxSyncOut18_07.TabStop = False
        Me.PictureBoxSyncOut18_07.Visible = False
        '
        'PictureBoxSyncOut18_06
        '
        Me.PictureBoxSyncOut18_06.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut18_06.Location = New System.Drawing.Point(609, 6)
        Me.PictureBoxSyncOut18_06.Name = "PictureBoxSyncOut18_06"
        Me.PictureBoxSyncOut18_06.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut18_06.TabIndex = 123
        Me.PictureBoxSyncOut18_06.TabStop = False
        Me.PictureBoxSyncOut18_06.Visible = False
        '
        'PictureBoxSyncOut18_05
        '
        Me.PictureBoxSyncOut18_05.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut18_05.Location = New System.Drawing.Point(590, 6)
        Me.PictureBoxSyncOut18_05.Name = "PictureBoxSyncOut18_05"
        Me.PictureBoxSyncOut18_05.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut18_05.TabIndex = 120
        Me.PictureBoxSyncOut18_05.TabStop = False
        Me.PictureBoxSyncOut18_05.Visible = False
        '
        'PictureBoxSyncOut18_04
        '
        Me.PictureBoxSyncOut18_04.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut18_04.Location = New System.Drawing.Point(563, 6)
        Me.PictureBoxSyncOut18_04.Name = "PictureBoxSyncOut18_04"
        Me.PictureBoxSyncOut18_04.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut18_04.TabIndex = 121
        Me.PictureBoxSyncOut18_04.TabStop = False
        Me.PictureBoxSyncOut18_04.Visible = False
        '
        'PictureBoxSyncOut18_03
        '
        Me.PictureBoxSyncOut18_03.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut18_03.Location = New System.Drawing.Point(544, 6)
        Me.PictureBoxSyncOut18_03.Name = "PictureBoxSyncOut18_03"
        Me.PictureBoxSyncOut18_03.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut18_03.TabIndex = 119
        Me.PictureBoxSyncOut18_03.TabStop = False
        Me.PictureBoxSyncOut18_03.Visible = False
        '
        'PictureBoxSyncOut18_02
        '
        Me.PictureBoxSyncOut18_02.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut18_02.Location = New System.Drawing.Point(525, 6)
        Me.PictureBoxSyncOut18_02.Name = "PictureBoxSyncOut18_02"
        Me.PictureBoxSyncOut18_02.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut18_02.TabIndex = 118
        Me.PictureBoxSyncOut18_02.TabStop = False
        Me.PictureBoxSyncOut18_02.Visible = False
        '
        'PictureBoxSyncOut18_01
        '
        Me.PictureBoxSyncOut18_01.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut18_01.Location = New System.Drawing.Point(506, 6)
        Me.PictureBoxSyncOut18_01.Name = "PictureBoxSyncOut18_01"
        Me.PictureBoxSyncOut18_01.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut18_01.TabIndex = 117
        Me.PictureBoxSyncOut18_01.TabStop = False
        Me.PictureBoxSyncOut18_01.Visible = False
        '
        'PictureBoxInOut188
        '
        Me.PictureBoxInOut188.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut188.Location = New System.Drawing.Point(471, 6)
        Me.PictureBoxInOut188.Name = "PictureBoxInOut188"
        Me.PictureBoxInOut188.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut188.TabIndex = 116
        Me.PictureBoxInOut188.TabStop = False
        Me.PictureBoxInOut188.Visible = False
        '
        'PictureBoxInOut187
        '
        Me.PictureBoxInOut187.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut187.Location = New System.Drawing.Point(444, 6)
        Me.PictureBoxInOut187.Name = "PictureBoxInOut187"
        Me.PictureBoxInOut187.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut187.TabIndex = 115
        Me.PictureBoxInOut187.TabStop = False
        Me.PictureBoxInOut187.Visible = False
        '
        'PictureBoxInOut186
        '
        Me.PictureBoxInOut186.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut186.Location = New System.Drawing.Point(417, 6)
        Me.PictureBoxInOut186.Name = "PictureBoxInOut186"
        Me.PictureBoxInOut186.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut186.TabIndex = 114
        Me.PictureBoxInOut186.TabStop = False
        Me.PictureBoxInOut186.Visible = False
        '
        'PictureBoxInOut185
        '
        Me.PictureBoxInOut185.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut185.Location = New System.Drawing.Point(390, 6)
        Me.PictureBoxInOut185.Name = "PictureBoxInOut185"
        Me.PictureBoxInOut185.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut185.TabIndex = 113
        Me.PictureBoxInOut185.TabStop = False
        Me.PictureBoxInOut185.Visible = False
        '
        'PictureBoxInOut184
        '
        Me.PictureBoxInOut184.BackColor = System.Drawing.Color.White
    End Sub
End Class
