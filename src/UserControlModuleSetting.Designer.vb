<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UserControlModuleSetting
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UserControlModuleSetting))
        Me.PanelSlotSetting = New System.Windows.Forms.Panel
        Me.TextBoxOutName2 = New System.Windows.Forms.TextBox
        Me.TextBoxOutName1 = New System.Windows.Forms.TextBox
        Me.CheckBoxOutLink1 = New System.Windows.Forms.CheckBox
        Me.CheckBoxOutLink4 = New System.Windows.Forms.CheckBox
        Me.CheckBoxOutLink3 = New System.Windows.Forms.CheckBox
        Me.CheckBoxOutLink2 = New System.Windows.Forms.CheckBox
        Me.CheckBoxInLink4 = New System.Windows.Forms.CheckBox
        Me.CheckBoxInLink3 = New System.Windows.Forms.CheckBox
        Me.CheckBoxInLink2 = New System.Windows.Forms.CheckBox
        Me.CheckBoxInLink1 = New System.Windows.Forms.CheckBox
        Me.TextBoxOutName7 = New System.Windows.Forms.TextBox
        Me.TextBoxOutName8 = New System.Windows.Forms.TextBox
        Me.TextBoxOutName5 = New System.Windows.Forms.TextBox
        Me.TextBoxOutName6 = New System.Windows.Forms.TextBox
        Me.TextBoxOutName3 = New System.Windows.Forms.TextBox
        Me.TextBoxOutName4 = New System.Windows.Forms.TextBox
        Me.TextBoxInName7 = New System.Windows.Forms.TextBox
        Me.TextBoxInName8 = New System.Windows.Forms.TextBox
        Me.TextBoxInName5 = New System.Windows.Forms.TextBox
        Me.TextBoxInName6 = New System.Windows.Forms.TextBox
        Me.TextBoxInName3 = New System.Windows.Forms.TextBox
        Me.TextBoxInName4 = New System.Windows.Forms.TextBox
        Me.TextBoxInName1 = New System.Windows.Forms.TextBox
        Me.TextBoxInName2 = New System.Windows.Forms.TextBox
        Me.PanelSlot0 = New System.Windows.Forms.Panel
        Me.LabelSlot0 = New System.Windows.Forms.Label
        Me.PanelSlot3 = New System.Windows.Forms.Panel
        Me.ComboBoxModule3 = New ExComboBox
        Me.LabelSlot3 = New System.Windows.Forms.Label
        Me.LabelLink = New System.Windows.Forms.Label
        Me.LabelModule = New System.Windows.Forms.Label
        Me.LabelName1 = New System.Windows.Forms.Label
        Me.LabelName2 = New System.Windows.Forms.Label
        Me.PanelSlot4 = New System.Windows.Forms.Panel
        Me.ComboBoxModule4 = New ExComboBox
        Me.LabelSlot4 = New System.Windows.Forms.Label
        Me.PanelSlot2 = New System.Windows.Forms.Panel
        Me.ComboBoxModule2 = New ExComboBox
        Me.LabelSlot2 = New System.Windows.Forms.Label
        Me.PanelSlot5 = New System.Windows.Forms.Panel
        Me.ComboBoxModule5 = New ExComboBox
        Me.LabelSlot5 = New System.Windows.Forms.Label
        Me.PanelSlot1 = New System.Windows.Forms.Panel
        Me.ComboBoxModule1 = New ExComboBox
        Me.LabelSlot1 = New System.Windows.Forms.Label
        Me.PanelSlot6 = New System.Windows.Forms.Panel
        Me.ComboBoxModule6 = New ExComboBox
        Me.LabelSlot6 = New System.Windows.Forms.Label
        Me.PictureBoxLink = New System.Windows.Forms.PictureBox
        Me.PictureBoxName1 = New System.Windows.Forms.PictureBox
        Me.PictureBoxName2 = New System.Windows.Forms.PictureBox
        Me.PictureBoxModule = New System.Windows.Forms.PictureBox
        Me.PanelSlot7 = New System.Windows.Forms.Panel
        Me.ComboBoxModule7 = New ExComboBox
        Me.LabelSlot7 = New System.Windows.Forms.Label
        Me.PanelSlot8 = New System.Windows.Forms.Panel
        Me.ComboBoxModule8 = New ExComboBox
        Me.LabelSlot8 = New System.Windows.Forms.Label
        Me.LabelSlotSetting = New System.Windows.Forms.Label
        Me.PictureBoxSlotSetting = New System.Windows.Forms.PictureBox
        Me.PanelModuleSetting = New System.Windows.Forms.Panel
        Me.PanelModuleSlot8 = New System.Windows.Forms.Panel
        Me.LabelModuleSlot8 = New System.Windows.Forms.Label
        Me.PanelModuleSlot7 = New System.Windows.Forms.Panel
        Me.LabelModuleSlot7 = New System.Windows.Forms.Label
        Me.PanelModuleSlot6 = New System.Windows.Forms.Panel
        Me.LabelModuleSlot6 = New System.Windows.Forms.Label
        Me.PanelModuleSlot5 = New System.Windows.Forms.Panel
        Me.LabelModuleSlot5 = New System.Windows.Forms.Label
        Me.PanelModuleSlot4 = New System.Windows.Forms.Panel
        Me.LabelModuleSlot4 = New System.Windows.Forms.Label
        Me.PanelModuleSlot3 = New System.Windows.Forms.Panel
        Me.LabelModuleSlot3 = New System.Windows.Forms.Label
        Me.PanelModuleSlot2 = New System.Windows.Forms.Panel
        Me.LabelModuleSlot2 = New System.Windows.Forms.Label
        Me.PanelModuleSlot1 = New System.Windows.Forms.Panel
        Me.LabelModuleSlot1 = New System.Windows.Forms.Label
        Me.PictureBoxModuleSetting = New System.Windows.Forms.PictureBox
        Me.LabelModuleSetting = New System.Windows.Forms.Label
        Me.PanelSlotSetting.SuspendLayout()
        Me.PanelSlot0.SuspendLayout()
        Me.PanelSlot3.SuspendLayout()
        Me.PanelSlot4.SuspendLayout()
        Me.PanelSlot2.SuspendLayout()
        Me.PanelSlot5.SuspendLayout()
        Me.PanelSlot1.SuspendLayout()
        Me.PanelSlot6.SuspendLayout()
        CType(Me.PictureBoxLink, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxName1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxName2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxModule, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelSlot7.SuspendLayout()
        Me.PanelSlot8.SuspendLayout()
        CType(Me.PictureBoxSlotSetting, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelModuleSetting.SuspendLayout()
        Me.PanelModuleSlot8.SuspendLayout()
        Me.PanelModuleSlot7.SuspendLayout()
        Me.PanelModuleSlot6.SuspendLayout()
        Me.PanelModuleSlot5.SuspendLayout()
        Me.PanelModuleSlot4.SuspendLayout()
        Me.PanelModuleSlot3.SuspendLayout()
        Me.PanelModuleSlot2.SuspendLayout()
        Me.PanelModuleSlot1.SuspendLayout()
        CType(Me.PictureBoxModuleSetting, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelSlotSetting
        '
        Me.PanelSlotSetting.BackColor = System.Drawing.Color.Transparent
        Me.PanelSlotSetting.Controls.Add(Me.TextBoxOutName2)
        Me.PanelSlotSetting.Controls.Add(Me.TextBoxOutName1)
        Me.PanelSlotSetting.Controls.Add(Me.CheckBoxOutLink1)
        Me.PanelSlotSetting.Controls.Add(Me.CheckBoxOutLink4)
        Me.PanelSlotSetting.Controls.Add(Me.CheckBoxOutLink3)
        Me.PanelSlotSetting.Controls.Add(Me.CheckBoxOutLink2)
        Me.PanelSlotSetting.Controls.Add(Me.CheckBoxInLink4)
        Me.PanelSlotSetting.Controls.Add(Me.CheckBoxInLink3)
        Me.PanelSlotSetting.Controls.Add(Me.CheckBoxInLink2)
        Me.PanelSlotSetting.Controls.Add(Me.CheckBoxInLink1)
        Me.PanelSlotSetting.Controls.Add(Me.TextBoxOutName7)
        Me.PanelSlotSetting.Controls.Add(Me.TextBoxOutName8)
        Me.PanelSlotSetting.Controls.Add(Me.TextBoxOutName5)
        Me.PanelSlotSetting.Controls.Add(Me.TextBoxOutName6)
        Me.PanelSlotSetting.Controls.Add(Me.TextBoxOutName3)
        Me.PanelSlotSetting.Controls.Add(Me.TextBoxOutName4)
        Me.PanelSlotSetting.Controls.Add(Me.TextBoxInName7)
        Me.PanelSlotSetting.Controls.Add(Me.TextBoxInName8)
        Me.PanelSlotSetting.Controls.Add(Me.TextBoxInName5)
        Me.PanelSlotSetting.Controls.Add(Me.TextBoxInName6)
        Me.PanelSlotSetting.Controls.Add(Me.TextBoxInName3)
        Me.PanelSlotSetting.Controls.Add(Me.TextBoxInName4)
        Me.PanelSlotSetting.Controls.Add(Me.TextBoxInName1)
        Me.PanelSlotSetting.Controls.Add(Me.TextBoxInName2)
        Me.PanelSlotSetting.Controls.Add(Me.PanelSlot0)
        Me.PanelSlotSetting.Controls.Add(Me.PanelSlot3)
        Me.PanelSlotSetting.Controls.Add(Me.LabelLink)
        Me.PanelSlotSetting.Controls.Add(Me.LabelModule)
        Me.PanelSlotSetting.Controls.Add(Me.LabelName1)
        Me.PanelSlotSetting.Controls.Add(Me.LabelName2)
        Me.PanelSlotSetting.Controls.Add(Me.PanelSlot4)
        Me.PanelSlotSetting.Controls.Add(Me.PanelSlot2)
        Me.PanelSlotSetting.Controls.Add(Me.PanelSlot5)
        Me.PanelSlotSetting.Controls.Add(Me.PanelSlot1)
        Me.PanelSlotSetting.Controls.Add(Me.PanelSlot6)
        Me.PanelSlotSetting.Controls.Add(Me.PictureBoxLink)
        Me.PanelSlotSetting.Controls.Add(Me.PictureBoxName1)
        Me.PanelSlotSetting.Controls.Add(Me.PictureBoxName2)
        Me.PanelSlotSetting.Controls.Add(Me.PictureBoxModule)
        Me.PanelSlotSetting.Controls.Add(Me.PanelSlot7)
        Me.PanelSlotSetting.Controls.Add(Me.PanelSlot8)
        Me.PanelSlotSetting.Controls.Add(Me.LabelSlotSetting)
        Me.PanelSlotSetting.Controls.Add(Me.PictureBoxSlotSetting)
        Me.PanelSlotSetting.Location = New System.Drawing.Point(5, 108)
        Me.PanelSlotSetting.Name = "PanelSlotSetting"
        Me.PanelSlotSetting.Size = New System.Drawing.Size(808, 330)
        Me.PanelSlotSetting.TabIndex = 7
        '
        'TextBoxOutName2
        '
        Me.TextBoxOutName2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxOutName2.Location = New System.Drawing.Point(608, 42)
        Me.TextBoxOutName2.MaxLength = 7
        Me.TextBoxOutName2.Name = "TextBoxOutName2"
        Me.TextBoxOutName2.Size = New System.Drawing.Size(160, 20)
        Me.TextBoxOutName2.TabIndex = 22
        '
        'TextBoxOutName1
        '
        Me.TextBoxOutName1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxOutName1.Location = New System.Drawing.Point(410, 42)
        Me.TextBoxOutName1.MaxLength = 7
        Me.TextBoxOutName1.Name = "TextBoxOutName1"
        Me.TextBoxOutName1.Size = New System.Drawing.Size(160, 20)
        Me.TextBoxOutName1.TabIndex = 21
        '
        'CheckBoxOutLink1
        '
        Me.CheckBoxOutLink1.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxOutLink1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBoxOutLink1.Location = New System.Drawing.Point(356, 44)
        Me.CheckBoxOutLink1.Name = "CheckBoxOutLink1"
        Me.CheckBoxOutLink1.Size = New System.Drawing.Size(14, 16)
        Me.CheckBoxOutLink1.TabIndex = 9
        Me.CheckBoxOutLink1.UseVisualStyleBackColor = False
        '
        'CheckBoxOutLink4
        '
        Me.CheckBoxOutLink4.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxOutLink4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBoxOutLink4.Location = New System.Drawing.Point(356, 268)
        Me.CheckBoxOutLink4.Name = "CheckBoxOutLink4"
        Me.CheckBoxOutLink4.Size = New System.Drawing.Size(14, 16)
        Me.CheckBoxOutLink4.TabIndex = 16
        Me.CheckBoxOutLink4.UseVisualStyleBackColor = False
        '
        'CheckBoxOutLink3
        '
        Me.CheckBoxOutLink3.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxOutLink3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBoxOutLink3.Location = New System.Drawing.Point(356, 236)
        Me.CheckBoxOutLink3.Name = "CheckBoxOutLink3"
        Me.CheckBoxOutLink3.Size = New System.Drawing.Size(14, 16)
        Me.CheckBoxOutLink3.TabIndex = 15
        Me.CheckBoxOutLink3.UseVisualStyleBackColor = False
        '
        'CheckBoxOutLink2
        '
        Me.CheckBoxOutLink2.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxOutLink2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBoxOutLink2.Location = New System.Drawing.Point(356, 204)
        Me.CheckBoxOutLink2.Name = "CheckBoxOutLink2"
        Me.CheckBoxOutLink2.Size = New System.Drawing.Size(14, 16)
        Me.CheckBoxOutLink2.TabIndex = 14
        Me.CheckBoxOutLink2.UseVisualStyleBackColor = False
        '
        'CheckBoxInLink4
        '
        Me.CheckBoxInLink4.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxInLink4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBoxInLink4.Location = New System.Drawing.Point(356, 172)
        Me.CheckBoxInLink4.Name = "CheckBoxInLink4"
        Me.CheckBoxInLink4.Size = New System.Drawing.Size(14, 16)
        Me.CheckBoxInLink4.TabIndex = 13
        Me.CheckBoxInLink4.UseVisualStyleBackColor = False
        '
        'CheckBoxInLink3
        '
        Me.CheckBoxInLink3.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxInLink3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBoxInLink3.Location = New System.Drawing.Point(356, 140)
        Me.CheckBoxInLink3.Name = "CheckBoxInLink3"
        Me.CheckBoxInLink3.Size = New System.Drawing.Size(14, 16)
        Me.CheckBoxInLink3.TabIndex = 12
        Me.CheckBoxInLink3.UseVisualStyleBackColor = False
        '
        'CheckBoxInLink2
        '
        Me.CheckBoxInLink2.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxInLink2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBoxInLink2.Location = New System.Drawing.Point(356, 108)
        Me.CheckBoxInLink2.Name = "CheckBoxInLink2"
        Me.CheckBoxInLink2.Size = New System.Drawing.Size(14, 16)
        Me.CheckBoxInLink2.TabIndex = 11
        Me.CheckBoxInLink2.UseVisualStyleBackColor = False
        '
        'CheckBoxInLink1
        '
        Me.CheckBoxInLink1.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxInLink1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBoxInLink1.Location = New System.Drawing.Point(356, 76)
        Me.CheckBoxInLink1.Name = "CheckBoxInLink1"
        Me.CheckBoxInLink1.Size = New System.Drawing.Size(14, 16)
        Me.CheckBoxInLink1.TabIndex = 10
        Me.CheckBoxInLink1.UseVisualStyleBackColor = False
        '
        'TextBoxOutName7
        '
        Me.TextBoxOutName7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxOutName7.Location = New System.Drawing.Point(410, 266)
        Me.TextBoxOutName7.MaxLength = 7
        Me.TextBoxOutName7.Name = "TextBoxOutName7"
        Me.TextBoxOutName7.Size = New System.Drawing.Size(160, 20)
        Me.TextBoxOutName7.TabIndex = 35
        '
        'TextBoxOutName8
        '
        Me.TextBoxOutName8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxOutName8.Location = New System.Drawing.Point(608, 266)
        Me.TextBoxOutName8.MaxLength = 7
        Me.TextBoxOutName8.Name = "TextBoxOutName8"
        Me.TextBoxOutName8.Size = New System.Drawing.Size(160, 20)
        Me.TextBoxOutName8.TabIndex = 36
        '
        'TextBoxOutName5
        '
        Me.TextBoxOutName5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxOutName5.Location = New System.Drawing.Point(410, 234)
        Me.TextBoxOutName5.MaxLength = 7
        Me.TextBoxOutName5.Name = "TextBoxOutName5"
        Me.TextBoxOutName5.Size = New System.Drawing.Size(160, 20)
        Me.TextBoxOutName5.TabIndex = 33
        '
        'TextBoxOutName6
        '
        Me.TextBoxOutName6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxOutName6.Location = New System.Drawing.Point(608, 234)
        Me.TextBoxOutName6.MaxLength = 7
        Me.TextBoxOutName6.Name = "TextBoxOutName6"
        Me.TextBoxOutName6.Size = New System.Drawing.Size(160, 20)
        Me.TextBoxOutName6.TabIndex = 34
        '
        'TextBoxOutName3
        '
        Me.TextBoxOutName3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxOutName3.Location = New System.Drawing.Point(410, 202)
        Me.TextBoxOutName3.MaxLength = 7
        Me.TextBoxOutName3.Name = "TextBoxOutName3"
        Me.TextBoxOutName3.Size = New System.Drawing.Size(160, 20)
        Me.TextBoxOutName3.TabIndex = 31
        '
        'TextBoxOutName4
        '
        Me.TextBoxOutName4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxOutName4.Location = New System.Drawing.Point(608, 202)
        Me.TextBoxOutName4.MaxLength = 7
        Me.TextBoxOutName4.Name = "TextBoxOutName4"
        Me.TextBoxOutName4.Size = New System.Drawing.Size(160, 20)
        Me.TextBoxOutName4.TabIndex = 32
        '
        'TextBoxInName7
        '
        Me.TextBoxInName7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxInName7.Location = New System.Drawing.Point(410, 170)
        Me.TextBoxInName7.MaxLength = 7
        Me.TextBoxInName7.Name = "TextBoxInName7"
        Me.TextBoxInName7.Size = New System.Drawing.Size(160, 20)
        Me.TextBoxInName7.TabIndex = 29
        '
        'TextBoxInName8
        '
        Me.TextBoxInName8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxInName8.Location = New System.Drawing.Point(608, 170)
        Me.TextBoxInName8.MaxLength = 7
        Me.TextBoxInName8.Name = "TextBoxInName8"
        Me.TextBoxInName8.Size = New System.Drawing.Size(160, 20)
        Me.TextBoxInName8.TabIndex = 30
        '
        'TextBoxInName5
        '
        Me.TextBoxInName5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxInName5.Location = New System.Drawing.Point(410, 138)
        Me.TextBoxInName5.MaxLength = 7
        Me.TextBoxInName5.Name = "TextBoxInName5"
        Me.TextBoxInName5.Size = New System.Drawing.Size(160, 20)
        Me.TextBoxInName5.TabIndex = 27
        '
        'TextBoxInName6
        '
        Me.TextBoxInName6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxInName6.Location = New System.Drawing.Point(608, 138)
        Me.TextBoxInName6.MaxLength = 7
        Me.TextBoxInName6.Name = "TextBoxInName6"
        Me.TextBoxInName6.Size = New System.Drawing.Size(160, 20)
        Me.TextBoxInName6.TabIndex = 28
        '
        'TextBoxInName3
        '
        Me.TextBoxInName3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxInName3.Location = New System.Drawing.Point(410, 106)
        Me.TextBoxInName3.MaxLength = 7
        Me.TextBoxInName3.Name = "TextBoxInName3"
        Me.TextBoxInName3.Size = New System.Drawing.Size(160, 20)
        Me.TextBoxInName3.TabIndex = 25
        '
        'TextBoxInName4
        '
        Me.TextBoxInName4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxInName4.Location = New System.Drawing.Point(608, 106)
        Me.TextBoxInName4.MaxLength = 7
        Me.TextBoxInName4.Name = "TextBoxInName4"
        Me.TextBoxInName4.Size = New System.Drawing.Size(160, 20)
        Me.TextBoxInName4.TabIndex = 26
        '
        'TextBoxInName1
        '
        Me.TextBoxInName1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxInName1.Location = New System.Drawing.Point(410, 74)
        Me.TextBoxInName1.MaxLength = 7
        Me.TextBoxInName1.Name = "TextBoxInName1"
        Me.TextBoxInName1.Size = New System.Drawing.Size(160, 20)
        Me.TextBoxInName1.TabIndex = 23
        '
        'TextBoxInName2
        '
        Me.TextBoxInName2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxInName2.Location = New System.Drawing.Point(608, 74)
        Me.TextBoxInName2.MaxLength = 7
        Me.TextBoxInName2.Name = "TextBoxInName2"
        Me.TextBoxInName2.Size = New System.Drawing.Size(160, 20)
        Me.TextBoxInName2.TabIndex = 24
        '
        'PanelSlot0
        '
        Me.PanelSlot0.BackgroundImage = My.Resources.Resources.SlotNoSelect
        Me.PanelSlot0.Controls.Add(Me.LabelSlot0)
        Me.PanelSlot0.Location = New System.Drawing.Point(8, 40)
        Me.PanelSlot0.Name = "PanelSlot0"
        Me.PanelSlot0.Size = New System.Drawing.Size(786, 25)
        Me.PanelSlot0.TabIndex = 0
        '
        'LabelSlot0
        '
        Me.LabelSlot0.BackColor = System.Drawing.Color.Transparent
        Me.LabelSlot0.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSlot0.ForeColor = System.Drawing.Color.White
        Me.LabelSlot0.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelSlot0.Location = New System.Drawing.Point(24, 0)
        Me.LabelSlot0.Name = "LabelSlot0"
        Me.LabelSlot0.Size = New System.Drawing.Size(80, 25)
        Me.LabelSlot0.TabIndex = 0
        Me.LabelSlot0.Text = "Main Frame"
        Me.LabelSlot0.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelSlot3
        '
        Me.PanelSlot3.BackgroundImage = My.Resources.Resources.SlotNoSelect
        Me.PanelSlot3.Controls.Add(Me.ComboBoxModule3)
        Me.PanelSlot3.Controls.Add(Me.LabelSlot3)
        Me.PanelSlot3.Location = New System.Drawing.Point(8, 136)
        Me.PanelSlot3.Name = "PanelSlot3"
        Me.PanelSlot3.Size = New System.Drawing.Size(786, 25)
        Me.PanelSlot3.TabIndex = 3
        '
        'ComboBoxModule3
        '
        Me.ComboBoxModule3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxModule3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxModule3.ItemHeight = 14
        Me.ComboBoxModule3.Items.AddRange(New Object() {"D-001", "AN-001", "ZP-001", "900 Module", "C-001", "RC-001", "NONE"})
        Me.ComboBoxModule3.Location = New System.Drawing.Point(144, 1)
        Me.ComboBoxModule3.Name = "ComboBoxModule3"
        Me.ComboBoxModule3.Size = New System.Drawing.Size(150, 22)
        Me.ComboBoxModule3.TabIndex = 2
        '
        'LabelSlot3
        '
        Me.LabelSlot3.BackColor = System.Drawing.Color.Transparent
        Me.LabelSlot3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSlot3.ForeColor = System.Drawing.Color.White
        Me.LabelSlot3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelSlot3.Location = New System.Drawing.Point(24, 0)
        Me.LabelSlot3.Name = "LabelSlot3"
        Me.LabelSlot3.Size = New System.Drawing.Size(80, 25)
        Me.LabelSlot3.TabIndex = 2
        Me.LabelSlot3.Text = "Slot #3"
        Me.LabelSlot3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelLink
        '
        Me.LabelLink.BackColor = System.Drawing.Color.Transparent
        Me.LabelLink.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelLink.ForeColor = System.Drawing.Color.White
        Me.LabelLink.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelLink.Location = New System.Drawing.Point(280, 24)
        Me.LabelLink.Name = "LabelLink"
        Me.LabelLink.Size = New System.Drawing.Size(72, 16)
        Me.LabelLink.TabIndex = 14
        Me.LabelLink.Text = "Stereo Link"
        Me.LabelLink.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.LabelLink.Visible = False
        '
        'LabelModule
        '
        Me.LabelModule.BackColor = System.Drawing.Color.Transparent
        Me.LabelModule.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelModule.ForeColor = System.Drawing.Color.White
        Me.LabelModule.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelModule.Location = New System.Drawing.Point(168, 24)
        Me.LabelModule.Name = "LabelModule"
        Me.LabelModule.Size = New System.Drawing.Size(80, 16)
        Me.LabelModule.TabIndex = 24
        Me.LabelModule.Text = "Module"
        '
        'LabelName1
        '
        Me.LabelName1.BackColor = System.Drawing.Color.Transparent
        Me.LabelName1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelName1.ForeColor = System.Drawing.Color.White
        Me.LabelName1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelName1.Location = New System.Drawing.Point(426, 24)
        Me.LabelName1.Name = "LabelName1"
        Me.LabelName1.Size = New System.Drawing.Size(150, 16)
        Me.LabelName1.TabIndex = 25
        Me.LabelName1.Text = "Name:1"
        '
        'LabelName2
        '
        Me.LabelName2.BackColor = System.Drawing.Color.Transparent
        Me.LabelName2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelName2.ForeColor = System.Drawing.Color.White
        Me.LabelName2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelName2.Location = New System.Drawing.Point(624, 24)
        Me.LabelName2.Name = "LabelName2"
        Me.LabelName2.Size = New System.Drawing.Size(150, 16)
        Me.LabelName2.TabIndex = 26
        Me.LabelName2.Text = "Name:2"
        '
        'PanelSlot4
        '
        Me.PanelSlot4.BackgroundImage = My.Resources.Resources.SlotNoSelect
        Me.PanelSlot4.Controls.Add(Me.ComboBoxModule4)
        Me.PanelSlot4.Controls.Add(Me.LabelSlot4)
        Me.PanelSlot4.Location = New System.Drawing.Point(8, 168)
        Me.PanelSlot4.Name = "PanelSlot4"
        Me.PanelSlot4.Size = New System.Drawing.Size(786, 25)
        Me.PanelSlot4.TabIndex = 4
        '
        'ComboBoxModule4
        '
        Me.ComboBoxModule4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxModule4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxModule4.ItemHeight = 14
        Me.ComboBoxModule4.Items.AddRange(New Object() {"D-001", "AN-001", "ZP-001", "900 Module", "C-001", "RC-001", "NONE"})
        Me.ComboBoxModule4.Location = New System.Drawing.Point(144, 1)
        Me.ComboBoxModule4.Name = "ComboBoxModule4"
        Me.ComboBoxModule4.Size = New System.Drawing.Size(150, 22)
        Me.ComboBoxModule4.TabIndex = 3
        '
        'LabelSlot4
        '
        Me.LabelSlot4.BackColor = System.Drawing.Color.Transparent
        Me.LabelSlot4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSlot4.ForeColor = System.Drawing.Color.White
        Me.LabelSlot4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelSlot4.Location = New System.Drawing.Point(24, 0)
        Me.LabelSlot4.Name = "LabelSlot4"
        Me.LabelSlot4.Size = New System.Drawing.Size(80, 25)
        Me.LabelSlot4.TabIndex = 3
        Me.LabelSlot4.Text = "Slot #4"
        Me.LabelSlot4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelSlot2
        '
        Me.PanelSlot2.BackgroundImage = My.Resources.Resources.SlotNoSelect
        Me.PanelSlot2.Controls.Add(Me.ComboBoxModule2)
        Me.PanelSlot2.Controls.Add(Me.LabelSlot2)
        Me.PanelSlot2.Location = New System.Drawing.Point(8, 104)
        Me.PanelSlot2.Name = "PanelSlot2"
        Me.PanelSlot2.Size = New System.Drawing.Size(786, 25)
        Me.PanelSlot2.TabIndex = 2
        '
        'ComboBoxModule2
        '
        Me.ComboBoxModule2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxModule2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxModule2.ItemHeight = 14
        Me.ComboBoxModule2.Items.AddRange(New Object() {"D-001", "AN-001", "ZP-001", "900 Module", "C-001", "RC-001", "NONE"})
        Me.ComboBoxModule2.Location = New System.Drawing.Point(144, 1)
        Me.ComboBoxModule2.Name = "ComboBoxModule2"
        Me.ComboBoxModule2.Size = New System.Drawing.Size(150, 22)
        Me.ComboBoxModule2.TabIndex = 1
        '
        'LabelSlot2
        '
        Me.LabelSlot2.BackColor = System.Drawing.Color.Transparent
        Me.LabelSlot2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSlot2.ForeColor = System.Drawing.Color.White
        Me.LabelSlot2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelSlot2.Location = New System.Drawing.Point(24, 0)
        Me.LabelSlot2.Name = "LabelSlot2"
        Me.LabelSlot2.Size = New System.Drawing.Size(80, 25)
        Me.LabelSlot2.TabIndex = 1
        Me.LabelSlot2.Text = "Slot #2"
        Me.LabelSlot2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelSlot5
        '
        Me.PanelSlot5.BackgroundImage = My.Resources.Resources.SlotNoSelect
        Me.PanelSlot5.Controls.Add(Me.ComboBoxModule5)
        Me.PanelSlot5.Controls.Add(Me.LabelSlot5)
        Me.PanelSlot5.Location = New System.Drawing.Point(8, 200)
        Me.PanelSlot5.Name = "PanelSlot5"
        Me.PanelSlot5.Size = New System.Drawing.Size(786, 25)
        Me.PanelSlot5.TabIndex = 5
        '
        'ComboBoxModule5
        '
        Me.ComboBoxModule5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxModule5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxModule5.ItemHeight = 14
        Me.ComboBoxModule5.Items.AddRange(New Object() {"C-001", "T-001", "RC-001", "NONE"})
        Me.ComboBoxModule5.Location = New System.Drawing.Point(144, 1)
        Me.ComboBoxModule5.Name = "ComboBoxModule5"
        Me.ComboBoxModule5.Size = New System.Drawing.Size(150, 22)
        Me.ComboBoxModule5.TabIndex = 4
        '
        'LabelSlot5
        '
        Me.LabelSlot5.BackColor = System.Drawing.Color.Transparent
        Me.LabelSlot5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSlot5.ForeColor = System.Drawing.Color.White
        Me.LabelSlot5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelSlot5.Location = New System.Drawing.Point(24, 0)
        Me.LabelSlot5.Name = "LabelSlot5"
        Me.LabelSlot5.Size = New System.Drawing.Size(80, 25)
        Me.LabelSlot5.TabIndex = 4
        Me.LabelSlot5.Text = "Slot #5"
        Me.LabelSlot5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelSlot1
        '
        Me.PanelSlot1.BackgroundImage = My.Resources.Resources.SlotSelect
        Me.PanelSlot1.Controls.Add(Me.ComboBoxModule1)
        Me.PanelSlot1.Controls.Add(Me.LabelSlot1)
        Me.PanelSlot1.Location = New System.Drawing.Point(8, 72)
        Me.PanelSlot1.Name = "PanelSlot1"
        Me.PanelSlot1.Size = New System.Drawing.Size(786, 25)
        Me.PanelSlot1.TabIndex = 1
        '
        'ComboBoxModule1
        '
        Me.ComboBoxModule1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxModule1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxModule1.ItemHeight = 14
        Me.ComboBoxModule1.Items.AddRange(New Object() {"D-001", "AN-001", "ZP-001", "900 Module", "C-001", "RC-001", "NONE"})
        Me.ComboBoxModule1.Location = New System.Drawing.Point(144, 1)
        Me.ComboBoxModule1.Name = "ComboBoxModule1"
        Me.ComboBoxModule1.Size = New System.Drawing.Size(150, 22)
        Me.ComboBoxModule1.TabIndex = 0
        '
        'LabelSlot1
        '
        Me.LabelSlot1.BackColor = System.Drawing.Color.Transparent
        Me.LabelSlot1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSlot1.ForeColor = System.Drawing.Color.White
        Me.LabelSlot1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelSlot1.Location = New System.Drawing.Point(24, 0)
        Me.LabelSlot1.Name = "LabelSlot1"
        Me.LabelSlot1.Size = New System.Drawing.Size(80, 25)
        Me.LabelSlot1.TabIndex = 0
        Me.LabelSlot1.Text = "Slot #1"
        Me.LabelSlot1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelSlot6
        '
        Me.PanelSlot6.BackgroundImage = My.Resources.Resources.SlotNoSelect
        Me.PanelSlot6.Controls.Add(Me.ComboBoxModule6)
        Me.PanelSlot6.Controls.Add(Me.LabelSlot6)
        Me.PanelSlot6.Location = New System.Drawing.Point(8, 232)
        Me.PanelSlot6.Name = "PanelSlot6"
        Me.PanelSlot6.Size = New System.Drawing.Size(786, 25)
        Me.PanelSlot6.TabIndex = 6
        '
        'ComboBoxModule6
        '
        Me.ComboBoxModule6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxModule6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxModule6.ItemHeight = 14
        Me.ComboBoxModule6.Items.AddRange(New Object() {"C-001", "T-001", "RC-001", "NONE"})
        Me.ComboBoxModule6.Location = New System.Drawing.Point(144, 1)
        Me.ComboBoxModule6.Name = "ComboBoxModule6"
        Me.ComboBoxModule6.Size = New System.Drawing.Size(150, 22)
        Me.ComboBoxModule6.TabIndex = 5
        '
        'LabelSlot6
        '
        Me.LabelSlot6.BackColor = System.Drawing.Color.Transparent
        Me.LabelSlot6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSlot6.ForeColor = System.Drawing.Color.White
        Me.LabelSlot6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelSlot6.Location = New System.Drawing.Point(24, 0)
        Me.LabelSlot6.Name = "LabelSlot6"
        Me.LabelSlot6.Size = New System.Drawing.Size(80, 25)
        Me.LabelSlot6.TabIndex = 5
        Me.LabelSlot6.Text = "Slot #6"
        Me.LabelSlot6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBoxLink
        '
        Me.PictureBoxLink.BackgroundImage = CType(resources.GetObject("PictureBoxLink.BackgroundImage"), System.Drawing.Image)
        Me.PictureBoxLink.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBoxLink.Location = New System.Drawing.Point(358, 27)
        Me.PictureBoxLink.Name = "PictureBoxLink"
        Me.PictureBoxLink.Size = New System.Drawing.Size(10, 9)
        Me.PictureBoxLink.TabIndex = 43
        Me.PictureBoxLink.TabStop = False
        Me.PictureBoxLink.Visible = False
        '
        'PictureBoxName1
        '
        Me.PictureBoxName1.BackgroundImage = CType(resources.GetObject("PictureBoxName1.BackgroundImage"), System.Drawing.Image)
        Me.PictureBoxName1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBoxName1.Location = New System.Drawing.Point(412, 27)
        Me.PictureBoxName1.Name = "PictureBoxName1"
        Me.PictureBoxName1.Size = New System.Drawing.Size(10, 9)
        Me.PictureBoxName1.TabIndex = 44
        Me.PictureBoxName1.TabStop = False
        '
        'PictureBoxName2
        '
        Me.PictureBoxName2.BackgroundImage = CType(resources.GetObject("PictureBoxName2.BackgroundImage"), System.Drawing.Image)
        Me.PictureBoxName2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBoxName2.Location = New System.Drawing.Point(610, 27)
        Me.PictureBoxName2.Name = "PictureBoxName2"
        Me.PictureBoxName2.Size = New System.Drawing.Size(10, 9)
        Me.PictureBoxName2.TabIndex = 45
        Me.PictureBoxName2.TabStop = False
        '
        'PictureBoxModule
        '
        Me.PictureBoxModule.BackgroundImage = CType(resources.GetObject("PictureBoxModule.BackgroundImage"), System.Drawing.Image)
        Me.PictureBoxModule.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBoxModule.Location = New System.Drawing.Point(154, 27)
        Me.PictureBoxModule.Name = "PictureBoxModule"
        Me.PictureBoxModule.Size = New System.Drawing.Size(10, 9)
        Me.PictureBoxModule.TabIndex = 42
        Me.PictureBoxModule.TabStop = False
        '
        'PanelSlot7
        '
        Me.PanelSlot7.BackgroundImage = My.Resources.Resources.SlotNoSelect
        Me.PanelSlot7.Controls.Add(Me.ComboBoxModule7)
        Me.PanelSlot7.Controls.Add(Me.LabelSlot7)
        Me.PanelSlot7.Location = New System.Drawing.Point(8, 264)
        Me.PanelSlot7.Name = "PanelSlot7"
        Me.PanelSlot7.Size = New System.Drawing.Size(786, 25)
        Me.PanelSlot7.TabIndex = 7
        '
        'ComboBoxModule7
        '
        Me.ComboBoxModule7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxModule7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxModule7.ItemHeight = 14
        Me.ComboBoxModule7.Items.AddRange(New Object() {"C-001", "T-001", "RC-001", "NONE"})
        Me.ComboBoxModule7.Location = New System.Drawing.Point(144, 1)
        Me.ComboBoxModule7.Name = "ComboBoxModule7"
        Me.ComboBoxModule7.Size = New System.Drawing.Size(150, 22)
        Me.ComboBoxModule7.TabIndex = 6
        '
        'LabelSlot7
        '
        Me.LabelSlot7.BackColor = System.Drawing.Color.Transparent
        Me.LabelSlot7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSlot7.ForeColor = System.Drawing.Color.White
        Me.LabelSlot7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelSlot7.Location = New System.Drawing.Point(24, 0)
        Me.LabelSlot7.Name = "LabelSlot7"
        Me.LabelSlot7.Size = New System.Drawing.Size(80, 25)
        Me.LabelSlot7.TabIndex = 6
        Me.LabelSlot7.Text = "Slot #7"
        Me.LabelSlot7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelSlot8
        '
        Me.PanelSlot8.BackgroundImage = My.Resources.Resources.SlotNoSelect
        Me.PanelSlot8.Controls.Add(Me.ComboBoxModule8)
        Me.PanelSlot8.Controls.Add(Me.LabelSlot8)
        Me.PanelSlot8.Location = New System.Drawing.Point(8, 296)
        Me.PanelSlot8.Name = "PanelSlot8"
        Me.PanelSlot8.Size = New System.Drawing.Size(786, 25)
        Me.PanelSlot8.TabIndex = 8
        '
        'ComboBoxModule8
        '
        Me.ComboBoxModule8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxModule8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxModule8.ItemHeight = 14
        Me.ComboBoxModule8.Items.AddRange(New Object() {"C-001", "RC-001", "NONE"})
        Me.ComboBoxModule8.Location = New System.Drawing.Point(144, 1)
        Me.ComboBoxModule8.Name = "ComboBoxModule8"
        Me.ComboBoxModule8.Size = New System.Drawing.Size(150, 22)
        Me.ComboBoxModule8.TabIndex = 7
        '
        'LabelSlot8
        '
        Me.LabelSlot8.BackColor = System.Drawing.Color.Transparent
        Me.LabelSlot8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSlot8.ForeColor = System.Drawing.Color.White
        Me.LabelSlot8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelSlot8.Location = New System.Drawing.Point(24, 0)
        Me.LabelSlot8.Name = "LabelSlot8"
        Me.LabelSlot8.Size = New System.Drawing.Size(80, 25)
        Me.LabelSlot8.TabIndex = 7
        Me.LabelSlot8.Text = "Slot #8"
        Me.LabelSlot8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelSlotSetting
        '
        Me.LabelSlotSetting.BackColor = System.Drawing.Color.Transparent
        Me.LabelSlotSetting.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSlotSetting.ForeColor = System.Drawing.Color.White
        Me.LabelSlotSetting.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelSlotSetting.Location = New System.Drawing.Point(24, 8)
        Me.LabelSlotSetting.Name = "LabelSlotSetting"
        Me.LabelSlotSetting.Size = New System.Drawing.Size(264, 24)
        Me.LabelSlotSetting.TabIndex = 39
        Me.LabelSlotSetting.Text = "Slot Setting"
        Me.LabelSlotSetting.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBoxSlotSetting
        '
        Me.PictureBoxSlotSetting.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PictureBoxSlotSetting.BackgroundImage = My.Resources.Resources.GreenMark
        Me.PictureBoxSlotSetting.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBoxSlotSetting.Location = New System.Drawing.Point(8, 14)
        Me.PictureBoxSlotSetting.Name = "PictureBoxSlotSetting"
        Me.PictureBoxSlotSetting.Size = New System.Drawing.Size(12, 11)
        Me.PictureBoxSlotSetting.TabIndex = 38
        Me.PictureBoxSlotSetting.TabStop = False
        '
        'PanelModuleSetting
        '
        Me.PanelModuleSetting.BackColor = System.Drawing.Color.Transparent
        Me.PanelModuleSetting.Controls.Add(Me.PanelModuleSlot8)
        Me.PanelModuleSetting.Controls.Add(Me.PanelModuleSlot7)
        Me.PanelModuleSetting.Controls.Add(Me.PanelModuleSlot6)
        Me.PanelModuleSetting.Controls.Add(Me.PanelModuleSlot5)
        Me.PanelModuleSetting.Controls.Add(Me.PanelModuleSlot4)
        Me.PanelModuleSetting.Controls.Add(Me.PanelModuleSlot3)
        Me.PanelModuleSetting.Controls.Add(Me.PanelModuleSlot2)
        Me.PanelModuleSetting.Controls.Add(Me.PanelModuleSlot1)
        Me.PanelModuleSetting.Controls.Add(Me.PictureBoxModuleSetting)
        Me.PanelModuleSetting.Controls.Add(Me.LabelModuleSetting)
        Me.PanelModuleSetting.Location = New System.Drawing.Point(5, 10)
        Me.PanelModuleSetting.Name = "PanelModuleSetting"
        Me.PanelModuleSetting.Size = New System.Drawing.Size(528, 91)
        Me.PanelModuleSetting.TabIndex = 99
        '
        'PanelModuleSlot8
        '
        Me.PanelModuleSlot8.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.PanelModuleSlot8.BackgroundImage = My.Resources.Resources.ButtonNo
        Me.PanelModuleSlot8.Controls.Add(Me.LabelModuleSlot8)
        Me.PanelModuleSlot8.Location = New System.Drawing.Point(456, 32)
        Me.PanelModuleSlot8.Name = "PanelModuleSlot8"
        Me.PanelModuleSlot8.Size = New System.Drawing.Size(64, 44)
        Me.PanelModuleSlot8.TabIndex = 28
        '
        'LabelModuleSlot8
        '
        Me.LabelModuleSlot8.AutoSize = True
        Me.LabelModuleSlot8.BackColor = System.Drawing.Color.Transparent
        Me.LabelModuleSlot8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelModuleSlot8.ForeColor = System.Drawing.Color.White
        Me.LabelModuleSlot8.Location = New System.Drawing.Point(5, 5)
        Me.LabelModuleSlot8.MaximumSize = New System.Drawing.Size(55, 30)
        Me.LabelModuleSlot8.MinimumSize = New System.Drawing.Size(55, 30)
        Me.LabelModuleSlot8.Name = "LabelModuleSlot8"
        Me.LabelModuleSlot8.Size = New System.Drawing.Size(55, 30)
        Me.LabelModuleSlot8.TabIndex = 0
        Me.LabelModuleSlot8.Text = "No.8       C-001"
        '
        'PanelModuleSlot7
        '
        Me.PanelModuleSlot7.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.PanelModuleSlot7.BackgroundImage = My.Resources.Resources.ButtonNo
        Me.PanelModuleSlot7.Controls.Add(Me.LabelModuleSlot7)
        Me.PanelModuleSlot7.Location = New System.Drawing.Point(392, 32)
        Me.PanelModuleSlot7.Name = "PanelModuleSlot7"
        Me.PanelModuleSlot7.Size = New System.Drawing.Size(64, 44)
        Me.PanelModuleSlot7.TabIndex = 27
        '
        'LabelModuleSlot7
        '
        Me.LabelModuleSlot7.AutoSize = True
        Me.LabelModuleSlot7.BackColor = System.Drawing.Color.Transparent
        Me.LabelModuleSlot7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelModuleSlot7.ForeColor = System.Drawing.Color.White
        Me.LabelModuleSlot7.Location = New System.Drawing.Point(5, 5)
        Me.LabelModuleSlot7.MaximumSize = New System.Drawing.Size(55, 30)
        Me.LabelModuleSlot7.MinimumSize = New System.Drawing.Size(55, 30)
        Me.LabelModuleSlot7.Name = "LabelModuleSlot7"
        Me.LabelModuleSlot7.Size = New System.Drawing.Size(55, 30)
        Me.LabelModuleSlot7.TabIndex = 0
        Me.LabelModuleSlot7.Text = "No.7       T-001"
        '
        'PanelModuleSlot6
        '
        Me.PanelModuleSlot6.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.PanelModuleSlot6.BackgroundImage = My.Resources.Resources.ButtonNo
        Me.PanelModuleSlot6.Controls.Add(Me.LabelModuleSlot6)
        Me.PanelModuleSlot6.Location = New System.Drawing.Point(328, 32)
        Me.PanelModuleSlot6.Name = "PanelModuleSlot6"
        Me.PanelModuleSlot6.Size = New System.Drawing.Size(64, 44)
        Me.PanelModuleSlot6.TabIndex = 26
        '
        'LabelModuleSlot6
        '
        Me.LabelModuleSlot6.AutoSize = True
        Me.LabelModuleSlot6.BackColor = System.Drawing.Color.Transparent
        Me.LabelModuleSlot6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelModuleSlot6.ForeColor = System.Drawing.Color.White
        Me.LabelModuleSlot6.Location = New System.Drawing.Point(5, 5)
        Me.LabelModuleSlot6.MaximumSize = New System.Drawing.Size(55, 30)
        Me.LabelModuleSlot6.MinimumSize = New System.Drawing.Size(55, 30)
        Me.LabelModuleSlot6.Name = "LabelModuleSlot6"
        Me.LabelModuleSlot6.Size = New System.Drawing.Size(55, 30)
        Me.LabelModuleSlot6.TabIndex = 0
        Me.LabelModuleSlot6.Text = "No.6       T-001"
        '
        'PanelModuleSlot5
        '
        Me.PanelModuleSlot5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.PanelModuleSlot5.BackgroundImage = My.Resources.Resources.ButtonNo
        Me.PanelModuleSlot5.Controls.Add(Me.LabelModuleSlot5)
        Me.PanelModuleSlot5.Location = New System.Drawing.Point(264, 32)
        Me.PanelModuleSlot5.Name = "PanelModuleSlot5"
        Me.PanelModuleSlot5.Size = New System.Drawing.Size(64, 44)
        Me.PanelModuleSlot5.TabIndex = 25
        '
        'LabelModuleSlot5
        '
        Me.LabelModuleSlot5.AutoSize = True
        Me.LabelModuleSlot5.BackColor = System.Drawing.Color.Transparent
        Me.LabelModuleSlot5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelModuleSlot5.ForeColor = System.Drawing.Color.White
        Me.LabelModuleSlot5.Location = New System.Drawing.Point(5, 5)
        Me.LabelModuleSlot5.MaximumSize = New System.Drawing.Size(55, 30)
        Me.LabelModuleSlot5.MinimumSize = New System.Drawing.Size(55, 30)
        Me.LabelModuleSlot5.Name = "LabelModuleSlot5"
        Me.LabelModuleSlot5.Size = New System.Drawing.Size(55, 30)
        Me.LabelModuleSlot5.TabIndex = 0
        Me.LabelModuleSlot5.Text = "No.5       T-001"
        '
        'PanelModuleSlot4
        '
        Me.PanelModuleSlot4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.PanelModuleSlot4.BackgroundImage = My.Resources.Resources.ButtonNo
        Me.PanelModuleSlot4.Controls.Add(Me.LabelModuleSlot4)
        Me.PanelModuleSlot4.Location = New System.Drawing.Point(200, 32)
        Me.PanelModuleSlot4.Name = "PanelModuleSlot4"
        Me.PanelModuleSlot4.Size = New System.Drawing.Size(64, 44)
        Me.PanelModuleSlot4.TabIndex = 24
        '
        'LabelModuleSlot4
        '
        Me.LabelModuleSlot4.AutoSize = True
        Me.LabelModuleSlot4.BackColor = System.Drawing.Color.Transparent
        Me.LabelModuleSlot4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelModuleSlot4.ForeColor = System.Drawing.Color.White
        Me.LabelModuleSlot4.Location = New System.Drawing.Point(5, 5)
        Me.LabelModuleSlot4.MaximumSize = New System.Drawing.Size(55, 30)
        Me.LabelModuleSlot4.MinimumSize = New System.Drawing.Size(55, 30)
        Me.LabelModuleSlot4.Name = "LabelModuleSlot4"
        Me.LabelModuleSlot4.Size = New System.Drawing.Size(55, 30)
        Me.LabelModuleSlot4.TabIndex = 0
        Me.LabelModuleSlot4.Text = "No.4       ZP-001"
        '
        'PanelModuleSlot3
        '
        Me.PanelModuleSlot3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.PanelModuleSlot3.BackgroundImage = My.Resources.Resources.ButtonNo
        Me.PanelModuleSlot3.Controls.Add(Me.LabelModuleSlot3)
        Me.PanelModuleSlot3.Location = New System.Drawing.Point(136, 32)
        Me.PanelModuleSlot3.Name = "PanelModuleSlot3"
        Me.PanelModuleSlot3.Size = New System.Drawing.Size(64, 44)
        Me.PanelModuleSlot3.TabIndex = 23
        '
        'LabelModuleSlot3
        '
        Me.LabelModuleSlot3.AutoSize = True
        Me.LabelModuleSlot3.BackColor = System.Drawing.Color.Transparent
        Me.LabelModuleSlot3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelModuleSlot3.ForeColor = System.Drawing.Color.White
        Me.LabelModuleSlot3.Location = New System.Drawing.Point(5, 5)
        Me.LabelModuleSlot3.MaximumSize = New System.Drawing.Size(55, 30)
        Me.LabelModuleSlot3.MinimumSize = New System.Drawing.Size(55, 30)
        Me.LabelModuleSlot3.Name = "LabelModuleSlot3"
        Me.LabelModuleSlot3.Size = New System.Drawing.Size(55, 30)
        Me.LabelModuleSlot3.TabIndex = 0
        Me.LabelModuleSlot3.Text = "No.3       AN-001"
        '
        'PanelModuleSlot2
        '
        Me.PanelModuleSlot2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.PanelModuleSlot2.BackgroundImage = My.Resources.Resources.ButtonNo
        Me.PanelModuleSlot2.Controls.Add(Me.LabelModuleSlot2)
        Me.PanelModuleSlot2.Location = New System.Drawing.Point(72, 32)
        Me.PanelModuleSlot2.Name = "PanelModuleSlot2"
        Me.PanelModuleSlot2.Size = New System.Drawing.Size(64, 44)
        Me.PanelModuleSlot2.TabIndex = 22
        '
        'LabelModuleSlot2
        '
        Me.LabelModuleSlot2.AutoSize = True
        Me.LabelModuleSlot2.BackColor = System.Drawing.Color.Transparent
        Me.LabelModuleSlot2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelModuleSlot2.ForeColor = System.Drawing.Color.White
        Me.LabelModuleSlot2.Location = New System.Drawing.Point(5, 5)
        Me.LabelModuleSlot2.MaximumSize = New System.Drawing.Size(55, 30)
        Me.LabelModuleSlot2.MinimumSize = New System.Drawing.Size(55, 30)
        Me.LabelModuleSlot2.Name = "LabelModuleSlot2"
        Me.LabelModuleSlot2.Size = New System.Drawing.Size(55, 30)
        Me.LabelModuleSlot2.TabIndex = 0
        Me.LabelModuleSlot2.Text = "No.2       D-001"
        '
        'PanelModuleSlot1
        '
        Me.PanelModuleSlot1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.PanelModuleSlot1.BackgroundImage = My.Resources.Resources.ButtonNo
        Me.PanelModuleSlot1.Controls.Add(Me.LabelModuleSlot1)
        Me.PanelModuleSlot1.Location = New System.Drawing.Point(8, 32)
        Me.PanelModuleSlot1.Name = "PanelModuleSlot1"
        Me.PanelModuleSlot1.Size = New System.Drawing.Size(64, 44)
        Me.PanelModuleSlot1.TabIndex = 21
        '
        'LabelModuleSlot1
        '
        Me.LabelModuleSlot1.AutoSize = True
        Me.LabelModuleSlot1.BackColor = System.Drawing.Color.Transparent
        Me.LabelModuleSlot1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelModuleSlot1.ForeColor = System.Drawing.Color.White
        Me.LabelModuleSlot1.Location = New System.Drawing.Point(5, 5)
        Me.LabelModuleSlot1.MaximumSize = New System.Drawing.Size(55, 30)
        Me.LabelModuleSlot1.MinimumSize = New System.Drawing.Size(55, 30)
        Me.LabelModuleSlot1.Name = "LabelModuleSlot1"
        Me.LabelModuleSlot1.Size = New System.Drawing.Size(55, 30)
        Me.LabelModuleSlot1.TabIndex = 0
        Me.LabelModuleSlot1.Text = "No.1       D-001"
        '
        'PictureBoxModuleSetting
        '
        Me.PictureBoxModuleSetting.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PictureBoxModuleSetting.BackgroundImage = My.Resources.Resources.BlueMark
        Me.PictureBoxModuleSetting.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBoxModuleSetting.Location = New System.Drawing.Point(8, 10)
        Me.PictureBoxModuleSetting.Name = "PictureBoxModuleSetting"
        Me.PictureBoxModuleSetting.Size = New System.Drawing.Size(12, 11)
        Me.PictureBoxModuleSetting.TabIndex = 14
        Me.PictureBoxModuleSetting.TabStop = False
        '
        'LabelModuleSetting
        '
        Me.LabelModuleSetting.BackColor = System.Drawing.Color.Transparent
        Me.LabelModuleSetting.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelModuleSetting.ForeColor = System.Drawing.Color.White
        Me.LabelModuleSetting.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelModuleSetting.Location = New System.Drawing.Point(24, 4)
        Me.LabelModuleSetting.Name = "LabelModuleSetting"
        Me.LabelModuleSetting.Size = New System.Drawing.Size(264, 24)
        Me.LabelModuleSetting.TabIndex = 20
        Me.LabelModuleSetting.Text = "Module Setting"
        Me.LabelModuleSetting.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'UserControlModuleSetting
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.BackColor = System.Drawing.Color.Black
        Me.BackgroundImage = My.Resources.Resources.back_10pix
        Me.Controls.Add(Me.PanelSlotSetting)
        Me.Controls.Add(Me.PanelModuleSetting)
        Me.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "UserControlModuleSetting"
        Me.Size = New System.Drawing.Size(820, 450)
        Me.PanelSlotSetting.ResumeLayout(False)
        Me.PanelSlotSetting.PerformLayout()
        Me.PanelSlot0.ResumeLayout(False)
        Me.PanelSlot3.ResumeLayout(False)
        Me.PanelSlot4.ResumeLayout(False)
        Me.PanelSlot2.ResumeLayout(False)
        Me.PanelSlot5.ResumeLayout(False)
        Me.PanelSlot1.ResumeLayout(False)
        Me.PanelSlot6.ResumeLayout(False)
        CType(Me.PictureBoxLink, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxName1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxName2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxModule, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelSlot7.ResumeLayout(False)
        Me.PanelSlot8.ResumeLayout(False)
        CType(Me.PictureBoxSlotSetting, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelModuleSetting.ResumeLayout(False)
        Me.PanelModuleSlot8.ResumeLayout(False)
        Me.PanelModuleSlot8.PerformLayout()
        Me.PanelModuleSlot7.ResumeLayout(False)
        Me.PanelModuleSlot7.PerformLayout()
        Me.PanelModuleSlot6.ResumeLayout(False)
        Me.PanelModuleSlot6.PerformLayout()
        Me.PanelModuleSlot5.ResumeLayout(False)
        Me.PanelModuleSlot5.PerformLayout()
        Me.PanelModuleSlot4.ResumeLayout(False)
        Me.PanelModuleSlot4.PerformLayout()
        Me.PanelModuleSlot3.ResumeLayout(False)
        Me.PanelModuleSlot3.PerformLayout()
        Me.PanelModuleSlot2.ResumeLayout(False)
        Me.PanelModuleSlot2.PerformLayout()
        Me.PanelModuleSlot1.ResumeLayout(False)
        Me.PanelModuleSlot1.PerformLayout()
        CType(Me.PictureBoxModuleSetting, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelSlotSetting As System.Windows.Forms.Panel
    Friend WithEvents TextBoxOutName2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxOutName1 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBoxOutLink1 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxOutLink4 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxOutLink3 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxOutLink2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxInLink4 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxInLink3 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxInLink2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxInLink1 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBoxOutName7 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxOutName8 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxOutName5 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxOutName6 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxOutName3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxOutName4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxInName7 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxInName8 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxInName5 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxInName6 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxInName3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxInName4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxInName1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxInName2 As System.Windows.Forms.TextBox
    Friend WithEvents PanelSlot0 As System.Windows.Forms.Panel
    Friend WithEvents LabelSlot0 As System.Windows.Forms.Label
    Friend WithEvents PanelSlot3 As System.Windows.Forms.Panel
    Friend WithEvents ComboBoxModule3 As System.Windows.Forms.ComboBox
    Friend WithEvents LabelSlot3 As System.Windows.Forms.Label
    Friend WithEvents LabelLink As System.Windows.Forms.Label
    Friend WithEvents LabelModule As System.Windows.Forms.Label
    Friend WithEvents LabelName1 As System.Windows.Forms.Label
    Friend WithEvents LabelName2 As System.Windows.Forms.Label
    Friend WithEvents PanelSlot4 As System.Windows.Forms.Panel
    Friend WithEvents ComboBoxModule4 As System.Windows.Forms.ComboBox
    Friend WithEvents LabelSlot4 As System.Windows.Forms.Label
    Friend WithEvents PanelSlot2 As System.Windows.Forms.Panel
    Friend WithEvents ComboBoxModule2 As System.Windows.Forms.ComboBox
    Friend WithEvents LabelSlot2 As System.Windows.Forms.Label
    Friend WithEvents PanelSlot5 As System.Windows.Forms.Panel
    Friend WithEvents ComboBoxModule5 As System.Windows.Forms.ComboBox
    Friend WithEvents LabelSlot5 As System.Windows.Forms.Label
    Friend WithEvents PanelSlot1 As System.Windows.Forms.Panel
    Friend WithEvents ComboBoxModule1 As System.Windows.Forms.ComboBox
    Friend WithEvents LabelSlot1 As System.Windows.Forms.Label
    Friend WithEvents PanelSlot6 As System.Windows.Forms.Panel
    Friend WithEvents ComboBoxModule6 As System.Windows.Forms.ComboBox
    Friend WithEvents LabelSlot6 As System.Windows.Forms.Label
    Friend WithEvents PictureBoxLink As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxName1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxName2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxModule As System.Windows.Forms.PictureBox
    Friend WithEvents PanelSlot7 As System.Windows.Forms.Panel
    Friend WithEvents ComboBoxModule7 As System.Windows.Forms.ComboBox
    Friend WithEvents LabelSlot7 As System.Windows.Forms.Label
    Friend WithEvents PanelSlot8 As System.Windows.Forms.Panel
    Friend WithEvents ComboBoxModule8 As System.Windows.Forms.ComboBox
    Friend WithEvents LabelSlot8 As System.Windows.Forms.Label
    Friend WithEvents LabelSlotSetting As System.Windows.Forms.Label
    Friend WithEvents PictureBoxSlotSetting As System.Windows.Forms.PictureBox
    Friend WithEvents PanelModuleSetting As System.Windows.Forms.Panel
    Friend WithEvents PictureBoxModuleSetting As System.Windows.Forms.PictureBox
    Friend WithEvents LabelModuleSetting As System.Windows.Forms.Label
    Friend WithEvents PanelModuleSlot1 As System.Windows.Forms.Panel
    Friend WithEvents LabelModuleSlot1 As System.Windows.Forms.Label
    Friend WithEvents PanelModuleSlot2 As System.Windows.Forms.Panel
    Friend WithEvents LabelModuleSlot2 As System.Windows.Forms.Label
    Friend WithEvents PanelModuleSlot4 As System.Windows.Forms.Panel
    Friend WithEvents LabelModuleSlot4 As System.Windows.Forms.Label
    Friend WithEvents PanelModuleSlot3 As System.Windows.Forms.Panel
    Friend WithEvents LabelModuleSlot3 As System.Windows.Forms.Label
    Friend WithEvents PanelModuleSlot7 As System.Windows.Forms.Panel
    Friend WithEvents LabelModuleSlot7 As System.Windows.Forms.Label
    Friend WithEvents PanelModuleSlot6 As System.Windows.Forms.Panel
    Friend WithEvents LabelModuleSlot6 As System.Windows.Forms.Label
    Friend WithEvents PanelModuleSlot5 As System.Windows.Forms.Panel
    Friend WithEvents LabelModuleSlot5 As System.Windows.Forms.Label
    Friend WithEvents PanelModuleSlot8 As System.Windows.Forms.Panel
    Friend WithEvents LabelModuleSlot8 As System.Windows.Forms.Label

End Class
