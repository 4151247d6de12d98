<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UserControlZm9014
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UserControlZm9014))
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.LabelTitle = New System.Windows.Forms.Label()
        Me.PanelCh1 = New System.Windows.Forms.Panel()
        Me.PanelCh1CIn = New System.Windows.Forms.Panel()
        Me.PanelLine4 = New System.Windows.Forms.Panel()
        Me.ComboBoxPointContact4 = New A9000M2.ExComboBox()
        Me.ComboBoxSceneNo4 = New A9000M2.ExComboBox()
        Me.LabelInOut4 = New System.Windows.Forms.Label()
        Me.ButtonRmCrosspoint4 = New System.Windows.Forms.Button()
        Me.ComboBoxCoutNo4 = New A9000M2.ExComboBox()
        Me.ComboBoxFunction4 = New A9000M2.ExComboBox()
        Me.LabelSwNo4 = New System.Windows.Forms.Label()
        Me.PanelLine3 = New System.Windows.Forms.Panel()
        Me.ComboBoxPointContact3 = New A9000M2.ExComboBox()
        Me.ComboBoxSceneNo3 = New A9000M2.ExComboBox()
        Me.LabelInOut3 = New System.Windows.Forms.Label()
        Me.ButtonRmCrosspoint3 = New System.Windows.Forms.Button()
        Me.ComboBoxCoutNo3 = New A9000M2.ExComboBox()
        Me.ComboBoxFunction3 = New A9000M2.ExComboBox()
        Me.LabelSwNo3 = New System.Windows.Forms.Label()
        Me.PanelLine2 = New System.Windows.Forms.Panel()
        Me.ComboBoxPointContact2 = New A9000M2.ExComboBox()
        Me.ComboBoxSceneNo2 = New A9000M2.ExComboBox()
        Me.LabelInOut2 = New System.Windows.Forms.Label()
        Me.ButtonRmCrosspoint2 = New System.Windows.Forms.Button()
        Me.ComboBoxCoutNo2 = New A9000M2.ExComboBox()
        Me.ComboBoxFunction2 = New A9000M2.ExComboBox()
        Me.LabelSwNo2 = New System.Windows.Forms.Label()
        Me.PanelLine1 = New System.Windows.Forms.Panel()
        Me.ComboBoxPointContact1 = New A9000M2.ExComboBox()
        Me.ComboBoxSceneNo1 = New A9000M2.ExComboBox()
        Me.LabelInOut1 = New System.Windows.Forms.Label()
        Me.ButtonRmCrosspoint1 = New System.Windows.Forms.Button()
        Me.ComboBoxCoutNo1 = New A9000M2.ExComboBox()
        Me.ComboBoxFunction1 = New A9000M2.ExComboBox()
        Me.LabelSwNo1 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.PanelLine18 = New System.Windows.Forms.Panel()
        Me.RadioButtonVolLed8 = New System.Windows.Forms.RadioButton()
        Me.CheckBoxAlloc8 = New System.Windows.Forms.CheckBox()
        Me.LabelNo8 = New System.Windows.Forms.Label()
        Me.PanelLine14 = New System.Windows.Forms.Panel()
        Me.RadioButtonVolLed4 = New System.Windows.Forms.RadioButton()
        Me.CheckBoxAlloc4 = New System.Windows.Forms.CheckBox()
        Me.LabelNo4 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.PanelLine17 = New System.Windows.Forms.Panel()
        Me.RadioButtonVolLed7 = New System.Windows.Forms.RadioButton()
        Me.CheckBoxAlloc7 = New System.Windows.Forms.CheckBox()
        Me.LabelNo7 = New System.Windows.Forms.Label()
        Me.PanelLine13 = New System.Windows.Forms.Panel()
        Me.RadioButtonVolLed3 = New System.Windows.Forms.RadioButton()
        Me.CheckBoxAlloc3 = New System.Windows.Forms.CheckBox()
        Me.LabelNo3 = New System.Windows.Forms.Label()
        Me.PanelLine16 = New System.Windows.Forms.Panel()
        Me.RadioButtonVolLed6 = New System.Windows.Forms.RadioButton()
        Me.CheckBoxAlloc6 = New System.Windows.Forms.CheckBox()
        Me.LabelNo6 = New System.Windows.Forms.Label()
        Me.PanelLine12 = New System.Windows.Forms.Panel()
        Me.RadioButtonVolLed2 = New System.Windows.Forms.RadioButton()
        Me.CheckBoxAlloc2 = New System.Windows.Forms.CheckBox()
        Me.LabelNo2 = New System.Windows.Forms.Label()
        Me.PanelLine15 = New System.Windows.Forms.Panel()
        Me.RadioButtonVolLed5 = New System.Windows.Forms.RadioButton()
        Me.CheckBoxAlloc5 = New System.Windows.Forms.CheckBox()
        Me.LabelNo5 = New System.Windows.Forms.Label()
        Me.LabelVolLed = New System.Windows.Forms.Label()
        Me.LabelAssignedCh = New System.Windows.Forms.Label()
        Me.PanelLine11 = New System.Windows.Forms.Panel()
        Me.RadioButtonVolLed1 = New System.Windows.Forms.RadioButton()
        Me.CheckBoxAlloc1 = New System.Windows.Forms.CheckBox()
        Me.LabelNo1 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.RadioButtonVolOut = New System.Windows.Forms.RadioButton()
        Me.RadioButtonVolIn = New System.Windows.Forms.RadioButton()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.LabelFactorSelect = New System.Windows.Forms.Label()
        Me.Label1Allocation = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.LabelAdr = New System.Windows.Forms.Label()
        Me.PictureBoxFig = New System.Windows.Forms.PictureBox()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelCh1.SuspendLayout()
        Me.PanelCh1CIn.SuspendLayout()
        Me.PanelLine4.SuspendLayout()
        Me.PanelLine3.SuspendLayout()
        Me.PanelLine2.SuspendLayout()
        Me.PanelLine1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.PanelLine18.SuspendLayout()
        Me.PanelLine14.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelLine17.SuspendLayout()
        Me.PanelLine13.SuspendLayout()
        Me.PanelLine16.SuspendLayout()
        Me.PanelLine12.SuspendLayout()
        Me.PanelLine15.SuspendLayout()
        Me.PanelLine11.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.PictureBoxFig, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PictureBox2
        '
        Me.PictureBox2.BackgroundImage = My.Resources.Resources.OrangeMark
        Me.PictureBox2.Location = New System.Drawing.Point(12, 7)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(12, 11)
        Me.PictureBox2.TabIndex = 96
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
        Me.LabelTitle.TabIndex = 97
        Me.LabelTitle.Text = "ZM-9014 SETTING   ( Remainder Setting Number 16/16 )"
        Me.LabelTitle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelCh1
        '
        Me.PanelCh1.BackgroundImage = My.Resources.Resources.RemoteGroupBack
        Me.PanelCh1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelCh1.Controls.Add(Me.PanelCh1CIn)
        Me.PanelCh1.Controls.Add(Me.GroupBox1)
        Me.PanelCh1.Controls.Add(Me.PictureBoxFig)
        Me.PanelCh1.Location = New System.Drawing.Point(15, 30)
        Me.PanelCh1.Name = "PanelCh1"
        Me.PanelCh1.Size = New System.Drawing.Size(735, 364)
        Me.PanelCh1.TabIndex = 98
        '
        'PanelCh1CIn
        '
        Me.PanelCh1CIn.BackColor = System.Drawing.Color.Transparent
        Me.PanelCh1CIn.Controls.Add(Me.PanelLine4)
        Me.PanelCh1CIn.Controls.Add(Me.PanelLine3)
        Me.PanelCh1CIn.Controls.Add(Me.PanelLine2)
        Me.PanelCh1CIn.Controls.Add(Me.PanelLine1)
        Me.PanelCh1CIn.Controls.Add(Me.Panel1)
        Me.PanelCh1CIn.Controls.Add(Me.GroupBox2)
        Me.PanelCh1CIn.Controls.Add(Me.PictureBox3)
        Me.PanelCh1CIn.Controls.Add(Me.PictureBox4)
        Me.PanelCh1CIn.Controls.Add(Me.LabelFactorSelect)
        Me.PanelCh1CIn.Controls.Add(Me.Label1Allocation)
        Me.PanelCh1CIn.Location = New System.Drawing.Point(246, 9)
        Me.PanelCh1CIn.Name = "PanelCh1CIn"
        Me.PanelCh1CIn.Size = New System.Drawing.Size(482, 350)
        Me.PanelCh1CIn.TabIndex = 83
        '
        'PanelLine4
        '
        Me.PanelLine4.BackgroundImage = My.Resources.Resources.ZmInLine2
        Me.PanelLine4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelLine4.Controls.Add(Me.ComboBoxPointContact4)
        Me.PanelLine4.Controls.Add(Me.ComboBoxSceneNo4)
        Me.PanelLine4.Controls.Add(Me.LabelInOut4)
        Me.PanelLine4.Controls.Add(Me.ButtonRmCrosspoint4)
        Me.PanelLine4.Controls.Add(Me.ComboBoxCoutNo4)
        Me.PanelLine4.Controls.Add(Me.ComboBoxFunction4)
        Me.PanelLine4.Controls.Add(Me.LabelSwNo4)
        Me.PanelLine4.Location = New System.Drawing.Point(3, 95)
        Me.PanelLine4.Name = "PanelLine4"
        Me.PanelLine4.Size = New System.Drawing.Size(470, 25)
        Me.PanelLine4.TabIndex = 4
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
        Me.ComboBoxSceneNo4.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32"})
        Me.ComboBoxSceneNo4.Location = New System.Drawing.Point(250, 1)
        Me.ComboBoxSceneNo4.Name = "ComboBoxSceneNo4"
        Me.ComboBoxSceneNo4.Size = New System.Drawing.Size(130, 22)
        Me.ComboBoxSceneNo4.TabIndex = 2
        '
        'LabelInOut4
        '
        Me.LabelInOut4.AutoEllipsis = True
        Me.LabelInOut4.BackColor = System.Drawing.Color.White
        Me.LabelInOut4.Location = New System.Drawing.Point(250, 2)
        Me.LabelInOut4.MinimumSize = New System.Drawing.Size(163, 18)
        Me.LabelInOut4.Name = "LabelInOut4"
        Me.LabelInOut4.Size = New System.Drawing.Size(163, 18)
        Me.LabelInOut4.TabIndex = 2
        Me.LabelInOut4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelInOut4.Visible = False
        '
        'ButtonRmCrosspoint4
        '
        Me.ButtonRmCrosspoint4.BackColor = System.Drawing.Color.Transparent
        Me.ButtonRmCrosspoint4.BackgroundImage = CType(resources.GetObject("ButtonRmCrosspoint4.BackgroundImage"), System.Drawing.Image)
        Me.ButtonRmCrosspoint4.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ButtonRmCrosspoint4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonRmCrosspoint4.ForeColor = System.Drawing.Color.White
        Me.ButtonRmCrosspoint4.Location = New System.Drawing.Point(413, 1)
        Me.ButtonRmCrosspoint4.Name = "ButtonRmCrosspoint4"
        Me.ButtonRmCrosspoint4.Size = New System.Drawing.Size(17, 20)
        Me.ButtonRmCrosspoint4.TabIndex = 3
        Me.ButtonRmCrosspoint4.Text = "▼"
        Me.ButtonRmCrosspoint4.UseVisualStyleBackColor = False
        Me.ButtonRmCrosspoint4.Visible = False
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
        'PanelLine3
        '
        Me.PanelLine3.BackgroundImage = My.Resources.Resources.ZmInLine1
        Me.PanelLine3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelLine3.Controls.Add(Me.ComboBoxPointContact3)
        Me.PanelLine3.Controls.Add(Me.ComboBoxSceneNo3)
        Me.PanelLine3.Controls.Add(Me.LabelInOut3)
        Me.PanelLine3.Controls.Add(Me.ButtonRmCrosspoint3)
        Me.PanelLine3.Controls.Add(Me.ComboBoxCoutNo3)
        Me.PanelLine3.Controls.Add(Me.ComboBoxFunction3)
        Me.PanelLine3.Controls.Add(Me.LabelSwNo3)
        Me.PanelLine3.Location = New System.Drawing.Point(3, 70)
        Me.PanelLine3.Name = "PanelLine3"
        Me.PanelLine3.Size = New System.Drawing.Size(470, 25)
        Me.PanelLine3.TabIndex = 3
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
        'ComboBoxSceneNo3
        '
        Me.ComboBoxSceneNo3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxSceneNo3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxSceneNo3.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32"})
        Me.ComboBoxSceneNo3.Location = New System.Drawing.Point(250, 1)
        Me.ComboBoxSceneNo3.Name = "ComboBoxSceneNo3"
        Me.ComboBoxSceneNo3.Size = New System.Drawing.Size(130, 22)
        Me.ComboBoxSceneNo3.TabIndex = 2
        '
        'LabelInOut3
        '
        Me.LabelInOut3.AutoEllipsis = True
        Me.LabelInOut3.BackColor = System.Drawing.Color.White
        Me.LabelInOut3.Location = New System.Drawing.Point(250, 2)
        Me.LabelInOut3.MinimumSize = New System.Drawing.Size(163, 18)
        Me.LabelInOut3.Name = "LabelInOut3"
        Me.LabelInOut3.Size = New System.Drawing.Size(163, 18)
        Me.LabelInOut3.TabIndex = 2
        Me.LabelInOut3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelInOut3.Visible = False
        '
        'ButtonRmCrosspoint3
        '
        Me.ButtonRmCrosspoint3.BackColor = System.Drawing.Color.Transparent
        Me.ButtonRmCrosspoint3.BackgroundImage = CType(resources.GetObject("ButtonRmCrosspoint3.BackgroundImage"), System.Drawing.Image)
        Me.ButtonRmCrosspoint3.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ButtonRmCrosspoint3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonRmCrosspoint3.ForeColor = System.Drawing.Color.White
        Me.ButtonRmCrosspoint3.Location = New System.Drawing.Point(413, 1)
        Me.ButtonRmCrosspoint3.Name = "ButtonRmCrosspoint3"
        Me.ButtonRmCrosspoint3.Size = New System.Drawing.Size(17, 20)
        Me.ButtonRmCrosspoint3.TabIndex = 3
        Me.ButtonRmCrosspoint3.Text = "▼"
        Me.ButtonRmCrosspoint3.UseVisualStyleBackColor = False
        Me.ButtonRmCrosspoint3.Visible = False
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
        Me.PanelLine2.BackgroundImage = My.Resources.Resources.ZmInLine2
        Me.PanelLine2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelLine2.Controls.Add(Me.ComboBoxPointContact2)
        Me.PanelLine2.Controls.Add(Me.ComboBoxSceneNo2)
        Me.PanelLine2.Controls.Add(Me.LabelInOut2)
        Me.PanelLine2.Controls.Add(Me.ButtonRmCrosspoint2)
        Me.PanelLine2.Controls.Add(Me.ComboBoxCoutNo2)
        Me.PanelLine2.Controls.Add(Me.ComboBoxFunction2)
        Me.PanelLine2.Controls.Add(Me.LabelSwNo2)
        Me.PanelLine2.Location = New System.Drawing.Point(3, 45)
        Me.PanelLine2.Name = "PanelLine2"
        Me.PanelLine2.Size = New System.Drawing.Size(470, 25)
        Me.PanelLine2.TabIndex = 2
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
        'ComboBoxSceneNo2
        '
        Me.ComboBoxSceneNo2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxSceneNo2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxSceneNo2.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32"})
        Me.ComboBoxSceneNo2.Location = New System.Drawing.Point(250, 1)
        Me.ComboBoxSceneNo2.Name = "ComboBoxSceneNo2"
        Me.ComboBoxSceneNo2.Size = New System.Drawing.Size(130, 22)
        Me.ComboBoxSceneNo2.TabIndex = 2
        '
        'LabelInOut2
        '
        Me.LabelInOut2.AutoEllipsis = True
        Me.LabelInOut2.BackColor = System.Drawing.Color.White
        Me.LabelInOut2.Location = New System.Drawing.Point(250, 2)
        Me.LabelInOut2.MinimumSize = New System.Drawing.Size(163, 18)
        Me.LabelInOut2.Name = "LabelInOut2"
        Me.LabelInOut2.Size = New System.Drawing.Size(163, 18)
        Me.LabelInOut2.TabIndex = 2
        Me.LabelInOut2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelInOut2.Visible = False
        '
        'ButtonRmCrosspoint2
        '
        Me.ButtonRmCrosspoint2.BackColor = System.Drawing.Color.Transparent
        Me.ButtonRmCrosspoint2.BackgroundImage = CType(resources.GetObject("ButtonRmCrosspoint2.BackgroundImage"), System.Drawing.Image)
        Me.ButtonRmCrosspoint2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ButtonRmCrosspoint2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonRmCrosspoint2.ForeColor = System.Drawing.Color.White
        Me.ButtonRmCrosspoint2.Location = New System.Drawing.Point(413, 1)
        Me.ButtonRmCrosspoint2.Name = "ButtonRmCrosspoint2"
        Me.ButtonRmCrosspoint2.Size = New System.Drawing.Size(17, 20)
        Me.ButtonRmCrosspoint2.TabIndex = 3
        Me.ButtonRmCrosspoint2.Text = "▼"
        Me.ButtonRmCrosspoint2.UseVisualStyleBackColor = False
        Me.ButtonRmCrosspoint2.Visible = False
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
        'PanelLine1
        '
        Me.PanelLine1.BackgroundImage = My.Resources.Resources.ZmInLine1
        Me.PanelLine1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelLine1.Controls.Add(Me.ComboBoxPointContact1)
        Me.PanelLine1.Controls.Add(Me.ComboBoxSceneNo1)
        Me.PanelLine1.Controls.Add(Me.LabelInOut1)
        Me.PanelLine1.Controls.Add(Me.ButtonRmCrosspoint1)
        Me.PanelLine1.Controls.Add(Me.ComboBoxCoutNo1)
        Me.PanelLine1.Controls.Add(Me.ComboBoxFunction1)
        Me.PanelLine1.Controls.Add(Me.LabelSwNo1)
        Me.PanelLine1.Location = New System.Drawing.Point(3, 20)
        Me.PanelLine1.Name = "PanelLine1"
        Me.PanelLine1.Size = New System.Drawing.Size(470, 25)
        Me.PanelLine1.TabIndex = 1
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
        'LabelInOut1
        '
        Me.LabelInOut1.AutoEllipsis = True
        Me.LabelInOut1.BackColor = System.Drawing.Color.White
        Me.LabelInOut1.Location = New System.Drawing.Point(250, 2)
        Me.LabelInOut1.MinimumSize = New System.Drawing.Size(163, 18)
        Me.LabelInOut1.Name = "LabelInOut1"
        Me.LabelInOut1.Size = New System.Drawing.Size(163, 18)
        Me.LabelInOut1.TabIndex = 2
        Me.LabelInOut1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelInOut1.Visible = False
        '
        'ButtonRmCrosspoint1
        '
        Me.ButtonRmCrosspoint1.BackColor = System.Drawing.Color.Transparent
        Me.ButtonRmCrosspoint1.BackgroundImage = CType(resources.GetObject("ButtonRmCrosspoint1.BackgroundImage"), System.Drawing.Image)
        Me.ButtonRmCrosspoint1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ButtonRmCrosspoint1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonRmCrosspoint1.ForeColor = System.Drawing.Color.White
        Me.ButtonRmCrosspoint1.Location = New System.Drawing.Point(413, 1)
        Me.ButtonRmCrosspoint1.Name = "ButtonRmCrosspoint1"
        Me.ButtonRmCrosspoint1.Size = New System.Drawing.Size(17, 20)
        Me.ButtonRmCrosspoint1.TabIndex = 3
        Me.ButtonRmCrosspoint1.Text = "▼"
        Me.ButtonRmCrosspoint1.UseVisualStyleBackColor = False
        Me.ButtonRmCrosspoint1.Visible = False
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
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.PanelLine18)
        Me.Panel1.Controls.Add(Me.PanelLine14)
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.Controls.Add(Me.PictureBox5)
        Me.Panel1.Controls.Add(Me.PanelLine17)
        Me.Panel1.Controls.Add(Me.PanelLine13)
        Me.Panel1.Controls.Add(Me.PanelLine16)
        Me.Panel1.Controls.Add(Me.PanelLine12)
        Me.Panel1.Controls.Add(Me.PanelLine15)
        Me.Panel1.Controls.Add(Me.LabelVolLed)
        Me.Panel1.Controls.Add(Me.LabelAssignedCh)
        Me.Panel1.Controls.Add(Me.PanelLine11)
        Me.Panel1.Location = New System.Drawing.Point(191, 124)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(290, 222)
        Me.Panel1.TabIndex = 95
        '
        'PanelLine18
        '
        Me.PanelLine18.BackgroundImage = My.Resources.Resources.ZmInLine2
        Me.PanelLine18.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelLine18.Controls.Add(Me.RadioButtonVolLed8)
        Me.PanelLine18.Controls.Add(Me.CheckBoxAlloc8)
        Me.PanelLine18.Controls.Add(Me.LabelNo8)
        Me.PanelLine18.Location = New System.Drawing.Point(5, 195)
        Me.PanelLine18.Name = "PanelLine18"
        Me.PanelLine18.Size = New System.Drawing.Size(280, 25)
        Me.PanelLine18.TabIndex = 28
        '
        'RadioButtonVolLed8
        '
        Me.RadioButtonVolLed8.AutoSize = True
        Me.RadioButtonVolLed8.Location = New System.Drawing.Point(200, 3)
        Me.RadioButtonVolLed8.Name = "RadioButtonVolLed8"
        Me.RadioButtonVolLed8.Size = New System.Drawing.Size(14, 13)
        Me.RadioButtonVolLed8.TabIndex = 2
        Me.RadioButtonVolLed8.TabStop = True
        Me.RadioButtonVolLed8.UseVisualStyleBackColor = True
        Me.RadioButtonVolLed8.Visible = False
        '
        'CheckBoxAlloc8
        '
        Me.CheckBoxAlloc8.AutoSize = True
        Me.CheckBoxAlloc8.Location = New System.Drawing.Point(95, 3)
        Me.CheckBoxAlloc8.Name = "CheckBoxAlloc8"
        Me.CheckBoxAlloc8.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxAlloc8.TabIndex = 1
        Me.CheckBoxAlloc8.UseVisualStyleBackColor = True
        '
        'LabelNo8
        '
        Me.LabelNo8.BackColor = System.Drawing.Color.Transparent
        Me.LabelNo8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelNo8.ForeColor = System.Drawing.Color.White
        Me.LabelNo8.Location = New System.Drawing.Point(18, 0)
        Me.LabelNo8.Name = "LabelNo8"
        Me.LabelNo8.Size = New System.Drawing.Size(45, 25)
        Me.LabelNo8.TabIndex = 0
        Me.LabelNo8.Text = "08"
        Me.LabelNo8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelLine14
        '
        Me.PanelLine14.BackgroundImage = My.Resources.Resources.ZmInLine2
        Me.PanelLine14.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelLine14.Controls.Add(Me.RadioButtonVolLed4)
        Me.PanelLine14.Controls.Add(Me.CheckBoxAlloc4)
        Me.PanelLine14.Controls.Add(Me.LabelNo4)
        Me.PanelLine14.Location = New System.Drawing.Point(5, 95)
        Me.PanelLine14.Name = "PanelLine14"
        Me.PanelLine14.Size = New System.Drawing.Size(280, 25)
        Me.PanelLine14.TabIndex = 24
        '
        'RadioButtonVolLed4
        '
        Me.RadioButtonVolLed4.AutoSize = True
        Me.RadioButtonVolLed4.Location = New System.Drawing.Point(200, 3)
        Me.RadioButtonVolLed4.Name = "RadioButtonVolLed4"
        Me.RadioButtonVolLed4.Size = New System.Drawing.Size(14, 13)
        Me.RadioButtonVolLed4.TabIndex = 2
        Me.RadioButtonVolLed4.TabStop = True
        Me.RadioButtonVolLed4.UseVisualStyleBackColor = True
        Me.RadioButtonVolLed4.Visible = False
        '
        'CheckBoxAlloc4
        '
        Me.CheckBoxAlloc4.AutoSize = True
        Me.CheckBoxAlloc4.Location = New System.Drawing.Point(95, 3)
        Me.CheckBoxAlloc4.Name = "CheckBoxAlloc4"
        Me.CheckBoxAlloc4.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxAlloc4.TabIndex = 1
        Me.CheckBoxAlloc4.UseVisualStyleBackColor = True
        '
        'LabelNo4
        '
        Me.LabelNo4.BackColor = System.Drawing.Color.Transparent
        Me.LabelNo4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelNo4.ForeColor = System.Drawing.Color.White
        Me.LabelNo4.Location = New System.Drawing.Point(18, 0)
        Me.LabelNo4.Name = "LabelNo4"
        Me.LabelNo4.Size = New System.Drawing.Size(45, 25)
        Me.LabelNo4.TabIndex = 0
        Me.LabelNo4.Text = "04"
        Me.LabelNo4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.BackgroundImage = My.Resources.Resources.PointMark_GrayBack
        Me.PictureBox1.Location = New System.Drawing.Point(153, 5)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(10, 9)
        Me.PictureBox1.TabIndex = 58
        Me.PictureBox1.TabStop = False
        '
        'PictureBox5
        '
        Me.PictureBox5.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox5.BackgroundImage = My.Resources.Resources.PointMark_GrayBack
        Me.PictureBox5.Location = New System.Drawing.Point(48, 5)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(10, 9)
        Me.PictureBox5.TabIndex = 58
        Me.PictureBox5.TabStop = False
        '
        'PanelLine17
        '
        Me.PanelLine17.BackgroundImage = My.Resources.Resources.ZmInLine1
        Me.PanelLine17.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelLine17.Controls.Add(Me.RadioButtonVolLed7)
        Me.PanelLine17.Controls.Add(Me.CheckBoxAlloc7)
        Me.PanelLine17.Controls.Add(Me.LabelNo7)
        Me.PanelLine17.Location = New System.Drawing.Point(5, 170)
        Me.PanelLine17.Name = "PanelLine17"
        Me.PanelLine17.Size = New System.Drawing.Size(280, 25)
        Me.PanelLine17.TabIndex = 27
        '
        'RadioButtonVolLed7
        '
        Me.RadioButtonVolLed7.AutoSize = True
        Me.RadioButtonVolLed7.Location = New System.Drawing.Point(200, 3)
        Me.RadioButtonVolLed7.Name = "RadioButtonVolLed7"
        Me.RadioButtonVolLed7.Size = New System.Drawing.Size(14, 13)
        Me.RadioButtonVolLed7.TabIndex = 2
        Me.RadioButtonVolLed7.TabStop = True
        Me.RadioButtonVolLed7.UseVisualStyleBackColor = True
        Me.RadioButtonVolLed7.Visible = False
        '
        'CheckBoxAlloc7
        '
        Me.CheckBoxAlloc7.AutoSize = True
        Me.CheckBoxAlloc7.Location = New System.Drawing.Point(95, 3)
        Me.CheckBoxAlloc7.Name = "CheckBoxAlloc7"
        Me.CheckBoxAlloc7.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxAlloc7.TabIndex = 1
        Me.CheckBoxAlloc7.UseVisualStyleBackColor = True
        '
        'LabelNo7
        '
        Me.LabelNo7.BackColor = System.Drawing.Color.Transparent
        Me.LabelNo7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelNo7.ForeColor = System.Drawing.Color.White
        Me.LabelNo7.Location = New System.Drawing.Point(18, 0)
        Me.LabelNo7.Name = "LabelNo7"
        Me.LabelNo7.Size = New System.Drawing.Size(45, 25)
        Me.LabelNo7.TabIndex = 0
        Me.LabelNo7.Text = "07"
        Me.LabelNo7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelLine13
        '
        Me.PanelLine13.BackgroundImage = My.Resources.Resources.ZmInLine1
        Me.PanelLine13.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelLine13.Controls.Add(Me.RadioButtonVolLed3)
        Me.PanelLine13.Controls.Add(Me.CheckBoxAlloc3)
        Me.PanelLine13.Controls.Add(Me.LabelNo3)
        Me.PanelLine13.Location = New System.Drawing.Point(5, 70)
        Me.PanelLine13.Name = "PanelLine13"
        Me.PanelLine13.Size = New System.Drawing.Size(280, 25)
        Me.PanelLine13.TabIndex = 23
        '
        'RadioButtonVolLed3
        '
        Me.RadioButtonVolLed3.AutoSize = True
        Me.RadioButtonVolLed3.Location = New System.Drawing.Point(200, 3)
        Me.RadioButtonVolLed3.Name = "RadioButtonVolLed3"
        Me.RadioButtonVolLed3.Size = New System.Drawing.Size(14, 13)
        Me.RadioButtonVolLed3.TabIndex = 2
        Me.RadioButtonVolLed3.TabStop = True
        Me.RadioButtonVolLed3.UseVisualStyleBackColor = True
        Me.RadioButtonVolLed3.Visible = False
        '
        'CheckBoxAlloc3
        '
        Me.CheckBoxAlloc3.AutoSize = True
        Me.CheckBoxAlloc3.Location = New System.Drawing.Point(95, 3)
        Me.CheckBoxAlloc3.Name = "CheckBoxAlloc3"
        Me.CheckBoxAlloc3.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxAlloc3.TabIndex = 1
        Me.CheckBoxAlloc3.UseVisualStyleBackColor = True
        '
        'LabelNo3
        '
        Me.LabelNo3.BackColor = System.Drawing.Color.Transparent
        Me.LabelNo3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelNo3.ForeColor = System.Drawing.Color.White
        Me.LabelNo3.Location = New System.Drawing.Point(18, 0)
        Me.LabelNo3.Name = "LabelNo3"
        Me.LabelNo3.Size = New System.Drawing.Size(45, 25)
        Me.LabelNo3.TabIndex = 0
        Me.LabelNo3.Text = "03"
        Me.LabelNo3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelLine16
        '
        Me.PanelLine16.BackgroundImage = My.Resources.Resources.ZmInLine2
        Me.PanelLine16.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelLine16.Controls.Add(Me.RadioButtonVolLed6)
        Me.PanelLine16.Controls.Add(Me.CheckBoxAlloc6)
        Me.PanelLine16.Controls.Add(Me.LabelNo6)
        Me.PanelLine16.Location = New System.Drawing.Point(5, 145)
        Me.PanelLine16.Name = "PanelLine16"
        Me.PanelLine16.Size = New System.Drawing.Size(280, 25)
        Me.PanelLine16.TabIndex = 26
        '
        'RadioButtonVolLed6
        '
        Me.RadioButtonVolLed6.AutoSize = True
        Me.RadioButtonVolLed6.Location = New System.Drawing.Point(200, 3)
        Me.RadioButtonVolLed6.Name = "RadioButtonVolLed6"
        Me.RadioButtonVolLed6.Size = New System.Drawing.Size(14, 13)
        Me.RadioButtonVolLed6.TabIndex = 2
        Me.RadioButtonVolLed6.TabStop = True
        Me.RadioButtonVolLed6.UseVisualStyleBackColor = True
        Me.RadioButtonVolLed6.Visible = False
        '
        'CheckBoxAlloc6
        '
        Me.CheckBoxAlloc6.AutoSize = True
        Me.CheckBoxAlloc6.Location = New System.Drawing.Point(95, 3)
        Me.CheckBoxAlloc6.Name = "CheckBoxAlloc6"
        Me.CheckBoxAlloc6.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxAlloc6.TabIndex = 1
        Me.CheckBoxAlloc6.UseVisualStyleBackColor = True
        '
        'LabelNo6
        '
        Me.LabelNo6.BackColor = System.Drawing.Color.Transparent
        Me.LabelNo6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelNo6.ForeColor = System.Drawing.Color.White
        Me.LabelNo6.Location = New System.Drawing.Point(18, 0)
        Me.LabelNo6.Name = "LabelNo6"
        Me.LabelNo6.Size = New System.Drawing.Size(45, 25)
        Me.LabelNo6.TabIndex = 0
        Me.LabelNo6.Text = "06"
        Me.LabelNo6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelLine12
        '
        Me.PanelLine12.BackgroundImage = My.Resources.Resources.ZmInLine2
        Me.PanelLine12.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelLine12.Controls.Add(Me.RadioButtonVolLed2)
        Me.PanelLine12.Controls.Add(Me.CheckBoxAlloc2)
        Me.PanelLine12.Controls.Add(Me.LabelNo2)
        Me.PanelLine12.Location = New System.Drawing.Point(5, 45)
        Me.PanelLine12.Name = "PanelLine12"
        Me.PanelLine12.Size = New System.Drawing.Size(280, 25)
        Me.PanelLine12.TabIndex = 22
        '
        'RadioButtonVolLed2
        '
        Me.RadioButtonVolLed2.AutoSize = True
        Me.RadioButtonVolLed2.Location = New System.Drawing.Point(200, 3)
        Me.RadioButtonVolLed2.Name = "RadioButtonVolLed2"
        Me.RadioButtonVolLed2.Size = New System.Drawing.Size(14, 13)
        Me.RadioButtonVolLed2.TabIndex = 2
        Me.RadioButtonVolLed2.TabStop = True
        Me.RadioButtonVolLed2.UseVisualStyleBackColor = True
        Me.RadioButtonVolLed2.Visible = False
        '
        'CheckBoxAlloc2
        '
        Me.CheckBoxAlloc2.AutoSize = True
        Me.CheckBoxAlloc2.Location = New System.Drawing.Point(95, 3)
        Me.CheckBoxAlloc2.Name = "CheckBoxAlloc2"
        Me.CheckBoxAlloc2.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxAlloc2.TabIndex = 1
        Me.CheckBoxAlloc2.UseVisualStyleBackColor = True
        '
        'LabelNo2
        '
        Me.LabelNo2.BackColor = System.Drawing.Color.Transparent
        Me.LabelNo2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelNo2.ForeColor = System.Drawing.Color.White
        Me.LabelNo2.Location = New System.Drawing.Point(18, 0)
        Me.LabelNo2.Name = "LabelNo2"
        Me.LabelNo2.Size = New System.Drawing.Size(45, 25)
        Me.LabelNo2.TabIndex = 0
        Me.LabelNo2.Text = "02"
        Me.LabelNo2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelLine15
        '
        Me.PanelLine15.BackgroundImage = My.Resources.Resources.ZmInLine1
        Me.PanelLine15.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelLine15.Controls.Add(Me.RadioButtonVolLed5)
        Me.PanelLine15.Controls.Add(Me.CheckBoxAlloc5)
        Me.PanelLine15.Controls.Add(Me.LabelNo5)
        Me.PanelLine15.Location = New System.Drawing.Point(5, 120)
        Me.PanelLine15.Name = "PanelLine15"
        Me.PanelLine15.Size = New System.Drawing.Size(280, 25)
        Me.PanelLine15.TabIndex = 25
        '
        'RadioButtonVolLed5
        '
        Me.RadioButtonVolLed5.AutoSize = True
        Me.RadioButtonVolLed5.Location = New System.Drawing.Point(200, 3)
        Me.RadioButtonVolLed5.Name = "RadioButtonVolLed5"
        Me.RadioButtonVolLed5.Size = New System.Drawing.Size(14, 13)
        Me.RadioButtonVolLed5.TabIndex = 2
        Me.RadioButtonVolLed5.TabStop = True
        Me.RadioButtonVolLed5.UseVisualStyleBackColor = True
        Me.RadioButtonVolLed5.Visible = False
        '
        'CheckBoxAlloc5
        '
        Me.CheckBoxAlloc5.AutoSize = True
        Me.CheckBoxAlloc5.Location = New System.Drawing.Point(95, 3)
        Me.CheckBoxAlloc5.Name = "CheckBoxAlloc5"
        Me.CheckBoxAlloc5.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxAlloc5.TabIndex = 1
        Me.CheckBoxAlloc5.UseVisualStyleBackColor = True
        '
        'LabelNo5
        '
        Me.LabelNo5.BackColor = System.Drawing.Color.Transparent
        Me.LabelNo5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelNo5.ForeColor = System.Drawing.Color.White
        Me.LabelNo5.Location = New System.Drawing.Point(18, 0)
        Me.LabelNo5.Name = "LabelNo5"
        Me.LabelNo5.Size = New System.Drawing.Size(45, 25)
        Me.LabelNo5.TabIndex = 0
        Me.LabelNo5.Text = "05"
        Me.LabelNo5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelVolLed
        '
        Me.LabelVolLed.BackColor = System.Drawing.Color.Transparent
        Me.LabelVolLed.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelVolLed.ForeColor = System.Drawing.Color.White
        Me.LabelVolLed.Location = New System.Drawing.Point(167, 1)
        Me.LabelVolLed.Name = "LabelVolLed"
        Me.LabelVolLed.Size = New System.Drawing.Size(120, 14)
        Me.LabelVolLed.TabIndex = 56
        Me.LabelVolLed.Text = "Allocate Vol LED"
        Me.LabelVolLed.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelAssignedCh
        '
        Me.LabelAssignedCh.BackColor = System.Drawing.Color.Transparent
        Me.LabelAssignedCh.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelAssignedCh.ForeColor = System.Drawing.Color.White
        Me.LabelAssignedCh.Location = New System.Drawing.Point(62, 1)
        Me.LabelAssignedCh.Name = "LabelAssignedCh"
        Me.LabelAssignedCh.Size = New System.Drawing.Size(90, 16)
        Me.LabelAssignedCh.TabIndex = 56
        Me.LabelAssignedCh.Text = "Allocation"
        Me.LabelAssignedCh.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelLine11
        '
        Me.PanelLine11.BackgroundImage = My.Resources.Resources.ZmInLine1
        Me.PanelLine11.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelLine11.Controls.Add(Me.RadioButtonVolLed1)
        Me.PanelLine11.Controls.Add(Me.CheckBoxAlloc1)
        Me.PanelLine11.Controls.Add(Me.LabelNo1)
        Me.PanelLine11.Location = New System.Drawing.Point(5, 20)
        Me.PanelLine11.Name = "PanelLine11"
        Me.PanelLine11.Size = New System.Drawing.Size(280, 25)
        Me.PanelLine11.TabIndex = 21
        '
        'RadioButtonVolLed1
        '
        Me.RadioButtonVolLed1.AutoSize = True
        Me.RadioButtonVolLed1.Location = New System.Drawing.Point(200, 3)
        Me.RadioButtonVolLed1.Name = "RadioButtonVolLed1"
        Me.RadioButtonVolLed1.Size = New System.Drawing.Size(14, 13)
        Me.RadioButtonVolLed1.TabIndex = 2
        Me.RadioButtonVolLed1.TabStop = True
        Me.RadioButtonVolLed1.UseVisualStyleBackColor = True
        Me.RadioButtonVolLed1.Visible = False
        '
        'CheckBoxAlloc1
        '
        Me.CheckBoxAlloc1.AutoSize = True
        Me.CheckBoxAlloc1.Location = New System.Drawing.Point(95, 3)
        Me.CheckBoxAlloc1.Name = "CheckBoxAlloc1"
        Me.CheckBoxAlloc1.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxAlloc1.TabIndex = 1
        Me.CheckBoxAlloc1.UseVisualStyleBackColor = True
        '
        'LabelNo1
        '
        Me.LabelNo1.BackColor = System.Drawing.Color.Transparent
        Me.LabelNo1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelNo1.ForeColor = System.Drawing.Color.White
        Me.LabelNo1.Location = New System.Drawing.Point(18, 0)
        Me.LabelNo1.Name = "LabelNo1"
        Me.LabelNo1.Size = New System.Drawing.Size(45, 25)
        Me.LabelNo1.TabIndex = 0
        Me.LabelNo1.Text = "01"
        Me.LabelNo1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox2.Controls.Add(Me.RadioButtonVolOut)
        Me.GroupBox2.Controls.Add(Me.RadioButtonVolIn)
        Me.GroupBox2.Location = New System.Drawing.Point(0, 136)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(185, 80)
        Me.GroupBox2.TabIndex = 11
        Me.GroupBox2.TabStop = False
        '
        'RadioButtonVolOut
        '
        Me.RadioButtonVolOut.AutoSize = True
        Me.RadioButtonVolOut.BackColor = System.Drawing.Color.Transparent
        Me.RadioButtonVolOut.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.RadioButtonVolOut.ForeColor = System.Drawing.Color.White
        Me.RadioButtonVolOut.Location = New System.Drawing.Point(27, 48)
        Me.RadioButtonVolOut.Name = "RadioButtonVolOut"
        Me.RadioButtonVolOut.Size = New System.Drawing.Size(124, 19)
        Me.RadioButtonVolOut.TabIndex = 13
        Me.RadioButtonVolOut.Text = "OUTPUT VOLUME"
        Me.RadioButtonVolOut.UseVisualStyleBackColor = False
        '
        'RadioButtonVolIn
        '
        Me.RadioButtonVolIn.AutoSize = True
        Me.RadioButtonVolIn.BackColor = System.Drawing.Color.Transparent
        Me.RadioButtonVolIn.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.RadioButtonVolIn.ForeColor = System.Drawing.Color.White
        Me.RadioButtonVolIn.Location = New System.Drawing.Point(27, 20)
        Me.RadioButtonVolIn.Name = "RadioButtonVolIn"
        Me.RadioButtonVolIn.Size = New System.Drawing.Size(111, 19)
        Me.RadioButtonVolIn.TabIndex = 12
        Me.RadioButtonVolIn.Text = "INPUT VOLUME"
        Me.RadioButtonVolIn.UseVisualStyleBackColor = False
        '
        'PictureBox3
        '
        Me.PictureBox3.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox3.BackgroundImage = My.Resources.Resources.PointMark_GrayBack
        Me.PictureBox3.Location = New System.Drawing.Point(71, 5)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(10, 9)
        Me.PictureBox3.TabIndex = 93
        Me.PictureBox3.TabStop = False
        '
        'PictureBox4
        '
        Me.PictureBox4.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox4.BackgroundImage = My.Resources.Resources.PointMark_GrayBack
        Me.PictureBox4.Location = New System.Drawing.Point(256, 5)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(10, 9)
        Me.PictureBox4.TabIndex = 92
        Me.PictureBox4.TabStop = False
        '
        'LabelFactorSelect
        '
        Me.LabelFactorSelect.BackColor = System.Drawing.Color.Transparent
        Me.LabelFactorSelect.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelFactorSelect.ForeColor = System.Drawing.Color.White
        Me.LabelFactorSelect.Location = New System.Drawing.Point(85, 1)
        Me.LabelFactorSelect.Name = "LabelFactorSelect"
        Me.LabelFactorSelect.Size = New System.Drawing.Size(150, 16)
        Me.LabelFactorSelect.TabIndex = 91
        Me.LabelFactorSelect.Text = "Factor Select"
        Me.LabelFactorSelect.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1Allocation
        '
        Me.Label1Allocation.BackColor = System.Drawing.Color.Transparent
        Me.Label1Allocation.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1Allocation.ForeColor = System.Drawing.Color.White
        Me.Label1Allocation.Location = New System.Drawing.Point(270, 1)
        Me.Label1Allocation.Name = "Label1Allocation"
        Me.Label1Allocation.Size = New System.Drawing.Size(150, 16)
        Me.Label1Allocation.TabIndex = 90
        Me.Label1Allocation.Text = "Allocation"
        Me.Label1Allocation.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.LabelAdr)
        Me.GroupBox1.Location = New System.Drawing.Point(19, 2)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(123, 41)
        Me.GroupBox1.TabIndex = 82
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
        Me.LabelAdr.Text = "ADDRESS = 4"
        Me.LabelAdr.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBoxFig
        '
        Me.PictureBoxFig.BackgroundImage = My.Resources.Resources.zm9014_pf1e
        Me.PictureBoxFig.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBoxFig.Location = New System.Drawing.Point(18, 61)
        Me.PictureBoxFig.Name = "PictureBoxFig"
        Me.PictureBoxFig.Size = New System.Drawing.Size(222, 239)
        Me.PictureBoxFig.TabIndex = 80
        Me.PictureBoxFig.TabStop = False
        '
        'UserControlZm9014
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.BackColor = System.Drawing.Color.Black
        Me.BackgroundImage = My.Resources.Resources.back_10pix
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.LabelTitle)
        Me.Controls.Add(Me.PanelCh1)
        Me.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "UserControlZm9014"
        Me.Size = New System.Drawing.Size(760, 410)
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelCh1.ResumeLayout(False)
        Me.PanelCh1CIn.ResumeLayout(False)
        Me.PanelLine4.ResumeLayout(False)
        Me.PanelLine3.ResumeLayout(False)
        Me.PanelLine2.ResumeLayout(False)
        Me.PanelLine1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.PanelLine18.ResumeLayout(False)
        Me.PanelLine18.PerformLayout()
        Me.PanelLine14.ResumeLayout(False)
        Me.PanelLine14.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelLine17.ResumeLayout(False)
        Me.PanelLine17.PerformLayout()
        Me.PanelLine13.ResumeLayout(False)
        Me.PanelLine13.PerformLayout()
        Me.PanelLine16.ResumeLayout(False)
        Me.PanelLine16.PerformLayout()
        Me.PanelLine12.ResumeLayout(False)
        Me.PanelLine12.PerformLayout()
        Me.PanelLine15.ResumeLayout(False)
        Me.PanelLine15.PerformLayout()
        Me.PanelLine11.ResumeLayout(False)
        Me.PanelLine11.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.PictureBoxFig, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents LabelTitle As System.Windows.Forms.Label
    Friend WithEvents PanelCh1 As System.Windows.Forms.Panel
    Friend WithEvents PanelCh1CIn As System.Windows.Forms.Panel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents LabelAdr As System.Windows.Forms.Label
    Friend WithEvents PictureBoxFig As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents LabelFactorSelect As System.Windows.Forms.Label
    Friend WithEvents Label1Allocation As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButtonVolOut As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonVolIn As System.Windows.Forms.RadioButton
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents PanelLine18 As System.Windows.Forms.Panel
    Friend WithEvents RadioButtonVolLed8 As System.Windows.Forms.RadioButton
    Friend WithEvents CheckBoxAlloc8 As System.Windows.Forms.CheckBox
    Friend WithEvents LabelNo8 As System.Windows.Forms.Label
    Friend WithEvents PanelLine14 As System.Windows.Forms.Panel
    Friend WithEvents RadioButtonVolLed4 As System.Windows.Forms.RadioButton
    Friend WithEvents CheckBoxAlloc4 As System.Windows.Forms.CheckBox
    Friend WithEvents LabelNo4 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents PanelLine17 As System.Windows.Forms.Panel
    Friend WithEvents RadioButtonVolLed7 As System.Windows.Forms.RadioButton
    Friend WithEvents CheckBoxAlloc7 As System.Windows.Forms.CheckBox
    Friend WithEvents LabelNo7 As System.Windows.Forms.Label
    Friend WithEvents PanelLine13 As System.Windows.Forms.Panel
    Friend WithEvents RadioButtonVolLed3 As System.Windows.Forms.RadioButton
    Friend WithEvents CheckBoxAlloc3 As System.Windows.Forms.CheckBox
    Friend WithEvents LabelNo3 As System.Windows.Forms.Label
    Friend WithEvents PanelLine16 As System.Windows.Forms.Panel
    Friend WithEvents RadioButtonVolLed6 As System.Windows.Forms.RadioButton
    Friend WithEvents CheckBoxAlloc6 As System.Windows.Forms.CheckBox
    Friend WithEvents LabelNo6 As System.Windows.Forms.Label
    Friend WithEvents PanelLine12 As System.Windows.Forms.Panel
    Friend WithEvents RadioButtonVolLed2 As System.Windows.Forms.RadioButton
    Friend WithEvents CheckBoxAlloc2 As System.Windows.Forms.CheckBox
    Friend WithEvents LabelNo2 As System.Windows.Forms.Label
    Friend WithEvents PanelLine15 As System.Windows.Forms.Panel
    Friend WithEvents RadioButtonVolLed5 As System.Windows.Forms.RadioButton
    Friend WithEvents CheckBoxAlloc5 As System.Windows.Forms.CheckBox
    Friend WithEvents LabelNo5 As System.Windows.Forms.Label
    Friend WithEvents LabelVolLed As System.Windows.Forms.Label
    Friend WithEvents LabelAssignedCh As System.Windows.Forms.Label
    Friend WithEvents PanelLine11 As System.Windows.Forms.Panel
    Friend WithEvents RadioButtonVolLed1 As System.Windows.Forms.RadioButton
    Friend WithEvents CheckBoxAlloc1 As System.Windows.Forms.CheckBox
    Friend WithEvents LabelNo1 As System.Windows.Forms.Label
    Friend WithEvents PanelLine1 As System.Windows.Forms.Panel
    Friend WithEvents ButtonRmCrosspoint1 As System.Windows.Forms.Button
    Friend WithEvents ComboBoxCoutNo1 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxFunction1 As System.Windows.Forms.ComboBox
    Friend WithEvents LabelSwNo1 As System.Windows.Forms.Label
    Friend WithEvents PanelLine4 As System.Windows.Forms.Panel
    Friend WithEvents ButtonRmCrosspoint4 As System.Windows.Forms.Button
    Friend WithEvents ComboBoxCoutNo4 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxFunction4 As System.Windows.Forms.ComboBox
    Friend WithEvents LabelSwNo4 As System.Windows.Forms.Label
    Friend WithEvents PanelLine3 As System.Windows.Forms.Panel
    Friend WithEvents ButtonRmCrosspoint3 As System.Windows.Forms.Button
    Friend WithEvents ComboBoxCoutNo3 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxFunction3 As System.Windows.Forms.ComboBox
    Friend WithEvents LabelSwNo3 As System.Windows.Forms.Label
    Friend WithEvents PanelLine2 As System.Windows.Forms.Panel
    Friend WithEvents ButtonRmCrosspoint2 As System.Windows.Forms.Button
    Friend WithEvents ComboBoxCoutNo2 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxFunction2 As System.Windows.Forms.ComboBox
    Friend WithEvents LabelSwNo2 As System.Windows.Forms.Label
    Friend WithEvents LabelInOut1 As System.Windows.Forms.Label
    Friend WithEvents LabelInOut2 As System.Windows.Forms.Label
    Friend WithEvents LabelInOut3 As System.Windows.Forms.Label
    Friend WithEvents LabelInOut4 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxSceneNo4 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxSceneNo3 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxSceneNo2 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxSceneNo1 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxPointContact3 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxPointContact2 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxPointContact1 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxPointContact4 As System.Windows.Forms.ComboBox

End Class
