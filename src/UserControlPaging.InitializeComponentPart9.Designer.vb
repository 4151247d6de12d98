Partial Class UserControlPaging
    Inherits System.Windows.Forms.UserControl

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart9()
        Me.Panel1.BackgroundImage = My.Resources.Resources.OutputCh1Line
        Me.Panel1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Panel1.Location = New System.Drawing.Point(283, 62)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(22, 1032)
        Me.Panel1.TabIndex = 136
        '
        'PictureBoxInOut028
        '
        Me.PictureBoxInOut028.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut028.Location = New System.Drawing.Point(471, 6)
        Me.PictureBoxInOut028.Name = "PictureBoxInOut028"
        Me.PictureBoxInOut028.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut028.TabIndex = 116
        Me.PictureBoxInOut028.TabStop = False
        Me.PictureBoxInOut028.Visible = False
        '
        'PictureBoxInOut027
        '
        Me.PictureBoxInOut027.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut027.Location = New System.Drawing.Point(444, 6)
        Me.PictureBoxInOut027.Name = "PictureBoxInOut027"
        Me.PictureBoxInOut027.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut027.TabIndex = 115
        Me.PictureBoxInOut027.TabStop = False
        Me.PictureBoxInOut027.Visible = False
        '
        'PictureBoxInOut026
        '
        Me.PictureBoxInOut026.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut026.Location = New System.Drawing.Point(417, 6)
        Me.PictureBoxInOut026.Name = "PictureBoxInOut026"
        Me.PictureBoxInOut026.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut026.TabIndex = 114
        Me.PictureBoxInOut026.TabStop = False
        Me.PictureBoxInOut026.Visible = False
        '
        'PictureBoxInOut024
        '
        Me.PictureBoxInOut024.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut024.Location = New System.Drawing.Point(363, 6)
        Me.PictureBoxInOut024.Name = "PictureBoxInOut024"
        Me.PictureBoxInOut024.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut024.TabIndex = 112
        Me.PictureBoxInOut024.TabStop = False
        Me.PictureBoxInOut024.Visible = False
        '
        'PictureBoxInOut023
        '
        Me.PictureBoxInOut023.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut023.Location = New System.Drawing.Point(336, 6)
        Me.PictureBoxInOut023.Name = "PictureBoxInOut023"
        Me.PictureBoxInOut023.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut023.TabIndex = 111
        Me.PictureBoxInOut023.TabStop = False
        Me.PictureBoxInOut023.Visible = False
        '
        'Panel11
        '
        Me.Panel11.BackgroundImage = My.Resources.Resources.EventLine2
        Me.Panel11.Controls.Add(Me.PictureBoxSyncOut04_12)
        Me.Panel11.Controls.Add(Me.PictureBoxSyncOut04_11)
        Me.Panel11.Controls.Add(Me.PictureBoxSyncOut04_10)
        Me.Panel11.Controls.Add(Me.PictureBoxSyncOut04_09)
        Me.Panel11.Controls.Add(Me.PictureBoxSyncOut04_08)
        Me.Panel11.Controls.Add(Me.PictureBoxSyncOut04_07)
        Me.Panel11.Controls.Add(Me.PictureBoxSyncOut04_06)
        Me.Panel11.Controls.Add(Me.PictureBoxSyncOut04_05)
        Me.Panel11.Controls.Add(Me.PictureBoxSyncOut04_04)
        Me.Panel11.Controls.Add(Me.PictureBoxSyncOut04_03)
        Me.Panel11.Controls.Add(Me.PictureBoxSyncOut04_02)
        Me.Panel11.Controls.Add(Me.PictureBoxSyncOut04_01)
        Me.Panel11.Controls.Add(Me.PictureBoxInOut048)
        Me.Panel11.Controls.Add(Me.PictureBoxInOut047)
        Me.Panel11.Controls.Add(Me.PictureBoxInOut046)
        Me.Panel11.Controls.Add(Me.PictureBoxInOut045)
        Me.Panel11.Controls.Add(Me.PictureBoxInOut044)
        Me.Panel11.Controls.Add(Me.PictureBoxInOut043)
        Me.Panel11.Controls.Add(Me.PictureBoxInOut042)
        Me.Panel11.Controls.Add(Me.PictureBoxInOut041)
        Me.Panel11.Controls.Add(Me.ComboBoxTrigger4)
        Me.Panel11.Controls.Add(Me.LabelPriority4)
        Me.Panel11.Controls.Add(Me.ComboBoxInput4)
        Me.Panel11.Controls.Add(Me.LabelEventNo4)
        Me.Panel11.Location = New System.Drawing.Point(6, 166)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(740, 25)
        Me.Panel11.TabIndex = 4
        '
        'PictureBoxSyncOut04_12
        '
        Me.PictureBoxSyncOut04_12.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut04_12.Location = New System.Drawing.Point(723, 6)
        Me.PictureBoxSyncOut04_12.Name = "PictureBoxSyncOut04_12"
        Me.PictureBoxSyncOut04_12.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut04_12.TabIndex = 122
        Me.PictureBoxSyncOut04_12.TabStop = False
        Me.PictureBoxSyncOut04_12.Visible = False
        '
        'PictureBoxSyncOut04_11
        '
        Me.PictureBoxSyncOut04_11.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut04_11.Location = New System.Drawing.Point(704, 6)
        Me.PictureBoxSyncOut04_11.Name = "PictureBoxSyncOut04_11"
        Me.PictureBoxSyncOut04_11.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut04_11.TabIndex = 125
        Me.PictureBoxSyncOut04_11.TabStop = False
        Me.PictureBoxSyncOut04_11.Visible = False
        '
        'PictureBoxSyncOut04_10
        '
        Me.PictureBoxSyncOut04_10.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut04_10.Location = New System.Drawing.Point(685, 6)
        Me.PictureBoxSyncOut04_10.Name = "PictureBoxSyncOut04_10"
        Me.PictureBoxSyncOut04_10.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut04_10.TabIndex = 124
        Me.PictureBoxSyncOut04_10.TabStop = False
        Me.PictureBoxSyncOut04_10.Visible = False
        '
        'PictureBoxSyncOut04_09
        '
        Me.PictureBoxSyncOut04_09.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut04_09.Location = New System.Drawing.Point(666, 6)
        Me.PictureBoxSyncOut04_09.Name = "PictureBoxSyncOut04_09"
        Me.PictureBoxSyncOut04_09.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut04_09.TabIndex = 126
        Me.PictureBoxSyncOut04_09.TabStop = False
        Me.PictureBoxSyncOut04_09.Visible = False
        '
        'PictureBoxSyncOut04_08
        '
        Me.PictureBoxSyncOut04_08.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut04_08.Location = New System.Drawing.Point(647, 6)
        Me.PictureBoxSyncOut04_08.Name = "PictureBoxSyncOut04_08"
        Me.PictureBoxSyncOut04_08.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut04_08.TabIndex = 128
        Me.PictureBoxSyncOut04_08.TabStop = False
        Me.PictureBoxSyncOut04_08.Visible = False
        '
        'PictureBoxSyncOut04_07
        '
        Me.PictureBoxSyncOut04_07.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut04_07.Location = New System.Drawing.Point(628, 6)
        Me.PictureBoxSyncOut04_07.Name = "PictureBoxSyncOut04_07"
        Me.PictureBoxSyncOut04_07.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut04_07.TabIndex = 127
        Me.PictureBoxSyncOut04_07.TabStop = False
        Me.PictureBoxSyncOut04_07.Visible = False
        '
        'PictureBoxSyncOut04_06
        '
        Me.PictureBoxSyncOut04_06.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut04_06.Location = New System.Drawing.Point(609, 6)
        Me.PictureBoxSyncOut04_06.Name = "PictureBoxSyncOut04_06"
        Me.PictureBoxSyncOut04_06.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut04_06.TabIndex = 123
        Me.PictureBoxSyncOut04_06.TabStop = False
        Me.PictureBoxSyncOut04_06.Visible = False
        '
        'PictureBoxSyncOut04_05
        '
        Me.PictureBoxSyncOut04_05.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut04_05.Location = New System.Drawing.Point(590, 6)
        Me.PictureBoxSyncOut04_05.Name = "PictureBoxSyncOut04_05"
        Me.PictureBoxSyncOut04_05.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut04_05.TabIndex = 120
        Me.PictureBoxSyncOut04_05.TabStop = False
        Me.PictureBoxSyncOut04_05.Visible = False
        '
        'PictureBoxSyncOut04_04
        '
        Me.PictureBoxSyncOut04_04.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut04_04.Location = New System.Drawing.Point(563, 6)
        Me.PictureBoxSyncOut04_04.Name = "PictureBoxSyncOut04_04"
        Me.PictureBoxSyncOut04_04.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut04_04.TabIndex = 121
        Me.PictureBoxSyncOut04_04.TabStop = False
        Me.PictureBoxSyncOut04_04.Visible = False
        '
        'PictureBoxSyncOut04_03
        '
        Me.PictureBoxSyncOut04_03.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut04_03.Location = New System.Drawing.Point(544, 6)
        Me.PictureBoxSyncOut04_03.Name = "PictureBoxSyncOut04_03"
        Me.PictureBoxSyncOut04_03.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut04_03.TabIndex = 119
        Me.PictureBoxSyncOut04_03.TabStop = False
        Me.PictureBoxSyncOut04_03.Visible = False
        '
        'PictureBoxSyncOut04_02
        '
        Me.PictureBoxSyncOut04_02.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut04_02.Location = New System.Drawing.Point(525, 6)
        Me.PictureBoxSyncOut04_02.Name = "PictureBoxSyncOut04_02"
        Me.PictureBoxSyncOut04_02.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut04_02.TabIndex = 118
        Me.PictureBoxSyncOut04_02.TabStop = False
        Me.PictureBoxSyncOut04_02.Visible = False
        '
        'PictureBoxSyncOut04_01
        '
        Me.PictureBoxSyncOut04_01.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut04_01.Location = New System.Drawing.Point(506, 6)
        Me.PictureBoxSyncOut04_01.Name = "PictureBoxSyncOut04_01"
        Me.PictureBoxSyncOut04_01.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut04_01.TabIndex = 117
        Me.PictureBoxSyncOut04_01.TabStop = False
        Me.PictureBoxSyncOut04_01.Visible = False
        '
        'LabelPriority4
        '
        Me.LabelPriority4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelPriority4.ForeColor = System.Drawing.Color.White
        Me.LabelPriority4.Image = My.Resources.Resources.PriorityBox
        Me.LabelPriority4.Location = New System.Drawing.Point(152, 3)
        Me.LabelPriority4.Name = "LabelPriority4"
        Me.LabelPriority4.Size = New System.Drawing.Size(29, 19)
        Me.LabelPriority4.TabIndex = 3
        Me.LabelPriority4.Text = "1"
        Me.LabelPriority4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelPriority4.Visible = False
        '
        'ComboBoxInput4
        '
        Me.ComboBoxInput4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxInput4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxInput4.Items.AddRange(New Object() {"IN1", "IN2", "IN3", "IN4", "IN5", "IN6", "IN7", "IN8"})
        Me.ComboBoxInput4.Location = New System.Drawing.Point(52, 1)
        Me.ComboBoxInput4.Name = "ComboBoxInput4"
        Me.ComboBoxInput4.Size = New System.Drawing.Size(96, 22)
        Me.ComboBoxInput4.TabIndex = 2
        Me.ComboBoxInput4.TabStop = False
        '
        'LabelEventNo4
        '
        Me.LabelEventNo4.BackColor = System.Drawing.Color.Transparent
        Me.LabelEventNo4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEventNo4.ForeColor = System.Drawing.Color.White
        Me.LabelEventNo4.Location = New System.Drawing.Point(14, 0)
        Me.LabelEventNo4.Name = "LabelEventNo4"
        Me.LabelEventNo4.Size = New System.Drawing.Size(48, 25)
        Me.LabelEventNo4.TabIndex = 0
        Me.LabelEventNo4.Text = "No.04"
        Me.LabelEventNo4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel12
        '
        Me.Panel12.BackgroundImage = My.Resources.Resources.EventLine1
        Me.Panel12.Controls.Add(Me.PictureBoxSyncOut03_12)
        Me.Panel12.Controls.Add(Me.PictureBoxSyncOut03_11)
        Me.Panel12.Controls.Add(Me.PictureBoxSyncOut03_10)
        Me.Panel12.Controls.Add(Me.PictureBoxSyncOut03_09)
        Me.Panel12.Controls.Add(Me.PictureBoxSyncOut03_08)
        Me.Panel12.Controls.Add(Me.PictureBoxSyncOut03_07)
        Me.Panel12.Controls.Add(Me.PictureBoxSyncOut03_06)
        Me.Panel12.Controls.Add(Me.PictureBoxSyncOut03_05)
        Me.Panel12.Controls.Add(Me.PictureBoxSyncOut03_04)
        Me.Panel12.Controls.Add(Me.PictureBoxSyncOut03_03)
        Me.Panel12.Controls.Add(Me.PictureBoxSyncOut03_02)
        Me.Panel12.Controls.Add(Me.PictureBoxSyncOut03_01)
        Me.Panel12.Controls.Add(Me.PictureBoxInOut038)
        Me.Panel12.Controls.Add(Me.PictureBoxInOut037)
        Me.Panel12.Controls.Add(Me.PictureBoxInOut036)
        Me.Panel12.Controls.Add(Me.PictureBoxInOut035)
        Me.Panel12.Controls.Add(Me.PictureBoxInOut034)
        Me.Panel12.Controls.Add(Me.PictureBoxInOut033)
        Me.Panel12.Controls.Add(Me.PictureBoxInOut032)
        Me.Panel12.Controls.Add(Me.PictureBoxInOut031)
        Me.Panel12.Controls.Add(Me.ComboBoxTrigger3)
        Me.Panel12.Controls.Add(Me.LabelPriority3)
        Me.Panel12.Controls.Add(Me.ComboBoxInput3)
        Me.Panel12.Controls.Add(Me.LabelEventNo3)
        Me.Panel12.Location = New System.Drawing.Point(6, 134)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(740, 25)
        Me.Panel12.TabIndex = 3
        '
        'PictureBoxSyncOut03_12
        '
        Me.PictureBoxSyncOut03_12.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut03_12.Location = New System.Drawing.Point(723, 6)
        Me.PictureBoxSyncOut03_12.Name = "PictureBoxSyncOut03_12"
        Me.PictureBoxSyncOut03_12.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut03_12.TabIndex = 122
        Me.PictureBoxSyncOut03_12.TabStop = False
        Me.PictureBoxSyncOut03_12.Visible = False
        '
        'PictureBoxSyncOut03_11
        '
        Me.PictureBoxSyncOut03_11.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut03_11.Location = New System.Drawing.Point(704, 6)
        Me.PictureBoxSyncOut03_11.Name = "PictureBoxSyncOut03_11"
        Me.PictureBoxSyncOut03_11.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut03_11.TabIndex = 125
        Me.PictureBoxSyncOut03_11.TabStop = False
        Me.PictureBoxSyncOut03_11.Visible = False
        '
        'PictureBoxSyncOut03_10
        '
        Me.PictureBoxSyncOut03_10.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut03_10.Location = New System.Drawing.Point(685, 6)
        Me.PictureBoxSyncOut03_10.Name = "PictureBoxSyncOut03_10"
        Me.PictureBoxSyncOut03_10.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut03_10.TabIndex = 124
        Me.PictureBoxSyncOut03_10.TabStop = False
        Me.PictureBoxSyncOut03_10.Visible = False
        '
        'PictureBoxSyncOut03_09
        '
        Me.PictureBoxSyncOut03_09.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut03_09.Location = New System.Drawing.Point(666, 6)
        Me.PictureBoxSyncOut03_09.Name = "PictureBoxSyncOut03_09"
        Me.PictureBoxSyncOut03_09.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut03_09.TabIndex = 126
        Me.PictureBoxSyncOut03_09.TabStop = False
        Me.PictureBoxSyncOut03_09.Visible = False
        '
        'PictureBoxSyncOut03_08
        '
        Me.PictureBoxSyncOut03_08.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut03_08.Location = New System.Drawing.Point(647, 6)
        Me.PictureBoxSyncOut03_08.Name = "PictureBoxSyncOut03_08"
        Me.PictureBoxSyncOut03_08.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut03_08.TabIndex = 128
        Me.PictureBoxSyncOut03_08.TabStop = False
        Me.PictureBoxSyncOut03_08.Visible = False
        '
        'PictureBoxSyncOut03_07
        '
        Me.PictureBoxSyncOut03_07.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut03_07.Location = New System.Drawing.Point(628, 6)
        Me.PictureBoxSyncOut03_07.Name = "PictureBoxSyncOut03_07"
        Me.PictureBoxSyncOut03_07.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut03_07.TabIndex = 127
        Me.PictureBoxSyncOut03_07.TabStop = False
        Me.PictureBoxSyncOut03_07.Visible = False
        '
        'PictureBoxSyncOut03_06
        '
        Me.PictureBoxSyncOut03_06.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut03_06.Location = New System.Drawing.Point(609, 6)
        Me.PictureBoxSyncOut03_06.Name = "PictureBoxSyncOut03_06"
        Me.PictureBoxSyncOut03_06.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut03_06.TabIndex = 123
        Me.PictureBoxSyncOut03_06.TabStop = False
        Me.PictureBoxSyncOut03_06.Visible = False
        '
        'PictureBoxSyncOut03_05
        '
        Me.PictureBoxSyncOut03_05.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut03_05.Location = New System.Drawing.Point(590, 6)
        Me.PictureBoxSyncOut03_05.Name = "PictureBoxSyncOut03_05"
        Me.PictureBoxSyncOut03_05.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut03_05.TabIndex = 120
        Me.PictureBoxSyncOut03_05.TabStop = False
        Me.PictureBoxSyncOut03_05.Visible = False
        '
        'PictureBoxSyncOut03_04
        '
        Me.PictureBoxSyncOut03_04.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut03_04.Location = New System.Drawing.Point(563, 6)
        Me.PictureBoxSyncOut03_04.Name = "PictureBoxSyncOut03_04"
        Me.PictureBoxSyncOut03_04.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut03_04.TabIndex = 121
        Me.PictureBoxSyncOut03_04.TabStop = False
        Me.PictureBoxSyncOut03_04.Visible = False
        '
        'PictureBoxSyncOut03_03
        '
        Me.PictureBoxSyncOut03_03.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut03_03.Location = New System.Drawing.Point(544, 6)
        Me.PictureBoxSyncOut03_03.Name = "PictureBoxSyncOut03_03"
        Me.PictureBoxSyncOut03_03.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut03_03.TabIndex = 119
        Me.PictureBoxSyncOut03_03.TabStop = False
        Me.PictureBoxSyncOut03_03.Visible = False
        '
        'PictureBoxSyncOut03_02
        '
        Me.PictureBoxSyncOut03_02.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut03_02.Location = New System.Drawing.Point(525, 6)
        Me.PictureBoxSyncOut03_02.Name = "PictureBoxSyncOut03_02"
        Me.PictureBoxSyncOut03_02.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut03_02.TabIndex = 118
        Me.PictureBoxSyncOut03_02.TabStop = False
        Me.PictureBoxSyncOut03_02.Visible = False
        '
        'PictureBoxSyncOut03_01
        '
        Me.PictureBoxSyncOut03_01.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut03_01.Location = New System.Drawing.Point(506, 6)
        Me.PictureBoxSyncOut03_01.Name = "PictureBoxSyncOut03_01"
        Me.PictureBoxSyncOut03_01.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut03_01.TabIndex = 117
        Me.PictureBoxSyncOut03_01.TabStop = False
        Me.PictureBoxSyncOut03_01.Visible = False
        '
        'PictureBoxInOut025
        '
        Me.PictureBoxInOut025.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut025.Location = New System.Drawing.Point(390, 6)
        Me.PictureBoxInOut025.Name = "PictureBoxInOut025"
        Me.PictureBoxInOut025.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut025.TabIndex = 113
        Me.PictureBoxInOut025.TabStop = False
        Me.PictureBoxInOut025.Visible = False
        '
        'PictureBoxInOut022
        '
        Me.PictureBoxInOut022.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut022.Location = New System.Drawing.Point(309, 6)
        Me.PictureBoxInOut022.Name = "PictureBoxInOut022"
        Me.PictureBoxInOut022.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut022.TabIndex = 110
        Me.PictureBoxInOut022.TabStop = False
        Me.PictureBoxInOut022.Visible = False
        '
        'Panel10
        '
        Me.Panel10.BackgroundImage = My.Resources.Resources.EventLine2
        Me.Panel10.Controls.Add(Me.PictureBoxSyncOut02_12)
        Me.Panel10.Controls.Add(Me.PictureBoxSyncOut02_11)
        Me.Panel10.Controls.Add(Me.PictureBoxSyncOut02_10)
        Me.Panel10.Controls.Add(Me.PictureBoxSyncOut02_09)
        Me.Panel10.Controls.Add(Me.PictureBoxSyncOut02_08)
        Me.Panel10.Controls.Add(Me.PictureBoxSyncOut02_07)
        Me.Panel10.Controls.Add(Me.PictureBoxSyncOut02_06)
        Me.Panel10.Controls.Add(Me.PictureBoxSyncOut02_05)
        Me.Panel10.Controls.Add(Me.PictureBoxSyncOut02_04)
        Me.Panel10.Controls.Add(Me.PictureBoxSyncOut02_03)
        Me.Panel10.Controls.Add(Me.PictureBoxSyncOut02_02)
        Me.Panel10.Controls.Add(Me.PictureBoxSyncOut02_01)
        Me.Panel10.Controls.Add(Me.PictureBoxInOut028)
        Me.Panel10.Controls.Add(Me.PictureBoxInOut027)
        Me.Panel10.Controls.Add(Me.PictureBoxInOut026)
        Me.Panel10.Controls.Add(Me.PictureBoxInOut025)
        Me.Panel10.Controls.Add(Me.PictureBoxInOut024)
        Me.Panel10.Controls.Add(Me.PictureBoxInOut023)
        Me.Panel10.Controls.Add(Me.PictureBoxInOut022)
        Me.Panel10.Controls.Add(Me.PictureBoxInOut021)
        Me.Panel10.Controls.Add(Me.ComboBoxTrigger2)
        Me.Panel10.Controls.Add(Me.LabelPriority2)
        Me.Panel10.Controls.Add(Me.ComboBoxInput2)
        Me.Panel10.Controls.Add(Me.LabelEventNo2)
        Me.Panel10.Location = New System.Drawing.Point(6, 102)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(740, 25)
        Me.Panel10.TabIndex = 2
        '
        'PictureBoxSyncOut02_12
        '
        Me.PictureBoxSyncOut02_12.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut02_12.Location = New System.Drawing.Point(723, 6)
        Me.PictureBoxSyncOut02_12.Name = "PictureBoxSyncOut02_12"
        Me.PictureBoxSyncOut02_12.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut02_12.TabIndex = 122
        Me.PictureBoxSyncOut02_12.TabStop = False
        Me.PictureBoxSyncOut02_12.Visible = False
        '
        'PictureBoxSyncOut02_11
        '
        Me.PictureBoxSyncOut02_11.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut02_11.Location = New System.Drawing.Point(704, 6)
        Me.PictureBoxSyncOut02_11.Name = "PictureBoxSyncOut02_11"
        Me.PictureBoxSyncOut02_11.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut02_11.TabIndex = 125
        Me.PictureBoxSyncOut02_11.TabStop = False
        Me.PictureBoxSyncOut02_11.Visible = False
        '
        'PictureBoxSyncOut02_10
        '
        Me.PictureBoxSyncOut02_10.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut02_10.Location = New System.Drawing.Point(685, 6)
        Me.PictureBoxSyncOut02_10.Name = "PictureBoxSyncOut02_10"
        Me.PictureBoxSyncOut02_10.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut02_10.TabIndex = 124
        Me.PictureBoxSyncOut02_10.TabStop = False
        Me.PictureBoxSyncOut02_10.Visible = False
        '
        'PictureBoxSyncOut02_09
        '
        Me.PictureBoxSyncOut02_09.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut02_09.Location = New System.Drawing.Point(666, 6)
        Me.PictureBoxSyncOut02_09.Name = "PictureBoxSyncOut02_09"
        Me.PictureBoxSyncOut02_09.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut02_09.TabIndex = 126
        Me.PictureBoxSyncOut02_09.TabStop = False
        Me.PictureBoxSyncOut02_09.Visible = False
        '
        'PictureBoxSyncOut02_08
        '
        Me.PictureBoxSyncOut02_08.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut02_08.Location = New System.Drawing.Point(647, 6)
        Me.PictureBoxSyncOut02_08.Name = "PictureBoxSyncOut02_08"
        Me.PictureBoxSyncOut02_08.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut02_08.TabIndex = 128
        Me.PictureBoxSyncOut02_08.TabStop = False
        Me.PictureBoxSyncOut02_08.Visible = False
        '
        'PictureBoxSyncOut02_07
        '
        Me.PictureBoxSyncOut02_07.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut02_07.Location = New System.Drawing.Point(628, 6)
        Me.PictureBoxSyncOut02_07.Name = "PictureBoxSyncOut02_07"
        Me.PictureBoxSyncOut02_07.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut02_07.TabIndex = 127
        Me.PictureBoxSyncOut02_07.TabStop = False
        Me.PictureBoxSyncOut02_07.Visible = False
        '
        'PictureBoxSyncOut02_06
        '
        Me.PictureBoxSyncOut02_06.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut02_06.Location = New System.Drawing.Point(609, 6)
        Me.PictureBoxSyncOut02_06.Name = "PictureBoxSyncOut02_06"
        Me.PictureBoxSyncOut02_06.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut02_06.TabIndex = 123
        Me.PictureBoxSyncOut02_06.TabStop = False
        Me.PictureBoxSyncOut02_06.Visible = False
        '
        'PictureBoxSyncOut02_05
        '
        Me.PictureBoxSyncOut02_05.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut02_05.Location = New System.Drawing.Point(590, 6)
        Me.PictureBoxSyncOut02_05.Name = "PictureBoxSyncOut02_05"
        Me.PictureBoxSyncOut02_05.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut02_05.TabIndex = 120
        Me.PictureBoxSyncOut02_05.TabStop = False
        Me.PictureBoxSyncOut02_05.Visible = False
        '
        'PictureBoxSyncOut02_04
        '
        Me.PictureBoxSyncOut02_04.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut02_04.Location = New System.Drawing.Point(563, 6)
        Me.PictureBoxSyncOut02_04.Name = "PictureBoxSyncOut02_04"
        Me.PictureBoxSyncOut02_04.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut02_04.TabIndex = 121
        Me.PictureBoxSyncOut02_04.TabStop = False
        Me.PictureBoxSyncOut02_04.Visible = False
        '
        'PictureBoxSyncOut02_03
        '
        Me.PictureBoxSyncOut02_03.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut02_03.Location = New System.Drawing.Point(544, 6)
        Me.PictureBoxSyncOut02_03.Name = "PictureBoxSyncOut02_03"
        Me.PictureBoxSyncOut02_03.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut02_03.TabIndex = 119
        Me.PictureBoxSyncOut02_03.TabStop = False
        Me.PictureBoxSyncOut02_03.Visible = False
        '
        'PictureBoxSyncOut02_02
        '
        Me.PictureBoxSyncOut02_02.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut02_02.Location = New System.Drawing.Point(525, 6)
        Me.PictureBoxSyncOut02_02.Name = "PictureBoxSyncOut02_02"
        Me.PictureBoxSyncOut02_02.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut02_02.TabIndex = 118
        Me.PictureBoxSyncOut02_02.TabStop = False
        Me.PictureBoxSyncOut02_02.Visible = False
        '
        'PictureBoxSyncOut02_01
        '
        Me.PictureBoxSyncOut02_01.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut02_01.Location = New System.Drawing.Point(506, 6)
        Me.PictureBoxSyncOut02_01.Name = "PictureBoxSyncOut02_01"
        Me.PictureBoxSyncOut02_01.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut02_01.TabIndex = 117
        Me.PictureBoxSyncOut02_01.TabStop = False
        Me.PictureBoxSyncOut02_01.Visible = False
        '
        'PictureBoxInOut021
        '
        Me.PictureBoxInOut021.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut021.Location = New System.Drawing.Point(282, 6)
        Me.PictureBoxInOut021.Name = "PictureBoxInOut021"
        Me.PictureBoxInOut021.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut021.TabIndex = 109
        Me.PictureBoxInOut021.TabStop = False
        Me.PictureBoxInOut021.Visible = False
        '
        'ComboBoxTrigger2
        '
        Me.ComboBoxTrigger2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxTrigger2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxTrigger2.Items.AddRange(New Object() {"NONE", "VOX", "C-IN1", "C-IN2", "C-IN3", "C-IN4", "C-IN5", "C-IN6", "C-IN7", "C-IN8", "C-IN9", "C-IN10", "C-IN11", "C-IN12"})
        Me.ComboBoxTrigger2.Location = New System.Drawing.Point(185, 1)
        Me.ComboBoxTrigger2.Name = "ComboBoxTrigger2"
        Me.ComboBoxTrigger2.Size = New System.Drawing.Size(89, 22)
        Me.ComboBoxTrigger2.TabIndex = 4
        Me.ComboBoxTrigger2.TabStop = False
        Me.ComboBoxTrigger2.Visible = False
        '
        'LabelPriority2
        '
        Me.LabelPriority2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelPriority2.ForeColor = System.Drawing.Color.White
        Me.LabelPriority2.Image = My.Resources.Resources.PriorityBox
        Me.LabelPriority2.Location = New System.Drawing.Point(152, 3)
        Me.LabelPriority2.Name = "LabelPriority2"
        Me.LabelPriority2.Size = New System.Drawing.Size(29, 19)
        Me.LabelPriority2.TabIndex = 3
        Me.LabelPriority2.Text = "1"
        Me.LabelPriority2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelPriority2.Visible = False
        '
        'ComboBoxInput2
        '
        Me.ComboBoxInput2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxInput2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxInput2.Items.AddRange(New Object() {"IN1", "IN2", "IN3", "IN4", "IN5", "IN6", "IN7", "IN8"})
        Me.ComboBoxInput2.Location = New System.Drawing.Point(52, 1)
        Me.ComboBoxInput2.Name = "ComboBoxInput2"
        Me.ComboBoxInput2.Size = New System.Drawing.Size(96, 22)
        Me.ComboBoxInput2.TabIndex = 2
        Me.ComboBoxInput2.TabStop = False
        '
        'LabelEventNo2
        '
        Me.LabelEventNo2.BackColor = System.Drawing.Color.Transparent
        Me.LabelEventNo2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEventNo2.ForeColor = System.Drawing.Color.White
        Me.LabelEventNo2.Location = New System.Drawing.Point(14, 0)
        Me.LabelEventNo2.Name = "LabelEventNo2"
        Me.LabelEventNo2.Size = New System.Drawing.Size(48, 25)
        Me.LabelEventNo2.TabIndex = 0
        Me.LabelEventNo2.Text = "No.02"
        Me.LabelEventNo2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelUOutputCh
        '
        Me.LabelUOutputCh.BackColor = System.Drawing.Color.Transparent
        Me.LabelUOutputCh.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelUOutputCh.ForeColor = System.Drawing.Color.White
        Me.LabelUOutputCh.Location = New System.Drawing.Point(285, 22)
        Me.LabelUOutputCh.Name = "LabelUOutputCh"
        Me.LabelUOutputCh.Size = New System.Drawing.Size(128, 16)
        Me.LabelUOutputCh.TabIndex = 145
        Me.LabelUOutputCh.Text = "OUTPUT Ch."
        Me.LabelUOutputCh.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel16
        '
        Me.Panel16.BackgroundImage = My.Resources.Resources.EventLine1
        Me.Panel16.Controls.Add(Me.PictureBoxSyncOut07_12)
        Me.Panel16.Controls.Add(Me.PictureBoxSyncOut07_11)
        Me.Panel16.Controls.Add(Me.PictureBoxSyncOut07_10)
        Me.Panel16.Controls.Add(Me.PictureBoxSyncOut07_09)
        Me.Panel16.Controls.Add(Me.PictureBoxSyncOut07_08)
        Me.Panel16.Controls.Add(Me.PictureBoxSyncOut07_07)
        Me.Panel16.Controls.Add(Me.PictureBoxSyncOut07_06)
        Me.Panel16.Controls.Add(Me.PictureBoxSyncOut07_05)
        Me.Panel16.Controls.Add(Me.PictureBoxSyncOut07_04)
        Me.Panel16.Controls.Add(Me.PictureBoxSyncOut07_03)
        Me.Panel16.Controls.Add(Me.PictureBoxSyncOut07_02)
        Me.Panel16.Controls.Add(Me.PictureBoxSyncOut07_01)
        Me.Panel16.Controls.Add(Me.PictureBoxInOut078)
        Me.Panel16.Controls.Add(Me.PictureBoxInOut077)
        Me.Panel16.Controls.Add(Me.PictureBoxInOut076)
        Me.Panel16.Controls.Add(Me.PictureBoxInOut075)
        Me.Panel16.Controls.Add(Me.PictureBoxInOut074)
        Me.Panel16.Controls.Add(Me.PictureBoxInOut073)
        Me.Panel16.Controls.Add(Me.PictureBoxInOut072)
        Me.Panel16.Controls.Add(Me.PictureBoxInOut071)
        Me.Panel16.Controls.Add(Me.ComboBoxTrigger7)
        Me.Panel16.Controls.Add(Me.LabelPriority7)
        Me.Panel16.Controls.Add(Me.ComboBoxInput7)
        Me.Panel16.Controls.Add(Me.LabelEventNo7)
        Me.Panel16.Location = New System.Drawing.Point(6, 262)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(740, 25)
        Me.Panel16.TabIndex = 7
        '
        'PictureBoxSyncOut07_12
        '
        Me.PictureBoxSyncOut07_12.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut07_12.Location = New System.Drawing.Point(723, 6)
        Me.PictureBoxSyncOut07_12.Name = "PictureBoxSyncOut07_12"
        Me.PictureBoxSyncOut07_12.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut07_12.TabIndex = 122
        Me.PictureBoxSyncOut07_12.TabStop = False
        Me.PictureBoxSyncOut07_12.Visible = False
        '
        'PictureBoxSyncOut07_11
        '
        Me.PictureBoxSyncOut07_11.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut07_11.Location = New System.Drawing.Point(704, 6)
        Me.PictureBoxSyncOut07_11.Name = "PictureBoxSyncOut07_11"
        Me.PictureBoxSyncOut07_11.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut07_11.TabIndex = 125
        Me.PictureBoxSyncOut07_11.TabStop = False
        Me.PictureBoxSyncOut07_11.Visible = False
        '
        'PictureBoxSyncOut07_10
        '
        Me.PictureBoxSyncOut07_10.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut07_10.Location = New System.Drawing.Point(685, 6)
        Me.PictureBoxSyncOut07_10.Name = "PictureBoxSyncOut07_10"
        Me.PictureBoxSyncOut07_10.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut07_10.TabIndex = 124
        Me.PictureBoxSyncOut07_10.TabStop = False
        Me.PictureBoxSyncOut07_10.Visible = False
        '
        'PictureBoxSyncOut07_09
        '
        Me.PictureBoxSyncOut07_09.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut07_09.Location = New System.Drawing.Point(666, 6)
        Me.PictureBoxSyncOut07_09.Name = "PictureBoxSyncOut07_09"
        Me.PictureBoxSyncOut07_09.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut07_09.TabIndex = 126
        Me.PictureBoxSyncOut07_09.TabStop = False
        Me.PictureBoxSyncOut07_09.Visible = False
        '
        'PictureBoxSyncOut07_08
        '
        Me.PictureBoxSyncOut07_08.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut07_08.Location = New System.Drawing.Point(647, 6)
        Me.PictureBoxSyncOut07_08.Name = "PictureBoxSyncOut07_08"
        Me.PictureBoxSyncOut07_08.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut07_08.TabIndex = 128
        Me.PictureBoxSyncOut07_08.TabStop = False
        Me.PictureBoxSyncOut07_08.Visible = False
        '
        'PictureBoxSyncOut07_07
        '
        Me.PictureBoxSyncOut07_07.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut07_07.Location = New System.Drawing.Point(628, 6)
        Me.PictureBoxSyncOut07_07.Name = "PictureBoxSyncOut07_07"
        Me.PictureBoxSyncOut07_07.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut07_07.TabIndex = 127
        Me.PictureBoxSyncOut07_07.TabStop = False
        Me.PictureBoxSyncOut07_07.Visible = False
        '
        'PictureBoxSyncOut07_06
        '
        Me.PictureBoxSyncOut07_06.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut07_06.Location = New System.Drawing.Point(609, 6)
        Me.PictureBoxSyncOut07_06.Name = "PictureBoxSyncOut07_06"
        Me.PictureBoxSyncOut07_06.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut07_06.TabIndex = 123
        Me.PictureBoxSyncOut07_06.TabStop = False
        Me.PictureBoxSyncOut07_06.Visible = False
        '
        'PictureBoxSyncOut07_05
        '
        Me.PictureBoxSyncOut07_05.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut07_05.Location = New System.Drawing.Point(590, 6)
        Me.PictureBoxSyncOut07_05.Name = "PictureBoxSyncOut07_05"
        Me.PictureBoxSyncOut07_05.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut07_05.TabIndex = 120
        Me.PictureBoxSyncOut07_05.TabStop = False
        Me.PictureBoxSyncOut07_05.Visible = False
        '
        'PictureBoxSyncOut07_04
        '
        Me.PictureBoxSyncOut07_04.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut07_04.Location = New System.Drawing.Point(563, 6)
        Me.PictureBoxSyncOut07_04.Name = "PictureBoxSyncOut07_04"
        Me.PictureBoxSyncOut07_04.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut07_04.TabIndex = 121
        Me.PictureBoxSyncOut07_04.TabStop = False
        Me.PictureBoxSyncOut07_04.Visible = False
        '
        'PictureBoxSyncOut07_03
        '
        Me.PictureBoxSyncOut07_03.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut07_03.Location = New System.Drawing.Point(544, 6)
        Me.PictureBoxSyncOut07_03.Name = "PictureBoxSyncOut07_03"
        Me.PictureBoxSyncOut07_03.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut07_03.TabIndex = 119
        Me.PictureBoxSyncOut07_03.TabStop = False
        Me.PictureBoxSyncOut07_03.Visible = False
        '
        'PictureBoxSyncOut07_02
        '
        Me.PictureBoxSyncOut07_02.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut07_02.Location = New System.Drawing.Point(525, 6)
        Me.PictureBoxSyncOut07_02.Name = "PictureBoxSyncOut07_02"
        Me.PictureBoxSyncOut07_02.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut07_02.TabIndex = 118
        Me.PictureBoxSyncOut07_02.TabStop = False
        Me.PictureBoxSyncOut07_02.Visible = False
        '
        'PictureBoxSyncOut07_01
        '
        Me.PictureBoxSyncOut07_01.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut07_01.Location = New System.Drawing.Point(506, 6)
        Me.PictureBoxSyncOut07_01.Name = "PictureBoxSyncOut07_01"
        Me.PictureBoxSyncOut07_01.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut07_01.TabIndex = 117
        Me.PictureBoxSyncOut07_01.TabStop = False
        Me.PictureBoxSyncOut07_01.Visible = False
        '
        'PictureBoxInOut078
        '
        Me.PictureBoxInOut078.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut078.Location = New System.Drawing.Point(471, 6)
        Me.PictureBoxInOut078.Name = "PictureBoxInOut078"
        Me.PictureBoxInOut078.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut078.TabIndex = 116
        Me.PictureBoxInOut078.TabStop = False
        Me.PictureBoxInOut078.Visible = False
        '
        'PictureBoxInOut077
        '
        Me.PictureBoxInOut077.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut077.Location = New System.Drawing.Point(444, 6)
        Me.PictureBoxInOut077.Name = "PictureBoxInOut077"
        Me.PictureBoxInOut077.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut077.TabIndex = 115
        Me.PictureBoxInOut077.TabStop = False
        Me.PictureBoxInOut077.Visible = False
        '
        'PictureBoxInOut076
        '
        Me.PictureBoxInOut076.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut076.Location = New System.Drawing.Point(417, 6)
        Me.PictureBoxInOut076.Name = "PictureBoxInOut076"
        Me.PictureBoxInOut076.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut076.TabIndex = 114
        Me.PictureBoxInOut076.TabStop = False
        Me.PictureBoxInOut076.Visible = False
        '
        'PictureBoxInOut075
        '
        Me.PictureBoxInOut075.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut075.Location = New System.Drawing.Point(390, 6)
        Me.PictureBoxInOut075.Name = "PictureBoxInOut075"
        Me.PictureBoxInOut075.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut075.TabIndex = 113
        Me.PictureBoxInOut075.TabStop = False
        Me.PictureBoxInOut075.Visible = False
        '
        'PictureBoxInOut074
        '
        Me.PictureBoxInOut074.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut074.Location = New System.Drawing.Point(363, 6)
        Me.PictureBoxInOut074.Name = "PictureBoxInOut074"
        Me.PictureBoxInOut074.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut074.TabIndex = 112
        Me.PictureBoxInOut074.TabStop = False
        Me.PictureBoxInOut074.Visible = False
        '
        'PictureBoxInOut073
        '
        Me.PictureBoxInOut073.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut073.Location = New System.Drawing.Point(336, 6)
        Me.PictureBoxInOut073.Name = "PictureBoxInOut073"
        Me.PictureBoxInOut073.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut073.TabIndex = 111
        Me.PictureBoxInOut073.TabStop = False
        Me.PictureBoxInOut073.Visible = False
        '
        'PictureBoxInOut072
        '
        Me.PictureBoxInOut072.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut072.Location = New System.Drawing.Point(309, 6)
        Me.PictureBoxInOut072.Name = "PictureBoxInOut072"
        Me.PictureBoxInOut072.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut072.TabIndex = 110
        Me.PictureBoxInOut072.TabStop = False
        Me.PictureBoxInOut072.Visible = False
        '
        'PictureBoxInOut071
        '
        Me.PictureBoxInOut071.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut071.Location = New System.Drawing.Point(282, 6)
        Me.PictureBoxInOut071.Name = "PictureBoxInOut071"
        Me.PictureBoxInOut071.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut071.TabIndex = 109
        Me.PictureBoxInOut071.TabStop = False
        Me.PictureBoxInOut071.Visible = False
        '
        'ComboBoxTrigger7
        '
        Me.ComboBoxTrigger7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxTrigger7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxTrigger7.Items.AddRange(New Object() {"NONE", "C-IN1", "C-IN2", "C-IN3", "C-IN4", "C-IN5", "C-IN6", "C-IN7", "C-IN8", "C-IN9", "C-IN10", "C-IN11", "C-IN12"})
        Me.ComboBoxTrigger7.Location = New System.Drawing.Point(185, 1)
        Me.ComboBoxTrigger7.Name = "ComboBoxTrigger7"
        Me.ComboBoxTrigger7.Size = New System.Drawing.Size(89, 22)
        Me.ComboBoxTrigger7.TabIndex = 4
        Me.ComboBoxTrigger7.TabStop = False
        Me.ComboBoxTrigger7.Visible = False
        '
        'LabelPriority7
        '
        Me.LabelPriority7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelPriority7.ForeColor = System.Drawing.Color.White
        Me.LabelPriority7.Image = My.Resources.Resources.PriorityBox
        Me.LabelPriority7.Location = New System.Drawing.Point(152, 3)
        Me.LabelPriority7.Name = "LabelPriority7"
        Me.LabelPriority7.Size = New System.Drawing.Size(29, 19)
        Me.LabelPriority7.TabIndex = 3
        Me.LabelPriority7.Text = "1"
        Me.LabelPriority7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelPriority7.Visible = False
        '
        'ComboBoxInput7
        '
        Me.ComboBoxInput7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxInput7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxInput7.Items.AddRange(New Object() {"IN1", "IN2", "IN3", "IN4", "IN5", "IN6", "IN7", "IN8"})
        Me.ComboBoxInput7.Location = New System.Drawing.Point(52, 1)
        Me.ComboBoxInput7.Name = "ComboBoxInput7"
        Me.ComboBoxInput7.Size = New System.Drawing.Size(96, 22)
        Me.ComboBoxInput7.TabIndex = 2
        Me.ComboBoxInput7.TabStop = False
        '
        'LabelEventNo7
        '
        Me.LabelEventNo7.BackColor = System.Drawing.Color.Transparent
        Me.LabelEventNo7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEventNo7.ForeColor = System.Drawing.Color.White
        Me.LabelEventNo7.Location = New System.Drawing.Point(14, 0)
        Me.LabelEventNo7.Name = "LabelEventNo7"
        Me.LabelEventNo7.Size = New System.Drawing.Size(48, 25)
        Me.LabelEventNo7.TabIndex = 0
        Me.LabelEventNo7.Text = "No.07"
        Me.LabelEventNo7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBoxInOut118
        '
        Me.PictureBoxInOut118.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut118.Location = New System.Drawing.Point(471, 6)
        Me.PictureBoxInOut118.Name = "PictureBoxInOut118"
        Me.PictureBoxInOut118.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut118.TabIndex = 116
        Me.PictureBoxInOut118.TabStop = False
        Me.PictureBoxInOut118.Visible = False
        '
        'PictureBoxInOut117
        '
        Me.PictureBoxInOut117.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut117.Location = New System.Drawing.Point(444, 6)
        Me.PictureBoxInOut117.Name = "PictureBoxInOut117"
        Me.PictureBoxInOut117.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut117.TabIndex = 115
        Me.PictureBoxInOut117.TabStop = False
        Me.PictureBoxInOut117.Visible = False
        '
        'PictureBoxInOut128
        '
        Me.PictureBoxInOut128.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut128.Location = New System.Drawing.Point(471, 6)
        Me.PictureBoxInOut128.Name = "PictureBoxInOut128"
        Me.PictureBoxInOut128.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut128.TabIndex = 116
        Me.PictureBoxInOut128.TabStop = False
        Me.PictureBoxInOut128.Visible = False
        '
        'PictureBoxInOut113
        '
        Me.PictureBoxInOut113.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut113.Location = New System.Drawing.Point(336, 6)
        Me.PictureBoxInOut113.Name = "PictureBoxInOut113"
        Me.PictureBoxInOut113.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut113.TabIndex = 111
        Me.PictureBoxInOut113.TabStop = False
        Me.PictureBoxInOut113.Visible = False
        '
        'PictureBoxInOut127
        '
        Me.PictureBoxInOut127.BackColor = System.Drawing.Color.White
    End Sub

End Class
