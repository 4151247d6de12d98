<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UserControlZm9013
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

    ' メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    ' Windows フォーム デザイナーを使用して変更できます。  
    ' コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UserControlZm9013))
        Me.PanelCh1 = New System.Windows.Forms.Panel
        Me.PanelCh1CIn = New System.Windows.Forms.Panel
        Me.PanelLine8 = New System.Windows.Forms.Panel
        Me.ButtonRmCrosspoint8 = New System.Windows.Forms.Button
        Me.LabelInOut8 = New System.Windows.Forms.Label
        Me.ComboBoxPointContact8 = New A9000M2.ExComboBox
        Me.ComboBoxSceneNo8 = New A9000M2.ExComboBox
        Me.ComboBoxCoutNo8 = New A9000M2.ExComboBox
        Me.ComboBoxFunction8 = New A9000M2.ExComboBox
        Me.LabelSwNo8 = New System.Windows.Forms.Label
        Me.PanelLine7 = New System.Windows.Forms.Panel
        Me.ButtonRmCrosspoint7 = New System.Windows.Forms.Button
        Me.LabelInOut7 = New System.Windows.Forms.Label
        Me.ComboBoxPointContact7 = New A9000M2.ExComboBox
        Me.ComboBoxCoutNo7 = New A9000M2.ExComboBox
        Me.ComboBoxSceneNo7 = New A9000M2.ExComboBox
        Me.ComboBoxFunction7 = New A9000M2.ExComboBox
        Me.LabelSwNo7 = New System.Windows.Forms.Label
        Me.PanelLine6 = New System.Windows.Forms.Panel
        Me.ButtonRmCrosspoint6 = New System.Windows.Forms.Button
        Me.LabelInOut6 = New System.Windows.Forms.Label
        Me.ComboBoxPointContact6 = New A9000M2.ExComboBox
        Me.ComboBoxCoutNo6 = New A9000M2.ExComboBox
        Me.ComboBoxSceneNo6 = New A9000M2.ExComboBox
        Me.ComboBoxFunction6 = New A9000M2.ExComboBox
        Me.LabelSwNo6 = New System.Windows.Forms.Label
        Me.PanelLine5 = New System.Windows.Forms.Panel
        Me.ButtonRmCrosspoint5 = New System.Windows.Forms.Button
        Me.LabelInOut5 = New System.Windows.Forms.Label
        Me.ComboBoxPointContact5 = New A9000M2.ExComboBox
        Me.ComboBoxCoutNo5 = New A9000M2.ExComboBox
        Me.ComboBoxFunction5 = New A9000M2.ExComboBox
        Me.ComboBoxSceneNo5 = New A9000M2.ExComboBox
        Me.LabelSwNo5 = New System.Windows.Forms.Label
        Me.PanelLine4 = New System.Windows.Forms.Panel
        Me.ButtonRmCrosspoint4 = New System.Windows.Forms.Button
        Me.LabelInOut4 = New System.Windows.Forms.Label
        Me.ComboBoxPointContact4 = New A9000M2.ExComboBox
        Me.ComboBoxSceneNo4 = New A9000M2.ExComboBox
        Me.ComboBoxCoutNo4 = New A9000M2.ExComboBox
        Me.ComboBoxFunction4 = New A9000M2.ExComboBox
        Me.LabelSwNo4 = New System.Windows.Forms.Label
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.PictureBox4 = New System.Windows.Forms.PictureBox
        Me.PanelLine3 = New System.Windows.Forms.Panel
        Me.ButtonRmCrosspoint3 = New System.Windows.Forms.Button
        Me.LabelInOut3 = New System.Windows.Forms.Label
        Me.ComboBoxPointContact3 = New A9000M2.ExComboBox
        Me.ComboBoxCoutNo3 = New A9000M2.ExComboBox
        Me.ComboBoxSceneNo3 = New A9000M2.ExComboBox
        Me.ComboBoxFunction3 = New A9000M2.ExComboBox
        Me.LabelSwNo3 = New System.Windows.Forms.Label
        Me.PanelLine2 = New System.Windows.Forms.Panel
        Me.ButtonRmCrosspoint2 = New System.Windows.Forms.Button
        Me.LabelInOut2 = New System.Windows.Forms.Label
        Me.ComboBoxPointContact2 = New A9000M2.ExComboBox
        Me.ComboBoxCoutNo2 = New A9000M2.ExComboBox
        Me.ComboBoxSceneNo2 = New A9000M2.ExComboBox
        Me.ComboBoxFunction2 = New A9000M2.ExComboBox
        Me.LabelSwNo2 = New System.Windows.Forms.Label
        Me.LabelFactorSelect = New System.Windows.Forms.Label
        Me.LabelAllocation = New System.Windows.Forms.Label
        Me.PanelLine1 = New System.Windows.Forms.Panel
        Me.ButtonRmCrosspoint1 = New System.Windows.Forms.Button
        Me.LabelInOut1 = New System.Windows.Forms.Label
        Me.ComboBoxPointContact1 = New A9000M2.ExComboBox
        Me.ComboBoxCoutNo1 = New A9000M2.ExComboBox
        Me.ComboBoxFunction1 = New A9000M2.ExComboBox
        Me.ComboBoxSceneNo1 = New A9000M2.ExComboBox
        Me.LabelSwNo1 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.LabelAdr = New System.Windows.Forms.Label
        Me.PictureBoxFig = New System.Windows.Forms.PictureBox
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.LabelTitle = New System.Windows.Forms.Label
        Me.PanelCh1.SuspendLayout()
        Me.PanelCh1CIn.SuspendLayout()
        Me.PanelLine8.SuspendLayout()
        Me.PanelLine7.SuspendLayout()
        Me.PanelLine6.SuspendLayout()
        Me.PanelLine5.SuspendLayout()
        Me.PanelLine4.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelLine3.SuspendLayout()
        Me.PanelLine2.SuspendLayout()
        Me.PanelLine1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.PictureBoxFig, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelCh1
        '
        Me.PanelCh1.BackgroundImage = My.Resources.RemoteGroupBack
        Me.PanelCh1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelCh1.Controls.Add(Me.PanelCh1CIn)
        Me.PanelCh1.Controls.Add(Me.GroupBox1)
        Me.PanelCh1.Controls.Add(Me.PictureBoxFig)
        Me.PanelCh1.Location = New System.Drawing.Point(15, 30)
        Me.PanelCh1.Name = "PanelCh1"
        Me.PanelCh1.Size = New System.Drawing.Size(735, 358)
        Me.PanelCh1.TabIndex = 92
        '
        'PanelCh1CIn
        '
        Me.PanelCh1CIn.BackColor = System.Drawing.Color.Transparent
        Me.PanelCh1CIn.Controls.Add(Me.PanelLine8)
        Me.PanelCh1CIn.Controls.Add(Me.PanelLine7)
        Me.PanelCh1CIn.Controls.Add(Me.PanelLine6)
        Me.PanelCh1CIn.Controls.Add(Me.PanelLine5)
        Me.PanelCh1CIn.Controls.Add(Me.PanelLine4)
        Me.PanelCh1CIn.Controls.Add(Me.PictureBox3)
        Me.PanelCh1CIn.Controls.Add(Me.PictureBox4)
        Me.PanelCh1CIn.Controls.Add(Me.PanelLine3)
        Me.PanelCh1CIn.Controls.Add(Me.PanelLine2)
        Me.PanelCh1CIn.Controls.Add(Me.LabelFactorSelect)
        Me.PanelCh1CIn.Controls.Add(Me.LabelAllocation)
        Me.PanelCh1CIn.Controls.Add(Me.PanelLine1)
        Me.PanelCh1CIn.Location = New System.Drawing.Point(247, 30)
        Me.PanelCh1CIn.Name = "PanelCh1CIn"
        Me.PanelCh1CIn.Size = New System.Drawing.Size(480, 298)
        Me.PanelCh1CIn.TabIndex = 84
        '
        'PanelLine8
        '
        Me.PanelLine8.BackgroundImage = My.Resources.ZmInLine2
        Me.PanelLine8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelLine8.Controls.Add(Me.ButtonRmCrosspoint8)
        Me.PanelLine8.Controls.Add(Me.LabelInOut8)
        Me.PanelLine8.Controls.Add(Me.ComboBoxPointContact8)
        Me.PanelLine8.Controls.Add(Me.ComboBoxSceneNo8)
        Me.PanelLine8.Controls.Add(Me.ComboBoxCoutNo8)
        Me.PanelLine8.Controls.Add(Me.ComboBoxFunction8)
        Me.PanelLine8.Controls.Add(Me.LabelSwNo8)
        Me.PanelLine8.Location = New System.Drawing.Point(5, 268)
        Me.PanelLine8.Name = "PanelLine8"
        Me.PanelLine8.Size = New System.Drawing.Size(470, 25)
        Me.PanelLine8.TabIndex = 8
        '
        'ButtonRmCrosspoint8
        '
        Me.ButtonRmCrosspoint8.BackColor = System.Drawing.Color.Transparent
        Me.ButtonRmCrosspoint8.BackgroundImage = CType(resources.GetObject("ButtonRmCrosspoint8.BackgroundImage"), System.Drawing.Image)
        Me.ButtonRmCrosspoint8.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ButtonRmCrosspoint8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonRmCrosspoint8.ForeColor = System.Drawing.Color.White
        Me.ButtonRmCrosspoint8.Location = New System.Drawing.Point(424, 3)
        Me.ButtonRmCrosspoint8.Name = "ButtonRmCrosspoint8"
        Me.ButtonRmCrosspoint8.Size = New System.Drawing.Size(17, 20)
        Me.ButtonRmCrosspoint8.TabIndex = 3
        Me.ButtonRmCrosspoint8.Text = "▼"
        Me.ButtonRmCrosspoint8.UseVisualStyleBackColor = False
        Me.ButtonRmCrosspoint8.Visible = False
        '
        'LabelInOut8
        '
        Me.LabelInOut8.AutoEllipsis = True
        Me.LabelInOut8.BackColor = System.Drawing.Color.White
        Me.LabelInOut8.Location = New System.Drawing.Point(250, 3)
        Me.LabelInOut8.MinimumSize = New System.Drawing.Size(163, 18)
        Me.LabelInOut8.Name = "LabelInOut8"
        Me.LabelInOut8.Size = New System.Drawing.Size(174, 18)
        Me.LabelInOut8.TabIndex = 2
        Me.LabelInOut8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelInOut8.Visible = False
        '
        'ComboBoxPointContact8
        '
        Me.ComboBoxPointContact8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxPointContact8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxPointContact8.ItemHeight = 14
        Me.ComboBoxPointContact8.Items.AddRange(New Object() {"LEVEL", "TOGGLE"})
        Me.ComboBoxPointContact8.Location = New System.Drawing.Point(250, 1)
        Me.ComboBoxPointContact8.Name = "ComboBoxPointContact8"
        Me.ComboBoxPointContact8.Size = New System.Drawing.Size(130, 22)
        Me.ComboBoxPointContact8.TabIndex = 2
        Me.ComboBoxPointContact8.Visible = False
        '
        'ComboBoxSceneNo8
        '
        Me.ComboBoxSceneNo8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxSceneNo8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxSceneNo8.Items.AddRange(New Object() {"LEVEL", "TOGGLE"})
        Me.ComboBoxSceneNo8.Location = New System.Drawing.Point(250, 1)
        Me.ComboBoxSceneNo8.Name = "ComboBoxSceneNo8"
        Me.ComboBoxSceneNo8.Size = New System.Drawing.Size(130, 22)
        Me.ComboBoxSceneNo8.TabIndex = 2
        Me.ComboBoxSceneNo8.Visible = False
        '
        'ComboBoxCoutNo8
        '
        Me.ComboBoxCoutNo8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxCoutNo8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxCoutNo8.ItemHeight = 14
        Me.ComboBoxCoutNo8.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32"})
        Me.ComboBoxCoutNo8.Location = New System.Drawing.Point(390, 1)
        Me.ComboBoxCoutNo8.Name = "ComboBoxCoutNo8"
        Me.ComboBoxCoutNo8.Size = New System.Drawing.Size(50, 22)
        Me.ComboBoxCoutNo8.TabIndex = 3
        Me.ComboBoxCoutNo8.Visible = False
        '
        'ComboBoxFunction8
        '
        Me.ComboBoxFunction8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxFunction8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxFunction8.ItemHeight = 14
        Me.ComboBoxFunction8.Items.AddRange(New Object() {"SCENE CHANGE", "CROSS POINT CHANGE", "PAGING SWITCH", "POINT CONTACT SWITCH"})
        Me.ComboBoxFunction8.Location = New System.Drawing.Point(65, 1)
        Me.ComboBoxFunction8.Name = "ComboBoxFunction8"
        Me.ComboBoxFunction8.Size = New System.Drawing.Size(175, 22)
        Me.ComboBoxFunction8.TabIndex = 1
        '
        'LabelSwNo8
        '
        Me.LabelSwNo8.BackColor = System.Drawing.Color.Transparent
        Me.LabelSwNo8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSwNo8.ForeColor = System.Drawing.Color.White
        Me.LabelSwNo8.Location = New System.Drawing.Point(18, 0)
        Me.LabelSwNo8.Name = "LabelSwNo8"
        Me.LabelSwNo8.Size = New System.Drawing.Size(45, 25)
        Me.LabelSwNo8.TabIndex = 0
        Me.LabelSwNo8.Text = "#08"
        Me.LabelSwNo8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelLine7
        '
        Me.PanelLine7.BackgroundImage = My.Resources.ZmInLine1
        Me.PanelLine7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelLine7.Controls.Add(Me.ButtonRmCrosspoint7)
        Me.PanelLine7.Controls.Add(Me.LabelInOut7)
        Me.PanelLine7.Controls.Add(Me.ComboBoxPointContact7)
        Me.PanelLine7.Controls.Add(Me.ComboBoxCoutNo7)
        Me.PanelLine7.Controls.Add(Me.ComboBoxSceneNo7)
        Me.PanelLine7.Controls.Add(Me.ComboBoxFunction7)
        Me.PanelLine7.Controls.Add(Me.LabelSwNo7)
        Me.PanelLine7.Location = New System.Drawing.Point(5, 234)
        Me.PanelLine7.Name = "PanelLine7"
        Me.PanelLine7.Size = New System.Drawing.Size(470, 25)
        Me.PanelLine7.TabIndex = 7
        '
        'ButtonRmCrosspoint7
        '
        Me.ButtonRmCrosspoint7.BackColor = System.Drawing.Color.Transparent
        Me.ButtonRmCrosspoint7.BackgroundImage = CType(resources.GetObject("ButtonRmCrosspoint7.BackgroundImage"), System.Drawing.Image)
        Me.ButtonRmCrosspoint7.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ButtonRmCrosspoint7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonRmCrosspoint7.ForeColor = System.Drawing.Color.White
        Me.ButtonRmCrosspoint7.Location = New System.Drawing.Point(424, 3)
        Me.ButtonRmCrosspoint7.Name = "ButtonRmCrosspoint7"
        Me.ButtonRmCrosspoint7.Size = New System.Drawing.Size(17, 20)
        Me.ButtonRmCrosspoint7.TabIndex = 3
        Me.ButtonRmCrosspoint7.Text = "▼"
        Me.ButtonRmCrosspoint7.UseVisualStyleBackColor = False
        Me.ButtonRmCrosspoint7.Visible = False
        '
        'LabelInOut7
        '
        Me.LabelInOut7.AutoEllipsis = True
        Me.LabelInOut7.BackColor = System.Drawing.Color.White
        Me.LabelInOut7.Location = New System.Drawing.Point(250, 3)
        Me.LabelInOut7.MinimumSize = New System.Drawing.Size(163, 18)
        Me.LabelInOut7.Name = "LabelInOut7"
        Me.LabelInOut7.Size = New System.Drawing.Size(174, 18)
        Me.LabelInOut7.TabIndex = 2
        Me.LabelInOut7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelInOut7.Visible = False
        '
        'ComboBoxPointContact7
        '
        Me.ComboBoxPointContact7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxPointContact7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxPointContact7.ItemHeight = 14
        Me.ComboBoxPointContact7.Items.AddRange(New Object() {"LEVEL", "TOGGLE"})
        Me.ComboBoxPointContact7.Location = New System.Drawing.Point(250, 1)
        Me.ComboBoxPointContact7.Name = "ComboBoxPointContact7"
        Me.ComboBoxPointContact7.Size = New System.Drawing.Size(130, 22)
        Me.ComboBoxPointContact7.TabIndex = 2
        Me.ComboBoxPointContact7.Visible = False
        '
        'ComboBoxCoutNo7
        '
        Me.ComboBoxCoutNo7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxCoutNo7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxCoutNo7.ItemHeight = 14
        Me.ComboBoxCoutNo7.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32"})
        Me.ComboBoxCoutNo7.Location = New System.Drawing.Point(390, 1)
        Me.ComboBoxCoutNo7.Name = "ComboBoxCoutNo7"
        Me.ComboBoxCoutNo7.Size = New System.Drawing.Size(50, 22)
        Me.ComboBoxCoutNo7.TabIndex = 3
        Me.ComboBoxCoutNo7.Visible = False
        '
        'ComboBoxSceneNo7
        '
        Me.ComboBoxSceneNo7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxSceneNo7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxSceneNo7.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32"})
        Me.ComboBoxSceneNo7.Location = New System.Drawing.Point(250, 1)
        Me.ComboBoxSceneNo7.Name = "ComboBoxSceneNo7"
        Me.ComboBoxSceneNo7.Size = New System.Drawing.Size(130, 22)
        Me.ComboBoxSceneNo7.TabIndex = 2
        Me.ComboBoxSceneNo7.Visible = False
        '
        'ComboBoxFunction7
        '
        Me.ComboBoxFunction7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxFunction7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxFunction7.Items.AddRange(New Object() {"SCENE CHANGE", "CROSS POINT CHANGE", "PAGING SWITCH", "POINT CONTACT SWITCH"})
        Me.ComboBoxFunction7.Location = New System.Drawing.Point(65, 1)
        Me.ComboBoxFunction7.Name = "ComboBoxFunction7"
        Me.ComboBoxFunction7.Size = New System.Drawing.Size(175, 22)
        Me.ComboBoxFunction7.TabIndex = 1
        '
        'LabelSwNo7
        '
        Me.LabelSwNo7.BackColor = System.Drawing.Color.Transparent
        Me.LabelSwNo7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSwNo7.ForeColor = System.Drawing.Color.White
        Me.LabelSwNo7.Location = New System.Drawing.Point(18, 0)
        Me.LabelSwNo7.Name = "LabelSwNo7"
        Me.LabelSwNo7.Size = New System.Drawing.Size(45, 25)
        Me.LabelSwNo7.TabIndex = 0
        Me.LabelSwNo7.Text = "#07"
        Me.LabelSwNo7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelLine6
        '
        Me.PanelLine6.BackgroundImage = My.Resources.ZmInLine2
        Me.PanelLine6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelLine6.Controls.Add(Me.ButtonRmCrosspoint6)
        Me.PanelLine6.Controls.Add(Me.LabelInOut6)
        Me.PanelLine6.Controls.Add(Me.ComboBoxPointContact6)
        Me.PanelLine6.Controls.Add(Me.ComboBoxCoutNo6)
        Me.PanelLine6.Controls.Add(Me.ComboBoxSceneNo6)
        Me.PanelLine6.Controls.Add(Me.ComboBoxFunction6)
        Me.PanelLine6.Controls.Add(Me.LabelSwNo6)
        Me.PanelLine6.Location = New System.Drawing.Point(5, 200)
        Me.PanelLine6.Name = "PanelLine6"
        Me.PanelLine6.Size = New System.Drawing.Size(470, 25)
        Me.PanelLine6.TabIndex = 6
        '
        'ButtonRmCrosspoint6
        '
        Me.ButtonRmCrosspoint6.BackColor = System.Drawing.Color.Transparent
        Me.ButtonRmCrosspoint6.BackgroundImage = CType(resources.GetObject("ButtonRmCrosspoint6.BackgroundImage"), System.Drawing.Image)
        Me.ButtonRmCrosspoint6.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ButtonRmCrosspoint6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonRmCrosspoint6.ForeColor = System.Drawing.Color.White
        Me.ButtonRmCrosspoint6.Location = New System.Drawing.Point(424, 3)
        Me.ButtonRmCrosspoint6.Name = "ButtonRmCrosspoint6"
        Me.ButtonRmCrosspoint6.Size = New System.Drawing.Size(17, 20)
        Me.ButtonRmCrosspoint6.TabIndex = 3
        Me.ButtonRmCrosspoint6.Text = "▼"
        Me.ButtonRmCrosspoint6.UseVisualStyleBackColor = False
        Me.ButtonRmCrosspoint6.Visible = False
        '
        'LabelInOut6
        '
        Me.LabelInOut6.AutoEllipsis = True
        Me.LabelInOut6.BackColor = System.Drawing.Color.White
        Me.LabelInOut6.Location = New System.Drawing.Point(250, 3)
        Me.LabelInOut6.MinimumSize = New System.Drawing.Size(163, 18)
        Me.LabelInOut6.Name = "LabelInOut6"
        Me.LabelInOut6.Size = New System.Drawing.Size(174, 18)
        Me.LabelInOut6.TabIndex = 2
        Me.LabelInOut6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelInOut6.Visible = False
        '
        'ComboBoxPointContact6
        '
        Me.ComboBoxPointContact6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxPointContact6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxPointContact6.ItemHeight = 14
        Me.ComboBoxPointContact6.Items.AddRange(New Object() {"LEVEL", "TOGGLE"})
        Me.ComboBoxPointContact6.Location = New System.Drawing.Point(250, 1)
        Me.ComboBoxPointContact6.Name = "ComboBoxPointContact6"
        Me.ComboBoxPointContact6.Size = New System.Drawing.Size(130, 22)
        Me.ComboBoxPointContact6.TabIndex = 2
        Me.ComboBoxPointContact6.Visible = False
        '
        'ComboBoxCoutNo6
        '
        Me.ComboBoxCoutNo6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxCoutNo6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxCoutNo6.ItemHeight = 14
        Me.ComboBoxCoutNo6.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32"})
        Me.ComboBoxCoutNo6.Location = New System.Drawing.Point(390, 1)
        Me.ComboBoxCoutNo6.Name = "ComboBoxCoutNo6"
        Me.ComboBoxCoutNo6.Size = New System.Drawing.Size(50, 22)
        Me.ComboBoxCoutNo6.TabIndex = 3
        Me.ComboBoxCoutNo6.Visible = False
        '
        'ComboBoxSceneNo6
        '
        Me.ComboBoxSceneNo6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxSceneNo6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxSceneNo6.Items.AddRange(New Object() {"IN1 OUT1", "IN1 OUT2", "IN1 OUT3", "IN1 OUT4", "IN1 OUT5", "IN1 OUT6", "IN1 OUT7", "IN1 OUT8", "IN2 OUT1", "IN2 OUT2", "IN2 OUT3", "IN2 OUT4", "IN2 OUT5", "IN2 OUT6", "IN2 OUT7", "IN2 OUT8", "IN3 OUT1", "IN3 OUT2", "IN3 OUT3", "IN3 OUT4", "IN3 OUT5", "IN3 OUT6", "IN3 OUT7", "IN3 OUT8", "IN4 OUT1", "IN4 OUT2", "IN4 OUT3", "IN4 OUT4", "IN4 OUT5", "IN4 OUT6", "IN4 OUT7" & _
                    "", "IN4 OUT8", "IN5 OUT1", "IN5 OUT2", "IN5 OUT3", "IN5 OUT4", "IN5 OUT5", "IN5 OUT6", "IN5 OUT7", "IN5 OUT8", "IN6 OUT1", "IN6 OUT2", "IN6 OUT3", "IN6 OUT4", "IN6 OUT5", "IN6 OUT6", "IN6 OUT7", "IN6 OUT8", "IN7 OUT1", "IN7 OUT2", "IN7 OUT3", "IN7 OUT4", "IN7 OUT5", "IN7 OUT6", "IN7 OUT7", "IN7 OUT8", "IN8 OUT1", "IN8 OUT2", "IN8 OUT3", "IN8 OUT4", "IN8 OUT5", "IN8 OUT6", "IN8 OUT7", "IN8 OUT8"})
        Me.ComboBoxSceneNo6.Location = New System.Drawing.Point(250, 1)
        Me.ComboBoxSceneNo6.Name = "ComboBoxSceneNo6"
        Me.ComboBoxSceneNo6.Size = New System.Drawing.Size(130, 22)
        Me.ComboBoxSceneNo6.TabIndex = 2
        Me.ComboBoxSceneNo6.Visible = False
        '
        'ComboBoxFunction6
        '
        Me.ComboBoxFunction6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxFunction6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxFunction6.Items.AddRange(New Object() {"SCENE CHANGE", "CROSS POINT CHANGE", "PAGING SWITCH", "POINT CONTACT SWITCH"})
        Me.ComboBoxFunction6.Location = New System.Drawing.Point(65, 1)
        Me.ComboBoxFunction6.Name = "ComboBoxFunction6"
        Me.ComboBoxFunction6.Size = New System.Drawing.Size(175, 22)
        Me.ComboBoxFunction6.TabIndex = 1
        '
        'LabelSwNo6
        '
        Me.LabelSwNo6.BackColor = System.Drawing.Color.Transparent
        Me.LabelSwNo6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSwNo6.ForeColor = System.Drawing.Color.White
        Me.LabelSwNo6.Location = New System.Drawing.Point(18, 0)
        Me.LabelSwNo6.Name = "LabelSwNo6"
        Me.LabelSwNo6.Size = New System.Drawing.Size(45, 25)
        Me.LabelSwNo6.TabIndex = 0
        Me.LabelSwNo6.Text = "#06"
        Me.LabelSwNo6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelLine5
        '
        Me.PanelLine5.BackgroundImage = My.Resources.ZmInLine1
        Me.PanelLine5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelLine5.Controls.Add(Me.ButtonRmCrosspoint5)
        Me.PanelLine5.Controls.Add(Me.LabelInOut5)
        Me.PanelLine5.Controls.Add(Me.ComboBoxPointContact5)
        Me.PanelLine5.Controls.Add(Me.ComboBoxCoutNo5)
        Me.PanelLine5.Controls.Add(Me.ComboBoxFunction5)
        Me.PanelLine5.Controls.Add(Me.ComboBoxSceneNo5)
        Me.PanelLine5.Controls.Add(Me.LabelSwNo5)
        Me.PanelLine5.Location = New System.Drawing.Point(5, 166)
        Me.PanelLine5.Name = "PanelLine5"
        Me.PanelLine5.Size = New System.Drawing.Size(470, 25)
        Me.PanelLine5.TabIndex = 5
        '
        'ButtonRmCrosspoint5
        '
        Me.ButtonRmCrosspoint5.BackColor = System.Drawing.Color.Transparent
        Me.ButtonRmCrosspoint5.BackgroundImage = CType(resources.GetObject("ButtonRmCrosspoint5.BackgroundImage"), System.Drawing.Image)
        Me.ButtonRmCrosspoint5.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ButtonRmCrosspoint5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonRmCrosspoint5.ForeColor = System.Drawing.Color.White
        Me.ButtonRmCrosspoint5.Location = New System.Drawing.Point(424, 3)
        Me.ButtonRmCrosspoint5.Name = "ButtonRmCrosspoint5"
        Me.ButtonRmCrosspoint5.Size = New System.Drawing.Size(17, 20)
        Me.ButtonRmCrosspoint5.TabIndex = 3
        Me.ButtonRmCrosspoint5.Text = "▼"
        Me.ButtonRmCrosspoint5.UseVisualStyleBackColor = False
        Me.ButtonRmCrosspoint5.Visible = False
        '
        'LabelInOut5
        '
        Me.LabelInOut5.AutoEllipsis = True
        Me.LabelInOut5.BackColor = System.Drawing.Color.White
        Me.LabelInOut5.Location = New System.Drawing.Point(250, 3)
        Me.LabelInOut5.MinimumSize = New System.Drawing.Size(163, 18)
        Me.LabelInOut5.Name = "LabelInOut5"
        Me.LabelInOut5.Size = New System.Drawing.Size(174, 18)
        Me.LabelInOut5.TabIndex = 2
        Me.LabelInOut5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelInOut5.Visible = False
        '
        'ComboBoxPointContact5
        '
        Me.ComboBoxPointContact5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxPointContact5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxPointContact5.ItemHeight = 14
        Me.ComboBoxPointContact5.Items.AddRange(New Object() {"LEVEL", "TOGGLE"})
        Me.ComboBoxPointContact5.Location = New System.Drawing.Point(250, 1)
        Me.ComboBoxPointContact5.Name = "ComboBoxPointContact5"
        Me.ComboBoxPointContact5.Size = New System.Drawing.Size(130, 22)
        Me.ComboBoxPointContact5.TabIndex = 2
        Me.ComboBoxPointContact5.Visible = False
        '
        'ComboBoxCoutNo5
        '
        Me.ComboBoxCoutNo5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxCoutNo5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxCoutNo5.ItemHeight = 14
        Me.ComboBoxCoutNo5.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32"})
        Me.ComboBoxCoutNo5.Location = New System.Drawing.Point(390, 1)
        Me.ComboBoxCoutNo5.Name = "ComboBoxCoutNo5"
        Me.ComboBoxCoutNo5.Size = New System.Drawing.Size(50, 22)
        Me.ComboBoxCoutNo5.TabIndex = 3
        Me.ComboBoxCoutNo5.Visible = False
        '
        'ComboBoxFunction5
        '
        Me.ComboBoxFunction5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxFunction5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxFunction5.Items.AddRange(New Object() {"SCENE CHANGE", "CROSS POINT CHANGE", "PAGING SWITCH", "POINT CONTACT SWITCH"})
        Me.ComboBoxFunction5.Location = New System.Drawing.Point(65, 1)
        Me.ComboBoxFunction5.Name = "ComboBoxFunction5"
        Me.ComboBoxFunction5.Size = New System.Drawing.Size(175, 22)
        Me.ComboBoxFunction5.TabIndex = 1
        '
        'ComboBoxSceneNo5
        '
        Me.ComboBoxSceneNo5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxSceneNo5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxSceneNo5.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32"})
        Me.ComboBoxSceneNo5.Location = New System.Drawing.Point(250, 1)
        Me.ComboBoxSceneNo5.Name = "ComboBoxSceneNo5"
        Me.ComboBoxSceneNo5.Size = New System.Drawing.Size(130, 22)
        Me.ComboBoxSceneNo5.TabIndex = 2
        Me.ComboBoxSceneNo5.Visible = False
        '
        'LabelSwNo5
        '
        Me.LabelSwNo5.BackColor = System.Drawing.Color.Transparent
        Me.LabelSwNo5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSwNo5.ForeColor = System.Drawing.Color.White
        Me.LabelSwNo5.Location = New System.Drawing.Point(18, 0)
        Me.LabelSwNo5.Name = "LabelSwNo5"
        Me.LabelSwNo5.Size = New System.Drawing.Size(45, 25)
        Me.LabelSwNo5.TabIndex = 0
        Me.LabelSwNo5.Text = "#05"
        Me.LabelSwNo5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelLine4
        '
        Me.PanelLine4.BackgroundImage = My.Resources.ZmInLine2
        Me.PanelLine4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelLine4.Controls.Add(Me.ButtonRmCrosspoint4)
        Me.PanelLine4.Controls.Add(Me.LabelInOut4)
        Me.PanelLine4.Controls.Add(Me.ComboBoxPointContact4)
        Me.PanelLine4.Controls.Add(Me.ComboBoxSceneNo4)
        Me.PanelLine4.Controls.Add(Me.ComboBoxCoutNo4)
        Me.PanelLine4.Controls.Add(Me.ComboBoxFunction4)
        Me.PanelLine4.Controls.Add(Me.LabelSwNo4)
        Me.PanelLine4.Location = New System.Drawing.Point(5, 132)
        Me.PanelLine4.Name = "PanelLine4"
        Me.PanelLine4.Size = New System.Drawing.Size(470, 25)
        Me.PanelLine4.TabIndex = 4
        '
        'ButtonRmCrosspoint4
        '
        Me.ButtonRmCrosspoint4.BackColor = System.Drawing.Color.Transparent
        Me.ButtonRmCrosspoint4.BackgroundImage = CType(resources.GetObject("ButtonRmCrosspoint4.BackgroundImage"), System.Drawing.Image)
        Me.ButtonRmCrosspoint4.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ButtonRmCrosspoint4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonRmCrosspoint4.ForeColor = System.Drawing.Color.White
        Me.ButtonRmCrosspoint4.Location = New System.Drawing.Point(424, 3)
        Me.ButtonRmCrosspoint4.Name = "ButtonRmCrosspoint4"
        Me.ButtonRmCrosspoint4.Size = New System.Drawing.Size(17, 20)
        Me.ButtonRmCrosspoint4.TabIndex = 3
        Me.ButtonRmCrosspoint4.Text = "▼"
        Me.ButtonRmCrosspoint4.UseVisualStyleBackColor = False
        Me.ButtonRmCrosspoint4.Visible = False
        '
        'LabelInOut4
        '
        Me.LabelInOut4.AutoEllipsis = True
        Me.LabelInOut4.BackColor = System.Drawing.Color.White
        Me.LabelInOut4.Location = New System.Drawing.Point(250, 3)
        Me.LabelInOut4.MinimumSize = New System.Drawing.Size(163, 18)
        Me.LabelInOut4.Name = "LabelInOut4"
        Me.LabelInOut4.Size = New System.Drawing.Size(174, 18)
        Me.LabelInOut4.TabIndex = 2
        Me.LabelInOut4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelInOut4.Visible = False
        '
        'ComboBoxPointContact4
        '
        Me.ComboBoxPointContact4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxPointContact4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxPointContact4.ItemHeight = 14
        Me.ComboBoxPointContact4.Items.AddRange(New Object() {"LEVEL", "TOGGLE"})
        Me.ComboBoxPointContact4.Location = New System.Drawing.Point(250, 1)
        Me.ComboBoxPointContact4.Name = "ComboBoxPointContact4"
        Me.ComboBoxPointContact4.Size = New System.Drawing.Size(130, 22)
        Me.ComboBoxPointContact4.TabIndex = 2
        Me.ComboBoxPointContact4.Visible = False
        '
        'ComboBoxSceneNo4
        '
        Me.ComboBoxSceneNo4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxSceneNo4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxSceneNo4.Items.AddRange(New Object() {"LEVEL", "TOGGLE"})
        Me.ComboBoxSceneNo4.Location = New System.Drawing.Point(250, 1)
        Me.ComboBoxSceneNo4.Name = "ComboBoxSceneNo4"
        Me.ComboBoxSceneNo4.Size = New System.Drawing.Size(130, 22)
        Me.ComboBoxSceneNo4.TabIndex = 2
        Me.ComboBoxSceneNo4.Visible = False
        '
        'ComboBoxCoutNo4
        '
        Me.ComboBoxCoutNo4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxCoutNo4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxCoutNo4.ItemHeight = 14
        Me.ComboBoxCoutNo4.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32"})
        Me.ComboBoxCoutNo4.Location = New System.Drawing.Point(390, 1)
        Me.ComboBoxCoutNo4.Name = "ComboBoxCoutNo4"
        Me.ComboBoxCoutNo4.Size = New System.Drawing.Size(50, 22)
        Me.ComboBoxCoutNo4.TabIndex = 3
        Me.ComboBoxCoutNo4.Visible = False
        '
        'ComboBoxFunction4
        '
        Me.ComboBoxFunction4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxFunction4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxFunction4.ItemHeight = 14
        Me.ComboBoxFunction4.Items.AddRange(New Object() {"SCENE CHANGE", "CROSS POINT CHANGE", "PAGING SWITCH", "POINT CONTACT SWITCH"})
        Me.ComboBoxFunction4.Location = New System.Drawing.Point(65, 1)
        Me.ComboBoxFunction4.Name = "ComboBoxFunction4"
        Me.ComboBoxFunction4.Size = New System.Drawing.Size(175, 22)
        Me.ComboBoxFunction4.TabIndex = 1
        '
        'LabelSwNo4
        '
        Me.LabelSwNo4.BackColor = System.Drawing.Color.Transparent
        Me.LabelSwNo4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSwNo4.ForeColor = System.Drawing.Color.White
        Me.LabelSwNo4.Location = New System.Drawing.Point(18, 0)
        Me.LabelSwNo4.Name = "LabelSwNo4"
        Me.LabelSwNo4.Size = New System.Drawing.Size(45, 25)
        Me.LabelSwNo4.TabIndex = 0
        Me.LabelSwNo4.Text = "#04"
        Me.LabelSwNo4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox3
        '
        Me.PictureBox3.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox3.BackgroundImage = My.Resources.PointMark_GrayBack
        Me.PictureBox3.Location = New System.Drawing.Point(73, 15)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(10, 9)
        Me.PictureBox3.TabIndex = 58
        Me.PictureBox3.TabStop = False
        '
        'PictureBox4
        '
        Me.PictureBox4.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox4.BackgroundImage = My.Resources.PointMark_GrayBack
        Me.PictureBox4.Location = New System.Drawing.Point(258, 15)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(10, 9)
        Me.PictureBox4.TabIndex = 58
        Me.PictureBox4.TabStop = False
        '
        'PanelLine3
        '
        Me.PanelLine3.BackgroundImage = My.Resources.ZmInLine1
        Me.PanelLine3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelLine3.Controls.Add(Me.ButtonRmCrosspoint3)
        Me.PanelLine3.Controls.Add(Me.LabelInOut3)
        Me.PanelLine3.Controls.Add(Me.ComboBoxPointContact3)
        Me.PanelLine3.Controls.Add(Me.ComboBoxCoutNo3)
        Me.PanelLine3.Controls.Add(Me.ComboBoxSceneNo3)
        Me.PanelLine3.Controls.Add(Me.ComboBoxFunction3)
        Me.PanelLine3.Controls.Add(Me.LabelSwNo3)
        Me.PanelLine3.Location = New System.Drawing.Point(5, 98)
        Me.PanelLine3.Name = "PanelLine3"
        Me.PanelLine3.Size = New System.Drawing.Size(470, 25)
        Me.PanelLine3.TabIndex = 3
        '
        'ButtonRmCrosspoint3
        '
        Me.ButtonRmCrosspoint3.BackColor = System.Drawing.Color.Transparent
        Me.ButtonRmCrosspoint3.BackgroundImage = CType(resources.GetObject("ButtonRmCrosspoint3.BackgroundImage"), System.Drawing.Image)
        Me.ButtonRmCrosspoint3.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ButtonRmCrosspoint3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonRmCrosspoint3.ForeColor = System.Drawing.Color.White
        Me.ButtonRmCrosspoint3.Location = New System.Drawing.Point(424, 3)
        Me.ButtonRmCrosspoint3.Name = "ButtonRmCrosspoint3"
        Me.ButtonRmCrosspoint3.Size = New System.Drawing.Size(17, 20)
        Me.ButtonRmCrosspoint3.TabIndex = 3
        Me.ButtonRmCrosspoint3.Text = "▼"
        Me.ButtonRmCrosspoint3.UseVisualStyleBackColor = False
        Me.ButtonRmCrosspoint3.Visible = False
        '
        'LabelInOut3
        '
        Me.LabelInOut3.AutoEllipsis = True
        Me.LabelInOut3.BackColor = System.Drawing.Color.White
        Me.LabelInOut3.Location = New System.Drawing.Point(250, 3)
        Me.LabelInOut3.MinimumSize = New System.Drawing.Size(163, 18)
        Me.LabelInOut3.Name = "LabelInOut3"
        Me.LabelInOut3.Size = New System.Drawing.Size(174, 18)
        Me.LabelInOut3.TabIndex = 2
        Me.LabelInOut3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelInOut3.Visible = False
        '
        'ComboBoxPointContact3
        '
        Me.ComboBoxPointContact3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxPointContact3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxPointContact3.ItemHeight = 14
        Me.ComboBoxPointContact3.Items.AddRange(New Object() {"LEVEL", "TOGGLE"})
        Me.ComboBoxPointContact3.Location = New System.Drawing.Point(250, 1)
        Me.ComboBoxPointContact3.Name = "ComboBoxPointContact3"
        Me.ComboBoxPointContact3.Size = New System.Drawing.Size(130, 22)
        Me.ComboBoxPointContact3.TabIndex = 2
        Me.ComboBoxPointContact3.Visible = False
        '
        'ComboBoxCoutNo3
        '
        Me.ComboBoxCoutNo3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxCoutNo3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxCoutNo3.ItemHeight = 14
        Me.ComboBoxCoutNo3.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32"})
        Me.ComboBoxCoutNo3.Location = New System.Drawing.Point(390, 1)
        Me.ComboBoxCoutNo3.Name = "ComboBoxCoutNo3"
        Me.ComboBoxCoutNo3.Size = New System.Drawing.Size(50, 22)
        Me.ComboBoxCoutNo3.TabIndex = 3
        Me.ComboBoxCoutNo3.Visible = False
        '
        'ComboBoxSceneNo3
        '
        Me.ComboBoxSceneNo3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxSceneNo3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxSceneNo3.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32"})
        Me.ComboBoxSceneNo3.Location = New System.Drawing.Point(250, 1)
        Me.ComboBoxSceneNo3.Name = "ComboBoxSceneNo3"
        Me.ComboBoxSceneNo3.Size = New System.Drawing.Size(130, 22)
        Me.ComboBoxSceneNo3.TabIndex = 2
        Me.ComboBoxSceneNo3.Visible = False
        '
        'ComboBoxFunction3
        '
        Me.ComboBoxFunction3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxFunction3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxFunction3.Items.AddRange(New Object() {"SCENE CHANGE", "CROSS POINT CHANGE", "PAGING SWITCH", "POINT CONTACT SWITCH"})
        Me.ComboBoxFunction3.Location = New System.Drawing.Point(65, 1)
        Me.ComboBoxFunction3.Name = "ComboBoxFunction3"
        Me.ComboBoxFunction3.Size = New System.Drawing.Size(175, 22)
        Me.ComboBoxFunction3.TabIndex = 1
        '
        'LabelSwNo3
        '
        Me.LabelSwNo3.BackColor = System.Drawing.Color.Transparent
        Me.LabelSwNo3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSwNo3.ForeColor = System.Drawing.Color.White
        Me.LabelSwNo3.Location = New System.Drawing.Point(18, 0)
        Me.LabelSwNo3.Name = "LabelSwNo3"
        Me.LabelSwNo3.Size = New System.Drawing.Size(45, 25)
        Me.LabelSwNo3.TabIndex = 0
        Me.LabelSwNo3.Text = "#03"
        Me.LabelSwNo3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelLine2
        '
        Me.PanelLine2.BackgroundImage = My.Resources.ZmInLine2
        Me.PanelLine2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelLine2.Controls.Add(Me.ButtonRmCrosspoint2)
        Me.PanelLine2.Controls.Add(Me.LabelInOut2)
        Me.PanelLine2.Controls.Add(Me.ComboBoxPointContact2)
        Me.PanelLine2.Controls.Add(Me.ComboBoxCoutNo2)
        Me.PanelLine2.Controls.Add(Me.ComboBoxSceneNo2)
        Me.PanelLine2.Controls.Add(Me.ComboBoxFunction2)
        Me.PanelLine2.Controls.Add(Me.LabelSwNo2)
        Me.PanelLine2.Location = New System.Drawing.Point(5, 64)
        Me.PanelLine2.Name = "PanelLine2"
        Me.PanelLine2.Size = New System.Drawing.Size(470, 25)
        Me.PanelLine2.TabIndex = 2
        '
        'ButtonRmCrosspoint2
        '
        Me.ButtonRmCrosspoint2.BackColor = System.Drawing.Color.Transparent
        Me.ButtonRmCrosspoint2.BackgroundImage = CType(resources.GetObject("ButtonRmCrosspoint2.BackgroundImage"), System.Drawing.Image)
        Me.ButtonRmCrosspoint2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ButtonRmCrosspoint2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonRmCrosspoint2.ForeColor = System.Drawing.Color.White
        Me.ButtonRmCrosspoint2.Location = New System.Drawing.Point(424, 3)
        Me.ButtonRmCrosspoint2.Name = "ButtonRmCrosspoint2"
        Me.ButtonRmCrosspoint2.Size = New System.Drawing.Size(17, 20)
        Me.ButtonRmCrosspoint2.TabIndex = 3
        Me.ButtonRmCrosspoint2.Text = "▼"
        Me.ButtonRmCrosspoint2.UseVisualStyleBackColor = False
        Me.ButtonRmCrosspoint2.Visible = False
        '
        'LabelInOut2
        '
        Me.LabelInOut2.AutoEllipsis = True
        Me.LabelInOut2.BackColor = System.Drawing.Color.White
        Me.LabelInOut2.Location = New System.Drawing.Point(250, 3)
        Me.LabelInOut2.MinimumSize = New System.Drawing.Size(163, 18)
        Me.LabelInOut2.Name = "LabelInOut2"
        Me.LabelInOut2.Size = New System.Drawing.Size(174, 18)
        Me.LabelInOut2.TabIndex = 2
        Me.LabelInOut2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelInOut2.Visible = False
        '
        'ComboBoxPointContact2
        '
        Me.ComboBoxPointContact2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxPointContact2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxPointContact2.ItemHeight = 14
        Me.ComboBoxPointContact2.Items.AddRange(New Object() {"LEVEL", "TOGGLE"})
        Me.ComboBoxPointContact2.Location = New System.Drawing.Point(250, 1)
        Me.ComboBoxPointContact2.Name = "ComboBoxPointContact2"
        Me.ComboBoxPointContact2.Size = New System.Drawing.Size(130, 22)
        Me.ComboBoxPointContact2.TabIndex = 2
        Me.ComboBoxPointContact2.Visible = False
        '
        'ComboBoxCoutNo2
        '
        Me.ComboBoxCoutNo2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxCoutNo2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxCoutNo2.ItemHeight = 14
        Me.ComboBoxCoutNo2.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32"})
        Me.ComboBoxCoutNo2.Location = New System.Drawing.Point(390, 1)
        Me.ComboBoxCoutNo2.Name = "ComboBoxCoutNo2"
        Me.ComboBoxCoutNo2.Size = New System.Drawing.Size(50, 22)
        Me.ComboBoxCoutNo2.TabIndex = 3
        Me.ComboBoxCoutNo2.Visible = False
        '
        'ComboBoxSceneNo2
        '
        Me.ComboBoxSceneNo2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxSceneNo2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxSceneNo2.Items.AddRange(New Object() {"IN1 OUT1", "IN1 OUT2", "IN1 OUT3", "IN1 OUT4", "IN1 OUT5", "IN1 OUT6", "IN1 OUT7", "IN1 OUT8", "IN2 OUT1", "IN2 OUT2", "IN2 OUT3", "IN2 OUT4", "IN2 OUT5", "IN2 OUT6", "IN2 OUT7", "IN2 OUT8", "IN3 OUT1", "IN3 OUT2", "IN3 OUT3", "IN3 OUT4", "IN3 OUT5", "IN3 OUT6", "IN3 OUT7", "IN3 OUT8", "IN4 OUT1", "IN4 OUT2", "IN4 OUT3", "IN4 OUT4", "IN4 OUT5", "IN4 OUT6", "IN4 OUT7" & _
                    "", "IN4 OUT8", "IN5 OUT1", "IN5 OUT2", "IN5 OUT3", "IN5 OUT4", "IN5 OUT5", "IN5 OUT6", "IN5 OUT7", "IN5 OUT8", "IN6 OUT1", "IN6 OUT2", "IN6 OUT3", "IN6 OUT4", "IN6 OUT5", "IN6 OUT6", "IN6 OUT7", "IN6 OUT8", "IN7 OUT1", "IN7 OUT2", "IN7 OUT3", "IN7 OUT4", "IN7 OUT5", "IN7 OUT6", "IN7 OUT7", "IN7 OUT8", "IN8 OUT1", "IN8 OUT2", "IN8 OUT3", "IN8 OUT4", "IN8 OUT5", "IN8 OUT6", "IN8 OUT7", "IN8 OUT8"})
        Me.ComboBoxSceneNo2.Location = New System.Drawing.Point(250, 1)
        Me.ComboBoxSceneNo2.Name = "ComboBoxSceneNo2"
        Me.ComboBoxSceneNo2.Size = New System.Drawing.Size(130, 22)
        Me.ComboBoxSceneNo2.TabIndex = 2
        Me.ComboBoxSceneNo2.Visible = False
        '
        'ComboBoxFunction2
        '
        Me.ComboBoxFunction2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxFunction2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxFunction2.Items.AddRange(New Object() {"SCENE CHANGE", "CROSS POINT CHANGE", "PAGING SWITCH", "POINT CONTACT SWITCH"})
        Me.ComboBoxFunction2.Location = New System.Drawing.Point(65, 1)
        Me.ComboBoxFunction2.Name = "ComboBoxFunction2"
        Me.ComboBoxFunction2.Size = New System.Drawing.Size(175, 22)
        Me.ComboBoxFunction2.TabIndex = 1
        '
        'LabelSwNo2
        '
        Me.LabelSwNo2.BackColor = System.Drawing.Color.Transparent
        Me.LabelSwNo2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSwNo2.ForeColor = System.Drawing.Color.White
        Me.LabelSwNo2.Location = New System.Drawing.Point(18, 0)
        Me.LabelSwNo2.Name = "LabelSwNo2"
        Me.LabelSwNo2.Size = New System.Drawing.Size(45, 25)
        Me.LabelSwNo2.TabIndex = 0
        Me.LabelSwNo2.Text = "#02"
        Me.LabelSwNo2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelFactorSelect
        '
        Me.LabelFactorSelect.BackColor = System.Drawing.Color.Transparent
        Me.LabelFactorSelect.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelFactorSelect.ForeColor = System.Drawing.Color.White
        Me.LabelFactorSelect.Location = New System.Drawing.Point(87, 11)
        Me.LabelFactorSelect.Name = "LabelFactorSelect"
        Me.LabelFactorSelect.Size = New System.Drawing.Size(150, 16)
        Me.LabelFactorSelect.TabIndex = 56
        Me.LabelFactorSelect.Text = "Factor Select"
        Me.LabelFactorSelect.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelAllocation
        '
        Me.LabelAllocation.BackColor = System.Drawing.Color.Transparent
        Me.LabelAllocation.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelAllocation.ForeColor = System.Drawing.Color.White
        Me.LabelAllocation.Location = New System.Drawing.Point(272, 11)
        Me.LabelAllocation.Name = "LabelAllocation"
        Me.LabelAllocation.Size = New System.Drawing.Size(150, 16)
        Me.LabelAllocation.TabIndex = 56
        Me.LabelAllocation.Text = "Allocation"
        Me.LabelAllocation.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelLine1
        '
        Me.PanelLine1.BackgroundImage = My.Resources.ZmInLine1
        Me.PanelLine1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelLine1.Controls.Add(Me.ButtonRmCrosspoint1)
        Me.PanelLine1.Controls.Add(Me.LabelInOut1)
        Me.PanelLine1.Controls.Add(Me.ComboBoxPointContact1)
        Me.PanelLine1.Controls.Add(Me.ComboBoxCoutNo1)
        Me.PanelLine1.Controls.Add(Me.ComboBoxFunction1)
        Me.PanelLine1.Controls.Add(Me.ComboBoxSceneNo1)
        Me.PanelLine1.Controls.Add(Me.LabelSwNo1)
        Me.PanelLine1.Location = New System.Drawing.Point(5, 30)
        Me.PanelLine1.Name = "PanelLine1"
        Me.PanelLine1.Size = New System.Drawing.Size(470, 25)
        Me.PanelLine1.TabIndex = 1
        '
        'ButtonRmCrosspoint1
        '
        Me.ButtonRmCrosspoint1.BackColor = System.Drawing.Color.Transparent
        Me.ButtonRmCrosspoint1.BackgroundImage = CType(resources.GetObject("ButtonRmCrosspoint1.BackgroundImage"), System.Drawing.Image)
        Me.ButtonRmCrosspoint1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ButtonRmCrosspoint1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonRmCrosspoint1.ForeColor = System.Drawing.Color.White
        Me.ButtonRmCrosspoint1.Location = New System.Drawing.Point(424, 3)
        Me.ButtonRmCrosspoint1.Name = "ButtonRmCrosspoint1"
        Me.ButtonRmCrosspoint1.Size = New System.Drawing.Size(17, 20)
        Me.ButtonRmCrosspoint1.TabIndex = 3
        Me.ButtonRmCrosspoint1.Text = "▼"
        Me.ButtonRmCrosspoint1.UseVisualStyleBackColor = False
        Me.ButtonRmCrosspoint1.Visible = False
        '
        'LabelInOut1
        '
        Me.LabelInOut1.AutoEllipsis = True
        Me.LabelInOut1.BackColor = System.Drawing.Color.White
        Me.LabelInOut1.Location = New System.Drawing.Point(250, 3)
        Me.LabelInOut1.MinimumSize = New System.Drawing.Size(163, 18)
        Me.LabelInOut1.Name = "LabelInOut1"
        Me.LabelInOut1.Size = New System.Drawing.Size(174, 18)
        Me.LabelInOut1.TabIndex = 2
        Me.LabelInOut1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelInOut1.Visible = False
        '
        'ComboBoxPointContact1
        '
        Me.ComboBoxPointContact1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxPointContact1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxPointContact1.ItemHeight = 14
        Me.ComboBoxPointContact1.Items.AddRange(New Object() {"LEVEL", "TOGGLE"})
        Me.ComboBoxPointContact1.Location = New System.Drawing.Point(250, 1)
        Me.ComboBoxPointContact1.Name = "ComboBoxPointContact1"
        Me.ComboBoxPointContact1.Size = New System.Drawing.Size(130, 22)
        Me.ComboBoxPointContact1.TabIndex = 2
        Me.ComboBoxPointContact1.Visible = False
        '
        'ComboBoxCoutNo1
        '
        Me.ComboBoxCoutNo1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxCoutNo1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxCoutNo1.ItemHeight = 14
        Me.ComboBoxCoutNo1.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32"})
        Me.ComboBoxCoutNo1.Location = New System.Drawing.Point(390, 1)
        Me.ComboBoxCoutNo1.Name = "ComboBoxCoutNo1"
        Me.ComboBoxCoutNo1.Size = New System.Drawing.Size(50, 22)
        Me.ComboBoxCoutNo1.TabIndex = 3
        Me.ComboBoxCoutNo1.Visible = False
        '
        'ComboBoxFunction1
        '
        Me.ComboBoxFunction1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxFunction1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxFunction1.Items.AddRange(New Object() {"SCENE CHANGE", "CROSS POINT CHANGE", "PAGING SWITCH", "POINT CONTACT SWITCH"})
        Me.ComboBoxFunction1.Location = New System.Drawing.Point(65, 1)
        Me.ComboBoxFunction1.Name = "ComboBoxFunction1"
        Me.ComboBoxFunction1.Size = New System.Drawing.Size(175, 22)
        Me.ComboBoxFunction1.TabIndex = 1
        '
        'ComboBoxSceneNo1
        '
        Me.ComboBoxSceneNo1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxSceneNo1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxSceneNo1.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32"})
        Me.ComboBoxSceneNo1.Location = New System.Drawing.Point(250, 1)
        Me.ComboBoxSceneNo1.Name = "ComboBoxSceneNo1"
        Me.ComboBoxSceneNo1.Size = New System.Drawing.Size(130, 22)
        Me.ComboBoxSceneNo1.TabIndex = 2
        Me.ComboBoxSceneNo1.Visible = False
        '
        'LabelSwNo1
        '
        Me.LabelSwNo1.BackColor = System.Drawing.Color.Transparent
        Me.LabelSwNo1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSwNo1.ForeColor = System.Drawing.Color.White
        Me.LabelSwNo1.Location = New System.Drawing.Point(18, 0)
        Me.LabelSwNo1.Name = "LabelSwNo1"
        Me.LabelSwNo1.Size = New System.Drawing.Size(45, 25)
        Me.LabelSwNo1.TabIndex = 0
        Me.LabelSwNo1.Text = "#01"
        Me.LabelSwNo1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.LabelAdr)
        Me.GroupBox1.Location = New System.Drawing.Point(19, 2)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(123, 41)
        Me.GroupBox1.TabIndex = 83
        Me.GroupBox1.TabStop = False
        '
        'LabelAdr
        '
        Me.LabelAdr.BackColor = System.Drawing.Color.Transparent
        Me.LabelAdr.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelAdr.ForeColor = System.Drawing.Color.White
        Me.LabelAdr.Location = New System.Drawing.Point(13, 14)
        Me.LabelAdr.Name = "LabelAdr"
        Me.LabelAdr.Size = New System.Drawing.Size(100, 19)
        Me.LabelAdr.TabIndex = 89
        Me.LabelAdr.Text = "ADDRESS = 3"
        Me.LabelAdr.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBoxFig
        '
        Me.PictureBoxFig.BackgroundImage = My.Resources.zm9013_pf1e
        Me.PictureBoxFig.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBoxFig.Location = New System.Drawing.Point(18, 61)
        Me.PictureBoxFig.Name = "PictureBoxFig"
        Me.PictureBoxFig.Size = New System.Drawing.Size(222, 239)
        Me.PictureBoxFig.TabIndex = 80
        Me.PictureBoxFig.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.BackgroundImage = CType(resources.GetObject("PictureBox2.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(12, 7)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(12, 11)
        Me.PictureBox2.TabIndex = 90
        Me.PictureBox2.TabStop = False
        '
        'LabelTitle
        '
        Me.LabelTitle.BackColor = System.Drawing.Color.Transparent
        Me.LabelTitle.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTitle.ForeColor = System.Drawing.Color.White
        Me.LabelTitle.Location = New System.Drawing.Point(30, 4)
        Me.LabelTitle.Name = "LabelTitle"
        Me.LabelTitle.Size = New System.Drawing.Size(700, 19)
        Me.LabelTitle.TabIndex = 91
        Me.LabelTitle.Text = "ZM-9013 SETTING   ( Remainder Setting Number 3/16 )"
        Me.LabelTitle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'UserControlZm9013
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.BackColor = System.Drawing.Color.Black
        Me.BackgroundImage = My.Resources.back_10pix
        Me.Controls.Add(Me.PanelCh1)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.LabelTitle)
        Me.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "UserControlZm9013"
        Me.Size = New System.Drawing.Size(760, 410)
        Me.PanelCh1.ResumeLayout(False)
        Me.PanelCh1CIn.ResumeLayout(False)
        Me.PanelLine8.ResumeLayout(False)
        Me.PanelLine7.ResumeLayout(False)
        Me.PanelLine6.ResumeLayout(False)
        Me.PanelLine5.ResumeLayout(False)
        Me.PanelLine4.ResumeLayout(False)
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelLine3.ResumeLayout(False)
        Me.PanelLine2.ResumeLayout(False)
        Me.PanelLine1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.PictureBoxFig, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelCh1 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents LabelAdr As System.Windows.Forms.Label
    Friend WithEvents PictureBoxFig As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents LabelTitle As System.Windows.Forms.Label
    Friend WithEvents PanelCh1CIn As System.Windows.Forms.Panel
    Friend WithEvents PanelLine4 As System.Windows.Forms.Panel
    Friend WithEvents ComboBoxSceneNo4 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxCoutNo4 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxFunction4 As System.Windows.Forms.ComboBox
    Friend WithEvents LabelSwNo4 As System.Windows.Forms.Label
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents PanelLine3 As System.Windows.Forms.Panel
    Friend WithEvents ComboBoxCoutNo3 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxSceneNo3 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxFunction3 As System.Windows.Forms.ComboBox
    Friend WithEvents LabelSwNo3 As System.Windows.Forms.Label
    Friend WithEvents PanelLine2 As System.Windows.Forms.Panel
    Friend WithEvents ComboBoxCoutNo2 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxSceneNo2 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxFunction2 As System.Windows.Forms.ComboBox
    Friend WithEvents LabelSwNo2 As System.Windows.Forms.Label
    Friend WithEvents LabelFactorSelect As System.Windows.Forms.Label
    Friend WithEvents LabelAllocation As System.Windows.Forms.Label
    Friend WithEvents PanelLine1 As System.Windows.Forms.Panel
    Friend WithEvents ComboBoxCoutNo1 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxFunction1 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxSceneNo1 As System.Windows.Forms.ComboBox
    Friend WithEvents LabelSwNo1 As System.Windows.Forms.Label
    Friend WithEvents PanelLine8 As System.Windows.Forms.Panel
    Friend WithEvents ComboBoxSceneNo8 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxCoutNo8 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxFunction8 As System.Windows.Forms.ComboBox
    Friend WithEvents LabelSwNo8 As System.Windows.Forms.Label
    Friend WithEvents PanelLine7 As System.Windows.Forms.Panel
    Friend WithEvents ComboBoxCoutNo7 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxSceneNo7 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxFunction7 As System.Windows.Forms.ComboBox
    Friend WithEvents LabelSwNo7 As System.Windows.Forms.Label
    Friend WithEvents PanelLine6 As System.Windows.Forms.Panel
    Friend WithEvents ComboBoxCoutNo6 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxSceneNo6 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxFunction6 As System.Windows.Forms.ComboBox
    Friend WithEvents LabelSwNo6 As System.Windows.Forms.Label
    Friend WithEvents PanelLine5 As System.Windows.Forms.Panel
    Friend WithEvents ComboBoxCoutNo5 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxFunction5 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxSceneNo5 As System.Windows.Forms.ComboBox
    Friend WithEvents LabelSwNo5 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxPointContact8 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxPointContact7 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxPointContact6 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxPointContact5 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxPointContact4 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxPointContact3 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxPointContact2 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxPointContact1 As System.Windows.Forms.ComboBox
    Friend WithEvents ButtonRmCrosspoint8 As System.Windows.Forms.Button
    Friend WithEvents LabelInOut8 As System.Windows.Forms.Label
    Friend WithEvents ButtonRmCrosspoint7 As System.Windows.Forms.Button
    Friend WithEvents LabelInOut7 As System.Windows.Forms.Label
    Friend WithEvents ButtonRmCrosspoint6 As System.Windows.Forms.Button
    Friend WithEvents LabelInOut6 As System.Windows.Forms.Label
    Friend WithEvents ButtonRmCrosspoint5 As System.Windows.Forms.Button
    Friend WithEvents LabelInOut5 As System.Windows.Forms.Label
    Friend WithEvents ButtonRmCrosspoint4 As System.Windows.Forms.Button
    Friend WithEvents LabelInOut4 As System.Windows.Forms.Label
    Friend WithEvents ButtonRmCrosspoint3 As System.Windows.Forms.Button
    Friend WithEvents LabelInOut3 As System.Windows.Forms.Label
    Friend WithEvents ButtonRmCrosspoint2 As System.Windows.Forms.Button
    Friend WithEvents LabelInOut2 As System.Windows.Forms.Label
    Friend WithEvents ButtonRmCrosspoint1 As System.Windows.Forms.Button
    Friend WithEvents LabelInOut1 As System.Windows.Forms.Label

End Class
