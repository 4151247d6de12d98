Partial Class UserControlPaging
    Inherits System.Windows.Forms.UserControl

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart10()
        Me.PictureBoxInOut127.Location = New System.Drawing.Point(444, 6)
        Me.PictureBoxInOut127.Name = "PictureBoxInOut127"
        Me.PictureBoxInOut127.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut127.TabIndex = 115
        Me.PictureBoxInOut127.TabStop = False
        Me.PictureBoxInOut127.Visible = False
        '
        'PictureBoxInOut126
        '
        Me.PictureBoxInOut126.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut126.Location = New System.Drawing.Point(417, 6)
        Me.PictureBoxInOut126.Name = "PictureBoxInOut126"
        Me.PictureBoxInOut126.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut126.TabIndex = 114
        Me.PictureBoxInOut126.TabStop = False
        Me.PictureBoxInOut126.Visible = False
        '
        'PictureBoxInOut116
        '
        Me.PictureBoxInOut116.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut116.Location = New System.Drawing.Point(417, 6)
        Me.PictureBoxInOut116.Name = "PictureBoxInOut116"
        Me.PictureBoxInOut116.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut116.TabIndex = 114
        Me.PictureBoxInOut116.TabStop = False
        Me.PictureBoxInOut116.Visible = False
        '
        'PictureBoxInOut114
        '
        Me.PictureBoxInOut114.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut114.Location = New System.Drawing.Point(363, 6)
        Me.PictureBoxInOut114.Name = "PictureBoxInOut114"
        Me.PictureBoxInOut114.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut114.TabIndex = 112
        Me.PictureBoxInOut114.TabStop = False
        Me.PictureBoxInOut114.Visible = False
        '
        'PictureBoxInOut125
        '
        Me.PictureBoxInOut125.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut125.Location = New System.Drawing.Point(390, 6)
        Me.PictureBoxInOut125.Name = "PictureBoxInOut125"
        Me.PictureBoxInOut125.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut125.TabIndex = 113
        Me.PictureBoxInOut125.TabStop = False
        Me.PictureBoxInOut125.Visible = False
        '
        'PictureBoxInOut124
        '
        Me.PictureBoxInOut124.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut124.Location = New System.Drawing.Point(363, 6)
        Me.PictureBoxInOut124.Name = "PictureBoxInOut124"
        Me.PictureBoxInOut124.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut124.TabIndex = 112
        Me.PictureBoxInOut124.TabStop = False
        Me.PictureBoxInOut124.Visible = False
        '
        'PictureBoxInOut115
        '
        Me.PictureBoxInOut115.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut115.Location = New System.Drawing.Point(390, 6)
        Me.PictureBoxInOut115.Name = "PictureBoxInOut115"
        Me.PictureBoxInOut115.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut115.TabIndex = 113
        Me.PictureBoxInOut115.TabStop = False
        Me.PictureBoxInOut115.Visible = False
        '
        'PictureBoxInOut123
        '
        Me.PictureBoxInOut123.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut123.Location = New System.Drawing.Point(336, 6)
        Me.PictureBoxInOut123.Name = "PictureBoxInOut123"
        Me.PictureBoxInOut123.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut123.TabIndex = 111
        Me.PictureBoxInOut123.TabStop = False
        Me.PictureBoxInOut123.Visible = False
        '
        'PictureBoxInOut122
        '
        Me.PictureBoxInOut122.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut122.Location = New System.Drawing.Point(309, 6)
        Me.PictureBoxInOut122.Name = "PictureBoxInOut122"
        Me.PictureBoxInOut122.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut122.TabIndex = 110
        Me.PictureBoxInOut122.TabStop = False
        Me.PictureBoxInOut122.Visible = False
        '
        'Panel22
        '
        Me.Panel22.BackgroundImage = Global.A9000M2.My.Resources.Resources.EventLine1
        Me.Panel22.Controls.Add(Me.PictureBoxSyncOut11_12)
        Me.Panel22.Controls.Add(Me.PictureBoxSyncOut11_11)
        Me.Panel22.Controls.Add(Me.PictureBoxSyncOut11_10)
        Me.Panel22.Controls.Add(Me.PictureBoxSyncOut11_09)
        Me.Panel22.Controls.Add(Me.PictureBoxSyncOut11_08)
        Me.Panel22.Controls.Add(Me.PictureBoxSyncOut11_07)
        Me.Panel22.Controls.Add(Me.PictureBoxSyncOut11_06)
        Me.Panel22.Controls.Add(Me.PictureBoxSyncOut11_05)
        Me.Panel22.Controls.Add(Me.PictureBoxSyncOut11_04)
        Me.Panel22.Controls.Add(Me.PictureBoxSyncOut11_03)
        Me.Panel22.Controls.Add(Me.PictureBoxSyncOut11_02)
        Me.Panel22.Controls.Add(Me.PictureBoxSyncOut11_01)
        Me.Panel22.Controls.Add(Me.PictureBoxInOut118)
        Me.Panel22.Controls.Add(Me.PictureBoxInOut117)
        Me.Panel22.Controls.Add(Me.PictureBoxInOut116)
        Me.Panel22.Controls.Add(Me.PictureBoxInOut115)
        Me.Panel22.Controls.Add(Me.PictureBoxInOut114)
        Me.Panel22.Controls.Add(Me.PictureBoxInOut113)
        Me.Panel22.Controls.Add(Me.PictureBoxInOut112)
        Me.Panel22.Controls.Add(Me.PictureBoxInOut111)
        Me.Panel22.Controls.Add(Me.ComboBoxTrigger11)
        Me.Panel22.Controls.Add(Me.LabelPriority11)
        Me.Panel22.Controls.Add(Me.ComboBoxInput11)
        Me.Panel22.Controls.Add(Me.LabelEventNo11)
        Me.Panel22.Location = New System.Drawing.Point(6, 390)
        Me.Panel22.Name = "Panel22"
        Me.Panel22.Size = New System.Drawing.Size(740, 25)
        Me.Panel22.TabIndex = 11
        '
        'PictureBoxSyncOut11_12
        '
        Me.PictureBoxSyncOut11_12.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut11_12.Location = New System.Drawing.Point(723, 6)
        Me.PictureBoxSyncOut11_12.Name = "PictureBoxSyncOut11_12"
        Me.PictureBoxSyncOut11_12.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut11_12.TabIndex = 122
        Me.PictureBoxSyncOut11_12.TabStop = False
        Me.PictureBoxSyncOut11_12.Visible = False
        '
        'PictureBoxSyncOut11_11
        '
        Me.PictureBoxSyncOut11_11.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut11_11.Location = New System.Drawing.Point(704, 6)
        Me.PictureBoxSyncOut11_11.Name = "PictureBoxSyncOut11_11"
        Me.PictureBoxSyncOut11_11.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut11_11.TabIndex = 125
        Me.PictureBoxSyncOut11_11.TabStop = False
        Me.PictureBoxSyncOut11_11.Visible = False
        '
        'PictureBoxSyncOut11_10
        '
        Me.PictureBoxSyncOut11_10.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut11_10.Location = New System.Drawing.Point(685, 6)
        Me.PictureBoxSyncOut11_10.Name = "PictureBoxSyncOut11_10"
        Me.PictureBoxSyncOut11_10.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut11_10.TabIndex = 124
        Me.PictureBoxSyncOut11_10.TabStop = False
        Me.PictureBoxSyncOut11_10.Visible = False
        '
        'PictureBoxSyncOut11_09
        '
        Me.PictureBoxSyncOut11_09.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut11_09.Location = New System.Drawing.Point(666, 6)
        Me.PictureBoxSyncOut11_09.Name = "PictureBoxSyncOut11_09"
        Me.PictureBoxSyncOut11_09.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut11_09.TabIndex = 126
        Me.PictureBoxSyncOut11_09.TabStop = False
        Me.PictureBoxSyncOut11_09.Visible = False
        '
        'PictureBoxSyncOut11_08
        '
        Me.PictureBoxSyncOut11_08.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut11_08.Location = New System.Drawing.Point(647, 6)
        Me.PictureBoxSyncOut11_08.Name = "PictureBoxSyncOut11_08"
        Me.PictureBoxSyncOut11_08.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut11_08.TabIndex = 128
        Me.PictureBoxSyncOut11_08.TabStop = False
        Me.PictureBoxSyncOut11_08.Visible = False
        '
        'PictureBoxSyncOut11_07
        '
        Me.PictureBoxSyncOut11_07.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut11_07.Location = New System.Drawing.Point(628, 6)
        Me.PictureBoxSyncOut11_07.Name = "PictureBoxSyncOut11_07"
        Me.PictureBoxSyncOut11_07.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut11_07.TabIndex = 127
        Me.PictureBoxSyncOut11_07.TabStop = False
        Me.PictureBoxSyncOut11_07.Visible = False
        '
        'PictureBoxSyncOut11_06
        '
        Me.PictureBoxSyncOut11_06.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut11_06.Location = New System.Drawing.Point(609, 6)
        Me.PictureBoxSyncOut11_06.Name = "PictureBoxSyncOut11_06"
        Me.PictureBoxSyncOut11_06.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut11_06.TabIndex = 123
        Me.PictureBoxSyncOut11_06.TabStop = False
        Me.PictureBoxSyncOut11_06.Visible = False
        '
        'PictureBoxSyncOut11_05
        '
        Me.PictureBoxSyncOut11_05.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut11_05.Location = New System.Drawing.Point(590, 6)
        Me.PictureBoxSyncOut11_05.Name = "PictureBoxSyncOut11_05"
        Me.PictureBoxSyncOut11_05.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut11_05.TabIndex = 120
        Me.PictureBoxSyncOut11_05.TabStop = False
        Me.PictureBoxSyncOut11_05.Visible = False
        '
        'PictureBoxSyncOut11_04
        '
        Me.PictureBoxSyncOut11_04.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut11_04.Location = New System.Drawing.Point(563, 6)
        Me.PictureBoxSyncOut11_04.Name = "PictureBoxSyncOut11_04"
        Me.PictureBoxSyncOut11_04.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut11_04.TabIndex = 121
        Me.PictureBoxSyncOut11_04.TabStop = False
        Me.PictureBoxSyncOut11_04.Visible = False
        '
        'PictureBoxSyncOut11_03
        '
        Me.PictureBoxSyncOut11_03.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut11_03.Location = New System.Drawing.Point(544, 6)
        Me.PictureBoxSyncOut11_03.Name = "PictureBoxSyncOut11_03"
        Me.PictureBoxSyncOut11_03.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut11_03.TabIndex = 119
        Me.PictureBoxSyncOut11_03.TabStop = False
        Me.PictureBoxSyncOut11_03.Visible = False
        '
        'PictureBoxSyncOut11_02
        '
        Me.PictureBoxSyncOut11_02.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut11_02.Location = New System.Drawing.Point(525, 6)
        Me.PictureBoxSyncOut11_02.Name = "PictureBoxSyncOut11_02"
        Me.PictureBoxSyncOut11_02.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut11_02.TabIndex = 118
        Me.PictureBoxSyncOut11_02.TabStop = False
        Me.PictureBoxSyncOut11_02.Visible = False
        '
        'PictureBoxSyncOut11_01
        '
        Me.PictureBoxSyncOut11_01.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut11_01.Location = New System.Drawing.Point(506, 6)
        Me.PictureBoxSyncOut11_01.Name = "PictureBoxSyncOut11_01"
        Me.PictureBoxSyncOut11_01.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut11_01.TabIndex = 117
        Me.PictureBoxSyncOut11_01.TabStop = False
        Me.PictureBoxSyncOut11_01.Visible = False
        '
        'PictureBoxInOut112
        '
        Me.PictureBoxInOut112.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut112.Location = New System.Drawing.Point(309, 6)
        Me.PictureBoxInOut112.Name = "PictureBoxInOut112"
        Me.PictureBoxInOut112.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut112.TabIndex = 110
        Me.PictureBoxInOut112.TabStop = False
        Me.PictureBoxInOut112.Visible = False
        '
        'PictureBoxInOut111
        '
        Me.PictureBoxInOut111.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut111.Location = New System.Drawing.Point(282, 6)
        Me.PictureBoxInOut111.Name = "PictureBoxInOut111"
        Me.PictureBoxInOut111.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut111.TabIndex = 109
        Me.PictureBoxInOut111.TabStop = False
        Me.PictureBoxInOut111.Visible = False
        '
        'ComboBoxTrigger11
        '
        Me.ComboBoxTrigger11.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxTrigger11.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxTrigger11.Items.AddRange(New Object() {"NONE", "VOX", "C-IN1", "C-IN2", "C-IN3", "C-IN4", "C-IN5", "C-IN6", "C-IN7", "C-IN8", "C-IN9", "C-IN10", "C-IN11", "C-IN12"})
        Me.ComboBoxTrigger11.Location = New System.Drawing.Point(185, 1)
        Me.ComboBoxTrigger11.Name = "ComboBoxTrigger11"
        Me.ComboBoxTrigger11.Size = New System.Drawing.Size(89, 22)
        Me.ComboBoxTrigger11.TabIndex = 4
        Me.ComboBoxTrigger11.TabStop = False
        Me.ComboBoxTrigger11.Visible = False
        '
        'LabelPriority11
        '
        Me.LabelPriority11.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelPriority11.ForeColor = System.Drawing.Color.White
        Me.LabelPriority11.Image = Global.A9000M2.My.Resources.Resources.PriorityBox
        Me.LabelPriority11.Location = New System.Drawing.Point(152, 3)
        Me.LabelPriority11.Name = "LabelPriority11"
        Me.LabelPriority11.Size = New System.Drawing.Size(29, 19)
        Me.LabelPriority11.TabIndex = 3
        Me.LabelPriority11.Text = "1"
        Me.LabelPriority11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelPriority11.Visible = False
        '
        'ComboBoxInput11
        '
        Me.ComboBoxInput11.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxInput11.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxInput11.Items.AddRange(New Object() {"IN1", "IN2", "IN3", "IN4", "IN5", "IN6", "IN7", "IN8"})
        Me.ComboBoxInput11.Location = New System.Drawing.Point(52, 1)
        Me.ComboBoxInput11.Name = "ComboBoxInput11"
        Me.ComboBoxInput11.Size = New System.Drawing.Size(96, 22)
        Me.ComboBoxInput11.TabIndex = 2
        Me.ComboBoxInput11.TabStop = False
        '
        'LabelEventNo11
        '
        Me.LabelEventNo11.BackColor = System.Drawing.Color.Transparent
        Me.LabelEventNo11.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEventNo11.ForeColor = System.Drawing.Color.White
        Me.LabelEventNo11.Location = New System.Drawing.Point(14, 0)
        Me.LabelEventNo11.Name = "LabelEventNo11"
        Me.LabelEventNo11.Size = New System.Drawing.Size(48, 25)
        Me.LabelEventNo11.TabIndex = 0
        Me.LabelEventNo11.Text = "No.11"
        Me.LabelEventNo11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelEventNo14
        '
        Me.LabelEventNo14.BackColor = System.Drawing.Color.Transparent
        Me.LabelEventNo14.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEventNo14.ForeColor = System.Drawing.Color.White
        Me.LabelEventNo14.Location = New System.Drawing.Point(14, 0)
        Me.LabelEventNo14.Name = "LabelEventNo14"
        Me.LabelEventNo14.Size = New System.Drawing.Size(48, 25)
        Me.LabelEventNo14.TabIndex = 0
        Me.LabelEventNo14.Text = "No.14"
        Me.LabelEventNo14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel21
        '
        Me.Panel21.BackgroundImage = Global.A9000M2.My.Resources.Resources.EventLine2
        Me.Panel21.Controls.Add(Me.PictureBoxSyncOut12_12)
        Me.Panel21.Controls.Add(Me.PictureBoxSyncOut12_11)
        Me.Panel21.Controls.Add(Me.PictureBoxSyncOut12_10)
        Me.Panel21.Controls.Add(Me.PictureBoxSyncOut12_09)
        Me.Panel21.Controls.Add(Me.PictureBoxSyncOut12_08)
        Me.Panel21.Controls.Add(Me.PictureBoxSyncOut12_07)
        Me.Panel21.Controls.Add(Me.PictureBoxSyncOut12_06)
        Me.Panel21.Controls.Add(Me.PictureBoxSyncOut12_05)
        Me.Panel21.Controls.Add(Me.PictureBoxSyncOut12_04)
        Me.Panel21.Controls.Add(Me.PictureBoxSyncOut12_03)
        Me.Panel21.Controls.Add(Me.PictureBoxSyncOut12_02)
        Me.Panel21.Controls.Add(Me.PictureBoxSyncOut12_01)
        Me.Panel21.Controls.Add(Me.PictureBoxInOut128)
        Me.Panel21.Controls.Add(Me.PictureBoxInOut127)
        Me.Panel21.Controls.Add(Me.PictureBoxInOut126)
        Me.Panel21.Controls.Add(Me.PictureBoxInOut125)
        Me.Panel21.Controls.Add(Me.PictureBoxInOut124)
        Me.Panel21.Controls.Add(Me.PictureBoxInOut123)
        Me.Panel21.Controls.Add(Me.PictureBoxInOut122)
        Me.Panel21.Controls.Add(Me.PictureBoxInOut121)
        Me.Panel21.Controls.Add(Me.ComboBoxTrigger12)
        Me.Panel21.Controls.Add(Me.LabelPriority12)
        Me.Panel21.Controls.Add(Me.ComboBoxInput12)
        Me.Panel21.Controls.Add(Me.LabelEventNo12)
        Me.Panel21.Location = New System.Drawing.Point(6, 422)
        Me.Panel21.Name = "Panel21"
        Me.Panel21.Size = New System.Drawing.Size(740, 25)
        Me.Panel21.TabIndex = 12
        '
        'PictureBoxSyncOut12_12
        '
        Me.PictureBoxSyncOut12_12.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut12_12.Location = New System.Drawing.Point(723, 6)
        Me.PictureBoxSyncOut12_12.Name = "PictureBoxSyncOut12_12"
        Me.PictureBoxSyncOut12_12.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut12_12.TabIndex = 122
        Me.PictureBoxSyncOut12_12.TabStop = False
        Me.PictureBoxSyncOut12_12.Visible = False
        '
        'PictureBoxSyncOut12_11
        '
        Me.PictureBoxSyncOut12_11.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut12_11.Location = New System.Drawing.Point(704, 6)
        Me.PictureBoxSyncOut12_11.Name = "PictureBoxSyncOut12_11"
        Me.PictureBoxSyncOut12_11.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut12_11.TabIndex = 125
        Me.PictureBoxSyncOut12_11.TabStop = False
        Me.PictureBoxSyncOut12_11.Visible = False
        '
        'PictureBoxSyncOut12_10
        '
        Me.PictureBoxSyncOut12_10.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut12_10.Location = New System.Drawing.Point(685, 6)
        Me.PictureBoxSyncOut12_10.Name = "PictureBoxSyncOut12_10"
        Me.PictureBoxSyncOut12_10.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut12_10.TabIndex = 124
        Me.PictureBoxSyncOut12_10.TabStop = False
        Me.PictureBoxSyncOut12_10.Visible = False
        '
        'PictureBoxSyncOut12_09
        '
        Me.PictureBoxSyncOut12_09.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut12_09.Location = New System.Drawing.Point(666, 6)
        Me.PictureBoxSyncOut12_09.Name = "PictureBoxSyncOut12_09"
        Me.PictureBoxSyncOut12_09.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut12_09.TabIndex = 126
        Me.PictureBoxSyncOut12_09.TabStop = False
        Me.PictureBoxSyncOut12_09.Visible = False
        '
        'PictureBoxSyncOut12_08
        '
        Me.PictureBoxSyncOut12_08.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut12_08.Location = New System.Drawing.Point(647, 6)
        Me.PictureBoxSyncOut12_08.Name = "PictureBoxSyncOut12_08"
        Me.PictureBoxSyncOut12_08.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut12_08.TabIndex = 128
        Me.PictureBoxSyncOut12_08.TabStop = False
        Me.PictureBoxSyncOut12_08.Visible = False
        '
        'PictureBoxSyncOut12_07
        '
        Me.PictureBoxSyncOut12_07.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut12_07.Location = New System.Drawing.Point(628, 6)
        Me.PictureBoxSyncOut12_07.Name = "PictureBoxSyncOut12_07"
        Me.PictureBoxSyncOut12_07.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut12_07.TabIndex = 127
        Me.PictureBoxSyncOut12_07.TabStop = False
        Me.PictureBoxSyncOut12_07.Visible = False
        '
        'PictureBoxSyncOut12_06
        '
        Me.PictureBoxSyncOut12_06.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut12_06.Location = New System.Drawing.Point(609, 6)
        Me.PictureBoxSyncOut12_06.Name = "PictureBoxSyncOut12_06"
        Me.PictureBoxSyncOut12_06.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut12_06.TabIndex = 123
        Me.PictureBoxSyncOut12_06.TabStop = False
        Me.PictureBoxSyncOut12_06.Visible = False
        '
        'PictureBoxSyncOut12_05
        '
        Me.PictureBoxSyncOut12_05.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut12_05.Location = New System.Drawing.Point(590, 6)
        Me.PictureBoxSyncOut12_05.Name = "PictureBoxSyncOut12_05"
        Me.PictureBoxSyncOut12_05.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut12_05.TabIndex = 120
        Me.PictureBoxSyncOut12_05.TabStop = False
        Me.PictureBoxSyncOut12_05.Visible = False
        '
        'PictureBoxSyncOut12_04
        '
        Me.PictureBoxSyncOut12_04.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut12_04.Location = New System.Drawing.Point(563, 6)
        Me.PictureBoxSyncOut12_04.Name = "PictureBoxSyncOut12_04"
        Me.PictureBoxSyncOut12_04.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut12_04.TabIndex = 121
        Me.PictureBoxSyncOut12_04.TabStop = False
        Me.PictureBoxSyncOut12_04.Visible = False
        '
        'PictureBoxSyncOut12_03
        '
        Me.PictureBoxSyncOut12_03.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut12_03.Location = New System.Drawing.Point(544, 6)
        Me.PictureBoxSyncOut12_03.Name = "PictureBoxSyncOut12_03"
        Me.PictureBoxSyncOut12_03.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut12_03.TabIndex = 119
        Me.PictureBoxSyncOut12_03.TabStop = False
        Me.PictureBoxSyncOut12_03.Visible = False
        '
        'PictureBoxSyncOut12_02
        '
        Me.PictureBoxSyncOut12_02.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut12_02.Location = New System.Drawing.Point(525, 6)
        Me.PictureBoxSyncOut12_02.Name = "PictureBoxSyncOut12_02"
        Me.PictureBoxSyncOut12_02.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut12_02.TabIndex = 118
        Me.PictureBoxSyncOut12_02.TabStop = False
        Me.PictureBoxSyncOut12_02.Visible = False
        '
        'PictureBoxSyncOut12_01
        '
        Me.PictureBoxSyncOut12_01.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut12_01.Location = New System.Drawing.Point(506, 6)
        Me.PictureBoxSyncOut12_01.Name = "PictureBoxSyncOut12_01"
        Me.PictureBoxSyncOut12_01.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut12_01.TabIndex = 117
        Me.PictureBoxSyncOut12_01.TabStop = False
        Me.PictureBoxSyncOut12_01.Visible = False
        '
        'PictureBoxInOut121
        '
        Me.PictureBoxInOut121.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut121.Location = New System.Drawing.Point(282, 6)
        Me.PictureBoxInOut121.Name = "PictureBoxInOut121"
        Me.PictureBoxInOut121.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut121.TabIndex = 109
        Me.PictureBoxInOut121.TabStop = False
        Me.PictureBoxInOut121.Visible = False
        '
        'ComboBoxTrigger12
        '
        Me.ComboBoxTrigger12.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxTrigger12.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxTrigger12.Items.AddRange(New Object() {"NONE", "VOX", "C-IN1", "C-IN2", "C-IN3", "C-IN4", "C-IN5", "C-IN6", "C-IN7", "C-IN8", "C-IN9", "C-IN10", "C-IN11", "C-IN12"})
        Me.ComboBoxTrigger12.Location = New System.Drawing.Point(185, 1)
        Me.ComboBoxTrigger12.Name = "ComboBoxTrigger12"
        Me.ComboBoxTrigger12.Size = New System.Drawing.Size(89, 22)
        Me.ComboBoxTrigger12.TabIndex = 4
        Me.ComboBoxTrigger12.TabStop = False
        Me.ComboBoxTrigger12.Visible = False
        '
        'LabelPriority12
        '
        Me.LabelPriority12.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelPriority12.ForeColor = System.Drawing.Color.White
        Me.LabelPriority12.Image = Global.A9000M2.My.Resources.Resources.PriorityBox
        Me.LabelPriority12.Location = New System.Drawing.Point(152, 3)
        Me.LabelPriority12.Name = "LabelPriority12"
        Me.LabelPriority12.Size = New System.Drawing.Size(29, 19)
        Me.LabelPriority12.TabIndex = 3
        Me.LabelPriority12.Text = "1"
        Me.LabelPriority12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelPriority12.Visible = False
        '
        'ComboBoxInput12
        '
        Me.ComboBoxInput12.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxInput12.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxInput12.Items.AddRange(New Object() {"IN1", "IN2", "IN3", "IN4", "IN5", "IN6", "IN7", "IN8"})
        Me.ComboBoxInput12.Location = New System.Drawing.Point(52, 1)
        Me.ComboBoxInput12.Name = "ComboBoxInput12"
        Me.ComboBoxInput12.Size = New System.Drawing.Size(96, 22)
        Me.ComboBoxInput12.TabIndex = 2
        Me.ComboBoxInput12.TabStop = False
        '
        'LabelEventNo12
        '
        Me.LabelEventNo12.BackColor = System.Drawing.Color.Transparent
        Me.LabelEventNo12.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEventNo12.ForeColor = System.Drawing.Color.White
        Me.LabelEventNo12.Location = New System.Drawing.Point(14, 0)
        Me.LabelEventNo12.Name = "LabelEventNo12"
        Me.LabelEventNo12.Size = New System.Drawing.Size(48, 25)
        Me.LabelEventNo12.TabIndex = 0
        Me.LabelEventNo12.Text = "No.12"
        Me.LabelEventNo12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel20
        '
        Me.Panel20.BackgroundImage = Global.A9000M2.My.Resources.Resources.EventLine1
        Me.Panel20.Controls.Add(Me.PictureBoxSyncOut13_12)
        Me.Panel20.Controls.Add(Me.PictureBoxSyncOut13_11)
        Me.Panel20.Controls.Add(Me.PictureBoxSyncOut13_10)
        Me.Panel20.Controls.Add(Me.PictureBoxSyncOut13_09)
        Me.Panel20.Controls.Add(Me.PictureBoxSyncOut13_08)
        Me.Panel20.Controls.Add(Me.PictureBoxSyncOut13_07)
        Me.Panel20.Controls.Add(Me.PictureBoxSyncOut13_06)
        Me.Panel20.Controls.Add(Me.PictureBoxSyncOut13_05)
        Me.Panel20.Controls.Add(Me.PictureBoxSyncOut13_04)
        Me.Panel20.Controls.Add(Me.PictureBoxSyncOut13_03)
        Me.Panel20.Controls.Add(Me.PictureBoxSyncOut13_02)
        Me.Panel20.Controls.Add(Me.PictureBoxSyncOut13_01)
        Me.Panel20.Controls.Add(Me.PictureBoxInOut138)
        Me.Panel20.Controls.Add(Me.PictureBoxInOut137)
        Me.Panel20.Controls.Add(Me.PictureBoxInOut136)
        Me.Panel20.Controls.Add(Me.PictureBoxInOut135)
        Me.Panel20.Controls.Add(Me.PictureBoxInOut134)
        Me.Panel20.Controls.Add(Me.PictureBoxInOut133)
        Me.Panel20.Controls.Add(Me.PictureBoxInOut132)
        Me.Panel20.Controls.Add(Me.PictureBoxInOut131)
        Me.Panel20.Controls.Add(Me.ComboBoxTrigger13)
        Me.Panel20.Controls.Add(Me.LabelPriority13)
        Me.Panel20.Controls.Add(Me.ComboBoxInput13)
        Me.Panel20.Controls.Add(Me.LabelEventNo13)
        Me.Panel20.Location = New System.Drawing.Point(6, 454)
        Me.Panel20.Name = "Panel20"
        Me.Panel20.Size = New System.Drawing.Size(740, 25)
        Me.Panel20.TabIndex = 13
        '
        'PictureBoxSyncOut13_12
        '
        Me.PictureBoxSyncOut13_12.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut13_12.Location = New System.Drawing.Point(723, 6)
        Me.PictureBoxSyncOut13_12.Name = "PictureBoxSyncOut13_12"
        Me.PictureBoxSyncOut13_12.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut13_12.TabIndex = 122
        Me.PictureBoxSyncOut13_12.TabStop = False
        Me.PictureBoxSyncOut13_12.Visible = False
        '
        'PictureBoxSyncOut13_11
        '
        Me.PictureBoxSyncOut13_11.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut13_11.Location = New System.Drawing.Point(704, 6)
        Me.PictureBoxSyncOut13_11.Name = "PictureBoxSyncOut13_11"
        Me.PictureBoxSyncOut13_11.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut13_11.TabIndex = 125
        Me.PictureBoxSyncOut13_11.TabStop = False
        Me.PictureBoxSyncOut13_11.Visible = False
        '
        'PictureBoxSyncOut13_10
        '
        Me.PictureBoxSyncOut13_10.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut13_10.Location = New System.Drawing.Point(685, 6)
        Me.PictureBoxSyncOut13_10.Name = "PictureBoxSyncOut13_10"
        Me.PictureBoxSyncOut13_10.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut13_10.TabIndex = 124
        Me.PictureBoxSyncOut13_10.TabStop = False
        Me.PictureBoxSyncOut13_10.Visible = False
        '
        'PictureBoxSyncOut13_09
        '
        Me.PictureBoxSyncOut13_09.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut13_09.Location = New System.Drawing.Point(666, 6)
        Me.PictureBoxSyncOut13_09.Name = "PictureBoxSyncOut13_09"
        Me.PictureBoxSyncOut13_09.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut13_09.TabIndex = 126
        Me.PictureBoxSyncOut13_09.TabStop = False
        Me.PictureBoxSyncOut13_09.Visible = False
        '
        'PictureBoxSyncOut13_08
        '
        Me.PictureBoxSyncOut13_08.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut13_08.Location = New System.Drawing.Point(647, 6)
        Me.PictureBoxSyncOut13_08.Name = "PictureBoxSyncOut13_08"
        Me.PictureBoxSyncOut13_08.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut13_08.TabIndex = 128
        Me.PictureBoxSyncOut13_08.TabStop = False
        Me.PictureBoxSyncOut13_08.Visible = False
        '
        'PictureBoxSyncOut13_07
        '
        Me.PictureBoxSyncOut13_07.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut13_07.Location = New System.Drawing.Point(628, 6)
        Me.PictureBoxSyncOut13_07.Name = "PictureBoxSyncOut13_07"
        Me.PictureBoxSyncOut13_07.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut13_07.TabIndex = 127
        Me.PictureBoxSyncOut13_07.TabStop = False
        Me.PictureBoxSyncOut13_07.Visible = False
        '
        'PictureBoxSyncOut13_06
        '
        Me.PictureBoxSyncOut13_06.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut13_06.Location = New System.Drawing.Point(609, 6)
        Me.PictureBoxSyncOut13_06.Name = "PictureBoxSyncOut13_06"
        Me.PictureBoxSyncOut13_06.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut13_06.TabIndex = 123
        Me.PictureBoxSyncOut13_06.TabStop = False
        Me.PictureBoxSyncOut13_06.Visible = False
        '
        'PictureBoxSyncOut13_05
        '
        Me.PictureBoxSyncOut13_05.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut13_05.Location = New System.Drawing.Point(590, 6)
        Me.PictureBoxSyncOut13_05.Name = "PictureBoxSyncOut13_05"
        Me.PictureBoxSyncOut13_05.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut13_05.TabIndex = 120
        Me.PictureBoxSyncOut13_05.TabStop = False
        Me.PictureBoxSyncOut13_05.Visible = False
        '
        'PictureBoxSyncOut13_04
        '
        Me.PictureBoxSyncOut13_04.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut13_04.Location = New System.Drawing.Point(563, 6)
        Me.PictureBoxSyncOut13_04.Name = "PictureBoxSyncOut13_04"
        Me.PictureBoxSyncOut13_04.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut13_04.TabIndex = 121
        Me.PictureBoxSyncOut13_04.TabStop = False
        Me.PictureBoxSyncOut13_04.Visible = False
        '
        'PictureBoxSyncOut13_03
        '
        Me.PictureBoxSyncOut13_03.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut13_03.Location = New System.Drawing.Point(544, 6)
        Me.PictureBoxSyncOut13_03.Name = "PictureBoxSyncOut13_03"
        Me.PictureBoxSyncOut13_03.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut13_03.TabIndex = 119
        Me.PictureBoxSyncOut13_03.TabStop = False
        Me.PictureBoxSyncOut13_03.Visible = False
        '
        'PictureBoxSyncOut13_02
        '
        Me.PictureBoxSyncOut13_02.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut13_02.Location = New System.Drawing.Point(525, 6)
        Me.PictureBoxSyncOut13_02.Name = "PictureBoxSyncOut13_02"
        Me.PictureBoxSyncOut13_02.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut13_02.TabIndex = 118
        Me.PictureBoxSyncOut13_02.TabStop = False
        Me.PictureBoxSyncOut13_02.Visible = False
        '
        'PictureBoxSyncOut13_01
        '
        Me.PictureBoxSyncOut13_01.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut13_01.Location = New System.Drawing.Point(506, 6)
        Me.PictureBoxSyncOut13_01.Name = "PictureBoxSyncOut13_01"
        Me.PictureBoxSyncOut13_01.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut13_01.TabIndex = 117
        Me.PictureBoxSyncOut13_01.TabStop = False
        Me.PictureBoxSyncOut13_01.Visible = False
        '
        'PictureBoxInOut138
        '
        Me.PictureBoxInOut138.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut138.Location = New System.Drawing.Point(471, 6)
        Me.PictureBoxInOut138.Name = "PictureBoxInOut138"
        Me.PictureBoxInOut138.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut138.TabIndex = 116
        Me.PictureBoxInOut138.TabStop = False
        Me.PictureBoxInOut138.Visible = False
        '
        'PictureBoxInOut137
        '
        Me.PictureBoxInOut137.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut137.Location = New System.Drawing.Point(444, 6)
        Me.PictureBoxInOut137.Name = "PictureBoxInOut137"
        Me.PictureBoxInOut137.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut137.TabIndex = 115
        Me.PictureBoxInOut137.TabStop = False
        Me.PictureBoxInOut137.Visible = False
        '
        'PictureBoxInOut136
        '
        Me.PictureBoxInOut136.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut136.Location = New System.Drawing.Point(417, 6)
        Me.PictureBoxInOut136.Name = "PictureBoxInOut136"
        Me.PictureBoxInOut136.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut136.TabIndex = 114
        Me.PictureBoxInOut136.TabStop = False
        Me.PictureBoxInOut136.Visible = False
        '
        'PictureBoxInOut135
        '
        Me.PictureBoxInOut135.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut135.Location = New System.Drawing.Point(390, 6)
        Me.PictureBoxInOut135.Name = "PictureBoxInOut135"
        Me.PictureBoxInOut135.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut135.TabIndex = 113
        Me.PictureBoxInOut135.TabStop = False
        Me.PictureBoxInOut135.Visible = False
        '
        'PictureBoxInOut134
        '
        Me.PictureBoxInOut134.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut134.Location = New System.Drawing.Point(363, 6)
        Me.PictureBoxInOut134.Name = "PictureBoxInOut134"
        Me.PictureBoxInOut134.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut134.TabIndex = 112
        Me.PictureBoxInOut134.TabStop = False
        Me.PictureBoxInOut134.Visible = False
        '
        'PictureBoxInOut133
        '
        Me.PictureBoxInOut133.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut133.Location = New System.Drawing.Point(336, 6)
        Me.PictureBoxInOut133.Name = "PictureBoxInOut133"
        Me.PictureBoxInOut133.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut133.TabIndex = 111
        Me.PictureBoxInOut133.TabStop = False
        Me.PictureBoxInOut133.Visible = False
        '
        'PictureBoxInOut132
        '
        Me.PictureBoxInOut132.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut132.Location = New System.Drawing.Point(309, 6)
        Me.PictureBoxInOut132.Name = "PictureBoxInOut132"
        Me.PictureBoxInOut132.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut132.TabIndex = 110
        Me.PictureBoxInOut132.TabStop = False
        Me.PictureBoxInOut132.Visible = False
        '
        'PictureBoxInOut131
        '
        Me.PictureBoxInOut131.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut131.Location = New System.Drawing.Point(282, 6)
        Me.PictureBoxInOut131.Name = "PictureBoxInOut131"
        Me.PictureBoxInOut131.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut131.TabIndex = 109
        Me.PictureBoxInOut131.TabStop = False
        Me.PictureBoxInOut131.Visible = False
        '
        'ComboBoxTrigger13
        '
        Me.ComboBoxTrigger13.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxTrigger13.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxTrigger13.Items.AddRange(New Object() {"NONE", "VOX", "C-IN1", "C-IN2", "C-IN3", "C-IN4", "C-IN5", "C-IN6", "C-IN7", "C-IN8", "C-IN9", "C-IN10", "C-IN11", "C-IN12"})
        Me.ComboBoxTrigger13.Location = New System.Drawing.Point(185, 1)
        Me.ComboBoxTrigger13.Name = "ComboBoxTrigger13"
        Me.ComboBoxTrigger13.Size = New System.Drawing.Size(89, 22)
        Me.ComboBoxTrigger13.TabIndex = 4
        Me.ComboBoxTrigger13.TabStop = False
        Me.ComboBoxTrigger13.Visible = False
        '
        'LabelPriority13
        '
        Me.LabelPriority13.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelPriority13.ForeColor = System.Drawing.Color.White
        Me.LabelPriority13.Image = Global.A9000M2.My.Resources.Resources.PriorityBox
        Me.LabelPriority13.Location = New System.Drawing.Point(152, 3)
        Me.LabelPriority13.Name = "LabelPriority13"
        Me.LabelPriority13.Size = New System.Drawing.Size(29, 19)
        Me.LabelPriority13.TabIndex = 3
        Me.LabelPriority13.Text = "1"
        Me.LabelPriority13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelPriority13.Visible = False
        '
        'ComboBoxInput13
        '
        Me.ComboBoxInput13.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxInput13.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxInput13.Items.AddRange(New Object() {"IN1", "IN2", "IN3", "IN4", "IN5", "IN6", "IN7", "IN8"})
        Me.ComboBoxInput13.Location = New System.Drawing.Point(52, 1)
        Me.ComboBoxInput13.Name = "ComboBoxInput13"
        Me.ComboBoxInput13.Size = New System.Drawing.Size(96, 22)
        Me.ComboBoxInput13.TabIndex = 2
        Me.ComboBoxInput13.TabStop = False
        '
        'LabelEventNo13
        '
        Me.LabelEventNo13.BackColor = System.Drawing.Color.Transparent
        Me.LabelEventNo13.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEventNo13.ForeColor = System.Drawing.Color.White
        Me.LabelEventNo13.Location = New System.Drawing.Point(14, 0)
        Me.LabelEventNo13.Name = "LabelEventNo13"
        Me.LabelEventNo13.Size = New System.Drawing.Size(48, 25)
        Me.LabelEventNo13.TabIndex = 0
        Me.LabelEventNo13.Text = "No.13"
        Me.LabelEventNo13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBoxInOut108
        '
        Me.PictureBoxInOut108.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut108.Location = New System.Drawing.Point(471, 6)
        Me.PictureBoxInOut108.Name = "PictureBoxInOut108"
        Me.PictureBoxInOut108.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut108.TabIndex = 116
        Me.PictureBoxInOut108.TabStop = False
        Me.PictureBoxInOut108.Visible = False
        '
        'Panel25
        '
        Me.Panel25.BackgroundImage = Global.A9000M2.My.Resources.Resources.EventLine2
        Me.Panel25.Controls.Add(Me.PictureBoxSyncOut24_12)
        Me.Panel25.Controls.Add(Me.PictureBoxSyncOut24_11)
        Me.Panel25.Controls.Add(Me.PictureBoxSyncOut24_10)
        Me.Panel25.Controls.Add(Me.PictureBoxSyncOut24_09)
        Me.Panel25.Controls.Add(Me.PictureBoxSyncOut24_08)
        Me.Panel25.Controls.Add(Me.PictureBoxSyncOut24_07)
        Me.Panel25.Controls.Add(Me.PictureBoxSyncOut24_06)
        Me.Panel25.Controls.Add(Me.PictureBoxSyncOut24_05)
        Me.Panel25.Controls.Add(Me.PictureBoxSyncOut24_04)
        Me.Panel25.Controls.Add(Me.PictureBoxSyncOut24_03)
        Me.Panel25.Controls.Add(Me.PictureBoxSyncOut24_02)
        Me.Panel25.Controls.Add(Me.PictureBoxSyncOut24_01)
        Me.Panel25.Controls.Add(Me.PictureBoxInOut248)
        Me.Panel25.Controls.Add(Me.PictureBoxInOut247)
        Me.Panel25.Controls.Add(Me.PictureBoxInOut246)
        Me.Panel25.Controls.Add(Me.PictureBoxInOut245)
        Me.Panel25.Controls.Add(Me.PictureBoxInOut244)
        Me.Panel25.Controls.Add(Me.PictureBoxInOut243)
        Me.Panel25.Controls.Add(Me.PictureBoxInOut242)
        Me.Panel25.Controls.Add(Me.PictureBoxInOut241)
        Me.Panel25.Controls.Add(Me.ComboBoxTrigger24)
        Me.Panel25.Controls.Add(Me.LabelPriority24)
        Me.Panel25.Controls.Add(Me.ComboBoxInput24)
        Me.Panel25.Controls.Add(Me.LabelEventNo24)
        Me.Panel25.Location = New System.Drawing.Point(6, 806)
        Me.Panel25.Name = "Panel25"
        Me.Panel25.Size = New System.Drawing.Size(740, 25)
        Me.Panel25.TabIndex = 24
        '
        'PictureBoxSyncOut24_12
        '
        Me.PictureBoxSyncOut24_12.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut24_12.Location = New System.Drawing.Point(723, 6)
        Me.PictureBoxSyncOut24_12.Name = "PictureBoxSyncOut24_12"
        Me.PictureBoxSyncOut24_12.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut24_12.TabIndex = 122
        Me.PictureBoxSyncOut24_12.TabStop = False
        Me.PictureBoxSyncOut24_12.Visible = False
        '
        'PictureBoxSyncOut24_11
        '
        Me.PictureBoxSyncOut24_11.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut24_11.Location = New System.Drawing.Point(704, 6)
        Me.PictureBoxSyncOut24_11.Name = "PictureBoxSyncOut24_11"
        Me.PictureBoxSyncOut24_11.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut24_11.TabIndex = 125
        Me.PictureBoxSyncOut24_11.TabStop = False
        Me.PictureBoxSyncOut24_11.Visible = False
        '
        'PictureBoxSyncOut24_10
        '
        Me.PictureBoxSyncOut24_10.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut24_10.Location = New System.Drawing.Point(685, 6)
        Me.PictureBoxSyncOut24_10.Name = "PictureBoxSyncOut24_10"
        Me.PictureBoxSyncOut24_10.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut24_10.TabIndex = 124
        Me.PictureBoxSyncOut24_10.TabStop = False
        Me.PictureBoxSyncOut24_10.Visible = False
        '
        'PictureBoxSyncOut24_09
        '
        Me.PictureBoxSyncOut24_09.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut24_09.Location = New System.Drawing.Point(666, 6)
        Me.PictureBoxSyncOut24_09.Name = "PictureBoxSyncOut24_09"
        Me.PictureBoxSyncOut24_09.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut24_09.TabIndex = 126
        Me.PictureBoxSyncOut24_09.TabStop = False
        Me.PictureBoxSyncOut24_09.Visible = False
        '
        'PictureBoxSyncOut24_08
        '
        Me.PictureBoxSyncOut24_08.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut24_08.Location = New System.Drawing.Point(647, 6)
        Me.PictureBoxSyncOut24_08.Name = "PictureBoxSyncOut24_08"
        Me.PictureBoxSyncOut24_08.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut24_08.TabIndex = 128
        Me.PictureBoxSyncOut24_08.TabStop = False
        Me.PictureBoxSyncOut24_08.Visible = False
        '
        'PictureBoxSyncOut24_07
        '
        Me.PictureBoxSyncOut24_07.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut24_07.Location = New System.Drawing.Point(628, 6)
        Me.PictureBoxSyncOut24_07.Name = "PictureBoxSyncOut24_07"
        Me.PictureBoxSyncOut24_07.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut24_07.TabIndex = 127
        Me.PictureBoxSyncOut24_07.TabStop = False
        Me.PictureBoxSyncOut24_07.Visible = False
        '
        'PictureBoxSyncOut24_06
        '
        Me.PictureBoxSyncOut24_06.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut24_06.Location = New System.Drawing.Point(609, 6)
        Me.PictureBoxSyncOut24_06.Name = "PictureBoxSyncOut24_06"
        Me.PictureBoxSyncOut24_06.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut24_06.TabIndex = 123
        Me.PictureBoxSyncOut24_06.TabStop = False
        Me.PictureBoxSyncOut24_06.Visible = False
        '
        'PictureBoxSyncOut24_05
        '
        Me.PictureBoxSyncOut24_05.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut24_05.Location = New System.Drawing.Point(590, 6)
        Me.PictureBoxSyncOut24_05.Name = "PictureBoxSyncOut24_05"
        Me.PictureBoxSyncOut24_05.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut24_05.TabIndex = 120
        Me.PictureBoxSyncOut24_05.TabStop = False
        Me.PictureBoxSyncOut24_05.Visible = False
        '
        'PictureBoxSyncOut24_04
        '
        Me.PictureBoxSyncOut24_04.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut24_04.Location = New System.Drawing.Point(563, 6)
        Me.PictureBoxSyncOut24_04.Name = "PictureBoxSyncOut24_04"
        Me.PictureBoxSyncOut24_04.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut24_04.TabIndex = 121
        Me.PictureBoxSyncOut24_04.TabStop = False
        Me.PictureBoxSyncOut24_04.Visible = False
        '
        'PictureBoxSyncOut24_03
        '
        Me.PictureBoxSyncOut24_03.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut24_03.Location = New System.Drawing.Point(544, 6)
        Me.PictureBoxSyncOut24_03.Name = "PictureBoxSyncOut24_03"
        Me.PictureBoxSyncOut24_03.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut24_03.TabIndex = 119
        Me.PictureBoxSyncOut24_03.TabStop = False
        Me.PictureBoxSyncOut24_03.Visible = False
        '
    End Sub

End Class
