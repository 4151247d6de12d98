<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UserControlZm9011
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

    '注意: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UserControlZm9011))
        Me.PanelCh1 = New System.Windows.Forms.Panel
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.LabelAdr = New System.Windows.Forms.Label
        Me.PictureBoxFig = New System.Windows.Forms.PictureBox
        Me.PanelCh1CIn = New System.Windows.Forms.Panel
        Me.PanelLine4 = New System.Windows.Forms.Panel
        Me.ComboBoxPointContact4 = New A9000M2.ExComboBox
        Me.LabelInOut4 = New System.Windows.Forms.Label
        Me.ButtonRmCrosspoint4 = New System.Windows.Forms.Button
        Me.ComboBoxSceneNo4 = New A9000M2.ExComboBox
        Me.ComboBoxCoutNo4 = New A9000M2.ExComboBox
        Me.ComboBoxFunction4 = New A9000M2.ExComboBox
        Me.LabelSwNo4 = New System.Windows.Forms.Label
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.PictureBox4 = New System.Windows.Forms.PictureBox
        Me.PanelLine3 = New System.Windows.Forms.Panel
        Me.ComboBoxPointContact3 = New A9000M2.ExComboBox
        Me.LabelInOut3 = New System.Windows.Forms.Label
        Me.ButtonRmCrosspoint3 = New System.Windows.Forms.Button
        Me.ComboBoxCoutNo3 = New A9000M2.ExComboBox
        Me.ComboBoxSceneNo3 = New A9000M2.ExComboBox
        Me.ComboBoxFunction3 = New A9000M2.ExComboBox
        Me.LabelSwNo3 = New System.Windows.Forms.Label
        Me.PanelLine2 = New System.Windows.Forms.Panel
        Me.ComboBoxPointContact2 = New A9000M2.ExComboBox
        Me.LabelInOut2 = New System.Windows.Forms.Label
        Me.ButtonRmCrosspoint2 = New System.Windows.Forms.Button
        Me.ComboBoxCoutNo2 = New A9000M2.ExComboBox
        Me.ComboBoxSceneNo2 = New A9000M2.ExComboBox
        Me.ComboBoxFunction2 = New A9000M2.ExComboBox
        Me.LabelSwNo2 = New System.Windows.Forms.Label
        Me.LabelFactorSelect = New System.Windows.Forms.Label
        Me.LabelAllocation = New System.Windows.Forms.Label
        Me.PanelLine1 = New System.Windows.Forms.Panel
        Me.ComboBoxPointContact1 = New A9000M2.ExComboBox
        Me.LabelInOut1 = New System.Windows.Forms.Label
        Me.ButtonRmCrosspoint1 = New System.Windows.Forms.Button
        Me.ComboBoxCoutNo1 = New A9000M2.ExComboBox
        Me.ComboBoxFunction1 = New A9000M2.ExComboBox
        Me.ComboBoxSceneNo1 = New A9000M2.ExComboBox
        Me.LabelSwNo1 = New System.Windows.Forms.Label
        Me.LabelTitle = New System.Windows.Forms.Label
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.PanelCh1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.PictureBoxFig, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelCh1CIn.SuspendLayout()
        Me.PanelLine4.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelLine3.SuspendLayout()
        Me.PanelLine2.SuspendLayout()
        Me.PanelLine1.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelCh1
        '
        Me.PanelCh1.BackgroundImage = My.Resources.Resources.RemoteGroupBack
        Me.PanelCh1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelCh1.Controls.Add(Me.GroupBox1)
        Me.PanelCh1.Controls.Add(Me.PictureBoxFig)
        Me.PanelCh1.Controls.Add(Me.PanelCh1CIn)
        Me.PanelCh1.Location = New System.Drawing.Point(15, 30)
        Me.PanelCh1.Name = "PanelCh1"
        Me.PanelCh1.Size = New System.Drawing.Size(735, 358)
        Me.PanelCh1.TabIndex = 104
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.LabelAdr)
        Me.GroupBox1.Location = New System.Drawing.Point(19, 2)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(123, 41)
        Me.GroupBox1.TabIndex = 81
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
        Me.LabelAdr.Text = "ADDRESS = 1"
        Me.LabelAdr.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBoxFig
        '
        Me.PictureBoxFig.BackColor = System.Drawing.Color.DimGray
        Me.PictureBoxFig.BackgroundImage = My.Resources.Resources.zm9011_pf1e
        Me.PictureBoxFig.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBoxFig.Location = New System.Drawing.Point(18, 61)
        Me.PictureBoxFig.Name = "PictureBoxFig"
        Me.PictureBoxFig.Size = New System.Drawing.Size(142, 236)
        Me.PictureBoxFig.TabIndex = 80
        Me.PictureBoxFig.TabStop = False
        '
        'PanelCh1CIn
        '
        Me.PanelCh1CIn.BackColor = System.Drawing.Color.Transparent
        Me.PanelCh1CIn.Controls.Add(Me.PanelLine4)
        Me.PanelCh1CIn.Controls.Add(Me.PictureBox3)
        Me.PanelCh1CIn.Controls.Add(Me.PictureBox4)
        Me.PanelCh1CIn.Controls.Add(Me.PanelLine3)
        Me.PanelCh1CIn.Controls.Add(Me.PanelLine2)
        Me.PanelCh1CIn.Controls.Add(Me.LabelFactorSelect)
        Me.PanelCh1CIn.Controls.Add(Me.LabelAllocation)
        Me.PanelCh1CIn.Controls.Add(Me.PanelLine1)
        Me.PanelCh1CIn.Location = New System.Drawing.Point(246, 31)
        Me.PanelCh1CIn.Name = "PanelCh1CIn"
        Me.PanelCh1CIn.Size = New System.Drawing.Size(480, 298)
        Me.PanelCh1CIn.TabIndex = 54
        '
        'PanelLine4
        '
        Me.PanelLine4.BackgroundImage = My.Resources.Resources.ZmInLine2
        Me.PanelLine4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelLine4.Controls.Add(Me.ComboBoxPointContact4)
        Me.PanelLine4.Controls.Add(Me.LabelInOut4)
        Me.PanelLine4.Controls.Add(Me.ButtonRmCrosspoint4)
        Me.PanelLine4.Controls.Add(Me.ComboBoxSceneNo4)
        Me.PanelLine4.Controls.Add(Me.ComboBoxCoutNo4)
        Me.PanelLine4.Controls.Add(Me.ComboBoxFunction4)
        Me.PanelLine4.Controls.Add(Me.LabelSwNo4)
        Me.PanelLine4.Location = New System.Drawing.Point(5, 141)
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
        Me.PictureBox3.BackgroundImage = My.Resources.Resources.PointMark_GrayBack
        Me.PictureBox3.Location = New System.Drawing.Point(73, 15)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(10, 9)
        Me.PictureBox3.TabIndex = 58
        Me.PictureBox3.TabStop = False
        '
        'PictureBox4
        '
        Me.PictureBox4.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox4.BackgroundImage = My.Resources.Resources.PointMark_GrayBack
        Me.PictureBox4.Location = New System.Drawing.Point(258, 15)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(10, 9)
        Me.PictureBox4.TabIndex = 58
        Me.PictureBox4.TabStop = False
        '
        'PanelLine3
        '
        Me.PanelLine3.BackgroundImage = My.Resources.Resources.ZmInLine1
        Me.PanelLine3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelLine3.Controls.Add(Me.ComboBoxPointContact3)
        Me.PanelLine3.Controls.Add(Me.LabelInOut3)
        Me.PanelLine3.Controls.Add(Me.ButtonRmCrosspoint3)
        Me.PanelLine3.Controls.Add(Me.ComboBoxCoutNo3)
        Me.PanelLine3.Controls.Add(Me.ComboBoxSceneNo3)
        Me.PanelLine3.Controls.Add(Me.ComboBoxFunction3)
        Me.PanelLine3.Controls.Add(Me.LabelSwNo3)
        Me.PanelLine3.Location = New System.Drawing.Point(5, 104)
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
        Me.PanelLine2.BackgroundImage = My.Resources.Resources.ZmInLine2
        Me.PanelLine2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelLine2.Controls.Add(Me.ComboBoxPointContact2)
        Me.PanelLine2.Controls.Add(Me.LabelInOut2)
        Me.PanelLine2.Controls.Add(Me.ButtonRmCrosspoint2)
        Me.PanelLine2.Controls.Add(Me.ComboBoxCoutNo2)
        Me.PanelLine2.Controls.Add(Me.ComboBoxSceneNo2)
        Me.PanelLine2.Controls.Add(Me.ComboBoxFunction2)
        Me.PanelLine2.Controls.Add(Me.LabelSwNo2)
        Me.PanelLine2.Location = New System.Drawing.Point(5, 67)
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
        'ComboBoxSceneNo2
        '
        Me.ComboBoxSceneNo2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxSceneNo2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxSceneNo2.Items.AddRange(New Object() {"IN1 OUT1", "IN1 OUT2", "IN1 OUT3", "IN1 OUT4", "IN1 OUT5", "IN1 OUT6", "IN1 OUT7", "IN1 OUT8", "IN2 OUT1", "IN2 OUT2", "IN2 OUT3", "IN2 OUT4", "IN2 OUT5", "IN2 OUT6", "IN2 OUT7", "IN2 OUT8", "IN3 OUT1", "IN3 OUT2", "IN3 OUT3", "IN3 OUT4", "IN3 OUT5", "IN3 OUT6", "IN3 OUT7", "IN3 OUT8", "IN4 OUT1", "IN4 OUT2", "IN4 OUT3", "IN4 OUT4", "IN4 OUT5", "IN4 OUT6", "IN4 OUT7", "IN4 OUT8", "IN5 OUT1", "IN5 OUT2", "IN5 OUT3", "IN5 OUT4", "IN5 OUT5", "IN5 OUT6", "IN5 OUT7", "IN5 OUT8", "IN6 OUT1", "IN6 OUT2", "IN6 OUT3", "IN6 OUT4", "IN6 OUT5", "IN6 OUT6", "IN6 OUT7", "IN6 OUT8", "IN7 OUT1", "IN7 OUT2", "IN7 OUT3", "IN7 OUT4", "IN7 OUT5", "IN7 OUT6", "IN7 OUT7", "IN7 OUT8", "IN8 OUT1", "IN8 OUT2", "IN8 OUT3", "IN8 OUT4", "IN8 OUT5", "IN8 OUT6", "IN8 OUT7", "IN8 OUT8"})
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
        Me.PanelLine1.BackgroundImage = My.Resources.Resources.ZmInLine1
        Me.PanelLine1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelLine1.Controls.Add(Me.ComboBoxPointContact1)
        Me.PanelLine1.Controls.Add(Me.LabelInOut1)
        Me.PanelLine1.Controls.Add(Me.ButtonRmCrosspoint1)
        Me.PanelLine1.Controls.Add(Me.ComboBoxCoutNo1)
        Me.PanelLine1.Controls.Add(Me.ComboBoxFunction1)
        Me.PanelLine1.Controls.Add(Me.ComboBoxSceneNo1)
        Me.PanelLine1.Controls.Add(Me.LabelSwNo1)
        Me.PanelLine1.Location = New System.Drawing.Point(5, 30)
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
        'LabelTitle
        '
        Me.LabelTitle.BackColor = System.Drawing.Color.Transparent
        Me.LabelTitle.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTitle.ForeColor = System.Drawing.Color.White
        Me.LabelTitle.Location = New System.Drawing.Point(30, 4)
        Me.LabelTitle.Name = "LabelTitle"
        Me.LabelTitle.Size = New System.Drawing.Size(700, 19)
        Me.LabelTitle.TabIndex = 103
        Me.LabelTitle.Text = "ZM-9011 SETTING   ( Remainder Setting Number 1/16 )"
        Me.LabelTitle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox2
        '
        Me.PictureBox2.BackgroundImage = My.Resources.Resources.OrangeMark
        Me.PictureBox2.Location = New System.Drawing.Point(12, 7)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(12, 11)
        Me.PictureBox2.TabIndex = 102
        Me.PictureBox2.TabStop = False
        '
        'UserControlZm9011
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.BackColor = System.Drawing.Color.Black
        Me.BackgroundImage = My.Resources.Resources.back_10pix
        Me.Controls.Add(Me.PanelCh1)
        Me.Controls.Add(Me.LabelTitle)
        Me.Controls.Add(Me.PictureBox2)
        Me.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "UserControlZm9011"
        Me.Size = New System.Drawing.Size(760, 410)
        Me.PanelCh1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.PictureBoxFig, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelCh1CIn.ResumeLayout(False)
        Me.PanelLine4.ResumeLayout(False)
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelLine3.ResumeLayout(False)
        Me.PanelLine2.ResumeLayout(False)
        Me.PanelLine1.ResumeLayout(False)
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelCh1 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents LabelAdr As System.Windows.Forms.Label
    Friend WithEvents PictureBoxFig As System.Windows.Forms.PictureBox
    Friend WithEvents PanelCh1CIn As System.Windows.Forms.Panel
    Friend WithEvents PanelLine4 As System.Windows.Forms.Panel
    Friend WithEvents ComboBoxCoutNo4 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxFunction4 As System.Windows.Forms.ComboBox
    Friend WithEvents LabelSwNo4 As System.Windows.Forms.Label
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents PanelLine3 As System.Windows.Forms.Panel
    Friend WithEvents ComboBoxFunction3 As System.Windows.Forms.ComboBox
    Friend WithEvents LabelSwNo3 As System.Windows.Forms.Label
    Friend WithEvents PanelLine2 As System.Windows.Forms.Panel
    Friend WithEvents ComboBoxFunction2 As System.Windows.Forms.ComboBox
    Friend WithEvents LabelSwNo2 As System.Windows.Forms.Label
    Friend WithEvents LabelFactorSelect As System.Windows.Forms.Label
    Friend WithEvents LabelAllocation As System.Windows.Forms.Label
    Friend WithEvents PanelLine1 As System.Windows.Forms.Panel
    Friend WithEvents ComboBoxFunction1 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxSceneNo1 As System.Windows.Forms.ComboBox
    Friend WithEvents LabelSwNo1 As System.Windows.Forms.Label
    Friend WithEvents LabelTitle As System.Windows.Forms.Label
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents ComboBoxSceneNo4 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxSceneNo3 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxSceneNo2 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxCoutNo3 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxCoutNo2 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxCoutNo1 As System.Windows.Forms.ComboBox
    Friend WithEvents ButtonRmCrosspoint1 As System.Windows.Forms.Button
    Friend WithEvents ButtonRmCrosspoint2 As System.Windows.Forms.Button
    Friend WithEvents ButtonRmCrosspoint4 As System.Windows.Forms.Button
    Friend WithEvents ButtonRmCrosspoint3 As System.Windows.Forms.Button
    Friend WithEvents LabelInOut4 As System.Windows.Forms.Label
    Friend WithEvents LabelInOut3 As System.Windows.Forms.Label
    Friend WithEvents LabelInOut2 As System.Windows.Forms.Label
    Friend WithEvents LabelInOut1 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxPointContact4 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxPointContact3 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxPointContact2 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxPointContact1 As System.Windows.Forms.ComboBox

End Class
