Partial Class UserControlFishBoneMix
    Inherits System.Windows.Forms.UserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UserControlFishBoneMix))
        Me.PanelPaging = New System.Windows.Forms.Panel()
        Me.PictureBoxPagingCh8 = New System.Windows.Forms.PictureBox()
        Me.PictureBoxPagingCh7 = New System.Windows.Forms.PictureBox()
        Me.PictureBoxPagingCH6 = New System.Windows.Forms.PictureBox()
        Me.PictureBoxPagingCh5 = New System.Windows.Forms.PictureBox()
        Me.PictureBoxPagingCh4 = New System.Windows.Forms.PictureBox()
        Me.PictureBoxPagingCh3 = New System.Windows.Forms.PictureBox()
        Me.PictureBoxPagingCh2 = New System.Windows.Forms.PictureBox()
        Me.PictureBoxPagingCh1 = New System.Windows.Forms.PictureBox()
        Me.LabelPagingCh8 = New System.Windows.Forms.Label()
        Me.LabelPagingCh7 = New System.Windows.Forms.Label()
        Me.LabelPagingCh6 = New System.Windows.Forms.Label()
        Me.LabelPagingCh4 = New System.Windows.Forms.Label()
        Me.LabelPagingCh3 = New System.Windows.Forms.Label()
        Me.LabelPagingCh2 = New System.Windows.Forms.Label()
        Me.LabelPagingCh5 = New System.Windows.Forms.Label()
        Me.LabelPagingCh1 = New System.Windows.Forms.Label()
        Me.PictureBoxMatrix = New System.Windows.Forms.PictureBox()
        Me.LabelPriority = New System.Windows.Forms.Label()
        Me.PictureBoxPriority = New System.Windows.Forms.PictureBox()
        Me.PanelOut8 = New System.Windows.Forms.Panel()
        Me.LabelOutCh8 = New System.Windows.Forms.Label()
        Me.PictureBoxOutCh8 = New System.Windows.Forms.PictureBox()
        Me.ButtonOutVol8 = New System.Windows.Forms.Button()
        Me.ButtonOutDelay8 = New System.Windows.Forms.Button()
        Me.ButtonOutComp8 = New System.Windows.Forms.Button()
        Me.ButtonOutEq8 = New System.Windows.Forms.Button()
        Me.LabelOutName8 = New System.Windows.Forms.Label()
        Me.PanelOut7 = New System.Windows.Forms.Panel()
        Me.LabelOutCh7 = New System.Windows.Forms.Label()
        Me.PictureBoxOutCh7 = New System.Windows.Forms.PictureBox()
        Me.ButtonOutVol7 = New System.Windows.Forms.Button()
        Me.ButtonOutDelay7 = New System.Windows.Forms.Button()
        Me.ButtonOutComp7 = New System.Windows.Forms.Button()
        Me.ButtonOutEq7 = New System.Windows.Forms.Button()
        Me.LabelOutName7 = New System.Windows.Forms.Label()
        Me.PanelOut6 = New System.Windows.Forms.Panel()
        Me.LabelOutCh6 = New System.Windows.Forms.Label()
        Me.PictureBoxOutCh6 = New System.Windows.Forms.PictureBox()
        Me.ButtonOutVol6 = New System.Windows.Forms.Button()
        Me.ButtonOutDelay6 = New System.Windows.Forms.Button()
        Me.ButtonOutComp6 = New System.Windows.Forms.Button()
        Me.ButtonOutEq6 = New System.Windows.Forms.Button()
        Me.LabelOutName6 = New System.Windows.Forms.Label()
        Me.PanelOut5 = New System.Windows.Forms.Panel()
        Me.LabelOutCh5 = New System.Windows.Forms.Label()
        Me.PictureBoxOutCh5 = New System.Windows.Forms.PictureBox()
        Me.ButtonOutVol5 = New System.Windows.Forms.Button()
        Me.ButtonOutDelay5 = New System.Windows.Forms.Button()
        Me.ButtonOutComp5 = New System.Windows.Forms.Button()
        Me.ButtonOutEq5 = New System.Windows.Forms.Button()
        Me.LabelOutName5 = New System.Windows.Forms.Label()
        Me.PanelOut4 = New System.Windows.Forms.Panel()
        Me.LabelOutCh4 = New System.Windows.Forms.Label()
        Me.PictureBoxOutCh4 = New System.Windows.Forms.PictureBox()
        Me.ButtonOutVol4 = New System.Windows.Forms.Button()
        Me.ButtonOutDelay4 = New System.Windows.Forms.Button()
        Me.ButtonOutComp4 = New System.Windows.Forms.Button()
        Me.ButtonOutEq4 = New System.Windows.Forms.Button()
        Me.LabelOutName4 = New System.Windows.Forms.Label()
        Me.PanelOut3 = New System.Windows.Forms.Panel()
        Me.LabelOutCh3 = New System.Windows.Forms.Label()
        Me.PictureBoxOutCh3 = New System.Windows.Forms.PictureBox()
        Me.ButtonOutVol3 = New System.Windows.Forms.Button()
        Me.ButtonOutDelay3 = New System.Windows.Forms.Button()
        Me.ButtonOutComp3 = New System.Windows.Forms.Button()
        Me.ButtonOutEq3 = New System.Windows.Forms.Button()
        Me.LabelOutName3 = New System.Windows.Forms.Label()
        Me.PanelIn7 = New System.Windows.Forms.Panel()
        Me.ButtonPriority7 = New System.Windows.Forms.Button()
        Me.ButtonInGate7 = New System.Windows.Forms.Button()
        Me.ButtonInComp7 = New System.Windows.Forms.Button()
        Me.ButtonInEq7 = New System.Windows.Forms.Button()
        Me.ButtonInVol7 = New System.Windows.Forms.Button()
        Me.LabelInName7 = New System.Windows.Forms.Label()
        Me.ButtonInZp7 = New System.Windows.Forms.Button()
        Me.ButtonInAn7 = New System.Windows.Forms.Button()
        Me.PanelIn8 = New System.Windows.Forms.Panel()
        Me.ButtonPriority8 = New System.Windows.Forms.Button()
        Me.ButtonInGate8 = New System.Windows.Forms.Button()
        Me.ButtonInComp8 = New System.Windows.Forms.Button()
        Me.ButtonInEq8 = New System.Windows.Forms.Button()
        Me.ButtonInVol8 = New System.Windows.Forms.Button()
        Me.LabelInName8 = New System.Windows.Forms.Label()
        Me.ButtonInZp8 = New System.Windows.Forms.Button()
        Me.ButtonInAn8 = New System.Windows.Forms.Button()
        Me.PanelIn5 = New System.Windows.Forms.Panel()
        Me.ButtonPriority5 = New System.Windows.Forms.Button()
        Me.ButtonInGate5 = New System.Windows.Forms.Button()
        Me.ButtonInComp5 = New System.Windows.Forms.Button()
        Me.ButtonInEq5 = New System.Windows.Forms.Button()
        Me.ButtonInVol5 = New System.Windows.Forms.Button()
        Me.LabelInName5 = New System.Windows.Forms.Label()
        Me.ButtonInZp5 = New System.Windows.Forms.Button()
        Me.ButtonInAn5 = New System.Windows.Forms.Button()
        Me.PanelIn4 = New System.Windows.Forms.Panel()
        Me.ButtonPriority4 = New System.Windows.Forms.Button()
        Me.ButtonInGate4 = New System.Windows.Forms.Button()
        Me.ButtonInComp4 = New System.Windows.Forms.Button()
        Me.ButtonInEq4 = New System.Windows.Forms.Button()
        Me.ButtonInVol4 = New System.Windows.Forms.Button()
        Me.LabelInName4 = New System.Windows.Forms.Label()
        Me.ButtonInZp4 = New System.Windows.Forms.Button()
        Me.ButtonInAn4 = New System.Windows.Forms.Button()
        Me.PanelIn3 = New System.Windows.Forms.Panel()
        Me.ButtonPriority3 = New System.Windows.Forms.Button()
        Me.ButtonInGate3 = New System.Windows.Forms.Button()
        Me.ButtonInComp3 = New System.Windows.Forms.Button()
        Me.ButtonInEq3 = New System.Windows.Forms.Button()
        Me.ButtonInVol3 = New System.Windows.Forms.Button()
        Me.LabelInName3 = New System.Windows.Forms.Label()
        Me.ButtonInZp3 = New System.Windows.Forms.Button()
        Me.ButtonInAn3 = New System.Windows.Forms.Button()
        Me.PanelIn2 = New System.Windows.Forms.Panel()
        Me.ButtonPriority2 = New System.Windows.Forms.Button()
        Me.ButtonInGate2 = New System.Windows.Forms.Button()
        Me.ButtonInComp2 = New System.Windows.Forms.Button()
        Me.ButtonInEq2 = New System.Windows.Forms.Button()
        Me.ButtonInVol2 = New System.Windows.Forms.Button()
        Me.LabelInName2 = New System.Windows.Forms.Label()
        Me.ButtonInZp2 = New System.Windows.Forms.Button()
        Me.ButtonInAn2 = New System.Windows.Forms.Button()
        Me.PanelOut2 = New System.Windows.Forms.Panel()
        Me.LabelOutCh2 = New System.Windows.Forms.Label()
        Me.PictureBoxOutCh2 = New System.Windows.Forms.PictureBox()
        Me.ButtonOutVol2 = New System.Windows.Forms.Button()
        Me.ButtonOutDelay2 = New System.Windows.Forms.Button()
        Me.ButtonOutComp2 = New System.Windows.Forms.Button()
        Me.ButtonOutEq2 = New System.Windows.Forms.Button()
        Me.LabelOutName2 = New System.Windows.Forms.Label()
        Me.PanelOut1 = New System.Windows.Forms.Panel()
        Me.LabelOutCh1 = New System.Windows.Forms.Label()
        Me.PictureBoxOutCh1 = New System.Windows.Forms.PictureBox()
        Me.ButtonOutVol1 = New System.Windows.Forms.Button()
        Me.ButtonOutDelay1 = New System.Windows.Forms.Button()
        Me.ButtonOutComp1 = New System.Windows.Forms.Button()
        Me.ButtonOutEq1 = New System.Windows.Forms.Button()
        Me.LabelOutName1 = New System.Windows.Forms.Label()
        Me.PanelIn1 = New System.Windows.Forms.Panel()
        Me.ButtonPriority1 = New System.Windows.Forms.Button()
        Me.ButtonInGate1 = New System.Windows.Forms.Button()
        Me.ButtonInComp1 = New System.Windows.Forms.Button()
        Me.ButtonInEq1 = New System.Windows.Forms.Button()
        Me.ButtonInVol1 = New System.Windows.Forms.Button()
        Me.LabelInName1 = New System.Windows.Forms.Label()
        Me.ButtonInZp1 = New System.Windows.Forms.Button()
        Me.ButtonInAn1 = New System.Windows.Forms.Button()
        Me.ButtonInAn6 = New System.Windows.Forms.Button()
        Me.ButtonInZp6 = New System.Windows.Forms.Button()
        Me.LabelInName6 = New System.Windows.Forms.Label()
        Me.ButtonInVol6 = New System.Windows.Forms.Button()
        Me.ButtonInEq6 = New System.Windows.Forms.Button()
        Me.ButtonInComp6 = New System.Windows.Forms.Button()
        Me.PanelIn6 = New System.Windows.Forms.Panel()
        Me.ButtonPriority6 = New System.Windows.Forms.Button()
        Me.ButtonInGate6 = New System.Windows.Forms.Button()
        Me.ContextMenuEdit = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.MenuItemCopy = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItemPut = New System.Windows.Forms.ToolStripMenuItem()
        Me.ButtonPaging = New System.Windows.Forms.Button()
        Me.LabelCrossPoints = New System.Windows.Forms.Label()
        Me.ButtonPageVol = New System.Windows.Forms.Button()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.PanelPaging.SuspendLayout()
        CType(Me.PictureBoxPagingCh8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxPagingCh7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxPagingCH6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxPagingCh5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxPagingCh4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxPagingCh3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxPagingCh2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxPagingCh1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxMatrix, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxPriority, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelOut8.SuspendLayout()
        CType(Me.PictureBoxOutCh8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelOut7.SuspendLayout()
        CType(Me.PictureBoxOutCh7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelOut6.SuspendLayout()
        CType(Me.PictureBoxOutCh6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelOut5.SuspendLayout()
        CType(Me.PictureBoxOutCh5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelOut4.SuspendLayout()
        CType(Me.PictureBoxOutCh4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelOut3.SuspendLayout()
        CType(Me.PictureBoxOutCh3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelIn7.SuspendLayout()
        Me.PanelIn8.SuspendLayout()
        Me.PanelIn5.SuspendLayout()
        Me.PanelIn4.SuspendLayout()
        Me.PanelIn3.SuspendLayout()
        Me.PanelIn2.SuspendLayout()
        Me.PanelOut2.SuspendLayout()
        CType(Me.PictureBoxOutCh2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelOut1.SuspendLayout()
        CType(Me.PictureBoxOutCh1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelIn1.SuspendLayout()
        Me.PanelIn6.SuspendLayout()
        Me.ContextMenuEdit.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelPaging
        '
        Me.PanelPaging.BackColor = System.Drawing.Color.Transparent
        Me.PanelPaging.BackgroundImage = My.Resources.Resources.LeftChBack1
        Me.PanelPaging.Controls.Add(Me.PictureBoxPagingCh8)
        Me.PanelPaging.Controls.Add(Me.PictureBoxPagingCh7)
        Me.PanelPaging.Controls.Add(Me.PictureBoxPagingCH6)
        Me.PanelPaging.Controls.Add(Me.PictureBoxPagingCh5)
        Me.PanelPaging.Controls.Add(Me.PictureBoxPagingCh4)
        Me.PanelPaging.Controls.Add(Me.PictureBoxPagingCh3)
        Me.PanelPaging.Controls.Add(Me.PictureBoxPagingCh2)
        Me.PanelPaging.Controls.Add(Me.PictureBoxPagingCh1)
        Me.PanelPaging.Controls.Add(Me.LabelPagingCh8)
        Me.PanelPaging.Controls.Add(Me.LabelPagingCh7)
        Me.PanelPaging.Controls.Add(Me.LabelPagingCh6)
        Me.PanelPaging.Controls.Add(Me.LabelPagingCh4)
        Me.PanelPaging.Controls.Add(Me.LabelPagingCh3)
        Me.PanelPaging.Controls.Add(Me.LabelPagingCh2)
        Me.PanelPaging.Controls.Add(Me.LabelPagingCh5)
        Me.PanelPaging.Controls.Add(Me.LabelPagingCh1)
        Me.PanelPaging.Location = New System.Drawing.Point(5, 5)
        Me.PanelPaging.Name = "PanelPaging"
        Me.PanelPaging.Size = New System.Drawing.Size(48, 254)
        Me.PanelPaging.TabIndex = 59
        '
        'PictureBoxPagingCh8
        '
        Me.PictureBoxPagingCh8.BackgroundImage = My.Resources.Resources.OutPointMark
        Me.PictureBoxPagingCh8.Location = New System.Drawing.Point(3, 231)
        Me.PictureBoxPagingCh8.Name = "PictureBoxPagingCh8"
        Me.PictureBoxPagingCh8.Size = New System.Drawing.Size(5, 7)
        Me.PictureBoxPagingCh8.TabIndex = 31
        Me.PictureBoxPagingCh8.TabStop = False
        '
        'PictureBoxPagingCh7
        '
        Me.PictureBoxPagingCh7.BackgroundImage = My.Resources.Resources.OutPointMark
        Me.PictureBoxPagingCh7.Location = New System.Drawing.Point(3, 201)
        Me.PictureBoxPagingCh7.Name = "PictureBoxPagingCh7"
        Me.PictureBoxPagingCh7.Size = New System.Drawing.Size(5, 7)
        Me.PictureBoxPagingCh7.TabIndex = 30
        Me.PictureBoxPagingCh7.TabStop = False
        '
        'PictureBoxPagingCH6
        '
        Me.PictureBoxPagingCH6.BackgroundImage = My.Resources.Resources.OutPointMark
        Me.PictureBoxPagingCH6.Location = New System.Drawing.Point(3, 171)
        Me.PictureBoxPagingCH6.Name = "PictureBoxPagingCH6"
        Me.PictureBoxPagingCH6.Size = New System.Drawing.Size(5, 7)
        Me.PictureBoxPagingCH6.TabIndex = 29
        Me.PictureBoxPagingCH6.TabStop = False
        '
        'PictureBoxPagingCh5
        '
        Me.PictureBoxPagingCh5.BackgroundImage = My.Resources.Resources.OutPointMark
        Me.PictureBoxPagingCh5.Location = New System.Drawing.Point(3, 141)
        Me.PictureBoxPagingCh5.Name = "PictureBoxPagingCh5"
        Me.PictureBoxPagingCh5.Size = New System.Drawing.Size(5, 7)
        Me.PictureBoxPagingCh5.TabIndex = 28
        Me.PictureBoxPagingCh5.TabStop = False
        '
        'PictureBoxPagingCh4
        '
        Me.PictureBoxPagingCh4.BackgroundImage = My.Resources.Resources.OutPointMark
        Me.PictureBoxPagingCh4.Location = New System.Drawing.Point(3, 111)
        Me.PictureBoxPagingCh4.Name = "PictureBoxPagingCh4"
        Me.PictureBoxPagingCh4.Size = New System.Drawing.Size(5, 7)
        Me.PictureBoxPagingCh4.TabIndex = 27
        Me.PictureBoxPagingCh4.TabStop = False
        '
        'PictureBoxPagingCh3
        '
        Me.PictureBoxPagingCh3.BackgroundImage = My.Resources.Resources.OutPointMark
        Me.PictureBoxPagingCh3.Location = New System.Drawing.Point(3, 81)
        Me.PictureBoxPagingCh3.Name = "PictureBoxPagingCh3"
        Me.PictureBoxPagingCh3.Size = New System.Drawing.Size(5, 7)
        Me.PictureBoxPagingCh3.TabIndex = 26
        Me.PictureBoxPagingCh3.TabStop = False
        '
        'PictureBoxPagingCh2
        '
        Me.PictureBoxPagingCh2.BackgroundImage = My.Resources.Resources.OutPointMark
        Me.PictureBoxPagingCh2.Location = New System.Drawing.Point(3, 51)
        Me.PictureBoxPagingCh2.Name = "PictureBoxPagingCh2"
        Me.PictureBoxPagingCh2.Size = New System.Drawing.Size(5, 7)
        Me.PictureBoxPagingCh2.TabIndex = 25
        Me.PictureBoxPagingCh2.TabStop = False
        '
        'PictureBoxPagingCh1
        '
        Me.PictureBoxPagingCh1.BackgroundImage = My.Resources.Resources.OutPointMark
        Me.PictureBoxPagingCh1.Location = New System.Drawing.Point(3, 21)
        Me.PictureBoxPagingCh1.Name = "PictureBoxPagingCh1"
        Me.PictureBoxPagingCh1.Size = New System.Drawing.Size(5, 7)
        Me.PictureBoxPagingCh1.TabIndex = 24
        Me.PictureBoxPagingCh1.TabStop = False
        '
        'LabelPagingCh8
        '
        Me.LabelPagingCh8.BackColor = System.Drawing.Color.Transparent
        Me.LabelPagingCh8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelPagingCh8.ForeColor = System.Drawing.Color.White
        Me.LabelPagingCh8.Location = New System.Drawing.Point(8, 227)
        Me.LabelPagingCh8.Name = "LabelPagingCh8"
        Me.LabelPagingCh8.Size = New System.Drawing.Size(32, 16)
        Me.LabelPagingCh8.TabIndex = 7
        Me.LabelPagingCh8.Text = "Ch.8"
        Me.LabelPagingCh8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelPagingCh7
        '
        Me.LabelPagingCh7.BackColor = System.Drawing.Color.Transparent
        Me.LabelPagingCh7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelPagingCh7.ForeColor = System.Drawing.Color.White
        Me.LabelPagingCh7.Location = New System.Drawing.Point(8, 197)
        Me.LabelPagingCh7.Name = "LabelPagingCh7"
        Me.LabelPagingCh7.Size = New System.Drawing.Size(32, 16)
        Me.LabelPagingCh7.TabIndex = 6
        Me.LabelPagingCh7.Text = "Ch.7"
        Me.LabelPagingCh7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelPagingCh6
        '
        Me.LabelPagingCh6.BackColor = System.Drawing.Color.Transparent
        Me.LabelPagingCh6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelPagingCh6.ForeColor = System.Drawing.Color.White
        Me.LabelPagingCh6.Location = New System.Drawing.Point(8, 167)
        Me.LabelPagingCh6.Name = "LabelPagingCh6"
        Me.LabelPagingCh6.Size = New System.Drawing.Size(32, 16)
        Me.LabelPagingCh6.TabIndex = 5
        Me.LabelPagingCh6.Text = "Ch.6"
        Me.LabelPagingCh6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelPagingCh4
        '
        Me.LabelPagingCh4.BackColor = System.Drawing.Color.Transparent
        Me.LabelPagingCh4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelPagingCh4.ForeColor = System.Drawing.Color.White
        Me.LabelPagingCh4.Location = New System.Drawing.Point(8, 107)
        Me.LabelPagingCh4.Name = "LabelPagingCh4"
        Me.LabelPagingCh4.Size = New System.Drawing.Size(32, 16)
        Me.LabelPagingCh4.TabIndex = 4
        Me.LabelPagingCh4.Text = "Ch.4"
        Me.LabelPagingCh4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelPagingCh3
        '
        Me.LabelPagingCh3.BackColor = System.Drawing.Color.Transparent
        Me.LabelPagingCh3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelPagingCh3.ForeColor = System.Drawing.Color.White
        Me.LabelPagingCh3.Location = New System.Drawing.Point(8, 77)
        Me.LabelPagingCh3.Name = "LabelPagingCh3"
        Me.LabelPagingCh3.Size = New System.Drawing.Size(32, 16)
        Me.LabelPagingCh3.TabIndex = 3
        Me.LabelPagingCh3.Text = "Ch.3"
        Me.LabelPagingCh3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelPagingCh2
        '
        Me.LabelPagingCh2.BackColor = System.Drawing.Color.Transparent
        Me.LabelPagingCh2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelPagingCh2.ForeColor = System.Drawing.Color.White
        Me.LabelPagingCh2.Location = New System.Drawing.Point(8, 47)
        Me.LabelPagingCh2.Name = "LabelPagingCh2"
        Me.LabelPagingCh2.Size = New System.Drawing.Size(32, 16)
        Me.LabelPagingCh2.TabIndex = 2
        Me.LabelPagingCh2.Text = "Ch.2"
        Me.LabelPagingCh2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelPagingCh5
        '
        Me.LabelPagingCh5.BackColor = System.Drawing.Color.Transparent
        Me.LabelPagingCh5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelPagingCh5.ForeColor = System.Drawing.Color.White
        Me.LabelPagingCh5.Location = New System.Drawing.Point(8, 137)
        Me.LabelPagingCh5.Name = "LabelPagingCh5"
        Me.LabelPagingCh5.Size = New System.Drawing.Size(32, 16)
        Me.LabelPagingCh5.TabIndex = 1
        Me.LabelPagingCh5.Text = "Ch.5"
        Me.LabelPagingCh5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelPagingCh1
        '
        Me.LabelPagingCh1.BackColor = System.Drawing.Color.Transparent
        Me.LabelPagingCh1.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelPagingCh1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelPagingCh1.ForeColor = System.Drawing.Color.White
        Me.LabelPagingCh1.Location = New System.Drawing.Point(8, 17)
        Me.LabelPagingCh1.Name = "LabelPagingCh1"
        Me.LabelPagingCh1.Size = New System.Drawing.Size(32, 16)
        Me.LabelPagingCh1.TabIndex = 0
        Me.LabelPagingCh1.Text = "Ch.1"
        Me.LabelPagingCh1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBoxMatrix
        '
        Me.PictureBoxMatrix.Image = My.Resources.Resources.Matrix
        Me.PictureBoxMatrix.Location = New System.Drawing.Point(366, 5)
        Me.PictureBoxMatrix.Name = "PictureBoxMatrix"
        Me.PictureBoxMatrix.Size = New System.Drawing.Size(72, 282)
        Me.PictureBoxMatrix.TabIndex = 0
        Me.PictureBoxMatrix.TabStop = False
        '
        'LabelPriority
        '
        Me.LabelPriority.BackColor = System.Drawing.Color.Transparent
        Me.LabelPriority.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelPriority.ForeColor = System.Drawing.Color.White
        Me.LabelPriority.Location = New System.Drawing.Point(153, 0)
        Me.LabelPriority.Name = "LabelPriority"
        Me.LabelPriority.Size = New System.Drawing.Size(68, 16)
        Me.LabelPriority.TabIndex = 78
        Me.LabelPriority.Text = "PRIORITY"
        '
        'PictureBoxPriority
        '
        Me.PictureBoxPriority.BackColor = System.Drawing.Color.Transparent
        Me.PictureBoxPriority.BackgroundImage = CType(resources.GetObject("PictureBoxPriority.BackgroundImage"), System.Drawing.Image)
        Me.PictureBoxPriority.Location = New System.Drawing.Point(141, 2)
        Me.PictureBoxPriority.Name = "PictureBoxPriority"
        Me.PictureBoxPriority.Size = New System.Drawing.Size(10, 9)
        Me.PictureBoxPriority.TabIndex = 77
        Me.PictureBoxPriority.TabStop = False
        '
        'PanelOut8
        '
        Me.PanelOut8.BackColor = System.Drawing.Color.Transparent
        Me.PanelOut8.BackgroundImage = My.Resources.Resources.Right_Matrix1
        Me.PanelOut8.Controls.Add(Me.LabelOutCh8)
        Me.PanelOut8.Controls.Add(Me.PictureBoxOutCh8)
        Me.PanelOut8.Controls.Add(Me.ButtonOutVol8)
        Me.PanelOut8.Controls.Add(Me.ButtonOutDelay8)
        Me.PanelOut8.Controls.Add(Me.ButtonOutComp8)
        Me.PanelOut8.Controls.Add(Me.ButtonOutEq8)
        Me.PanelOut8.Controls.Add(Me.LabelOutName8)
        Me.PanelOut8.Location = New System.Drawing.Point(430, 243)
        Me.PanelOut8.Name = "PanelOut8"
        Me.PanelOut8.Size = New System.Drawing.Size(336, 32)
        Me.PanelOut8.TabIndex = 18
        '
        'LabelOutCh8
        '
        Me.LabelOutCh8.BackColor = System.Drawing.Color.Transparent
        Me.LabelOutCh8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelOutCh8.ForeColor = System.Drawing.Color.White
        Me.LabelOutCh8.Location = New System.Drawing.Point(219, 8)
        Me.LabelOutCh8.Name = "LabelOutCh8"
        Me.LabelOutCh8.Size = New System.Drawing.Size(32, 16)
        Me.LabelOutCh8.TabIndex = 24
        Me.LabelOutCh8.Text = "Ch.8"
        Me.LabelOutCh8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBoxOutCh8
        '
        Me.PictureBoxOutCh8.BackgroundImage = CType(resources.GetObject("PictureBoxOutCh8.BackgroundImage"), System.Drawing.Image)
        Me.PictureBoxOutCh8.Location = New System.Drawing.Point(213, 14)
        Me.PictureBoxOutCh8.Name = "PictureBoxOutCh8"
        Me.PictureBoxOutCh8.Size = New System.Drawing.Size(5, 7)
        Me.PictureBoxOutCh8.TabIndex = 23
        Me.PictureBoxOutCh8.TabStop = False
        '
        'ButtonOutVol8
        '
        Me.ButtonOutVol8.BackgroundImage = My.Resources.Resources.BlueSButton
        Me.ButtonOutVol8.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ButtonOutVol8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonOutVol8.ForeColor = System.Drawing.Color.White
        Me.ButtonOutVol8.Location = New System.Drawing.Point(16, 8)
        Me.ButtonOutVol8.Name = "ButtonOutVol8"
        Me.ButtonOutVol8.Size = New System.Drawing.Size(40, 21)
        Me.ButtonOutVol8.TabIndex = 67
        Me.ButtonOutVol8.Text = "VOL"
        Me.ButtonOutVol8.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'ButtonOutDelay8
        '
        Me.ButtonOutDelay8.BackgroundImage = My.Resources.Resources.BlueSButton
        Me.ButtonOutDelay8.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ButtonOutDelay8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonOutDelay8.ForeColor = System.Drawing.Color.White
        Me.ButtonOutDelay8.Location = New System.Drawing.Point(149, 8)
        Me.ButtonOutDelay8.Name = "ButtonOutDelay8"
        Me.ButtonOutDelay8.Size = New System.Drawing.Size(55, 21)
        Me.ButtonOutDelay8.TabIndex = 97
        Me.ButtonOutDelay8.Text = "DELAY"
        Me.ButtonOutDelay8.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'ButtonOutComp8
        '
        Me.ButtonOutComp8.BackgroundImage = My.Resources.Resources.BlueSButton
        Me.ButtonOutComp8.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ButtonOutComp8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonOutComp8.ForeColor = System.Drawing.Color.White
        Me.ButtonOutComp8.Location = New System.Drawing.Point(98, 8)
        Me.ButtonOutComp8.Name = "ButtonOutComp8"
        Me.ButtonOutComp8.Size = New System.Drawing.Size(50, 21)
        Me.ButtonOutComp8.TabIndex = 87
        Me.ButtonOutComp8.Text = "COMP"
        Me.ButtonOutComp8.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'ButtonOutEq8
        '
        Me.ButtonOutEq8.BackgroundImage = My.Resources.Resources.BlueSButton
        Me.ButtonOutEq8.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ButtonOutEq8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonOutEq8.ForeColor = System.Drawing.Color.White
        Me.ButtonOutEq8.Location = New System.Drawing.Point(57, 8)
        Me.ButtonOutEq8.Name = "ButtonOutEq8"
        Me.ButtonOutEq8.Size = New System.Drawing.Size(40, 21)
        Me.ButtonOutEq8.TabIndex = 77
        Me.ButtonOutEq8.Text = "EQ"
        Me.ButtonOutEq8.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'LabelOutName8
        '
        Me.LabelOutName8.BackColor = System.Drawing.Color.Transparent
        Me.LabelOutName8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelOutName8.ForeColor = System.Drawing.Color.White
        Me.LabelOutName8.Location = New System.Drawing.Point(256, 8)
        Me.LabelOutName8.Name = "LabelOutName8"
        Me.LabelOutName8.Size = New System.Drawing.Size(78, 16)
        Me.LabelOutName8.TabIndex = 8
        Me.LabelOutName8.Text = "NAMEABC"
        Me.LabelOutName8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelOut7
        '
        Me.PanelOut7.BackColor = System.Drawing.Color.Transparent
        Me.PanelOut7.BackgroundImage = My.Resources.Resources.Right_Matrix1
        Me.PanelOut7.Controls.Add(Me.LabelOutCh7)
        Me.PanelOut7.Controls.Add(Me.PictureBoxOutCh7)
        Me.PanelOut7.Controls.Add(Me.ButtonOutVol7)
        Me.PanelOut7.Controls.Add(Me.ButtonOutDelay7)
        Me.PanelOut7.Controls.Add(Me.ButtonOutComp7)
        Me.PanelOut7.Controls.Add(Me.ButtonOutEq7)
        Me.PanelOut7.Controls.Add(Me.LabelOutName7)
        Me.PanelOut7.Location = New System.Drawing.Point(430, 213)
        Me.PanelOut7.Name = "PanelOut7"
        Me.PanelOut7.Size = New System.Drawing.Size(336, 32)
        Me.PanelOut7.TabIndex = 17
        '
        'LabelOutCh7
        '
        Me.LabelOutCh7.BackColor = System.Drawing.Color.Transparent
        Me.LabelOutCh7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelOutCh7.ForeColor = System.Drawing.Color.White
        Me.LabelOutCh7.Location = New System.Drawing.Point(219, 8)
        Me.LabelOutCh7.Name = "LabelOutCh7"
        Me.LabelOutCh7.Size = New System.Drawing.Size(32, 16)
        Me.LabelOutCh7.TabIndex = 24
        Me.LabelOutCh7.Text = "Ch.7"
        Me.LabelOutCh7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBoxOutCh7
        '
        Me.PictureBoxOutCh7.BackgroundImage = CType(resources.GetObject("PictureBoxOutCh7.BackgroundImage"), System.Drawing.Image)
        Me.PictureBoxOutCh7.Location = New System.Drawing.Point(213, 14)
        Me.PictureBoxOutCh7.Name = "PictureBoxOutCh7"
        Me.PictureBoxOutCh7.Size = New System.Drawing.Size(5, 7)
        Me.PictureBoxOutCh7.TabIndex = 23
        Me.PictureBoxOutCh7.TabStop = False
        '
        'ButtonOutVol7
        '
        Me.ButtonOutVol7.BackgroundImage = My.Resources.Resources.BlueSButton
        Me.ButtonOutVol7.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ButtonOutVol7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonOutVol7.ForeColor = System.Drawing.Color.White
        Me.ButtonOutVol7.Location = New System.Drawing.Point(16, 8)
        Me.ButtonOutVol7.Name = "ButtonOutVol7"
        Me.ButtonOutVol7.Size = New System.Drawing.Size(40, 21)
        Me.ButtonOutVol7.TabIndex = 66
        Me.ButtonOutVol7.Text = "VOL"
        Me.ButtonOutVol7.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'ButtonOutDelay7
        '
        Me.ButtonOutDelay7.BackgroundImage = My.Resources.Resources.BlueSButton
        Me.ButtonOutDelay7.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ButtonOutDelay7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonOutDelay7.ForeColor = System.Drawing.Color.White
        Me.ButtonOutDelay7.Location = New System.Drawing.Point(149, 8)
        Me.ButtonOutDelay7.Name = "ButtonOutDelay7"
        Me.ButtonOutDelay7.Size = New System.Drawing.Size(55, 21)
        Me.ButtonOutDelay7.TabIndex = 96
        Me.ButtonOutDelay7.Text = "DELAY"
        Me.ButtonOutDelay7.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'ButtonOutComp7
        '
        Me.ButtonOutComp7.BackgroundImage = My.Resources.Resources.BlueSButton
        Me.ButtonOutComp7.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ButtonOutComp7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonOutComp7.ForeColor = System.Drawing.Color.White
        Me.ButtonOutComp7.Location = New System.Drawing.Point(98, 8)
        Me.ButtonOutComp7.Name = "ButtonOutComp7"
        Me.ButtonOutComp7.Size = New System.Drawing.Size(50, 21)
        Me.ButtonOutComp7.TabIndex = 86
        Me.ButtonOutComp7.Text = "COMP"
        Me.ButtonOutComp7.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'ButtonOutEq7
        '
        Me.ButtonOutEq7.BackgroundImage = My.Resources.Resources.BlueSButton
        Me.ButtonOutEq7.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ButtonOutEq7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonOutEq7.ForeColor = System.Drawing.Color.White
        Me.ButtonOutEq7.Location = New System.Drawing.Point(57, 8)
        Me.ButtonOutEq7.Name = "ButtonOutEq7"
        Me.ButtonOutEq7.Size = New System.Drawing.Size(40, 21)
        Me.ButtonOutEq7.TabIndex = 76
        Me.ButtonOutEq7.Text = "EQ"
        Me.ButtonOutEq7.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'LabelOutName7
        '
        Me.LabelOutName7.BackColor = System.Drawing.Color.Transparent
        Me.LabelOutName7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelOutName7.ForeColor = System.Drawing.Color.White
        Me.LabelOutName7.Location = New System.Drawing.Point(256, 8)
        Me.LabelOutName7.Name = "LabelOutName7"
        Me.LabelOutName7.Size = New System.Drawing.Size(78, 16)
        Me.LabelOutName7.TabIndex = 8
        Me.LabelOutName7.Text = "NAMEABC"
        Me.LabelOutName7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelOut6
        '
        Me.PanelOut6.BackColor = System.Drawing.Color.Transparent
        Me.PanelOut6.BackgroundImage = My.Resources.Resources.Right_Matrix1
        Me.PanelOut6.Controls.Add(Me.LabelOutCh6)
        Me.PanelOut6.Controls.Add(Me.PictureBoxOutCh6)
        Me.PanelOut6.Controls.Add(Me.ButtonOutVol6)
        Me.PanelOut6.Controls.Add(Me.ButtonOutDelay6)
        Me.PanelOut6.Controls.Add(Me.ButtonOutComp6)
        Me.PanelOut6.Controls.Add(Me.ButtonOutEq6)
        Me.PanelOut6.Controls.Add(Me.LabelOutName6)
        Me.PanelOut6.Location = New System.Drawing.Point(430, 183)
        Me.PanelOut6.Name = "PanelOut6"
        Me.PanelOut6.Size = New System.Drawing.Size(336, 32)
        Me.PanelOut6.TabIndex = 16
        '
        'LabelOutCh6
        '
        Me.LabelOutCh6.BackColor = System.Drawing.Color.Transparent
        Me.LabelOutCh6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelOutCh6.ForeColor = System.Drawing.Color.White
        Me.LabelOutCh6.Location = New System.Drawing.Point(219, 8)
        Me.LabelOutCh6.Name = "LabelOutCh6"
        Me.LabelOutCh6.Size = New System.Drawing.Size(32, 16)
        Me.LabelOutCh6.TabIndex = 24
        Me.LabelOutCh6.Text = "Ch.6"
        Me.LabelOutCh6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBoxOutCh6
        '
        Me.PictureBoxOutCh6.BackgroundImage = CType(resources.GetObject("PictureBoxOutCh6.BackgroundImage"), System.Drawing.Image)
        Me.PictureBoxOutCh6.Location = New System.Drawing.Point(213, 14)
        Me.PictureBoxOutCh6.Name = "PictureBoxOutCh6"
        Me.PictureBoxOutCh6.Size = New System.Drawing.Size(5, 7)
        Me.PictureBoxOutCh6.TabIndex = 23
        Me.PictureBoxOutCh6.TabStop = False
        '
        'ButtonOutVol6
        '
        Me.ButtonOutVol6.BackgroundImage = My.Resources.Resources.BlueSButton
        Me.ButtonOutVol6.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ButtonOutVol6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonOutVol6.ForeColor = System.Drawing.Color.White
        Me.ButtonOutVol6.Location = New System.Drawing.Point(16, 8)
        Me.ButtonOutVol6.Name = "ButtonOutVol6"
        Me.ButtonOutVol6.Size = New System.Drawing.Size(40, 21)
        Me.ButtonOutVol6.TabIndex = 65
        Me.ButtonOutVol6.Text = "VOL"
        Me.ButtonOutVol6.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'ButtonOutDelay6
        '
        Me.ButtonOutDelay6.BackgroundImage = My.Resources.Resources.BlueSButton
        Me.ButtonOutDelay6.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ButtonOutDelay6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonOutDelay6.ForeColor = System.Drawing.Color.White
        Me.ButtonOutDelay6.Location = New System.Drawing.Point(149, 8)
        Me.ButtonOutDelay6.Name = "ButtonOutDelay6"
        Me.ButtonOutDelay6.Size = New System.Drawing.Size(55, 21)
        Me.ButtonOutDelay6.TabIndex = 95
        Me.ButtonOutDelay6.Text = "DELAY"
        Me.ButtonOutDelay6.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'ButtonOutComp6
        '
        Me.ButtonOutComp6.BackgroundImage = My.Resources.Resources.BlueSButton
        Me.ButtonOutComp6.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ButtonOutComp6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonOutComp6.ForeColor = System.Drawing.Color.White
        Me.ButtonOutComp6.Location = New System.Drawing.Point(98, 8)
        Me.ButtonOutComp6.Name = "ButtonOutComp6"
        Me.ButtonOutComp6.Size = New System.Drawing.Size(50, 21)
        Me.ButtonOutComp6.TabIndex = 85
        Me.ButtonOutComp6.Text = "COMP"
        Me.ButtonOutComp6.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'ButtonOutEq6
        '
        Me.ButtonOutEq6.BackgroundImage = My.Resources.Resources.BlueSButton
        Me.ButtonOutEq6.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ButtonOutEq6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonOutEq6.ForeColor = System.Drawing.Color.White
        Me.ButtonOutEq6.Location = New System.Drawing.Point(57, 8)
        Me.ButtonOutEq6.Name = "ButtonOutEq6"
        Me.ButtonOutEq6.Size = New System.Drawing.Size(40, 21)
        Me.ButtonOutEq6.TabIndex = 75
        Me.ButtonOutEq6.Text = "EQ"
        Me.ButtonOutEq6.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'LabelOutName6
        '
        Me.LabelOutName6.BackColor = System.Drawing.Color.Transparent
        Me.LabelOutName6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelOutName6.ForeColor = System.Drawing.Color.White
        Me.LabelOutName6.Location = New System.Drawing.Point(256, 8)
        Me.LabelOutName6.Name = "LabelOutName6"
        Me.LabelOutName6.Size = New System.Drawing.Size(78, 16)
        Me.LabelOutName6.TabIndex = 8
        Me.LabelOutName6.Text = "NAMEABC"
        Me.LabelOutName6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelOut5
        '
        Me.PanelOut5.BackColor = System.Drawing.Color.Transparent
        Me.PanelOut5.BackgroundImage = My.Resources.Resources.Right_Matrix1
        Me.PanelOut5.Controls.Add(Me.LabelOutCh5)
        Me.PanelOut5.Controls.Add(Me.PictureBoxOutCh5)
        Me.PanelOut5.Controls.Add(Me.ButtonOutVol5)
        Me.PanelOut5.Controls.Add(Me.ButtonOutDelay5)
        Me.PanelOut5.Controls.Add(Me.ButtonOutComp5)
        Me.PanelOut5.Controls.Add(Me.ButtonOutEq5)
        Me.PanelOut5.Controls.Add(Me.LabelOutName5)
        Me.PanelOut5.Location = New System.Drawing.Point(430, 153)
        Me.PanelOut5.Name = "PanelOut5"
        Me.PanelOut5.Size = New System.Drawing.Size(336, 32)
        Me.PanelOut5.TabIndex = 15
        '
        'LabelOutCh5
        '
        Me.LabelOutCh5.BackColor = System.Drawing.Color.Transparent
        Me.LabelOutCh5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelOutCh5.ForeColor = System.Drawing.Color.White
        Me.LabelOutCh5.Location = New System.Drawing.Point(219, 8)
        Me.LabelOutCh5.Name = "LabelOutCh5"
        Me.LabelOutCh5.Size = New System.Drawing.Size(32, 16)
        Me.LabelOutCh5.TabIndex = 24
        Me.LabelOutCh5.Text = "Ch.5"
        Me.LabelOutCh5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBoxOutCh5
        '
        Me.PictureBoxOutCh5.BackgroundImage = CType(resources.GetObject("PictureBoxOutCh5.BackgroundImage"), System.Drawing.Image)
        Me.PictureBoxOutCh5.Location = New System.Drawing.Point(213, 14)
        Me.PictureBoxOutCh5.Name = "PictureBoxOutCh5"
        Me.PictureBoxOutCh5.Size = New System.Drawing.Size(5, 7)
        Me.PictureBoxOutCh5.TabIndex = 23
        Me.PictureBoxOutCh5.TabStop = False
        '
        'ButtonOutVol5
        '
        Me.ButtonOutVol5.BackgroundImage = My.Resources.Resources.BlueSButton
        Me.ButtonOutVol5.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ButtonOutVol5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonOutVol5.ForeColor = System.Drawing.Color.White
        Me.ButtonOutVol5.Location = New System.Drawing.Point(16, 8)
        Me.ButtonOutVol5.Name = "ButtonOutVol5"
        Me.ButtonOutVol5.Size = New System.Drawing.Size(40, 21)
        Me.ButtonOutVol5.TabIndex = 64
        Me.ButtonOutVol5.Text = "VOL"
        Me.ButtonOutVol5.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'ButtonOutDelay5
        '
        Me.ButtonOutDelay5.BackgroundImage = My.Resources.Resources.BlueSButton
        Me.ButtonOutDelay5.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ButtonOutDelay5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonOutDelay5.ForeColor = System.Drawing.Color.White
        Me.ButtonOutDelay5.Location = New System.Drawing.Point(149, 8)
        Me.ButtonOutDelay5.Name = "ButtonOutDelay5"
        Me.ButtonOutDelay5.Size = New System.Drawing.Size(55, 21)
        Me.ButtonOutDelay5.TabIndex = 94
        Me.ButtonOutDelay5.Text = "DELAY"
        Me.ButtonOutDelay5.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'ButtonOutComp5
        '
        Me.ButtonOutComp5.BackgroundImage = My.Resources.Resources.BlueSButton
        Me.ButtonOutComp5.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ButtonOutComp5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonOutComp5.ForeColor = System.Drawing.Color.White
        Me.ButtonOutComp5.Location = New System.Drawing.Point(98, 8)
        Me.ButtonOutComp5.Name = "ButtonOutComp5"
        Me.ButtonOutComp5.Size = New System.Drawing.Size(50, 21)
        Me.ButtonOutComp5.TabIndex = 84
        Me.ButtonOutComp5.Text = "COMP"
        Me.ButtonOutComp5.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'ButtonOutEq5
        '
        Me.ButtonOutEq5.BackgroundImage = My.Resources.Resources.BlueSButton
        Me.ButtonOutEq5.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ButtonOutEq5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonOutEq5.ForeColor = System.Drawing.Color.White
        Me.ButtonOutEq5.Location = New System.Drawing.Point(57, 8)
        Me.ButtonOutEq5.Name = "ButtonOutEq5"
        Me.ButtonOutEq5.Size = New System.Drawing.Size(40, 21)
        Me.ButtonOutEq5.TabIndex = 74
        Me.ButtonOutEq5.Text = "EQ"
        Me.ButtonOutEq5.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'LabelOutName5
        '
        Me.LabelOutName5.BackColor = System.Drawing.Color.Transparent
        Me.LabelOutName5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelOutName5.ForeColor = System.Drawing.Color.White
        Me.LabelOutName5.Location = New System.Drawing.Point(256, 8)
        Me.LabelOutName5.Name = "LabelOutName5"
        Me.LabelOutName5.Size = New System.Drawing.Size(78, 16)
        Me.LabelOutName5.TabIndex = 8
        Me.LabelOutName5.Text = "NAMEABC"
        Me.LabelOutName5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelOut4
        '
        Me.PanelOut4.BackColor = System.Drawing.Color.Transparent
        Me.PanelOut4.BackgroundImage = My.Resources.Resources.Right_Matrix1
        Me.PanelOut4.Controls.Add(Me.LabelOutCh4)
        Me.PanelOut4.Controls.Add(Me.PictureBoxOutCh4)
        Me.PanelOut4.Controls.Add(Me.ButtonOutVol4)
        Me.PanelOut4.Controls.Add(Me.ButtonOutDelay4)
        Me.PanelOut4.Controls.Add(Me.ButtonOutComp4)
        Me.PanelOut4.Controls.Add(Me.ButtonOutEq4)
        Me.PanelOut4.Controls.Add(Me.LabelOutName4)
        Me.PanelOut4.Location = New System.Drawing.Point(430, 123)
        Me.PanelOut4.Name = "PanelOut4"
        Me.PanelOut4.Size = New System.Drawing.Size(336, 32)
        Me.PanelOut4.TabIndex = 14
        '
        'LabelOutCh4
        '
        Me.LabelOutCh4.BackColor = System.Drawing.Color.Transparent
        Me.LabelOutCh4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelOutCh4.ForeColor = System.Drawing.Color.White
        Me.LabelOutCh4.Location = New System.Drawing.Point(219, 8)
        Me.LabelOutCh4.Name = "LabelOutCh4"
        Me.LabelOutCh4.Size = New System.Drawing.Size(32, 16)
        Me.LabelOutCh4.TabIndex = 24
        Me.LabelOutCh4.Text = "Ch.4"
        Me.LabelOutCh4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBoxOutCh4
        '
        Me.PictureBoxOutCh4.BackgroundImage = CType(resources.GetObject("PictureBoxOutCh4.BackgroundImage"), System.Drawing.Image)
        Me.PictureBoxOutCh4.Location = New System.Drawing.Point(213, 14)
        Me.PictureBoxOutCh4.Name = "PictureBoxOutCh4"
        Me.PictureBoxOutCh4.Size = New System.Drawing.Size(5, 7)
        Me.PictureBoxOutCh4.TabIndex = 23
        Me.PictureBoxOutCh4.TabStop = False
        '
        'ButtonOutVol4
        '
        Me.ButtonOutVol4.BackgroundImage = My.Resources.Resources.BlueSButton
        Me.ButtonOutVol4.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ButtonOutVol4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonOutVol4.ForeColor = System.Drawing.Color.White
        Me.ButtonOutVol4.Location = New System.Drawing.Point(16, 8)
        Me.ButtonOutVol4.Name = "ButtonOutVol4"
        Me.ButtonOutVol4.Size = New System.Drawing.Size(40, 21)
        Me.ButtonOutVol4.TabIndex = 63
        Me.ButtonOutVol4.Text = "VOL"
        Me.ButtonOutVol4.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'ButtonOutDelay4
        '
        Me.ButtonOutDelay4.BackgroundImage = My.Resources.Resources.BlueSButton
        Me.ButtonOutDelay4.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ButtonOutDelay4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonOutDelay4.ForeColor = System.Drawing.Color.White
        Me.ButtonOutDelay4.Location = New System.Drawing.Point(149, 8)
        Me.ButtonOutDelay4.Name = "ButtonOutDelay4"
        Me.ButtonOutDelay4.Size = New System.Drawing.Size(55, 21)
        Me.ButtonOutDelay4.TabIndex = 93
        Me.ButtonOutDelay4.Text = "DELAY"
        Me.ButtonOutDelay4.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'ButtonOutComp4
        '
        Me.ButtonOutComp4.BackgroundImage = My.Resources.Resources.BlueSButton
        Me.ButtonOutComp4.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ButtonOutComp4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonOutComp4.ForeColor = System.Drawing.Color.White
        Me.ButtonOutComp4.Location = New System.Drawing.Point(98, 8)
        Me.ButtonOutComp4.Name = "ButtonOutComp4"
        Me.ButtonOutComp4.Size = New System.Drawing.Size(50, 21)
        Me.ButtonOutComp4.TabIndex = 83
        Me.ButtonOutComp4.Text = "COMP"
        Me.ButtonOutComp4.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'ButtonOutEq4
        '
        Me.ButtonOutEq4.BackgroundImage = My.Resources.Resources.BlueSButton
        Me.ButtonOutEq4.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ButtonOutEq4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonOutEq4.ForeColor = System.Drawing.Color.White
        Me.ButtonOutEq4.Location = New System.Drawing.Point(57, 8)
        Me.ButtonOutEq4.Name = "ButtonOutEq4"
        Me.ButtonOutEq4.Size = New System.Drawing.Size(40, 21)
        Me.ButtonOutEq4.TabIndex = 73
        Me.ButtonOutEq4.Text = "EQ"
        Me.ButtonOutEq4.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'LabelOutName4
        '
        Me.LabelOutName4.BackColor = System.Drawing.Color.Transparent
        Me.LabelOutName4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelOutName4.ForeColor = System.Drawing.Color.White
        Me.LabelOutName4.Location = New System.Drawing.Point(256, 8)
        Me.LabelOutName4.Name = "LabelOutName4"
        Me.LabelOutName4.Size = New System.Drawing.Size(78, 16)
        Me.LabelOutName4.TabIndex = 8
        Me.LabelOutName4.Text = "NAMEABC"
        Me.LabelOutName4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelOut3
        '
        Me.PanelOut3.BackColor = System.Drawing.Color.Transparent
        Me.PanelOut3.BackgroundImage = My.Resources.Resources.Right_Matrix1
        Me.PanelOut3.Controls.Add(Me.LabelOutCh3)
        Me.PanelOut3.Controls.Add(Me.PictureBoxOutCh3)
        Me.PanelOut3.Controls.Add(Me.ButtonOutVol3)
        Me.PanelOut3.Controls.Add(Me.ButtonOutDelay3)
        Me.PanelOut3.Controls.Add(Me.ButtonOutComp3)
        Me.PanelOut3.Controls.Add(Me.ButtonOutEq3)
        Me.PanelOut3.Controls.Add(Me.LabelOutName3)
        Me.PanelOut3.Location = New System.Drawing.Point(430, 93)
        Me.PanelOut3.Name = "PanelOut3"
        Me.PanelOut3.Size = New System.Drawing.Size(338, 32)
        Me.PanelOut3.TabIndex = 13
        '
        'LabelOutCh3
        '
        Me.LabelOutCh3.BackColor = System.Drawing.Color.Transparent
        Me.LabelOutCh3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelOutCh3.ForeColor = System.Drawing.Color.White
        Me.LabelOutCh3.Location = New System.Drawing.Point(219, 8)
        Me.LabelOutCh3.Name = "LabelOutCh3"
        Me.LabelOutCh3.Size = New System.Drawing.Size(32, 16)
        Me.LabelOutCh3.TabIndex = 24
        Me.LabelOutCh3.Text = "Ch.3"
        Me.LabelOutCh3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBoxOutCh3
        '
        Me.PictureBoxOutCh3.BackgroundImage = CType(resources.GetObject("PictureBoxOutCh3.BackgroundImage"), System.Drawing.Image)
        Me.PictureBoxOutCh3.Location = New System.Drawing.Point(213, 14)
        Me.PictureBoxOutCh3.Name = "PictureBoxOutCh3"
        Me.PictureBoxOutCh3.Size = New System.Drawing.Size(5, 7)
        Me.PictureBoxOutCh3.TabIndex = 23
        Me.PictureBoxOutCh3.TabStop = False
        '
        'ButtonOutVol3
        '
        Me.ButtonOutVol3.BackgroundImage = My.Resources.Resources.BlueSButton
        Me.ButtonOutVol3.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ButtonOutVol3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonOutVol3.ForeColor = System.Drawing.Color.White
        Me.ButtonOutVol3.Location = New System.Drawing.Point(16, 8)
        Me.ButtonOutVol3.Name = "ButtonOutVol3"
        Me.ButtonOutVol3.Size = New System.Drawing.Size(40, 21)
        Me.ButtonOutVol3.TabIndex = 62
        Me.ButtonOutVol3.Text = "VOL"
        Me.ButtonOutVol3.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'ButtonOutDelay3
        '
        Me.ButtonOutDelay3.BackgroundImage = My.Resources.Resources.BlueSButton
        Me.ButtonOutDelay3.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ButtonOutDelay3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonOutDelay3.ForeColor = System.Drawing.Color.White
        Me.ButtonOutDelay3.Location = New System.Drawing.Point(149, 8)
        Me.ButtonOutDelay3.Name = "ButtonOutDelay3"
        Me.ButtonOutDelay3.Size = New System.Drawing.Size(55, 21)
        Me.ButtonOutDelay3.TabIndex = 92
        Me.ButtonOutDelay3.Text = "DELAY"
        Me.ButtonOutDelay3.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'ButtonOutComp3
        '
        Me.ButtonOutComp3.BackgroundImage = My.Resources.Resources.BlueSButton
        Me.ButtonOutComp3.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ButtonOutComp3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonOutComp3.ForeColor = System.Drawing.Color.White
        Me.ButtonOutComp3.Location = New System.Drawing.Point(98, 8)
        Me.ButtonOutComp3.Name = "ButtonOutComp3"
        Me.ButtonOutComp3.Size = New System.Drawing.Size(50, 21)
        Me.ButtonOutComp3.TabIndex = 82
        Me.ButtonOutComp3.Text = "COMP"
        Me.ButtonOutComp3.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'ButtonOutEq3
        '
        Me.ButtonOutEq3.BackgroundImage = My.Resources.Resources.BlueSButton
        Me.ButtonOutEq3.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ButtonOutEq3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonOutEq3.ForeColor = System.Drawing.Color.White
        Me.ButtonOutEq3.Location = New System.Drawing.Point(57, 8)
        Me.ButtonOutEq3.Name = "ButtonOutEq3"
        Me.ButtonOutEq3.Size = New System.Drawing.Size(40, 21)
        Me.ButtonOutEq3.TabIndex = 72
        Me.ButtonOutEq3.Text = "EQ"
        Me.ButtonOutEq3.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'LabelOutName3
        '
        Me.LabelOutName3.BackColor = System.Drawing.Color.Transparent
        Me.LabelOutName3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelOutName3.ForeColor = System.Drawing.Color.White
        Me.LabelOutName3.Location = New System.Drawing.Point(256, 8)
        Me.LabelOutName3.Name = "LabelOutName3"
        Me.LabelOutName3.Size = New System.Drawing.Size(78, 16)
        Me.LabelOutName3.TabIndex = 8
        Me.LabelOutName3.Text = "NAMEABC"
        Me.LabelOutName3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelIn7
        '
        Me.PanelIn7.BackColor = System.Drawing.Color.Transparent
        Me.PanelIn7.BackgroundImage = My.Resources.Resources.Left_Matrix1
        Me.PanelIn7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PanelIn7.Controls.Add(Me.ButtonPriority7)
        Me.PanelIn7.Controls.Add(Me.ButtonInGate7)
        Me.PanelIn7.Controls.Add(Me.ButtonInComp7)
        Me.PanelIn7.Controls.Add(Me.ButtonInEq7)
        Me.PanelIn7.Controls.Add(Me.ButtonInVol7)
        Me.PanelIn7.Controls.Add(Me.LabelInName7)
        Me.PanelIn7.Controls.Add(Me.ButtonInZp7)
        Me.PanelIn7.Controls.Add(Me.ButtonInAn7)
        Me.PanelIn7.Location = New System.Drawing.Point(56, 194)
        Me.PanelIn7.Name = "PanelIn7"
        Me.PanelIn7.Size = New System.Drawing.Size(318, 32)
        Me.PanelIn7.TabIndex = 7
        '
        'ButtonPriority7
        '
        Me.ButtonPriority7.BackColor = System.Drawing.Color.Transparent
        Me.ButtonPriority7.BackgroundImage = My.Resources.Resources.BlueSButton
        Me.ButtonPriority7.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ButtonPriority7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonPriority7.ForeColor = System.Drawing.Color.White
        Me.ButtonPriority7.Location = New System.Drawing.Point(80, 8)
        Me.ButtonPriority7.MaximumSize = New System.Drawing.Size(40, 22)
        Me.ButtonPriority7.MinimumSize = New System.Drawing.Size(40, 22)
        Me.ButtonPriority7.Name = "ButtonPriority7"
        Me.ButtonPriority7.Size = New System.Drawing.Size(40, 22)
        Me.ButtonPriority7.TabIndex = 16
        Me.ButtonPriority7.Tag = My.Resources.Resources.Key_SpEq16
        Me.ButtonPriority7.Text = "-"
        Me.ButtonPriority7.UseVisualStyleBackColor = False
        '
        'ButtonInGate7
        '
        Me.ButtonInGate7.BackgroundImage = My.Resources.Resources.GreenSButton
        Me.ButtonInGate7.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ButtonInGate7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonInGate7.ForeColor = System.Drawing.Color.White
        Me.ButtonInGate7.Location = New System.Drawing.Point(256, 8)
        Me.ButtonInGate7.Name = "ButtonInGate7"
        Me.ButtonInGate7.Size = New System.Drawing.Size(50, 21)
        Me.ButtonInGate7.TabIndex = 56
        Me.ButtonInGate7.Text = "GATE"
        Me.ButtonInGate7.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ButtonInGate7.Visible = False
        '
        'ButtonInComp7
        '
        Me.ButtonInComp7.BackgroundImage = My.Resources.Resources.GreenSButton
        Me.ButtonInComp7.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ButtonInComp7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonInComp7.ForeColor = System.Drawing.Color.White
        Me.ButtonInComp7.Location = New System.Drawing.Point(205, 8)
        Me.ButtonInComp7.Name = "ButtonInComp7"
        Me.ButtonInComp7.Size = New System.Drawing.Size(50, 21)
        Me.ButtonInComp7.TabIndex = 46
        Me.ButtonInComp7.Text = "COMP"
        Me.ButtonInComp7.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ButtonInComp7.Visible = False
        '
        'ButtonInEq7
        '
        Me.ButtonInEq7.BackgroundImage = My.Resources.Resources.GreenSButton
        Me.ButtonInEq7.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ButtonInEq7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonInEq7.ForeColor = System.Drawing.Color.White
        Me.ButtonInEq7.Location = New System.Drawing.Point(164, 8)
        Me.ButtonInEq7.Name = "ButtonInEq7"
        Me.ButtonInEq7.Size = New System.Drawing.Size(40, 21)
        Me.ButtonInEq7.TabIndex = 36
        Me.ButtonInEq7.Text = "EQ"
        Me.ButtonInEq7.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ButtonInEq7.Visible = False
        '
        'ButtonInVol7
        '
        Me.ButtonInVol7.BackgroundImage = My.Resources.Resources.GreenSButton
        Me.ButtonInVol7.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ButtonInVol7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonInVol7.ForeColor = System.Drawing.Color.White
        Me.ButtonInVol7.Location = New System.Drawing.Point(123, 8)
        Me.ButtonInVol7.Name = "ButtonInVol7"
        Me.ButtonInVol7.Size = New System.Drawing.Size(40, 21)
        Me.ButtonInVol7.TabIndex = 26
        Me.ButtonInVol7.Text = "VOL"
        Me.ButtonInVol7.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'LabelInName7
        '
        Me.LabelInName7.BackColor = System.Drawing.Color.Transparent
        Me.LabelInName7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelInName7.ForeColor = System.Drawing.Color.White
        Me.LabelInName7.Location = New System.Drawing.Point(2, 8)
        Me.LabelInName7.Name = "LabelInName7"
        Me.LabelInName7.Size = New System.Drawing.Size(78, 16)
        Me.LabelInName7.TabIndex = 8
        Me.LabelInName7.Text = "IN7"
        Me.LabelInName7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ButtonInZp7
        '
        Me.ButtonInZp7.BackgroundImage = My.Resources.Resources.GreenLButton
        Me.ButtonInZp7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonInZp7.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ButtonInZp7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonInZp7.ForeColor = System.Drawing.Color.White
        Me.ButtonInZp7.Location = New System.Drawing.Point(164, 8)
        Me.ButtonInZp7.Name = "ButtonInZp7"
        Me.ButtonInZp7.Size = New System.Drawing.Size(142, 21)
        Me.ButtonInZp7.TabIndex = 36
        Me.ButtonInZp7.Text = "ZP Setting"
        Me.ButtonInZp7.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'ButtonInAn7
        '
        Me.ButtonInAn7.BackgroundImage = My.Resources.Resources.GreenLButton
        Me.ButtonInAn7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonInAn7.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ButtonInAn7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonInAn7.ForeColor = System.Drawing.Color.White
        Me.ButtonInAn7.Location = New System.Drawing.Point(164, 8)
        Me.ButtonInAn7.Name = "ButtonInAn7"
        Me.ButtonInAn7.Size = New System.Drawing.Size(142, 21)
        Me.ButtonInAn7.TabIndex = 36
        Me.ButtonInAn7.Text = "AN Setting"
        Me.ButtonInAn7.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ButtonInAn7.Visible = False
        '
        'PanelIn8
        '
        Me.PanelIn8.BackColor = System.Drawing.Color.Transparent
        Me.PanelIn8.BackgroundImage = My.Resources.Resources.Left_Matrix1
        Me.PanelIn8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PanelIn8.Controls.Add(Me.ButtonPriority8)
        Me.PanelIn8.Controls.Add(Me.ButtonInGate8)
        Me.PanelIn8.Controls.Add(Me.ButtonInComp8)
        Me.PanelIn8.Controls.Add(Me.ButtonInEq8)
        Me.PanelIn8.Controls.Add(Me.ButtonInVol8)
        Me.PanelIn8.Controls.Add(Me.LabelInName8)
        Me.PanelIn8.Controls.Add(Me.ButtonInZp8)
        Me.PanelIn8.Controls.Add(Me.ButtonInAn8)
        Me.PanelIn8.Location = New System.Drawing.Point(56, 224)
        Me.PanelIn8.Name = "PanelIn8"
        Me.PanelIn8.Size = New System.Drawing.Size(318, 32)
        Me.PanelIn8.TabIndex = 8
        '
        'ButtonPriority8
        '
        Me.ButtonPriority8.BackColor = System.Drawing.Color.Transparent
        Me.ButtonPriority8.BackgroundImage = My.Resources.Resources.BlueSButton
        Me.ButtonPriority8.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ButtonPriority8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonPriority8.ForeColor = System.Drawing.Color.White
        Me.ButtonPriority8.Location = New System.Drawing.Point(80, 8)
        Me.ButtonPriority8.MaximumSize = New System.Drawing.Size(40, 22)
        Me.ButtonPriority8.MinimumSize = New System.Drawing.Size(40, 22)
        Me.ButtonPriority8.Name = "ButtonPriority8"
        Me.ButtonPriority8.Size = New System.Drawing.Size(40, 22)
        Me.ButtonPriority8.TabIndex = 17
        Me.ButtonPriority8.Tag = My.Resources.Resources.Key_SpEq16
        Me.ButtonPriority8.Text = "-"
        Me.ButtonPriority8.UseVisualStyleBackColor = False
        '
        'ButtonInGate8
        '
        Me.ButtonInGate8.BackgroundImage = My.Resources.Resources.GreenSButton
        Me.ButtonInGate8.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ButtonInGate8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonInGate8.ForeColor = System.Drawing.Color.White
        Me.ButtonInGate8.Location = New System.Drawing.Point(256, 8)
        Me.ButtonInGate8.Name = "ButtonInGate8"
        Me.ButtonInGate8.Size = New System.Drawing.Size(50, 21)
        Me.ButtonInGate8.TabIndex = 57
        Me.ButtonInGate8.Text = "GATE"
        Me.ButtonInGate8.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ButtonInGate8.Visible = False
        '
        'ButtonInComp8
        '
        Me.ButtonInComp8.BackgroundImage = My.Resources.Resources.GreenSButton
        Me.ButtonInComp8.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ButtonInComp8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonInComp8.ForeColor = System.Drawing.Color.White
        Me.ButtonInComp8.Location = New System.Drawing.Point(205, 8)
        Me.ButtonInComp8.Name = "ButtonInComp8"
        Me.ButtonInComp8.Size = New System.Drawing.Size(50, 21)
        Me.ButtonInComp8.TabIndex = 47
        Me.ButtonInComp8.Text = "COMP"
        Me.ButtonInComp8.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ButtonInComp8.Visible = False
        '
        'ButtonInEq8
        '
        Me.ButtonInEq8.BackgroundImage = My.Resources.Resources.GreenSButton
        Me.ButtonInEq8.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ButtonInEq8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonInEq8.ForeColor = System.Drawing.Color.White
        Me.ButtonInEq8.Location = New System.Drawing.Point(164, 8)
        Me.ButtonInEq8.Name = "ButtonInEq8"
        Me.ButtonInEq8.Size = New System.Drawing.Size(40, 21)
        Me.ButtonInEq8.TabIndex = 37
        Me.ButtonInEq8.Text = "EQ"
        Me.ButtonInEq8.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ButtonInEq8.Visible = False
        '
        'ButtonInVol8
        '
        Me.ButtonInVol8.BackgroundImage = My.Resources.Resources.GreenSButton
        Me.ButtonInVol8.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ButtonInVol8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonInVol8.ForeColor = System.Drawing.Color.White
        Me.ButtonInVol8.Location = New System.Drawing.Point(123, 8)
        Me.ButtonInVol8.Name = "ButtonInVol8"
        Me.ButtonInVol8.Size = New System.Drawing.Size(40, 21)
        Me.ButtonInVol8.TabIndex = 27
        Me.ButtonInVol8.Text = "VOL"
        Me.ButtonInVol8.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ButtonInVol8.Visible = False
        '
        'LabelInName8
        '
        Me.LabelInName8.BackColor = System.Drawing.Color.Transparent
        Me.LabelInName8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelInName8.ForeColor = System.Drawing.Color.White
        Me.LabelInName8.Location = New System.Drawing.Point(2, 8)
        Me.LabelInName8.Name = "LabelInName8"
        Me.LabelInName8.Size = New System.Drawing.Size(78, 16)
        Me.LabelInName8.TabIndex = 8
        Me.LabelInName8.Text = "NAMEMMM"
        Me.LabelInName8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ButtonInZp8
        '
        Me.ButtonInZp8.BackgroundImage = My.Resources.Resources.GreenLButton
        Me.ButtonInZp8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonInZp8.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ButtonInZp8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonInZp8.ForeColor = System.Drawing.Color.White
        Me.ButtonInZp8.Location = New System.Drawing.Point(164, 8)
        Me.ButtonInZp8.Name = "ButtonInZp8"
        Me.ButtonInZp8.Size = New System.Drawing.Size(142, 21)
        Me.ButtonInZp8.TabIndex = 37
        Me.ButtonInZp8.Text = "ZP Setting"
        Me.ButtonInZp8.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ButtonInZp8.Visible = False
        '
        'ButtonInAn8
        '
        Me.ButtonInAn8.BackgroundImage = My.Resources.Resources.GreenLButton
        Me.ButtonInAn8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonInAn8.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ButtonInAn8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonInAn8.ForeColor = System.Drawing.Color.White
        Me.ButtonInAn8.Location = New System.Drawing.Point(164, 8)
        Me.ButtonInAn8.Name = "ButtonInAn8"
        Me.ButtonInAn8.Size = New System.Drawing.Size(142, 21)
        Me.ButtonInAn8.TabIndex = 37
        Me.ButtonInAn8.Text = "AN Setting"
        Me.ButtonInAn8.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ButtonInAn8.Visible = False
        '
        'PanelIn5
        '
        Me.PanelIn5.BackColor = System.Drawing.Color.Transparent
        Me.PanelIn5.BackgroundImage = My.Resources.Resources.Left_Matrix1
        Me.PanelIn5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PanelIn5.Controls.Add(Me.ButtonPriority5)
        Me.PanelIn5.Controls.Add(Me.ButtonInGate5)
        Me.PanelIn5.Controls.Add(Me.ButtonInComp5)
        Me.PanelIn5.Controls.Add(Me.ButtonInEq5)
        Me.PanelIn5.Controls.Add(Me.ButtonInVol5)
        Me.PanelIn5.Controls.Add(Me.LabelInName5)
        Me.PanelIn5.Controls.Add(Me.ButtonInZp5)
        Me.PanelIn5.Controls.Add(Me.ButtonInAn5)
        Me.PanelIn5.Location = New System.Drawing.Point(56, 134)
        Me.PanelIn5.Name = "PanelIn5"
        Me.PanelIn5.Size = New System.Drawing.Size(318, 32)
        Me.PanelIn5.TabIndex = 5
        '
        'ButtonPriority5
        '
        Me.ButtonPriority5.BackColor = System.Drawing.Color.Transparent
        Me.ButtonPriority5.BackgroundImage = My.Resources.Resources.BlueSButton
        Me.ButtonPriority5.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ButtonPriority5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonPriority5.ForeColor = System.Drawing.Color.White
        Me.ButtonPriority5.Location = New System.Drawing.Point(80, 8)
        Me.ButtonPriority5.MaximumSize = New System.Drawing.Size(40, 22)
        Me.ButtonPriority5.MinimumSize = New System.Drawing.Size(40, 22)
        Me.ButtonPriority5.Name = "ButtonPriority5"
        Me.ButtonPriority5.Size = New System.Drawing.Size(40, 22)
        Me.ButtonPriority5.TabIndex = 14
        Me.ButtonPriority5.Tag = My.Resources.Resources.Key_SpEq16
        Me.ButtonPriority5.Text = "-"
        Me.ButtonPriority5.UseVisualStyleBackColor = False
        '
        'ButtonInGate5
        '
        Me.ButtonInGate5.BackgroundImage = My.Resources.Resources.GreenSButton
        Me.ButtonInGate5.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ButtonInGate5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonInGate5.ForeColor = System.Drawing.Color.White
        Me.ButtonInGate5.Location = New System.Drawing.Point(256, 8)
        Me.ButtonInGate5.Name = "ButtonInGate5"
        Me.ButtonInGate5.Size = New System.Drawing.Size(50, 21)
        Me.ButtonInGate5.TabIndex = 54
        Me.ButtonInGate5.Text = "GATE"
        Me.ButtonInGate5.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ButtonInGate5.Visible = False
        '
        'ButtonInComp5
        '
        Me.ButtonInComp5.BackgroundImage = My.Resources.Resources.GreenSButton
        Me.ButtonInComp5.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ButtonInComp5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonInComp5.ForeColor = System.Drawing.Color.White
        Me.ButtonInComp5.Location = New System.Drawing.Point(205, 8)
        Me.ButtonInComp5.Name = "ButtonInComp5"
        Me.ButtonInComp5.Size = New System.Drawing.Size(50, 21)
        Me.ButtonInComp5.TabIndex = 44
        Me.ButtonInComp5.Text = "COMP"
        Me.ButtonInComp5.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ButtonInComp5.Visible = False
        '
        'ButtonInEq5
        '
        Me.ButtonInEq5.BackgroundImage = My.Resources.Resources.GreenSButton
        Me.ButtonInEq5.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ButtonInEq5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonInEq5.ForeColor = System.Drawing.Color.White
        Me.ButtonInEq5.Location = New System.Drawing.Point(164, 8)
        Me.ButtonInEq5.Name = "ButtonInEq5"
        Me.ButtonInEq5.Size = New System.Drawing.Size(40, 21)
        Me.ButtonInEq5.TabIndex = 34
        Me.ButtonInEq5.Text = "EQ"
        Me.ButtonInEq5.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ButtonInEq5.Visible = False
        '
        'ButtonInVol5
        '
        Me.ButtonInVol5.BackgroundImage = My.Resources.Resources.GreenSButton
        Me.ButtonInVol5.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ButtonInVol5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonInVol5.ForeColor = System.Drawing.Color.White
        Me.ButtonInVol5.Location = New System.Drawing.Point(123, 8)
        Me.ButtonInVol5.Name = "ButtonInVol5"
        Me.ButtonInVol5.Size = New System.Drawing.Size(40, 21)
        Me.ButtonInVol5.TabIndex = 24
        Me.ButtonInVol5.Text = "VOL"
        Me.ButtonInVol5.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ButtonInVol5.Visible = False
        '
        'LabelInName5
        '
        Me.LabelInName5.BackColor = System.Drawing.Color.Transparent
        Me.LabelInName5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelInName5.ForeColor = System.Drawing.Color.White
        Me.LabelInName5.Location = New System.Drawing.Point(2, 8)
        Me.LabelInName5.Name = "LabelInName5"
        Me.LabelInName5.Size = New System.Drawing.Size(78, 16)
        Me.LabelInName5.TabIndex = 8
        Me.LabelInName5.Text = "IN5"
        Me.LabelInName5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ButtonInZp5
        '
        Me.ButtonInZp5.BackgroundImage = My.Resources.Resources.GreenLButton
        Me.ButtonInZp5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonInZp5.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ButtonInZp5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonInZp5.ForeColor = System.Drawing.Color.White
        Me.ButtonInZp5.Location = New System.Drawing.Point(164, 8)
        Me.ButtonInZp5.Name = "ButtonInZp5"
        Me.ButtonInZp5.Size = New System.Drawing.Size(142, 21)
        Me.ButtonInZp5.TabIndex = 34
        Me.ButtonInZp5.Text = "ZP Setting"
        Me.ButtonInZp5.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ButtonInZp5.Visible = False
        '
        'ButtonInAn5
        '
        Me.ButtonInAn5.BackgroundImage = My.Resources.Resources.GreenLButton
        Me.ButtonInAn5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonInAn5.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ButtonInAn5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonInAn5.ForeColor = System.Drawing.Color.White
        Me.ButtonInAn5.Location = New System.Drawing.Point(164, 8)
        Me.ButtonInAn5.Name = "ButtonInAn5"
        Me.ButtonInAn5.Size = New System.Drawing.Size(142, 21)
        Me.ButtonInAn5.TabIndex = 34
        Me.ButtonInAn5.Text = "AN Setting"
        Me.ButtonInAn5.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'PanelIn4
        '
        Me.PanelIn4.BackColor = System.Drawing.Color.Transparent
        Me.PanelIn4.BackgroundImage = My.Resources.Resources.Left_Matrix1
        Me.PanelIn4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PanelIn4.Controls.Add(Me.ButtonPriority4)
        Me.PanelIn4.Controls.Add(Me.ButtonInGate4)
        Me.PanelIn4.Controls.Add(Me.ButtonInComp4)
        Me.PanelIn4.Controls.Add(Me.ButtonInEq4)
        Me.PanelIn4.Controls.Add(Me.ButtonInVol4)
        Me.PanelIn4.Controls.Add(Me.LabelInName4)
        Me.PanelIn4.Controls.Add(Me.ButtonInZp4)
        Me.PanelIn4.Controls.Add(Me.ButtonInAn4)
        Me.PanelIn4.Location = New System.Drawing.Point(56, 104)
        Me.PanelIn4.Name = "PanelIn4"
        Me.PanelIn4.Size = New System.Drawing.Size(318, 32)
        Me.PanelIn4.TabIndex = 4
        '
        'ButtonPriority4
        '
        Me.ButtonPriority4.BackColor = System.Drawing.Color.Transparent
        Me.ButtonPriority4.BackgroundImage = My.Resources.Resources.BlueSButton
        Me.ButtonPriority4.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ButtonPriority4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonPriority4.ForeColor = System.Drawing.Color.White
        Me.ButtonPriority4.Location = New System.Drawing.Point(80, 8)
        Me.ButtonPriority4.MaximumSize = New System.Drawing.Size(40, 22)
        Me.ButtonPriority4.MinimumSize = New System.Drawing.Size(40, 22)
        Me.ButtonPriority4.Name = "ButtonPriority4"
        Me.ButtonPriority4.Size = New System.Drawing.Size(40, 22)
        Me.ButtonPriority4.TabIndex = 13
        Me.ButtonPriority4.Tag = My.Resources.Resources.Key_SpEq16
        Me.ButtonPriority4.Text = "-"
        Me.ButtonPriority4.UseVisualStyleBackColor = False
        '
        'ButtonInGate4
        '
        Me.ButtonInGate4.BackgroundImage = My.Resources.Resources.GreenSButton
        Me.ButtonInGate4.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ButtonInGate4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonInGate4.ForeColor = System.Drawing.Color.White
        Me.ButtonInGate4.Location = New System.Drawing.Point(256, 8)
        Me.ButtonInGate4.Name = "ButtonInGate4"
        Me.ButtonInGate4.Size = New System.Drawing.Size(50, 21)
        Me.ButtonInGate4.TabIndex = 53
        Me.ButtonInGate4.Text = "GATE"
        Me.ButtonInGate4.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'ButtonInComp4
        '
        Me.ButtonInComp4.BackgroundImage = My.Resources.Resources.GreenSButton
        Me.ButtonInComp4.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ButtonInComp4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonInComp4.ForeColor = System.Drawing.Color.White
        Me.ButtonInComp4.Location = New System.Drawing.Point(205, 8)
        Me.ButtonInComp4.Name = "ButtonInComp4"
        Me.ButtonInComp4.Size = New System.Drawing.Size(50, 21)
        Me.ButtonInComp4.TabIndex = 43
        Me.ButtonInComp4.Text = "COMP"
        Me.ButtonInComp4.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'ButtonInEq4
        '
        Me.ButtonInEq4.BackgroundImage = My.Resources.Resources.GreenSButton
        Me.ButtonInEq4.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ButtonInEq4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonInEq4.ForeColor = System.Drawing.Color.White
        Me.ButtonInEq4.Location = New System.Drawing.Point(164, 8)
        Me.ButtonInEq4.Name = "ButtonInEq4"
        Me.ButtonInEq4.Size = New System.Drawing.Size(40, 21)
        Me.ButtonInEq4.TabIndex = 33
        Me.ButtonInEq4.Text = "EQ"
        Me.ButtonInEq4.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'ButtonInVol4
        '
        Me.ButtonInVol4.BackgroundImage = My.Resources.Resources.GreenSButton
        Me.ButtonInVol4.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ButtonInVol4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonInVol4.ForeColor = System.Drawing.Color.White
        Me.ButtonInVol4.Location = New System.Drawing.Point(123, 8)
        Me.ButtonInVol4.Name = "ButtonInVol4"
        Me.ButtonInVol4.Size = New System.Drawing.Size(40, 21)
        Me.ButtonInVol4.TabIndex = 23
        Me.ButtonInVol4.Text = "VOL"
        Me.ButtonInVol4.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'LabelInName4
        '
        Me.LabelInName4.BackColor = System.Drawing.Color.Transparent
        Me.LabelInName4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelInName4.ForeColor = System.Drawing.Color.White
        Me.LabelInName4.Location = New System.Drawing.Point(2, 8)
        Me.LabelInName4.Name = "LabelInName4"
        Me.LabelInName4.Size = New System.Drawing.Size(78, 16)
        Me.LabelInName4.TabIndex = 8
        Me.LabelInName4.Text = "IN4"
        Me.LabelInName4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ButtonInZp4
        '
        Me.ButtonInZp4.BackgroundImage = My.Resources.Resources.GreenLButton
        Me.ButtonInZp4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonInZp4.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ButtonInZp4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonInZp4.ForeColor = System.Drawing.Color.White
        Me.ButtonInZp4.Location = New System.Drawing.Point(164, 8)
        Me.ButtonInZp4.Name = "ButtonInZp4"
        Me.ButtonInZp4.Size = New System.Drawing.Size(142, 21)
        Me.ButtonInZp4.TabIndex = 33
        Me.ButtonInZp4.Text = "ZP Setting"
        Me.ButtonInZp4.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'ButtonInAn4
        '
        Me.ButtonInAn4.BackgroundImage = My.Resources.Resources.GreenLButton
        Me.ButtonInAn4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonInAn4.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ButtonInAn4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonInAn4.ForeColor = System.Drawing.Color.White
        Me.ButtonInAn4.Location = New System.Drawing.Point(164, 8)
        Me.ButtonInAn4.Name = "ButtonInAn4"
        Me.ButtonInAn4.Size = New System.Drawing.Size(142, 21)
        Me.ButtonInAn4.TabIndex = 33
        Me.ButtonInAn4.Text = "AN Setting"
        Me.ButtonInAn4.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'PanelIn3
        '
        Me.PanelIn3.BackColor = System.Drawing.Color.Transparent
        Me.PanelIn3.BackgroundImage = My.Resources.Resources.Left_Matrix1
        Me.PanelIn3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PanelIn3.Controls.Add(Me.ButtonPriority3)
        Me.PanelIn3.Controls.Add(Me.ButtonInGate3)
        Me.PanelIn3.Controls.Add(Me.ButtonInComp3)
        Me.PanelIn3.Controls.Add(Me.ButtonInEq3)
        Me.PanelIn3.Controls.Add(Me.ButtonInVol3)
        Me.PanelIn3.Controls.Add(Me.LabelInName3)
        Me.PanelIn3.Controls.Add(Me.ButtonInZp3)
        Me.PanelIn3.Controls.Add(Me.ButtonInAn3)
        Me.PanelIn3.Location = New System.Drawing.Point(56, 74)
        Me.PanelIn3.Name = "PanelIn3"
        Me.PanelIn3.Size = New System.Drawing.Size(318, 32)
        Me.PanelIn3.TabIndex = 3
        '
        'ButtonPriority3
        '
        Me.ButtonPriority3.BackColor = System.Drawing.Color.Transparent
        Me.ButtonPriority3.BackgroundImage = My.Resources.Resources.BlueSButton
        Me.ButtonPriority3.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ButtonPriority3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonPriority3.ForeColor = System.Drawing.Color.White
        Me.ButtonPriority3.Location = New System.Drawing.Point(80, 8)
        Me.ButtonPriority3.MaximumSize = New System.Drawing.Size(40, 22)
        Me.ButtonPriority3.MinimumSize = New System.Drawing.Size(40, 22)
        Me.ButtonPriority3.Name = "ButtonPriority3"
        Me.ButtonPriority3.Size = New System.Drawing.Size(40, 22)
        Me.ButtonPriority3.TabIndex = 12
        Me.ButtonPriority3.Tag = My.Resources.Resources.Key_SpEq16
        Me.ButtonPriority3.Text = "-"
        Me.ButtonPriority3.UseVisualStyleBackColor = False
        '
        'ButtonInGate3
        '
        Me.ButtonInGate3.BackgroundImage = My.Resources.Resources.GreenSButton
        Me.ButtonInGate3.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ButtonInGate3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonInGate3.ForeColor = System.Drawing.Color.White
        Me.ButtonInGate3.Location = New System.Drawing.Point(256, 8)
        Me.ButtonInGate3.Name = "ButtonInGate3"
        Me.ButtonInGate3.Size = New System.Drawing.Size(50, 21)
        Me.ButtonInGate3.TabIndex = 52
        Me.ButtonInGate3.Text = "GATE"
        Me.ButtonInGate3.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'ButtonInComp3
        '
        Me.ButtonInComp3.BackgroundImage = My.Resources.Resources.GreenSButton
        Me.ButtonInComp3.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ButtonInComp3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonInComp3.ForeColor = System.Drawing.Color.White
        Me.ButtonInComp3.Location = New System.Drawing.Point(205, 8)
        Me.ButtonInComp3.Name = "ButtonInComp3"
        Me.ButtonInComp3.Size = New System.Drawing.Size(50, 21)
        Me.ButtonInComp3.TabIndex = 42
        Me.ButtonInComp3.Text = "COMP"
        Me.ButtonInComp3.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'ButtonInEq3
        '
        Me.ButtonInEq3.BackgroundImage = My.Resources.Resources.GreenSButton
        Me.ButtonInEq3.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ButtonInEq3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonInEq3.ForeColor = System.Drawing.Color.White
        Me.ButtonInEq3.Location = New System.Drawing.Point(164, 8)
        Me.ButtonInEq3.Name = "ButtonInEq3"
        Me.ButtonInEq3.Size = New System.Drawing.Size(40, 21)
        Me.ButtonInEq3.TabIndex = 32
        Me.ButtonInEq3.Text = "EQ"
        Me.ButtonInEq3.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'ButtonInVol3
        '
        Me.ButtonInVol3.BackgroundImage = My.Resources.Resources.GreenSButton
        Me.ButtonInVol3.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ButtonInVol3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonInVol3.ForeColor = System.Drawing.Color.White
        Me.ButtonInVol3.Location = New System.Drawing.Point(123, 8)
        Me.ButtonInVol3.Name = "ButtonInVol3"
        Me.ButtonInVol3.Size = New System.Drawing.Size(40, 21)
        Me.ButtonInVol3.TabIndex = 22
        Me.ButtonInVol3.Text = "VOL"
        Me.ButtonInVol3.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'LabelInName3
        '
        Me.LabelInName3.BackColor = System.Drawing.Color.Transparent
        Me.LabelInName3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelInName3.ForeColor = System.Drawing.Color.White
        Me.LabelInName3.Location = New System.Drawing.Point(2, 8)
        Me.LabelInName3.Name = "LabelInName3"
        Me.LabelInName3.Size = New System.Drawing.Size(78, 16)
        Me.LabelInName3.TabIndex = 8
        Me.LabelInName3.Text = "IN3"
        Me.LabelInName3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ButtonInZp3
        '
        Me.ButtonInZp3.BackgroundImage = My.Resources.Resources.GreenLButton
        Me.ButtonInZp3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonInZp3.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ButtonInZp3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonInZp3.ForeColor = System.Drawing.Color.White
        Me.ButtonInZp3.Location = New System.Drawing.Point(164, 8)
        Me.ButtonInZp3.Name = "ButtonInZp3"
        Me.ButtonInZp3.Size = New System.Drawing.Size(142, 21)
        Me.ButtonInZp3.TabIndex = 32
        Me.ButtonInZp3.Text = "ZP Setting"
        Me.ButtonInZp3.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'ButtonInAn3
        '
        Me.ButtonInAn3.BackgroundImage = My.Resources.Resources.GreenLButton
        Me.ButtonInAn3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonInAn3.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ButtonInAn3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonInAn3.ForeColor = System.Drawing.Color.White
        Me.ButtonInAn3.Location = New System.Drawing.Point(164, 8)
        Me.ButtonInAn3.Name = "ButtonInAn3"
        Me.ButtonInAn3.Size = New System.Drawing.Size(142, 21)
        Me.ButtonInAn3.TabIndex = 32
        Me.ButtonInAn3.Text = "AN Setting"
        Me.ButtonInAn3.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'PanelIn2
        '
        Me.PanelIn2.BackColor = System.Drawing.Color.Transparent
        Me.PanelIn2.BackgroundImage = My.Resources.Resources.Left_Matrix1
        Me.PanelIn2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PanelIn2.Controls.Add(Me.ButtonPriority2)
        Me.PanelIn2.Controls.Add(Me.ButtonInGate2)
        Me.PanelIn2.Controls.Add(Me.ButtonInComp2)
        Me.PanelIn2.Controls.Add(Me.ButtonInEq2)
        Me.PanelIn2.Controls.Add(Me.ButtonInVol2)
        Me.PanelIn2.Controls.Add(Me.LabelInName2)
        Me.PanelIn2.Controls.Add(Me.ButtonInZp2)
        Me.PanelIn2.Controls.Add(Me.ButtonInAn2)
        Me.PanelIn2.Location = New System.Drawing.Point(56, 44)
        Me.PanelIn2.Name = "PanelIn2"
        Me.PanelIn2.Size = New System.Drawing.Size(318, 32)
        Me.PanelIn2.TabIndex = 2
        '
        'ButtonPriority2
        '
        Me.ButtonPriority2.BackColor = System.Drawing.Color.Transparent
        Me.ButtonPriority2.BackgroundImage = My.Resources.Resources.BlueSButton
        Me.ButtonPriority2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ButtonPriority2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonPriority2.ForeColor = System.Drawing.Color.White
        Me.ButtonPriority2.Location = New System.Drawing.Point(80, 8)
        Me.ButtonPriority2.MaximumSize = New System.Drawing.Size(40, 22)
        Me.ButtonPriority2.MinimumSize = New System.Drawing.Size(40, 22)
        Me.ButtonPriority2.Name = "ButtonPriority2"
        Me.ButtonPriority2.Size = New System.Drawing.Size(40, 22)
        Me.ButtonPriority2.TabIndex = 11
        Me.ButtonPriority2.Tag = My.Resources.Resources.Key_SpEq16
        Me.ButtonPriority2.Text = "-"
        Me.ButtonPriority2.UseVisualStyleBackColor = False
        '
        'ButtonInGate2
        '
        Me.ButtonInGate2.BackgroundImage = My.Resources.Resources.GreenSButton
        Me.ButtonInGate2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ButtonInGate2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonInGate2.ForeColor = System.Drawing.Color.White
        Me.ButtonInGate2.Location = New System.Drawing.Point(256, 8)
        Me.ButtonInGate2.Name = "ButtonInGate2"
        Me.ButtonInGate2.Size = New System.Drawing.Size(50, 21)
        Me.ButtonInGate2.TabIndex = 51
        Me.ButtonInGate2.Text = "GATE"
        Me.ButtonInGate2.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'ButtonInComp2
        '
        Me.ButtonInComp2.BackColor = System.Drawing.Color.Transparent
        Me.ButtonInComp2.BackgroundImage = My.Resources.Resources.GreenSButton
        Me.ButtonInComp2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ButtonInComp2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonInComp2.ForeColor = System.Drawing.Color.White
        Me.ButtonInComp2.Location = New System.Drawing.Point(205, 8)
        Me.ButtonInComp2.Name = "ButtonInComp2"
        Me.ButtonInComp2.Size = New System.Drawing.Size(50, 21)
        Me.ButtonInComp2.TabIndex = 41
        Me.ButtonInComp2.Text = "COMP"
        Me.ButtonInComp2.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ButtonInComp2.UseVisualStyleBackColor = False
        '
        'ButtonInEq2
        '
        Me.ButtonInEq2.BackColor = System.Drawing.Color.Transparent
        Me.ButtonInEq2.BackgroundImage = My.Resources.Resources.GreenSButton
        Me.ButtonInEq2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ButtonInEq2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonInEq2.ForeColor = System.Drawing.Color.White
        Me.ButtonInEq2.Location = New System.Drawing.Point(164, 8)
        Me.ButtonInEq2.Name = "ButtonInEq2"
        Me.ButtonInEq2.Size = New System.Drawing.Size(40, 21)
        Me.ButtonInEq2.TabIndex = 31
        Me.ButtonInEq2.Text = "EQ"
        Me.ButtonInEq2.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ButtonInEq2.UseVisualStyleBackColor = False
        '
        'ButtonInVol2
        '
        Me.ButtonInVol2.BackColor = System.Drawing.Color.Transparent
        Me.ButtonInVol2.BackgroundImage = My.Resources.Resources.GreenSButton
        Me.ButtonInVol2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ButtonInVol2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonInVol2.ForeColor = System.Drawing.Color.White
        Me.ButtonInVol2.Location = New System.Drawing.Point(123, 8)
        Me.ButtonInVol2.Name = "ButtonInVol2"
        Me.ButtonInVol2.Size = New System.Drawing.Size(40, 21)
        Me.ButtonInVol2.TabIndex = 21
        Me.ButtonInVol2.Text = "VOL"
        Me.ButtonInVol2.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ButtonInVol2.UseVisualStyleBackColor = False
        '
        'LabelInName2
        '
        Me.LabelInName2.BackColor = System.Drawing.Color.Transparent
        Me.LabelInName2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelInName2.ForeColor = System.Drawing.Color.White
        Me.LabelInName2.Location = New System.Drawing.Point(2, 8)
        Me.LabelInName2.Name = "LabelInName2"
        Me.LabelInName2.Size = New System.Drawing.Size(78, 16)
        Me.LabelInName2.TabIndex = 8
        Me.LabelInName2.Text = "IN2"
        Me.LabelInName2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ButtonInZp2
        '
        Me.ButtonInZp2.BackgroundImage = My.Resources.Resources.GreenLButton
        Me.ButtonInZp2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonInZp2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ButtonInZp2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonInZp2.ForeColor = System.Drawing.Color.White
        Me.ButtonInZp2.Location = New System.Drawing.Point(164, 8)
        Me.ButtonInZp2.Name = "ButtonInZp2"
        Me.ButtonInZp2.Size = New System.Drawing.Size(142, 21)
        Me.ButtonInZp2.TabIndex = 31
        Me.ButtonInZp2.Text = "ZP Setting"
        Me.ButtonInZp2.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'ButtonInAn2
        '
        Me.ButtonInAn2.BackgroundImage = My.Resources.Resources.GreenLButton
        Me.ButtonInAn2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonInAn2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ButtonInAn2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonInAn2.ForeColor = System.Drawing.Color.White
        Me.ButtonInAn2.Location = New System.Drawing.Point(164, 8)
        Me.ButtonInAn2.Name = "ButtonInAn2"
        Me.ButtonInAn2.Size = New System.Drawing.Size(142, 21)
        Me.ButtonInAn2.TabIndex = 31
        Me.ButtonInAn2.Text = "AN Setting"
        Me.ButtonInAn2.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'PanelOut2
        '
        Me.PanelOut2.BackColor = System.Drawing.Color.Transparent
        Me.PanelOut2.BackgroundImage = My.Resources.Resources.Right_Matrix1
        Me.PanelOut2.Controls.Add(Me.LabelOutCh2)
        Me.PanelOut2.Controls.Add(Me.PictureBoxOutCh2)
        Me.PanelOut2.Controls.Add(Me.ButtonOutVol2)
        Me.PanelOut2.Controls.Add(Me.ButtonOutDelay2)
        Me.PanelOut2.Controls.Add(Me.ButtonOutComp2)
        Me.PanelOut2.Controls.Add(Me.ButtonOutEq2)
        Me.PanelOut2.Controls.Add(Me.LabelOutName2)
        Me.PanelOut2.Location = New System.Drawing.Point(430, 63)
        Me.PanelOut2.Name = "PanelOut2"
        Me.PanelOut2.Size = New System.Drawing.Size(336, 32)
        Me.PanelOut2.TabIndex = 12
        '
        'LabelOutCh2
        '
        Me.LabelOutCh2.BackColor = System.Drawing.Color.Transparent
        Me.LabelOutCh2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelOutCh2.ForeColor = System.Drawing.Color.White
        Me.LabelOutCh2.Location = New System.Drawing.Point(219, 8)
        Me.LabelOutCh2.Name = "LabelOutCh2"
        Me.LabelOutCh2.Size = New System.Drawing.Size(32, 16)
        Me.LabelOutCh2.TabIndex = 24
        Me.LabelOutCh2.Text = "Ch.2"
        Me.LabelOutCh2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBoxOutCh2
        '
        Me.PictureBoxOutCh2.BackgroundImage = CType(resources.GetObject("PictureBoxOutCh2.BackgroundImage"), System.Drawing.Image)
        Me.PictureBoxOutCh2.Location = New System.Drawing.Point(213, 14)
        Me.PictureBoxOutCh2.Name = "PictureBoxOutCh2"
        Me.PictureBoxOutCh2.Size = New System.Drawing.Size(5, 7)
        Me.PictureBoxOutCh2.TabIndex = 23
        Me.PictureBoxOutCh2.TabStop = False
        '
        'ButtonOutVol2
        '
        Me.ButtonOutVol2.BackgroundImage = My.Resources.Resources.BlueSButton
        Me.ButtonOutVol2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ButtonOutVol2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonOutVol2.ForeColor = System.Drawing.Color.White
        Me.ButtonOutVol2.Location = New System.Drawing.Point(16, 8)
        Me.ButtonOutVol2.Name = "ButtonOutVol2"
        Me.ButtonOutVol2.Size = New System.Drawing.Size(40, 21)
        Me.ButtonOutVol2.TabIndex = 61
        Me.ButtonOutVol2.Text = "VOL"
        Me.ButtonOutVol2.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'ButtonOutDelay2
        '
        Me.ButtonOutDelay2.BackgroundImage = My.Resources.Resources.BlueSButton
        Me.ButtonOutDelay2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ButtonOutDelay2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonOutDelay2.ForeColor = System.Drawing.Color.White
        Me.ButtonOutDelay2.Location = New System.Drawing.Point(149, 8)
        Me.ButtonOutDelay2.Name = "ButtonOutDelay2"
        Me.ButtonOutDelay2.Size = New System.Drawing.Size(55, 21)
        Me.ButtonOutDelay2.TabIndex = 91
        Me.ButtonOutDelay2.Text = "DELAY"
        Me.ButtonOutDelay2.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'ButtonOutComp2
        '
        Me.ButtonOutComp2.BackgroundImage = My.Resources.Resources.BlueSButton
        Me.ButtonOutComp2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ButtonOutComp2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonOutComp2.ForeColor = System.Drawing.Color.White
        Me.ButtonOutComp2.Location = New System.Drawing.Point(98, 8)
        Me.ButtonOutComp2.Name = "ButtonOutComp2"
        Me.ButtonOutComp2.Size = New System.Drawing.Size(50, 21)
        Me.ButtonOutComp2.TabIndex = 81
        Me.ButtonOutComp2.Text = "COMP"
        Me.ButtonOutComp2.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'ButtonOutEq2
        '
        Me.ButtonOutEq2.BackgroundImage = My.Resources.Resources.BlueSButton
        Me.ButtonOutEq2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ButtonOutEq2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonOutEq2.ForeColor = System.Drawing.Color.White
        Me.ButtonOutEq2.Location = New System.Drawing.Point(57, 8)
        Me.ButtonOutEq2.Name = "ButtonOutEq2"
        Me.ButtonOutEq2.Size = New System.Drawing.Size(40, 21)
        Me.ButtonOutEq2.TabIndex = 71
        Me.ButtonOutEq2.Text = "EQ"
        Me.ButtonOutEq2.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'LabelOutName2
        '
        Me.LabelOutName2.BackColor = System.Drawing.Color.Transparent
        Me.LabelOutName2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelOutName2.ForeColor = System.Drawing.Color.White
        Me.LabelOutName2.Location = New System.Drawing.Point(256, 8)
        Me.LabelOutName2.Name = "LabelOutName2"
        Me.LabelOutName2.Size = New System.Drawing.Size(78, 16)
        Me.LabelOutName2.TabIndex = 8
        Me.LabelOutName2.Text = "NAMEABC"
        Me.LabelOutName2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelOut1
        '
        Me.PanelOut1.BackColor = System.Drawing.Color.Transparent
        Me.PanelOut1.BackgroundImage = My.Resources.Resources.Right_Matrix1
        Me.PanelOut1.Controls.Add(Me.LabelOutCh1)
        Me.PanelOut1.Controls.Add(Me.PictureBoxOutCh1)
        Me.PanelOut1.Controls.Add(Me.ButtonOutVol1)
        Me.PanelOut1.Controls.Add(Me.ButtonOutDelay1)
        Me.PanelOut1.Controls.Add(Me.ButtonOutComp1)
        Me.PanelOut1.Controls.Add(Me.ButtonOutEq1)
        Me.PanelOut1.Controls.Add(Me.LabelOutName1)
        Me.PanelOut1.Location = New System.Drawing.Point(430, 33)
        Me.PanelOut1.Name = "PanelOut1"
        Me.PanelOut1.Size = New System.Drawing.Size(336, 32)
        Me.PanelOut1.TabIndex = 11
        '
        'LabelOutCh1
        '
        Me.LabelOutCh1.BackColor = System.Drawing.Color.Transparent
        Me.LabelOutCh1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelOutCh1.ForeColor = System.Drawing.Color.White
        Me.LabelOutCh1.Location = New System.Drawing.Point(219, 8)
        Me.LabelOutCh1.Name = "LabelOutCh1"
        Me.LabelOutCh1.Size = New System.Drawing.Size(32, 16)
        Me.LabelOutCh1.TabIndex = 24
        Me.LabelOutCh1.Text = "Ch.1"
        Me.LabelOutCh1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBoxOutCh1
        '
        Me.PictureBoxOutCh1.BackgroundImage = CType(resources.GetObject("PictureBoxOutCh1.BackgroundImage"), System.Drawing.Image)
        Me.PictureBoxOutCh1.Location = New System.Drawing.Point(213, 14)
        Me.PictureBoxOutCh1.Name = "PictureBoxOutCh1"
        Me.PictureBoxOutCh1.Size = New System.Drawing.Size(5, 7)
        Me.PictureBoxOutCh1.TabIndex = 23
        Me.PictureBoxOutCh1.TabStop = False
        '
        'ButtonOutVol1
        '
        Me.ButtonOutVol1.BackgroundImage = My.Resources.Resources.BlueSButton
        Me.ButtonOutVol1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ButtonOutVol1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonOutVol1.ForeColor = System.Drawing.Color.White
        Me.ButtonOutVol1.Location = New System.Drawing.Point(16, 8)
        Me.ButtonOutVol1.Name = "ButtonOutVol1"
        Me.ButtonOutVol1.Size = New System.Drawing.Size(40, 21)
        Me.ButtonOutVol1.TabIndex = 60
        Me.ButtonOutVol1.Text = "VOL"
        Me.ButtonOutVol1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'ButtonOutDelay1
        '
        Me.ButtonOutDelay1.BackgroundImage = My.Resources.Resources.BlueSButton
        Me.ButtonOutDelay1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ButtonOutDelay1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonOutDelay1.ForeColor = System.Drawing.Color.White
        Me.ButtonOutDelay1.Location = New System.Drawing.Point(149, 8)
        Me.ButtonOutDelay1.Name = "ButtonOutDelay1"
        Me.ButtonOutDelay1.Size = New System.Drawing.Size(55, 21)
        Me.ButtonOutDelay1.TabIndex = 90
        Me.ButtonOutDelay1.Text = "DELAY"
        Me.ButtonOutDelay1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'ButtonOutComp1
        '
        Me.ButtonOutComp1.BackgroundImage = My.Resources.Resources.BlueSButton
        Me.ButtonOutComp1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ButtonOutComp1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonOutComp1.ForeColor = System.Drawing.Color.White
        Me.ButtonOutComp1.Location = New System.Drawing.Point(98, 8)
        Me.ButtonOutComp1.Name = "ButtonOutComp1"
        Me.ButtonOutComp1.Size = New System.Drawing.Size(50, 21)
        Me.ButtonOutComp1.TabIndex = 80
        Me.ButtonOutComp1.Text = "COMP"
        Me.ButtonOutComp1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'ButtonOutEq1
        '
        Me.ButtonOutEq1.BackgroundImage = My.Resources.Resources.BlueSButton
        Me.ButtonOutEq1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ButtonOutEq1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonOutEq1.ForeColor = System.Drawing.Color.White
        Me.ButtonOutEq1.Location = New System.Drawing.Point(57, 8)
        Me.ButtonOutEq1.Name = "ButtonOutEq1"
        Me.ButtonOutEq1.Size = New System.Drawing.Size(40, 21)
        Me.ButtonOutEq1.TabIndex = 70
        Me.ButtonOutEq1.Text = "EQ"
        Me.ButtonOutEq1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'LabelOutName1
        '
        Me.LabelOutName1.BackColor = System.Drawing.Color.Transparent
        Me.LabelOutName1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelOutName1.ForeColor = System.Drawing.Color.White
        Me.LabelOutName1.Location = New System.Drawing.Point(256, 8)
        Me.LabelOutName1.Name = "LabelOutName1"
        Me.LabelOutName1.Size = New System.Drawing.Size(78, 16)
        Me.LabelOutName1.TabIndex = 8
        Me.LabelOutName1.Text = "NAMEABC"
        Me.LabelOutName1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelIn1
        '
        Me.PanelIn1.BackColor = System.Drawing.Color.Transparent
        Me.PanelIn1.BackgroundImage = My.Resources.Resources.Left_Matrix1
        Me.PanelIn1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PanelIn1.Controls.Add(Me.ButtonPriority1)
        Me.PanelIn1.Controls.Add(Me.ButtonInGate1)
        Me.PanelIn1.Controls.Add(Me.ButtonInComp1)
        Me.PanelIn1.Controls.Add(Me.ButtonInEq1)
        Me.PanelIn1.Controls.Add(Me.ButtonInVol1)
        Me.PanelIn1.Controls.Add(Me.LabelInName1)
        Me.PanelIn1.Controls.Add(Me.ButtonInZp1)
        Me.PanelIn1.Controls.Add(Me.ButtonInAn1)
        Me.PanelIn1.Location = New System.Drawing.Point(56, 14)
        Me.PanelIn1.Name = "PanelIn1"
        Me.PanelIn1.Size = New System.Drawing.Size(318, 32)
        Me.PanelIn1.TabIndex = 1
        '
        'ButtonPriority1
        '
        Me.ButtonPriority1.BackColor = System.Drawing.Color.Transparent
        Me.ButtonPriority1.BackgroundImage = My.Resources.Resources.BlueSButton
        Me.ButtonPriority1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ButtonPriority1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonPriority1.ForeColor = System.Drawing.Color.White
        Me.ButtonPriority1.Location = New System.Drawing.Point(80, 8)
        Me.ButtonPriority1.MaximumSize = New System.Drawing.Size(40, 22)
        Me.ButtonPriority1.MinimumSize = New System.Drawing.Size(40, 22)
        Me.ButtonPriority1.Name = "ButtonPriority1"
        Me.ButtonPriority1.Size = New System.Drawing.Size(40, 22)
        Me.ButtonPriority1.TabIndex = 10
        Me.ButtonPriority1.Tag = My.Resources.Resources.Key_SpEq16
        Me.ButtonPriority1.Text = "-"
        Me.ButtonPriority1.UseVisualStyleBackColor = False
        '
        'ButtonInGate1
        '
        Me.ButtonInGate1.BackgroundImage = My.Resources.Resources.GreenSButton
        Me.ButtonInGate1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ButtonInGate1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonInGate1.ForeColor = System.Drawing.Color.White
        Me.ButtonInGate1.Location = New System.Drawing.Point(256, 8)
        Me.ButtonInGate1.Name = "ButtonInGate1"
        Me.ButtonInGate1.Size = New System.Drawing.Size(50, 21)
        Me.ButtonInGate1.TabIndex = 50
        Me.ButtonInGate1.Text = "GATE"
        Me.ButtonInGate1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'ButtonInComp1
        '
        Me.ButtonInComp1.BackgroundImage = My.Resources.Resources.GreenSButton
        Me.ButtonInComp1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ButtonInComp1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonInComp1.ForeColor = System.Drawing.Color.White
        Me.ButtonInComp1.Location = New System.Drawing.Point(205, 8)
        Me.ButtonInComp1.Name = "ButtonInComp1"
        Me.ButtonInComp1.Size = New System.Drawing.Size(50, 21)
        Me.ButtonInComp1.TabIndex = 40
        Me.ButtonInComp1.Text = "COMP"
        Me.ButtonInComp1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'ButtonInEq1
        '
        Me.ButtonInEq1.BackgroundImage = My.Resources.Resources.GreenSButton
        Me.ButtonInEq1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ButtonInEq1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonInEq1.ForeColor = System.Drawing.Color.White
        Me.ButtonInEq1.Location = New System.Drawing.Point(164, 8)
        Me.ButtonInEq1.Name = "ButtonInEq1"
        Me.ButtonInEq1.Size = New System.Drawing.Size(40, 21)
        Me.ButtonInEq1.TabIndex = 30
        Me.ButtonInEq1.Text = "EQ"
        Me.ButtonInEq1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'ButtonInVol1
        '
        Me.ButtonInVol1.BackColor = System.Drawing.Color.Transparent
        Me.ButtonInVol1.BackgroundImage = My.Resources.Resources.GreenSButton
        Me.ButtonInVol1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ButtonInVol1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonInVol1.ForeColor = System.Drawing.Color.White
        Me.ButtonInVol1.Location = New System.Drawing.Point(123, 8)
        Me.ButtonInVol1.Name = "ButtonInVol1"
        Me.ButtonInVol1.Size = New System.Drawing.Size(40, 21)
        Me.ButtonInVol1.TabIndex = 20
        Me.ButtonInVol1.Text = "VOL"
        Me.ButtonInVol1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ButtonInVol1.UseVisualStyleBackColor = False
        '
        'LabelInName1
        '
        Me.LabelInName1.BackColor = System.Drawing.Color.Transparent
        Me.LabelInName1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelInName1.ForeColor = System.Drawing.Color.White
        Me.LabelInName1.Location = New System.Drawing.Point(2, 8)
        Me.LabelInName1.Name = "LabelInName1"
        Me.LabelInName1.Size = New System.Drawing.Size(78, 16)
        Me.LabelInName1.TabIndex = 8
        Me.LabelInName1.Text = "IN1"
        Me.LabelInName1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ButtonInZp1
        '
        Me.ButtonInZp1.BackgroundImage = My.Resources.Resources.GreenLButton
        Me.ButtonInZp1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonInZp1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ButtonInZp1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonInZp1.ForeColor = System.Drawing.Color.White
        Me.ButtonInZp1.Location = New System.Drawing.Point(164, 8)
        Me.ButtonInZp1.Name = "ButtonInZp1"
        Me.ButtonInZp1.Size = New System.Drawing.Size(142, 21)
        Me.ButtonInZp1.TabIndex = 30
        Me.ButtonInZp1.Text = "ZP Setting"
        Me.ButtonInZp1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'ButtonInAn1
        '
        Me.ButtonInAn1.BackgroundImage = My.Resources.Resources.GreenLButton
        Me.ButtonInAn1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonInAn1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ButtonInAn1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonInAn1.ForeColor = System.Drawing.Color.White
        Me.ButtonInAn1.Location = New System.Drawing.Point(164, 8)
        Me.ButtonInAn1.Name = "ButtonInAn1"
        Me.ButtonInAn1.Size = New System.Drawing.Size(142, 21)
        Me.ButtonInAn1.TabIndex = 30
        Me.ButtonInAn1.Text = "AN Setting"
        Me.ButtonInAn1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'ButtonInAn6
        '
        Me.ButtonInAn6.BackgroundImage = My.Resources.Resources.GreenLButton
        Me.ButtonInAn6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonInAn6.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ButtonInAn6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonInAn6.ForeColor = System.Drawing.Color.White
        Me.ButtonInAn6.Location = New System.Drawing.Point(164, 8)
        Me.ButtonInAn6.Name = "ButtonInAn6"
        Me.ButtonInAn6.Size = New System.Drawing.Size(142, 21)
        Me.ButtonInAn6.TabIndex = 35
        Me.ButtonInAn6.Text = "AN Setting"
        Me.ButtonInAn6.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'ButtonInZp6
        '
        Me.ButtonInZp6.BackgroundImage = My.Resources.Resources.GreenLButton
        Me.ButtonInZp6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonInZp6.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ButtonInZp6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonInZp6.ForeColor = System.Drawing.Color.White
        Me.ButtonInZp6.Location = New System.Drawing.Point(164, 8)
        Me.ButtonInZp6.Name = "ButtonInZp6"
        Me.ButtonInZp6.Size = New System.Drawing.Size(142, 21)
        Me.ButtonInZp6.TabIndex = 35
        Me.ButtonInZp6.Text = "ZP Setting"
        Me.ButtonInZp6.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ButtonInZp6.Visible = False
        '
        'LabelInName6
        '
        Me.LabelInName6.BackColor = System.Drawing.Color.Transparent
        Me.LabelInName6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelInName6.ForeColor = System.Drawing.Color.White
        Me.LabelInName6.Location = New System.Drawing.Point(2, 8)
        Me.LabelInName6.Name = "LabelInName6"
        Me.LabelInName6.Size = New System.Drawing.Size(78, 16)
        Me.LabelInName6.TabIndex = 8
        Me.LabelInName6.Text = "IN6"
        Me.LabelInName6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ButtonInVol6
        '
        Me.ButtonInVol6.BackgroundImage = My.Resources.Resources.GreenSButton
        Me.ButtonInVol6.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ButtonInVol6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonInVol6.ForeColor = System.Drawing.Color.White
        Me.ButtonInVol6.Location = New System.Drawing.Point(123, 8)
        Me.ButtonInVol6.Name = "ButtonInVol6"
        Me.ButtonInVol6.Size = New System.Drawing.Size(40, 21)
        Me.ButtonInVol6.TabIndex = 25
        Me.ButtonInVol6.Text = "VOL"
        Me.ButtonInVol6.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ButtonInVol6.Visible = False
        '
        'ButtonInEq6
        '
        Me.ButtonInEq6.BackgroundImage = My.Resources.Resources.GreenSButton
        Me.ButtonInEq6.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ButtonInEq6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonInEq6.ForeColor = System.Drawing.Color.White
        Me.ButtonInEq6.Location = New System.Drawing.Point(164, 8)
        Me.ButtonInEq6.Name = "ButtonInEq6"
        Me.ButtonInEq6.Size = New System.Drawing.Size(40, 21)
        Me.ButtonInEq6.TabIndex = 35
        Me.ButtonInEq6.Text = "EQ"
        Me.ButtonInEq6.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ButtonInEq6.Visible = False
        '
        'ButtonInComp6
        '
        Me.ButtonInComp6.BackgroundImage = My.Resources.Resources.GreenSButton
        Me.ButtonInComp6.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ButtonInComp6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonInComp6.ForeColor = System.Drawing.Color.White
        Me.ButtonInComp6.Location = New System.Drawing.Point(205, 8)
        Me.ButtonInComp6.Name = "ButtonInComp6"
        Me.ButtonInComp6.Size = New System.Drawing.Size(50, 21)
        Me.ButtonInComp6.TabIndex = 45
        Me.ButtonInComp6.Text = "COMP"
        Me.ButtonInComp6.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ButtonInComp6.Visible = False
        '
        'PanelIn6
        '
        Me.PanelIn6.BackColor = System.Drawing.Color.Transparent
        Me.PanelIn6.BackgroundImage = My.Resources.Resources.Left_Matrix1
        Me.PanelIn6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PanelIn6.Controls.Add(Me.ButtonPriority6)
        Me.PanelIn6.Controls.Add(Me.ButtonInGate6)
        Me.PanelIn6.Controls.Add(Me.ButtonInComp6)
        Me.PanelIn6.Controls.Add(Me.ButtonInEq6)
        Me.PanelIn6.Controls.Add(Me.ButtonInVol6)
        Me.PanelIn6.Controls.Add(Me.LabelInName6)
        Me.PanelIn6.Controls.Add(Me.ButtonInZp6)
        Me.PanelIn6.Controls.Add(Me.ButtonInAn6)
        Me.PanelIn6.Location = New System.Drawing.Point(56, 164)
        Me.PanelIn6.Name = "PanelIn6"
        Me.PanelIn6.Size = New System.Drawing.Size(318, 32)
        Me.PanelIn6.TabIndex = 6
        '
        'ButtonPriority6
        '
        Me.ButtonPriority6.BackColor = System.Drawing.Color.Transparent
        Me.ButtonPriority6.BackgroundImage = My.Resources.Resources.BlueSButton
        Me.ButtonPriority6.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ButtonPriority6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonPriority6.ForeColor = System.Drawing.Color.White
        Me.ButtonPriority6.Location = New System.Drawing.Point(80, 8)
        Me.ButtonPriority6.MaximumSize = New System.Drawing.Size(40, 22)
        Me.ButtonPriority6.MinimumSize = New System.Drawing.Size(40, 22)
        Me.ButtonPriority6.Name = "ButtonPriority6"
        Me.ButtonPriority6.Size = New System.Drawing.Size(40, 22)
        Me.ButtonPriority6.TabIndex = 15
        Me.ButtonPriority6.Tag = My.Resources.Resources.Key_SpEq16
        Me.ButtonPriority6.Text = "-"
        Me.ButtonPriority6.UseVisualStyleBackColor = False
        '
        'ButtonInGate6
        '
        Me.ButtonInGate6.BackgroundImage = My.Resources.Resources.GreenSButton
        Me.ButtonInGate6.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ButtonInGate6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonInGate6.ForeColor = System.Drawing.Color.White
        Me.ButtonInGate6.Location = New System.Drawing.Point(256, 8)
        Me.ButtonInGate6.Name = "ButtonInGate6"
        Me.ButtonInGate6.Size = New System.Drawing.Size(50, 21)
        Me.ButtonInGate6.TabIndex = 55
        Me.ButtonInGate6.Text = "GATE"
        Me.ButtonInGate6.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ButtonInGate6.Visible = False
        '
        'ContextMenuEdit
        '
        Me.ContextMenuEdit.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuItemCopy, Me.MenuItemPut})
        Me.ContextMenuEdit.Name = "ContextMenuStrip1"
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
        'ButtonPaging
        '
        Me.ButtonPaging.BackColor = System.Drawing.Color.Transparent
        Me.ButtonPaging.BackgroundImage = My.Resources.Resources.EQ_ButtonAdjust
        Me.ButtonPaging.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ButtonPaging.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonPaging.ForeColor = System.Drawing.Color.White
        Me.ButtonPaging.Location = New System.Drawing.Point(61, 263)
        Me.ButtonPaging.Name = "ButtonPaging"
        Me.ButtonPaging.Size = New System.Drawing.Size(94, 21)
        Me.ButtonPaging.TabIndex = 79
        Me.ButtonPaging.Text = "PAGING"
        Me.ButtonPaging.UseVisualStyleBackColor = False
        '
        'LabelCrossPoints
        '
        Me.LabelCrossPoints.BackColor = System.Drawing.Color.Transparent
        Me.LabelCrossPoints.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCrossPoints.ForeColor = System.Drawing.Color.White
        Me.LabelCrossPoints.Location = New System.Drawing.Point(368, 6)
        Me.LabelCrossPoints.Name = "LabelCrossPoints"
        Me.LabelCrossPoints.Size = New System.Drawing.Size(68, 12)
        Me.LabelCrossPoints.TabIndex = 80
        Me.LabelCrossPoints.Text = "CROSS POINTS"
        Me.LabelCrossPoints.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ButtonPageVol
        '
        Me.ButtonPageVol.BackColor = System.Drawing.Color.Transparent
        Me.ButtonPageVol.BackgroundImage = My.Resources.Resources.EQ_ButtonAdjust
        Me.ButtonPageVol.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ButtonPageVol.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonPageVol.ForeColor = System.Drawing.Color.White
        Me.ButtonPageVol.Location = New System.Drawing.Point(191, 263)
        Me.ButtonPageVol.Name = PAGING_VOL_BTN
        Me.ButtonPageVol.Size = New System.Drawing.Size(94, 21)
        Me.ButtonPageVol.TabIndex = 79
        Me.ButtonPageVol.Text = "PAGE VOL"
        Me.ButtonPageVol.UseVisualStyleBackColor = False
        '
        'Timer1
        '
        Me.Timer1.Interval = 3000
        '
        'UserControlFishBoneMix
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.BackColor = System.Drawing.Color.Black
        Me.BackgroundImage = My.Resources.Resources.back_10pix
        Me.Controls.Add(Me.LabelCrossPoints)
        Me.Controls.Add(Me.ButtonPaging)
        Me.Controls.Add(Me.ButtonPageVol)
        Me.Controls.Add(Me.PictureBoxMatrix)
        Me.Controls.Add(Me.PanelPaging)
        Me.Controls.Add(Me.LabelPriority)
        Me.Controls.Add(Me.PictureBoxPriority)
        Me.Controls.Add(Me.PanelOut8)
        Me.Controls.Add(Me.PanelOut7)
        Me.Controls.Add(Me.PanelOut6)
        Me.Controls.Add(Me.PanelOut5)
        Me.Controls.Add(Me.PanelOut4)
        Me.Controls.Add(Me.PanelOut3)
        Me.Controls.Add(Me.PanelIn7)
        Me.Controls.Add(Me.PanelIn8)
        Me.Controls.Add(Me.PanelIn6)
        Me.Controls.Add(Me.PanelIn5)
        Me.Controls.Add(Me.PanelIn4)
        Me.Controls.Add(Me.PanelIn3)
        Me.Controls.Add(Me.PanelIn2)
        Me.Controls.Add(Me.PanelOut2)
        Me.Controls.Add(Me.PanelOut1)
        Me.Controls.Add(Me.PanelIn1)
        Me.Name = "UserControlFishBoneMix"
        Me.Size = New System.Drawing.Size(770, 294)
        Me.PanelPaging.ResumeLayout(False)
        CType(Me.PictureBoxPagingCh8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxPagingCh7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxPagingCH6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxPagingCh5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxPagingCh4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxPagingCh3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxPagingCh2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxPagingCh1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxMatrix, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxPriority, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelOut8.ResumeLayout(False)
        CType(Me.PictureBoxOutCh8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelOut7.ResumeLayout(False)
        CType(Me.PictureBoxOutCh7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelOut6.ResumeLayout(False)
        CType(Me.PictureBoxOutCh6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelOut5.ResumeLayout(False)
        CType(Me.PictureBoxOutCh5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelOut4.ResumeLayout(False)
        CType(Me.PictureBoxOutCh4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelOut3.ResumeLayout(False)
        CType(Me.PictureBoxOutCh3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelIn7.ResumeLayout(False)
        Me.PanelIn8.ResumeLayout(False)
        Me.PanelIn5.ResumeLayout(False)
        Me.PanelIn4.ResumeLayout(False)
        Me.PanelIn3.ResumeLayout(False)
        Me.PanelIn2.ResumeLayout(False)
        Me.PanelOut2.ResumeLayout(False)
        CType(Me.PictureBoxOutCh2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelOut1.ResumeLayout(False)
        CType(Me.PictureBoxOutCh1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelIn1.ResumeLayout(False)
        Me.PanelIn6.ResumeLayout(False)
        Me.ContextMenuEdit.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
