<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UserControlAn
    Inherits System.Windows.Forms.UserControl

    'UserControl はコンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UserControlAn))
        Me.LabelPhantom = New System.Windows.Forms.Label
        Me.LabelAnOn = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.ComboBoxMonitorOut = New A9000M2.ExComboBox
        Me.LabelMonitorOut = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.ComboBoxOutputCh = New A9000M2.ExComboBox
        Me.LabelOutputCh = New System.Windows.Forms.Label
        Me.CheckBoxPhantom = New System.Windows.Forms.CheckBox
        Me.PanelRatio = New System.Windows.Forms.Panel
        Me.ComboBoxRatio = New A9000M2.ExComboBox
        Me.LabelRatio = New System.Windows.Forms.Label
        Me.PanelSampleTime = New System.Windows.Forms.Panel
        Me.ComboBoxSampleTime = New A9000M2.ExComboBox
        Me.LabelSampleTime = New System.Windows.Forms.Label
        Me.PanelRange = New System.Windows.Forms.Panel
        Me.LabelRangeMin = New System.Windows.Forms.Label
        Me.LabelRangeMax = New System.Windows.Forms.Label
        Me.ComboBoxRangeMin = New A9000M2.ExComboBox
        Me.ComboBoxRangeMax = New A9000M2.ExComboBox
        Me.LabelRange = New System.Windows.Forms.Label
        Me.PanelAncLevel = New System.Windows.Forms.Panel
        Me.ComboBoxAncLevel = New A9000M2.ExComboBox
        Me.LabelAncLevel = New System.Windows.Forms.Label
        Me.CheckBoxAnOn = New System.Windows.Forms.CheckBox
        Me.GroupBoxAnAdjust = New System.Windows.Forms.GroupBox
        Me.PanelAncAdjust = New System.Windows.Forms.Panel
        Me.ComboBoxAncAdjust = New A9000M2.ExComboBox
        Me.LabelAncAdjust = New System.Windows.Forms.Label
        Me.ButtonGetLevel = New System.Windows.Forms.Button
        Me.ButtonAdjust = New System.Windows.Forms.Button
        Me.LabelLevel = New System.Windows.Forms.Label
        Me.LabelReferenceLevel = New System.Windows.Forms.Label
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.PanelRatio.SuspendLayout()
        Me.PanelSampleTime.SuspendLayout()
        Me.PanelRange.SuspendLayout()
        Me.PanelAncLevel.SuspendLayout()
        Me.GroupBoxAnAdjust.SuspendLayout()
        Me.PanelAncAdjust.SuspendLayout()
        Me.SuspendLayout()
        '
        'LabelPhantom
        '
        Me.LabelPhantom.BackColor = System.Drawing.Color.Transparent
        Me.LabelPhantom.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelPhantom.ForeColor = System.Drawing.Color.White
        Me.LabelPhantom.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelPhantom.Location = New System.Drawing.Point(166, 55)
        Me.LabelPhantom.Name = "LabelPhantom"
        Me.LabelPhantom.Size = New System.Drawing.Size(104, 16)
        Me.LabelPhantom.TabIndex = 74
        Me.LabelPhantom.Text = "Phantom"
        Me.LabelPhantom.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelAnOn
        '
        Me.LabelAnOn.BackColor = System.Drawing.Color.Transparent
        Me.LabelAnOn.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelAnOn.ForeColor = System.Drawing.Color.White
        Me.LabelAnOn.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelAnOn.Location = New System.Drawing.Point(46, 55)
        Me.LabelAnOn.Name = "LabelAnOn"
        Me.LabelAnOn.Size = New System.Drawing.Size(96, 16)
        Me.LabelAnOn.TabIndex = 73
        Me.LabelAnOn.Text = "AN ON"
        Me.LabelAnOn.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel2
        '
        Me.Panel2.BackgroundImage = CType(resources.GetObject("Panel2.BackgroundImage"), System.Drawing.Image)
        Me.Panel2.Controls.Add(Me.ComboBoxMonitorOut)
        Me.Panel2.Controls.Add(Me.LabelMonitorOut)
        Me.Panel2.Location = New System.Drawing.Point(20, 319)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(250, 25)
        Me.Panel2.TabIndex = 16
        '
        'ComboBoxMonitorOut
        '
        Me.ComboBoxMonitorOut.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxMonitorOut.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxMonitorOut.ItemHeight = 14
        Me.ComboBoxMonitorOut.Items.AddRange(New Object() {"300sec", "270sec", "240sec", "210sec", "180sec", "150sec", "120sec", "90sec", "60sec", "50sec", "40sec", "30sec", "20sec", "10sec"})
        Me.ComboBoxMonitorOut.Location = New System.Drawing.Point(132, 1)
        Me.ComboBoxMonitorOut.Name = "ComboBoxMonitorOut"
        Me.ComboBoxMonitorOut.Size = New System.Drawing.Size(100, 22)
        Me.ComboBoxMonitorOut.TabIndex = 1
        '
        'LabelMonitorOut
        '
        Me.LabelMonitorOut.BackColor = System.Drawing.Color.Transparent
        Me.LabelMonitorOut.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelMonitorOut.ForeColor = System.Drawing.Color.White
        Me.LabelMonitorOut.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelMonitorOut.Location = New System.Drawing.Point(22, 0)
        Me.LabelMonitorOut.Name = "LabelMonitorOut"
        Me.LabelMonitorOut.Size = New System.Drawing.Size(106, 25)
        Me.LabelMonitorOut.TabIndex = 0
        Me.LabelMonitorOut.Text = "MONITOR OUT"
        Me.LabelMonitorOut.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel1
        '
        Me.Panel1.BackgroundImage = CType(resources.GetObject("Panel1.BackgroundImage"), System.Drawing.Image)
        Me.Panel1.Controls.Add(Me.ComboBoxOutputCh)
        Me.Panel1.Controls.Add(Me.LabelOutputCh)
        Me.Panel1.Location = New System.Drawing.Point(20, 279)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(250, 27)
        Me.Panel1.TabIndex = 15
        '
        'ComboBoxOutputCh
        '
        Me.ComboBoxOutputCh.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxOutputCh.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxOutputCh.ItemHeight = 14
        Me.ComboBoxOutputCh.Items.AddRange(New Object() {"300sec", "270sec", "240sec", "210sec", "180sec", "150sec", "120sec", "90sec", "60sec", "50sec", "40sec", "30sec", "20sec", "10sec"})
        Me.ComboBoxOutputCh.Location = New System.Drawing.Point(132, 1)
        Me.ComboBoxOutputCh.Name = "ComboBoxOutputCh"
        Me.ComboBoxOutputCh.Size = New System.Drawing.Size(100, 22)
        Me.ComboBoxOutputCh.TabIndex = 1
        '
        'LabelOutputCh
        '
        Me.LabelOutputCh.BackColor = System.Drawing.Color.Transparent
        Me.LabelOutputCh.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelOutputCh.ForeColor = System.Drawing.Color.White
        Me.LabelOutputCh.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelOutputCh.Location = New System.Drawing.Point(22, 0)
        Me.LabelOutputCh.Name = "LabelOutputCh"
        Me.LabelOutputCh.Size = New System.Drawing.Size(106, 27)
        Me.LabelOutputCh.TabIndex = 0
        Me.LabelOutputCh.Text = "OUTPUT CHANNEL"
        Me.LabelOutputCh.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CheckBoxPhantom
        '
        Me.CheckBoxPhantom.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxPhantom.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold)
        Me.CheckBoxPhantom.ForeColor = System.Drawing.Color.White
        Me.CheckBoxPhantom.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBoxPhantom.Location = New System.Drawing.Point(150, 55)
        Me.CheckBoxPhantom.Name = "CheckBoxPhantom"
        Me.CheckBoxPhantom.Size = New System.Drawing.Size(16, 16)
        Me.CheckBoxPhantom.TabIndex = 2
        Me.CheckBoxPhantom.UseVisualStyleBackColor = False
        '
        'PanelRatio
        '
        Me.PanelRatio.BackgroundImage = CType(resources.GetObject("PanelRatio.BackgroundImage"), System.Drawing.Image)
        Me.PanelRatio.Controls.Add(Me.ComboBoxRatio)
        Me.PanelRatio.Controls.Add(Me.LabelRatio)
        Me.PanelRatio.Location = New System.Drawing.Point(20, 237)
        Me.PanelRatio.Name = "PanelRatio"
        Me.PanelRatio.Size = New System.Drawing.Size(250, 27)
        Me.PanelRatio.TabIndex = 14
        '
        'ComboBoxRatio
        '
        Me.ComboBoxRatio.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxRatio.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxRatio.ItemHeight = 14
        Me.ComboBoxRatio.Items.AddRange(New Object() {"2:1", "1.5:1", "1:1", "0.5:1"})
        Me.ComboBoxRatio.Location = New System.Drawing.Point(132, 1)
        Me.ComboBoxRatio.Name = "ComboBoxRatio"
        Me.ComboBoxRatio.Size = New System.Drawing.Size(100, 22)
        Me.ComboBoxRatio.TabIndex = 1
        '
        'LabelRatio
        '
        Me.LabelRatio.BackColor = System.Drawing.Color.Transparent
        Me.LabelRatio.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRatio.ForeColor = System.Drawing.Color.White
        Me.LabelRatio.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelRatio.Location = New System.Drawing.Point(22, 0)
        Me.LabelRatio.Name = "LabelRatio"
        Me.LabelRatio.Size = New System.Drawing.Size(106, 27)
        Me.LabelRatio.TabIndex = 0
        Me.LabelRatio.Text = "RATIO:        INPUT SIGNAL"
        Me.LabelRatio.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelSampleTime
        '
        Me.PanelSampleTime.BackgroundImage = CType(resources.GetObject("PanelSampleTime.BackgroundImage"), System.Drawing.Image)
        Me.PanelSampleTime.Controls.Add(Me.ComboBoxSampleTime)
        Me.PanelSampleTime.Controls.Add(Me.LabelSampleTime)
        Me.PanelSampleTime.Location = New System.Drawing.Point(20, 199)
        Me.PanelSampleTime.Name = "PanelSampleTime"
        Me.PanelSampleTime.Size = New System.Drawing.Size(250, 25)
        Me.PanelSampleTime.TabIndex = 13
        '
        'ComboBoxSampleTime
        '
        Me.ComboBoxSampleTime.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxSampleTime.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxSampleTime.ItemHeight = 14
        Me.ComboBoxSampleTime.Items.AddRange(New Object() {"300sec", "270sec", "240sec", "210sec", "180sec", "150sec", "120sec", "90sec", "60sec", "50sec", "40sec", "30sec", "20sec", "10sec"})
        Me.ComboBoxSampleTime.Location = New System.Drawing.Point(132, 1)
        Me.ComboBoxSampleTime.Name = "ComboBoxSampleTime"
        Me.ComboBoxSampleTime.Size = New System.Drawing.Size(100, 22)
        Me.ComboBoxSampleTime.TabIndex = 1
        '
        'LabelSampleTime
        '
        Me.LabelSampleTime.BackColor = System.Drawing.Color.Transparent
        Me.LabelSampleTime.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSampleTime.ForeColor = System.Drawing.Color.White
        Me.LabelSampleTime.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelSampleTime.Location = New System.Drawing.Point(22, 0)
        Me.LabelSampleTime.Name = "LabelSampleTime"
        Me.LabelSampleTime.Size = New System.Drawing.Size(106, 25)
        Me.LabelSampleTime.TabIndex = 0
        Me.LabelSampleTime.Text = "SAMPLE TIME"
        Me.LabelSampleTime.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelRange
        '
        Me.PanelRange.BackgroundImage = CType(resources.GetObject("PanelRange.BackgroundImage"), System.Drawing.Image)
        Me.PanelRange.Controls.Add(Me.LabelRangeMin)
        Me.PanelRange.Controls.Add(Me.LabelRangeMax)
        Me.PanelRange.Controls.Add(Me.ComboBoxRangeMin)
        Me.PanelRange.Controls.Add(Me.ComboBoxRangeMax)
        Me.PanelRange.Controls.Add(Me.LabelRange)
        Me.PanelRange.Location = New System.Drawing.Point(20, 129)
        Me.PanelRange.Name = "PanelRange"
        Me.PanelRange.Size = New System.Drawing.Size(250, 56)
        Me.PanelRange.TabIndex = 12
        '
        'LabelRangeMin
        '
        Me.LabelRangeMin.BackColor = System.Drawing.Color.Transparent
        Me.LabelRangeMin.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRangeMin.ForeColor = System.Drawing.Color.White
        Me.LabelRangeMin.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelRangeMin.Location = New System.Drawing.Point(88, 32)
        Me.LabelRangeMin.Name = "LabelRangeMin"
        Me.LabelRangeMin.Size = New System.Drawing.Size(40, 14)
        Me.LabelRangeMin.TabIndex = 4
        Me.LabelRangeMin.Text = "MIN"
        Me.LabelRangeMin.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelRangeMax
        '
        Me.LabelRangeMax.BackColor = System.Drawing.Color.Transparent
        Me.LabelRangeMax.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRangeMax.ForeColor = System.Drawing.Color.White
        Me.LabelRangeMax.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelRangeMax.Location = New System.Drawing.Point(88, 6)
        Me.LabelRangeMax.Name = "LabelRangeMax"
        Me.LabelRangeMax.Size = New System.Drawing.Size(40, 16)
        Me.LabelRangeMax.TabIndex = 3
        Me.LabelRangeMax.Text = "MAX"
        Me.LabelRangeMax.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ComboBoxRangeMin
        '
        Me.ComboBoxRangeMin.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxRangeMin.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxRangeMin.ItemHeight = 14
        Me.ComboBoxRangeMin.Items.AddRange(New Object() {"3dB", "0dB"})
        Me.ComboBoxRangeMin.Location = New System.Drawing.Point(132, 30)
        Me.ComboBoxRangeMin.Name = "ComboBoxRangeMin"
        Me.ComboBoxRangeMin.Size = New System.Drawing.Size(100, 22)
        Me.ComboBoxRangeMin.TabIndex = 2
        '
        'ComboBoxRangeMax
        '
        Me.ComboBoxRangeMax.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxRangeMax.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxRangeMax.ItemHeight = 14
        Me.ComboBoxRangeMax.Items.AddRange(New Object() {"3dB", "0dB"})
        Me.ComboBoxRangeMax.Location = New System.Drawing.Point(132, 3)
        Me.ComboBoxRangeMax.Name = "ComboBoxRangeMax"
        Me.ComboBoxRangeMax.Size = New System.Drawing.Size(100, 22)
        Me.ComboBoxRangeMax.TabIndex = 1
        '
        'LabelRange
        '
        Me.LabelRange.BackColor = System.Drawing.Color.Transparent
        Me.LabelRange.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRange.ForeColor = System.Drawing.Color.White
        Me.LabelRange.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelRange.Location = New System.Drawing.Point(22, 6)
        Me.LabelRange.Name = "LabelRange"
        Me.LabelRange.Size = New System.Drawing.Size(60, 16)
        Me.LabelRange.TabIndex = 0
        Me.LabelRange.Text = "RANGE"
        Me.LabelRange.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelAncLevel
        '
        Me.PanelAncLevel.BackgroundImage = CType(resources.GetObject("PanelAncLevel.BackgroundImage"), System.Drawing.Image)
        Me.PanelAncLevel.Controls.Add(Me.ComboBoxAncLevel)
        Me.PanelAncLevel.Controls.Add(Me.LabelAncLevel)
        Me.PanelAncLevel.Location = New System.Drawing.Point(20, 95)
        Me.PanelAncLevel.Name = "PanelAncLevel"
        Me.PanelAncLevel.Size = New System.Drawing.Size(250, 25)
        Me.PanelAncLevel.TabIndex = 11
        '
        'ComboBoxAncLevel
        '
        Me.ComboBoxAncLevel.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxAncLevel.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxAncLevel.ItemHeight = 14
        Me.ComboBoxAncLevel.Items.AddRange(New Object() {"-10dB", "-18dB", "-24dB", "-30dB", "-36dB", "-42dB", "-48dB", "-54dB", "-60dB"})
        Me.ComboBoxAncLevel.Location = New System.Drawing.Point(132, 1)
        Me.ComboBoxAncLevel.Name = "ComboBoxAncLevel"
        Me.ComboBoxAncLevel.Size = New System.Drawing.Size(100, 22)
        Me.ComboBoxAncLevel.TabIndex = 1
        '
        'LabelAncLevel
        '
        Me.LabelAncLevel.BackColor = System.Drawing.Color.Transparent
        Me.LabelAncLevel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelAncLevel.ForeColor = System.Drawing.Color.White
        Me.LabelAncLevel.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelAncLevel.Location = New System.Drawing.Point(22, 0)
        Me.LabelAncLevel.Name = "LabelAncLevel"
        Me.LabelAncLevel.Size = New System.Drawing.Size(106, 25)
        Me.LabelAncLevel.TabIndex = 0
        Me.LabelAncLevel.Text = "ANC LEVEL"
        Me.LabelAncLevel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CheckBoxAnOn
        '
        Me.CheckBoxAnOn.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxAnOn.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold)
        Me.CheckBoxAnOn.ForeColor = System.Drawing.Color.White
        Me.CheckBoxAnOn.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBoxAnOn.Location = New System.Drawing.Point(28, 55)
        Me.CheckBoxAnOn.Name = "CheckBoxAnOn"
        Me.CheckBoxAnOn.Size = New System.Drawing.Size(18, 16)
        Me.CheckBoxAnOn.TabIndex = 1
        Me.CheckBoxAnOn.UseVisualStyleBackColor = False
        '
        'GroupBoxAnAdjust
        '
        Me.GroupBoxAnAdjust.BackgroundImage = My.Resources.Resources.back_10pix
        Me.GroupBoxAnAdjust.Controls.Add(Me.PanelAncAdjust)
        Me.GroupBoxAnAdjust.Controls.Add(Me.ButtonGetLevel)
        Me.GroupBoxAnAdjust.Controls.Add(Me.ButtonAdjust)
        Me.GroupBoxAnAdjust.Controls.Add(Me.LabelLevel)
        Me.GroupBoxAnAdjust.Controls.Add(Me.LabelReferenceLevel)
        Me.GroupBoxAnAdjust.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxAnAdjust.ForeColor = System.Drawing.Color.White
        Me.GroupBoxAnAdjust.Location = New System.Drawing.Point(315, 86)
        Me.GroupBoxAnAdjust.Name = "GroupBoxAnAdjust"
        Me.GroupBoxAnAdjust.Size = New System.Drawing.Size(295, 174)
        Me.GroupBoxAnAdjust.TabIndex = 21
        Me.GroupBoxAnAdjust.TabStop = False
        Me.GroupBoxAnAdjust.Text = "AN ADJUST"
        '
        'PanelAncAdjust
        '
        Me.PanelAncAdjust.BackgroundImage = CType(resources.GetObject("PanelAncAdjust.BackgroundImage"), System.Drawing.Image)
        Me.PanelAncAdjust.Controls.Add(Me.ComboBoxAncAdjust)
        Me.PanelAncAdjust.Controls.Add(Me.LabelAncAdjust)
        Me.PanelAncAdjust.Location = New System.Drawing.Point(22, 85)
        Me.PanelAncAdjust.Name = "PanelAncAdjust"
        Me.PanelAncAdjust.Size = New System.Drawing.Size(250, 25)
        Me.PanelAncAdjust.TabIndex = 4
        '
        'ComboBoxAncAdjust
        '
        Me.ComboBoxAncAdjust.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxAncAdjust.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxAncAdjust.ItemHeight = 14
        Me.ComboBoxAncAdjust.Items.AddRange(New Object() {"-10dB", "-18dB", "-24dB", "-30dB", "-36dB", "-42dB", "-48dB", "-54dB", "-60dB"})
        Me.ComboBoxAncAdjust.Location = New System.Drawing.Point(132, 1)
        Me.ComboBoxAncAdjust.Name = "ComboBoxAncAdjust"
        Me.ComboBoxAncAdjust.Size = New System.Drawing.Size(100, 22)
        Me.ComboBoxAncAdjust.TabIndex = 1
        '
        'LabelAncAdjust
        '
        Me.LabelAncAdjust.BackColor = System.Drawing.Color.Transparent
        Me.LabelAncAdjust.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelAncAdjust.ForeColor = System.Drawing.Color.White
        Me.LabelAncAdjust.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelAncAdjust.Location = New System.Drawing.Point(22, 0)
        Me.LabelAncAdjust.Name = "LabelAncAdjust"
        Me.LabelAncAdjust.Size = New System.Drawing.Size(106, 25)
        Me.LabelAncAdjust.TabIndex = 0
        Me.LabelAncAdjust.Text = "ANC ADJUST"
        Me.LabelAncAdjust.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ButtonGetLevel
        '
        Me.ButtonGetLevel.BackColor = System.Drawing.Color.Transparent
        Me.ButtonGetLevel.BackgroundImage = My.Resources.Resources.EQ_ButtonAdjust
        Me.ButtonGetLevel.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ButtonGetLevel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonGetLevel.ForeColor = System.Drawing.Color.White
        Me.ButtonGetLevel.Location = New System.Drawing.Point(188, 37)
        Me.ButtonGetLevel.Name = "ButtonGetLevel"
        Me.ButtonGetLevel.Size = New System.Drawing.Size(94, 21)
        Me.ButtonGetLevel.TabIndex = 3
        Me.ButtonGetLevel.Text = "GET LEVEL"
        Me.ButtonGetLevel.UseVisualStyleBackColor = False
        '
        'ButtonAdjust
        '
        Me.ButtonAdjust.BackColor = System.Drawing.Color.Transparent
        Me.ButtonAdjust.BackgroundImage = My.Resources.Resources.EQ_ButtonAdjust
        Me.ButtonAdjust.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ButtonAdjust.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonAdjust.ForeColor = System.Drawing.Color.White
        Me.ButtonAdjust.Location = New System.Drawing.Point(188, 134)
        Me.ButtonAdjust.Name = "ButtonAdjust"
        Me.ButtonAdjust.Size = New System.Drawing.Size(94, 21)
        Me.ButtonAdjust.TabIndex = 5
        Me.ButtonAdjust.Text = "Adjust"
        Me.ButtonAdjust.UseVisualStyleBackColor = False
        '
        'LabelLevel
        '
        Me.LabelLevel.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LabelLevel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelLevel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelLevel.ForeColor = System.Drawing.Color.White
        Me.LabelLevel.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelLevel.Location = New System.Drawing.Point(130, 39)
        Me.LabelLevel.Name = "LabelLevel"
        Me.LabelLevel.Size = New System.Drawing.Size(50, 16)
        Me.LabelLevel.TabIndex = 2
        Me.LabelLevel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelReferenceLevel
        '
        Me.LabelReferenceLevel.BackColor = System.Drawing.Color.Transparent
        Me.LabelReferenceLevel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelReferenceLevel.ForeColor = System.Drawing.Color.White
        Me.LabelReferenceLevel.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelReferenceLevel.Location = New System.Drawing.Point(14, 37)
        Me.LabelReferenceLevel.Name = "LabelReferenceLevel"
        Me.LabelReferenceLevel.Size = New System.Drawing.Size(110, 16)
        Me.LabelReferenceLevel.TabIndex = 1
        Me.LabelReferenceLevel.Text = "Reference Level"
        Me.LabelReferenceLevel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'UserControlAn
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.BackColor = System.Drawing.Color.Black
        Me.BackgroundImage = My.Resources.Resources.back_10pix
        Me.Controls.Add(Me.GroupBoxAnAdjust)
        Me.Controls.Add(Me.LabelPhantom)
        Me.Controls.Add(Me.LabelAnOn)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.CheckBoxPhantom)
        Me.Controls.Add(Me.PanelRatio)
        Me.Controls.Add(Me.PanelSampleTime)
        Me.Controls.Add(Me.PanelRange)
        Me.Controls.Add(Me.PanelAncLevel)
        Me.Controls.Add(Me.CheckBoxAnOn)
        Me.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "UserControlAn"
        Me.Size = New System.Drawing.Size(770, 408)
        Me.Panel2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.PanelRatio.ResumeLayout(False)
        Me.PanelSampleTime.ResumeLayout(False)
        Me.PanelRange.ResumeLayout(False)
        Me.PanelAncLevel.ResumeLayout(False)
        Me.GroupBoxAnAdjust.ResumeLayout(False)
        Me.PanelAncAdjust.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LabelPhantom As System.Windows.Forms.Label
    Friend WithEvents LabelAnOn As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents ComboBoxMonitorOut As System.Windows.Forms.ComboBox
    Friend WithEvents LabelMonitorOut As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents ComboBoxOutputCh As System.Windows.Forms.ComboBox
    Friend WithEvents LabelOutputCh As System.Windows.Forms.Label
    Friend WithEvents CheckBoxPhantom As System.Windows.Forms.CheckBox
    Friend WithEvents PanelRatio As System.Windows.Forms.Panel
    Friend WithEvents ComboBoxRatio As System.Windows.Forms.ComboBox
    Friend WithEvents LabelRatio As System.Windows.Forms.Label
    Friend WithEvents PanelSampleTime As System.Windows.Forms.Panel
    Friend WithEvents ComboBoxSampleTime As System.Windows.Forms.ComboBox
    Friend WithEvents LabelSampleTime As System.Windows.Forms.Label
    Friend WithEvents PanelRange As System.Windows.Forms.Panel
    Friend WithEvents LabelRangeMin As System.Windows.Forms.Label
    Friend WithEvents LabelRangeMax As System.Windows.Forms.Label
    Friend WithEvents ComboBoxRangeMin As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxRangeMax As System.Windows.Forms.ComboBox
    Friend WithEvents LabelRange As System.Windows.Forms.Label
    Friend WithEvents PanelAncLevel As System.Windows.Forms.Panel
    Friend WithEvents ComboBoxAncLevel As System.Windows.Forms.ComboBox
    Friend WithEvents LabelAncLevel As System.Windows.Forms.Label
    Friend WithEvents CheckBoxAnOn As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBoxAnAdjust As System.Windows.Forms.GroupBox
    Friend WithEvents LabelReferenceLevel As System.Windows.Forms.Label
    Friend WithEvents LabelLevel As System.Windows.Forms.Label
    Friend WithEvents ButtonAdjust As System.Windows.Forms.Button
    Friend WithEvents PanelAncAdjust As System.Windows.Forms.Panel
    Friend WithEvents ComboBoxAncAdjust As System.Windows.Forms.ComboBox
    Friend WithEvents LabelAncAdjust As System.Windows.Forms.Label
    Friend WithEvents ButtonGetLevel As System.Windows.Forms.Button

End Class
