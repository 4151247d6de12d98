<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UserControlEqIn
    Inherits System.Windows.Forms.UserControl

    'UserControl1 は、コンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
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
        Me.ButtonFlatSet = New System.Windows.Forms.Button()
        Me.PanelData1 = New System.Windows.Forms.Panel()
        Me.PictureBoxType1 = New System.Windows.Forms.PictureBox()
        Me.CheckBoxEnable1 = New System.Windows.Forms.CheckBox()
        Me.ComboBoxQ1 = New A9000M2.ExComboBox()
        Me.ComboBoxGain1 = New A9000M2.ExComboBox()
        Me.ComboBoxFreq1 = New A9000M2.ExComboBox()
        Me.PanelItem1 = New System.Windows.Forms.Panel()
        Me.LabelEnable1 = New System.Windows.Forms.Label()
        Me.LabelQ1 = New System.Windows.Forms.Label()
        Me.LabelGain1 = New System.Windows.Forms.Label()
        Me.LabelFreq1 = New System.Windows.Forms.Label()
        Me.PanelType1 = New System.Windows.Forms.Panel()
        Me.ComboBoxType1 = New A9000M2.ExComboBox()
        Me.LabelType1 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.ComboBoxSelect = New A9000M2.ExComboBox()
        Me.LabelSelect = New System.Windows.Forms.Label()
        Me.ButtonAdjust = New System.Windows.Forms.Button()
        Me.TextBoxInfo = New System.Windows.Forms.TextBox()
        Me.ContextMenuEdit = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.MenuItemCopy = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItemPut = New System.Windows.Forms.ToolStripMenuItem()
        Me.ucFilterGraph = New A9000M2.UserControlFilterGraph()
        Me.PanelData1.SuspendLayout()
        CType(Me.PictureBoxType1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelItem1.SuspendLayout()
        Me.PanelType1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.ContextMenuEdit.SuspendLayout()
        Me.SuspendLayout()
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
        'PanelData1
        '
        Me.PanelData1.BackgroundImage = My.Resources.Resources.BackData_Line
        Me.PanelData1.Controls.Add(Me.PictureBoxType1)
        Me.PanelData1.Controls.Add(Me.CheckBoxEnable1)
        Me.PanelData1.Controls.Add(Me.ComboBoxQ1)
        Me.PanelData1.Controls.Add(Me.ComboBoxGain1)
        Me.PanelData1.Controls.Add(Me.ComboBoxFreq1)
        Me.PanelData1.Location = New System.Drawing.Point(663, 173)
        Me.PanelData1.Name = "PanelData1"
        Me.PanelData1.Size = New System.Drawing.Size(103, 110)
        Me.PanelData1.TabIndex = 4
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
        Me.CheckBoxEnable1.TabIndex = 6
        Me.CheckBoxEnable1.UseVisualStyleBackColor = False
        '
        'ComboBoxQ1
        '
        Me.ComboBoxQ1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxQ1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxQ1.Location = New System.Drawing.Point(0, 66)
        Me.ComboBoxQ1.Name = "ComboBoxQ1"
        Me.ComboBoxQ1.Size = New System.Drawing.Size(103, 22)
        Me.ComboBoxQ1.TabIndex = 5
        '
        'ComboBoxGain1
        '
        Me.ComboBoxGain1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxGain1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxGain1.Location = New System.Drawing.Point(0, 44)
        Me.ComboBoxGain1.Name = "ComboBoxGain1"
        Me.ComboBoxGain1.Size = New System.Drawing.Size(103, 22)
        Me.ComboBoxGain1.TabIndex = 4
        '
        'ComboBoxFreq1
        '
        Me.ComboBoxFreq1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxFreq1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxFreq1.Location = New System.Drawing.Point(0, 22)
        Me.ComboBoxFreq1.Name = "ComboBoxFreq1"
        Me.ComboBoxFreq1.Size = New System.Drawing.Size(103, 22)
        Me.ComboBoxFreq1.TabIndex = 3
        '
        'PanelItem1
        '
        Me.PanelItem1.BackgroundImage = My.Resources.Resources.BackItem_Line
        Me.PanelItem1.Controls.Add(Me.LabelEnable1)
        Me.PanelItem1.Controls.Add(Me.LabelQ1)
        Me.PanelItem1.Controls.Add(Me.LabelGain1)
        Me.PanelItem1.Controls.Add(Me.LabelFreq1)
        Me.PanelItem1.Location = New System.Drawing.Point(551, 173)
        Me.PanelItem1.Name = "PanelItem1"
        Me.PanelItem1.Size = New System.Drawing.Size(111, 110)
        Me.PanelItem1.TabIndex = 3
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
        'PanelType1
        '
        Me.PanelType1.BackgroundImage = My.Resources.Resources.EQ_MenuType
        Me.PanelType1.Controls.Add(Me.ComboBoxType1)
        Me.PanelType1.Controls.Add(Me.LabelType1)
        Me.PanelType1.Location = New System.Drawing.Point(551, 146)
        Me.PanelType1.Name = "PanelType1"
        Me.PanelType1.Size = New System.Drawing.Size(215, 23)
        Me.PanelType1.TabIndex = 2
        '
        'ComboBoxType1
        '
        Me.ComboBoxType1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxType1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxType1.Location = New System.Drawing.Point(112, 1)
        Me.ComboBoxType1.Name = "ComboBoxType1"
        Me.ComboBoxType1.Size = New System.Drawing.Size(103, 22)
        Me.ComboBoxType1.TabIndex = 2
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
        'Panel1
        '
        Me.Panel1.BackgroundImage = My.Resources.Resources.EQ_MenuType
        Me.Panel1.Controls.Add(Me.ComboBoxSelect)
        Me.Panel1.Controls.Add(Me.LabelSelect)
        Me.Panel1.Location = New System.Drawing.Point(551, 120)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(215, 23)
        Me.Panel1.TabIndex = 1
        '
        'ComboBoxSelect
        '
        Me.ComboBoxSelect.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxSelect.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxSelect.Location = New System.Drawing.Point(112, 1)
        Me.ComboBoxSelect.Name = "ComboBoxSelect"
        Me.ComboBoxSelect.Size = New System.Drawing.Size(103, 22)
        Me.ComboBoxSelect.TabIndex = 1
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
        'ButtonAdjust
        '
        Me.ButtonAdjust.BackColor = System.Drawing.Color.Transparent
        Me.ButtonAdjust.BackgroundImage = My.Resources.Resources.EQ_ButtonAdjust
        Me.ButtonAdjust.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ButtonAdjust.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonAdjust.ForeColor = System.Drawing.Color.White
        Me.ButtonAdjust.Location = New System.Drawing.Point(671, 302)
        Me.ButtonAdjust.Name = "ButtonAdjust"
        Me.ButtonAdjust.Size = New System.Drawing.Size(94, 21)
        Me.ButtonAdjust.TabIndex = 12
        Me.ButtonAdjust.Text = "Adjust"
        Me.ButtonAdjust.UseVisualStyleBackColor = False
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
        Me.TextBoxInfo.TabIndex = 27
        Me.TextBoxInfo.TabStop = False
        Me.TextBoxInfo.Text = "IN1:IN1"
        Me.TextBoxInfo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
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
        Me.ucFilterGraph.BackgroundImage = My.Resources.Resources.Graph_string1
        Me.ucFilterGraph.EQData = Nothing
        Me.ucFilterGraph.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucFilterGraph.Location = New System.Drawing.Point(7, 58)
        Me.ucFilterGraph.Name = "ucFilterGraph"
        Me.ucFilterGraph.Size = New System.Drawing.Size(540, 264)
        Me.ucFilterGraph.SpEqFixData = Nothing
        Me.ucFilterGraph.TabIndex = 0
        Me.ucFilterGraph.TabStop = False
        '
        'UserControlEqIn
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.BackgroundImage = My.Resources.Resources.back_10pix
        Me.Controls.Add(Me.TextBoxInfo)
        Me.Controls.Add(Me.ButtonAdjust)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.PanelType1)
        Me.Controls.Add(Me.PanelData1)
        Me.Controls.Add(Me.PanelItem1)
        Me.Controls.Add(Me.ButtonFlatSet)
        Me.Controls.Add(Me.ucFilterGraph)
        Me.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "UserControlEqIn"
        Me.Size = New System.Drawing.Size(770, 408)
        Me.PanelData1.ResumeLayout(False)
        CType(Me.PictureBoxType1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelItem1.ResumeLayout(False)
        Me.PanelType1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.ContextMenuEdit.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ucFilterGraph As A9000M2.UserControlFilterGraph
    Friend WithEvents ButtonFlatSet As System.Windows.Forms.Button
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
    Friend WithEvents PanelType1 As System.Windows.Forms.Panel
    Friend WithEvents ComboBoxType1 As System.Windows.Forms.ComboBox
    Friend WithEvents LabelType1 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents ComboBoxSelect As System.Windows.Forms.ComboBox
    Friend WithEvents LabelSelect As System.Windows.Forms.Label
    Friend WithEvents ButtonAdjust As System.Windows.Forms.Button
    Friend WithEvents TextBoxInfo As System.Windows.Forms.TextBox
    Friend WithEvents ContextMenuEdit As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents MenuItemCopy As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItemPut As System.Windows.Forms.ToolStripMenuItem

End Class
