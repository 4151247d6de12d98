Partial Class UserControlPaging
    Inherits System.Windows.Forms.UserControl

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Me.PictureBoxInOut184.Location = New System.Drawing.Point(363, 6)
        Me.PictureBoxInOut184.Name = "PictureBoxInOut184"
        Me.PictureBoxInOut184.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut184.TabIndex = 112
        Me.PictureBoxInOut184.TabStop = False
        Me.PictureBoxInOut184.Visible = False
        '
        'PictureBoxInOut183
        '
        Me.PictureBoxInOut183.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut183.Location = New System.Drawing.Point(336, 6)
        Me.PictureBoxInOut183.Name = "PictureBoxInOut183"
        Me.PictureBoxInOut183.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut183.TabIndex = 111
        Me.PictureBoxInOut183.TabStop = False
        Me.PictureBoxInOut183.Visible = False
        '
        'PictureBoxInOut182
        '
        Me.PictureBoxInOut182.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut182.Location = New System.Drawing.Point(309, 6)
        Me.PictureBoxInOut182.Name = "PictureBoxInOut182"
        Me.PictureBoxInOut182.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut182.TabIndex = 110
        Me.PictureBoxInOut182.TabStop = False
        Me.PictureBoxInOut182.Visible = False
        '
        'PictureBoxInOut181
        '
        Me.PictureBoxInOut181.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut181.Location = New System.Drawing.Point(282, 6)
        Me.PictureBoxInOut181.Name = "PictureBoxInOut181"
        Me.PictureBoxInOut181.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut181.TabIndex = 109
        Me.PictureBoxInOut181.TabStop = False
        Me.PictureBoxInOut181.Visible = False
        '
        'PictureBoxInOut206
        '
        Me.PictureBoxInOut206.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut206.Location = New System.Drawing.Point(417, 6)
        Me.PictureBoxInOut206.Name = "PictureBoxInOut206"
        Me.PictureBoxInOut206.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut206.TabIndex = 114
        Me.PictureBoxInOut206.TabStop = False
        Me.PictureBoxInOut206.Visible = False
        '
        'PictureBoxInOut207
        '
        Me.PictureBoxInOut207.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut207.Location = New System.Drawing.Point(444, 6)
        Me.PictureBoxInOut207.Name = "PictureBoxInOut207"
        Me.PictureBoxInOut207.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut207.TabIndex = 115
        Me.PictureBoxInOut207.TabStop = False
        Me.PictureBoxInOut207.Visible = False
        '
        'ComboBoxTrigger24
        '
        Me.ComboBoxTrigger24.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxTrigger24.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxTrigger24.Items.AddRange(New Object() {"NONE", "VOX", "C-IN1", "C-IN2", "C-IN3", "C-IN4", "C-IN5", "C-IN6", "C-IN7", "C-IN8", "C-IN9", "C-IN10", "C-IN11", "C-IN12"})
        Me.ComboBoxTrigger24.Location = New System.Drawing.Point(185, 1)
        Me.ComboBoxTrigger24.Name = "ComboBoxTrigger24"
        Me.ComboBoxTrigger24.Size = New System.Drawing.Size(89, 22)
        Me.ComboBoxTrigger24.TabIndex = 4
        Me.ComboBoxTrigger24.TabStop = False
        Me.ComboBoxTrigger24.Visible = False
        '
        'LabelPriority24
        '
        Me.LabelPriority24.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelPriority24.ForeColor = System.Drawing.Color.White
        Me.LabelPriority24.Image = My.Resources.Resources.PriorityBox
        Me.LabelPriority24.Location = New System.Drawing.Point(152, 3)
        Me.LabelPriority24.Name = "LabelPriority24"
        Me.LabelPriority24.Size = New System.Drawing.Size(29, 19)
        Me.LabelPriority24.TabIndex = 3
        Me.LabelPriority24.Text = "1"
        Me.LabelPriority24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelPriority24.Visible = False
        '
        'ComboBoxInput24
        '
        Me.ComboBoxInput24.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxInput24.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxInput24.Items.AddRange(New Object() {"IN1", "IN2", "IN3", "IN4", "IN5", "IN6", "IN7", "IN8"})
        Me.ComboBoxInput24.Location = New System.Drawing.Point(52, 1)
        Me.ComboBoxInput24.Name = "ComboBoxInput24"
        Me.ComboBoxInput24.Size = New System.Drawing.Size(96, 22)
        Me.ComboBoxInput24.TabIndex = 2
        Me.ComboBoxInput24.TabStop = False
        '
        'PictureBoxInOut098
        '
        Me.PictureBoxInOut098.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut098.Location = New System.Drawing.Point(471, 6)
        Me.PictureBoxInOut098.Name = "PictureBoxInOut098"
        Me.PictureBoxInOut098.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut098.TabIndex = 116
        Me.PictureBoxInOut098.TabStop = False
        Me.PictureBoxInOut098.Visible = False
        '
        'LabelEventNo24
        '
        Me.LabelEventNo24.BackColor = System.Drawing.Color.Transparent
        Me.LabelEventNo24.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEventNo24.ForeColor = System.Drawing.Color.White
        Me.LabelEventNo24.Location = New System.Drawing.Point(14, 0)
        Me.LabelEventNo24.Name = "LabelEventNo24"
        Me.LabelEventNo24.Size = New System.Drawing.Size(48, 25)
        Me.LabelEventNo24.TabIndex = 0
        Me.LabelEventNo24.Text = "No.24"
        Me.LabelEventNo24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel26
        '
        Me.Panel26.BackgroundImage = My.Resources.Resources.EventLine1
        Me.Panel26.Controls.Add(Me.PictureBoxSyncOut23_12)
        Me.Panel26.Controls.Add(Me.PictureBoxSyncOut23_11)
        Me.Panel26.Controls.Add(Me.PictureBoxSyncOut23_10)
        Me.Panel26.Controls.Add(Me.PictureBoxSyncOut23_09)
        Me.Panel26.Controls.Add(Me.PictureBoxSyncOut23_08)
        Me.Panel26.Controls.Add(Me.PictureBoxSyncOut23_07)
        Me.Panel26.Controls.Add(Me.PictureBoxSyncOut23_06)
        Me.Panel26.Controls.Add(Me.PictureBoxSyncOut23_05)
        Me.Panel26.Controls.Add(Me.PictureBoxSyncOut23_04)
        Me.Panel26.Controls.Add(Me.PictureBoxSyncOut23_03)
        Me.Panel26.Controls.Add(Me.PictureBoxSyncOut23_02)
        Me.Panel26.Controls.Add(Me.PictureBoxSyncOut23_01)
        Me.Panel26.Controls.Add(Me.PictureBoxInOut238)
        Me.Panel26.Controls.Add(Me.PictureBoxInOut237)
        Me.Panel26.Controls.Add(Me.PictureBoxInOut236)
        Me.Panel26.Controls.Add(Me.PictureBoxInOut235)
        Me.Panel26.Controls.Add(Me.PictureBoxInOut234)
        Me.Panel26.Controls.Add(Me.PictureBoxInOut233)
        Me.Panel26.Controls.Add(Me.PictureBoxInOut232)
        Me.Panel26.Controls.Add(Me.PictureBoxInOut231)
        Me.Panel26.Controls.Add(Me.ComboBoxTrigger23)
        Me.Panel26.Controls.Add(Me.LabelPriority23)
        Me.Panel26.Controls.Add(Me.ComboBoxInput23)
        Me.Panel26.Controls.Add(Me.LabelEventNo23)
        Me.Panel26.Location = New System.Drawing.Point(6, 774)
        Me.Panel26.Name = "Panel26"
        Me.Panel26.Size = New System.Drawing.Size(740, 25)
        Me.Panel26.TabIndex = 23
        '
        'PictureBoxSyncOut23_12
        '
        Me.PictureBoxSyncOut23_12.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut23_12.Location = New System.Drawing.Point(723, 6)
        Me.PictureBoxSyncOut23_12.Name = "PictureBoxSyncOut23_12"
        Me.PictureBoxSyncOut23_12.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut23_12.TabIndex = 122
        Me.PictureBoxSyncOut23_12.TabStop = False
        Me.PictureBoxSyncOut23_12.Visible = False
        '
        'PictureBoxSyncOut23_11
        '
        Me.PictureBoxSyncOut23_11.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut23_11.Location = New System.Drawing.Point(704, 6)
        Me.PictureBoxSyncOut23_11.Name = "PictureBoxSyncOut23_11"
        Me.PictureBoxSyncOut23_11.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut23_11.TabIndex = 125
        Me.PictureBoxSyncOut23_11.TabStop = False
        Me.PictureBoxSyncOut23_11.Visible = False
        '
        'PictureBoxSyncOut23_10
        '
        Me.PictureBoxSyncOut23_10.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut23_10.Location = New System.Drawing.Point(685, 6)
        Me.PictureBoxSyncOut23_10.Name = "PictureBoxSyncOut23_10"
        Me.PictureBoxSyncOut23_10.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut23_10.TabIndex = 124
        Me.PictureBoxSyncOut23_10.TabStop = False
        Me.PictureBoxSyncOut23_10.Visible = False
        '
        'PictureBoxSyncOut23_09
        '
        Me.PictureBoxSyncOut23_09.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut23_09.Location = New System.Drawing.Point(666, 6)
        Me.PictureBoxSyncOut23_09.Name = "PictureBoxSyncOut23_09"
        Me.PictureBoxSyncOut23_09.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut23_09.TabIndex = 126
        Me.PictureBoxSyncOut23_09.TabStop = False
        Me.PictureBoxSyncOut23_09.Visible = False
        '
        'PictureBoxSyncOut23_08
        '
        Me.PictureBoxSyncOut23_08.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut23_08.Location = New System.Drawing.Point(647, 6)
        Me.PictureBoxSyncOut23_08.Name = "PictureBoxSyncOut23_08"
        Me.PictureBoxSyncOut23_08.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut23_08.TabIndex = 128
        Me.PictureBoxSyncOut23_08.TabStop = False
        Me.PictureBoxSyncOut23_08.Visible = False
        '
        'PictureBoxSyncOut23_07
        '
        Me.PictureBoxSyncOut23_07.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut23_07.Location = New System.Drawing.Point(628, 6)
        Me.PictureBoxSyncOut23_07.Name = "PictureBoxSyncOut23_07"
        Me.PictureBoxSyncOut23_07.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut23_07.TabIndex = 127
        Me.PictureBoxSyncOut23_07.TabStop = False
        Me.PictureBoxSyncOut23_07.Visible = False
        '
        'PictureBoxSyncOut23_06
        '
        Me.PictureBoxSyncOut23_06.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut23_06.Location = New System.Drawing.Point(609, 6)
        Me.PictureBoxSyncOut23_06.Name = "PictureBoxSyncOut23_06"
        Me.PictureBoxSyncOut23_06.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut23_06.TabIndex = 123
        Me.PictureBoxSyncOut23_06.TabStop = False
        Me.PictureBoxSyncOut23_06.Visible = False
        '
        'PictureBoxSyncOut23_05
        '
        Me.PictureBoxSyncOut23_05.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut23_05.Location = New System.Drawing.Point(590, 6)
        Me.PictureBoxSyncOut23_05.Name = "PictureBoxSyncOut23_05"
        Me.PictureBoxSyncOut23_05.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut23_05.TabIndex = 120
        Me.PictureBoxSyncOut23_05.TabStop = False
        Me.PictureBoxSyncOut23_05.Visible = False
        '
        'PictureBoxSyncOut23_04
        '
        Me.PictureBoxSyncOut23_04.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut23_04.Location = New System.Drawing.Point(563, 6)
        Me.PictureBoxSyncOut23_04.Name = "PictureBoxSyncOut23_04"
        Me.PictureBoxSyncOut23_04.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut23_04.TabIndex = 121
        Me.PictureBoxSyncOut23_04.TabStop = False
        Me.PictureBoxSyncOut23_04.Visible = False
        '
        'PictureBoxSyncOut23_03
        '
        Me.PictureBoxSyncOut23_03.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut23_03.Location = New System.Drawing.Point(544, 6)
        Me.PictureBoxSyncOut23_03.Name = "PictureBoxSyncOut23_03"
        Me.PictureBoxSyncOut23_03.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut23_03.TabIndex = 119
        Me.PictureBoxSyncOut23_03.TabStop = False
        Me.PictureBoxSyncOut23_03.Visible = False
        '
        'PictureBoxSyncOut23_02
        '
        Me.PictureBoxSyncOut23_02.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut23_02.Location = New System.Drawing.Point(525, 6)
        Me.PictureBoxSyncOut23_02.Name = "PictureBoxSyncOut23_02"
        Me.PictureBoxSyncOut23_02.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut23_02.TabIndex = 118
        Me.PictureBoxSyncOut23_02.TabStop = False
        Me.PictureBoxSyncOut23_02.Visible = False
        '
        'PictureBoxSyncOut23_01
        '
        Me.PictureBoxSyncOut23_01.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut23_01.Location = New System.Drawing.Point(506, 6)
        Me.PictureBoxSyncOut23_01.Name = "PictureBoxSyncOut23_01"
        Me.PictureBoxSyncOut23_01.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut23_01.TabIndex = 117
        Me.PictureBoxSyncOut23_01.TabStop = False
        Me.PictureBoxSyncOut23_01.Visible = False
        '
        'PictureBoxInOut238
        '
        Me.PictureBoxInOut238.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut238.Location = New System.Drawing.Point(471, 6)
        Me.PictureBoxInOut238.Name = "PictureBoxInOut238"
        Me.PictureBoxInOut238.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut238.TabIndex = 116
        Me.PictureBoxInOut238.TabStop = False
        Me.PictureBoxInOut238.Visible = False
        '
        'PictureBoxInOut237
        '
        Me.PictureBoxInOut237.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut237.Location = New System.Drawing.Point(444, 6)
        Me.PictureBoxInOut237.Name = "PictureBoxInOut237"
        Me.PictureBoxInOut237.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut237.TabIndex = 115
        Me.PictureBoxInOut237.TabStop = False
        Me.PictureBoxInOut237.Visible = False
        '
        'PictureBoxInOut236
        '
        Me.PictureBoxInOut236.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut236.Location = New System.Drawing.Point(417, 6)
        Me.PictureBoxInOut236.Name = "PictureBoxInOut236"
        Me.PictureBoxInOut236.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut236.TabIndex = 114
        Me.PictureBoxInOut236.TabStop = False
        Me.PictureBoxInOut236.Visible = False
        '
        'PictureBoxInOut235
        '
        Me.PictureBoxInOut235.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut235.Location = New System.Drawing.Point(390, 6)
        Me.PictureBoxInOut235.Name = "PictureBoxInOut235"
        Me.PictureBoxInOut235.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut235.TabIndex = 113
        Me.PictureBoxInOut235.TabStop = False
        Me.PictureBoxInOut235.Visible = False
        '
        'PictureBoxInOut234
        '
        Me.PictureBoxInOut234.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut234.Location = New System.Drawing.Point(363, 6)
        Me.PictureBoxInOut234.Name = "PictureBoxInOut234"
        Me.PictureBoxInOut234.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut234.TabIndex = 112
        Me.PictureBoxInOut234.TabStop = False
        Me.PictureBoxInOut234.Visible = False
        '
        'PictureBoxInOut233
        '
        Me.PictureBoxInOut233.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut233.Location = New System.Drawing.Point(336, 6)
        Me.PictureBoxInOut233.Name = "PictureBoxInOut233"
        Me.PictureBoxInOut233.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut233.TabIndex = 111
        Me.PictureBoxInOut233.TabStop = False
        Me.PictureBoxInOut233.Visible = False
        '
        'PictureBoxInOut232
        '
        Me.PictureBoxInOut232.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut232.Location = New System.Drawing.Point(309, 6)
        Me.PictureBoxInOut232.Name = "PictureBoxInOut232"
        Me.PictureBoxInOut232.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut232.TabIndex = 110
        Me.PictureBoxInOut232.TabStop = False
        Me.PictureBoxInOut232.Visible = False
        '
        'PictureBoxInOut231
        '
        Me.PictureBoxInOut231.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut231.Location = New System.Drawing.Point(282, 6)
        Me.PictureBoxInOut231.Name = "PictureBoxInOut231"
        Me.PictureBoxInOut231.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut231.TabIndex = 109
        Me.PictureBoxInOut231.TabStop = False
        Me.PictureBoxInOut231.Visible = False
        '
        'ComboBoxTrigger23
        '
        Me.ComboBoxTrigger23.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxTrigger23.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxTrigger23.Items.AddRange(New Object() {"NONE", "VOX", "C-IN1", "C-IN2", "C-IN3", "C-IN4", "C-IN5", "C-IN6", "C-IN7", "C-IN8", "C-IN9", "C-IN10", "C-IN11", "C-IN12"})
        Me.ComboBoxTrigger23.Location = New System.Drawing.Point(185, 1)
        Me.ComboBoxTrigger23.Name = "ComboBoxTrigger23"
        Me.ComboBoxTrigger23.Size = New System.Drawing.Size(89, 22)
        Me.ComboBoxTrigger23.TabIndex = 4
        Me.ComboBoxTrigger23.TabStop = False
        Me.ComboBoxTrigger23.Visible = False
        '
        'LabelPriority23
        '
        Me.LabelPriority23.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelPriority23.ForeColor = System.Drawing.Color.White
        Me.LabelPriority23.Image = My.Resources.Resources.PriorityBox
        Me.LabelPriority23.Location = New System.Drawing.Point(152, 3)
        Me.LabelPriority23.Name = "LabelPriority23"
        Me.LabelPriority23.Size = New System.Drawing.Size(29, 19)
        Me.LabelPriority23.TabIndex = 3
        Me.LabelPriority23.Text = "1"
        Me.LabelPriority23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelPriority23.Visible = False
        '
        'ComboBoxInput23
        '
        Me.ComboBoxInput23.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxInput23.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxInput23.Items.AddRange(New Object() {"IN1", "IN2", "IN3", "IN4", "IN5", "IN6", "IN7", "IN8"})
        Me.ComboBoxInput23.Location = New System.Drawing.Point(52, 1)
        Me.ComboBoxInput23.Name = "ComboBoxInput23"
        Me.ComboBoxInput23.Size = New System.Drawing.Size(96, 22)
        Me.ComboBoxInput23.TabIndex = 2
        Me.ComboBoxInput23.TabStop = False
        '
        'LabelEventNo23
        '
        Me.LabelEventNo23.BackColor = System.Drawing.Color.Transparent
        Me.LabelEventNo23.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEventNo23.ForeColor = System.Drawing.Color.White
        Me.LabelEventNo23.Location = New System.Drawing.Point(14, 0)
        Me.LabelEventNo23.Name = "LabelEventNo23"
        Me.LabelEventNo23.Size = New System.Drawing.Size(48, 25)
        Me.LabelEventNo23.TabIndex = 0
        Me.LabelEventNo23.Text = "No.23"
        Me.LabelEventNo23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBoxInOut097
        '
        Me.PictureBoxInOut097.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut097.Location = New System.Drawing.Point(444, 6)
        Me.PictureBoxInOut097.Name = "PictureBoxInOut097"
        Me.PictureBoxInOut097.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut097.TabIndex = 115
        Me.PictureBoxInOut097.TabStop = False
        Me.PictureBoxInOut097.Visible = False
        '
        'PictureBoxInOut245
        '
        Me.PictureBoxInOut245.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut245.Location = New System.Drawing.Point(390, 6)
        Me.PictureBoxInOut245.Name = "PictureBoxInOut245"
        Me.PictureBoxInOut245.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut245.TabIndex = 113
        Me.PictureBoxInOut245.TabStop = False
        Me.PictureBoxInOut245.Visible = False
        '
        'PictureBoxInOut244
        '
        Me.PictureBoxInOut244.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut244.Location = New System.Drawing.Point(363, 6)
        Me.PictureBoxInOut244.Name = "PictureBoxInOut244"
        Me.PictureBoxInOut244.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut244.TabIndex = 112
        Me.PictureBoxInOut244.TabStop = False
        Me.PictureBoxInOut244.Visible = False
        '
        'PictureBoxInOut242
        '
        Me.PictureBoxInOut242.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut242.Location = New System.Drawing.Point(309, 6)
        Me.PictureBoxInOut242.Name = "PictureBoxInOut242"
        Me.PictureBoxInOut242.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut242.TabIndex = 110
        Me.PictureBoxInOut242.TabStop = False
        Me.PictureBoxInOut242.Visible = False
        '
        'PictureBoxInOut096
        '
        Me.PictureBoxInOut096.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut096.Location = New System.Drawing.Point(417, 6)
        Me.PictureBoxInOut096.Name = "PictureBoxInOut096"
        Me.PictureBoxInOut096.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut096.TabIndex = 114
        Me.PictureBoxInOut096.TabStop = False
        Me.PictureBoxInOut096.Visible = False
        '
        'PictureBoxInOut243
        '
        Me.PictureBoxInOut243.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut243.Location = New System.Drawing.Point(336, 6)
        Me.PictureBoxInOut243.Name = "PictureBoxInOut243"
        Me.PictureBoxInOut243.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut243.TabIndex = 111
        Me.PictureBoxInOut243.TabStop = False
        Me.PictureBoxInOut243.Visible = False
        '
        'PictureBoxInOut241
        '
        Me.PictureBoxInOut241.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut241.Location = New System.Drawing.Point(282, 6)
        Me.PictureBoxInOut241.Name = "PictureBoxInOut241"
        Me.PictureBoxInOut241.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut241.TabIndex = 109
        Me.PictureBoxInOut241.TabStop = False
        Me.PictureBoxInOut241.Visible = False
        '
        'PictureBoxInOut095
        '
        Me.PictureBoxInOut095.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut095.Location = New System.Drawing.Point(390, 6)
        Me.PictureBoxInOut095.Name = "PictureBoxInOut095"
        Me.PictureBoxInOut095.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut095.TabIndex = 113
        Me.PictureBoxInOut095.TabStop = False
        Me.PictureBoxInOut095.Visible = False
        '
        'PictureBoxInOut094
        '
        Me.PictureBoxInOut094.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut094.Location = New System.Drawing.Point(363, 6)
        Me.PictureBoxInOut094.Name = "PictureBoxInOut094"
        Me.PictureBoxInOut094.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut094.TabIndex = 112
        Me.PictureBoxInOut094.TabStop = False
        Me.PictureBoxInOut094.Visible = False
        '
        'PictureBoxInOut093
        '
        Me.PictureBoxInOut093.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut093.Location = New System.Drawing.Point(336, 6)
        Me.PictureBoxInOut093.Name = "PictureBoxInOut093"
        Me.PictureBoxInOut093.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut093.TabIndex = 111
        Me.PictureBoxInOut093.TabStop = False
        Me.PictureBoxInOut093.Visible = False
        '
        'PictureBoxInOut092
        '
        Me.PictureBoxInOut092.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut092.Location = New System.Drawing.Point(309, 6)
        Me.PictureBoxInOut092.Name = "PictureBoxInOut092"
        Me.PictureBoxInOut092.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut092.TabIndex = 110
        Me.PictureBoxInOut092.TabStop = False
        Me.PictureBoxInOut092.Visible = False
        '
        'PictureBoxInOut091
        '
        Me.PictureBoxInOut091.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut091.Location = New System.Drawing.Point(282, 6)
        Me.PictureBoxInOut091.Name = "PictureBoxInOut091"
        Me.PictureBoxInOut091.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut091.TabIndex = 109
        Me.PictureBoxInOut091.TabStop = False
        Me.PictureBoxInOut091.Visible = False
        '
        'ComboBoxTrigger9
        '
        Me.ComboBoxTrigger9.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxTrigger9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxTrigger9.Items.AddRange(New Object() {"NONE", "VOX", "C-IN1", "C-IN2", "C-IN3", "C-IN4", "C-IN5", "C-IN6", "C-IN7", "C-IN8", "C-IN9", "C-IN10", "C-IN11", "C-IN12"})
        Me.ComboBoxTrigger9.Location = New System.Drawing.Point(185, 1)
        Me.ComboBoxTrigger9.Name = "ComboBoxTrigger9"
        Me.ComboBoxTrigger9.Size = New System.Drawing.Size(89, 22)
        Me.ComboBoxTrigger9.TabIndex = 4
        Me.ComboBoxTrigger9.TabStop = False
        Me.ComboBoxTrigger9.Visible = False
        '
        'LabelPriority9
        '
        Me.LabelPriority9.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelPriority9.ForeColor = System.Drawing.Color.White
        Me.LabelPriority9.Image = My.Resources.Resources.PriorityBox
        Me.LabelPriority9.Location = New System.Drawing.Point(152, 3)
        Me.LabelPriority9.Name = "LabelPriority9"
        Me.LabelPriority9.Size = New System.Drawing.Size(29, 19)
        Me.LabelPriority9.TabIndex = 3
        Me.LabelPriority9.Text = "1"
        Me.LabelPriority9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelPriority9.Visible = False
        '
        'PictureBoxInOut228
        '
        Me.PictureBoxInOut228.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut228.Location = New System.Drawing.Point(471, 6)
        Me.PictureBoxInOut228.Name = "PictureBoxInOut228"
        Me.PictureBoxInOut228.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut228.TabIndex = 116
        Me.PictureBoxInOut228.TabStop = False
        Me.PictureBoxInOut228.Visible = False
        '
        'PictureBoxInOut227
        '
        Me.PictureBoxInOut227.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut227.Location = New System.Drawing.Point(444, 6)
        Me.PictureBoxInOut227.Name = "PictureBoxInOut227"
        Me.PictureBoxInOut227.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut227.TabIndex = 115
        Me.PictureBoxInOut227.TabStop = False
        Me.PictureBoxInOut227.Visible = False
        '
        'PictureBoxInOut226
        '
        Me.PictureBoxInOut226.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut226.Location = New System.Drawing.Point(417, 6)
        Me.PictureBoxInOut226.Name = "PictureBoxInOut226"
        Me.PictureBoxInOut226.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut226.TabIndex = 114
        Me.PictureBoxInOut226.TabStop = False
        Me.PictureBoxInOut226.Visible = False
        '
        'PictureBoxInOut224
        '
        Me.PictureBoxInOut224.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut224.Location = New System.Drawing.Point(363, 6)
        Me.PictureBoxInOut224.Name = "PictureBoxInOut224"
        Me.PictureBoxInOut224.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut224.TabIndex = 112
        Me.PictureBoxInOut224.TabStop = False
        Me.PictureBoxInOut224.Visible = False
        '
        'PictureBoxInOut223
        '
        Me.PictureBoxInOut223.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut223.Location = New System.Drawing.Point(336, 6)
        Me.PictureBoxInOut223.Name = "PictureBoxInOut223"
        Me.PictureBoxInOut223.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut223.TabIndex = 111
        Me.PictureBoxInOut223.TabStop = False
        Me.PictureBoxInOut223.Visible = False
        '
        'Panel28
        '
        Me.Panel28.BackgroundImage = My.Resources.Resources.EventLine1
        Me.Panel28.Controls.Add(Me.PictureBoxSyncOut21_12)
        Me.Panel28.Controls.Add(Me.PictureBoxSyncOut21_11)
        Me.Panel28.Controls.Add(Me.PictureBoxSyncOut21_10)
        Me.Panel28.Controls.Add(Me.PictureBoxSyncOut21_09)
        Me.Panel28.Controls.Add(Me.PictureBoxSyncOut21_08)
        Me.Panel28.Controls.Add(Me.PictureBoxSyncOut21_07)
        Me.Panel28.Controls.Add(Me.PictureBoxSyncOut21_06)
        Me.Panel28.Controls.Add(Me.PictureBoxSyncOut21_05)
        Me.Panel28.Controls.Add(Me.PictureBoxSyncOut21_04)
        Me.Panel28.Controls.Add(Me.PictureBoxSyncOut21_03)
        Me.Panel28.Controls.Add(Me.PictureBoxSyncOut21_02)
        Me.Panel28.Controls.Add(Me.PictureBoxSyncOut21_01)
        Me.Panel28.Controls.Add(Me.PictureBoxInOut218)
        Me.Panel28.Controls.Add(Me.PictureBoxInOut217)
        Me.Panel28.Controls.Add(Me.PictureBoxInOut216)
        Me.Panel28.Controls.Add(Me.PictureBoxInOut215)
        Me.Panel28.Controls.Add(Me.PictureBoxInOut214)
        Me.Panel28.Controls.Add(Me.PictureBoxInOut213)
        Me.Panel28.Controls.Add(Me.PictureBoxInOut212)
        Me.Panel28.Controls.Add(Me.PictureBoxInOut211)
        Me.Panel28.Controls.Add(Me.ComboBoxTrigger21)
        Me.Panel28.Controls.Add(Me.LabelPriority21)
        Me.Panel28.Controls.Add(Me.ComboBoxInput21)
        Me.Panel28.Controls.Add(Me.LabelEventNo21)
        Me.Panel28.Location = New System.Drawing.Point(6, 710)
        Me.Panel28.Name = "Panel28"
        Me.Panel28.Size = New System.Drawing.Size(740, 25)
        Me.Panel28.TabIndex = 21
        '
        'PictureBoxSyncOut21_12
        '
        Me.PictureBoxSyncOut21_12.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut21_12.Location = New System.Drawing.Point(723, 6)
        Me.PictureBoxSyncOut21_12.Name = "PictureBoxSyncOut21_12"
        Me.PictureBoxSyncOut21_12.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut21_12.TabIndex = 122
        Me.PictureBoxSyncOut21_12.TabStop = False
        Me.PictureBoxSyncOut21_12.Visible = False
        '
        'PictureBoxSyncOut21_11
        '
        Me.PictureBoxSyncOut21_11.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut21_11.Location = New System.Drawing.Point(704, 6)
        Me.PictureBoxSyncOut21_11.Name = "PictureBoxSyncOut21_11"
        Me.PictureBoxSyncOut21_11.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut21_11.TabIndex = 125
        Me.PictureBoxSyncOut21_11.TabStop = False
        Me.PictureBoxSyncOut21_11.Visible = False
        '
        'PictureBoxSyncOut21_10
        '
        Me.PictureBoxSyncOut21_10.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut21_10.Location = New System.Drawing.Point(685, 6)
        Me.PictureBoxSyncOut21_10.Name = "PictureBoxSyncOut21_10"
        Me.PictureBoxSyncOut21_10.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut21_10.TabIndex = 124
        Me.PictureBoxSyncOut21_10.TabStop = False
        Me.PictureBoxSyncOut21_10.Visible = False
        '
        'PictureBoxSyncOut21_09
        '
        Me.PictureBoxSyncOut21_09.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut21_09.Location = New System.Drawing.Point(666, 6)
        Me.PictureBoxSyncOut21_09.Name = "PictureBoxSyncOut21_09"
        Me.PictureBoxSyncOut21_09.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut21_09.TabIndex = 126
        Me.PictureBoxSyncOut21_09.TabStop = False
        Me.PictureBoxSyncOut21_09.Visible = False
        '
        'PictureBoxSyncOut21_08
        '
        Me.PictureBoxSyncOut21_08.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut21_08.Location = New System.Drawing.Point(647, 6)
        Me.PictureBoxSyncOut21_08.Name = "PictureBoxSyncOut21_08"
        Me.PictureBoxSyncOut21_08.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut21_08.TabIndex = 128
        Me.PictureBoxSyncOut21_08.TabStop = False
        Me.PictureBoxSyncOut21_08.Visible = False
        '
        'PictureBoxSyncOut21_07
        '
        Me.PictureBoxSyncOut21_07.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut21_07.Location = New System.Drawing.Point(628, 6)
        Me.PictureBoxSyncOut21_07.Name = "PictureBoxSyncOut21_07"
        Me.PictureBoxSyncOut21_07.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut21_07.TabIndex = 127
        Me.PictureBoxSyncOut21_07.TabStop = False
        Me.PictureBoxSyncOut21_07.Visible = False
        '
        'PictureBoxSyncOut21_06
        '
        Me.PictureBoxSyncOut21_06.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut21_06.Location = New System.Drawing.Point(609, 6)
        Me.PictureBoxSyncOut21_06.Name = "PictureBoxSyncOut21_06"
        Me.PictureBoxSyncOut21_06.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut21_06.TabIndex = 123
        Me.PictureBoxSyncOut21_06.TabStop = False
        Me.PictureBoxSyncOut21_06.Visible = False
        '
        'PictureBoxSyncOut21_05
        '
        Me.PictureBoxSyncOut21_05.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut21_05.Location = New System.Drawing.Point(590, 6)
        Me.PictureBoxSyncOut21_05.Name = "PictureBoxSyncOut21_05"
        Me.PictureBoxSyncOut21_05.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut21_05.TabIndex = 120
        Me.PictureBoxSyncOut21_05.TabStop = False
        Me.PictureBoxSyncOut21_05.Visible = False
        '
        'PictureBoxSyncOut21_04
        '
        Me.PictureBoxSyncOut21_04.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut21_04.Location = New System.Drawing.Point(563, 6)
        Me.PictureBoxSyncOut21_04.Name = "PictureBoxSyncOut21_04"
        Me.PictureBoxSyncOut21_04.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut21_04.TabIndex = 121
        Me.PictureBoxSyncOut21_04.TabStop = False
        Me.PictureBoxSyncOut21_04.Visible = False
        '
        'PictureBoxSyncOut21_03
        '
        Me.PictureBoxSyncOut21_03.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut21_03.Location = New System.Drawing.Point(544, 6)
        Me.PictureBoxSyncOut21_03.Name = "PictureBoxSyncOut21_03"
        Me.PictureBoxSyncOut21_03.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut21_03.TabIndex = 119
        Me.PictureBoxSyncOut21_03.TabStop = False
        Me.PictureBoxSyncOut21_03.Visible = False
        '
        'PictureBoxSyncOut21_02
        '
        Me.PictureBoxSyncOut21_02.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut21_02.Location = New System.Drawing.Point(525, 6)
        Me.PictureBoxSyncOut21_02.Name = "PictureBoxSyncOut21_02"
        Me.PictureBoxSyncOut21_02.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut21_02.TabIndex = 118
        Me.PictureBoxSyncOut21_02.TabStop = False
        Me.PictureBoxSyncOut21_02.Visible = False
        '
        'PictureBoxSyncOut21_01
        '
        Me.PictureBoxSyncOut21_01.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut21_01.Location = New System.Drawing.Point(506, 6)
        Me.PictureBoxSyncOut21_01.Name = "PictureBoxSyncOut21_01"
        Me.PictureBoxSyncOut21_01.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut21_01.TabIndex = 117
        Me.PictureBoxSyncOut21_01.TabStop = False
        Me.PictureBoxSyncOut21_01.Visible = False
        '
        'ComboBoxInput21
        '
        Me.ComboBoxInput21.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxInput21.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxInput21.Items.AddRange(New Object() {"IN1", "IN2", "IN3", "IN4", "IN5", "IN6", "IN7", "IN8"})
        Me.ComboBoxInput21.Location = New System.Drawing.Point(52, 1)
        Me.ComboBoxInput21.Name = "ComboBoxInput21"
        Me.ComboBoxInput21.Size = New System.Drawing.Size(96, 22)
        Me.ComboBoxInput21.TabIndex = 2
        Me.ComboBoxInput21.TabStop = False
        '
        'LabelEventNo21
        '
        Me.LabelEventNo21.BackColor = System.Drawing.Color.Transparent
        Me.LabelEventNo21.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEventNo21.ForeColor = System.Drawing.Color.White
        Me.LabelEventNo21.Location = New System.Drawing.Point(14, 0)
        Me.LabelEventNo21.Name = "LabelEventNo21"
        Me.LabelEventNo21.Size = New System.Drawing.Size(48, 25)
        Me.LabelEventNo21.TabIndex = 0
        Me.LabelEventNo21.Text = "No.21"
        Me.LabelEventNo21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel29
        '
        Me.Panel29.BackgroundImage = My.Resources.Resources.EventLine2
        Me.Panel29.Controls.Add(Me.PictureBoxSyncOut20_12)
        Me.Panel29.Controls.Add(Me.PictureBoxSyncOut20_11)
        Me.Panel29.Controls.Add(Me.PictureBoxSyncOut20_10)
        Me.Panel29.Controls.Add(Me.PictureBoxSyncOut20_09)
        Me.Panel29.Controls.Add(Me.PictureBoxSyncOut20_08)
        Me.Panel29.Controls.Add(Me.PictureBoxSyncOut20_07)
        Me.Panel29.Controls.Add(Me.PictureBoxSyncOut20_06)
        Me.Panel29.Controls.Add(Me.PictureBoxSyncOut20_05)
        Me.Panel29.Controls.Add(Me.PictureBoxSyncOut20_04)
        Me.Panel29.Controls.Add(Me.PictureBoxSyncOut20_03)
        Me.Panel29.Controls.Add(Me.PictureBoxSyncOut20_02)
        Me.Panel29.Controls.Add(Me.PictureBoxSyncOut20_01)
        Me.Panel29.Controls.Add(Me.PictureBoxInOut208)
        Me.Panel29.Controls.Add(Me.PictureBoxInOut207)
        Me.Panel29.Controls.Add(Me.PictureBox1)
        Me.Panel29.Controls.Add(Me.PictureBoxInOut206)
        Me.Panel29.Controls.Add(Me.PictureBoxInOut205)
        Me.Panel29.Controls.Add(Me.PictureBoxInOut204)
        Me.Panel29.Controls.Add(Me.PictureBoxInOut203)
        Me.Panel29.Controls.Add(Me.PictureBoxInOut202)
        Me.Panel29.Controls.Add(Me.PictureBoxInOut201)
        Me.Panel29.Controls.Add(Me.ComboBoxTrigger20)
        Me.Panel29.Controls.Add(Me.LabelPriority20)
        Me.Panel29.Controls.Add(Me.ComboBoxInput20)
        Me.Panel29.Controls.Add(Me.LabelEventNo20)
        Me.Panel29.Location = New System.Drawing.Point(6, 678)
        Me.Panel29.Name = "Panel29"
        Me.Panel29.Size = New System.Drawing.Size(740, 25)
        Me.Panel29.TabIndex = 20
        '
        'PictureBoxSyncOut20_12
        '
        Me.PictureBoxSyncOut20_12.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut20_12.Location = New System.Drawing.Point(723, 6)
        Me.PictureBoxSyncOut20_12.Name = "PictureBoxSyncOut20_12"
        Me.PictureBoxSyncOut20_12.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut20_12.TabIndex = 122
        Me.PictureBoxSyncOut20_12.TabStop = False
        Me.PictureBoxSyncOut20_12.Visible = False
        '
        'PictureBoxSyncOut20_11
        '
        Me.PictureBoxSyncOut20_11.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut20_11.Location = New System.Drawing.Point(704, 6)
        Me.PictureBoxSyncOut20_11.Name = "PictureBoxSyncOut20_11"
        Me.PictureBoxSyncOut20_11.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut20_11.TabIndex = 125
        Me.PictureBoxSyncOut20_11.TabStop = False
        Me.PictureBoxSyncOut20_11.Visible = False
        '
        'PictureBoxSyncOut20_10
        '
        Me.PictureBoxSyncOut20_10.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut20_10.Location = New System.Drawing.Point(685, 6)
        Me.PictureBoxSyncOut20_10.Name = "PictureBoxSyncOut20_10"
        Me.PictureBoxSyncOut20_10.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut20_10.TabIndex = 124
        Me.PictureBoxSyncOut20_10.TabStop = False
        Me.PictureBoxSyncOut20_10.Visible = False
        '
        'PictureBoxSyncOut20_09
        '
        Me.PictureBoxSyncOut20_09.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut20_09.Location = New System.Drawing.Point(666, 6)
        Me.PictureBoxSyncOut20_09.Name = "PictureBoxSyncOut20_09"
        Me.PictureBoxSyncOut20_09.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut20_09.TabIndex = 126
        Me.PictureBoxSyncOut20_09.TabStop = False
        Me.PictureBoxSyncOut20_09.Visible = False
        '
        'PictureBoxSyncOut20_08
        '
        Me.PictureBoxSyncOut20_08.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut20_08.Location = New System.Drawing.Point(647, 6)
        Me.PictureBoxSyncOut20_08.Name = "PictureBoxSyncOut20_08"
        Me.PictureBoxSyncOut20_08.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut20_08.TabIndex = 128
        Me.PictureBoxSyncOut20_08.TabStop = False
        Me.PictureBoxSyncOut20_08.Visible = False
        '
        'PictureBoxSyncOut20_07
        '
        Me.PictureBoxSyncOut20_07.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut20_07.Location = New System.Drawing.Point(628, 6)
        Me.PictureBoxSyncOut20_07.Name = "PictureBoxSyncOut20_07"
        Me.PictureBoxSyncOut20_07.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut20_07.TabIndex = 127
        Me.PictureBoxSyncOut20_07.TabStop = False
        Me.PictureBoxSyncOut20_07.Visible = False
        '
        'PictureBoxSyncOut20_06
        '
        Me.PictureBoxSyncOut20_06.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut20_06.Location = New System.Drawing.Point(609, 6)
        Me.PictureBoxSyncOut20_06.Name = "PictureBoxSyncOut20_06"
        Me.PictureBoxSyncOut20_06.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut20_06.TabIndex = 123
        Me.PictureBoxSyncOut20_06.TabStop = False
        Me.PictureBoxSyncOut20_06.Visible = False
        '
        'PictureBoxSyncOut20_05
        '
        Me.PictureBoxSyncOut20_05.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut20_05.Location = New System.Drawing.Point(590, 6)
        Me.PictureBoxSyncOut20_05.Name = "PictureBoxSyncOut20_05"
        Me.PictureBoxSyncOut20_05.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut20_05.TabIndex = 120
        Me.PictureBoxSyncOut20_05.TabStop = False
        Me.PictureBoxSyncOut20_05.Visible = False
        '
        'PictureBoxSyncOut20_04
        '
        Me.PictureBoxSyncOut20_04.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut20_04.Location = New System.Drawing.Point(563, 6)
        Me.PictureBoxSyncOut20_04.Name = "PictureBoxSyncOut20_04"
        Me.PictureBoxSyncOut20_04.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut20_04.TabIndex = 121
        Me.PictureBoxSyncOut20_04.TabStop = False
        Me.PictureBoxSyncOut20_04.Visible = False
        '
        'PictureBoxSyncOut20_03
        '
        Me.PictureBoxSyncOut20_03.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut20_03.Location = New System.Drawing.Point(544, 6)
        Me.PictureBoxSyncOut20_03.Name = "PictureBoxSyncOut20_03"
        Me.PictureBoxSyncOut20_03.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut20_03.TabIndex = 119
        Me.PictureBoxSyncOut20_03.TabStop = False
        Me.PictureBoxSyncOut20_03.Visible = False
        '
        'PictureBoxSyncOut20_02
        '
        Me.PictureBoxSyncOut20_02.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut20_02.Location = New System.Drawing.Point(525, 6)
        Me.PictureBoxSyncOut20_02.Name = "PictureBoxSyncOut20_02"
        Me.PictureBoxSyncOut20_02.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut20_02.TabIndex = 118
        Me.PictureBoxSyncOut20_02.TabStop = False
        Me.PictureBoxSyncOut20_02.Visible = False
        '
        'PictureBoxSyncOut20_01
        '
        Me.PictureBoxSyncOut20_01.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut20_01.Location = New System.Drawing.Point(506, 6)
        Me.PictureBoxSyncOut20_01.Name = "PictureBoxSyncOut20_01"
        Me.PictureBoxSyncOut20_01.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut20_01.TabIndex = 117
        Me.PictureBoxSyncOut20_01.TabStop = False
        Me.PictureBoxSyncOut20_01.Visible = False
        '
        'PictureBoxInOut208
        '
        Me.PictureBoxInOut208.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut208.Location = New System.Drawing.Point(471, 6)
        Me.PictureBoxInOut208.Name = "PictureBoxInOut208"
        Me.PictureBoxInOut208.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut208.TabIndex = 116
        Me.PictureBoxInOut208.TabStop = False
        Me.PictureBoxInOut208.Visible = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.White
        Me.PictureBox1.Location = New System.Drawing.Point(417, 6)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(12, 12)
        Me.PictureBox1.TabIndex = 114
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.Visible = False
        '
        'PictureBoxInOut225
        '
        Me.PictureBoxInOut225.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut225.Location = New System.Drawing.Point(390, 6)
        Me.PictureBoxInOut225.Name = "PictureBoxInOut225"
        Me.PictureBoxInOut225.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut225.TabIndex = 113
        Me.PictureBoxInOut225.TabStop = False
        Me.PictureBoxInOut225.Visible = False
        '
        'PictureBoxInOut222
        '
        Me.PictureBoxInOut222.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut222.Location = New System.Drawing.Point(309, 6)
        Me.PictureBoxInOut222.Name = "PictureBoxInOut222"
        Me.PictureBoxInOut222.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut222.TabIndex = 110
        Me.PictureBoxInOut222.TabStop = False
        Me.PictureBoxInOut222.Visible = False
        '
        'Panel27
        '
        Me.Panel27.BackgroundImage = My.Resources.Resources.EventLine2
        Me.Panel27.Controls.Add(Me.PictureBoxSyncOut22_12)
        Me.Panel27.Controls.Add(Me.PictureBoxSyncOut22_11)
        Me.Panel27.Controls.Add(Me.PictureBoxSyncOut22_10)
        Me.Panel27.Controls.Add(Me.PictureBoxSyncOut22_09)
        Me.Panel27.Controls.Add(Me.PictureBoxSyncOut22_08)
        Me.Panel27.Controls.Add(Me.PictureBoxSyncOut22_07)
        Me.Panel27.Controls.Add(Me.PictureBoxSyncOut22_06)
        Me.Panel27.Controls.Add(Me.PictureBoxSyncOut22_05)
        Me.Panel27.Controls.Add(Me.PictureBoxSyncOut22_04)
        Me.Panel27.Controls.Add(Me.PictureBoxSyncOut22_03)
        Me.Panel27.Controls.Add(Me.PictureBoxSyncOut22_02)
    End Sub
End Class
