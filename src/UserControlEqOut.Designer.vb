<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UserControlEqOut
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

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.TextBoxInfo = New System.Windows.Forms.TextBox()
        Me.ButtonAdjust = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.ComboBoxSelect = New ExComboBox()
        Me.LabelSelect = New System.Windows.Forms.Label()
        Me.PanelType1 = New System.Windows.Forms.Panel()
        Me.LabelTypeValue = New System.Windows.Forms.Label()
        Me.ComboBoxType1 = New ExComboBox()
        Me.LabelType1 = New System.Windows.Forms.Label()
        Me.PanelData1 = New System.Windows.Forms.Panel()
        Me.LabelQValue = New System.Windows.Forms.Label()
        Me.LabelGainValue = New System.Windows.Forms.Label()
        Me.LabelFreqValue = New System.Windows.Forms.Label()
        Me.PictureBoxType1 = New System.Windows.Forms.PictureBox()
        Me.CheckBoxEnable1 = New System.Windows.Forms.CheckBox()
        Me.ComboBoxQ1 = New ExComboBox()
        Me.ComboBoxGain1 = New ExComboBox()
        Me.ComboBoxFreq1 = New ExComboBox()
        Me.PanelItem1 = New System.Windows.Forms.Panel()
        Me.LabelEnable1 = New System.Windows.Forms.Label()
        Me.LabelQ1 = New System.Windows.Forms.Label()
        Me.LabelGain1 = New System.Windows.Forms.Label()
        Me.LabelFreq1 = New System.Windows.Forms.Label()
        Me.ButtonFlatSet = New System.Windows.Forms.Button()
        Me.ComboBoxSpeakerEq = New ExComboBox()
        Me.ContextMenuEdit = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.MenuItemCopy = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItemPut = New System.Windows.Forms.ToolStripMenuItem()
        Me.ucFilterGraph = New A9000M2.UserControlFilterGraph()
        Me.Panel1.SuspendLayout()
        Me.PanelType1.SuspendLayout()
        Me.PanelData1.SuspendLayout()
        CType(Me.PictureBoxType1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelItem1.SuspendLayout()
        Me.ContextMenuEdit.SuspendLayout()
        Me.SuspendLayout()
        '
        'TextBoxInfo
        '
        Me.TextBoxInfo.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TextBoxInfo.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxInfo.ForeColor = System.Drawing.Color.White
        Me.TextBoxInfo.Location = New System.Drawing.Point(551, 58)
        Me.TextBoxInfo.Name = "TextBoxInfo"
        Me.TextBoxInfo.ReadOnly = True
        Me.TextBoxInfo.Size = New System.Drawing.Size(130, 21)
        Me.TextBoxInfo.TabIndex = 35
        Me.TextBoxInfo.TabStop = False
        Me.TextBoxInfo.Text = "OUT1:OUT1"
        Me.TextBoxInfo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ButtonAdjust
        '
        Me.ButtonAdjust.BackColor = System.Drawing.Color.Transparent
        Me.ButtonAdjust.BackgroundImage = My.Resources.Resources.EQ_ButtonAdjust
        Me.ButtonAdjust.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ButtonAdjust.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonAdjust.ForeColor = System.Drawing.Color.White
        Me.ButtonAdjust.Location = New System.Drawing.Point(671, 301)
        Me.ButtonAdjust.Name = "ButtonAdjust"
        Me.ButtonAdjust.Size = New System.Drawing.Size(94, 21)
        Me.ButtonAdjust.TabIndex = 13
        Me.ButtonAdjust.Text = "Adjust"
        Me.ButtonAdjust.UseVisualStyleBackColor = False
        '
        'Panel1
        '
        Me.Panel1.BackgroundImage = My.Resources.Resources.EQ_MenuType
        Me.Panel1.Controls.Add(Me.ComboBoxSelect)
        Me.Panel1.Controls.Add(Me.LabelSelect)
        Me.Panel1.Location = New System.Drawing.Point(551, 132)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(215, 23)
        Me.Panel1.TabIndex = 2
        '
        'ComboBoxSelect
        '
        Me.ComboBoxSelect.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxSelect.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxSelect.Location = New System.Drawing.Point(112, 1)
        Me.ComboBoxSelect.Name = "ComboBoxSelect"
        Me.ComboBoxSelect.Size = New System.Drawing.Size(103, 22)
        Me.ComboBoxSelect.TabIndex = 2
        '
        'LabelSelect
        '
        Me.LabelSelect.BackColor = System.Drawing.Color.Transparent
        Me.LabelSelect.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSelect.ForeColor = System.Drawing.Color.White
        Me.LabelSelect.Location = New System.Drawing.Point(16, 0)
        Me.LabelSelect.Name = "LabelSelect"
        Me.LabelSelect.Size = New System.Drawing.Size(88, 23)
        Me.LabelSelect.TabIndex = 0
        Me.LabelSelect.Text = "Select(1-12)"
        Me.LabelSelect.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelType1
        '
        Me.PanelType1.BackgroundImage = My.Resources.Resources.EQ_MenuType
        Me.PanelType1.Controls.Add(Me.LabelTypeValue)
        Me.PanelType1.Controls.Add(Me.ComboBoxType1)
        Me.PanelType1.Controls.Add(Me.LabelType1)
        Me.PanelType1.Location = New System.Drawing.Point(551, 158)
        Me.PanelType1.Name = "PanelType1"
        Me.PanelType1.Size = New System.Drawing.Size(215, 23)
        Me.PanelType1.TabIndex = 3
        '
        'LabelTypeValue
        '
        Me.LabelTypeValue.BackColor = System.Drawing.SystemColors.Window
        Me.LabelTypeValue.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.LabelTypeValue.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LabelTypeValue.Location = New System.Drawing.Point(112, 0)
        Me.LabelTypeValue.Name = "LabelTypeValue"
        Me.LabelTypeValue.Size = New System.Drawing.Size(103, 20)
        Me.LabelTypeValue.TabIndex = 37
        Me.LabelTypeValue.Text = "31.5"
        Me.LabelTypeValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ComboBoxType1
        '
        Me.ComboBoxType1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxType1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxType1.Location = New System.Drawing.Point(112, 1)
        Me.ComboBoxType1.Name = "ComboBoxType1"
        Me.ComboBoxType1.Size = New System.Drawing.Size(103, 22)
        Me.ComboBoxType1.TabIndex = 3
        '
        'LabelType1
        '
        Me.LabelType1.BackColor = System.Drawing.Color.Transparent
        Me.LabelType1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelType1.ForeColor = System.Drawing.Color.White
        Me.LabelType1.Location = New System.Drawing.Point(16, 0)
        Me.LabelType1.Name = "LabelType1"
        Me.LabelType1.Size = New System.Drawing.Size(88, 23)
        Me.LabelType1.TabIndex = 0
        Me.LabelType1.Text = "TYPE"
        Me.LabelType1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelData1
        '
        Me.PanelData1.BackgroundImage = My.Resources.Resources.BackItem_Line
        Me.PanelData1.Controls.Add(Me.LabelQValue)
        Me.PanelData1.Controls.Add(Me.LabelGainValue)
        Me.PanelData1.Controls.Add(Me.LabelFreqValue)
        Me.PanelData1.Controls.Add(Me.PictureBoxType1)
        Me.PanelData1.Controls.Add(Me.CheckBoxEnable1)
        Me.PanelData1.Controls.Add(Me.ComboBoxQ1)
        Me.PanelData1.Controls.Add(Me.ComboBoxGain1)
        Me.PanelData1.Controls.Add(Me.ComboBoxFreq1)
        Me.PanelData1.Location = New System.Drawing.Point(663, 185)
        Me.PanelData1.Name = "PanelData1"
        Me.PanelData1.Size = New System.Drawing.Size(103, 110)
        Me.PanelData1.TabIndex = 5
        '
        'LabelQValue
        '
        Me.LabelQValue.BackColor = System.Drawing.SystemColors.Window
        Me.LabelQValue.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.LabelQValue.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LabelQValue.Location = New System.Drawing.Point(0, 67)
        Me.LabelQValue.Name = "LabelQValue"
        Me.LabelQValue.Size = New System.Drawing.Size(103, 20)
        Me.LabelQValue.TabIndex = 38
        Me.LabelQValue.Text = "31.5"
        Me.LabelQValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelGainValue
        '
        Me.LabelGainValue.BackColor = System.Drawing.SystemColors.Window
        Me.LabelGainValue.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.LabelGainValue.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LabelGainValue.Location = New System.Drawing.Point(0, 45)
        Me.LabelGainValue.Name = "LabelGainValue"
        Me.LabelGainValue.Size = New System.Drawing.Size(103, 20)
        Me.LabelGainValue.TabIndex = 37
        Me.LabelGainValue.Text = "31.5"
        Me.LabelGainValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelFreqValue
        '
        Me.LabelFreqValue.BackColor = System.Drawing.SystemColors.Window
        Me.LabelFreqValue.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.LabelFreqValue.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LabelFreqValue.Location = New System.Drawing.Point(0, 23)
        Me.LabelFreqValue.Name = "LabelFreqValue"
        Me.LabelFreqValue.Size = New System.Drawing.Size(103, 20)
        Me.LabelFreqValue.TabIndex = 36
        Me.LabelFreqValue.Text = "31.5"
        Me.LabelFreqValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBoxType1
        '
        Me.PictureBoxType1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBoxType1.BackgroundImage = My.Resources.Resources.EQ_PEQ
        Me.PictureBoxType1.Location = New System.Drawing.Point(0, 2)
        Me.PictureBoxType1.Name = "PictureBoxType1"
        Me.PictureBoxType1.Size = New System.Drawing.Size(103, 20)
        Me.PictureBoxType1.TabIndex = 25
        Me.PictureBoxType1.TabStop = False
        '
        'CheckBoxEnable1
        '
        Me.CheckBoxEnable1.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxEnable1.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CheckBoxEnable1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxEnable1.Location = New System.Drawing.Point(0, 90)
        Me.CheckBoxEnable1.Name = "CheckBoxEnable1"
        Me.CheckBoxEnable1.Size = New System.Drawing.Size(103, 20)
        Me.CheckBoxEnable1.TabIndex = 7
        Me.CheckBoxEnable1.UseVisualStyleBackColor = False
        '
        'ComboBoxQ1
        '
        Me.ComboBoxQ1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxQ1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxQ1.Location = New System.Drawing.Point(0, 66)
        Me.ComboBoxQ1.Name = "ComboBoxQ1"
        Me.ComboBoxQ1.Size = New System.Drawing.Size(103, 22)
        Me.ComboBoxQ1.TabIndex = 6
        '
        'ComboBoxGain1
        '
        Me.ComboBoxGain1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxGain1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxGain1.Location = New System.Drawing.Point(0, 44)
        Me.ComboBoxGain1.Name = "ComboBoxGain1"
        Me.ComboBoxGain1.Size = New System.Drawing.Size(103, 22)
        Me.ComboBoxGain1.TabIndex = 5
        '
        'ComboBoxFreq1
        '
        Me.ComboBoxFreq1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxFreq1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxFreq1.Location = New System.Drawing.Point(0, 22)
        Me.ComboBoxFreq1.Name = "ComboBoxFreq1"
        Me.ComboBoxFreq1.Size = New System.Drawing.Size(103, 22)
        Me.ComboBoxFreq1.TabIndex = 4
        '
        'PanelItem1
        '
        Me.PanelItem1.BackgroundImage = My.Resources.Resources.BackData_Line
        Me.PanelItem1.Controls.Add(Me.LabelEnable1)
        Me.PanelItem1.Controls.Add(Me.LabelQ1)
        Me.PanelItem1.Controls.Add(Me.LabelGain1)
        Me.PanelItem1.Controls.Add(Me.LabelFreq1)
        Me.PanelItem1.Location = New System.Drawing.Point(551, 185)
        Me.PanelItem1.Name = "PanelItem1"
        Me.PanelItem1.Size = New System.Drawing.Size(111, 110)
        Me.PanelItem1.TabIndex = 4
        '
        'LabelEnable1
        '
        Me.LabelEnable1.BackColor = System.Drawing.Color.Transparent
        Me.LabelEnable1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEnable1.ForeColor = System.Drawing.Color.White
        Me.LabelEnable1.Location = New System.Drawing.Point(16, 89)
        Me.LabelEnable1.Name = "LabelEnable1"
        Me.LabelEnable1.Size = New System.Drawing.Size(88, 20)
        Me.LabelEnable1.TabIndex = 3
        Me.LabelEnable1.Text = "Enable"
        Me.LabelEnable1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelQ1
        '
        Me.LabelQ1.BackColor = System.Drawing.Color.Transparent
        Me.LabelQ1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelQ1.ForeColor = System.Drawing.Color.White
        Me.LabelQ1.Location = New System.Drawing.Point(16, 67)
        Me.LabelQ1.Name = "LabelQ1"
        Me.LabelQ1.Size = New System.Drawing.Size(88, 20)
        Me.LabelQ1.TabIndex = 2
        Me.LabelQ1.Text = "Q"
        Me.LabelQ1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelGain1
        '
        Me.LabelGain1.BackColor = System.Drawing.Color.Transparent
        Me.LabelGain1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelGain1.ForeColor = System.Drawing.Color.White
        Me.LabelGain1.Location = New System.Drawing.Point(16, 45)
        Me.LabelGain1.Name = "LabelGain1"
        Me.LabelGain1.Size = New System.Drawing.Size(88, 20)
        Me.LabelGain1.TabIndex = 1
        Me.LabelGain1.Text = "Gain(dB)"
        Me.LabelGain1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelFreq1
        '
        Me.LabelFreq1.BackColor = System.Drawing.Color.Transparent
        Me.LabelFreq1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelFreq1.ForeColor = System.Drawing.Color.White
        Me.LabelFreq1.Location = New System.Drawing.Point(16, 23)
        Me.LabelFreq1.Name = "LabelFreq1"
        Me.LabelFreq1.Size = New System.Drawing.Size(88, 20)
        Me.LabelFreq1.TabIndex = 0
        Me.LabelFreq1.Text = "Freq.(Hz)"
        Me.LabelFreq1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ButtonFlatSet
        '
        Me.ButtonFlatSet.BackColor = System.Drawing.Color.Transparent
        Me.ButtonFlatSet.BackgroundImage = My.Resources.Resources.EQ_ButtonFlatSet
        Me.ButtonFlatSet.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonFlatSet.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ButtonFlatSet.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonFlatSet.ForeColor = System.Drawing.Color.White
        Me.ButtonFlatSet.Location = New System.Drawing.Point(671, 83)
        Me.ButtonFlatSet.Name = "ButtonFlatSet"
        Me.ButtonFlatSet.Size = New System.Drawing.Size(94, 21)
        Me.ButtonFlatSet.TabIndex = 11
        Me.ButtonFlatSet.Text = "ALL Bypass"
        Me.ButtonFlatSet.UseVisualStyleBackColor = False
        '
        'ComboBoxSpeakerEq
        '
        Me.ComboBoxSpeakerEq.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxSpeakerEq.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxSpeakerEq.Items.AddRange(New Object() {"F-112"})
        Me.ComboBoxSpeakerEq.Location = New System.Drawing.Point(663, 107)
        Me.ComboBoxSpeakerEq.Name = "ComboBoxSpeakerEq"
        Me.ComboBoxSpeakerEq.Size = New System.Drawing.Size(103, 22)
        Me.ComboBoxSpeakerEq.TabIndex = 1
        '
        'ContextMenuEdit
        '
        Me.ContextMenuEdit.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuItemCopy, Me.MenuItemPut})
        Me.ContextMenuEdit.Name = "ContextMenuEdit"
        Me.ContextMenuEdit.Size = New System.Drawing.Size(101, 48)
        '
        'MenuItemCopy
        '
        Me.MenuItemCopy.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MenuItemCopy.Name = "MenuItemCopy"
        Me.MenuItemCopy.Size = New System.Drawing.Size(100, 22)
        Me.MenuItemCopy.Text = "Copy"
        '
        'MenuItemPut
        '
        Me.MenuItemPut.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MenuItemPut.Name = "MenuItemPut"
        Me.MenuItemPut.Size = New System.Drawing.Size(100, 22)
        Me.MenuItemPut.Text = "Put"
        '
        'ucFilterGraph
        '
        Me.ucFilterGraph.BackgroundImage = My.Resources.Resources.Graph_string
        Me.ucFilterGraph.EQData = Nothing
        Me.ucFilterGraph.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucFilterGraph.Location = New System.Drawing.Point(7, 58)
        Me.ucFilterGraph.Name = "ucFilterGraph"
        Me.ucFilterGraph.Size = New System.Drawing.Size(540, 264)
        Me.ucFilterGraph.SpEqFixData = Nothing
        Me.ucFilterGraph.TabIndex = 0
        Me.ucFilterGraph.TabStop = False
        '
        'UserControlEqOut
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.BackgroundImage = My.Resources.Resources.back_10pix
        Me.Controls.Add(Me.ComboBoxSpeakerEq)
        Me.Controls.Add(Me.TextBoxInfo)
        Me.Controls.Add(Me.ButtonAdjust)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.PanelType1)
        Me.Controls.Add(Me.PanelData1)
        Me.Controls.Add(Me.PanelItem1)
        Me.Controls.Add(Me.ButtonFlatSet)
        Me.Controls.Add(Me.ucFilterGraph)
        Me.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "UserControlEqOut"
        Me.Size = New System.Drawing.Size(770, 408)
        Me.Panel1.ResumeLayout(False)
        Me.PanelType1.ResumeLayout(False)
        Me.PanelData1.ResumeLayout(False)
        CType(Me.PictureBoxType1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelItem1.ResumeLayout(False)
        Me.ContextMenuEdit.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TextBoxInfo As System.Windows.Forms.TextBox
    Friend WithEvents ButtonAdjust As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents ComboBoxSelect As System.Windows.Forms.ComboBox
    Friend WithEvents LabelSelect As System.Windows.Forms.Label
    Friend WithEvents PanelType1 As System.Windows.Forms.Panel
    Friend WithEvents ComboBoxType1 As System.Windows.Forms.ComboBox
    Friend WithEvents LabelType1 As System.Windows.Forms.Label
    Friend WithEvents PanelData1 As System.Windows.Forms.Panel
    Friend WithEvents PictureBoxType1 As System.Windows.Forms.PictureBox
    Friend WithEvents CheckBoxEnable1 As System.Windows.Forms.CheckBox
    Friend WithEvents ComboBoxQ1 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxGain1 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxFreq1 As System.Windows.Forms.ComboBox
    Friend WithEvents PanelItem1 As System.Windows.Forms.Panel
    Friend WithEvents LabelEnable1 As System.Windows.Forms.Label
    Friend WithEvents LabelQ1 As System.Windows.Forms.Label
    Friend WithEvents LabelGain1 As System.Windows.Forms.Label
    Friend WithEvents LabelFreq1 As System.Windows.Forms.Label
    Friend WithEvents ButtonFlatSet As System.Windows.Forms.Button
    Friend WithEvents ucFilterGraph As A9000M2.UserControlFilterGraph
    Friend WithEvents ComboBoxSpeakerEq As System.Windows.Forms.ComboBox
    Friend WithEvents ContextMenuEdit As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents MenuItemCopy As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItemPut As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LabelFreqValue As System.Windows.Forms.Label
    Friend WithEvents LabelTypeValue As System.Windows.Forms.Label
    Friend WithEvents LabelQValue As System.Windows.Forms.Label
    Friend WithEvents LabelGainValue As System.Windows.Forms.Label

End Class
