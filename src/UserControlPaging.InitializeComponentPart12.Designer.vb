Partial Class UserControlPaging
    Inherits System.Windows.Forms.UserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart12()
        '
        'PictureBoxInOut154
        '
        Me.PictureBoxInOut154.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut154.Location = New System.Drawing.Point(363, 6)
        Me.PictureBoxInOut154.Name = "PictureBoxInOut154"
        Me.PictureBoxInOut154.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut154.TabIndex = 112
        Me.PictureBoxInOut154.TabStop = False
        Me.PictureBoxInOut154.Visible = False
        '
        'PictureBoxInOut153
        '
        Me.PictureBoxInOut153.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut153.Location = New System.Drawing.Point(336, 6)
        Me.PictureBoxInOut153.Name = "PictureBoxInOut153"
        Me.PictureBoxInOut153.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut153.TabIndex = 111
        Me.PictureBoxInOut153.TabStop = False
        Me.PictureBoxInOut153.Visible = False
        '
        'PictureBoxInOut152
        '
        Me.PictureBoxInOut152.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut152.Location = New System.Drawing.Point(309, 6)
        Me.PictureBoxInOut152.Name = "PictureBoxInOut152"
        Me.PictureBoxInOut152.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut152.TabIndex = 110
        Me.PictureBoxInOut152.TabStop = False
        Me.PictureBoxInOut152.Visible = False
        '
        'PictureBoxInOut151
        '
        Me.PictureBoxInOut151.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut151.Location = New System.Drawing.Point(282, 6)
        Me.PictureBoxInOut151.Name = "PictureBoxInOut151"
        Me.PictureBoxInOut151.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut151.TabIndex = 109
        Me.PictureBoxInOut151.TabStop = False
        Me.PictureBoxInOut151.Visible = False
        '
        'ComboBoxTrigger15
        '
        Me.ComboBoxTrigger15.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxTrigger15.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxTrigger15.Items.AddRange(New Object() {"NONE", "VOX", "C-IN1", "C-IN2", "C-IN3", "C-IN4", "C-IN5", "C-IN6", "C-IN7", "C-IN8", "C-IN9", "C-IN10", "C-IN11", "C-IN12"})
        Me.ComboBoxTrigger15.Location = New System.Drawing.Point(185, 1)
        Me.ComboBoxTrigger15.Name = "ComboBoxTrigger15"
        Me.ComboBoxTrigger15.Size = New System.Drawing.Size(89, 22)
        Me.ComboBoxTrigger15.TabIndex = 4
        Me.ComboBoxTrigger15.TabStop = False
        Me.ComboBoxTrigger15.Visible = False
        '
        'LabelPriority15
        '
        Me.LabelPriority15.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelPriority15.ForeColor = System.Drawing.Color.White
        Me.LabelPriority15.Image = My.Resources.Resources.PriorityBox
        Me.LabelPriority15.Location = New System.Drawing.Point(152, 3)
        Me.LabelPriority15.Name = "LabelPriority15"
        Me.LabelPriority15.Size = New System.Drawing.Size(29, 19)
        Me.LabelPriority15.TabIndex = 3
        Me.LabelPriority15.Text = "1"
        Me.LabelPriority15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelPriority15.Visible = False
        '
        'ComboBoxInput15
        '
        Me.ComboBoxInput15.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxInput15.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxInput15.Items.AddRange(New Object() {"IN1", "IN2", "IN3", "IN4", "IN5", "IN6", "IN7", "IN8"})
        Me.ComboBoxInput15.Location = New System.Drawing.Point(52, 1)
        Me.ComboBoxInput15.Name = "ComboBoxInput15"
        Me.ComboBoxInput15.Size = New System.Drawing.Size(96, 22)
        Me.ComboBoxInput15.TabIndex = 2
        Me.ComboBoxInput15.TabStop = False
        '
        'LabelEventNo15
        '
        Me.LabelEventNo15.BackColor = System.Drawing.Color.Transparent
        Me.LabelEventNo15.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEventNo15.ForeColor = System.Drawing.Color.White
        Me.LabelEventNo15.Location = New System.Drawing.Point(14, 0)
        Me.LabelEventNo15.Name = "LabelEventNo15"
        Me.LabelEventNo15.Size = New System.Drawing.Size(48, 25)
        Me.LabelEventNo15.TabIndex = 0
        Me.LabelEventNo15.Text = "No.15"
        Me.LabelEventNo15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBoxInOut146
        '
        Me.PictureBoxInOut146.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut146.Location = New System.Drawing.Point(417, 6)
        Me.PictureBoxInOut146.Name = "PictureBoxInOut146"
        Me.PictureBoxInOut146.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut146.TabIndex = 114
        Me.PictureBoxInOut146.TabStop = False
        Me.PictureBoxInOut146.Visible = False
        '
        'PictureBoxInOut145
        '
        Me.PictureBoxInOut145.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut145.Location = New System.Drawing.Point(390, 6)
        Me.PictureBoxInOut145.Name = "PictureBoxInOut145"
        Me.PictureBoxInOut145.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut145.TabIndex = 113
        Me.PictureBoxInOut145.TabStop = False
        Me.PictureBoxInOut145.Visible = False
        '
        'PictureBoxInOut144
        '
        Me.PictureBoxInOut144.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut144.Location = New System.Drawing.Point(363, 6)
        Me.PictureBoxInOut144.Name = "PictureBoxInOut144"
        Me.PictureBoxInOut144.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut144.TabIndex = 112
        Me.PictureBoxInOut144.TabStop = False
        Me.PictureBoxInOut144.Visible = False
        '
        'PictureBoxInOut147
        '
        Me.PictureBoxInOut147.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut147.Location = New System.Drawing.Point(444, 6)
        Me.PictureBoxInOut147.Name = "PictureBoxInOut147"
        Me.PictureBoxInOut147.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut147.TabIndex = 115
        Me.PictureBoxInOut147.TabStop = False
        Me.PictureBoxInOut147.Visible = False
        '
        'PictureBoxInOut148
        '
        Me.PictureBoxInOut148.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut148.Location = New System.Drawing.Point(471, 6)
        Me.PictureBoxInOut148.Name = "PictureBoxInOut148"
        Me.PictureBoxInOut148.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut148.TabIndex = 116
        Me.PictureBoxInOut148.TabStop = False
        Me.PictureBoxInOut148.Visible = False
        '
        'PictureBoxInOut142
        '
        Me.PictureBoxInOut142.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut142.Location = New System.Drawing.Point(309, 6)
        Me.PictureBoxInOut142.Name = "PictureBoxInOut142"
        Me.PictureBoxInOut142.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut142.TabIndex = 110
        Me.PictureBoxInOut142.TabStop = False
        Me.PictureBoxInOut142.Visible = False
        '
        'PictureBoxInOut141
        '
        Me.PictureBoxInOut141.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut141.Location = New System.Drawing.Point(282, 6)
        Me.PictureBoxInOut141.Name = "PictureBoxInOut141"
        Me.PictureBoxInOut141.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut141.TabIndex = 109
        Me.PictureBoxInOut141.TabStop = False
        Me.PictureBoxInOut141.Visible = False
        '
        'ComboBoxTrigger14
        '
        Me.ComboBoxTrigger14.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxTrigger14.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxTrigger14.Items.AddRange(New Object() {"NONE", "VOX", "C-IN1", "C-IN2", "C-IN3", "C-IN4", "C-IN5", "C-IN6", "C-IN7", "C-IN8", "C-IN9", "C-IN10", "C-IN11", "C-IN12"})
        Me.ComboBoxTrigger14.Location = New System.Drawing.Point(185, 1)
        Me.ComboBoxTrigger14.Name = "ComboBoxTrigger14"
        Me.ComboBoxTrigger14.Size = New System.Drawing.Size(89, 22)
        Me.ComboBoxTrigger14.TabIndex = 4
        Me.ComboBoxTrigger14.TabStop = False
        Me.ComboBoxTrigger14.Visible = False
        '
        'LabelPriority14
        '
        Me.LabelPriority14.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelPriority14.ForeColor = System.Drawing.Color.White
        Me.LabelPriority14.Image = My.Resources.Resources.PriorityBox
        Me.LabelPriority14.Location = New System.Drawing.Point(152, 3)
        Me.LabelPriority14.Name = "LabelPriority14"
        Me.LabelPriority14.Size = New System.Drawing.Size(29, 19)
        Me.LabelPriority14.TabIndex = 3
        Me.LabelPriority14.Text = "1"
        Me.LabelPriority14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelPriority14.Visible = False
        '
        'PictureBoxInOut143
        '
        Me.PictureBoxInOut143.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut143.Location = New System.Drawing.Point(336, 6)
        Me.PictureBoxInOut143.Name = "PictureBoxInOut143"
        Me.PictureBoxInOut143.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut143.TabIndex = 111
        Me.PictureBoxInOut143.TabStop = False
        Me.PictureBoxInOut143.Visible = False
        '
        'Panel19
        '
        Me.Panel19.BackgroundImage = My.Resources.Resources.EventLine2
        Me.Panel19.Controls.Add(Me.PictureBoxSyncOut14_12)
        Me.Panel19.Controls.Add(Me.PictureBoxSyncOut14_11)
        Me.Panel19.Controls.Add(Me.PictureBoxSyncOut14_10)
        Me.Panel19.Controls.Add(Me.PictureBoxSyncOut14_09)
        Me.Panel19.Controls.Add(Me.PictureBoxSyncOut14_08)
        Me.Panel19.Controls.Add(Me.PictureBoxSyncOut14_07)
        Me.Panel19.Controls.Add(Me.PictureBoxSyncOut14_06)
        Me.Panel19.Controls.Add(Me.PictureBoxSyncOut14_05)
        Me.Panel19.Controls.Add(Me.PictureBoxSyncOut14_04)
        Me.Panel19.Controls.Add(Me.PictureBoxSyncOut14_03)
        Me.Panel19.Controls.Add(Me.PictureBoxSyncOut14_02)
        Me.Panel19.Controls.Add(Me.PictureBoxSyncOut14_01)
        Me.Panel19.Controls.Add(Me.PictureBoxInOut148)
        Me.Panel19.Controls.Add(Me.PictureBoxInOut147)
        Me.Panel19.Controls.Add(Me.PictureBoxInOut146)
        Me.Panel19.Controls.Add(Me.PictureBoxInOut145)
        Me.Panel19.Controls.Add(Me.PictureBoxInOut144)
        Me.Panel19.Controls.Add(Me.PictureBoxInOut143)
        Me.Panel19.Controls.Add(Me.PictureBoxInOut142)
        Me.Panel19.Controls.Add(Me.PictureBoxInOut141)
        Me.Panel19.Controls.Add(Me.ComboBoxTrigger14)
        Me.Panel19.Controls.Add(Me.LabelPriority14)
        Me.Panel19.Controls.Add(Me.ComboBoxInput14)
        Me.Panel19.Controls.Add(Me.LabelEventNo14)
        Me.Panel19.Location = New System.Drawing.Point(6, 486)
        Me.Panel19.Name = "Panel19"
        Me.Panel19.Size = New System.Drawing.Size(740, 25)
        Me.Panel19.TabIndex = 14
        '
        'PictureBoxSyncOut14_12
        '
        Me.PictureBoxSyncOut14_12.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut14_12.Location = New System.Drawing.Point(723, 6)
        Me.PictureBoxSyncOut14_12.Name = "PictureBoxSyncOut14_12"
        Me.PictureBoxSyncOut14_12.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut14_12.TabIndex = 122
        Me.PictureBoxSyncOut14_12.TabStop = False
        Me.PictureBoxSyncOut14_12.Visible = False
        '
        'PictureBoxSyncOut14_11
        '
        Me.PictureBoxSyncOut14_11.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut14_11.Location = New System.Drawing.Point(704, 6)
        Me.PictureBoxSyncOut14_11.Name = "PictureBoxSyncOut14_11"
        Me.PictureBoxSyncOut14_11.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut14_11.TabIndex = 125
        Me.PictureBoxSyncOut14_11.TabStop = False
        Me.PictureBoxSyncOut14_11.Visible = False
        '
        'PictureBoxSyncOut14_10
        '
        Me.PictureBoxSyncOut14_10.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut14_10.Location = New System.Drawing.Point(685, 6)
        Me.PictureBoxSyncOut14_10.Name = "PictureBoxSyncOut14_10"
        Me.PictureBoxSyncOut14_10.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut14_10.TabIndex = 124
        Me.PictureBoxSyncOut14_10.TabStop = False
        Me.PictureBoxSyncOut14_10.Visible = False
        '
        'PictureBoxSyncOut14_09
        '
        Me.PictureBoxSyncOut14_09.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut14_09.Location = New System.Drawing.Point(666, 6)
        Me.PictureBoxSyncOut14_09.Name = "PictureBoxSyncOut14_09"
        Me.PictureBoxSyncOut14_09.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut14_09.TabIndex = 126
        Me.PictureBoxSyncOut14_09.TabStop = False
        Me.PictureBoxSyncOut14_09.Visible = False
        '
        'PictureBoxSyncOut14_08
        '
        Me.PictureBoxSyncOut14_08.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut14_08.Location = New System.Drawing.Point(647, 6)
        Me.PictureBoxSyncOut14_08.Name = "PictureBoxSyncOut14_08"
        Me.PictureBoxSyncOut14_08.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut14_08.TabIndex = 128
        Me.PictureBoxSyncOut14_08.TabStop = False
        Me.PictureBoxSyncOut14_08.Visible = False
        '
        'PictureBoxSyncOut14_07
        '
        Me.PictureBoxSyncOut14_07.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut14_07.Location = New System.Drawing.Point(628, 6)
        Me.PictureBoxSyncOut14_07.Name = "PictureBoxSyncOut14_07"
        Me.PictureBoxSyncOut14_07.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut14_07.TabIndex = 127
        Me.PictureBoxSyncOut14_07.TabStop = False
        Me.PictureBoxSyncOut14_07.Visible = False
        '
        'PictureBoxSyncOut14_06
        '
        Me.PictureBoxSyncOut14_06.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut14_06.Location = New System.Drawing.Point(609, 6)
        Me.PictureBoxSyncOut14_06.Name = "PictureBoxSyncOut14_06"
        Me.PictureBoxSyncOut14_06.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut14_06.TabIndex = 123
        Me.PictureBoxSyncOut14_06.TabStop = False
        Me.PictureBoxSyncOut14_06.Visible = False
        '
        'PictureBoxSyncOut14_05
        '
        Me.PictureBoxSyncOut14_05.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut14_05.Location = New System.Drawing.Point(590, 6)
        Me.PictureBoxSyncOut14_05.Name = "PictureBoxSyncOut14_05"
        Me.PictureBoxSyncOut14_05.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut14_05.TabIndex = 120
        Me.PictureBoxSyncOut14_05.TabStop = False
        Me.PictureBoxSyncOut14_05.Visible = False
        '
        'PictureBoxSyncOut14_04
        '
        Me.PictureBoxSyncOut14_04.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut14_04.Location = New System.Drawing.Point(563, 6)
        Me.PictureBoxSyncOut14_04.Name = "PictureBoxSyncOut14_04"
        Me.PictureBoxSyncOut14_04.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut14_04.TabIndex = 121
        Me.PictureBoxSyncOut14_04.TabStop = False
        Me.PictureBoxSyncOut14_04.Visible = False
        '
        'PictureBoxSyncOut14_03
        '
        Me.PictureBoxSyncOut14_03.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut14_03.Location = New System.Drawing.Point(544, 6)
        Me.PictureBoxSyncOut14_03.Name = "PictureBoxSyncOut14_03"
        Me.PictureBoxSyncOut14_03.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut14_03.TabIndex = 119
        Me.PictureBoxSyncOut14_03.TabStop = False
        Me.PictureBoxSyncOut14_03.Visible = False
        '
        'PictureBoxSyncOut14_02
        '
        Me.PictureBoxSyncOut14_02.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut14_02.Location = New System.Drawing.Point(525, 6)
        Me.PictureBoxSyncOut14_02.Name = "PictureBoxSyncOut14_02"
        Me.PictureBoxSyncOut14_02.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut14_02.TabIndex = 118
        Me.PictureBoxSyncOut14_02.TabStop = False
        Me.PictureBoxSyncOut14_02.Visible = False
        '
        'PictureBoxSyncOut14_01
        '
        Me.PictureBoxSyncOut14_01.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut14_01.Location = New System.Drawing.Point(506, 6)
        Me.PictureBoxSyncOut14_01.Name = "PictureBoxSyncOut14_01"
        Me.PictureBoxSyncOut14_01.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut14_01.TabIndex = 117
        Me.PictureBoxSyncOut14_01.TabStop = False
        Me.PictureBoxSyncOut14_01.Visible = False
        '
        'Panel42
        '
        Me.Panel42.BackColor = System.Drawing.Color.Transparent
        Me.Panel42.BackgroundImage = My.Resources.Resources.OutputCh2
        Me.Panel42.Controls.Add(Me.LabelLOutCh8)
        Me.Panel42.Controls.Add(Me.LabelLOutCh7)
        Me.Panel42.Controls.Add(Me.LabelLOutCh6)
        Me.Panel42.Controls.Add(Me.LabelLOutCh5)
        Me.Panel42.Controls.Add(Me.LabelLOutCh4)
        Me.Panel42.Controls.Add(Me.LabelLOutCh3)
        Me.Panel42.Controls.Add(Me.LabelLOutCh2)
        Me.Panel42.Controls.Add(Me.LabelLSyncOut12)
        Me.Panel42.Controls.Add(Me.LabelLSyncOut11)
        Me.Panel42.Controls.Add(Me.LabelLSyncOut10)
        Me.Panel42.Controls.Add(Me.LabelLSyncOut9)
        Me.Panel42.Controls.Add(Me.LabelLSyncOut8)
        Me.Panel42.Controls.Add(Me.LabelLSyncOut7)
        Me.Panel42.Controls.Add(Me.LabelLSyncOut6)
        Me.Panel42.Controls.Add(Me.LabelLSyncOut5)
        Me.Panel42.Controls.Add(Me.LabelLSyncOut4)
        Me.Panel42.Controls.Add(Me.LabelLSyncOut3)
        Me.Panel42.Controls.Add(Me.LabelLSyncOut2)
        Me.Panel42.Controls.Add(Me.LabelLSyncOut1)
        Me.Panel42.Controls.Add(Me.LabelLOutCh1)
        Me.Panel42.Location = New System.Drawing.Point(276, 1094)
        Me.Panel42.Name = "Panel42"
        Me.Panel42.Size = New System.Drawing.Size(470, 18)
        Me.Panel42.TabIndex = 200
        '
        'LabelLSyncOut12
        '
        Me.LabelLSyncOut12.BackColor = System.Drawing.Color.Transparent
        Me.LabelLSyncOut12.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelLSyncOut12.ForeColor = System.Drawing.Color.White
        Me.LabelLSyncOut12.Location = New System.Drawing.Point(450, 0)
        Me.LabelLSyncOut12.Name = "LabelLSyncOut12"
        Me.LabelLSyncOut12.Size = New System.Drawing.Size(22, 18)
        Me.LabelLSyncOut12.TabIndex = 1
        Me.LabelLSyncOut12.Text = "12"
        Me.LabelLSyncOut12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelLSyncOut11
        '
        Me.LabelLSyncOut11.BackColor = System.Drawing.Color.Transparent
        Me.LabelLSyncOut11.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelLSyncOut11.ForeColor = System.Drawing.Color.White
        Me.LabelLSyncOut11.Location = New System.Drawing.Point(431, 0)
        Me.LabelLSyncOut11.Name = "LabelLSyncOut11"
        Me.LabelLSyncOut11.Size = New System.Drawing.Size(22, 18)
        Me.LabelLSyncOut11.TabIndex = 1
        Me.LabelLSyncOut11.Text = "11"
        Me.LabelLSyncOut11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelLSyncOut10
        '
        Me.LabelLSyncOut10.BackColor = System.Drawing.Color.Transparent
        Me.LabelLSyncOut10.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelLSyncOut10.ForeColor = System.Drawing.Color.White
        Me.LabelLSyncOut10.Location = New System.Drawing.Point(412, 0)
        Me.LabelLSyncOut10.Name = "LabelLSyncOut10"
        Me.LabelLSyncOut10.Size = New System.Drawing.Size(22, 18)
        Me.LabelLSyncOut10.TabIndex = 1
        Me.LabelLSyncOut10.Text = "10"
        Me.LabelLSyncOut10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelLSyncOut9
        '
        Me.LabelLSyncOut9.BackColor = System.Drawing.Color.Transparent
        Me.LabelLSyncOut9.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelLSyncOut9.ForeColor = System.Drawing.Color.White
        Me.LabelLSyncOut9.Location = New System.Drawing.Point(393, 0)
        Me.LabelLSyncOut9.Name = "LabelLSyncOut9"
        Me.LabelLSyncOut9.Size = New System.Drawing.Size(18, 18)
        Me.LabelLSyncOut9.TabIndex = 1
        Me.LabelLSyncOut9.Text = "9"
        Me.LabelLSyncOut9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelLSyncOut8
        '
        Me.LabelLSyncOut8.BackColor = System.Drawing.Color.Transparent
        Me.LabelLSyncOut8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelLSyncOut8.ForeColor = System.Drawing.Color.White
        Me.LabelLSyncOut8.Location = New System.Drawing.Point(374, 0)
        Me.LabelLSyncOut8.Name = "LabelLSyncOut8"
        Me.LabelLSyncOut8.Size = New System.Drawing.Size(18, 18)
        Me.LabelLSyncOut8.TabIndex = 1
        Me.LabelLSyncOut8.Text = "8"
        Me.LabelLSyncOut8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelLSyncOut7
        '
        Me.LabelLSyncOut7.BackColor = System.Drawing.Color.Transparent
        Me.LabelLSyncOut7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelLSyncOut7.ForeColor = System.Drawing.Color.White
        Me.LabelLSyncOut7.Location = New System.Drawing.Point(355, 0)
        Me.LabelLSyncOut7.Name = "LabelLSyncOut7"
        Me.LabelLSyncOut7.Size = New System.Drawing.Size(18, 18)
        Me.LabelLSyncOut7.TabIndex = 1
        Me.LabelLSyncOut7.Text = "7"
        Me.LabelLSyncOut7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelLSyncOut6
        '
        Me.LabelLSyncOut6.BackColor = System.Drawing.Color.Transparent
        Me.LabelLSyncOut6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelLSyncOut6.ForeColor = System.Drawing.Color.White
        Me.LabelLSyncOut6.Location = New System.Drawing.Point(336, 0)
        Me.LabelLSyncOut6.Name = "LabelLSyncOut6"
        Me.LabelLSyncOut6.Size = New System.Drawing.Size(18, 18)
        Me.LabelLSyncOut6.TabIndex = 1
        Me.LabelLSyncOut6.Text = "6"
        Me.LabelLSyncOut6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelLSyncOut5
        '
        Me.LabelLSyncOut5.BackColor = System.Drawing.Color.Transparent
        Me.LabelLSyncOut5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelLSyncOut5.ForeColor = System.Drawing.Color.White
        Me.LabelLSyncOut5.Location = New System.Drawing.Point(317, 0)
        Me.LabelLSyncOut5.Name = "LabelLSyncOut5"
        Me.LabelLSyncOut5.Size = New System.Drawing.Size(18, 18)
        Me.LabelLSyncOut5.TabIndex = 1
        Me.LabelLSyncOut5.Text = "5"
        Me.LabelLSyncOut5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelLSyncOut4
        '
        Me.LabelLSyncOut4.BackColor = System.Drawing.Color.Transparent
        Me.LabelLSyncOut4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelLSyncOut4.ForeColor = System.Drawing.Color.White
        Me.LabelLSyncOut4.Location = New System.Drawing.Point(290, 0)
        Me.LabelLSyncOut4.Name = "LabelLSyncOut4"
        Me.LabelLSyncOut4.Size = New System.Drawing.Size(18, 18)
        Me.LabelLSyncOut4.TabIndex = 1
        Me.LabelLSyncOut4.Text = "4"
        Me.LabelLSyncOut4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelLSyncOut3
        '
        Me.LabelLSyncOut3.BackColor = System.Drawing.Color.Transparent
        Me.LabelLSyncOut3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelLSyncOut3.ForeColor = System.Drawing.Color.White
        Me.LabelLSyncOut3.Location = New System.Drawing.Point(271, 0)
        Me.LabelLSyncOut3.Name = "LabelLSyncOut3"
        Me.LabelLSyncOut3.Size = New System.Drawing.Size(18, 18)
        Me.LabelLSyncOut3.TabIndex = 1
        Me.LabelLSyncOut3.Text = "3"
        Me.LabelLSyncOut3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelLSyncOut2
        '
        Me.LabelLSyncOut2.BackColor = System.Drawing.Color.Transparent
        Me.LabelLSyncOut2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelLSyncOut2.ForeColor = System.Drawing.Color.White
        Me.LabelLSyncOut2.Location = New System.Drawing.Point(252, 0)
        Me.LabelLSyncOut2.Name = "LabelLSyncOut2"
        Me.LabelLSyncOut2.Size = New System.Drawing.Size(18, 18)
        Me.LabelLSyncOut2.TabIndex = 1
        Me.LabelLSyncOut2.Text = "2"
        Me.LabelLSyncOut2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelLSyncOut1
        '
        Me.LabelLSyncOut1.BackColor = System.Drawing.Color.Transparent
        Me.LabelLSyncOut1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelLSyncOut1.ForeColor = System.Drawing.Color.White
        Me.LabelLSyncOut1.Location = New System.Drawing.Point(233, 0)
        Me.LabelLSyncOut1.Name = "LabelLSyncOut1"
        Me.LabelLSyncOut1.Size = New System.Drawing.Size(18, 18)
        Me.LabelLSyncOut1.TabIndex = 1
        Me.LabelLSyncOut1.Text = "1"
        Me.LabelLSyncOut1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel41
        '
        Me.Panel41.BackColor = System.Drawing.Color.Transparent
        Me.Panel41.BackgroundImage = My.Resources.Resources.OutputCh2
        Me.Panel41.Controls.Add(Me.LabelUSyncOut12)
        Me.Panel41.Controls.Add(Me.LabelUSyncOut11)
        Me.Panel41.Controls.Add(Me.LabelUSyncOut10)
        Me.Panel41.Controls.Add(Me.LabelUSyncOut9)
        Me.Panel41.Controls.Add(Me.LabelUSyncOut8)
        Me.Panel41.Controls.Add(Me.LabelUSyncOut7)
        Me.Panel41.Controls.Add(Me.LabelUSyncOut6)
        Me.Panel41.Controls.Add(Me.LabelUSyncOut5)
        Me.Panel41.Controls.Add(Me.LabelUSyncOut4)
        Me.Panel41.Controls.Add(Me.LabelUSyncOut3)
        Me.Panel41.Controls.Add(Me.LabelUSyncOut2)
        Me.Panel41.Controls.Add(Me.LabelUSyncOut1)
        Me.Panel41.Controls.Add(Me.LabelUOutCh8)
        Me.Panel41.Controls.Add(Me.LabelUOutCh7)
        Me.Panel41.Controls.Add(Me.LabelUOutCh6)
        Me.Panel41.Controls.Add(Me.LabelUOutCh5)
        Me.Panel41.Controls.Add(Me.LabelUOutCh4)
        Me.Panel41.Controls.Add(Me.LabelUOutCh3)
        Me.Panel41.Controls.Add(Me.LabelUOutCh2)
        Me.Panel41.Controls.Add(Me.LabelUOutCh1)
        Me.Panel41.Location = New System.Drawing.Point(276, 44)
        Me.Panel41.Name = "Panel41"
        Me.Panel41.Size = New System.Drawing.Size(470, 18)
        Me.Panel41.TabIndex = 201
        '
        'LabelUSyncOut12
        '
        Me.LabelUSyncOut12.BackColor = System.Drawing.Color.Transparent
        Me.LabelUSyncOut12.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelUSyncOut12.ForeColor = System.Drawing.Color.White
        Me.LabelUSyncOut12.Location = New System.Drawing.Point(450, 0)
        Me.LabelUSyncOut12.Name = "LabelUSyncOut12"
        Me.LabelUSyncOut12.Size = New System.Drawing.Size(22, 18)
        Me.LabelUSyncOut12.TabIndex = 10
        Me.LabelUSyncOut12.Text = "12"
        Me.LabelUSyncOut12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelUSyncOut11
        '
        Me.LabelUSyncOut11.BackColor = System.Drawing.Color.Transparent
        Me.LabelUSyncOut11.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelUSyncOut11.ForeColor = System.Drawing.Color.White
        Me.LabelUSyncOut11.Location = New System.Drawing.Point(431, 0)
        Me.LabelUSyncOut11.Name = "LabelUSyncOut11"
        Me.LabelUSyncOut11.Size = New System.Drawing.Size(22, 18)
        Me.LabelUSyncOut11.TabIndex = 9
        Me.LabelUSyncOut11.Text = "11"
        Me.LabelUSyncOut11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelUSyncOut10
        '
        Me.LabelUSyncOut10.BackColor = System.Drawing.Color.Transparent
        Me.LabelUSyncOut10.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelUSyncOut10.ForeColor = System.Drawing.Color.White
        Me.LabelUSyncOut10.Location = New System.Drawing.Point(412, 0)
        Me.LabelUSyncOut10.Name = "LabelUSyncOut10"
        Me.LabelUSyncOut10.Size = New System.Drawing.Size(22, 18)
        Me.LabelUSyncOut10.TabIndex = 8
        Me.LabelUSyncOut10.Text = "10"
        Me.LabelUSyncOut10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelUSyncOut9
        '
        Me.LabelUSyncOut9.BackColor = System.Drawing.Color.Transparent
        Me.LabelUSyncOut9.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelUSyncOut9.ForeColor = System.Drawing.Color.White
        Me.LabelUSyncOut9.Location = New System.Drawing.Point(393, 0)
        Me.LabelUSyncOut9.Name = "LabelUSyncOut9"
        Me.LabelUSyncOut9.Size = New System.Drawing.Size(18, 18)
        Me.LabelUSyncOut9.TabIndex = 13
        Me.LabelUSyncOut9.Text = "9"
        Me.LabelUSyncOut9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelUSyncOut8
        '
        Me.LabelUSyncOut8.BackColor = System.Drawing.Color.Transparent
        Me.LabelUSyncOut8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelUSyncOut8.ForeColor = System.Drawing.Color.White
        Me.LabelUSyncOut8.Location = New System.Drawing.Point(374, 0)
        Me.LabelUSyncOut8.Name = "LabelUSyncOut8"
        Me.LabelUSyncOut8.Size = New System.Drawing.Size(18, 18)
        Me.LabelUSyncOut8.TabIndex = 12
        Me.LabelUSyncOut8.Text = "8"
        Me.LabelUSyncOut8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelUSyncOut7
        '
        Me.LabelUSyncOut7.BackColor = System.Drawing.Color.Transparent
        Me.LabelUSyncOut7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelUSyncOut7.ForeColor = System.Drawing.Color.White
        Me.LabelUSyncOut7.Location = New System.Drawing.Point(355, 0)
        Me.LabelUSyncOut7.Name = "LabelUSyncOut7"
        Me.LabelUSyncOut7.Size = New System.Drawing.Size(18, 18)
        Me.LabelUSyncOut7.TabIndex = 11
        Me.LabelUSyncOut7.Text = "7"
        Me.LabelUSyncOut7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelUSyncOut6
        '
        Me.LabelUSyncOut6.BackColor = System.Drawing.Color.Transparent
        Me.LabelUSyncOut6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelUSyncOut6.ForeColor = System.Drawing.Color.White
        Me.LabelUSyncOut6.Location = New System.Drawing.Point(336, 0)
        Me.LabelUSyncOut6.Name = "LabelUSyncOut6"
        Me.LabelUSyncOut6.Size = New System.Drawing.Size(18, 18)
        Me.LabelUSyncOut6.TabIndex = 4
        Me.LabelUSyncOut6.Text = "6"
        Me.LabelUSyncOut6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelUSyncOut5
        '
        Me.LabelUSyncOut5.BackColor = System.Drawing.Color.Transparent
        Me.LabelUSyncOut5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelUSyncOut5.ForeColor = System.Drawing.Color.White
        Me.LabelUSyncOut5.Location = New System.Drawing.Point(317, 0)
        Me.LabelUSyncOut5.Name = "LabelUSyncOut5"
        Me.LabelUSyncOut5.Size = New System.Drawing.Size(18, 18)
        Me.LabelUSyncOut5.TabIndex = 3
        Me.LabelUSyncOut5.Text = "5"
        Me.LabelUSyncOut5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelUSyncOut4
        '
        Me.LabelUSyncOut4.BackColor = System.Drawing.Color.Transparent
        Me.LabelUSyncOut4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelUSyncOut4.ForeColor = System.Drawing.Color.White
        Me.LabelUSyncOut4.Location = New System.Drawing.Point(290, 0)
        Me.LabelUSyncOut4.Name = "LabelUSyncOut4"
        Me.LabelUSyncOut4.Size = New System.Drawing.Size(18, 18)
        Me.LabelUSyncOut4.TabIndex = 2
        Me.LabelUSyncOut4.Text = "4"
        Me.LabelUSyncOut4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelUSyncOut3
        '
        Me.LabelUSyncOut3.BackColor = System.Drawing.Color.Transparent
        Me.LabelUSyncOut3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelUSyncOut3.ForeColor = System.Drawing.Color.White
        Me.LabelUSyncOut3.Location = New System.Drawing.Point(271, 0)
        Me.LabelUSyncOut3.Name = "LabelUSyncOut3"
        Me.LabelUSyncOut3.Size = New System.Drawing.Size(18, 18)
        Me.LabelUSyncOut3.TabIndex = 7
        Me.LabelUSyncOut3.Text = "3"
        Me.LabelUSyncOut3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelUSyncOut2
        '
        Me.LabelUSyncOut2.BackColor = System.Drawing.Color.Transparent
        Me.LabelUSyncOut2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelUSyncOut2.ForeColor = System.Drawing.Color.White
        Me.LabelUSyncOut2.Location = New System.Drawing.Point(252, 0)
        Me.LabelUSyncOut2.Name = "LabelUSyncOut2"
        Me.LabelUSyncOut2.Size = New System.Drawing.Size(18, 18)
        Me.LabelUSyncOut2.TabIndex = 6
        Me.LabelUSyncOut2.Text = "2"
        Me.LabelUSyncOut2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelUSyncOut1
        '
        Me.LabelUSyncOut1.BackColor = System.Drawing.Color.Transparent
        Me.LabelUSyncOut1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelUSyncOut1.ForeColor = System.Drawing.Color.White
        Me.LabelUSyncOut1.Location = New System.Drawing.Point(233, 0)
        Me.LabelUSyncOut1.Name = "LabelUSyncOut1"
        Me.LabelUSyncOut1.Size = New System.Drawing.Size(18, 18)
        Me.LabelUSyncOut1.TabIndex = 5
        Me.LabelUSyncOut1.Text = "1"
        Me.LabelUSyncOut1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelUOutCh8
        '
        Me.LabelUOutCh8.BackColor = System.Drawing.Color.Transparent
        Me.LabelUOutCh8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelUOutCh8.ForeColor = System.Drawing.Color.White
        Me.LabelUOutCh8.Location = New System.Drawing.Point(198, 0)
        Me.LabelUOutCh8.Name = "LabelUOutCh8"
        Me.LabelUOutCh8.Size = New System.Drawing.Size(18, 18)
        Me.LabelUOutCh8.TabIndex = 1
        Me.LabelUOutCh8.Text = "8"
        Me.LabelUOutCh8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelUOutCh7
        '
        Me.LabelUOutCh7.BackColor = System.Drawing.Color.Transparent
        Me.LabelUOutCh7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelUOutCh7.ForeColor = System.Drawing.Color.White
        Me.LabelUOutCh7.Location = New System.Drawing.Point(171, 0)
        Me.LabelUOutCh7.Name = "LabelUOutCh7"
        Me.LabelUOutCh7.Size = New System.Drawing.Size(18, 18)
        Me.LabelUOutCh7.TabIndex = 1
        Me.LabelUOutCh7.Text = "7"
        Me.LabelUOutCh7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelUOutCh6
        '
        Me.LabelUOutCh6.BackColor = System.Drawing.Color.Transparent
        Me.LabelUOutCh6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelUOutCh6.ForeColor = System.Drawing.Color.White
        Me.LabelUOutCh6.Location = New System.Drawing.Point(144, 0)
        Me.LabelUOutCh6.Name = "LabelUOutCh6"
        Me.LabelUOutCh6.Size = New System.Drawing.Size(18, 18)
        Me.LabelUOutCh6.TabIndex = 1
        Me.LabelUOutCh6.Text = "6"
        Me.LabelUOutCh6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelUOutCh5
        '
        Me.LabelUOutCh5.BackColor = System.Drawing.Color.Transparent
        Me.LabelUOutCh5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelUOutCh5.ForeColor = System.Drawing.Color.White
        Me.LabelUOutCh5.Location = New System.Drawing.Point(117, 0)
        Me.LabelUOutCh5.Name = "LabelUOutCh5"
        Me.LabelUOutCh5.Size = New System.Drawing.Size(18, 18)
        Me.LabelUOutCh5.TabIndex = 1
        Me.LabelUOutCh5.Text = "5"
        Me.LabelUOutCh5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelUOutCh4
        '
        Me.LabelUOutCh4.BackColor = System.Drawing.Color.Transparent
        Me.LabelUOutCh4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelUOutCh4.ForeColor = System.Drawing.Color.White
        Me.LabelUOutCh4.Location = New System.Drawing.Point(90, 0)
        Me.LabelUOutCh4.Name = "LabelUOutCh4"
        Me.LabelUOutCh4.Size = New System.Drawing.Size(18, 18)
        Me.LabelUOutCh4.TabIndex = 1
        Me.LabelUOutCh4.Text = "4"
        Me.LabelUOutCh4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelUOutCh3
        '
        Me.LabelUOutCh3.BackColor = System.Drawing.Color.Transparent
        Me.LabelUOutCh3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelUOutCh3.ForeColor = System.Drawing.Color.White
        Me.LabelUOutCh3.Location = New System.Drawing.Point(63, 0)
        Me.LabelUOutCh3.Name = "LabelUOutCh3"
        Me.LabelUOutCh3.Size = New System.Drawing.Size(18, 18)
        Me.LabelUOutCh3.TabIndex = 1
        Me.LabelUOutCh3.Text = "3"
        Me.LabelUOutCh3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelUOutCh2
        '
        Me.LabelUOutCh2.BackColor = System.Drawing.Color.Transparent
        Me.LabelUOutCh2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelUOutCh2.ForeColor = System.Drawing.Color.White
        Me.LabelUOutCh2.Location = New System.Drawing.Point(36, 0)
        Me.LabelUOutCh2.Name = "LabelUOutCh2"
        Me.LabelUOutCh2.Size = New System.Drawing.Size(18, 18)
        Me.LabelUOutCh2.TabIndex = 1
        Me.LabelUOutCh2.Text = "2"
        Me.LabelUOutCh2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelUOutCh1
        '
        Me.LabelUOutCh1.BackColor = System.Drawing.Color.Transparent
        Me.LabelUOutCh1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelUOutCh1.ForeColor = System.Drawing.Color.White
        Me.LabelUOutCh1.Location = New System.Drawing.Point(9, 0)
        Me.LabelUOutCh1.Name = "LabelUOutCh1"
        Me.LabelUOutCh1.Size = New System.Drawing.Size(18, 18)
        Me.LabelUOutCh1.TabIndex = 0
        Me.LabelUOutCh1.Text = "1"
        Me.LabelUOutCh1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel30
        '
        Me.Panel30.BackgroundImage = My.Resources.Resources.EventLine1
        Me.Panel30.Controls.Add(Me.PictureBoxSyncOut19_12)
        Me.Panel30.Controls.Add(Me.PictureBoxSyncOut19_11)
        Me.Panel30.Controls.Add(Me.PictureBoxSyncOut19_10)
        Me.Panel30.Controls.Add(Me.PictureBoxSyncOut19_09)
        Me.Panel30.Controls.Add(Me.PictureBoxSyncOut19_08)
        Me.Panel30.Controls.Add(Me.PictureBoxSyncOut19_07)
        Me.Panel30.Controls.Add(Me.PictureBoxSyncOut19_06)
        Me.Panel30.Controls.Add(Me.PictureBoxSyncOut19_05)
        Me.Panel30.Controls.Add(Me.PictureBoxSyncOut19_04)
        Me.Panel30.Controls.Add(Me.PictureBoxSyncOut19_03)
        Me.Panel30.Controls.Add(Me.PictureBoxSyncOut19_02)
        Me.Panel30.Controls.Add(Me.PictureBoxSyncOut19_01)
        Me.Panel30.Controls.Add(Me.PictureBoxInOut198)
        Me.Panel30.Controls.Add(Me.PictureBoxInOut197)
        Me.Panel30.Controls.Add(Me.PictureBoxInOut196)
        Me.Panel30.Controls.Add(Me.PictureBoxInOut195)
        Me.Panel30.Controls.Add(Me.PictureBoxInOut194)
        Me.Panel30.Controls.Add(Me.PictureBoxInOut193)
        Me.Panel30.Controls.Add(Me.PictureBoxInOut192)
        Me.Panel30.Controls.Add(Me.PictureBoxInOut191)
        Me.Panel30.Controls.Add(Me.ComboBoxTrigger19)
        Me.Panel30.Controls.Add(Me.LabelPriority19)
        Me.Panel30.Controls.Add(Me.ComboBoxInput19)
        Me.Panel30.Controls.Add(Me.LabelEventNo19)
        Me.Panel30.Location = New System.Drawing.Point(6, 646)
        Me.Panel30.Name = "Panel30"
        Me.Panel30.Size = New System.Drawing.Size(740, 25)
        Me.Panel30.TabIndex = 19
        '
        'PictureBoxSyncOut19_12
        '
        Me.PictureBoxSyncOut19_12.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut19_12.Location = New System.Drawing.Point(723, 6)
        Me.PictureBoxSyncOut19_12.Name = "PictureBoxSyncOut19_12"
        Me.PictureBoxSyncOut19_12.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut19_12.TabIndex = 122
        Me.PictureBoxSyncOut19_12.TabStop = False
        Me.PictureBoxSyncOut19_12.Visible = False
        '
        'PictureBoxSyncOut19_11
        '
        Me.PictureBoxSyncOut19_11.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut19_11.Location = New System.Drawing.Point(704, 6)
        Me.PictureBoxSyncOut19_11.Name = "PictureBoxSyncOut19_11"
        Me.PictureBoxSyncOut19_11.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut19_11.TabIndex = 125
        Me.PictureBoxSyncOut19_11.TabStop = False
        Me.PictureBoxSyncOut19_11.Visible = False
        '
        'PictureBoxSyncOut19_10
        '
        Me.PictureBoxSyncOut19_10.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut19_10.Location = New System.Drawing.Point(685, 6)
        Me.PictureBoxSyncOut19_10.Name = "PictureBoxSyncOut19_10"
        Me.PictureBoxSyncOut19_10.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut19_10.TabIndex = 124
        Me.PictureBoxSyncOut19_10.TabStop = False
        Me.PictureBoxSyncOut19_10.Visible = False
        '
        'PictureBoxSyncOut19_09
        '
        Me.PictureBoxSyncOut19_09.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut19_09.Location = New System.Drawing.Point(666, 6)
        Me.PictureBoxSyncOut19_09.Name = "PictureBoxSyncOut19_09"
        Me.PictureBoxSyncOut19_09.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut19_09.TabIndex = 126
        Me.PictureBoxSyncOut19_09.TabStop = False
        Me.PictureBoxSyncOut19_09.Visible = False
        '
        'PictureBoxSyncOut19_08
        '
        Me.PictureBoxSyncOut19_08.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut19_08.Location = New System.Drawing.Point(647, 6)
        Me.PictureBoxSyncOut19_08.Name = "PictureBoxSyncOut19_08"
        Me.PictureBoxSyncOut19_08.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut19_08.TabIndex = 128
        Me.PictureBoxSyncOut19_08.TabStop = False
        Me.PictureBoxSyncOut19_08.Visible = False
        '
        'PictureBoxSyncOut19_07
        '
        Me.PictureBoxSyncOut19_07.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut19_07.Location = New System.Drawing.Point(628, 6)
        Me.PictureBoxSyncOut19_07.Name = "PictureBoxSyncOut19_07"
        Me.PictureBoxSyncOut19_07.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut19_07.TabIndex = 127
        Me.PictureBoxSyncOut19_07.TabStop = False
        Me.PictureBoxSyncOut19_07.Visible = False
        '
        'PictureBoxSyncOut19_06
        '
        Me.PictureBoxSyncOut19_06.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut19_06.Location = New System.Drawing.Point(609, 6)
        Me.PictureBoxSyncOut19_06.Name = "PictureBoxSyncOut19_06"
        Me.PictureBoxSyncOut19_06.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut19_06.TabIndex = 123
        Me.PictureBoxSyncOut19_06.TabStop = False
        Me.PictureBoxSyncOut19_06.Visible = False
        '
        'PictureBoxSyncOut19_05
        '
        Me.PictureBoxSyncOut19_05.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut19_05.Location = New System.Drawing.Point(590, 6)
        Me.PictureBoxSyncOut19_05.Name = "PictureBoxSyncOut19_05"
        Me.PictureBoxSyncOut19_05.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut19_05.TabIndex = 120
        Me.PictureBoxSyncOut19_05.TabStop = False
        Me.PictureBoxSyncOut19_05.Visible = False
        '
        'PictureBoxSyncOut19_04
        '
        Me.PictureBoxSyncOut19_04.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut19_04.Location = New System.Drawing.Point(563, 6)
        Me.PictureBoxSyncOut19_04.Name = "PictureBoxSyncOut19_04"
        Me.PictureBoxSyncOut19_04.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut19_04.TabIndex = 121
        Me.PictureBoxSyncOut19_04.TabStop = False
        Me.PictureBoxSyncOut19_04.Visible = False
        '
        'PictureBoxSyncOut19_03
        '
        Me.PictureBoxSyncOut19_03.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut19_03.Location = New System.Drawing.Point(544, 6)
        Me.PictureBoxSyncOut19_03.Name = "PictureBoxSyncOut19_03"
        Me.PictureBoxSyncOut19_03.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut19_03.TabIndex = 119
        Me.PictureBoxSyncOut19_03.TabStop = False
        Me.PictureBoxSyncOut19_03.Visible = False
        '
        'PictureBoxSyncOut19_02
        '
        Me.PictureBoxSyncOut19_02.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut19_02.Location = New System.Drawing.Point(525, 6)
        Me.PictureBoxSyncOut19_02.Name = "PictureBoxSyncOut19_02"
        Me.PictureBoxSyncOut19_02.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut19_02.TabIndex = 118
        Me.PictureBoxSyncOut19_02.TabStop = False
        Me.PictureBoxSyncOut19_02.Visible = False
        '
        'PictureBoxSyncOut19_01
        '
        Me.PictureBoxSyncOut19_01.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut19_01.Location = New System.Drawing.Point(506, 6)
        Me.PictureBoxSyncOut19_01.Name = "PictureBoxSyncOut19_01"
        Me.PictureBoxSyncOut19_01.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut19_01.TabIndex = 117
        Me.PictureBoxSyncOut19_01.TabStop = False
        Me.PictureBoxSyncOut19_01.Visible = False
        '
        'PictureBoxInOut198
        '
        Me.PictureBoxInOut198.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut198.Location = New System.Drawing.Point(471, 6)
        Me.PictureBoxInOut198.Name = "PictureBoxInOut198"
        Me.PictureBoxInOut198.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut198.TabIndex = 116
        Me.PictureBoxInOut198.TabStop = False
        Me.PictureBoxInOut198.Visible = False
        '
        'PictureBoxInOut197
        '
        Me.PictureBoxInOut197.BackColor = System.Drawing.Color.White

    End Sub

End Class
