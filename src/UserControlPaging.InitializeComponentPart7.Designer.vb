Partial Public Class UserControlPaging
    Inherits System.Windows.Forms.UserControl

    'NOTE: 以下手順は Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart7()
        '
        'PictureBoxSyncOut28_12
        '
        Me.PictureBoxSyncOut28_12.Location = New System.Drawing.Point(723, 6)
        Me.PictureBoxSyncOut28_12.Name = "PictureBoxSyncOut28_12"
        Me.PictureBoxSyncOut28_12.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut28_12.TabIndex = 122
        Me.PictureBoxSyncOut28_12.TabStop = False
        Me.PictureBoxSyncOut28_12.Visible = False
        '
        'PictureBoxSyncOut28_11
        '
        Me.PictureBoxSyncOut28_11.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut28_11.Location = New System.Drawing.Point(704, 6)
        Me.PictureBoxSyncOut28_11.Name = "PictureBoxSyncOut28_11"
        Me.PictureBoxSyncOut28_11.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut28_11.TabIndex = 125
        Me.PictureBoxSyncOut28_11.TabStop = False
        Me.PictureBoxSyncOut28_11.Visible = False
        '
        'PictureBoxSyncOut28_10
        '
        Me.PictureBoxSyncOut28_10.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut28_10.Location = New System.Drawing.Point(685, 6)
        Me.PictureBoxSyncOut28_10.Name = "PictureBoxSyncOut28_10"
        Me.PictureBoxSyncOut28_10.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut28_10.TabIndex = 124
        Me.PictureBoxSyncOut28_10.TabStop = False
        Me.PictureBoxSyncOut28_10.Visible = False
        '
        'PictureBoxSyncOut28_09
        '
        Me.PictureBoxSyncOut28_09.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut28_09.Location = New System.Drawing.Point(666, 6)
        Me.PictureBoxSyncOut28_09.Name = "PictureBoxSyncOut28_09"
        Me.PictureBoxSyncOut28_09.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut28_09.TabIndex = 126
        Me.PictureBoxSyncOut28_09.TabStop = False
        Me.PictureBoxSyncOut28_09.Visible = False
        '
        'PictureBoxSyncOut28_08
        '
        Me.PictureBoxSyncOut28_08.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut28_08.Location = New System.Drawing.Point(647, 6)
        Me.PictureBoxSyncOut28_08.Name = "PictureBoxSyncOut28_08"
        Me.PictureBoxSyncOut28_08.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut28_08.TabIndex = 128
        Me.PictureBoxSyncOut28_08.TabStop = False
        Me.PictureBoxSyncOut28_08.Visible = False
        '
        'PictureBoxSyncOut28_07
        '
        Me.PictureBoxSyncOut28_07.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut28_07.Location = New System.Drawing.Point(628, 6)
        Me.PictureBoxSyncOut28_07.Name = "PictureBoxSyncOut28_07"
        Me.PictureBoxSyncOut28_07.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut28_07.TabIndex = 127
        Me.PictureBoxSyncOut28_07.TabStop = False
        Me.PictureBoxSyncOut28_07.Visible = False
        '
        'PictureBoxSyncOut28_06
        '
        Me.PictureBoxSyncOut28_06.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut28_06.Location = New System.Drawing.Point(609, 6)
        Me.PictureBoxSyncOut28_06.Name = "PictureBoxSyncOut28_06"
        Me.PictureBoxSyncOut28_06.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut28_06.TabIndex = 123
        Me.PictureBoxSyncOut28_06.TabStop = False
        Me.PictureBoxSyncOut28_06.Visible = False
        '
        'PictureBoxSyncOut28_05
        '
        Me.PictureBoxSyncOut28_05.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut28_05.Location = New System.Drawing.Point(590, 6)
        Me.PictureBoxSyncOut28_05.Name = "PictureBoxSyncOut28_05"
        Me.PictureBoxSyncOut28_05.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut28_05.TabIndex = 120
        Me.PictureBoxSyncOut28_05.TabStop = False
        Me.PictureBoxSyncOut28_05.Visible = False
        '
        'PictureBoxSyncOut28_04
        '
        Me.PictureBoxSyncOut28_04.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut28_04.Location = New System.Drawing.Point(563, 6)
        Me.PictureBoxSyncOut28_04.Name = "PictureBoxSyncOut28_04"
        Me.PictureBoxSyncOut28_04.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut28_04.TabIndex = 121
        Me.PictureBoxSyncOut28_04.TabStop = False
        Me.PictureBoxSyncOut28_04.Visible = False
        '
        'PictureBoxSyncOut28_03
        '
        Me.PictureBoxSyncOut28_03.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut28_03.Location = New System.Drawing.Point(544, 6)
        Me.PictureBoxSyncOut28_03.Name = "PictureBoxSyncOut28_03"
        Me.PictureBoxSyncOut28_03.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut28_03.TabIndex = 119
        Me.PictureBoxSyncOut28_03.TabStop = False
        Me.PictureBoxSyncOut28_03.Visible = False
        '
        'PictureBoxSyncOut28_02
        '
        Me.PictureBoxSyncOut28_02.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut28_02.Location = New System.Drawing.Point(525, 6)
        Me.PictureBoxSyncOut28_02.Name = "PictureBoxSyncOut28_02"
        Me.PictureBoxSyncOut28_02.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut28_02.TabIndex = 118
        Me.PictureBoxSyncOut28_02.TabStop = False
        Me.PictureBoxSyncOut28_02.Visible = False
        '
        'PictureBoxSyncOut28_01
        '
        Me.PictureBoxSyncOut28_01.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut28_01.Location = New System.Drawing.Point(506, 6)
        Me.PictureBoxSyncOut28_01.Name = "PictureBoxSyncOut28_01"
        Me.PictureBoxSyncOut28_01.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut28_01.TabIndex = 117
        Me.PictureBoxSyncOut28_01.TabStop = False
        Me.PictureBoxSyncOut28_01.Visible = False
        '
        'ComboBoxTrigger28
        '
        Me.ComboBoxTrigger28.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxTrigger28.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxTrigger28.Items.AddRange(New Object() {"NONE", "VOX", "C-IN1", "C-IN2", "C-IN3", "C-IN4", "C-IN5", "C-IN6", "C-IN7", "C-IN8", "C-IN9", "C-IN10", "C-IN11", "C-IN12"})
        Me.ComboBoxTrigger28.Location = New System.Drawing.Point(185, 1)
        Me.ComboBoxTrigger28.Name = "ComboBoxTrigger28"
        Me.ComboBoxTrigger28.Size = New System.Drawing.Size(89, 22)
        Me.ComboBoxTrigger28.TabIndex = 4
        Me.ComboBoxTrigger28.TabStop = False
        Me.ComboBoxTrigger28.Visible = False
        '
        'LabelPriority28
        '
        Me.LabelPriority28.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelPriority28.ForeColor = System.Drawing.Color.White
        Me.LabelPriority28.Image = My.Resources.Resources.PriorityBox
        Me.LabelPriority28.Location = New System.Drawing.Point(152, 3)
        Me.LabelPriority28.Name = "LabelPriority28"
        Me.LabelPriority28.Size = New System.Drawing.Size(29, 19)
        Me.LabelPriority28.TabIndex = 3
        Me.LabelPriority28.Text = "1"
        Me.LabelPriority28.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelPriority28.Visible = False
        '
        'ComboBoxInput28
        '
        Me.ComboBoxInput28.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxInput28.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxInput28.Items.AddRange(New Object() {"IN1", "IN2", "IN3", "IN4", "IN5", "IN6", "IN7", "IN8"})
        Me.ComboBoxInput28.Location = New System.Drawing.Point(52, 1)
        Me.ComboBoxInput28.Name = "ComboBoxInput28"
        Me.ComboBoxInput28.Size = New System.Drawing.Size(96, 22)
        Me.ComboBoxInput28.TabIndex = 2
        Me.ComboBoxInput28.TabStop = False
        '
        'LabelEventNo28
        '
        Me.LabelEventNo28.BackColor = System.Drawing.Color.Transparent
        Me.LabelEventNo28.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEventNo28.ForeColor = System.Drawing.Color.White
        Me.LabelEventNo28.Location = New System.Drawing.Point(14, 0)
        Me.LabelEventNo28.Name = "LabelEventNo28"
        Me.LabelEventNo28.Size = New System.Drawing.Size(48, 25)
        Me.LabelEventNo28.TabIndex = 0
        Me.LabelEventNo28.Text = "No.28"
        Me.LabelEventNo28.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBoxInOut294
        '
        Me.PictureBoxInOut294.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut294.Location = New System.Drawing.Point(363, 6)
        Me.PictureBoxInOut294.Name = "PictureBoxInOut294"
        Me.PictureBoxInOut294.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut294.TabIndex = 112
        Me.PictureBoxInOut294.TabStop = False
        Me.PictureBoxInOut294.Visible = False
        '
        'Panel36
        '
        Me.Panel36.BackgroundImage = My.Resources.Resources.EventLine1
        Me.Panel36.Controls.Add(Me.PictureBoxSyncOut29_12)
        Me.Panel36.Controls.Add(Me.PictureBoxSyncOut29_11)
        Me.Panel36.Controls.Add(Me.PictureBoxSyncOut29_10)
        Me.Panel36.Controls.Add(Me.PictureBoxSyncOut29_09)
        Me.Panel36.Controls.Add(Me.PictureBoxSyncOut29_08)
        Me.Panel36.Controls.Add(Me.PictureBoxSyncOut29_07)
        Me.Panel36.Controls.Add(Me.PictureBoxSyncOut29_06)
        Me.Panel36.Controls.Add(Me.PictureBoxSyncOut29_05)
        Me.Panel36.Controls.Add(Me.PictureBoxSyncOut29_04)
        Me.Panel36.Controls.Add(Me.PictureBoxSyncOut29_03)
        Me.Panel36.Controls.Add(Me.PictureBoxSyncOut29_02)
        Me.Panel36.Controls.Add(Me.PictureBoxSyncOut29_01)
        Me.Panel36.Controls.Add(Me.PictureBoxInOut298)
        Me.Panel36.Controls.Add(Me.PictureBoxInOut297)
        Me.Panel36.Controls.Add(Me.PictureBoxInOut296)
        Me.Panel36.Controls.Add(Me.PictureBoxInOut295)
        Me.Panel36.Controls.Add(Me.PictureBoxInOut294)
        Me.Panel36.Controls.Add(Me.PictureBoxInOut293)
        Me.Panel36.Controls.Add(Me.PictureBoxInOut292)
        Me.Panel36.Controls.Add(Me.PictureBoxInOut291)
        Me.Panel36.Controls.Add(Me.ComboBoxTrigger29)
        Me.Panel36.Controls.Add(Me.LabelPriority29)
        Me.Panel36.Controls.Add(Me.ComboBoxInput29)
        Me.Panel36.Controls.Add(Me.LabelEventNo29)
        Me.Panel36.Location = New System.Drawing.Point(6, 966)
        Me.Panel36.Name = "Panel36"
        Me.Panel36.Size = New System.Drawing.Size(740, 25)
        Me.Panel36.TabIndex = 29
        '
        'PictureBoxSyncOut29_12
        '
        Me.PictureBoxSyncOut29_12.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut29_12.Location = New System.Drawing.Point(723, 6)
        Me.PictureBoxSyncOut29_12.Name = "PictureBoxSyncOut29_12"
        Me.PictureBoxSyncOut29_12.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut29_12.TabIndex = 122
        Me.PictureBoxSyncOut29_12.TabStop = False
        Me.PictureBoxSyncOut29_12.Visible = False
        '
        'PictureBoxSyncOut29_11
        '
        Me.PictureBoxSyncOut29_11.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut29_11.Location = New System.Drawing.Point(704, 6)
        Me.PictureBoxSyncOut29_11.Name = "PictureBoxSyncOut29_11"
        Me.PictureBoxSyncOut29_11.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut29_11.TabIndex = 125
        Me.PictureBoxSyncOut29_11.TabStop = False
        Me.PictureBoxSyncOut29_11.Visible = False
        '
        'PictureBoxSyncOut29_10
        '
        Me.PictureBoxSyncOut29_10.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut29_10.Location = New System.Drawing.Point(685, 6)
        Me.PictureBoxSyncOut29_10.Name = "PictureBoxSyncOut29_10"
        Me.PictureBoxSyncOut29_10.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut29_10.TabIndex = 124
        Me.PictureBoxSyncOut29_10.TabStop = False
        Me.PictureBoxSyncOut29_10.Visible = False
        '
        'PictureBoxSyncOut29_09
        '
        Me.PictureBoxSyncOut29_09.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut29_09.Location = New System.Drawing.Point(666, 6)
        Me.PictureBoxSyncOut29_09.Name = "PictureBoxSyncOut29_09"
        Me.PictureBoxSyncOut29_09.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut29_09.TabIndex = 126
        Me.PictureBoxSyncOut29_09.TabStop = False
        Me.PictureBoxSyncOut29_09.Visible = False
        '
        'PictureBoxSyncOut29_08
        '
        Me.PictureBoxSyncOut29_08.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut29_08.Location = New System.Drawing.Point(647, 6)
        Me.PictureBoxSyncOut29_08.Name = "PictureBoxSyncOut29_08"
        Me.PictureBoxSyncOut29_08.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut29_08.TabIndex = 128
        Me.PictureBoxSyncOut29_08.TabStop = False
        Me.PictureBoxSyncOut29_08.Visible = False
        '
        'PictureBoxSyncOut29_07
        '
        Me.PictureBoxSyncOut29_07.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut29_07.Location = New System.Drawing.Point(628, 6)
        Me.PictureBoxSyncOut29_07.Name = "PictureBoxSyncOut29_07"
        Me.PictureBoxSyncOut29_07.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut29_07.TabIndex = 127
        Me.PictureBoxSyncOut29_07.TabStop = False
        Me.PictureBoxSyncOut29_07.Visible = False
        '
        'PictureBoxSyncOut29_06
        '
        Me.PictureBoxSyncOut29_06.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut29_06.Location = New System.Drawing.Point(609, 6)
        Me.PictureBoxSyncOut29_06.Name = "PictureBoxSyncOut29_06"
        Me.PictureBoxSyncOut29_06.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut29_06.TabIndex = 123
        Me.PictureBoxSyncOut29_06.TabStop = False
        Me.PictureBoxSyncOut29_06.Visible = False
        '
        'PictureBoxSyncOut29_05
        '
        Me.PictureBoxSyncOut29_05.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut29_05.Location = New System.Drawing.Point(590, 6)
        Me.PictureBoxSyncOut29_05.Name = "PictureBoxSyncOut29_05"
        Me.PictureBoxSyncOut29_05.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut29_05.TabIndex = 120
        Me.PictureBoxSyncOut29_05.TabStop = False
        Me.PictureBoxSyncOut29_05.Visible = False
        '
        'PictureBoxSyncOut29_04
        '
        Me.PictureBoxSyncOut29_04.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut29_04.Location = New System.Drawing.Point(563, 6)
        Me.PictureBoxSyncOut29_04.Name = "PictureBoxSyncOut29_04"
        Me.PictureBoxSyncOut29_04.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut29_04.TabIndex = 121
        Me.PictureBoxSyncOut29_04.TabStop = False
        Me.PictureBoxSyncOut29_04.Visible = False
        '
        'PictureBoxSyncOut29_03
        '
        Me.PictureBoxSyncOut29_03.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut29_03.Location = New System.Drawing.Point(544, 6)
        Me.PictureBoxSyncOut29_03.Name = "PictureBoxSyncOut29_03"
        Me.PictureBoxSyncOut29_03.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut29_03.TabIndex = 119
        Me.PictureBoxSyncOut29_03.TabStop = False
        Me.PictureBoxSyncOut29_03.Visible = False
        '
        'PictureBoxSyncOut29_02
        '
        Me.PictureBoxSyncOut29_02.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut29_02.Location = New System.Drawing.Point(525, 6)
        Me.PictureBoxSyncOut29_02.Name = "PictureBoxSyncOut29_02"
        Me.PictureBoxSyncOut29_02.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut29_02.TabIndex = 118
        Me.PictureBoxSyncOut29_02.TabStop = False
        Me.PictureBoxSyncOut29_02.Visible = False
        '
        'PictureBoxSyncOut29_01
        '
        Me.PictureBoxSyncOut29_01.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut29_01.Location = New System.Drawing.Point(506, 6)
        Me.PictureBoxSyncOut29_01.Name = "PictureBoxSyncOut29_01"
        Me.PictureBoxSyncOut29_01.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut29_01.TabIndex = 117
        Me.PictureBoxSyncOut29_01.TabStop = False
        Me.PictureBoxSyncOut29_01.Visible = False
        '
        'PictureBoxInOut293
        '
        Me.PictureBoxInOut293.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut293.Location = New System.Drawing.Point(336, 6)
        Me.PictureBoxInOut293.Name = "PictureBoxInOut293"
        Me.PictureBoxInOut293.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut293.TabIndex = 111
        Me.PictureBoxInOut293.TabStop = False
        Me.PictureBoxInOut293.Visible = False
        '
        'PictureBoxInOut292
        '
        Me.PictureBoxInOut292.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut292.Location = New System.Drawing.Point(309, 6)
        Me.PictureBoxInOut292.Name = "PictureBoxInOut292"
        Me.PictureBoxInOut292.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut292.TabIndex = 110
        Me.PictureBoxInOut292.TabStop = False
        Me.PictureBoxInOut292.Visible = False
        '
        'PictureBoxInOut291
        '
        Me.PictureBoxInOut291.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut291.Location = New System.Drawing.Point(282, 6)
        Me.PictureBoxInOut291.Name = "PictureBoxInOut291"
        Me.PictureBoxInOut291.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut291.TabIndex = 109
        Me.PictureBoxInOut291.TabStop = False
        Me.PictureBoxInOut291.Visible = False
        '
        'ComboBoxTrigger29
        '
        Me.ComboBoxTrigger29.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxTrigger29.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxTrigger29.Items.AddRange(New Object() {"NONE", "VOX", "C-IN1", "C-IN2", "C-IN3", "C-IN4", "C-IN5", "C-IN6", "C-IN7", "C-IN8", "C-IN9", "C-IN10", "C-IN11", "C-IN12"})
        Me.ComboBoxTrigger29.Location = New System.Drawing.Point(185, 1)
        Me.ComboBoxTrigger29.Name = "ComboBoxTrigger29"
        Me.ComboBoxTrigger29.Size = New System.Drawing.Size(89, 22)
        Me.ComboBoxTrigger29.TabIndex = 4
        Me.ComboBoxTrigger29.TabStop = False
        Me.ComboBoxTrigger29.Visible = False
        '
        'LabelPriority29
        '
        Me.LabelPriority29.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelPriority29.ForeColor = System.Drawing.Color.White
        Me.LabelPriority29.Image = My.Resources.Resources.PriorityBox
        Me.LabelPriority29.Location = New System.Drawing.Point(152, 3)
        Me.LabelPriority29.Name = "LabelPriority29"
        Me.LabelPriority29.Size = New System.Drawing.Size(29, 19)
        Me.LabelPriority29.TabIndex = 3
        Me.LabelPriority29.Text = "1"
        Me.LabelPriority29.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelPriority29.Visible = False
        '
        'ComboBoxInput29
        '
        Me.ComboBoxInput29.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxInput29.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxInput29.Items.AddRange(New Object() {"IN1", "IN2", "IN3", "IN4", "IN5", "IN6", "IN7", "IN8"})
        Me.ComboBoxInput29.Location = New System.Drawing.Point(52, 1)
        Me.ComboBoxInput29.Name = "ComboBoxInput29"
        Me.ComboBoxInput29.Size = New System.Drawing.Size(96, 22)
        Me.ComboBoxInput29.TabIndex = 2
        Me.ComboBoxInput29.TabStop = False
        '
        'LabelEventNo29
        '
        Me.LabelEventNo29.BackColor = System.Drawing.Color.Transparent
        Me.LabelEventNo29.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEventNo29.ForeColor = System.Drawing.Color.White
        Me.LabelEventNo29.Location = New System.Drawing.Point(14, 0)
        Me.LabelEventNo29.Name = "LabelEventNo29"
        Me.LabelEventNo29.Size = New System.Drawing.Size(48, 25)
        Me.LabelEventNo29.TabIndex = 0
        Me.LabelEventNo29.Text = "No.29"
        Me.LabelEventNo29.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBoxInOut246
        '
        Me.PictureBoxInOut246.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut246.Location = New System.Drawing.Point(417, 6)
        Me.PictureBoxInOut246.Name = "PictureBoxInOut246"
        Me.PictureBoxInOut246.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut246.TabIndex = 114
        Me.PictureBoxInOut246.TabStop = False
        Me.PictureBoxInOut246.Visible = False
        '
        'PictureBoxInOut247
        '
        Me.PictureBoxInOut247.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut247.Location = New System.Drawing.Point(444, 6)
        Me.PictureBoxInOut247.Name = "PictureBoxInOut247"
        Me.PictureBoxInOut247.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut247.TabIndex = 115
        Me.PictureBoxInOut247.TabStop = False
        Me.PictureBoxInOut247.Visible = False
        '
        'ComboBoxTrigger3
        '
        Me.ComboBoxTrigger3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxTrigger3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxTrigger3.Items.AddRange(New Object() {"NONE", "VOX", "C-IN1", "C-IN2", "C-IN3", "C-IN4", "C-IN5", "C-IN6", "C-IN7", "C-IN8", "C-IN9", "C-IN10", "C-IN11", "C-IN12"})
        Me.ComboBoxTrigger3.Location = New System.Drawing.Point(185, 1)
        Me.ComboBoxTrigger3.Name = "ComboBoxTrigger3"
        Me.ComboBoxTrigger3.Size = New System.Drawing.Size(89, 22)
        Me.ComboBoxTrigger3.TabIndex = 4
        Me.ComboBoxTrigger3.TabStop = False
        Me.ComboBoxTrigger3.Visible = False
        '
        'LabelPriority3
        '
        Me.LabelPriority3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelPriority3.ForeColor = System.Drawing.Color.White
        Me.LabelPriority3.Image = My.Resources.Resources.PriorityBox
        Me.LabelPriority3.Location = New System.Drawing.Point(152, 3)
        Me.LabelPriority3.Name = "LabelPriority3"
        Me.LabelPriority3.Size = New System.Drawing.Size(29, 19)
        Me.LabelPriority3.TabIndex = 3
        Me.LabelPriority3.Text = "1"
        Me.LabelPriority3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelPriority3.Visible = False
        '
        'Panel13
        '
        Me.Panel13.BackgroundImage = My.Resources.Resources.EventLine2
        Me.Panel13.Controls.Add(Me.PictureBoxSyncOut06_12)
        Me.Panel13.Controls.Add(Me.PictureBoxSyncOut06_11)
        Me.Panel13.Controls.Add(Me.PictureBoxSyncOut06_10)
        Me.Panel13.Controls.Add(Me.PictureBoxSyncOut06_09)
        Me.Panel13.Controls.Add(Me.PictureBoxSyncOut06_08)
        Me.Panel13.Controls.Add(Me.PictureBoxSyncOut06_07)
        Me.Panel13.Controls.Add(Me.PictureBoxSyncOut06_06)
        Me.Panel13.Controls.Add(Me.PictureBoxSyncOut06_05)
        Me.Panel13.Controls.Add(Me.PictureBoxSyncOut06_04)
        Me.Panel13.Controls.Add(Me.PictureBoxSyncOut06_03)
        Me.Panel13.Controls.Add(Me.PictureBoxSyncOut06_02)
        Me.Panel13.Controls.Add(Me.PictureBoxSyncOut06_01)
        Me.Panel13.Controls.Add(Me.PictureBoxInOut068)
        Me.Panel13.Controls.Add(Me.PictureBoxInOut067)
        Me.Panel13.Controls.Add(Me.PictureBoxInOut066)
        Me.Panel13.Controls.Add(Me.PictureBoxInOut065)
        Me.Panel13.Controls.Add(Me.PictureBoxInOut064)
        Me.Panel13.Controls.Add(Me.PictureBoxInOut063)
        Me.Panel13.Controls.Add(Me.PictureBoxInOut062)
        Me.Panel13.Controls.Add(Me.PictureBoxInOut061)
        Me.Panel13.Controls.Add(Me.ComboBoxTrigger6)
        Me.Panel13.Controls.Add(Me.LabelPriority6)
        Me.Panel13.Controls.Add(Me.ComboBoxInput6)
        Me.Panel13.Controls.Add(Me.LabelEventNo6)
        Me.Panel13.Location = New System.Drawing.Point(6, 230)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(740, 25)
        Me.Panel13.TabIndex = 6
        '
        'PictureBoxSyncOut06_12
        '
        Me.PictureBoxSyncOut06_12.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut06_12.Location = New System.Drawing.Point(723, 6)
        Me.PictureBoxSyncOut06_12.Name = "PictureBoxSyncOut06_12"
        Me.PictureBoxSyncOut06_12.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut06_12.TabIndex = 122
        Me.PictureBoxSyncOut06_12.TabStop = False
        Me.PictureBoxSyncOut06_12.Visible = False
        '
        'PictureBoxSyncOut06_11
        '
        Me.PictureBoxSyncOut06_11.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut06_11.Location = New System.Drawing.Point(704, 6)
        Me.PictureBoxSyncOut06_11.Name = "PictureBoxSyncOut06_11"
        Me.PictureBoxSyncOut06_11.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut06_11.TabIndex = 125
        Me.PictureBoxSyncOut06_11.TabStop = False
        Me.PictureBoxSyncOut06_11.Visible = False
        '
        'PictureBoxSyncOut06_10
        '
        Me.PictureBoxSyncOut06_10.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut06_10.Location = New System.Drawing.Point(685, 6)
        Me.PictureBoxSyncOut06_10.Name = "PictureBoxSyncOut06_10"
        Me.PictureBoxSyncOut06_10.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut06_10.TabIndex = 124
        Me.PictureBoxSyncOut06_10.TabStop = False
        Me.PictureBoxSyncOut06_10.Visible = False
        '
        'PictureBoxSyncOut06_09
        '
        Me.PictureBoxSyncOut06_09.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut06_09.Location = New System.Drawing.Point(666, 6)
        Me.PictureBoxSyncOut06_09.Name = "PictureBoxSyncOut06_09"
        Me.PictureBoxSyncOut06_09.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut06_09.TabIndex = 126
        Me.PictureBoxSyncOut06_09.TabStop = False
        Me.PictureBoxSyncOut06_09.Visible = False
        '
        'PictureBoxSyncOut06_08
        '
        Me.PictureBoxSyncOut06_08.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut06_08.Location = New System.Drawing.Point(647, 6)
        Me.PictureBoxSyncOut06_08.Name = "PictureBoxSyncOut06_08"
        Me.PictureBoxSyncOut06_08.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut06_08.TabIndex = 128
        Me.PictureBoxSyncOut06_08.TabStop = False
        Me.PictureBoxSyncOut06_08.Visible = False
        '
        'PictureBoxSyncOut06_07
        '
        Me.PictureBoxSyncOut06_07.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut06_07.Location = New System.Drawing.Point(628, 6)
        Me.PictureBoxSyncOut06_07.Name = "PictureBoxSyncOut06_07"
        Me.PictureBoxSyncOut06_07.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut06_07.TabIndex = 127
        Me.PictureBoxSyncOut06_07.TabStop = False
        Me.PictureBoxSyncOut06_07.Visible = False
        '
        'PictureBoxSyncOut06_06
        '
        Me.PictureBoxSyncOut06_06.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut06_06.Location = New System.Drawing.Point(609, 6)
        Me.PictureBoxSyncOut06_06.Name = "PictureBoxSyncOut06_06"
        Me.PictureBoxSyncOut06_06.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut06_06.TabIndex = 123
        Me.PictureBoxSyncOut06_06.TabStop = False
        Me.PictureBoxSyncOut06_06.Visible = False
        '
        'PictureBoxSyncOut06_05
        '
        Me.PictureBoxSyncOut06_05.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut06_05.Location = New System.Drawing.Point(590, 6)
        Me.PictureBoxSyncOut06_05.Name = "PictureBoxSyncOut06_05"
        Me.PictureBoxSyncOut06_05.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut06_05.TabIndex = 120
        Me.PictureBoxSyncOut06_05.TabStop = False
        Me.PictureBoxSyncOut06_05.Visible = False
        '
        'PictureBoxSyncOut06_04
        '
        Me.PictureBoxSyncOut06_04.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut06_04.Location = New System.Drawing.Point(563, 6)
        Me.PictureBoxSyncOut06_04.Name = "PictureBoxSyncOut06_04"
        Me.PictureBoxSyncOut06_04.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut06_04.TabIndex = 121
        Me.PictureBoxSyncOut06_04.TabStop = False
        Me.PictureBoxSyncOut06_04.Visible = False
        '
        'PictureBoxSyncOut06_03
        '
        Me.PictureBoxSyncOut06_03.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut06_03.Location = New System.Drawing.Point(544, 6)
        Me.PictureBoxSyncOut06_03.Name = "PictureBoxSyncOut06_03"
        Me.PictureBoxSyncOut06_03.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut06_03.TabIndex = 119
        Me.PictureBoxSyncOut06_03.TabStop = False
        Me.PictureBoxSyncOut06_03.Visible = False
        '
        'PictureBoxSyncOut06_02
        '
        Me.PictureBoxSyncOut06_02.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut06_02.Location = New System.Drawing.Point(525, 6)
        Me.PictureBoxSyncOut06_02.Name = "PictureBoxSyncOut06_02"
        Me.PictureBoxSyncOut06_02.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut06_02.TabIndex = 118
        Me.PictureBoxSyncOut06_02.TabStop = False
        Me.PictureBoxSyncOut06_02.Visible = False
        '
        'PictureBoxSyncOut06_01
        '
        Me.PictureBoxSyncOut06_01.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut06_01.Location = New System.Drawing.Point(506, 6)
        Me.PictureBoxSyncOut06_01.Name = "PictureBoxSyncOut06_01"
        Me.PictureBoxSyncOut06_01.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut06_01.TabIndex = 117
        Me.PictureBoxSyncOut06_01.TabStop = False
        Me.PictureBoxSyncOut06_01.Visible = False
        '
        'PictureBoxInOut068
        '
        Me.PictureBoxInOut068.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut068.Location = New System.Drawing.Point(471, 6)
        Me.PictureBoxInOut068.Name = "PictureBoxInOut068"
        Me.PictureBoxInOut068.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut068.TabIndex = 116
        Me.PictureBoxInOut068.TabStop = False
        Me.PictureBoxInOut068.Visible = False
        '
        'PictureBoxInOut067
        '
        Me.PictureBoxInOut067.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut067.Location = New System.Drawing.Point(444, 6)
        Me.PictureBoxInOut067.Name = "PictureBoxInOut067"
        Me.PictureBoxInOut067.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut067.TabIndex = 115
        Me.PictureBoxInOut067.TabStop = False
        Me.PictureBoxInOut067.Visible = False
        '
        'PictureBoxInOut066
        '
        Me.PictureBoxInOut066.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut066.Location = New System.Drawing.Point(417, 6)
        Me.PictureBoxInOut066.Name = "PictureBoxInOut066"
        Me.PictureBoxInOut066.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut066.TabIndex = 114
        Me.PictureBoxInOut066.TabStop = False
        Me.PictureBoxInOut066.Visible = False
        '
        'PictureBoxInOut065
        '
        Me.PictureBoxInOut065.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut065.Location = New System.Drawing.Point(390, 6)
        Me.PictureBoxInOut065.Name = "PictureBoxInOut065"
        Me.PictureBoxInOut065.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut065.TabIndex = 113
        Me.PictureBoxInOut065.TabStop = False
        Me.PictureBoxInOut065.Visible = False
        '
        'PictureBoxInOut064
        '
        Me.PictureBoxInOut064.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut064.Location = New System.Drawing.Point(363, 6)
        Me.PictureBoxInOut064.Name = "PictureBoxInOut064"
        Me.PictureBoxInOut064.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut064.TabIndex = 112
        Me.PictureBoxInOut064.TabStop = False
        Me.PictureBoxInOut064.Visible = False
        '
        'PictureBoxInOut063
        '
        Me.PictureBoxInOut063.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut063.Location = New System.Drawing.Point(336, 6)
        Me.PictureBoxInOut063.Name = "PictureBoxInOut063"
        Me.PictureBoxInOut063.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut063.TabIndex = 111
        Me.PictureBoxInOut063.TabStop = False
        Me.PictureBoxInOut063.Visible = False
        '
        'PictureBoxInOut062
        '
        Me.PictureBoxInOut062.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut062.Location = New System.Drawing.Point(309, 6)
        Me.PictureBoxInOut062.Name = "PictureBoxInOut062"
        Me.PictureBoxInOut062.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut062.TabIndex = 110
        Me.PictureBoxInOut062.TabStop = False
        Me.PictureBoxInOut062.Visible = False
        '
        'PictureBoxInOut061
        '
        Me.PictureBoxInOut061.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut061.Location = New System.Drawing.Point(282, 6)
        Me.PictureBoxInOut061.Name = "PictureBoxInOut061"
        Me.PictureBoxInOut061.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut061.TabIndex = 109
        Me.PictureBoxInOut061.TabStop = False
        Me.PictureBoxInOut061.Visible = False
        '
        'ComboBoxTrigger6
        '
        Me.ComboBoxTrigger6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxTrigger6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxTrigger6.Items.AddRange(New Object() {"NONE", "VOX", "C-IN1", "C-IN2", "C-IN3", "C-IN4", "C-IN5", "C-IN6", "C-IN7", "C-IN8", "C-IN9", "C-IN10", "C-IN11", "C-IN12"})
        Me.ComboBoxTrigger6.Location = New System.Drawing.Point(185, 1)
        Me.ComboBoxTrigger6.Name = "ComboBoxTrigger6"
        Me.ComboBoxTrigger6.Size = New System.Drawing.Size(89, 22)
        Me.ComboBoxTrigger6.TabIndex = 4
        Me.ComboBoxTrigger6.TabStop = False
        Me.ComboBoxTrigger6.Visible = False
        '
        'LabelPriority6
        '
        Me.LabelPriority6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelPriority6.ForeColor = System.Drawing.Color.White
        Me.LabelPriority6.Image = My.Resources.Resources.PriorityBox
        Me.LabelPriority6.Location = New System.Drawing.Point(152, 3)
        Me.LabelPriority6.Name = "LabelPriority6"
        Me.LabelPriority6.Size = New System.Drawing.Size(29, 19)
        Me.LabelPriority6.TabIndex = 3
        Me.LabelPriority6.Text = "1"
        Me.LabelPriority6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelPriority6.Visible = False
        '
        'ComboBoxInput6
        '
        Me.ComboBoxInput6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxInput6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxInput6.Items.AddRange(New Object() {"IN1", "IN2", "IN3", "IN4", "IN5", "IN6", "IN7", "IN8"})
        Me.ComboBoxInput6.Location = New System.Drawing.Point(52, 1)
        Me.ComboBoxInput6.Name = "ComboBoxInput6"
        Me.ComboBoxInput6.Size = New System.Drawing.Size(96, 22)
        Me.ComboBoxInput6.TabIndex = 2
        Me.ComboBoxInput6.TabStop = False
        '
        'LabelEventNo6
        '
        Me.LabelEventNo6.BackColor = System.Drawing.Color.Transparent
        Me.LabelEventNo6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEventNo6.ForeColor = System.Drawing.Color.White
        Me.LabelEventNo6.Location = New System.Drawing.Point(14, 0)
        Me.LabelEventNo6.Name = "LabelEventNo6"
        Me.LabelEventNo6.Size = New System.Drawing.Size(48, 25)
        Me.LabelEventNo6.TabIndex = 0
        Me.LabelEventNo6.Text = "No.06"
        Me.LabelEventNo6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ComboBoxInput3
        '
        Me.ComboBoxInput3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxInput3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxInput3.Items.AddRange(New Object() {"IN1", "IN2", "IN3", "IN4", "IN5", "IN6", "IN7", "IN8"})
        Me.ComboBoxInput3.Location = New System.Drawing.Point(52, 1)
        Me.ComboBoxInput3.Name = "ComboBoxInput3"
        Me.ComboBoxInput3.Size = New System.Drawing.Size(96, 22)
        Me.ComboBoxInput3.TabIndex = 2
        Me.ComboBoxInput3.TabStop = False
        '
        'LabelEventNo3
        '
        Me.LabelEventNo3.BackColor = System.Drawing.Color.Transparent
        Me.LabelEventNo3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEventNo3.ForeColor = System.Drawing.Color.White
        Me.LabelEventNo3.Location = New System.Drawing.Point(14, 0)
        Me.LabelEventNo3.Name = "LabelEventNo3"
        Me.LabelEventNo3.Size = New System.Drawing.Size(48, 25)
        Me.LabelEventNo3.TabIndex = 0
        Me.LabelEventNo3.Text = "No.03"
        Me.LabelEventNo3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBoxInOut036
        '
        Me.PictureBoxInOut036.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut036.Location = New System.Drawing.Point(417, 6)
        Me.PictureBoxInOut036.Name = "PictureBoxInOut036"
        Me.PictureBoxInOut036.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut036.TabIndex = 114
        Me.PictureBoxInOut036.TabStop = False
        Me.PictureBoxInOut036.Visible = False
        '
        'PictureBoxInOut035
        '
        Me.PictureBoxInOut035.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut035.Location = New System.Drawing.Point(390, 6)
        Me.PictureBoxInOut035.Name = "PictureBoxInOut035"
        Me.PictureBoxInOut035.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut035.TabIndex = 113
        Me.PictureBoxInOut035.TabStop = False
        Me.PictureBoxInOut035.Visible = False
        '
        'PictureBoxInOut034
        '
        Me.PictureBoxInOut034.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut034.Location = New System.Drawing.Point(363, 6)
        Me.PictureBoxInOut034.Name = "PictureBoxInOut034"
        Me.PictureBoxInOut034.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut034.TabIndex = 112
        Me.PictureBoxInOut034.TabStop = False
        Me.PictureBoxInOut034.Visible = False
        '
        'PictureBoxInOut033
        '
        Me.PictureBoxInOut033.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut033.Location = New System.Drawing.Point(336, 6)
        Me.PictureBoxInOut033.Name = "PictureBoxInOut033"
        Me.PictureBoxInOut033.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut033.TabIndex = 111
        Me.PictureBoxInOut033.TabStop = False
        Me.PictureBoxInOut033.Visible = False
        '
        'PictureBoxInOut032
        '
        Me.PictureBoxInOut032.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut032.Location = New System.Drawing.Point(309, 6)
        Me.PictureBoxInOut032.Name = "PictureBoxInOut032"
        Me.PictureBoxInOut032.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut032.TabIndex = 110
        Me.PictureBoxInOut032.TabStop = False
        Me.PictureBoxInOut032.Visible = False
        '
        'PictureBoxInOut031
        '
        Me.PictureBoxInOut031.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut031.Location = New System.Drawing.Point(282, 6)
        Me.PictureBoxInOut031.Name = "PictureBoxInOut031"
        Me.PictureBoxInOut031.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut031.TabIndex = 109
        Me.PictureBoxInOut031.TabStop = False
        Me.PictureBoxInOut031.Visible = False
        '
        'PictureBoxInOut048
        '
        Me.PictureBoxInOut048.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut048.Location = New System.Drawing.Point(471, 6)
        Me.PictureBoxInOut048.Name = "PictureBoxInOut048"
        Me.PictureBoxInOut048.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut048.TabIndex = 116
        Me.PictureBoxInOut048.TabStop = False
        Me.PictureBoxInOut048.Visible = False
        '
        'PictureBoxInOut047
        '
        Me.PictureBoxInOut047.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut047.Location = New System.Drawing.Point(444, 6)
        Me.PictureBoxInOut047.Name = "PictureBoxInOut047"
        Me.PictureBoxInOut047.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut047.TabIndex = 115
        Me.PictureBoxInOut047.TabStop = False
        Me.PictureBoxInOut047.Visible = False
        '
        'PictureBoxInOut046
        '
        Me.PictureBoxInOut046.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut046.Location = New System.Drawing.Point(417, 6)
        Me.PictureBoxInOut046.Name = "PictureBoxInOut046"
        Me.PictureBoxInOut046.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut046.TabIndex = 114
        Me.PictureBoxInOut046.TabStop = False
        Me.PictureBoxInOut046.Visible = False
        '
        'PictureBoxInOut045
        '
        Me.PictureBoxInOut045.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut045.Location = New System.Drawing.Point(390, 6)
        Me.PictureBoxInOut045.Name = "PictureBoxInOut045"
        Me.PictureBoxInOut045.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut045.TabIndex = 113
        Me.PictureBoxInOut045.TabStop = False
        Me.PictureBoxInOut045.Visible = False
        '
        'PictureBoxInOut044
        '
        Me.PictureBoxInOut044.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut044.Location = New System.Drawing.Point(363, 6)
        Me.PictureBoxInOut044.Name = "PictureBoxInOut044"
        Me.PictureBoxInOut044.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut044.TabIndex = 112
        Me.PictureBoxInOut044.TabStop = False
        Me.PictureBoxInOut044.Visible = False
        '
        'PictureBoxInOut043
        '
        Me.PictureBoxInOut043.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut043.Location = New System.Drawing.Point(336, 6)
        Me.PictureBoxInOut043.Name = "PictureBoxInOut043"
        Me.PictureBoxInOut043.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut043.TabIndex = 111
        Me.PictureBoxInOut043.TabStop = False
        Me.PictureBoxInOut043.Visible = False
        '
        'PictureBoxInOut042
        '
        Me.PictureBoxInOut042.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut042.Location = New System.Drawing.Point(309, 6)
        Me.PictureBoxInOut042.Name = "PictureBoxInOut042"
        Me.PictureBoxInOut042.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut042.TabIndex = 110
        Me.PictureBoxInOut042.TabStop = False
        Me.PictureBoxInOut042.Visible = False
        '
        'PictureBoxInOut041
        '
        Me.PictureBoxInOut041.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut041.Location = New System.Drawing.Point(282, 6)
        Me.PictureBoxInOut041.Name = "PictureBoxInOut041"
        Me.PictureBoxInOut041.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut041.TabIndex = 109
        Me.PictureBoxInOut041.TabStop = False
        Me.PictureBoxInOut041.Visible = False
        '
        'ComboBoxTrigger4
        '
        Me.ComboBoxTrigger4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxTrigger4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxTrigger4.Items.AddRange(New Object() {"NONE", "VOX", "C-IN1", "C-IN2", "C-IN3", "C-IN4", "C-IN5", "C-IN6", "C-IN7", "C-IN8", "C-IN9", "C-IN10", "C-IN11", "C-IN12"})
        Me.ComboBoxTrigger4.Location = New System.Drawing.Point(185, 1)
        Me.ComboBoxTrigger4.Name = "ComboBoxTrigger4"
        Me.ComboBoxTrigger4.Size = New System.Drawing.Size(89, 22)
        Me.ComboBoxTrigger4.TabIndex = 4
        Me.ComboBoxTrigger4.TabStop = False
        Me.ComboBoxTrigger4.Visible = False
        '
        'PictureBoxInOut084
        '
        Me.PictureBoxInOut084.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut084.Location = New System.Drawing.Point(363, 6)
        Me.PictureBoxInOut084.Name = "PictureBoxInOut084"
        Me.PictureBoxInOut084.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut084.TabIndex = 112
        Me.PictureBoxInOut084.TabStop = False
        Me.PictureBoxInOut084.Visible = False
        '
        'PictureBoxInOut058
        '
        Me.PictureBoxInOut058.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut058.Location = New System.Drawing.Point(471, 6)
        Me.PictureBoxInOut058.Name = "PictureBoxInOut058"
        Me.PictureBoxInOut058.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut058.TabIndex = 116
        Me.PictureBoxInOut058.TabStop = False
        Me.PictureBoxInOut058.Visible = False
        '
        'PictureBoxInOut083
        '
        Me.PictureBoxInOut083.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut083.Location = New System.Drawing.Point(336, 6)
        Me.PictureBoxInOut083.Name = "PictureBoxInOut083"
        Me.PictureBoxInOut083.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut083.TabIndex = 111
        Me.PictureBoxInOut083.TabStop = False
        Me.PictureBoxInOut083.Visible = False
        '
        'PictureBoxInOut057
        '
        Me.PictureBoxInOut057.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut057.Location = New System.Drawing.Point(444, 6)
        Me.PictureBoxInOut057.Name = "PictureBoxInOut057"
        Me.PictureBoxInOut057.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut057.TabIndex = 115
        Me.PictureBoxInOut057.TabStop = False
        Me.PictureBoxInOut057.Visible = False
        '
        'PictureBoxInOut056
        '
        Me.PictureBoxInOut056.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut056.Location = New System.Drawing.Point(417, 6)
        Me.PictureBoxInOut056.Name = "PictureBoxInOut056"
    End Sub

End Class
