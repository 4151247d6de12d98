Partial Class UserControlPaging
    Inherits System.Windows.Forms.UserControl

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        ' 
        ' LabelUInput
        ' 
        Me.LabelUInput.Size = New System.Drawing.Size(43, 13)
        Me.LabelUInput.TabIndex = 182
        Me.LabelUInput.Text = "INPUT"
        Me.LabelUInput.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        ' 
        ' PictureBoxUInput
        ' 
        Me.PictureBoxUInput.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.PictureBoxUInput.BackgroundImage = Global.A9000M2.My.Resources.Resources.PointMark
        Me.PictureBoxUInput.Location = New System.Drawing.Point(58, 50)
        Me.PictureBoxUInput.Name = "PictureBoxUInput"
        Me.PictureBoxUInput.Size = New System.Drawing.Size(10, 9)
        Me.PictureBoxUInput.TabIndex = 181
        Me.PictureBoxUInput.TabStop = False
        ' 
        ' LabelLOutputCh
        ' 
        Me.LabelLOutputCh.BackColor = System.Drawing.Color.Transparent
        Me.LabelLOutputCh.Font = New System.Drawing.Font("Arial", 9.0F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelLOutputCh.ForeColor = System.Drawing.Color.White
        Me.LabelLOutputCh.Location = New System.Drawing.Point(285, 1118)
        Me.LabelLOutputCh.Name = "LabelLOutputCh"
        Me.LabelLOutputCh.Size = New System.Drawing.Size(128, 18)
        Me.LabelLOutputCh.TabIndex = 177
        Me.LabelLOutputCh.Text = "OUTPUT Ch."
        Me.LabelLOutputCh.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        ' 
        ' Panel40
        ' 
        Me.Panel40.BackgroundImage = Global.A9000M2.My.Resources.Resources.EventLine1
        Me.Panel40.Controls.Add(Me.PictureBoxSyncOut25_12)
        Me.Panel40.Controls.Add(Me.PictureBoxSyncOut25_11)
        Me.Panel40.Controls.Add(Me.PictureBoxSyncOut25_10)
        Me.Panel40.Controls.Add(Me.PictureBoxSyncOut25_09)
        Me.Panel40.Controls.Add(Me.PictureBoxSyncOut25_08)
        Me.Panel40.Controls.Add(Me.PictureBoxSyncOut25_07)
        Me.Panel40.Controls.Add(Me.PictureBoxSyncOut25_06)
        Me.Panel40.Controls.Add(Me.PictureBoxSyncOut25_05)
        Me.Panel40.Controls.Add(Me.PictureBoxSyncOut25_04)
        Me.Panel40.Controls.Add(Me.PictureBoxSyncOut25_03)
        Me.Panel40.Controls.Add(Me.PictureBoxSyncOut25_02)
        Me.Panel40.Controls.Add(Me.PictureBoxSyncOut25_01)
        Me.Panel40.Controls.Add(Me.PictureBoxInOut258)
        Me.Panel40.Controls.Add(Me.PictureBoxInOut257)
        Me.Panel40.Controls.Add(Me.PictureBoxInOut256)
        Me.Panel40.Controls.Add(Me.PictureBoxInOut255)
        Me.Panel40.Controls.Add(Me.PictureBoxInOut254)
        Me.Panel40.Controls.Add(Me.PictureBoxInOut253)
        Me.Panel40.Controls.Add(Me.PictureBoxInOut252)
        Me.Panel40.Controls.Add(Me.PictureBoxInOut251)
        Me.Panel40.Controls.Add(Me.ComboBoxTrigger25)
        Me.Panel40.Controls.Add(Me.LabelPriority25)
        Me.Panel40.Controls.Add(Me.ComboBoxInput25)
        Me.Panel40.Controls.Add(Me.LabelEventNo25)
        Me.Panel40.Location = New System.Drawing.Point(6, 838)
        Me.Panel40.Name = "Panel40"
        Me.Panel40.Size = New System.Drawing.Size(740, 25)
        Me.Panel40.TabIndex = 25
        ' 
        ' PictureBoxSyncOut25_12
        ' 
        Me.PictureBoxSyncOut25_12.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut25_12.Location = New System.Drawing.Point(723, 6)
        Me.PictureBoxSyncOut25_12.Name = "PictureBoxSyncOut25_12"
        Me.PictureBoxSyncOut25_12.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut25_12.TabIndex = 122
        Me.PictureBoxSyncOut25_12.TabStop = False
        Me.PictureBoxSyncOut25_12.Visible = False
        ' 
        ' PictureBoxSyncOut25_11
        ' 
        Me.PictureBoxSyncOut25_11.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut25_11.Location = New System.Drawing.Point(704, 6)
        Me.PictureBoxSyncOut25_11.Name = "PictureBoxSyncOut25_11"
        Me.PictureBoxSyncOut25_11.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut25_11.TabIndex = 125
        Me.PictureBoxSyncOut25_11.TabStop = False
        Me.PictureBoxSyncOut25_11.Visible = False
        ' 
        ' PictureBoxSyncOut25_10
        ' 
        Me.PictureBoxSyncOut25_10.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut25_10.Location = New System.Drawing.Point(685, 6)
        Me.PictureBoxSyncOut25_10.Name = "PictureBoxSyncOut25_10"
        Me.PictureBoxSyncOut25_10.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut25_10.TabIndex = 124
        Me.PictureBoxSyncOut25_10.TabStop = False
        Me.PictureBoxSyncOut25_10.Visible = False
        ' 
        ' PictureBoxSyncOut25_09
        ' 
        Me.PictureBoxSyncOut25_09.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut25_09.Location = New System.Drawing.Point(666, 6)
        Me.PictureBoxSyncOut25_09.Name = "PictureBoxSyncOut25_09"
        Me.PictureBoxSyncOut25_09.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut25_09.TabIndex = 126
        Me.PictureBoxSyncOut25_09.TabStop = False
        Me.PictureBoxSyncOut25_09.Visible = False
        ' 
        ' PictureBoxSyncOut25_08
        ' 
        Me.PictureBoxSyncOut25_08.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut25_08.Location = New System.Drawing.Point(647, 6)
        Me.PictureBoxSyncOut25_08.Name = "PictureBoxSyncOut25_08"
        Me.PictureBoxSyncOut25_08.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut25_08.TabIndex = 128
        Me.PictureBoxSyncOut25_08.TabStop = False
        Me.PictureBoxSyncOut25_08.Visible = False
        ' 
        ' PictureBoxSyncOut25_07
        ' 
        Me.PictureBoxSyncOut25_07.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut25_07.Location = New System.Drawing.Point(628, 6)
        Me.PictureBoxSyncOut25_07.Name = "PictureBoxSyncOut25_07"
        Me.PictureBoxSyncOut25_07.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut25_07.TabIndex = 127
        Me.PictureBoxSyncOut25_07.TabStop = False
        Me.PictureBoxSyncOut25_07.Visible = False
        ' 
        ' PictureBoxSyncOut25_06
        ' 
        Me.PictureBoxSyncOut25_06.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut25_06.Location = New System.Drawing.Point(609, 6)
        Me.PictureBoxSyncOut25_06.Name = "PictureBoxSyncOut25_06"
        Me.PictureBoxSyncOut25_06.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut25_06.TabIndex = 123
        Me.PictureBoxSyncOut25_06.TabStop = False
        Me.PictureBoxSyncOut25_06.Visible = False
        ' 
        ' PictureBoxSyncOut25_05
        ' 
        Me.PictureBoxSyncOut25_05.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut25_05.Location = New System.Drawing.Point(590, 6)
        Me.PictureBoxSyncOut25_05.Name = "PictureBoxSyncOut25_05"
        Me.PictureBoxSyncOut25_05.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut25_05.TabIndex = 120
        Me.PictureBoxSyncOut25_05.TabStop = False
        Me.PictureBoxSyncOut25_05.Visible = False
        ' 
        ' PictureBoxSyncOut25_04
        ' 
        Me.PictureBoxSyncOut25_04.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut25_04.Location = New System.Drawing.Point(563, 6)
        Me.PictureBoxSyncOut25_04.Name = "PictureBoxSyncOut25_04"
        Me.PictureBoxSyncOut25_04.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut25_04.TabIndex = 121
        Me.PictureBoxSyncOut25_04.TabStop = False
        Me.PictureBoxSyncOut25_04.Visible = False
        ' 
        ' PictureBoxSyncOut25_03
        ' 
        Me.PictureBoxSyncOut25_03.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut25_03.Location = New System.Drawing.Point(544, 6)
        Me.PictureBoxSyncOut25_03.Name = "PictureBoxSyncOut25_03"
        Me.PictureBoxSyncOut25_03.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut25_03.TabIndex = 119
        Me.PictureBoxSyncOut25_03.TabStop = False
        Me.PictureBoxSyncOut25_03.Visible = False
        ' 
        ' PictureBoxSyncOut25_02
        ' 
        Me.PictureBoxSyncOut25_02.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut25_02.Location = New System.Drawing.Point(525, 6)
        Me.PictureBoxSyncOut25_02.Name = "PictureBoxSyncOut25_02"
        Me.PictureBoxSyncOut25_02.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut25_02.TabIndex = 118
        Me.PictureBoxSyncOut25_02.TabStop = False
        Me.PictureBoxSyncOut25_02.Visible = False
        ' 
        ' PictureBoxSyncOut25_01
        ' 
        Me.PictureBoxSyncOut25_01.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut25_01.Location = New System.Drawing.Point(506, 6)
        Me.PictureBoxSyncOut25_01.Name = "PictureBoxSyncOut25_01"
        Me.PictureBoxSyncOut25_01.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut25_01.TabIndex = 117
        Me.PictureBoxSyncOut25_01.TabStop = False
        Me.PictureBoxSyncOut25_01.Visible = False
        ' 
        ' Panel34
        ' 
        Me.Panel34.BackgroundImage = Global.A9000M2.My.Resources.Resources.EventLine1
        Me.Panel34.Controls.Add(Me.PictureBoxSyncOut31_12)
        Me.Panel34.Controls.Add(Me.PictureBoxSyncOut31_11)
        Me.Panel34.Controls.Add(Me.PictureBoxSyncOut31_10)
        Me.Panel34.Controls.Add(Me.PictureBoxSyncOut31_09)
        Me.Panel34.Controls.Add(Me.PictureBoxSyncOut31_08)
        Me.Panel34.Controls.Add(Me.PictureBoxSyncOut31_07)
        Me.Panel34.Controls.Add(Me.PictureBoxSyncOut31_06)
        Me.Panel34.Controls.Add(Me.PictureBoxSyncOut31_05)
        Me.Panel34.Controls.Add(Me.PictureBoxSyncOut31_04)
        Me.Panel34.Controls.Add(Me.PictureBoxSyncOut31_03)
        Me.Panel34.Controls.Add(Me.PictureBoxSyncOut31_02)
        Me.Panel34.Controls.Add(Me.PictureBoxSyncOut31_01)
        Me.Panel34.Controls.Add(Me.PictureBoxInOut318)
        Me.Panel34.Controls.Add(Me.PictureBoxInOut317)
        Me.Panel34.Controls.Add(Me.PictureBoxInOut316)
        Me.Panel34.Controls.Add(Me.PictureBoxInOut315)
        Me.Panel34.Controls.Add(Me.PictureBoxInOut314)
        Me.Panel34.Controls.Add(Me.PictureBoxInOut313)
        Me.Panel34.Controls.Add(Me.PictureBoxInOut312)
        Me.Panel34.Controls.Add(Me.PictureBoxInOut311)
        Me.Panel34.Controls.Add(Me.ComboBoxTrigger31)
        Me.Panel34.Controls.Add(Me.LabelPriority31)
        Me.Panel34.Controls.Add(Me.ComboBoxInput31)
        Me.Panel34.Controls.Add(Me.LabelEventNo31)
        Me.Panel34.Location = New System.Drawing.Point(6, 1030)
        Me.Panel34.Name = "Panel34"
        Me.Panel34.Size = New System.Drawing.Size(740, 25)
        Me.Panel34.TabIndex = 31
        ' 
        ' PictureBoxSyncOut31_12
        ' 
        Me.PictureBoxSyncOut31_12.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut31_12.Location = New System.Drawing.Point(723, 6)
        Me.PictureBoxSyncOut31_12.Name = "PictureBoxSyncOut31_12"
        Me.PictureBoxSyncOut31_12.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut31_12.TabIndex = 122
        Me.PictureBoxSyncOut31_12.TabStop = False
        Me.PictureBoxSyncOut31_12.Visible = False
        ' 
        ' PictureBoxSyncOut31_11
        ' 
        Me.PictureBoxSyncOut31_11.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut31_11.Location = New System.Drawing.Point(704, 6)
        Me.PictureBoxSyncOut31_11.Name = "PictureBoxSyncOut31_11"
        Me.PictureBoxSyncOut31_11.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut31_11.TabIndex = 125
        Me.PictureBoxSyncOut31_11.TabStop = False
        Me.PictureBoxSyncOut31_11.Visible = False
        ' 
        ' PictureBoxSyncOut31_10
        ' 
        Me.PictureBoxSyncOut31_10.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut31_10.Location = New System.Drawing.Point(685, 6)
        Me.PictureBoxSyncOut31_10.Name = "PictureBoxSyncOut31_10"
        Me.PictureBoxSyncOut31_10.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut31_10.TabIndex = 124
        Me.PictureBoxSyncOut31_10.TabStop = False
        Me.PictureBoxSyncOut31_10.Visible = False
        ' 
        ' PictureBoxSyncOut31_09
        ' 
        Me.PictureBoxSyncOut31_09.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut31_09.Location = New System.Drawing.Point(666, 6)
        Me.PictureBoxSyncOut31_09.Name = "PictureBoxSyncOut31_09"
        Me.PictureBoxSyncOut31_09.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut31_09.TabIndex = 126
        Me.PictureBoxSyncOut31_09.TabStop = False
        Me.PictureBoxSyncOut31_09.Visible = False
        ' 
        ' PictureBoxSyncOut31_08
        ' 
        Me.PictureBoxSyncOut31_08.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut31_08.Location = New System.Drawing.Point(647, 6)
        Me.PictureBoxSyncOut31_08.Name = "PictureBoxSyncOut31_08"
        Me.PictureBoxSyncOut31_08.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut31_08.TabIndex = 128
        Me.PictureBoxSyncOut31_08.TabStop = False
        Me.PictureBoxSyncOut31_08.Visible = False
        ' 
        ' PictureBoxSyncOut31_07
        ' 
        Me.PictureBoxSyncOut31_07.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut31_07.Location = New System.Drawing.Point(628, 6)
        Me.PictureBoxSyncOut31_07.Name = "PictureBoxSyncOut31_07"
        Me.PictureBoxSyncOut31_07.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut31_07.TabIndex = 127
        Me.PictureBoxSyncOut31_07.TabStop = False
        Me.PictureBoxSyncOut31_07.Visible = False
        ' 
        ' PictureBoxSyncOut31_06
        ' 
        Me.PictureBoxSyncOut31_06.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut31_06.Location = New System.Drawing.Point(609, 6)
        Me.PictureBoxSyncOut31_06.Name = "PictureBoxSyncOut31_06"
        Me.PictureBoxSyncOut31_06.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut31_06.TabIndex = 123
        Me.PictureBoxSyncOut31_06.TabStop = False
        Me.PictureBoxSyncOut31_06.Visible = False
        ' 
        ' PictureBoxSyncOut31_05
        ' 
        Me.PictureBoxSyncOut31_05.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut31_05.Location = New System.Drawing.Point(590, 6)
        Me.PictureBoxSyncOut31_05.Name = "PictureBoxSyncOut31_05"
        Me.PictureBoxSyncOut31_05.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut31_05.TabIndex = 120
        Me.PictureBoxSyncOut31_05.TabStop = False
        Me.PictureBoxSyncOut31_05.Visible = False
        ' 
        ' PictureBoxSyncOut31_04
        ' 
        Me.PictureBoxSyncOut31_04.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut31_04.Location = New System.Drawing.Point(563, 6)
        Me.PictureBoxSyncOut31_04.Name = "PictureBoxSyncOut31_04"
        Me.PictureBoxSyncOut31_04.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut31_04.TabIndex = 121
        Me.PictureBoxSyncOut31_04.TabStop = False
        Me.PictureBoxSyncOut31_04.Visible = False
        ' 
        ' PictureBoxSyncOut31_03
        ' 
        Me.PictureBoxSyncOut31_03.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut31_03.Location = New System.Drawing.Point(544, 6)
        Me.PictureBoxSyncOut31_03.Name = "PictureBoxSyncOut31_03"
        Me.PictureBoxSyncOut31_03.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut31_03.TabIndex = 119
        Me.PictureBoxSyncOut31_03.TabStop = False
        Me.PictureBoxSyncOut31_03.Visible = False
        ' 
        ' PictureBoxSyncOut31_02
        ' 
        Me.PictureBoxSyncOut31_02.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut31_02.Location = New System.Drawing.Point(525, 6)
        Me.PictureBoxSyncOut31_02.Name = "PictureBoxSyncOut31_02"
        Me.PictureBoxSyncOut31_02.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut31_02.TabIndex = 118
        Me.PictureBoxSyncOut31_02.TabStop = False
        Me.PictureBoxSyncOut31_02.Visible = False
        ' 
        ' PictureBoxSyncOut31_01
        ' 
        Me.PictureBoxSyncOut31_01.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut31_01.Location = New System.Drawing.Point(506, 6)
        Me.PictureBoxSyncOut31_01.Name = "PictureBoxSyncOut31_01"
        Me.PictureBoxSyncOut31_01.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut31_01.TabIndex = 117
        Me.PictureBoxSyncOut31_01.TabStop = False
        Me.PictureBoxSyncOut31_01.Visible = False
        ' 
        ' PictureBoxInOut318
        ' 
        Me.PictureBoxInOut318.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut318.Location = New System.Drawing.Point(471, 6)
        Me.PictureBoxInOut318.Name = "PictureBoxInOut318"
        Me.PictureBoxInOut318.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut318.TabIndex = 116
        Me.PictureBoxInOut318.TabStop = False
        Me.PictureBoxInOut318.Visible = False
        ' 
        ' PictureBoxInOut317
        ' 
        Me.PictureBoxInOut317.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut317.Location = New System.Drawing.Point(444, 6)
        Me.PictureBoxInOut317.Name = "PictureBoxInOut317"
        Me.PictureBoxInOut317.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut317.TabIndex = 115
        Me.PictureBoxInOut317.TabStop = False
        Me.PictureBoxInOut317.Visible = False
        ' 
        ' PictureBoxInOut316
        ' 
        Me.PictureBoxInOut316.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut316.Location = New System.Drawing.Point(417, 6)
        Me.PictureBoxInOut316.Name = "PictureBoxInOut316"
        Me.PictureBoxInOut316.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut316.TabIndex = 114
        Me.PictureBoxInOut316.TabStop = False
        Me.PictureBoxInOut316.Visible = False
        ' 
        ' PictureBoxInOut315
        ' 
        Me.PictureBoxInOut315.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut315.Location = New System.Drawing.Point(390, 6)
        Me.PictureBoxInOut315.Name = "PictureBoxInOut315"
        Me.PictureBoxInOut315.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut315.TabIndex = 113
        Me.PictureBoxInOut315.TabStop = False
        Me.PictureBoxInOut315.Visible = False
        ' 
        ' PictureBoxInOut314
        ' 
        Me.PictureBoxInOut314.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut314.Location = New System.Drawing.Point(363, 6)
        Me.PictureBoxInOut314.Name = "PictureBoxInOut314"
        Me.PictureBoxInOut314.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut314.TabIndex = 112
        Me.PictureBoxInOut314.TabStop = False
        Me.PictureBoxInOut314.Visible = False
        ' 
        ' PictureBoxInOut313
        ' 
        Me.PictureBoxInOut313.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut313.Location = New System.Drawing.Point(336, 6)
        Me.PictureBoxInOut313.Name = "PictureBoxInOut313"
        Me.PictureBoxInOut313.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut313.TabIndex = 111
        Me.PictureBoxInOut313.TabStop = False
        Me.PictureBoxInOut313.Visible = False
        ' 
        ' PictureBoxInOut312
        ' 
        Me.PictureBoxInOut312.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut312.Location = New System.Drawing.Point(309, 6)
        Me.PictureBoxInOut312.Name = "PictureBoxInOut312"
        Me.PictureBoxInOut312.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut312.TabIndex = 110
        Me.PictureBoxInOut312.TabStop = False
        Me.PictureBoxInOut312.Visible = False
        ' 
        ' PictureBoxInOut311
        ' 
        Me.PictureBoxInOut311.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut311.Location = New System.Drawing.Point(282, 6)
        Me.PictureBoxInOut311.Name = "PictureBoxInOut311"
        Me.PictureBoxInOut311.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut311.TabIndex = 109
        Me.PictureBoxInOut311.TabStop = False
        Me.PictureBoxInOut311.Visible = False
        ' 
        ' ComboBoxTrigger31
        ' 
        Me.ComboBoxTrigger31.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxTrigger31.Font = New System.Drawing.Font("Arial", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxTrigger31.Items.AddRange(New Object() {"NONE", "VOX", "C-IN1", "C-IN2", "C-IN3", "C-IN4", "C-IN5", "C-IN6", "C-IN7", "C-IN8", "C-IN9", "C-IN10", "C-IN11", "C-IN12"})
        Me.ComboBoxTrigger31.Location = New System.Drawing.Point(185, 1)
        Me.ComboBoxTrigger31.Name = "ComboBoxTrigger31"
        Me.ComboBoxTrigger31.Size = New System.Drawing.Size(89, 22)
        Me.ComboBoxTrigger31.TabIndex = 4
        Me.ComboBoxTrigger31.TabStop = False
        Me.ComboBoxTrigger31.Visible = False
        ' 
        ' LabelPriority31
        ' 
        Me.LabelPriority31.Font = New System.Drawing.Font("Arial", 9.0F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelPriority31.ForeColor = System.Drawing.Color.White
        Me.LabelPriority31.Image = Global.A9000M2.My.Resources.Resources.PriorityBox
        Me.LabelPriority31.Location = New System.Drawing.Point(152, 3)
        Me.LabelPriority31.Name = "LabelPriority31"
        Me.LabelPriority31.Size = New System.Drawing.Size(29, 19)
        Me.LabelPriority31.TabIndex = 3
        Me.LabelPriority31.Text = "1"
        Me.LabelPriority31.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelPriority31.Visible = False
        ' 
        ' ComboBoxInput31
        ' 
        Me.ComboBoxInput31.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxInput31.Font = New System.Drawing.Font("Arial", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxInput31.Items.AddRange(New Object() {"IN1", "IN2", "IN3", "IN4", "IN5", "IN6", "IN7", "IN8"})
        Me.ComboBoxInput31.Location = New System.Drawing.Point(52, 1)
        Me.ComboBoxInput31.Name = "ComboBoxInput31"
        Me.ComboBoxInput31.Size = New System.Drawing.Size(96, 22)
        Me.ComboBoxInput31.TabIndex = 2
        Me.ComboBoxInput31.TabStop = False
        ' 
        ' LabelEventNo31
        ' 
        Me.LabelEventNo31.BackColor = System.Drawing.Color.Transparent
        Me.LabelEventNo31.Font = New System.Drawing.Font("Arial", 9.0F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEventNo31.ForeColor = System.Drawing.Color.White
        Me.LabelEventNo31.Location = New System.Drawing.Point(14, 0)
        Me.LabelEventNo31.Name = "LabelEventNo31"
        Me.LabelEventNo31.Size = New System.Drawing.Size(48, 25)
        Me.LabelEventNo31.TabIndex = 0
        Me.LabelEventNo31.Text = "No.31"
        Me.LabelEventNo31.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        ' 
        ' Panel35
        ' 
        Me.Panel35.BackgroundImage = Global.A9000M2.My.Resources.Resources.EventLine2
        Me.Panel35.Controls.Add(Me.PictureBoxSyncOut30_12)
        Me.Panel35.Controls.Add(Me.PictureBoxSyncOut30_11)
        Me.Panel35.Controls.Add(Me.PictureBoxSyncOut30_10)
        Me.Panel35.Controls.Add(Me.PictureBoxSyncOut30_09)
        Me.Panel35.Controls.Add(Me.PictureBoxSyncOut30_08)
        Me.Panel35.Controls.Add(Me.PictureBoxSyncOut30_07)
        Me.Panel35.Controls.Add(Me.PictureBoxSyncOut30_06)
        Me.Panel35.Controls.Add(Me.PictureBoxSyncOut30_05)
        Me.Panel35.Controls.Add(Me.PictureBoxSyncOut30_04)
        Me.Panel35.Controls.Add(Me.PictureBoxSyncOut30_03)
        Me.Panel35.Controls.Add(Me.PictureBoxSyncOut30_02)
        Me.Panel35.Controls.Add(Me.PictureBoxSyncOut30_01)
        Me.Panel35.Controls.Add(Me.PictureBoxInOut308)
        Me.Panel35.Controls.Add(Me.PictureBoxInOut307)
        Me.Panel35.Controls.Add(Me.PictureBoxInOut306)
        Me.Panel35.Controls.Add(Me.PictureBoxInOut305)
        Me.Panel35.Controls.Add(Me.PictureBoxInOut304)
        Me.Panel35.Controls.Add(Me.PictureBoxInOut303)
        Me.Panel35.Controls.Add(Me.PictureBoxInOut302)
        Me.Panel35.Controls.Add(Me.PictureBoxInOut301)
        Me.Panel35.Controls.Add(Me.ComboBoxTrigger30)
        Me.Panel35.Controls.Add(Me.LabelPriority30)
        Me.Panel35.Controls.Add(Me.ComboBoxInput30)
        Me.Panel35.Controls.Add(Me.LabelEventNo30)
        Me.Panel35.Location = New System.Drawing.Point(6, 998)
        Me.Panel35.Name = "Panel35"
        Me.Panel35.Size = New System.Drawing.Size(740, 25)
        Me.Panel35.TabIndex = 30
        ' 
        ' PictureBoxSyncOut30_12
        ' 
        Me.PictureBoxSyncOut30_12.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut30_12.Location = New System.Drawing.Point(723, 6)
        Me.PictureBoxSyncOut30_12.Name = "PictureBoxSyncOut30_12"
        Me.PictureBoxSyncOut30_12.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut30_12.TabIndex = 122
        Me.PictureBoxSyncOut30_12.TabStop = False
        Me.PictureBoxSyncOut30_12.Visible = False
        ' 
        ' PictureBoxSyncOut30_11
        ' 
        Me.PictureBoxSyncOut30_11.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut30_11.Location = New System.Drawing.Point(704, 6)
        Me.PictureBoxSyncOut30_11.Name = "PictureBoxSyncOut30_11"
        Me.PictureBoxSyncOut30_11.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut30_11.TabIndex = 125
        Me.PictureBoxSyncOut30_11.TabStop = False
        Me.PictureBoxSyncOut30_11.Visible = False
        ' 
        ' PictureBoxSyncOut30_10
        ' 
        Me.PictureBoxSyncOut30_10.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut30_10.Location = New System.Drawing.Point(685, 6)
        Me.PictureBoxSyncOut30_10.Name = "PictureBoxSyncOut30_10"
        Me.PictureBoxSyncOut30_10.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut30_10.TabIndex = 124
        Me.PictureBoxSyncOut30_10.TabStop = False
        Me.PictureBoxSyncOut30_10.Visible = False
        ' 
        ' PictureBoxSyncOut30_09
        ' 
        Me.PictureBoxSyncOut30_09.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut30_09.Location = New System.Drawing.Point(666, 6)
        Me.PictureBoxSyncOut30_09.Name = "PictureBoxSyncOut30_09"
        Me.PictureBoxSyncOut30_09.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut30_09.TabIndex = 126
        Me.PictureBoxSyncOut30_09.TabStop = False
        Me.PictureBoxSyncOut30_09.Visible = False
        ' 
        ' PictureBoxSyncOut30_08
        ' 
        Me.PictureBoxSyncOut30_08.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut30_08.Location = New System.Drawing.Point(647, 6)
        Me.PictureBoxSyncOut30_08.Name = "PictureBoxSyncOut30_08"
        Me.PictureBoxSyncOut30_08.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut30_08.TabIndex = 128
        Me.PictureBoxSyncOut30_08.TabStop = False
        Me.PictureBoxSyncOut30_08.Visible = False
        ' 
        ' PictureBoxSyncOut30_07
        ' 
        Me.PictureBoxSyncOut30_07.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut30_07.Location = New System.Drawing.Point(628, 6)
        Me.PictureBoxSyncOut30_07.Name = "PictureBoxSyncOut30_07"
        Me.PictureBoxSyncOut30_07.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut30_07.TabIndex = 127
        Me.PictureBoxSyncOut30_07.TabStop = False
        Me.PictureBoxSyncOut30_07.Visible = False
        ' 
        ' PictureBoxSyncOut30_06
        ' 
        Me.PictureBoxSyncOut30_06.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut30_06.Location = New System.Drawing.Point(609, 6)
        Me.PictureBoxSyncOut30_06.Name = "PictureBoxSyncOut30_06"
        Me.PictureBoxSyncOut30_06.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut30_06.TabIndex = 123
        Me.PictureBoxSyncOut30_06.TabStop = False
        Me.PictureBoxSyncOut30_06.Visible = False
        ' 
        ' PictureBoxSyncOut30_05
        ' 
        Me.PictureBoxSyncOut30_05.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut30_05.Location = New System.Drawing.Point(590, 6)
        Me.PictureBoxSyncOut30_05.Name = "PictureBoxSyncOut30_05"
        Me.PictureBoxSyncOut30_05.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut30_05.TabIndex = 120
        Me.PictureBoxSyncOut30_05.TabStop = False
        Me.PictureBoxSyncOut30_05.Visible = False
        ' 
        ' PictureBoxSyncOut30_04
        ' 
        Me.PictureBoxSyncOut30_04.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut30_04.Location = New System.Drawing.Point(563, 6)
        Me.PictureBoxSyncOut30_04.Name = "PictureBoxSyncOut30_04"
        Me.PictureBoxSyncOut30_04.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut30_04.TabIndex = 121
        Me.PictureBoxSyncOut30_04.TabStop = False
        Me.PictureBoxSyncOut30_04.Visible = False
        ' 
        ' PictureBoxSyncOut30_03
        ' 
        Me.PictureBoxSyncOut30_03.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut30_03.Location = New System.Drawing.Point(544, 6)
        Me.PictureBoxSyncOut30_03.Name = "PictureBoxSyncOut30_03"
        Me.PictureBoxSyncOut30_03.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut30_03.TabIndex = 119
        Me.PictureBoxSyncOut30_03.TabStop = False
        Me.PictureBoxSyncOut30_03.Visible = False
        ' 
        ' PictureBoxSyncOut30_02
        ' 
        Me.PictureBoxSyncOut30_02.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut30_02.Location = New System.Drawing.Point(525, 6)
        Me.PictureBoxSyncOut30_02.Name = "PictureBoxSyncOut30_02"
        Me.PictureBoxSyncOut30_02.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut30_02.TabIndex = 118
        Me.PictureBoxSyncOut30_02.TabStop = False
        Me.PictureBoxSyncOut30_02.Visible = False
        ' 
        ' PictureBoxSyncOut30_01
        ' 
        Me.PictureBoxSyncOut30_01.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut30_01.Location = New System.Drawing.Point(506, 6)
        Me.PictureBoxSyncOut30_01.Name = "PictureBoxSyncOut30_01"
        Me.PictureBoxSyncOut30_01.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut30_01.TabIndex = 117
        Me.PictureBoxSyncOut30_01.TabStop = False
        Me.PictureBoxSyncOut30_01.Visible = False
        ' 
        ' PictureBoxInOut308
        ' 
        Me.PictureBoxInOut308.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut308.Location = New System.Drawing.Point(471, 6)
        Me.PictureBoxInOut308.Name = "PictureBoxInOut308"
        Me.PictureBoxInOut308.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut308.TabIndex = 116
        Me.PictureBoxInOut308.TabStop = False
        Me.PictureBoxInOut308.Visible = False
        ' 
        ' PictureBoxInOut307
        ' 
        Me.PictureBoxInOut307.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut307.Location = New System.Drawing.Point(444, 6)
        Me.PictureBoxInOut307.Name = "PictureBoxInOut307"
        Me.PictureBoxInOut307.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut307.TabIndex = 115
        Me.PictureBoxInOut307.TabStop = False
        Me.PictureBoxInOut307.Visible = False
        ' 
        ' PictureBoxInOut306
        ' 
        Me.PictureBoxInOut306.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut306.Location = New System.Drawing.Point(417, 6)
        Me.PictureBoxInOut306.Name = "PictureBoxInOut306"
        Me.PictureBoxInOut306.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut306.TabIndex = 114
        Me.PictureBoxInOut306.TabStop = False
        Me.PictureBoxInOut306.Visible = False
        ' 
        ' PictureBoxInOut305
        ' 
        Me.PictureBoxInOut305.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut305.Location = New System.Drawing.Point(390, 6)
        Me.PictureBoxInOut305.Name = "PictureBoxInOut305"
        Me.PictureBoxInOut305.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut305.TabIndex = 113
        Me.PictureBoxInOut305.TabStop = False
        Me.PictureBoxInOut305.Visible = False
        ' 
        ' PictureBoxInOut304
        ' 
        Me.PictureBoxInOut304.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut304.Location = New System.Drawing.Point(363, 6)
        Me.PictureBoxInOut304.Name = "PictureBoxInOut304"
        Me.PictureBoxInOut304.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut304.TabIndex = 112
        Me.PictureBoxInOut304.TabStop = False
        Me.PictureBoxInOut304.Visible = False
        ' 
        ' PictureBoxInOut303
        ' 
        Me.PictureBoxInOut303.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut303.Location = New System.Drawing.Point(336, 6)
        Me.PictureBoxInOut303.Name = "PictureBoxInOut303"
        Me.PictureBoxInOut303.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut303.TabIndex = 111
        Me.PictureBoxInOut303.TabStop = False
        Me.PictureBoxInOut303.Visible = False
        ' 
        ' PictureBoxInOut302
        ' 
        Me.PictureBoxInOut302.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut302.Location = New System.Drawing.Point(309, 6)
        Me.PictureBoxInOut302.Name = "PictureBoxInOut302"
        Me.PictureBoxInOut302.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut302.TabIndex = 110
        Me.PictureBoxInOut302.TabStop = False
        Me.PictureBoxInOut302.Visible = False
        ' 
        ' PictureBoxInOut301
        ' 
        Me.PictureBoxInOut301.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut301.Location = New System.Drawing.Point(282, 6)
        Me.PictureBoxInOut301.Name = "PictureBoxInOut301"
        Me.PictureBoxInOut301.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut301.TabIndex = 109
        Me.PictureBoxInOut301.TabStop = False
        Me.PictureBoxInOut301.Visible = False
        ' 
        ' ComboBoxTrigger30
        ' 
        Me.ComboBoxTrigger30.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxTrigger30.Font = New System.Drawing.Font("Arial", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxTrigger30.Items.AddRange(New Object() {"NONE", "VOX", "C-IN1", "C-IN2", "C-IN3", "C-IN4", "C-IN5", "C-IN6", "C-IN7", "C-IN8", "C-IN9", "C-IN10", "C-IN11", "C-IN12"})
        Me.ComboBoxTrigger30.Location = New System.Drawing.Point(185, 1)
        Me.ComboBoxTrigger30.Name = "ComboBoxTrigger30"
        Me.ComboBoxTrigger30.Size = New System.Drawing.Size(89, 22)
        Me.ComboBoxTrigger30.TabIndex = 4
        Me.ComboBoxTrigger30.TabStop = False
        Me.ComboBoxTrigger30.Visible = False
        ' 
        ' LabelPriority30
        ' 
        Me.LabelPriority30.Font = New System.Drawing.Font("Arial", 9.0F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelPriority30.ForeColor = System.Drawing.Color.White
        Me.LabelPriority30.Image = Global.A9000M2.My.Resources.Resources.PriorityBox
        Me.LabelPriority30.Location = New System.Drawing.Point(152, 3)
        Me.LabelPriority30.Name = "LabelPriority30"
        Me.LabelPriority30.Size = New System.Drawing.Size(29, 19)
        Me.LabelPriority30.TabIndex = 3
        Me.LabelPriority30.Text = "1"
        Me.LabelPriority30.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelPriority30.Visible = False
        ' 
        ' ComboBoxInput30
        ' 
        Me.ComboBoxInput30.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxInput30.Font = New System.Drawing.Font("Arial", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxInput30.Items.AddRange(New Object() {"IN1", "IN2", "IN3", "IN4", "IN5", "IN6", "IN7", "IN8"})
        Me.ComboBoxInput30.Location = New System.Drawing.Point(52, 1)
        Me.ComboBoxInput30.Name = "ComboBoxInput30"
        Me.ComboBoxInput30.Size = New System.Drawing.Size(96, 22)
        Me.ComboBoxInput30.TabIndex = 2
        Me.ComboBoxInput30.TabStop = False
        ' 
        ' LabelEventNo30
        ' 
        Me.LabelEventNo30.BackColor = System.Drawing.Color.Transparent
        Me.LabelEventNo30.Font = New System.Drawing.Font("Arial", 9.0F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEventNo30.ForeColor = System.Drawing.Color.White
        Me.LabelEventNo30.Location = New System.Drawing.Point(14, 0)
        Me.LabelEventNo30.Name = "LabelEventNo30"
        Me.LabelEventNo30.Size = New System.Drawing.Size(48, 25)
        Me.LabelEventNo30.TabIndex = 0
        Me.LabelEventNo30.Text = "No.30"
        Me.LabelEventNo30.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        ' 
        ' Panel38
        ' 
        Me.Panel38.BackgroundImage = Global.A9000M2.My.Resources.Resources.EventLine1
        Me.Panel38.Controls.Add(Me.PictureBoxSyncOut27_12)
        Me.Panel38.Controls.Add(Me.PictureBoxSyncOut27_11)
        Me.Panel38.Controls.Add(Me.PictureBoxSyncOut27_10)
        Me.Panel38.Controls.Add(Me.PictureBoxSyncOut27_09)
        Me.Panel38.Controls.Add(Me.PictureBoxSyncOut27_08)
        Me.Panel38.Controls.Add(Me.PictureBoxSyncOut27_07)
        Me.Panel38.Controls.Add(Me.PictureBoxSyncOut27_06)
        Me.Panel38.Controls.Add(Me.PictureBoxSyncOut27_05)
        Me.Panel38.Controls.Add(Me.PictureBoxSyncOut27_04)
        Me.Panel38.Controls.Add(Me.PictureBoxSyncOut27_03)
        Me.Panel38.Controls.Add(Me.PictureBoxSyncOut27_02)
        Me.Panel38.Controls.Add(Me.PictureBoxSyncOut27_01)
        Me.Panel38.Controls.Add(Me.PictureBoxInOut278)
        Me.Panel38.Controls.Add(Me.PictureBoxInOut277)
        Me.Panel38.Controls.Add(Me.PictureBoxInOut276)
        Me.Panel38.Controls.Add(Me.PictureBoxInOut275)
        Me.Panel38.Controls.Add(Me.PictureBoxInOut274)
        Me.Panel38.Controls.Add(Me.PictureBoxInOut273)
        Me.Panel38.Controls.Add(Me.PictureBoxInOut272)
        Me.Panel38.Controls.Add(Me.PictureBoxInOut271)
        Me.Panel38.Controls.Add(Me.ComboBoxTrigger27)
        Me.Panel38.Controls.Add(Me.LabelPriority27)
        Me.Panel38.Controls.Add(Me.ComboBoxInput27)
        Me.Panel38.Controls.Add(Me.LabelEventNo27)
        Me.Panel38.Location = New System.Drawing.Point(6, 902)
        Me.Panel38.Name = "Panel38"
        Me.Panel38.Size = New System.Drawing.Size(740, 25)
        Me.Panel38.TabIndex = 27
        ' 
        ' PictureBoxSyncOut27_12
        ' 
        Me.PictureBoxSyncOut27_12.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut27_12.Location = New System.Drawing.Point(723, 6)
        Me.PictureBoxSyncOut27_12.Name = "PictureBoxSyncOut27_12"
        Me.PictureBoxSyncOut27_12.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut27_12.TabIndex = 122
        Me.PictureBoxSyncOut27_12.TabStop = False
        Me.PictureBoxSyncOut27_12.Visible = False
        ' 
        ' PictureBoxSyncOut27_11
        ' 
        Me.PictureBoxSyncOut27_11.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut27_11.Location = New System.Drawing.Point(704, 6)
        Me.PictureBoxSyncOut27_11.Name = "PictureBoxSyncOut27_11"
        Me.PictureBoxSyncOut27_11.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut27_11.TabIndex = 125
        Me.PictureBoxSyncOut27_11.TabStop = False
        Me.PictureBoxSyncOut27_11.Visible = False
        ' 
        ' PictureBoxSyncOut27_10
        ' 
        Me.PictureBoxSyncOut27_10.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut27_10.Location = New System.Drawing.Point(685, 6)
        Me.PictureBoxSyncOut27_10.Name = "PictureBoxSyncOut27_10"
        Me.PictureBoxSyncOut27_10.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut27_10.TabIndex = 124
        Me.PictureBoxSyncOut27_10.TabStop = False
        Me.PictureBoxSyncOut27_10.Visible = False
        ' 
        ' PictureBoxSyncOut27_09
        ' 
        Me.PictureBoxSyncOut27_09.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut27_09.Location = New System.Drawing.Point(666, 6)
        Me.PictureBoxSyncOut27_09.Name = "PictureBoxSyncOut27_09"
        Me.PictureBoxSyncOut27_09.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut27_09.TabIndex = 126
        Me.PictureBoxSyncOut27_09.TabStop = False
        Me.PictureBoxSyncOut27_09.Visible = False
        ' 
        ' PictureBoxSyncOut27_08
        ' 
        Me.PictureBoxSyncOut27_08.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut27_08.Location = New System.Drawing.Point(647, 6)
        Me.PictureBoxSyncOut27_08.Name = "PictureBoxSyncOut27_08"
        Me.PictureBoxSyncOut27_08.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut27_08.TabIndex = 128
        Me.PictureBoxSyncOut27_08.TabStop = False
        Me.PictureBoxSyncOut27_08.Visible = False
        ' 
        ' PictureBoxSyncOut27_07
        ' 
        Me.PictureBoxSyncOut27_07.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut27_07.Location = New System.Drawing.Point(628, 6)
        Me.PictureBoxSyncOut27_07.Name = "PictureBoxSyncOut27_07"
        Me.PictureBoxSyncOut27_07.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut27_07.TabIndex = 127
        Me.PictureBoxSyncOut27_07.TabStop = False
        Me.PictureBoxSyncOut27_07.Visible = False
        ' 
        ' PictureBoxSyncOut27_06
        ' 
        Me.PictureBoxSyncOut27_06.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut27_06.Location = New System.Drawing.Point(609, 6)
        Me.PictureBoxSyncOut27_06.Name = "PictureBoxSyncOut27_06"
        Me.PictureBoxSyncOut27_06.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut27_06.TabIndex = 123
        Me.PictureBoxSyncOut27_06.TabStop = False
        Me.PictureBoxSyncOut27_06.Visible = False
        ' 
        ' PictureBoxSyncOut27_05
        ' 
        Me.PictureBoxSyncOut27_05.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut27_05.Location = New System.Drawing.Point(590, 6)
        Me.PictureBoxSyncOut27_05.Name = "PictureBoxSyncOut27_05"
        Me.PictureBoxSyncOut27_05.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut27_05.TabIndex = 120
        Me.PictureBoxSyncOut27_05.TabStop = False
        Me.PictureBoxSyncOut27_05.Visible = False
        ' 
        ' PictureBoxSyncOut27_04
        ' 
        Me.PictureBoxSyncOut27_04.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut27_04.Location = New System.Drawing.Point(563, 6)
        Me.PictureBoxSyncOut27_04.Name = "PictureBoxSyncOut27_04"
        Me.PictureBoxSyncOut27_04.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut27_04.TabIndex = 121
        Me.PictureBoxSyncOut27_04.TabStop = False
        Me.PictureBoxSyncOut27_04.Visible = False
        ' 
        ' PictureBoxSyncOut27_03
        ' 
        Me.PictureBoxSyncOut27_03.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut27_03.Location = New System.Drawing.Point(544, 6)
        Me.PictureBoxSyncOut27_03.Name = "PictureBoxSyncOut27_03"
        Me.PictureBoxSyncOut27_03.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut27_03.TabIndex = 119
        Me.PictureBoxSyncOut27_03.TabStop = False
        Me.PictureBoxSyncOut27_03.Visible = False
        ' 
        ' PictureBoxSyncOut27_02
        ' 
        Me.PictureBoxSyncOut27_02.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut27_02.Location = New System.Drawing.Point(525, 6)
        Me.PictureBoxSyncOut27_02.Name = "PictureBoxSyncOut27_02"
        Me.PictureBoxSyncOut27_02.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut27_02.TabIndex = 118
        Me.PictureBoxSyncOut27_02.TabStop = False
        Me.PictureBoxSyncOut27_02.Visible = False
        ' 
        ' PictureBoxSyncOut27_01
        ' 
        Me.PictureBoxSyncOut27_01.BackColor = System.Drawing.Color.White
        Me.PictureBoxSyncOut27_01.Location = New System.Drawing.Point(506, 6)
        Me.PictureBoxSyncOut27_01.Name = "PictureBoxSyncOut27_01"
        Me.PictureBoxSyncOut27_01.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSyncOut27_01.TabIndex = 117
        Me.PictureBoxSyncOut27_01.TabStop = False
        Me.PictureBoxSyncOut27_01.Visible = False
        ' 
        ' PictureBoxInOut298
        ' 
        Me.PictureBoxInOut298.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut298.Location = New System.Drawing.Point(471, 6)
        Me.PictureBoxInOut298.Name = "PictureBoxInOut298"
        Me.PictureBoxInOut298.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut298.TabIndex = 116
        Me.PictureBoxInOut298.TabStop = False
        Me.PictureBoxInOut298.Visible = False
        ' 
        ' PictureBoxInOut297
        ' 
        Me.PictureBoxInOut297.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut297.Location = New System.Drawing.Point(444, 6)
        Me.PictureBoxInOut297.Name = "PictureBoxInOut297"
        Me.PictureBoxInOut297.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut297.TabIndex = 115
        Me.PictureBoxInOut297.TabStop = False
        Me.PictureBoxInOut297.Visible = False
        ' 
        ' PictureBoxInOut296
        ' 
        Me.PictureBoxInOut296.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut296.Location = New System.Drawing.Point(417, 6)
        Me.PictureBoxInOut296.Name = "PictureBoxInOut296"
        Me.PictureBoxInOut296.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut296.TabIndex = 114
        Me.PictureBoxInOut296.TabStop = False
        Me.PictureBoxInOut296.Visible = False
        ' 
        ' PictureBoxInOut295
        ' 
        Me.PictureBoxInOut295.BackColor = System.Drawing.Color.White
        Me.PictureBoxInOut295.Location = New System.Drawing.Point(390, 6)
        Me.PictureBoxInOut295.Name = "PictureBoxInOut295"
        Me.PictureBoxInOut295.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxInOut295.TabIndex = 113
        Me.PictureBoxInOut295.TabStop = False
        Me.PictureBoxInOut295.Visible = False
        ' 
        ' Panel37
        ' 
        Me.Panel37.BackgroundImage = Global.A9000M2.My.Resources.Resources.EventLine2
        Me.Panel37.Controls.Add(Me.PictureBoxSyncOut28_12)
        Me.Panel37.Controls.Add(Me.PictureBoxSyncOut28_11)
        Me.Panel37.Controls.Add(Me.PictureBoxSyncOut28_10)
        Me.Panel37.Controls.Add(Me.PictureBoxSyncOut28_09)
        Me.Panel37.Controls.Add(Me.PictureBoxSyncOut28_08)
        Me.Panel37.Controls.Add(Me.PictureBoxSyncOut28_07)
        Me.Panel37.Controls.Add(Me.PictureBoxSyncOut28_06)
        Me.Panel37.Controls.Add(Me.PictureBoxSyncOut28_05)
        Me.Panel37.Controls.Add(Me.PictureBoxSyncOut28_04)
        Me.Panel37.Controls.Add(Me.PictureBoxSyncOut28_03)
        Me.Panel37.Controls.Add(Me.PictureBoxSyncOut28_02)
        Me.Panel37.Controls.Add(Me.PictureBoxSyncOut28_01)
        Me.Panel37.Controls.Add(Me.PictureBoxInOut288)
        Me.Panel37.Controls.Add(Me.PictureBoxInOut287)
        Me.Panel37.Controls.Add(Me.PictureBoxInOut286)
        Me.Panel37.Controls.Add(Me.PictureBoxInOut285)
        Me.Panel37.Controls.Add(Me.PictureBoxInOut284)
        Me.Panel37.Controls.Add(Me.PictureBoxInOut283)
        Me.Panel37.Controls.Add(Me.PictureBoxInOut282)
        Me.Panel37.Controls.Add(Me.PictureBoxInOut281)
        Me.Panel37.Controls.Add(Me.ComboBoxTrigger28)
        Me.Panel37.Controls.Add(Me.LabelPriority28)
        Me.Panel37.Controls.Add(Me.ComboBoxInput28)
        Me.Panel37.Controls.Add(Me.LabelEventNo28)
        Me.Panel37.Location = New System.Drawing.Point(6, 934)
        Me.Panel37.Name = "Panel37"
        Me.Panel37.Size = New System.Drawing.Size(740, 25)
        Me.Panel37.TabIndex = 28
        ' 
        ' PictureBoxSyncOut28_12
        ' 
        Me.PictureBoxSyncOut28_12.BackColor = System.Drawing.Color.White
    End Sub

End Class
