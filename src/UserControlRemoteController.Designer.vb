<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UserControlRemoteController
    Inherits System.Windows.Forms.UserControl

    'UserControl は、コンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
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

    'メモ: 以下のプロシージャはコンポーネント デザイナーで必要です。
    'コンポーネント デザイナーを使用して変更できます。
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.PanelCh1 = New System.Windows.Forms.Panel
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.PanelCh1CIn = New System.Windows.Forms.Panel
        Me.LabelModelB = New System.Windows.Forms.Label
        Me.LabelModelA = New System.Windows.Forms.Label
        Me.PanelRm7 = New System.Windows.Forms.Panel
        Me.LabelZmIn7 = New System.Windows.Forms.Label
        Me.PanelRm13 = New System.Windows.Forms.Panel
        Me.LabelZmIn13 = New System.Windows.Forms.Label
        Me.PanelRm16 = New System.Windows.Forms.Panel
        Me.LabelZmIn16 = New System.Windows.Forms.Label
        Me.LabelAddressB = New System.Windows.Forms.Label
        Me.PictureBoxMarkB = New System.Windows.Forms.PictureBox
        Me.LabelAddressA = New System.Windows.Forms.Label
        Me.PictureBoxMarkA = New System.Windows.Forms.PictureBox
        Me.PanelRm8 = New System.Windows.Forms.Panel
        Me.LabelZmIn8 = New System.Windows.Forms.Label
        Me.PanelRm6 = New System.Windows.Forms.Panel
        Me.LabelZmIn6 = New System.Windows.Forms.Label
        Me.PanelRm5 = New System.Windows.Forms.Panel
        Me.LabelZmIn5 = New System.Windows.Forms.Label
        Me.PanelRm15 = New System.Windows.Forms.Panel
        Me.LabelZmIn15 = New System.Windows.Forms.Label
        Me.PanelRm12 = New System.Windows.Forms.Panel
        Me.LabelZmIn12 = New System.Windows.Forms.Label
        Me.PanelRm14 = New System.Windows.Forms.Panel
        Me.LabelZmIn14 = New System.Windows.Forms.Label
        Me.PanelRm4 = New System.Windows.Forms.Panel
        Me.LabelZmIn4 = New System.Windows.Forms.Label
        Me.PanelRm11 = New System.Windows.Forms.Panel
        Me.LabelZmIn11 = New System.Windows.Forms.Label
        Me.PanelRm3 = New System.Windows.Forms.Panel
        Me.LabelZmIn3 = New System.Windows.Forms.Label
        Me.PanelRm10 = New System.Windows.Forms.Panel
        Me.LabelZmIn10 = New System.Windows.Forms.Label
        Me.PanelRm2 = New System.Windows.Forms.Panel
        Me.LabelZmIn2 = New System.Windows.Forms.Label
        Me.PanelRm9 = New System.Windows.Forms.Panel
        Me.LabelZmIn9 = New System.Windows.Forms.Label
        Me.PanelRm1 = New System.Windows.Forms.Panel
        Me.LabelZmIn1 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.RadioButtonSelectionSystem2 = New System.Windows.Forms.RadioButton
        Me.RadioButtonSelectionSystem1 = New System.Windows.Forms.RadioButton
        Me.LabelSelectionSystem = New System.Windows.Forms.Label
        Me.PictureBox5 = New System.Windows.Forms.PictureBox
        Me.LabelRmNumber = New System.Windows.Forms.Label
        Me.PictureBoxType1 = New System.Windows.Forms.PictureBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.LabelTitle = New System.Windows.Forms.Label
        Me.ComboBoxRmAdr7 = New ExComboBox
        Me.ComboBoxRmType7 = New ExComboBox
        Me.ComboBoxRmAdr13 = New ExComboBox
        Me.ComboBoxRmType13 = New ExComboBox
        Me.ComboBoxRmAdr16 = New ExComboBox
        Me.ComboBoxRmType16 = New ExComboBox
        Me.ComboBoxRmAdr8 = New ExComboBox
        Me.ComboBoxRmType8 = New ExComboBox
        Me.ComboBoxRmAdr6 = New ExComboBox
        Me.ComboBoxRmType6 = New ExComboBox
        Me.ComboBoxRmAdr5 = New ExComboBox
        Me.ComboBoxRmType5 = New ExComboBox
        Me.ComboBoxRmAdr15 = New ExComboBox
        Me.ComboBoxRmType15 = New ExComboBox
        Me.ComboBoxRmAdr12 = New ExComboBox
        Me.ComboBoxRmType12 = New ExComboBox
        Me.ComboBoxRmAdr14 = New ExComboBox
        Me.ComboBoxRmType14 = New ExComboBox
        Me.ComboBoxRmAdr4 = New ExComboBox
        Me.ComboBoxRmType4 = New ExComboBox
        Me.ComboBoxRmAdr11 = New ExComboBox
        Me.ComboBoxRmType11 = New ExComboBox
        Me.ComboBoxRmAdr3 = New ExComboBox
        Me.ComboBoxRmType3 = New ExComboBox
        Me.ComboBoxRmAdr10 = New ExComboBox
        Me.ComboBoxRmType10 = New ExComboBox
        Me.ComboBoxRmAdr2 = New ExComboBox
        Me.ComboBoxRmType2 = New ExComboBox
        Me.ComboBoxRmAdr9 = New ExComboBox
        Me.ComboBoxRmType9 = New ExComboBox
        Me.ComboBoxRmAdr1 = New ExComboBox
        Me.ComboBoxRmType1 = New ExComboBox
        Me.ComboBoxRmNumber = New ExComboBox
        Me.PanelCh1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.PanelCh1CIn.SuspendLayout()
        Me.PanelRm7.SuspendLayout()
        Me.PanelRm13.SuspendLayout()
        Me.PanelRm16.SuspendLayout()
        CType(Me.PictureBoxMarkB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxMarkA, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelRm8.SuspendLayout()
        Me.PanelRm6.SuspendLayout()
        Me.PanelRm5.SuspendLayout()
        Me.PanelRm15.SuspendLayout()
        Me.PanelRm12.SuspendLayout()
        Me.PanelRm14.SuspendLayout()
        Me.PanelRm4.SuspendLayout()
        Me.PanelRm11.SuspendLayout()
        Me.PanelRm3.SuspendLayout()
        Me.PanelRm10.SuspendLayout()
        Me.PanelRm2.SuspendLayout()
        Me.PanelRm9.SuspendLayout()
        Me.PanelRm1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxType1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelCh1
        '
        Me.PanelCh1.BackgroundImage = My.Resources.RemoteGroupBack
        Me.PanelCh1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelCh1.Controls.Add(Me.GroupBox2)
        Me.PanelCh1.Controls.Add(Me.GroupBox1)
        Me.PanelCh1.Controls.Add(Me.ComboBoxRmNumber)
        Me.PanelCh1.Controls.Add(Me.LabelRmNumber)
        Me.PanelCh1.Controls.Add(Me.PictureBoxType1)
        Me.PanelCh1.Location = New System.Drawing.Point(8, 27)
        Me.PanelCh1.Name = "PanelCh1"
        Me.PanelCh1.Size = New System.Drawing.Size(768, 371)
        Me.PanelCh1.TabIndex = 79
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox2.Controls.Add(Me.PanelCh1CIn)
        Me.GroupBox2.Location = New System.Drawing.Point(230, 14)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(531, 348)
        Me.GroupBox2.TabIndex = 60
        Me.GroupBox2.TabStop = False
        '
        'PanelCh1CIn
        '
        Me.PanelCh1CIn.BackColor = System.Drawing.Color.Transparent
        Me.PanelCh1CIn.Controls.Add(Me.LabelModelB)
        Me.PanelCh1CIn.Controls.Add(Me.LabelModelA)
        Me.PanelCh1CIn.Controls.Add(Me.PanelRm7)
        Me.PanelCh1CIn.Controls.Add(Me.PanelRm13)
        Me.PanelCh1CIn.Controls.Add(Me.PanelRm16)
        Me.PanelCh1CIn.Controls.Add(Me.LabelAddressB)
        Me.PanelCh1CIn.Controls.Add(Me.PictureBoxMarkB)
        Me.PanelCh1CIn.Controls.Add(Me.LabelAddressA)
        Me.PanelCh1CIn.Controls.Add(Me.PictureBoxMarkA)
        Me.PanelCh1CIn.Controls.Add(Me.PanelRm8)
        Me.PanelCh1CIn.Controls.Add(Me.PanelRm6)
        Me.PanelCh1CIn.Controls.Add(Me.PanelRm5)
        Me.PanelCh1CIn.Controls.Add(Me.PanelRm15)
        Me.PanelCh1CIn.Controls.Add(Me.PanelRm12)
        Me.PanelCh1CIn.Controls.Add(Me.PanelRm14)
        Me.PanelCh1CIn.Controls.Add(Me.PanelRm4)
        Me.PanelCh1CIn.Controls.Add(Me.PanelRm11)
        Me.PanelCh1CIn.Controls.Add(Me.PanelRm3)
        Me.PanelCh1CIn.Controls.Add(Me.PanelRm10)
        Me.PanelCh1CIn.Controls.Add(Me.PanelRm2)
        Me.PanelCh1CIn.Controls.Add(Me.PanelRm9)
        Me.PanelCh1CIn.Controls.Add(Me.PanelRm1)
        Me.PanelCh1CIn.Location = New System.Drawing.Point(6, 15)
        Me.PanelCh1CIn.Name = "PanelCh1CIn"
        Me.PanelCh1CIn.Size = New System.Drawing.Size(515, 330)
        Me.PanelCh1CIn.TabIndex = 54
        '
        'LabelModelB
        '
        Me.LabelModelB.BackColor = System.Drawing.Color.Transparent
        Me.LabelModelB.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelModelB.ForeColor = System.Drawing.Color.White
        Me.LabelModelB.Location = New System.Drawing.Point(412, 3)
        Me.LabelModelB.Name = "LabelModelB"
        Me.LabelModelB.Size = New System.Drawing.Size(90, 20)
        Me.LabelModelB.TabIndex = 46
        Me.LabelModelB.Text = "MODEL"
        Me.LabelModelB.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelModelA
        '
        Me.LabelModelA.BackColor = System.Drawing.Color.Transparent
        Me.LabelModelA.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelModelA.ForeColor = System.Drawing.Color.White
        Me.LabelModelA.Location = New System.Drawing.Point(148, 3)
        Me.LabelModelA.Name = "LabelModelA"
        Me.LabelModelA.Size = New System.Drawing.Size(90, 20)
        Me.LabelModelA.TabIndex = 45
        Me.LabelModelA.Text = "MODEL"
        Me.LabelModelA.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelRm7
        '
        Me.PanelRm7.BackColor = System.Drawing.Color.DimGray
        Me.PanelRm7.BackgroundImage = My.Resources.ZmInLine1
        Me.PanelRm7.Controls.Add(Me.ComboBoxRmAdr7)
        Me.PanelRm7.Controls.Add(Me.ComboBoxRmType7)
        Me.PanelRm7.Controls.Add(Me.LabelZmIn7)
        Me.PanelRm7.Location = New System.Drawing.Point(3, 260)
        Me.PanelRm7.Name = "PanelRm7"
        Me.PanelRm7.Size = New System.Drawing.Size(250, 25)
        Me.PanelRm7.TabIndex = 7
        Me.PanelRm7.Visible = False
        '
        'LabelZmIn7
        '
        Me.LabelZmIn7.BackColor = System.Drawing.Color.Transparent
        Me.LabelZmIn7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelZmIn7.ForeColor = System.Drawing.Color.White
        Me.LabelZmIn7.Location = New System.Drawing.Point(18, 0)
        Me.LabelZmIn7.Name = "LabelZmIn7"
        Me.LabelZmIn7.Size = New System.Drawing.Size(45, 25)
        Me.LabelZmIn7.TabIndex = 0
        Me.LabelZmIn7.Text = "07"
        Me.LabelZmIn7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelRm13
        '
        Me.PanelRm13.BackColor = System.Drawing.Color.DimGray
        Me.PanelRm13.BackgroundImage = My.Resources.ZmInLine1
        Me.PanelRm13.Controls.Add(Me.ComboBoxRmAdr13)
        Me.PanelRm13.Controls.Add(Me.ComboBoxRmType13)
        Me.PanelRm13.Controls.Add(Me.LabelZmIn13)
        Me.PanelRm13.Location = New System.Drawing.Point(268, 182)
        Me.PanelRm13.Name = "PanelRm13"
        Me.PanelRm13.Size = New System.Drawing.Size(250, 25)
        Me.PanelRm13.TabIndex = 13
        Me.PanelRm13.Visible = False
        '
        'LabelZmIn13
        '
        Me.LabelZmIn13.BackColor = System.Drawing.Color.Transparent
        Me.LabelZmIn13.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelZmIn13.ForeColor = System.Drawing.Color.White
        Me.LabelZmIn13.Location = New System.Drawing.Point(18, 0)
        Me.LabelZmIn13.Name = "LabelZmIn13"
        Me.LabelZmIn13.Size = New System.Drawing.Size(45, 25)
        Me.LabelZmIn13.TabIndex = 0
        Me.LabelZmIn13.Text = "13"
        Me.LabelZmIn13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelRm16
        '
        Me.PanelRm16.BackColor = System.Drawing.Color.DimGray
        Me.PanelRm16.BackgroundImage = My.Resources.ZmInLine2
        Me.PanelRm16.Controls.Add(Me.ComboBoxRmAdr16)
        Me.PanelRm16.Controls.Add(Me.ComboBoxRmType16)
        Me.PanelRm16.Controls.Add(Me.LabelZmIn16)
        Me.PanelRm16.Location = New System.Drawing.Point(268, 299)
        Me.PanelRm16.Name = "PanelRm16"
        Me.PanelRm16.Size = New System.Drawing.Size(250, 25)
        Me.PanelRm16.TabIndex = 16
        Me.PanelRm16.Visible = False
        '
        'LabelZmIn16
        '
        Me.LabelZmIn16.BackColor = System.Drawing.Color.Transparent
        Me.LabelZmIn16.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelZmIn16.ForeColor = System.Drawing.Color.White
        Me.LabelZmIn16.Location = New System.Drawing.Point(18, 0)
        Me.LabelZmIn16.Name = "LabelZmIn16"
        Me.LabelZmIn16.Size = New System.Drawing.Size(45, 25)
        Me.LabelZmIn16.TabIndex = 0
        Me.LabelZmIn16.Text = "16"
        Me.LabelZmIn16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelAddressB
        '
        Me.LabelAddressB.BackColor = System.Drawing.Color.Transparent
        Me.LabelAddressB.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelAddressB.ForeColor = System.Drawing.Color.White
        Me.LabelAddressB.Location = New System.Drawing.Point(317, 3)
        Me.LabelAddressB.Name = "LabelAddressB"
        Me.LabelAddressB.Size = New System.Drawing.Size(90, 20)
        Me.LabelAddressB.TabIndex = 43
        Me.LabelAddressB.Text = "ADDRESS"
        Me.LabelAddressB.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBoxMarkB
        '
        Me.PictureBoxMarkB.BackColor = System.Drawing.Color.Transparent
        Me.PictureBoxMarkB.BackgroundImage = My.Resources.PointMark_GrayBack
        Me.PictureBoxMarkB.Location = New System.Drawing.Point(278, 8)
        Me.PictureBoxMarkB.Name = "PictureBoxMarkB"
        Me.PictureBoxMarkB.Size = New System.Drawing.Size(10, 9)
        Me.PictureBoxMarkB.TabIndex = 44
        Me.PictureBoxMarkB.TabStop = False
        '
        'LabelAddressA
        '
        Me.LabelAddressA.BackColor = System.Drawing.Color.Transparent
        Me.LabelAddressA.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelAddressA.ForeColor = System.Drawing.Color.White
        Me.LabelAddressA.Location = New System.Drawing.Point(52, 3)
        Me.LabelAddressA.Name = "LabelAddressA"
        Me.LabelAddressA.Size = New System.Drawing.Size(90, 20)
        Me.LabelAddressA.TabIndex = 43
        Me.LabelAddressA.Text = "ADDRESS"
        Me.LabelAddressA.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBoxMarkA
        '
        Me.PictureBoxMarkA.BackColor = System.Drawing.Color.Transparent
        Me.PictureBoxMarkA.BackgroundImage = My.Resources.PointMark_GrayBack
        Me.PictureBoxMarkA.Location = New System.Drawing.Point(13, 8)
        Me.PictureBoxMarkA.Name = "PictureBoxMarkA"
        Me.PictureBoxMarkA.Size = New System.Drawing.Size(10, 9)
        Me.PictureBoxMarkA.TabIndex = 44
        Me.PictureBoxMarkA.TabStop = False
        '
        'PanelRm8
        '
        Me.PanelRm8.BackColor = System.Drawing.Color.DimGray
        Me.PanelRm8.BackgroundImage = My.Resources.ZmInLine2
        Me.PanelRm8.Controls.Add(Me.ComboBoxRmAdr8)
        Me.PanelRm8.Controls.Add(Me.ComboBoxRmType8)
        Me.PanelRm8.Controls.Add(Me.LabelZmIn8)
        Me.PanelRm8.Location = New System.Drawing.Point(3, 299)
        Me.PanelRm8.Name = "PanelRm8"
        Me.PanelRm8.Size = New System.Drawing.Size(250, 25)
        Me.PanelRm8.TabIndex = 8
        Me.PanelRm8.Visible = False
        '
        'LabelZmIn8
        '
        Me.LabelZmIn8.BackColor = System.Drawing.Color.Transparent
        Me.LabelZmIn8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelZmIn8.ForeColor = System.Drawing.Color.White
        Me.LabelZmIn8.Location = New System.Drawing.Point(18, 0)
        Me.LabelZmIn8.Name = "LabelZmIn8"
        Me.LabelZmIn8.Size = New System.Drawing.Size(45, 25)
        Me.LabelZmIn8.TabIndex = 0
        Me.LabelZmIn8.Text = "08"
        Me.LabelZmIn8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelRm6
        '
        Me.PanelRm6.BackColor = System.Drawing.Color.DimGray
        Me.PanelRm6.BackgroundImage = My.Resources.ZmInLine2
        Me.PanelRm6.Controls.Add(Me.ComboBoxRmAdr6)
        Me.PanelRm6.Controls.Add(Me.ComboBoxRmType6)
        Me.PanelRm6.Controls.Add(Me.LabelZmIn6)
        Me.PanelRm6.Location = New System.Drawing.Point(3, 221)
        Me.PanelRm6.Name = "PanelRm6"
        Me.PanelRm6.Size = New System.Drawing.Size(250, 25)
        Me.PanelRm6.TabIndex = 6
        Me.PanelRm6.Visible = False
        '
        'LabelZmIn6
        '
        Me.LabelZmIn6.BackColor = System.Drawing.Color.Transparent
        Me.LabelZmIn6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelZmIn6.ForeColor = System.Drawing.Color.White
        Me.LabelZmIn6.Location = New System.Drawing.Point(18, 0)
        Me.LabelZmIn6.Name = "LabelZmIn6"
        Me.LabelZmIn6.Size = New System.Drawing.Size(45, 25)
        Me.LabelZmIn6.TabIndex = 0
        Me.LabelZmIn6.Text = "06"
        Me.LabelZmIn6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelRm5
        '
        Me.PanelRm5.BackColor = System.Drawing.Color.DimGray
        Me.PanelRm5.BackgroundImage = My.Resources.ZmInLine1
        Me.PanelRm5.Controls.Add(Me.ComboBoxRmAdr5)
        Me.PanelRm5.Controls.Add(Me.ComboBoxRmType5)
        Me.PanelRm5.Controls.Add(Me.LabelZmIn5)
        Me.PanelRm5.Location = New System.Drawing.Point(3, 182)
        Me.PanelRm5.Name = "PanelRm5"
        Me.PanelRm5.Size = New System.Drawing.Size(250, 25)
        Me.PanelRm5.TabIndex = 5
        Me.PanelRm5.Visible = False
        '
        'LabelZmIn5
        '
        Me.LabelZmIn5.BackColor = System.Drawing.Color.Transparent
        Me.LabelZmIn5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelZmIn5.ForeColor = System.Drawing.Color.White
        Me.LabelZmIn5.Location = New System.Drawing.Point(18, 0)
        Me.LabelZmIn5.Name = "LabelZmIn5"
        Me.LabelZmIn5.Size = New System.Drawing.Size(45, 25)
        Me.LabelZmIn5.TabIndex = 0
        Me.LabelZmIn5.Text = "05"
        Me.LabelZmIn5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelRm15
        '
        Me.PanelRm15.BackColor = System.Drawing.Color.DimGray
        Me.PanelRm15.BackgroundImage = My.Resources.ZmInLine1
        Me.PanelRm15.Controls.Add(Me.ComboBoxRmAdr15)
        Me.PanelRm15.Controls.Add(Me.ComboBoxRmType15)
        Me.PanelRm15.Controls.Add(Me.LabelZmIn15)
        Me.PanelRm15.Location = New System.Drawing.Point(268, 260)
        Me.PanelRm15.Name = "PanelRm15"
        Me.PanelRm15.Size = New System.Drawing.Size(250, 25)
        Me.PanelRm15.TabIndex = 15
        Me.PanelRm15.Visible = False
        '
        'LabelZmIn15
        '
        Me.LabelZmIn15.BackColor = System.Drawing.Color.Transparent
        Me.LabelZmIn15.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelZmIn15.ForeColor = System.Drawing.Color.White
        Me.LabelZmIn15.Location = New System.Drawing.Point(18, 0)
        Me.LabelZmIn15.Name = "LabelZmIn15"
        Me.LabelZmIn15.Size = New System.Drawing.Size(45, 25)
        Me.LabelZmIn15.TabIndex = 0
        Me.LabelZmIn15.Text = "15"
        Me.LabelZmIn15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelRm12
        '
        Me.PanelRm12.BackColor = System.Drawing.Color.DimGray
        Me.PanelRm12.BackgroundImage = My.Resources.ZmInLine2
        Me.PanelRm12.Controls.Add(Me.ComboBoxRmAdr12)
        Me.PanelRm12.Controls.Add(Me.ComboBoxRmType12)
        Me.PanelRm12.Controls.Add(Me.LabelZmIn12)
        Me.PanelRm12.Location = New System.Drawing.Point(268, 143)
        Me.PanelRm12.Name = "PanelRm12"
        Me.PanelRm12.Size = New System.Drawing.Size(250, 25)
        Me.PanelRm12.TabIndex = 12
        Me.PanelRm12.Visible = False
        '
        'LabelZmIn12
        '
        Me.LabelZmIn12.BackColor = System.Drawing.Color.Transparent
        Me.LabelZmIn12.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelZmIn12.ForeColor = System.Drawing.Color.White
        Me.LabelZmIn12.Location = New System.Drawing.Point(18, 0)
        Me.LabelZmIn12.Name = "LabelZmIn12"
        Me.LabelZmIn12.Size = New System.Drawing.Size(45, 25)
        Me.LabelZmIn12.TabIndex = 0
        Me.LabelZmIn12.Text = "12"
        Me.LabelZmIn12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelRm14
        '
        Me.PanelRm14.BackColor = System.Drawing.Color.DimGray
        Me.PanelRm14.BackgroundImage = My.Resources.ZmInLine2
        Me.PanelRm14.Controls.Add(Me.ComboBoxRmAdr14)
        Me.PanelRm14.Controls.Add(Me.ComboBoxRmType14)
        Me.PanelRm14.Controls.Add(Me.LabelZmIn14)
        Me.PanelRm14.Location = New System.Drawing.Point(268, 221)
        Me.PanelRm14.Name = "PanelRm14"
        Me.PanelRm14.Size = New System.Drawing.Size(250, 25)
        Me.PanelRm14.TabIndex = 14
        Me.PanelRm14.Visible = False
        '
        'LabelZmIn14
        '
        Me.LabelZmIn14.BackColor = System.Drawing.Color.Transparent
        Me.LabelZmIn14.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelZmIn14.ForeColor = System.Drawing.Color.White
        Me.LabelZmIn14.Location = New System.Drawing.Point(18, 0)
        Me.LabelZmIn14.Name = "LabelZmIn14"
        Me.LabelZmIn14.Size = New System.Drawing.Size(45, 25)
        Me.LabelZmIn14.TabIndex = 0
        Me.LabelZmIn14.Text = "14"
        Me.LabelZmIn14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelRm4
        '
        Me.PanelRm4.BackColor = System.Drawing.Color.DimGray
        Me.PanelRm4.BackgroundImage = My.Resources.ZmInLine2
        Me.PanelRm4.Controls.Add(Me.ComboBoxRmAdr4)
        Me.PanelRm4.Controls.Add(Me.ComboBoxRmType4)
        Me.PanelRm4.Controls.Add(Me.LabelZmIn4)
        Me.PanelRm4.Location = New System.Drawing.Point(3, 143)
        Me.PanelRm4.Name = "PanelRm4"
        Me.PanelRm4.Size = New System.Drawing.Size(250, 25)
        Me.PanelRm4.TabIndex = 4
        Me.PanelRm4.Visible = False
        '
        'LabelZmIn4
        '
        Me.LabelZmIn4.BackColor = System.Drawing.Color.Transparent
        Me.LabelZmIn4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelZmIn4.ForeColor = System.Drawing.Color.White
        Me.LabelZmIn4.Location = New System.Drawing.Point(18, 0)
        Me.LabelZmIn4.Name = "LabelZmIn4"
        Me.LabelZmIn4.Size = New System.Drawing.Size(45, 25)
        Me.LabelZmIn4.TabIndex = 0
        Me.LabelZmIn4.Text = "04"
        Me.LabelZmIn4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelRm11
        '
        Me.PanelRm11.BackColor = System.Drawing.Color.DimGray
        Me.PanelRm11.BackgroundImage = My.Resources.ZmInLine1
        Me.PanelRm11.Controls.Add(Me.ComboBoxRmAdr11)
        Me.PanelRm11.Controls.Add(Me.ComboBoxRmType11)
        Me.PanelRm11.Controls.Add(Me.LabelZmIn11)
        Me.PanelRm11.Location = New System.Drawing.Point(268, 104)
        Me.PanelRm11.Name = "PanelRm11"
        Me.PanelRm11.Size = New System.Drawing.Size(250, 25)
        Me.PanelRm11.TabIndex = 11
        Me.PanelRm11.Visible = False
        '
        'LabelZmIn11
        '
        Me.LabelZmIn11.BackColor = System.Drawing.Color.Transparent
        Me.LabelZmIn11.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelZmIn11.ForeColor = System.Drawing.Color.White
        Me.LabelZmIn11.Location = New System.Drawing.Point(18, 0)
        Me.LabelZmIn11.Name = "LabelZmIn11"
        Me.LabelZmIn11.Size = New System.Drawing.Size(45, 25)
        Me.LabelZmIn11.TabIndex = 0
        Me.LabelZmIn11.Text = "11"
        Me.LabelZmIn11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelRm3
        '
        Me.PanelRm3.BackColor = System.Drawing.Color.DimGray
        Me.PanelRm3.BackgroundImage = My.Resources.ZmInLine1
        Me.PanelRm3.Controls.Add(Me.ComboBoxRmAdr3)
        Me.PanelRm3.Controls.Add(Me.ComboBoxRmType3)
        Me.PanelRm3.Controls.Add(Me.LabelZmIn3)
        Me.PanelRm3.Location = New System.Drawing.Point(3, 104)
        Me.PanelRm3.Name = "PanelRm3"
        Me.PanelRm3.Size = New System.Drawing.Size(250, 25)
        Me.PanelRm3.TabIndex = 3
        Me.PanelRm3.Visible = False
        '
        'LabelZmIn3
        '
        Me.LabelZmIn3.BackColor = System.Drawing.Color.Transparent
        Me.LabelZmIn3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelZmIn3.ForeColor = System.Drawing.Color.White
        Me.LabelZmIn3.Location = New System.Drawing.Point(18, 0)
        Me.LabelZmIn3.Name = "LabelZmIn3"
        Me.LabelZmIn3.Size = New System.Drawing.Size(45, 25)
        Me.LabelZmIn3.TabIndex = 0
        Me.LabelZmIn3.Text = "03"
        Me.LabelZmIn3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelRm10
        '
        Me.PanelRm10.BackColor = System.Drawing.Color.DimGray
        Me.PanelRm10.BackgroundImage = My.Resources.ZmInLine2
        Me.PanelRm10.Controls.Add(Me.ComboBoxRmAdr10)
        Me.PanelRm10.Controls.Add(Me.ComboBoxRmType10)
        Me.PanelRm10.Controls.Add(Me.LabelZmIn10)
        Me.PanelRm10.Location = New System.Drawing.Point(268, 65)
        Me.PanelRm10.Name = "PanelRm10"
        Me.PanelRm10.Size = New System.Drawing.Size(250, 25)
        Me.PanelRm10.TabIndex = 10
        Me.PanelRm10.Visible = False
        '
        'LabelZmIn10
        '
        Me.LabelZmIn10.BackColor = System.Drawing.Color.Transparent
        Me.LabelZmIn10.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelZmIn10.ForeColor = System.Drawing.Color.White
        Me.LabelZmIn10.Location = New System.Drawing.Point(18, 0)
        Me.LabelZmIn10.Name = "LabelZmIn10"
        Me.LabelZmIn10.Size = New System.Drawing.Size(45, 25)
        Me.LabelZmIn10.TabIndex = 0
        Me.LabelZmIn10.Text = "10"
        Me.LabelZmIn10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelRm2
        '
        Me.PanelRm2.BackColor = System.Drawing.Color.DimGray
        Me.PanelRm2.BackgroundImage = My.Resources.ZmInLine2
        Me.PanelRm2.Controls.Add(Me.ComboBoxRmAdr2)
        Me.PanelRm2.Controls.Add(Me.ComboBoxRmType2)
        Me.PanelRm2.Controls.Add(Me.LabelZmIn2)
        Me.PanelRm2.Location = New System.Drawing.Point(3, 65)
        Me.PanelRm2.Name = "PanelRm2"
        Me.PanelRm2.Size = New System.Drawing.Size(250, 25)
        Me.PanelRm2.TabIndex = 2
        Me.PanelRm2.Visible = False
        '
        'LabelZmIn2
        '
        Me.LabelZmIn2.BackColor = System.Drawing.Color.Transparent
        Me.LabelZmIn2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelZmIn2.ForeColor = System.Drawing.Color.White
        Me.LabelZmIn2.Location = New System.Drawing.Point(18, 0)
        Me.LabelZmIn2.Name = "LabelZmIn2"
        Me.LabelZmIn2.Size = New System.Drawing.Size(45, 25)
        Me.LabelZmIn2.TabIndex = 0
        Me.LabelZmIn2.Text = "02"
        Me.LabelZmIn2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelRm9
        '
        Me.PanelRm9.BackColor = System.Drawing.Color.DimGray
        Me.PanelRm9.BackgroundImage = My.Resources.ZmInLine1
        Me.PanelRm9.Controls.Add(Me.ComboBoxRmAdr9)
        Me.PanelRm9.Controls.Add(Me.ComboBoxRmType9)
        Me.PanelRm9.Controls.Add(Me.LabelZmIn9)
        Me.PanelRm9.Location = New System.Drawing.Point(268, 26)
        Me.PanelRm9.Name = "PanelRm9"
        Me.PanelRm9.Size = New System.Drawing.Size(250, 25)
        Me.PanelRm9.TabIndex = 9
        Me.PanelRm9.Visible = False
        '
        'LabelZmIn9
        '
        Me.LabelZmIn9.BackColor = System.Drawing.Color.Transparent
        Me.LabelZmIn9.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelZmIn9.ForeColor = System.Drawing.Color.White
        Me.LabelZmIn9.Location = New System.Drawing.Point(18, 0)
        Me.LabelZmIn9.Name = "LabelZmIn9"
        Me.LabelZmIn9.Size = New System.Drawing.Size(45, 25)
        Me.LabelZmIn9.TabIndex = 0
        Me.LabelZmIn9.Text = "09"
        Me.LabelZmIn9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelRm1
        '
        Me.PanelRm1.BackColor = System.Drawing.Color.DimGray
        Me.PanelRm1.BackgroundImage = My.Resources.ZmInLine1
        Me.PanelRm1.Controls.Add(Me.ComboBoxRmAdr1)
        Me.PanelRm1.Controls.Add(Me.ComboBoxRmType1)
        Me.PanelRm1.Controls.Add(Me.LabelZmIn1)
        Me.PanelRm1.Location = New System.Drawing.Point(3, 26)
        Me.PanelRm1.Name = "PanelRm1"
        Me.PanelRm1.Size = New System.Drawing.Size(250, 25)
        Me.PanelRm1.TabIndex = 1
        Me.PanelRm1.Visible = False
        '
        'LabelZmIn1
        '
        Me.LabelZmIn1.BackColor = System.Drawing.Color.Transparent
        Me.LabelZmIn1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelZmIn1.ForeColor = System.Drawing.Color.White
        Me.LabelZmIn1.Location = New System.Drawing.Point(18, 0)
        Me.LabelZmIn1.Name = "LabelZmIn1"
        Me.LabelZmIn1.Size = New System.Drawing.Size(45, 25)
        Me.LabelZmIn1.TabIndex = 0
        Me.LabelZmIn1.Text = "01"
        Me.LabelZmIn1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.RadioButtonSelectionSystem2)
        Me.GroupBox1.Controls.Add(Me.RadioButtonSelectionSystem1)
        Me.GroupBox1.Controls.Add(Me.LabelSelectionSystem)
        Me.GroupBox1.Controls.Add(Me.PictureBox5)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 83)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(210, 112)
        Me.GroupBox1.TabIndex = 59
        Me.GroupBox1.TabStop = False
        '
        'RadioButtonSelectionSystem2
        '
        Me.RadioButtonSelectionSystem2.AutoSize = True
        Me.RadioButtonSelectionSystem2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.RadioButtonSelectionSystem2.ForeColor = System.Drawing.Color.White
        Me.RadioButtonSelectionSystem2.Location = New System.Drawing.Point(6, 72)
        Me.RadioButtonSelectionSystem2.Name = "RadioButtonSelectionSystem2"
        Me.RadioButtonSelectionSystem2.Size = New System.Drawing.Size(166, 19)
        Me.RadioButtonSelectionSystem2.TabIndex = 3
        Me.RadioButtonSelectionSystem2.Text = "SIMULTANEOUS SELECT "
        Me.RadioButtonSelectionSystem2.UseVisualStyleBackColor = True
        '
        'RadioButtonSelectionSystem1
        '
        Me.RadioButtonSelectionSystem1.AutoSize = True
        Me.RadioButtonSelectionSystem1.Checked = True
        Me.RadioButtonSelectionSystem1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.RadioButtonSelectionSystem1.ForeColor = System.Drawing.Color.White
        Me.RadioButtonSelectionSystem1.Location = New System.Drawing.Point(7, 46)
        Me.RadioButtonSelectionSystem1.Name = "RadioButtonSelectionSystem1"
        Me.RadioButtonSelectionSystem1.Size = New System.Drawing.Size(150, 19)
        Me.RadioButtonSelectionSystem1.TabIndex = 2
        Me.RadioButtonSelectionSystem1.TabStop = True
        Me.RadioButtonSelectionSystem1.Text = "ALTERNATIVE SELECT"
        Me.RadioButtonSelectionSystem1.UseVisualStyleBackColor = True
        '
        'LabelSelectionSystem
        '
        Me.LabelSelectionSystem.BackColor = System.Drawing.Color.Transparent
        Me.LabelSelectionSystem.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSelectionSystem.ForeColor = System.Drawing.Color.White
        Me.LabelSelectionSystem.Location = New System.Drawing.Point(27, 14)
        Me.LabelSelectionSystem.Name = "LabelSelectionSystem"
        Me.LabelSelectionSystem.Size = New System.Drawing.Size(180, 20)
        Me.LabelSelectionSystem.TabIndex = 43
        Me.LabelSelectionSystem.Text = "SOURCE SELECTION MODE"
        Me.LabelSelectionSystem.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox5
        '
        Me.PictureBox5.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox5.BackgroundImage = My.Resources.PointMark_GrayBack
        Me.PictureBox5.Location = New System.Drawing.Point(13, 20)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(9, 9)
        Me.PictureBox5.TabIndex = 44
        Me.PictureBox5.TabStop = False
        '
        'LabelRmNumber
        '
        Me.LabelRmNumber.BackColor = System.Drawing.Color.Transparent
        Me.LabelRmNumber.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRmNumber.ForeColor = System.Drawing.Color.White
        Me.LabelRmNumber.Location = New System.Drawing.Point(13, 1)
        Me.LabelRmNumber.Name = "LabelRmNumber"
        Me.LabelRmNumber.Size = New System.Drawing.Size(250, 20)
        Me.LabelRmNumber.TabIndex = 43
        Me.LabelRmNumber.Text = "NUMBER OF REMOTE CONTROLLERS"
        Me.LabelRmNumber.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBoxType1
        '
        Me.PictureBoxType1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBoxType1.BackgroundImage = My.Resources.PointMark_GrayBack
        Me.PictureBoxType1.Location = New System.Drawing.Point(3, 8)
        Me.PictureBoxType1.Name = "PictureBoxType1"
        Me.PictureBoxType1.Size = New System.Drawing.Size(10, 9)
        Me.PictureBoxType1.TabIndex = 44
        Me.PictureBoxType1.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImage = My.Resources.OrangeMark
        Me.PictureBox1.Location = New System.Drawing.Point(12, 7)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(12, 11)
        Me.PictureBox1.TabIndex = 77
        Me.PictureBox1.TabStop = False
        '
        'LabelTitle
        '
        Me.LabelTitle.BackColor = System.Drawing.Color.Transparent
        Me.LabelTitle.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTitle.ForeColor = System.Drawing.Color.White
        Me.LabelTitle.Location = New System.Drawing.Point(28, 5)
        Me.LabelTitle.Name = "LabelTitle"
        Me.LabelTitle.Size = New System.Drawing.Size(700, 19)
        Me.LabelTitle.TabIndex = 78
        Me.LabelTitle.Text = "ZM-9011 ZM-9012 ZM-9013 ZM-9014 SETTING"
        Me.LabelTitle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ComboBoxRmAdr7
        '
        Me.ComboBoxRmAdr7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxRmAdr7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxRmAdr7.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8"})
        Me.ComboBoxRmAdr7.Location = New System.Drawing.Point(45, 1)
        Me.ComboBoxRmAdr7.Name = "ComboBoxRmAdr7"
        Me.ComboBoxRmAdr7.Size = New System.Drawing.Size(90, 22)
        Me.ComboBoxRmAdr7.TabIndex = 1
        '
        'ComboBoxRmType7
        '
        Me.ComboBoxRmType7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxRmType7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxRmType7.Items.AddRange(New Object() {"ZM-9011", "ZM-9012", "ZM-9013", "ZM-9014"})
        Me.ComboBoxRmType7.Location = New System.Drawing.Point(140, 1)
        Me.ComboBoxRmType7.Name = "ComboBoxRmType7"
        Me.ComboBoxRmType7.Size = New System.Drawing.Size(94, 22)
        Me.ComboBoxRmType7.TabIndex = 2
        '
        'ComboBoxRmAdr13
        '
        Me.ComboBoxRmAdr13.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxRmAdr13.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxRmAdr13.Items.AddRange(New Object() {"9", "10", "11", "12", "13", "14", "15", "16"})
        Me.ComboBoxRmAdr13.Location = New System.Drawing.Point(45, 1)
        Me.ComboBoxRmAdr13.Name = "ComboBoxRmAdr13"
        Me.ComboBoxRmAdr13.Size = New System.Drawing.Size(90, 22)
        Me.ComboBoxRmAdr13.TabIndex = 1
        '
        'ComboBoxRmType13
        '
        Me.ComboBoxRmType13.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxRmType13.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxRmType13.Items.AddRange(New Object() {"ZM-9011", "ZM-9012", "ZM-9013", "ZM-9014"})
        Me.ComboBoxRmType13.Location = New System.Drawing.Point(140, 1)
        Me.ComboBoxRmType13.Name = "ComboBoxRmType13"
        Me.ComboBoxRmType13.Size = New System.Drawing.Size(94, 22)
        Me.ComboBoxRmType13.TabIndex = 2
        '
        'ComboBoxRmAdr16
        '
        Me.ComboBoxRmAdr16.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxRmAdr16.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxRmAdr16.Items.AddRange(New Object() {"9", "10", "11", "12", "13", "14", "15", "16"})
        Me.ComboBoxRmAdr16.Location = New System.Drawing.Point(45, 1)
        Me.ComboBoxRmAdr16.Name = "ComboBoxRmAdr16"
        Me.ComboBoxRmAdr16.Size = New System.Drawing.Size(90, 22)
        Me.ComboBoxRmAdr16.TabIndex = 1
        '
        'ComboBoxRmType16
        '
        Me.ComboBoxRmType16.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxRmType16.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxRmType16.Items.AddRange(New Object() {"ZM-9011", "ZM-9012", "ZM-9013", "ZM-9014"})
        Me.ComboBoxRmType16.Location = New System.Drawing.Point(140, 1)
        Me.ComboBoxRmType16.Name = "ComboBoxRmType16"
        Me.ComboBoxRmType16.Size = New System.Drawing.Size(94, 22)
        Me.ComboBoxRmType16.TabIndex = 2
        '
        'ComboBoxRmAdr8
        '
        Me.ComboBoxRmAdr8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxRmAdr8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxRmAdr8.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8"})
        Me.ComboBoxRmAdr8.Location = New System.Drawing.Point(45, 1)
        Me.ComboBoxRmAdr8.Name = "ComboBoxRmAdr8"
        Me.ComboBoxRmAdr8.Size = New System.Drawing.Size(90, 22)
        Me.ComboBoxRmAdr8.TabIndex = 1
        '
        'ComboBoxRmType8
        '
        Me.ComboBoxRmType8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxRmType8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxRmType8.Items.AddRange(New Object() {"ZM-9011", "ZM-9012", "ZM-9013", "ZM-9014"})
        Me.ComboBoxRmType8.Location = New System.Drawing.Point(140, 1)
        Me.ComboBoxRmType8.Name = "ComboBoxRmType8"
        Me.ComboBoxRmType8.Size = New System.Drawing.Size(94, 22)
        Me.ComboBoxRmType8.TabIndex = 2
        '
        'ComboBoxRmAdr6
        '
        Me.ComboBoxRmAdr6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxRmAdr6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxRmAdr6.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8"})
        Me.ComboBoxRmAdr6.Location = New System.Drawing.Point(45, 1)
        Me.ComboBoxRmAdr6.Name = "ComboBoxRmAdr6"
        Me.ComboBoxRmAdr6.Size = New System.Drawing.Size(90, 22)
        Me.ComboBoxRmAdr6.TabIndex = 1
        '
        'ComboBoxRmType6
        '
        Me.ComboBoxRmType6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxRmType6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxRmType6.Items.AddRange(New Object() {"ZM-9011", "ZM-9012", "ZM-9013", "ZM-9014"})
        Me.ComboBoxRmType6.Location = New System.Drawing.Point(140, 1)
        Me.ComboBoxRmType6.Name = "ComboBoxRmType6"
        Me.ComboBoxRmType6.Size = New System.Drawing.Size(94, 22)
        Me.ComboBoxRmType6.TabIndex = 2
        '
        'ComboBoxRmAdr5
        '
        Me.ComboBoxRmAdr5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxRmAdr5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxRmAdr5.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8"})
        Me.ComboBoxRmAdr5.Location = New System.Drawing.Point(45, 1)
        Me.ComboBoxRmAdr5.Name = "ComboBoxRmAdr5"
        Me.ComboBoxRmAdr5.Size = New System.Drawing.Size(90, 22)
        Me.ComboBoxRmAdr5.TabIndex = 1
        '
        'ComboBoxRmType5
        '
        Me.ComboBoxRmType5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxRmType5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxRmType5.Items.AddRange(New Object() {"ZM-9011", "ZM-9012", "ZM-9013", "ZM-9014"})
        Me.ComboBoxRmType5.Location = New System.Drawing.Point(140, 1)
        Me.ComboBoxRmType5.Name = "ComboBoxRmType5"
        Me.ComboBoxRmType5.Size = New System.Drawing.Size(94, 22)
        Me.ComboBoxRmType5.TabIndex = 2
        '
        'ComboBoxRmAdr15
        '
        Me.ComboBoxRmAdr15.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxRmAdr15.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxRmAdr15.Items.AddRange(New Object() {"9", "10", "11", "12", "13", "14", "15", "16"})
        Me.ComboBoxRmAdr15.Location = New System.Drawing.Point(45, 1)
        Me.ComboBoxRmAdr15.Name = "ComboBoxRmAdr15"
        Me.ComboBoxRmAdr15.Size = New System.Drawing.Size(90, 22)
        Me.ComboBoxRmAdr15.TabIndex = 1
        '
        'ComboBoxRmType15
        '
        Me.ComboBoxRmType15.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxRmType15.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxRmType15.Items.AddRange(New Object() {"ZM-9011", "ZM-9012", "ZM-9013", "ZM-9014"})
        Me.ComboBoxRmType15.Location = New System.Drawing.Point(140, 1)
        Me.ComboBoxRmType15.Name = "ComboBoxRmType15"
        Me.ComboBoxRmType15.Size = New System.Drawing.Size(94, 22)
        Me.ComboBoxRmType15.TabIndex = 2
        '
        'ComboBoxRmAdr12
        '
        Me.ComboBoxRmAdr12.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxRmAdr12.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxRmAdr12.Items.AddRange(New Object() {"9", "10", "11", "12", "13", "14", "15", "16"})
        Me.ComboBoxRmAdr12.Location = New System.Drawing.Point(45, 1)
        Me.ComboBoxRmAdr12.Name = "ComboBoxRmAdr12"
        Me.ComboBoxRmAdr12.Size = New System.Drawing.Size(90, 22)
        Me.ComboBoxRmAdr12.TabIndex = 1
        '
        'ComboBoxRmType12
        '
        Me.ComboBoxRmType12.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxRmType12.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxRmType12.Items.AddRange(New Object() {"ZM-9011", "ZM-9012", "ZM-9013", "ZM-9014"})
        Me.ComboBoxRmType12.Location = New System.Drawing.Point(140, 1)
        Me.ComboBoxRmType12.Name = "ComboBoxRmType12"
        Me.ComboBoxRmType12.Size = New System.Drawing.Size(94, 22)
        Me.ComboBoxRmType12.TabIndex = 2
        '
        'ComboBoxRmAdr14
        '
        Me.ComboBoxRmAdr14.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxRmAdr14.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxRmAdr14.Items.AddRange(New Object() {"9", "10", "11", "12", "13", "14", "15", "16"})
        Me.ComboBoxRmAdr14.Location = New System.Drawing.Point(45, 1)
        Me.ComboBoxRmAdr14.Name = "ComboBoxRmAdr14"
        Me.ComboBoxRmAdr14.Size = New System.Drawing.Size(90, 22)
        Me.ComboBoxRmAdr14.TabIndex = 1
        '
        'ComboBoxRmType14
        '
        Me.ComboBoxRmType14.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxRmType14.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxRmType14.Items.AddRange(New Object() {"ZM-9011", "ZM-9012", "ZM-9013", "ZM-9014"})
        Me.ComboBoxRmType14.Location = New System.Drawing.Point(140, 1)
        Me.ComboBoxRmType14.Name = "ComboBoxRmType14"
        Me.ComboBoxRmType14.Size = New System.Drawing.Size(94, 22)
        Me.ComboBoxRmType14.TabIndex = 2
        '
        'ComboBoxRmAdr4
        '
        Me.ComboBoxRmAdr4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxRmAdr4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxRmAdr4.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8"})
        Me.ComboBoxRmAdr4.Location = New System.Drawing.Point(45, 1)
        Me.ComboBoxRmAdr4.Name = "ComboBoxRmAdr4"
        Me.ComboBoxRmAdr4.Size = New System.Drawing.Size(90, 22)
        Me.ComboBoxRmAdr4.TabIndex = 1
        '
        'ComboBoxRmType4
        '
        Me.ComboBoxRmType4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxRmType4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxRmType4.Items.AddRange(New Object() {"ZM-9011", "ZM-9012", "ZM-9013", "ZM-9014"})
        Me.ComboBoxRmType4.Location = New System.Drawing.Point(140, 1)
        Me.ComboBoxRmType4.Name = "ComboBoxRmType4"
        Me.ComboBoxRmType4.Size = New System.Drawing.Size(94, 22)
        Me.ComboBoxRmType4.TabIndex = 2
        '
        'ComboBoxRmAdr11
        '
        Me.ComboBoxRmAdr11.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxRmAdr11.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxRmAdr11.Items.AddRange(New Object() {"9", "10", "11", "12", "13", "14", "15", "16"})
        Me.ComboBoxRmAdr11.Location = New System.Drawing.Point(45, 1)
        Me.ComboBoxRmAdr11.Name = "ComboBoxRmAdr11"
        Me.ComboBoxRmAdr11.Size = New System.Drawing.Size(90, 22)
        Me.ComboBoxRmAdr11.TabIndex = 1
        '
        'ComboBoxRmType11
        '
        Me.ComboBoxRmType11.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxRmType11.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxRmType11.Items.AddRange(New Object() {"ZM-9011", "ZM-9012", "ZM-9013", "ZM-9014"})
        Me.ComboBoxRmType11.Location = New System.Drawing.Point(140, 1)
        Me.ComboBoxRmType11.Name = "ComboBoxRmType11"
        Me.ComboBoxRmType11.Size = New System.Drawing.Size(94, 22)
        Me.ComboBoxRmType11.TabIndex = 2
        '
        'ComboBoxRmAdr3
        '
        Me.ComboBoxRmAdr3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxRmAdr3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxRmAdr3.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8"})
        Me.ComboBoxRmAdr3.Location = New System.Drawing.Point(45, 1)
        Me.ComboBoxRmAdr3.Name = "ComboBoxRmAdr3"
        Me.ComboBoxRmAdr3.Size = New System.Drawing.Size(90, 22)
        Me.ComboBoxRmAdr3.TabIndex = 1
        '
        'ComboBoxRmType3
        '
        Me.ComboBoxRmType3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxRmType3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxRmType3.Items.AddRange(New Object() {"ZM-9011", "ZM-9012", "ZM-9013", "ZM-9014"})
        Me.ComboBoxRmType3.Location = New System.Drawing.Point(140, 1)
        Me.ComboBoxRmType3.Name = "ComboBoxRmType3"
        Me.ComboBoxRmType3.Size = New System.Drawing.Size(94, 22)
        Me.ComboBoxRmType3.TabIndex = 2
        '
        'ComboBoxRmAdr10
        '
        Me.ComboBoxRmAdr10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxRmAdr10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxRmAdr10.Items.AddRange(New Object() {"9", "10", "11", "12", "13", "14", "15", "16"})
        Me.ComboBoxRmAdr10.Location = New System.Drawing.Point(45, 1)
        Me.ComboBoxRmAdr10.Name = "ComboBoxRmAdr10"
        Me.ComboBoxRmAdr10.Size = New System.Drawing.Size(90, 22)
        Me.ComboBoxRmAdr10.TabIndex = 1
        '
        'ComboBoxRmType10
        '
        Me.ComboBoxRmType10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxRmType10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxRmType10.Items.AddRange(New Object() {"ZM-9011", "ZM-9012", "ZM-9013", "ZM-9014"})
        Me.ComboBoxRmType10.Location = New System.Drawing.Point(140, 1)
        Me.ComboBoxRmType10.Name = "ComboBoxRmType10"
        Me.ComboBoxRmType10.Size = New System.Drawing.Size(94, 22)
        Me.ComboBoxRmType10.TabIndex = 2
        '
        'ComboBoxRmAdr2
        '
        Me.ComboBoxRmAdr2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxRmAdr2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxRmAdr2.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8"})
        Me.ComboBoxRmAdr2.Location = New System.Drawing.Point(45, 1)
        Me.ComboBoxRmAdr2.Name = "ComboBoxRmAdr2"
        Me.ComboBoxRmAdr2.Size = New System.Drawing.Size(90, 22)
        Me.ComboBoxRmAdr2.TabIndex = 1
        '
        'ComboBoxRmType2
        '
        Me.ComboBoxRmType2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxRmType2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxRmType2.Items.AddRange(New Object() {"ZM-9011", "ZM-9012", "ZM-9013", "ZM-9014"})
        Me.ComboBoxRmType2.Location = New System.Drawing.Point(140, 1)
        Me.ComboBoxRmType2.Name = "ComboBoxRmType2"
        Me.ComboBoxRmType2.Size = New System.Drawing.Size(94, 22)
        Me.ComboBoxRmType2.TabIndex = 2
        '
        'ComboBoxRmAdr9
        '
        Me.ComboBoxRmAdr9.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxRmAdr9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxRmAdr9.Items.AddRange(New Object() {"9", "10", "11", "12", "13", "14", "15", "16"})
        Me.ComboBoxRmAdr9.Location = New System.Drawing.Point(45, 1)
        Me.ComboBoxRmAdr9.Name = "ComboBoxRmAdr9"
        Me.ComboBoxRmAdr9.Size = New System.Drawing.Size(90, 22)
        Me.ComboBoxRmAdr9.TabIndex = 1
        '
        'ComboBoxRmType9
        '
        Me.ComboBoxRmType9.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxRmType9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxRmType9.Items.AddRange(New Object() {"ZM-9011", "ZM-9012", "ZM-9013", "ZM-9014"})
        Me.ComboBoxRmType9.Location = New System.Drawing.Point(140, 1)
        Me.ComboBoxRmType9.Name = "ComboBoxRmType9"
        Me.ComboBoxRmType9.Size = New System.Drawing.Size(94, 22)
        Me.ComboBoxRmType9.TabIndex = 2
        '
        'ComboBoxRmAdr1
        '
        Me.ComboBoxRmAdr1.DisplayMember = "1"
        Me.ComboBoxRmAdr1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxRmAdr1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxRmAdr1.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8"})
        Me.ComboBoxRmAdr1.Location = New System.Drawing.Point(45, 1)
        Me.ComboBoxRmAdr1.Name = "ComboBoxRmAdr1"
        Me.ComboBoxRmAdr1.Size = New System.Drawing.Size(90, 22)
        Me.ComboBoxRmAdr1.TabIndex = 1
        '
        'ComboBoxRmType1
        '
        Me.ComboBoxRmType1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxRmType1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxRmType1.Items.AddRange(New Object() {"ZM-9011", "ZM-9012", "ZM-9013", "ZM-9014"})
        Me.ComboBoxRmType1.Location = New System.Drawing.Point(140, 1)
        Me.ComboBoxRmType1.Name = "ComboBoxRmType1"
        Me.ComboBoxRmType1.Size = New System.Drawing.Size(94, 22)
        Me.ComboBoxRmType1.TabIndex = 2
        '
        'ComboBoxRmNumber
        '
        Me.ComboBoxRmNumber.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxRmNumber.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxRmNumber.Items.AddRange(New Object() {"NONE", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16"})
        Me.ComboBoxRmNumber.Location = New System.Drawing.Point(109, 33)
        Me.ComboBoxRmNumber.Name = "ComboBoxRmNumber"
        Me.ComboBoxRmNumber.Size = New System.Drawing.Size(80, 22)
        Me.ComboBoxRmNumber.TabIndex = 1
        '
        'UserControlRemoteController
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.BackColor = System.Drawing.Color.Black
        Me.BackgroundImage = My.Resources.back_10pix
        Me.Controls.Add(Me.PanelCh1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.LabelTitle)
        Me.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "UserControlRemoteController"
        Me.Size = New System.Drawing.Size(785, 410)
        Me.PanelCh1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.PanelCh1CIn.ResumeLayout(False)
        Me.PanelRm7.ResumeLayout(False)
        Me.PanelRm13.ResumeLayout(False)
        Me.PanelRm16.ResumeLayout(False)
        CType(Me.PictureBoxMarkB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxMarkA, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelRm8.ResumeLayout(False)
        Me.PanelRm6.ResumeLayout(False)
        Me.PanelRm5.ResumeLayout(False)
        Me.PanelRm15.ResumeLayout(False)
        Me.PanelRm12.ResumeLayout(False)
        Me.PanelRm14.ResumeLayout(False)
        Me.PanelRm4.ResumeLayout(False)
        Me.PanelRm11.ResumeLayout(False)
        Me.PanelRm3.ResumeLayout(False)
        Me.PanelRm10.ResumeLayout(False)
        Me.PanelRm2.ResumeLayout(False)
        Me.PanelRm9.ResumeLayout(False)
        Me.PanelRm1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxType1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PanelCh1 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents PanelCh1CIn As System.Windows.Forms.Panel
    Friend WithEvents PanelRm7 As System.Windows.Forms.Panel
    Friend WithEvents LabelZmIn7 As System.Windows.Forms.Label
    Friend WithEvents PanelRm13 As System.Windows.Forms.Panel
    Friend WithEvents LabelZmIn13 As System.Windows.Forms.Label
    Friend WithEvents PanelRm16 As System.Windows.Forms.Panel
    Friend WithEvents LabelZmIn16 As System.Windows.Forms.Label
    Friend WithEvents LabelAddressB As System.Windows.Forms.Label
    Friend WithEvents PictureBoxMarkB As System.Windows.Forms.PictureBox
    Friend WithEvents LabelAddressA As System.Windows.Forms.Label
    Friend WithEvents PictureBoxMarkA As System.Windows.Forms.PictureBox
    Friend WithEvents PanelRm8 As System.Windows.Forms.Panel
    Friend WithEvents LabelZmIn8 As System.Windows.Forms.Label
    Friend WithEvents PanelRm6 As System.Windows.Forms.Panel
    Friend WithEvents LabelZmIn6 As System.Windows.Forms.Label
    Friend WithEvents PanelRm5 As System.Windows.Forms.Panel
    Friend WithEvents LabelZmIn5 As System.Windows.Forms.Label
    Friend WithEvents PanelRm15 As System.Windows.Forms.Panel
    Friend WithEvents LabelZmIn15 As System.Windows.Forms.Label
    Friend WithEvents PanelRm12 As System.Windows.Forms.Panel
    Friend WithEvents LabelZmIn12 As System.Windows.Forms.Label
    Friend WithEvents PanelRm14 As System.Windows.Forms.Panel
    Friend WithEvents LabelZmIn14 As System.Windows.Forms.Label
    Friend WithEvents PanelRm4 As System.Windows.Forms.Panel
    Friend WithEvents LabelZmIn4 As System.Windows.Forms.Label
    Friend WithEvents PanelRm11 As System.Windows.Forms.Panel
    Friend WithEvents LabelZmIn11 As System.Windows.Forms.Label
    Friend WithEvents PanelRm3 As System.Windows.Forms.Panel
    Friend WithEvents LabelZmIn3 As System.Windows.Forms.Label
    Friend WithEvents PanelRm10 As System.Windows.Forms.Panel
    Friend WithEvents LabelZmIn10 As System.Windows.Forms.Label
    Friend WithEvents PanelRm2 As System.Windows.Forms.Panel
    Friend WithEvents LabelZmIn2 As System.Windows.Forms.Label
    Friend WithEvents PanelRm9 As System.Windows.Forms.Panel
    Friend WithEvents LabelZmIn9 As System.Windows.Forms.Label
    Friend WithEvents PanelRm1 As System.Windows.Forms.Panel
    Friend WithEvents LabelZmIn1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButtonSelectionSystem2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonSelectionSystem1 As System.Windows.Forms.RadioButton
    Friend WithEvents LabelSelectionSystem As System.Windows.Forms.Label
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents LabelRmNumber As System.Windows.Forms.Label
    Friend WithEvents PictureBoxType1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents LabelTitle As System.Windows.Forms.Label
    Friend WithEvents LabelModelA As System.Windows.Forms.Label
    Friend WithEvents LabelModelB As System.Windows.Forms.Label
    Friend WithEvents ComboBoxRmAdr7 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxRmType7 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxRmAdr13 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxRmType13 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxRmAdr16 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxRmType16 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxRmAdr8 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxRmType8 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxRmAdr6 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxRmType6 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxRmAdr5 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxRmType5 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxRmAdr15 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxRmType15 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxRmAdr12 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxRmType12 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxRmAdr14 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxRmType14 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxRmAdr4 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxRmType4 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxRmAdr11 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxRmType11 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxRmAdr3 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxRmType3 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxRmAdr10 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxRmType10 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxRmAdr2 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxRmType2 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxRmAdr9 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxRmType9 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxRmAdr1 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxRmType1 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxRmNumber As System.Windows.Forms.ComboBox
End Class
