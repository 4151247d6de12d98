Partial Class UserControlPaging
    Inherits System.Windows.Forms.UserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart11()
        'PictureBoxSyncOut24_02
        '
        Me.PictureBoxSyncOut24_02.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut24_02.Location = New System.Drawing.Point(525, 6)
        Me.PictureBoxSyncOut24_02.Name = "PictureBoxSyncOut24_02"
        Me.PictureBoxSyncOut24_02.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut24_02.TabIndex = 118
        Me.PictureBoxSyncOut24_02.TabStop = False
        Me.PictureBoxSyncOut24_02.Visible = False
        '
        'PictureBoxSyncOut24_01
        '
        Me.PictureBoxSyncOut24_01.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut24_01.Location = New System.Drawing.Point(506, 6)
        Me.PictureBoxSyncOut24_01.Name = "PictureBoxSyncOut24_01"
        Me.PictureBoxSyncOut24_01.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut24_01.TabIndex = 117
        Me.PictureBoxSyncOut24_01.TabStop = False
        Me.PictureBoxSyncOut24_01.Visible = False
        '
        'PictureBoxInOut248
        '
        Me.PictureBoxInOut248.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut248.Location = New System.Drawing.Point(471, 6)
        Me.PictureBoxInOut248.Name = "PictureBoxInOut248"
        Me.PictureBoxInOut248.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut248.TabIndex = 116
        Me.PictureBoxInOut248.TabStop = False
        Me.PictureBoxInOut248.Visible = False
        '
        'PictureBoxInOut107
        '
        Me.PictureBoxInOut107.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut107.Location = New System.Drawing.Point(444, 6)
        Me.PictureBoxInOut107.Name = "PictureBoxInOut107"
        Me.PictureBoxInOut107.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut107.TabIndex = 115
        Me.PictureBoxInOut107.TabStop = False
        Me.PictureBoxInOut107.Visible = False
        '
        'PictureBoxInOut106
        '
        Me.PictureBoxInOut106.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut106.Location = New System.Drawing.Point(417, 6)
        Me.PictureBoxInOut106.Name = "PictureBoxInOut106"
        Me.PictureBoxInOut106.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut106.TabIndex = 114
        Me.PictureBoxInOut106.TabStop = False
        Me.PictureBoxInOut106.Visible = False
        '
        'PictureBoxInOut105
        '
        Me.PictureBoxInOut105.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut105.Location = New System.Drawing.Point(390, 6)
        Me.PictureBoxInOut105.Name = "PictureBoxInOut105"
        Me.PictureBoxInOut105.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut105.TabIndex = 113
        Me.PictureBoxInOut105.TabStop = False
        Me.PictureBoxInOut105.Visible = False
        '
        'PictureBoxInOut104
        '
        Me.PictureBoxInOut104.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut104.Location = New System.Drawing.Point(363, 6)
        Me.PictureBoxInOut104.Name = "PictureBoxInOut104"
        Me.PictureBoxInOut104.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut104.TabIndex = 112
        Me.PictureBoxInOut104.TabStop = False
        Me.PictureBoxInOut104.Visible = False
        '
        'Panel24
        '
        Me.Panel24.BackgroundImage = Global.A9000M2.My.Resources.Resources.EventLine1
        Me.Panel24.Controls.Add(Me.PictureBoxSyncOut09_12)
        Me.Panel24.Controls.Add(Me.PictureBoxSyncOut09_11)
        Me.Panel24.Controls.Add(Me.PictureBoxSyncOut09_10)
        Me.Panel24.Controls.Add(Me.PictureBoxSyncOut09_09)
        Me.Panel24.Controls.Add(Me.PictureBoxSyncOut09_08)
        Me.Panel24.Controls.Add(Me.PictureBoxSyncOut09_07)
        Me.Panel24.Controls.Add(Me.PictureBoxSyncOut09_06)
        Me.Panel24.Controls.Add(Me.PictureBoxSyncOut09_05)
        Me.Panel24.Controls.Add(Me.PictureBoxSyncOut09_04)
        Me.Panel24.Controls.Add(Me.PictureBoxSyncOut09_03)
        Me.Panel24.Controls.Add(Me.PictureBoxSyncOut09_02)
        Me.Panel24.Controls.Add(Me.PictureBoxSyncOut09_01)
        Me.Panel24.Controls.Add(Me.PictureBoxInOut098)
        Me.Panel24.Controls.Add(Me.PictureBoxInOut097)
        Me.Panel24.Controls.Add(Me.PictureBoxInOut096)
        Me.Panel24.Controls.Add(Me.PictureBoxInOut095)
        Me.Panel24.Controls.Add(Me.PictureBoxInOut094)
        Me.Panel24.Controls.Add(Me.PictureBoxInOut093)
        Me.Panel24.Controls.Add(Me.PictureBoxInOut092)
        Me.Panel24.Controls.Add(Me.PictureBoxInOut091)
        Me.Panel24.Controls.Add(Me.ComboBoxTrigger9)
        Me.Panel24.Controls.Add(Me.LabelPriority9)
        Me.Panel24.Controls.Add(Me.ComboBoxInput9)
        Me.Panel24.Controls.Add(Me.LabelEventNo9)
        Me.Panel24.Location = New System.Drawing.Point(6, 326)
        Me.Panel24.Name = "Panel24"
        Me.Panel24.Size = New System.Drawing.Size(740, 25)
        Me.Panel24.TabIndex = 9
        '
        'PictureBoxSyncOut09_12
        '
        Me.PictureBoxSyncOut09_12.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut09_12.Location = New System.Drawing.Point(723, 6)
        Me.PictureBoxSyncOut09_12.Name = "PictureBoxSyncOut09_12"
        Me.PictureBoxSyncOut09_12.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut09_12.TabIndex = 122
        Me.PictureBoxSyncOut09_12.TabStop = False
        Me.PictureBoxSyncOut09_12.Visible = False
        '
        'PictureBoxSyncOut09_11
        '
        Me.PictureBoxSyncOut09_11.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut09_11.Location = New System.Drawing.Point(704, 6)
        Me.PictureBoxSyncOut09_11.Name = "PictureBoxSyncOut09_11"
        Me.PictureBoxSyncOut09_11.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut09_11.TabIndex = 125
        Me.PictureBoxSyncOut09_11.TabStop = False
        Me.PictureBoxSyncOut09_11.Visible = False
        '
        'PictureBoxSyncOut09_10
        '
        Me.PictureBoxSyncOut09_10.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut09_10.Location = New System.Drawing.Point(685, 6)
        Me.PictureBoxSyncOut09_10.Name = "PictureBoxSyncOut09_10"
        Me.PictureBoxSyncOut09_10.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut09_10.TabIndex = 124
        Me.PictureBoxSyncOut09_10.TabStop = False
        Me.PictureBoxSyncOut09_10.Visible = False
        '
        'PictureBoxSyncOut09_09
        '
        Me.PictureBoxSyncOut09_09.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut09_09.Location = New System.Drawing.Point(666, 6)
        Me.PictureBoxSyncOut09_09.Name = "PictureBoxSyncOut09_09"
        Me.PictureBoxSyncOut09_09.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut09_09.TabIndex = 126
        Me.PictureBoxSyncOut09_09.TabStop = False
        Me.PictureBoxSyncOut09_09.Visible = False
        '
        'PictureBoxSyncOut09_08
        '
        Me.PictureBoxSyncOut09_08.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut09_08.Location = New System.Drawing.Point(647, 6)
        Me.PictureBoxSyncOut09_08.Name = "PictureBoxSyncOut09_08"
        Me.PictureBoxSyncOut09_08.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut09_08.TabIndex = 128
        Me.PictureBoxSyncOut09_08.TabStop = False
        Me.PictureBoxSyncOut09_08.Visible = False
        '
        'PictureBoxSyncOut09_07
        '
        Me.PictureBoxSyncOut09_07.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut09_07.Location = New System.Drawing.Point(628, 6)
        Me.PictureBoxSyncOut09_07.Name = "PictureBoxSyncOut09_07"
        Me.PictureBoxSyncOut09_07.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut09_07.TabIndex = 127
        Me.PictureBoxSyncOut09_07.TabStop = False
        Me.PictureBoxSyncOut09_07.Visible = False
        '
        'PictureBoxSyncOut09_06
        '
        Me.PictureBoxSyncOut09_06.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut09_06.Location = New System.Drawing.Point(609, 6)
        Me.PictureBoxSyncOut09_06.Name = "PictureBoxSyncOut09_06"
        Me.PictureBoxSyncOut09_06.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut09_06.TabIndex = 123
        Me.PictureBoxSyncOut09_06.TabStop = False
        Me.PictureBoxSyncOut09_06.Visible = False
        '
        'PictureBoxSyncOut09_05
        '
        Me.PictureBoxSyncOut09_05.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut09_05.Location = New System.Drawing.Point(590, 6)
        Me.PictureBoxSyncOut09_05.Name = "PictureBoxSyncOut09_05"
        Me.PictureBoxSyncOut09_05.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut09_05.TabIndex = 120
        Me.PictureBoxSyncOut09_05.TabStop = False
        Me.PictureBoxSyncOut09_05.Visible = False
        '
        'PictureBoxSyncOut09_04
        '
        Me.PictureBoxSyncOut09_04.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut09_04.Location = New System.Drawing.Point(563, 6)
        Me.PictureBoxSyncOut09_04.Name = "PictureBoxSyncOut09_04"
        Me.PictureBoxSyncOut09_04.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut09_04.TabIndex = 121
        Me.PictureBoxSyncOut09_04.TabStop = False
        Me.PictureBoxSyncOut09_04.Visible = False
        '
        'PictureBoxSyncOut09_03
        '
        Me.PictureBoxSyncOut09_03.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut09_03.Location = New System.Drawing.Point(544, 6)
        Me.PictureBoxSyncOut09_03.Name = "PictureBoxSyncOut09_03"
        Me.PictureBoxSyncOut09_03.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut09_03.TabIndex = 119
        Me.PictureBoxSyncOut09_03.TabStop = False
        Me.PictureBoxSyncOut09_03.Visible = False
        '
        'PictureBoxSyncOut09_02
        '
        Me.PictureBoxSyncOut09_02.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut09_02.Location = New System.Drawing.Point(525, 6)
        Me.PictureBoxSyncOut09_02.Name = "PictureBoxSyncOut09_02"
        Me.PictureBoxSyncOut09_02.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut09_02.TabIndex = 118
        Me.PictureBoxSyncOut09_02.TabStop = False
        Me.PictureBoxSyncOut09_02.Visible = False
        '
        'PictureBoxSyncOut09_01
        '
        Me.PictureBoxSyncOut09_01.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut09_01.Location = New System.Drawing.Point(506, 6)
        Me.PictureBoxSyncOut09_01.Name = "PictureBoxSyncOut09_01"
        Me.PictureBoxSyncOut09_01.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut09_01.TabIndex = 117
        Me.PictureBoxSyncOut09_01.TabStop = False
        Me.PictureBoxSyncOut09_01.Visible = False
        '
        'ComboBoxInput9
        '
        Me.ComboBoxInput9.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxInput9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxInput9.Items.AddRange(New Object() {"IN1", "IN2", "IN3", "IN4", "IN5", "IN6", "IN7", "IN8"})
        Me.ComboBoxInput9.Location = New System.Drawing.Point(52, 1)
        Me.ComboBoxInput9.Name = "ComboBoxInput9"
        Me.ComboBoxInput9.Size = New System.Drawing.Size(96, 22)
        Me.ComboBoxInput9.TabIndex = 2
        Me.ComboBoxInput9.TabStop = False
        '
        'LabelEventNo9
        '
        Me.LabelEventNo9.BackColor = System.Drawing.Color.Transparent
        Me.LabelEventNo9.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEventNo9.ForeColor = System.Drawing.Color.White
        Me.LabelEventNo9.Location = New System.Drawing.Point(14, 0)
        Me.LabelEventNo9.Name = "LabelEventNo9"
        Me.LabelEventNo9.Size = New System.Drawing.Size(48, 25)
        Me.LabelEventNo9.TabIndex = 0
        Me.LabelEventNo9.Text = "No.09"
        Me.LabelEventNo9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBoxInOut103
        '
        Me.PictureBoxInOut103.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut103.Location = New System.Drawing.Point(336, 6)
        Me.PictureBoxInOut103.Name = "PictureBoxInOut103"
        Me.PictureBoxInOut103.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut103.TabIndex = 111
        Me.PictureBoxInOut103.TabStop = False
        Me.PictureBoxInOut103.Visible = False
        '
        'PictureBoxInOut102
        '
        Me.PictureBoxInOut102.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut102.Location = New System.Drawing.Point(309, 6)
        Me.PictureBoxInOut102.Name = "PictureBoxInOut102"
        Me.PictureBoxInOut102.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut102.TabIndex = 110
        Me.PictureBoxInOut102.TabStop = False
        Me.PictureBoxInOut102.Visible = False
        '
        'Panel23
        '
        Me.Panel23.BackgroundImage = Global.A9000M2.My.Resources.Resources.EventLine2
        Me.Panel23.Controls.Add(Me.PictureBoxSyncOut10_12)
        Me.Panel23.Controls.Add(Me.PictureBoxSyncOut10_11)
        Me.Panel23.Controls.Add(Me.PictureBoxSyncOut10_10)
        Me.Panel23.Controls.Add(Me.PictureBoxSyncOut10_09)
        Me.Panel23.Controls.Add(Me.PictureBoxSyncOut10_08)
        Me.Panel23.Controls.Add(Me.PictureBoxSyncOut10_07)
        Me.Panel23.Controls.Add(Me.PictureBoxSyncOut10_06)
        Me.Panel23.Controls.Add(Me.PictureBoxSyncOut10_05)
        Me.Panel23.Controls.Add(Me.PictureBoxSyncOut10_04)
        Me.Panel23.Controls.Add(Me.PictureBoxSyncOut10_03)
        Me.Panel23.Controls.Add(Me.PictureBoxSyncOut10_02)
        Me.Panel23.Controls.Add(Me.PictureBoxSyncOut10_01)
        Me.Panel23.Controls.Add(Me.PictureBoxInOut108)
        Me.Panel23.Controls.Add(Me.PictureBoxInOut107)
        Me.Panel23.Controls.Add(Me.PictureBoxInOut106)
        Me.Panel23.Controls.Add(Me.PictureBoxInOut105)
        Me.Panel23.Controls.Add(Me.PictureBoxInOut104)
        Me.Panel23.Controls.Add(Me.PictureBoxInOut103)
        Me.Panel23.Controls.Add(Me.PictureBoxInOut102)
        Me.Panel23.Controls.Add(Me.PictureBoxInOut101)
        Me.Panel23.Controls.Add(Me.ComboBoxTrigger10)
        Me.Panel23.Controls.Add(Me.LabelPriority10)
        Me.Panel23.Controls.Add(Me.ComboBoxInput10)
        Me.Panel23.Controls.Add(Me.LabelEventNo10)
        Me.Panel23.Location = New System.Drawing.Point(6, 358)
        Me.Panel23.Name = "Panel23"
        Me.Panel23.Size = New System.Drawing.Size(740, 25)
        Me.Panel23.TabIndex = 10
        '
        'PictureBoxSyncOut10_12
        '
        Me.PictureBoxSyncOut10_12.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut10_12.Location = New System.Drawing.Point(723, 6)
        Me.PictureBoxSyncOut10_12.Name = "PictureBoxSyncOut10_12"
        Me.PictureBoxSyncOut10_12.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut10_12.TabIndex = 122
        Me.PictureBoxSyncOut10_12.TabStop = False
        Me.PictureBoxSyncOut10_12.Visible = False
        '
        'PictureBoxSyncOut10_11
        '
        Me.PictureBoxSyncOut10_11.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut10_11.Location = New System.Drawing.Point(704, 6)
        Me.PictureBoxSyncOut10_11.Name = "PictureBoxSyncOut10_11"
        Me.PictureBoxSyncOut10_11.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut10_11.TabIndex = 125
        Me.PictureBoxSyncOut10_11.TabStop = False
        Me.PictureBoxSyncOut10_11.Visible = False
        '
        'PictureBoxSyncOut10_10
        '
        Me.PictureBoxSyncOut10_10.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut10_10.Location = New System.Drawing.Point(685, 6)
        Me.PictureBoxSyncOut10_10.Name = "PictureBoxSyncOut10_10"
        Me.PictureBoxSyncOut10_10.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut10_10.TabIndex = 124
        Me.PictureBoxSyncOut10_10.TabStop = False
        Me.PictureBoxSyncOut10_10.Visible = False
        '
        'PictureBoxSyncOut10_09
        '
        Me.PictureBoxSyncOut10_09.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut10_09.Location = New System.Drawing.Point(666, 6)
        Me.PictureBoxSyncOut10_09.Name = "PictureBoxSyncOut10_09"
        Me.PictureBoxSyncOut10_09.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut10_09.TabIndex = 126
        Me.PictureBoxSyncOut10_09.TabStop = False
        Me.PictureBoxSyncOut10_09.Visible = False
        '
        'PictureBoxSyncOut10_08
        '
        Me.PictureBoxSyncOut10_08.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut10_08.Location = New System.Drawing.Point(647, 6)
        Me.PictureBoxSyncOut10_08.Name = "PictureBoxSyncOut10_08"
        Me.PictureBoxSyncOut10_08.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut10_08.TabIndex = 128
        Me.PictureBoxSyncOut10_08.TabStop = False
        Me.PictureBoxSyncOut10_08.Visible = False
        '
        'PictureBoxSyncOut10_07
        '
        Me.PictureBoxSyncOut10_07.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut10_07.Location = New System.Drawing.Point(628, 6)
        Me.PictureBoxSyncOut10_07.Name = "PictureBoxSyncOut10_07"
        Me.PictureBoxSyncOut10_07.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut10_07.TabIndex = 127
        Me.PictureBoxSyncOut10_07.TabStop = False
        Me.PictureBoxSyncOut10_07.Visible = False
        '
        'PictureBoxSyncOut10_06
        '
        Me.PictureBoxSyncOut10_06.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut10_06.Location = New System.Drawing.Point(609, 6)
        Me.PictureBoxSyncOut10_06.Name = "PictureBoxSyncOut10_06"
        Me.PictureBoxSyncOut10_06.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut10_06.TabIndex = 123
        Me.PictureBoxSyncOut10_06.TabStop = False
        Me.PictureBoxSyncOut10_06.Visible = False
        '
        'PictureBoxSyncOut10_05
        '
        Me.PictureBoxSyncOut10_05.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut10_05.Location = New System.Drawing.Point(590, 6)
        Me.PictureBoxSyncOut10_05.Name = "PictureBoxSyncOut10_05"
        Me.PictureBoxSyncOut10_05.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut10_05.TabIndex = 120
        Me.PictureBoxSyncOut10_05.TabStop = False
        Me.PictureBoxSyncOut10_05.Visible = False
        '
        'PictureBoxSyncOut10_04
        '
        Me.PictureBoxSyncOut10_04.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut10_04.Location = New System.Drawing.Point(563, 6)
        Me.PictureBoxSyncOut10_04.Name = "PictureBoxSyncOut10_04"
        Me.PictureBoxSyncOut10_04.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut10_04.TabIndex = 121
        Me.PictureBoxSyncOut10_04.TabStop = False
        Me.PictureBoxSyncOut10_04.Visible = False
        '
        'PictureBoxSyncOut10_03
        '
        Me.PictureBoxSyncOut10_03.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut10_03.Location = New System.Drawing.Point(544, 6)
        Me.PictureBoxSyncOut10_03.Name = "PictureBoxSyncOut10_03"
        Me.PictureBoxSyncOut10_03.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut10_03.TabIndex = 119
        Me.PictureBoxSyncOut10_03.TabStop = False
        Me.PictureBoxSyncOut10_03.Visible = False
        '
        'PictureBoxSyncOut10_02
        '
        Me.PictureBoxSyncOut10_02.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut10_02.Location = New System.Drawing.Point(525, 6)
        Me.PictureBoxSyncOut10_02.Name = "PictureBoxSyncOut10_02"
        Me.PictureBoxSyncOut10_02.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut10_02.TabIndex = 118
        Me.PictureBoxSyncOut10_02.TabStop = False
        Me.PictureBoxSyncOut10_02.Visible = False
        '
        'PictureBoxSyncOut10_01
        '
        Me.PictureBoxSyncOut10_01.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut10_01.Location = New System.Drawing.Point(506, 6)
        Me.PictureBoxSyncOut10_01.Name = "PictureBoxSyncOut10_01"
        Me.PictureBoxSyncOut10_01.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut10_01.TabIndex = 117
        Me.PictureBoxSyncOut10_01.TabStop = False
        Me.PictureBoxSyncOut10_01.Visible = False
        '
        'PictureBoxInOut101
        '
        Me.PictureBoxInOut101.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut101.Location = New System.Drawing.Point(282, 6)
        Me.PictureBoxInOut101.Name = "PictureBoxInOut101"
        Me.PictureBoxInOut101.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut101.TabIndex = 109
        Me.PictureBoxInOut101.TabStop = False
        Me.PictureBoxInOut101.Visible = False
        '
        'ComboBoxTrigger10
        '
        Me.ComboBoxTrigger10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxTrigger10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxTrigger10.Items.AddRange(New Object() {"NONE", "VOX", "C-IN1", "C-IN2", "C-IN3", "C-IN4", "C-IN5", "C-IN6", "C-IN7", "C-IN8", "C-IN9", "C-IN10", "C-IN11", "C-IN12"})
        Me.ComboBoxTrigger10.Location = New System.Drawing.Point(185, 1)
        Me.ComboBoxTrigger10.Name = "ComboBoxTrigger10"
        Me.ComboBoxTrigger10.Size = New System.Drawing.Size(89, 22)
        Me.ComboBoxTrigger10.TabIndex = 4
        Me.ComboBoxTrigger10.TabStop = False
        Me.ComboBoxTrigger10.Visible = False
        '
        'LabelPriority10
        '
        Me.LabelPriority10.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelPriority10.ForeColor = System.Drawing.Color.White
        Me.LabelPriority10.Image = Global.A9000M2.My.Resources.Resources.PriorityBox
        Me.LabelPriority10.Location = New System.Drawing.Point(152, 3)
        Me.LabelPriority10.Name = "LabelPriority10"
        Me.LabelPriority10.Size = New System.Drawing.Size(29, 19)
        Me.LabelPriority10.TabIndex = 3
        Me.LabelPriority10.Text = "1"
        Me.LabelPriority10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelPriority10.Visible = False
        '
        'ComboBoxInput10
        '
        Me.ComboBoxInput10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxInput10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxInput10.Items.AddRange(New Object() {"IN1", "IN2", "IN3", "IN4", "IN5", "IN6", "IN7", "IN8"})
        Me.ComboBoxInput10.Location = New System.Drawing.Point(52, 1)
        Me.ComboBoxInput10.Name = "ComboBoxInput10"
        Me.ComboBoxInput10.Size = New System.Drawing.Size(96, 22)
        Me.ComboBoxInput10.TabIndex = 2
        Me.ComboBoxInput10.TabStop = False
        '
        'LabelEventNo10
        '
        Me.LabelEventNo10.BackColor = System.Drawing.Color.Transparent
        Me.LabelEventNo10.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEventNo10.ForeColor = System.Drawing.Color.White
        Me.LabelEventNo10.Location = New System.Drawing.Point(14, 0)
        Me.LabelEventNo10.Name = "LabelEventNo10"
        Me.LabelEventNo10.Size = New System.Drawing.Size(48, 25)
        Me.LabelEventNo10.TabIndex = 0
        Me.LabelEventNo10.Text = "No.10"
        Me.LabelEventNo10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ComboBoxInput14
        '
        Me.ComboBoxInput14.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxInput14.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxInput14.Items.AddRange(New Object() {"IN1", "IN2", "IN3", "IN4", "IN5", "IN6", "IN7", "IN8"})
        Me.ComboBoxInput14.Location = New System.Drawing.Point(52, 1)
        Me.ComboBoxInput14.Name = "ComboBoxInput14"
        Me.ComboBoxInput14.Size = New System.Drawing.Size(96, 22)
        Me.ComboBoxInput14.TabIndex = 2
        Me.ComboBoxInput14.TabStop = False
        '
        'Panel17
        '
        Me.Panel17.BackgroundImage = Global.A9000M2.My.Resources.Resources.EventLine2
        Me.Panel17.Controls.Add(Me.PictureBoxSyncOut16_12)
        Me.Panel17.Controls.Add(Me.PictureBoxSyncOut16_11)
        Me.Panel17.Controls.Add(Me.PictureBoxSyncOut16_10)
        Me.Panel17.Controls.Add(Me.PictureBoxSyncOut16_09)
        Me.Panel17.Controls.Add(Me.PictureBoxSyncOut16_08)
        Me.Panel17.Controls.Add(Me.PictureBoxSyncOut16_07)
        Me.Panel17.Controls.Add(Me.PictureBoxSyncOut16_06)
        Me.Panel17.Controls.Add(Me.PictureBoxSyncOut16_05)
        Me.Panel17.Controls.Add(Me.PictureBoxSyncOut16_04)
        Me.Panel17.Controls.Add(Me.PictureBoxSyncOut16_03)
        Me.Panel17.Controls.Add(Me.PictureBoxSyncOut16_02)
        Me.Panel17.Controls.Add(Me.PictureBoxSyncOut16_01)
        Me.Panel17.Controls.Add(Me.PictureBoxInOut168)
        Me.Panel17.Controls.Add(Me.PictureBoxInOut167)
        Me.Panel17.Controls.Add(Me.PictureBoxInOut166)
        Me.Panel17.Controls.Add(Me.PictureBoxInOut165)
        Me.Panel17.Controls.Add(Me.PictureBoxInOut164)
        Me.Panel17.Controls.Add(Me.PictureBoxInOut163)
        Me.Panel17.Controls.Add(Me.PictureBoxInOut162)
        Me.Panel17.Controls.Add(Me.PictureBoxInOut161)
        Me.Panel17.Controls.Add(Me.ComboBoxTrigger16)
        Me.Panel17.Controls.Add(Me.LabelPriority16)
        Me.Panel17.Controls.Add(Me.ComboBoxInput16)
        Me.Panel17.Controls.Add(Me.LabelEventNo16)
        Me.Panel17.Location = New System.Drawing.Point(6, 550)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(740, 25)
        Me.Panel17.TabIndex = 16
        '
        'PictureBoxSyncOut16_12
        '
        Me.PictureBoxSyncOut16_12.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut16_12.Location = New System.Drawing.Point(723, 6)
        Me.PictureBoxSyncOut16_12.Name = "PictureBoxSyncOut16_12"
        Me.PictureBoxSyncOut16_12.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut16_12.TabIndex = 122
        Me.PictureBoxSyncOut16_12.TabStop = False
        Me.PictureBoxSyncOut16_12.Visible = False
        '
        'PictureBoxSyncOut16_11
        '
        Me.PictureBoxSyncOut16_11.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut16_11.Location = New System.Drawing.Point(704, 6)
        Me.PictureBoxSyncOut16_11.Name = "PictureBoxSyncOut16_11"
        Me.PictureBoxSyncOut16_11.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut16_11.TabIndex = 125
        Me.PictureBoxSyncOut16_11.TabStop = False
        Me.PictureBoxSyncOut16_11.Visible = False
        '
        'PictureBoxSyncOut16_10
        '
        Me.PictureBoxSyncOut16_10.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut16_10.Location = New System.Drawing.Point(685, 6)
        Me.PictureBoxSyncOut16_10.Name = "PictureBoxSyncOut16_10"
        Me.PictureBoxSyncOut16_10.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut16_10.TabIndex = 124
        Me.PictureBoxSyncOut16_10.TabStop = False
        Me.PictureBoxSyncOut16_10.Visible = False
        '
        'PictureBoxSyncOut16_09
        '
        Me.PictureBoxSyncOut16_09.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut16_09.Location = New System.Drawing.Point(666, 6)
        Me.PictureBoxSyncOut16_09.Name = "PictureBoxSyncOut16_09"
        Me.PictureBoxSyncOut16_09.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut16_09.TabIndex = 126
        Me.PictureBoxSyncOut16_09.TabStop = False
        Me.PictureBoxSyncOut16_09.Visible = False
        '
        'PictureBoxSyncOut16_08
        '
        Me.PictureBoxSyncOut16_08.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut16_08.Location = New System.Drawing.Point(647, 6)
        Me.PictureBoxSyncOut16_08.Name = "PictureBoxSyncOut16_08"
        Me.PictureBoxSyncOut16_08.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut16_08.TabIndex = 128
        Me.PictureBoxSyncOut16_08.TabStop = False
        Me.PictureBoxSyncOut16_08.Visible = False
        '
        'PictureBoxSyncOut16_07
        '
        Me.PictureBoxSyncOut16_07.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut16_07.Location = New System.Drawing.Point(628, 6)
        Me.PictureBoxSyncOut16_07.Name = "PictureBoxSyncOut16_07"
        Me.PictureBoxSyncOut16_07.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut16_07.TabIndex = 127
        Me.PictureBoxSyncOut16_07.TabStop = False
        Me.PictureBoxSyncOut16_07.Visible = False
        '
        'PictureBoxSyncOut16_06
        '
        Me.PictureBoxSyncOut16_06.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut16_06.Location = New System.Drawing.Point(609, 6)
        Me.PictureBoxSyncOut16_06.Name = "PictureBoxSyncOut16_06"
        Me.PictureBoxSyncOut16_06.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut16_06.TabIndex = 123
        Me.PictureBoxSyncOut16_06.TabStop = False
        Me.PictureBoxSyncOut16_06.Visible = False
        '
        'PictureBoxSyncOut16_05
        '
        Me.PictureBoxSyncOut16_05.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut16_05.Location = New System.Drawing.Point(590, 6)
        Me.PictureBoxSyncOut16_05.Name = "PictureBoxSyncOut16_05"
        Me.PictureBoxSyncOut16_05.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut16_05.TabIndex = 120
        Me.PictureBoxSyncOut16_05.TabStop = False
        Me.PictureBoxSyncOut16_05.Visible = False
        '
        'PictureBoxSyncOut16_04
        '
        Me.PictureBoxSyncOut16_04.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut16_04.Location = New System.Drawing.Point(563, 6)
        Me.PictureBoxSyncOut16_04.Name = "PictureBoxSyncOut16_04"
        Me.PictureBoxSyncOut16_04.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut16_04.TabIndex = 121
        Me.PictureBoxSyncOut16_04.TabStop = False
        Me.PictureBoxSyncOut16_04.Visible = False
        '
        'PictureBoxSyncOut16_03
        '
        Me.PictureBoxSyncOut16_03.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut16_03.Location = New System.Drawing.Point(544, 6)
        Me.PictureBoxSyncOut16_03.Name = "PictureBoxSyncOut16_03"
        Me.PictureBoxSyncOut16_03.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut16_03.TabIndex = 119
        Me.PictureBoxSyncOut16_03.TabStop = False
        Me.PictureBoxSyncOut16_03.Visible = False
        '
        'PictureBoxSyncOut16_02
        '
        Me.PictureBoxSyncOut16_02.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut16_02.Location = New System.Drawing.Point(525, 6)
        Me.PictureBoxSyncOut16_02.Name = "PictureBoxSyncOut16_02"
        Me.PictureBoxSyncOut16_02.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut16_02.TabIndex = 118
        Me.PictureBoxSyncOut16_02.TabStop = False
        Me.PictureBoxSyncOut16_02.Visible = False
        '
        'PictureBoxSyncOut16_01
        '
        Me.PictureBoxSyncOut16_01.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut16_01.Location = New System.Drawing.Point(506, 6)
        Me.PictureBoxSyncOut16_01.Name = "PictureBoxSyncOut16_01"
        Me.PictureBoxSyncOut16_01.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut16_01.TabIndex = 117
        Me.PictureBoxSyncOut16_01.TabStop = False
        Me.PictureBoxSyncOut16_01.Visible = False
        '
        'PictureBoxInOut168
        '
        Me.PictureBoxInOut168.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut168.Location = New System.Drawing.Point(471, 6)
        Me.PictureBoxInOut168.Name = "PictureBoxInOut168"
        Me.PictureBoxInOut168.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut168.TabIndex = 116
        Me.PictureBoxInOut168.TabStop = False
        Me.PictureBoxInOut168.Visible = False
        '
        'PictureBoxInOut167
        '
        Me.PictureBoxInOut167.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut167.Location = New System.Drawing.Point(444, 6)
        Me.PictureBoxInOut167.Name = "PictureBoxInOut167"
        Me.PictureBoxInOut167.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut167.TabIndex = 115
        Me.PictureBoxInOut167.TabStop = False
        Me.PictureBoxInOut167.Visible = False
        '
        'PictureBoxInOut166
        '
        Me.PictureBoxInOut166.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut166.Location = New System.Drawing.Point(417, 6)
        Me.PictureBoxInOut166.Name = "PictureBoxInOut166"
        Me.PictureBoxInOut166.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut166.TabIndex = 114
        Me.PictureBoxInOut166.TabStop = False
        Me.PictureBoxInOut166.Visible = False
        '
        'PictureBoxInOut165
        '
        Me.PictureBoxInOut165.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut165.Location = New System.Drawing.Point(390, 6)
        Me.PictureBoxInOut165.Name = "PictureBoxInOut165"
        Me.PictureBoxInOut165.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut165.TabIndex = 113
        Me.PictureBoxInOut165.TabStop = False
        Me.PictureBoxInOut165.Visible = False
        '
        'PictureBoxInOut164
        '
        Me.PictureBoxInOut164.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut164.Location = New System.Drawing.Point(363, 6)
        Me.PictureBoxInOut164.Name = "PictureBoxInOut164"
        Me.PictureBoxInOut164.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut164.TabIndex = 112
        Me.PictureBoxInOut164.TabStop = False
        Me.PictureBoxInOut164.Visible = False
        '
        'PictureBoxInOut163
        '
        Me.PictureBoxInOut163.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut163.Location = New System.Drawing.Point(336, 6)
        Me.PictureBoxInOut163.Name = "PictureBoxInOut163"
        Me.PictureBoxInOut163.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut163.TabIndex = 111
        Me.PictureBoxInOut163.TabStop = False
        Me.PictureBoxInOut163.Visible = False
        '
        'PictureBoxInOut162
        '
        Me.PictureBoxInOut162.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut162.Location = New System.Drawing.Point(309, 6)
        Me.PictureBoxInOut162.Name = "PictureBoxInOut162"
        Me.PictureBoxInOut162.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut162.TabIndex = 110
        Me.PictureBoxInOut162.TabStop = False
        Me.PictureBoxInOut162.Visible = False
        '
        'PictureBoxInOut161
        '
        Me.PictureBoxInOut161.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut161.Location = New System.Drawing.Point(282, 6)
        Me.PictureBoxInOut161.Name = "PictureBoxInOut161"
        Me.PictureBoxInOut161.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut161.TabIndex = 109
        Me.PictureBoxInOut161.TabStop = False
        Me.PictureBoxInOut161.Visible = False
        '
        'ComboBoxTrigger16
        '
        Me.ComboBoxTrigger16.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxTrigger16.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxTrigger16.Items.AddRange(New Object() {"NONE", "VOX", "C-IN1", "C-IN2", "C-IN3", "C-IN4", "C-IN5", "C-IN6", "C-IN7", "C-IN8", "C-IN9", "C-IN10", "C-IN11", "C-IN12"})
        Me.ComboBoxTrigger16.Location = New System.Drawing.Point(185, 1)
        Me.ComboBoxTrigger16.Name = "ComboBoxTrigger16"
        Me.ComboBoxTrigger16.Size = New System.Drawing.Size(89, 22)
        Me.ComboBoxTrigger16.TabIndex = 4
        Me.ComboBoxTrigger16.TabStop = False
        Me.ComboBoxTrigger16.Visible = False
        '
        'LabelPriority16
        '
        Me.LabelPriority16.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelPriority16.ForeColor = System.Drawing.Color.White
        Me.LabelPriority16.Image = Global.A9000M2.My.Resources.Resources.PriorityBox
        Me.LabelPriority16.Location = New System.Drawing.Point(152, 3)
        Me.LabelPriority16.Name = "LabelPriority16"
        Me.LabelPriority16.Size = New System.Drawing.Size(29, 19)
        Me.LabelPriority16.TabIndex = 3
        Me.LabelPriority16.Text = "1"
        Me.LabelPriority16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelPriority16.Visible = False
        '
        'ComboBoxInput16
        '
        Me.ComboBoxInput16.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxInput16.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxInput16.Items.AddRange(New Object() {"IN1", "IN2", "IN3", "IN4", "IN5", "IN6", "IN7", "IN8"})
        Me.ComboBoxInput16.Location = New System.Drawing.Point(52, 1)
        Me.ComboBoxInput16.Name = "ComboBoxInput16"
        Me.ComboBoxInput16.Size = New System.Drawing.Size(96, 22)
        Me.ComboBoxInput16.TabIndex = 2
        Me.ComboBoxInput16.TabStop = False
        '
        'LabelEventNo16
        '
        Me.LabelEventNo16.BackColor = System.Drawing.Color.Transparent
        Me.LabelEventNo16.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEventNo16.ForeColor = System.Drawing.Color.White
        Me.LabelEventNo16.Location = New System.Drawing.Point(14, 0)
        Me.LabelEventNo16.Name = "LabelEventNo16"
        Me.LabelEventNo16.Size = New System.Drawing.Size(48, 25)
        Me.LabelEventNo16.TabIndex = 0
        Me.LabelEventNo16.Text = "No.16"
        Me.LabelEventNo16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel18
        '
        Me.Panel18.BackgroundImage = Global.A9000M2.My.Resources.Resources.EventLine1
        Me.Panel18.Controls.Add(Me.PictureBoxSyncOut15_12)
        Me.Panel18.Controls.Add(Me.PictureBoxSyncOut15_11)
        Me.Panel18.Controls.Add(Me.PictureBoxSyncOut15_10)
        Me.Panel18.Controls.Add(Me.PictureBoxSyncOut15_09)
        Me.Panel18.Controls.Add(Me.PictureBoxSyncOut15_08)
        Me.Panel18.Controls.Add(Me.PictureBoxSyncOut15_07)
        Me.Panel18.Controls.Add(Me.PictureBoxSyncOut15_06)
        Me.Panel18.Controls.Add(Me.PictureBoxSyncOut15_05)
        Me.Panel18.Controls.Add(Me.PictureBoxSyncOut15_04)
        Me.Panel18.Controls.Add(Me.PictureBoxSyncOut15_03)
        Me.Panel18.Controls.Add(Me.PictureBoxSyncOut15_02)
        Me.Panel18.Controls.Add(Me.PictureBoxSyncOut15_01)
        Me.Panel18.Controls.Add(Me.PictureBoxInOut158)
        Me.Panel18.Controls.Add(Me.PictureBoxInOut157)
        Me.Panel18.Controls.Add(Me.PictureBoxInOut156)
        Me.Panel18.Controls.Add(Me.PictureBoxInOut155)
        Me.Panel18.Controls.Add(Me.PictureBoxInOut154)
        Me.Panel18.Controls.Add(Me.PictureBoxInOut153)
        Me.Panel18.Controls.Add(Me.PictureBoxInOut152)
        Me.Panel18.Controls.Add(Me.PictureBoxInOut151)
        Me.Panel18.Controls.Add(Me.ComboBoxTrigger15)
        Me.Panel18.Controls.Add(Me.LabelPriority15)
        Me.Panel18.Controls.Add(Me.ComboBoxInput15)
        Me.Panel18.Controls.Add(Me.LabelEventNo15)
        Me.Panel18.Location = New System.Drawing.Point(6, 518)
        Me.Panel18.Name = "Panel18"
        Me.Panel18.Size = New System.Drawing.Size(740, 25)
        Me.Panel18.TabIndex = 15
        '
        'PictureBoxSyncOut15_12
        '
        Me.PictureBoxSyncOut15_12.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut15_12.Location = New System.Drawing.Point(723, 6)
        Me.PictureBoxSyncOut15_12.Name = "PictureBoxSyncOut15_12"
        Me.PictureBoxSyncOut15_12.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut15_12.TabIndex = 122
        Me.PictureBoxSyncOut15_12.TabStop = False
        Me.PictureBoxSyncOut15_12.Visible = False
        '
        'PictureBoxSyncOut15_11
        '
        Me.PictureBoxSyncOut15_11.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut15_11.Location = New System.Drawing.Point(704, 6)
        Me.PictureBoxSyncOut15_11.Name = "PictureBoxSyncOut15_11"
        Me.PictureBoxSyncOut15_11.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut15_11.TabIndex = 125
        Me.PictureBoxSyncOut15_11.TabStop = False
        Me.PictureBoxSyncOut15_11.Visible = False
        '
        'PictureBoxSyncOut15_10
        '
        Me.PictureBoxSyncOut15_10.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut15_10.Location = New System.Drawing.Point(685, 6)
        Me.PictureBoxSyncOut15_10.Name = "PictureBoxSyncOut15_10"
        Me.PictureBoxSyncOut15_10.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut15_10.TabIndex = 124
        Me.PictureBoxSyncOut15_10.TabStop = False
        Me.PictureBoxSyncOut15_10.Visible = False
        '
        'PictureBoxSyncOut15_09
        '
        Me.PictureBoxSyncOut15_09.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut15_09.Location = New System.Drawing.Point(666, 6)
        Me.PictureBoxSyncOut15_09.Name = "PictureBoxSyncOut15_09"
        Me.PictureBoxSyncOut15_09.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut15_09.TabIndex = 126
        Me.PictureBoxSyncOut15_09.TabStop = False
        Me.PictureBoxSyncOut15_09.Visible = False
        '
        'PictureBoxSyncOut15_08
        '
        Me.PictureBoxSyncOut15_08.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut15_08.Location = New System.Drawing.Point(647, 6)
        Me.PictureBoxSyncOut15_08.Name = "PictureBoxSyncOut15_08"
        Me.PictureBoxSyncOut15_08.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut15_08.TabIndex = 128
        Me.PictureBoxSyncOut15_08.TabStop = False
        Me.PictureBoxSyncOut15_08.Visible = False
        '
        'PictureBoxSyncOut15_07
        '
        Me.PictureBoxSyncOut15_07.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut15_07.Location = New System.Drawing.Point(628, 6)
        Me.PictureBoxSyncOut15_07.Name = "PictureBoxSyncOut15_07"
        Me.PictureBoxSyncOut15_07.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut15_07.TabIndex = 127
        Me.PictureBoxSyncOut15_07.TabStop = False
        Me.PictureBoxSyncOut15_07.Visible = False
        '
        'PictureBoxSyncOut15_06
        '
        Me.PictureBoxSyncOut15_06.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut15_06.Location = New System.Drawing.Point(609, 6)
        Me.PictureBoxSyncOut15_06.Name = "PictureBoxSyncOut15_06"
        Me.PictureBoxSyncOut15_06.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut15_06.TabIndex = 123
        Me.PictureBoxSyncOut15_06.TabStop = False
        Me.PictureBoxSyncOut15_06.Visible = False
        '
        'PictureBoxSyncOut15_05
        '
        Me.PictureBoxSyncOut15_05.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut15_05.Location = New System.Drawing.Point(590, 6)
        Me.PictureBoxSyncOut15_05.Name = "PictureBoxSyncOut15_05"
        Me.PictureBoxSyncOut15_05.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut15_05.TabIndex = 120
        Me.PictureBoxSyncOut15_05.TabStop = False
        Me.PictureBoxSyncOut15_05.Visible = False
        '
        'PictureBoxSyncOut15_04
        '
        Me.PictureBoxSyncOut15_04.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut15_04.Location = New System.Drawing.Point(563, 6)
        Me.PictureBoxSyncOut15_04.Name = "PictureBoxSyncOut15_04"
        Me.PictureBoxSyncOut15_04.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut15_04.TabIndex = 121
        Me.PictureBoxSyncOut15_04.TabStop = False
        Me.PictureBoxSyncOut15_04.Visible = False
        '
        'PictureBoxSyncOut15_03
        '
        Me.PictureBoxSyncOut15_03.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut15_03.Location = New System.Drawing.Point(544, 6)
        Me.PictureBoxSyncOut15_03.Name = "PictureBoxSyncOut15_03"
        Me.PictureBoxSyncOut15_03.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut15_03.TabIndex = 119
        Me.PictureBoxSyncOut15_03.TabStop = False
        Me.PictureBoxSyncOut15_03.Visible = False
        '
        'PictureBoxSyncOut15_02
        '
        Me.PictureBoxSyncOut15_02.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut15_02.Location = New System.Drawing.Point(525, 6)
        Me.PictureBoxSyncOut15_02.Name = "PictureBoxSyncOut15_02"
        Me.PictureBoxSyncOut15_02.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut15_02.TabIndex = 118
        Me.PictureBoxSyncOut15_02.TabStop = False
        Me.PictureBoxSyncOut15_02.Visible = False
        '
        'PictureBoxSyncOut15_01
        '
        Me.PictureBoxSyncOut15_01.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut15_01.Location = New System.Drawing.Point(506, 6)
        Me.PictureBoxSyncOut15_01.Name = "PictureBoxSyncOut15_01"
        Me.PictureBoxSyncOut15_01.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut15_01.TabIndex = 117
        Me.PictureBoxSyncOut15_01.TabStop = False
        Me.PictureBoxSyncOut15_01.Visible = False
        '
        'PictureBoxInOut158
        '
        Me.PictureBoxInOut158.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut158.Location = New System.Drawing.Point(471, 6)
        Me.PictureBoxInOut158.Name = "PictureBoxInOut158"
        Me.PictureBoxInOut158.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut158.TabIndex = 116
        Me.PictureBoxInOut158.TabStop = False
        Me.PictureBoxInOut158.Visible = False
        '
        'PictureBoxInOut157
        '
        Me.PictureBoxInOut157.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut157.Location = New System.Drawing.Point(444, 6)
        Me.PictureBoxInOut157.Name = "PictureBoxInOut157"
        Me.PictureBoxInOut157.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut157.TabIndex = 115
        Me.PictureBoxInOut157.TabStop = False
        Me.PictureBoxInOut157.Visible = False
        '
        'PictureBoxInOut156
        '
        Me.PictureBoxInOut156.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut156.Location = New System.Drawing.Point(417, 6)
        Me.PictureBoxInOut156.Name = "PictureBoxInOut156"
        Me.PictureBoxInOut156.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut156.TabIndex = 114
        Me.PictureBoxInOut156.TabStop = False
        Me.PictureBoxInOut156.Visible = False
        '
        'PictureBoxInOut155
        '
        Me.PictureBoxInOut155.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut155.Location = New System.Drawing.Point(390, 6)
        Me.PictureBoxInOut155.Name = "PictureBoxInOut155"
        Me.PictureBoxInOut155.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut155.TabIndex = 113
        Me.PictureBoxInOut155.TabStop = False
        Me.PictureBoxInOut155.Visible = False
    End Sub

End Class
