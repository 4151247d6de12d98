<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UserControlCout
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Panel12 = New System.Windows.Forms.Panel
        Me.LabelCOut12 = New System.Windows.Forms.Label
        Me.ComboBoxChBank12 = New A9000M2.ExComboBox
        Me.ComboBoxUse12 = New A9000M2.ExComboBox
        Me.Panel11 = New System.Windows.Forms.Panel
        Me.LabelCOut11 = New System.Windows.Forms.Label
        Me.ComboBoxChBank11 = New A9000M2.ExComboBox
        Me.ComboBoxUse11 = New A9000M2.ExComboBox
        Me.Panel10 = New System.Windows.Forms.Panel
        Me.LabelCOut10 = New System.Windows.Forms.Label
        Me.ComboBoxChBank10 = New A9000M2.ExComboBox
        Me.ComboBoxUse10 = New A9000M2.ExComboBox
        Me.Panel9 = New System.Windows.Forms.Panel
        Me.LabelCOut9 = New System.Windows.Forms.Label
        Me.ComboBoxChBank9 = New A9000M2.ExComboBox
        Me.ComboBoxUse9 = New A9000M2.ExComboBox
        Me.Panel8 = New System.Windows.Forms.Panel
        Me.LabelCOut8 = New System.Windows.Forms.Label
        Me.ComboBoxChBank8 = New A9000M2.ExComboBox
        Me.ComboBoxUse8 = New A9000M2.ExComboBox
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.LabelCOut7 = New System.Windows.Forms.Label
        Me.ComboBoxChBank7 = New A9000M2.ExComboBox
        Me.ComboBoxUse7 = New A9000M2.ExComboBox
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.LabelCOut6 = New System.Windows.Forms.Label
        Me.ComboBoxChBank6 = New A9000M2.ExComboBox
        Me.ComboBoxUse6 = New A9000M2.ExComboBox
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.LabelCOut5 = New System.Windows.Forms.Label
        Me.ComboBoxChBank5 = New A9000M2.ExComboBox
        Me.ComboBoxUse5 = New A9000M2.ExComboBox
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.LabelCOut4 = New System.Windows.Forms.Label
        Me.ComboBoxChBank4 = New A9000M2.ExComboBox
        Me.ComboBoxUse4 = New A9000M2.ExComboBox
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.LabelCOut3 = New System.Windows.Forms.Label
        Me.ComboBoxChBank3 = New A9000M2.ExComboBox
        Me.ComboBoxUse3 = New A9000M2.ExComboBox
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.LabelCOut2 = New System.Windows.Forms.Label
        Me.ComboBoxChBank2 = New A9000M2.ExComboBox
        Me.ComboBoxUse2 = New A9000M2.ExComboBox
        Me.LabelChBank = New System.Windows.Forms.Label
        Me.PictureBoxChBank = New System.Windows.Forms.PictureBox
        Me.LabelUse = New System.Windows.Forms.Label
        Me.PictureBoxUse = New System.Windows.Forms.PictureBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.LabelCOut1 = New System.Windows.Forms.Label
        Me.ComboBoxChBank1 = New A9000M2.ExComboBox
        Me.ComboBoxUse1 = New A9000M2.ExComboBox
        Me.Panel12.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.PictureBoxChBank, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxUse, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel12
        '
        Me.Panel12.BackgroundImage = My.Resources.COutLine2
        Me.Panel12.Controls.Add(Me.LabelCOut12)
        Me.Panel12.Controls.Add(Me.ComboBoxChBank12)
        Me.Panel12.Controls.Add(Me.ComboBoxUse12)
        Me.Panel12.Location = New System.Drawing.Point(5, 357)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(363, 25)
        Me.Panel12.TabIndex = 74
        '
        'LabelCOut12
        '
        Me.LabelCOut12.BackColor = System.Drawing.Color.Transparent
        Me.LabelCOut12.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCOut12.ForeColor = System.Drawing.Color.White
        Me.LabelCOut12.Location = New System.Drawing.Point(12, 0)
        Me.LabelCOut12.Name = "LabelCOut12"
        Me.LabelCOut12.Size = New System.Drawing.Size(64, 25)
        Me.LabelCOut12.TabIndex = 4
        Me.LabelCOut12.Text = "C-OUT12"
        Me.LabelCOut12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ComboBoxChBank12
        '
        Me.ComboBoxChBank12.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxChBank12.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxChBank12.Location = New System.Drawing.Point(224, 1)
        Me.ComboBoxChBank12.Name = "ComboBoxChBank12"
        Me.ComboBoxChBank12.Size = New System.Drawing.Size(128, 22)
        Me.ComboBoxChBank12.TabIndex = 3
        '
        'ComboBoxUse12
        '
        Me.ComboBoxUse12.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxUse12.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxUse12.Items.AddRange(New Object() {"NONE", "POWER", "LOAD BANK", "CH ON"})
        Me.ComboBoxUse12.Location = New System.Drawing.Point(80, 1)
        Me.ComboBoxUse12.Name = "ComboBoxUse12"
        Me.ComboBoxUse12.Size = New System.Drawing.Size(128, 22)
        Me.ComboBoxUse12.TabIndex = 2
        '
        'Panel11
        '
        Me.Panel11.BackgroundImage = My.Resources.COutLine1
        Me.Panel11.Controls.Add(Me.LabelCOut11)
        Me.Panel11.Controls.Add(Me.ComboBoxChBank11)
        Me.Panel11.Controls.Add(Me.ComboBoxUse11)
        Me.Panel11.Location = New System.Drawing.Point(5, 327)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(363, 25)
        Me.Panel11.TabIndex = 73
        '
        'LabelCOut11
        '
        Me.LabelCOut11.BackColor = System.Drawing.Color.Transparent
        Me.LabelCOut11.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCOut11.ForeColor = System.Drawing.Color.White
        Me.LabelCOut11.Location = New System.Drawing.Point(12, 0)
        Me.LabelCOut11.Name = "LabelCOut11"
        Me.LabelCOut11.Size = New System.Drawing.Size(64, 25)
        Me.LabelCOut11.TabIndex = 4
        Me.LabelCOut11.Text = "C-OUT11"
        Me.LabelCOut11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ComboBoxChBank11
        '
        Me.ComboBoxChBank11.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxChBank11.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxChBank11.Location = New System.Drawing.Point(224, 1)
        Me.ComboBoxChBank11.Name = "ComboBoxChBank11"
        Me.ComboBoxChBank11.Size = New System.Drawing.Size(128, 22)
        Me.ComboBoxChBank11.TabIndex = 3
        '
        'ComboBoxUse11
        '
        Me.ComboBoxUse11.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxUse11.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxUse11.Items.AddRange(New Object() {"NONE", "POWER", "LOAD BANK", "CH ON"})
        Me.ComboBoxUse11.Location = New System.Drawing.Point(80, 1)
        Me.ComboBoxUse11.Name = "ComboBoxUse11"
        Me.ComboBoxUse11.Size = New System.Drawing.Size(128, 22)
        Me.ComboBoxUse11.TabIndex = 2
        '
        'Panel10
        '
        Me.Panel10.BackgroundImage = My.Resources.COutLine2
        Me.Panel10.Controls.Add(Me.LabelCOut10)
        Me.Panel10.Controls.Add(Me.ComboBoxChBank10)
        Me.Panel10.Controls.Add(Me.ComboBoxUse10)
        Me.Panel10.Location = New System.Drawing.Point(5, 297)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(363, 25)
        Me.Panel10.TabIndex = 72
        '
        'LabelCOut10
        '
        Me.LabelCOut10.BackColor = System.Drawing.Color.Transparent
        Me.LabelCOut10.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCOut10.ForeColor = System.Drawing.Color.White
        Me.LabelCOut10.Location = New System.Drawing.Point(12, 0)
        Me.LabelCOut10.Name = "LabelCOut10"
        Me.LabelCOut10.Size = New System.Drawing.Size(64, 25)
        Me.LabelCOut10.TabIndex = 4
        Me.LabelCOut10.Text = "C-OUT10"
        Me.LabelCOut10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ComboBoxChBank10
        '
        Me.ComboBoxChBank10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxChBank10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxChBank10.Location = New System.Drawing.Point(224, 1)
        Me.ComboBoxChBank10.Name = "ComboBoxChBank10"
        Me.ComboBoxChBank10.Size = New System.Drawing.Size(128, 22)
        Me.ComboBoxChBank10.TabIndex = 3
        '
        'ComboBoxUse10
        '
        Me.ComboBoxUse10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxUse10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxUse10.Items.AddRange(New Object() {"NONE", "POWER", "LOAD BANK", "CH ON"})
        Me.ComboBoxUse10.Location = New System.Drawing.Point(80, 1)
        Me.ComboBoxUse10.Name = "ComboBoxUse10"
        Me.ComboBoxUse10.Size = New System.Drawing.Size(128, 22)
        Me.ComboBoxUse10.TabIndex = 2
        '
        'Panel9
        '
        Me.Panel9.BackgroundImage = My.Resources.COutLine1
        Me.Panel9.Controls.Add(Me.LabelCOut9)
        Me.Panel9.Controls.Add(Me.ComboBoxChBank9)
        Me.Panel9.Controls.Add(Me.ComboBoxUse9)
        Me.Panel9.Location = New System.Drawing.Point(5, 267)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(363, 25)
        Me.Panel9.TabIndex = 71
        '
        'LabelCOut9
        '
        Me.LabelCOut9.BackColor = System.Drawing.Color.Transparent
        Me.LabelCOut9.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCOut9.ForeColor = System.Drawing.Color.White
        Me.LabelCOut9.Location = New System.Drawing.Point(12, 0)
        Me.LabelCOut9.Name = "LabelCOut9"
        Me.LabelCOut9.Size = New System.Drawing.Size(64, 25)
        Me.LabelCOut9.TabIndex = 4
        Me.LabelCOut9.Text = "C-OUT9"
        Me.LabelCOut9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ComboBoxChBank9
        '
        Me.ComboBoxChBank9.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxChBank9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxChBank9.Location = New System.Drawing.Point(224, 1)
        Me.ComboBoxChBank9.Name = "ComboBoxChBank9"
        Me.ComboBoxChBank9.Size = New System.Drawing.Size(128, 22)
        Me.ComboBoxChBank9.TabIndex = 3
        '
        'ComboBoxUse9
        '
        Me.ComboBoxUse9.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxUse9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxUse9.Items.AddRange(New Object() {"NONE", "POWER", "LOAD BANK", "CH ON"})
        Me.ComboBoxUse9.Location = New System.Drawing.Point(80, 1)
        Me.ComboBoxUse9.Name = "ComboBoxUse9"
        Me.ComboBoxUse9.Size = New System.Drawing.Size(128, 22)
        Me.ComboBoxUse9.TabIndex = 2
        '
        'Panel8
        '
        Me.Panel8.BackgroundImage = My.Resources.CInLine2
        Me.Panel8.Controls.Add(Me.LabelCOut8)
        Me.Panel8.Controls.Add(Me.ComboBoxChBank8)
        Me.Panel8.Controls.Add(Me.ComboBoxUse8)
        Me.Panel8.Location = New System.Drawing.Point(5, 237)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(363, 25)
        Me.Panel8.TabIndex = 70
        '
        'LabelCOut8
        '
        Me.LabelCOut8.BackColor = System.Drawing.Color.Transparent
        Me.LabelCOut8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCOut8.ForeColor = System.Drawing.Color.White
        Me.LabelCOut8.Location = New System.Drawing.Point(12, 0)
        Me.LabelCOut8.Name = "LabelCOut8"
        Me.LabelCOut8.Size = New System.Drawing.Size(64, 25)
        Me.LabelCOut8.TabIndex = 4
        Me.LabelCOut8.Text = "C-OUT8"
        Me.LabelCOut8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ComboBoxChBank8
        '
        Me.ComboBoxChBank8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxChBank8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxChBank8.Location = New System.Drawing.Point(224, 1)
        Me.ComboBoxChBank8.Name = "ComboBoxChBank8"
        Me.ComboBoxChBank8.Size = New System.Drawing.Size(128, 22)
        Me.ComboBoxChBank8.TabIndex = 3
        '
        'ComboBoxUse8
        '
        Me.ComboBoxUse8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxUse8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxUse8.Items.AddRange(New Object() {"NONE", "POWER", "LOAD BANK", "CH ON"})
        Me.ComboBoxUse8.Location = New System.Drawing.Point(80, 1)
        Me.ComboBoxUse8.Name = "ComboBoxUse8"
        Me.ComboBoxUse8.Size = New System.Drawing.Size(128, 22)
        Me.ComboBoxUse8.TabIndex = 2
        '
        'Panel7
        '
        Me.Panel7.BackgroundImage = My.Resources.CInLine1
        Me.Panel7.Controls.Add(Me.LabelCOut7)
        Me.Panel7.Controls.Add(Me.ComboBoxChBank7)
        Me.Panel7.Controls.Add(Me.ComboBoxUse7)
        Me.Panel7.Location = New System.Drawing.Point(5, 207)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(363, 25)
        Me.Panel7.TabIndex = 69
        '
        'LabelCOut7
        '
        Me.LabelCOut7.BackColor = System.Drawing.Color.Transparent
        Me.LabelCOut7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCOut7.ForeColor = System.Drawing.Color.White
        Me.LabelCOut7.Location = New System.Drawing.Point(12, 0)
        Me.LabelCOut7.Name = "LabelCOut7"
        Me.LabelCOut7.Size = New System.Drawing.Size(64, 25)
        Me.LabelCOut7.TabIndex = 4
        Me.LabelCOut7.Text = "C-OUT7"
        Me.LabelCOut7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ComboBoxChBank7
        '
        Me.ComboBoxChBank7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxChBank7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxChBank7.Location = New System.Drawing.Point(224, 1)
        Me.ComboBoxChBank7.Name = "ComboBoxChBank7"
        Me.ComboBoxChBank7.Size = New System.Drawing.Size(128, 22)
        Me.ComboBoxChBank7.TabIndex = 3
        '
        'ComboBoxUse7
        '
        Me.ComboBoxUse7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxUse7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxUse7.Items.AddRange(New Object() {"NONE", "POWER", "LOAD BANK", "CH ON"})
        Me.ComboBoxUse7.Location = New System.Drawing.Point(80, 1)
        Me.ComboBoxUse7.Name = "ComboBoxUse7"
        Me.ComboBoxUse7.Size = New System.Drawing.Size(128, 22)
        Me.ComboBoxUse7.TabIndex = 2
        '
        'Panel6
        '
        Me.Panel6.BackgroundImage = My.Resources.COutLine2
        Me.Panel6.Controls.Add(Me.LabelCOut6)
        Me.Panel6.Controls.Add(Me.ComboBoxChBank6)
        Me.Panel6.Controls.Add(Me.ComboBoxUse6)
        Me.Panel6.Location = New System.Drawing.Point(5, 177)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(363, 25)
        Me.Panel6.TabIndex = 68
        '
        'LabelCOut6
        '
        Me.LabelCOut6.BackColor = System.Drawing.Color.Transparent
        Me.LabelCOut6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCOut6.ForeColor = System.Drawing.Color.White
        Me.LabelCOut6.Location = New System.Drawing.Point(12, 0)
        Me.LabelCOut6.Name = "LabelCOut6"
        Me.LabelCOut6.Size = New System.Drawing.Size(64, 25)
        Me.LabelCOut6.TabIndex = 4
        Me.LabelCOut6.Text = "C-OUT6"
        Me.LabelCOut6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ComboBoxChBank6
        '
        Me.ComboBoxChBank6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxChBank6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxChBank6.Location = New System.Drawing.Point(224, 1)
        Me.ComboBoxChBank6.Name = "ComboBoxChBank6"
        Me.ComboBoxChBank6.Size = New System.Drawing.Size(128, 22)
        Me.ComboBoxChBank6.TabIndex = 3
        '
        'ComboBoxUse6
        '
        Me.ComboBoxUse6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxUse6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxUse6.Items.AddRange(New Object() {"NONE", "POWER", "LOAD BANK", "CH ON"})
        Me.ComboBoxUse6.Location = New System.Drawing.Point(80, 1)
        Me.ComboBoxUse6.Name = "ComboBoxUse6"
        Me.ComboBoxUse6.Size = New System.Drawing.Size(128, 22)
        Me.ComboBoxUse6.TabIndex = 2
        '
        'Panel5
        '
        Me.Panel5.BackgroundImage = My.Resources.COutLine1
        Me.Panel5.Controls.Add(Me.LabelCOut5)
        Me.Panel5.Controls.Add(Me.ComboBoxChBank5)
        Me.Panel5.Controls.Add(Me.ComboBoxUse5)
        Me.Panel5.Location = New System.Drawing.Point(5, 147)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(363, 25)
        Me.Panel5.TabIndex = 67
        '
        'LabelCOut5
        '
        Me.LabelCOut5.BackColor = System.Drawing.Color.Transparent
        Me.LabelCOut5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCOut5.ForeColor = System.Drawing.Color.White
        Me.LabelCOut5.Location = New System.Drawing.Point(12, 0)
        Me.LabelCOut5.Name = "LabelCOut5"
        Me.LabelCOut5.Size = New System.Drawing.Size(64, 25)
        Me.LabelCOut5.TabIndex = 4
        Me.LabelCOut5.Text = "C-OUT5"
        Me.LabelCOut5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ComboBoxChBank5
        '
        Me.ComboBoxChBank5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxChBank5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxChBank5.Location = New System.Drawing.Point(224, 1)
        Me.ComboBoxChBank5.Name = "ComboBoxChBank5"
        Me.ComboBoxChBank5.Size = New System.Drawing.Size(128, 22)
        Me.ComboBoxChBank5.TabIndex = 3
        '
        'ComboBoxUse5
        '
        Me.ComboBoxUse5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxUse5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxUse5.Items.AddRange(New Object() {"NONE", "POWER", "LOAD BANK", "CH ON"})
        Me.ComboBoxUse5.Location = New System.Drawing.Point(80, 1)
        Me.ComboBoxUse5.Name = "ComboBoxUse5"
        Me.ComboBoxUse5.Size = New System.Drawing.Size(128, 22)
        Me.ComboBoxUse5.TabIndex = 2
        '
        'Panel4
        '
        Me.Panel4.BackgroundImage = My.Resources.COutLine2
        Me.Panel4.Controls.Add(Me.LabelCOut4)
        Me.Panel4.Controls.Add(Me.ComboBoxChBank4)
        Me.Panel4.Controls.Add(Me.ComboBoxUse4)
        Me.Panel4.Location = New System.Drawing.Point(5, 117)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(363, 25)
        Me.Panel4.TabIndex = 66
        '
        'LabelCOut4
        '
        Me.LabelCOut4.BackColor = System.Drawing.Color.Transparent
        Me.LabelCOut4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCOut4.ForeColor = System.Drawing.Color.White
        Me.LabelCOut4.Location = New System.Drawing.Point(12, 0)
        Me.LabelCOut4.Name = "LabelCOut4"
        Me.LabelCOut4.Size = New System.Drawing.Size(64, 25)
        Me.LabelCOut4.TabIndex = 4
        Me.LabelCOut4.Text = "C-OUT4"
        Me.LabelCOut4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ComboBoxChBank4
        '
        Me.ComboBoxChBank4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxChBank4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxChBank4.Location = New System.Drawing.Point(224, 1)
        Me.ComboBoxChBank4.Name = "ComboBoxChBank4"
        Me.ComboBoxChBank4.Size = New System.Drawing.Size(128, 22)
        Me.ComboBoxChBank4.TabIndex = 3
        '
        'ComboBoxUse4
        '
        Me.ComboBoxUse4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxUse4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxUse4.Items.AddRange(New Object() {"NONE", "POWER", "LOAD BANK", "CH ON"})
        Me.ComboBoxUse4.Location = New System.Drawing.Point(80, 1)
        Me.ComboBoxUse4.Name = "ComboBoxUse4"
        Me.ComboBoxUse4.Size = New System.Drawing.Size(128, 22)
        Me.ComboBoxUse4.TabIndex = 2
        '
        'Panel3
        '
        Me.Panel3.BackgroundImage = My.Resources.CInLine1
        Me.Panel3.Controls.Add(Me.LabelCOut3)
        Me.Panel3.Controls.Add(Me.ComboBoxChBank3)
        Me.Panel3.Controls.Add(Me.ComboBoxUse3)
        Me.Panel3.Location = New System.Drawing.Point(5, 87)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(363, 25)
        Me.Panel3.TabIndex = 65
        '
        'LabelCOut3
        '
        Me.LabelCOut3.BackColor = System.Drawing.Color.Transparent
        Me.LabelCOut3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCOut3.ForeColor = System.Drawing.Color.White
        Me.LabelCOut3.Location = New System.Drawing.Point(12, 0)
        Me.LabelCOut3.Name = "LabelCOut3"
        Me.LabelCOut3.Size = New System.Drawing.Size(64, 25)
        Me.LabelCOut3.TabIndex = 4
        Me.LabelCOut3.Text = "C-OUT3"
        Me.LabelCOut3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ComboBoxChBank3
        '
        Me.ComboBoxChBank3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxChBank3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxChBank3.Location = New System.Drawing.Point(224, 1)
        Me.ComboBoxChBank3.Name = "ComboBoxChBank3"
        Me.ComboBoxChBank3.Size = New System.Drawing.Size(128, 22)
        Me.ComboBoxChBank3.TabIndex = 3
        '
        'ComboBoxUse3
        '
        Me.ComboBoxUse3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxUse3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxUse3.Items.AddRange(New Object() {"NONE", "POWER", "LOAD BANK", "CH ON"})
        Me.ComboBoxUse3.Location = New System.Drawing.Point(80, 1)
        Me.ComboBoxUse3.Name = "ComboBoxUse3"
        Me.ComboBoxUse3.Size = New System.Drawing.Size(128, 22)
        Me.ComboBoxUse3.TabIndex = 2
        '
        'Panel2
        '
        Me.Panel2.BackgroundImage = My.Resources.COutLine2
        Me.Panel2.Controls.Add(Me.LabelCOut2)
        Me.Panel2.Controls.Add(Me.ComboBoxChBank2)
        Me.Panel2.Controls.Add(Me.ComboBoxUse2)
        Me.Panel2.Location = New System.Drawing.Point(5, 57)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(363, 25)
        Me.Panel2.TabIndex = 64
        '
        'LabelCOut2
        '
        Me.LabelCOut2.BackColor = System.Drawing.Color.Transparent
        Me.LabelCOut2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCOut2.ForeColor = System.Drawing.Color.White
        Me.LabelCOut2.Location = New System.Drawing.Point(12, 0)
        Me.LabelCOut2.Name = "LabelCOut2"
        Me.LabelCOut2.Size = New System.Drawing.Size(64, 25)
        Me.LabelCOut2.TabIndex = 4
        Me.LabelCOut2.Text = "C-OUT2"
        Me.LabelCOut2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ComboBoxChBank2
        '
        Me.ComboBoxChBank2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxChBank2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxChBank2.Location = New System.Drawing.Point(224, 1)
        Me.ComboBoxChBank2.Name = "ComboBoxChBank2"
        Me.ComboBoxChBank2.Size = New System.Drawing.Size(128, 22)
        Me.ComboBoxChBank2.TabIndex = 3
        '
        'ComboBoxUse2
        '
        Me.ComboBoxUse2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxUse2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxUse2.Items.AddRange(New Object() {"NONE", "POWER", "LOAD BANK", "CH ON"})
        Me.ComboBoxUse2.Location = New System.Drawing.Point(80, 1)
        Me.ComboBoxUse2.Name = "ComboBoxUse2"
        Me.ComboBoxUse2.Size = New System.Drawing.Size(128, 22)
        Me.ComboBoxUse2.TabIndex = 2
        '
        'LabelChBank
        '
        Me.LabelChBank.BackColor = System.Drawing.Color.Transparent
        Me.LabelChBank.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelChBank.ForeColor = System.Drawing.Color.White
        Me.LabelChBank.Location = New System.Drawing.Point(249, 5)
        Me.LabelChBank.Name = "LabelChBank"
        Me.LabelChBank.Size = New System.Drawing.Size(110, 16)
        Me.LabelChBank.TabIndex = 63
        Me.LabelChBank.Text = "CHANNEL/BANK"
        Me.LabelChBank.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBoxChBank
        '
        Me.PictureBoxChBank.BackColor = System.Drawing.Color.Transparent
        Me.PictureBoxChBank.BackgroundImage = My.Resources.PointMark
        Me.PictureBoxChBank.Location = New System.Drawing.Point(235, 9)
        Me.PictureBoxChBank.Name = "PictureBoxChBank"
        Me.PictureBoxChBank.Size = New System.Drawing.Size(10, 9)
        Me.PictureBoxChBank.TabIndex = 62
        Me.PictureBoxChBank.TabStop = False
        '
        'LabelUse
        '
        Me.LabelUse.BackColor = System.Drawing.Color.Transparent
        Me.LabelUse.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelUse.ForeColor = System.Drawing.Color.White
        Me.LabelUse.Location = New System.Drawing.Point(105, 5)
        Me.LabelUse.Name = "LabelUse"
        Me.LabelUse.Size = New System.Drawing.Size(110, 16)
        Me.LabelUse.TabIndex = 61
        Me.LabelUse.Text = "PARAMETER"
        Me.LabelUse.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBoxUse
        '
        Me.PictureBoxUse.BackColor = System.Drawing.Color.Transparent
        Me.PictureBoxUse.BackgroundImage = My.Resources.PointMark
        Me.PictureBoxUse.Location = New System.Drawing.Point(91, 9)
        Me.PictureBoxUse.Name = "PictureBoxUse"
        Me.PictureBoxUse.Size = New System.Drawing.Size(10, 9)
        Me.PictureBoxUse.TabIndex = 60
        Me.PictureBoxUse.TabStop = False
        '
        'Panel1
        '
        Me.Panel1.BackgroundImage = My.Resources.COutLine1
        Me.Panel1.Controls.Add(Me.LabelCOut1)
        Me.Panel1.Controls.Add(Me.ComboBoxChBank1)
        Me.Panel1.Controls.Add(Me.ComboBoxUse1)
        Me.Panel1.Location = New System.Drawing.Point(5, 27)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(363, 25)
        Me.Panel1.TabIndex = 63
        '
        'LabelCOut1
        '
        Me.LabelCOut1.BackColor = System.Drawing.Color.Transparent
        Me.LabelCOut1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCOut1.ForeColor = System.Drawing.Color.White
        Me.LabelCOut1.Location = New System.Drawing.Point(12, 0)
        Me.LabelCOut1.Name = "LabelCOut1"
        Me.LabelCOut1.Size = New System.Drawing.Size(64, 25)
        Me.LabelCOut1.TabIndex = 4
        Me.LabelCOut1.Text = "C-OUT1"
        Me.LabelCOut1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ComboBoxChBank1
        '
        Me.ComboBoxChBank1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxChBank1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxChBank1.Location = New System.Drawing.Point(224, 1)
        Me.ComboBoxChBank1.Name = "ComboBoxChBank1"
        Me.ComboBoxChBank1.Size = New System.Drawing.Size(128, 22)
        Me.ComboBoxChBank1.TabIndex = 3
        '
        'ComboBoxUse1
        '
        Me.ComboBoxUse1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxUse1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxUse1.Items.AddRange(New Object() {"NONE", "POWER", "LOAD BANK", "CH ON"})
        Me.ComboBoxUse1.Location = New System.Drawing.Point(80, 1)
        Me.ComboBoxUse1.Name = "ComboBoxUse1"
        Me.ComboBoxUse1.Size = New System.Drawing.Size(128, 22)
        Me.ComboBoxUse1.TabIndex = 2
        '
        'UserControlCout
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.BackColor = System.Drawing.Color.Black
        Me.BackgroundImage = My.Resources.back_10pix
        Me.Controls.Add(Me.Panel12)
        Me.Controls.Add(Me.Panel11)
        Me.Controls.Add(Me.Panel10)
        Me.Controls.Add(Me.Panel9)
        Me.Controls.Add(Me.Panel8)
        Me.Controls.Add(Me.Panel7)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.LabelChBank)
        Me.Controls.Add(Me.PictureBoxChBank)
        Me.Controls.Add(Me.LabelUse)
        Me.Controls.Add(Me.PictureBoxUse)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "UserControlCout"
        Me.Size = New System.Drawing.Size(380, 390)
        Me.Panel12.ResumeLayout(False)
        Me.Panel11.ResumeLayout(False)
        Me.Panel10.ResumeLayout(False)
        Me.Panel9.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        CType(Me.PictureBoxChBank, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxUse, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents LabelCOut12 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxChBank12 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxUse12 As System.Windows.Forms.ComboBox
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents LabelCOut11 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxChBank11 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxUse11 As System.Windows.Forms.ComboBox
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents LabelCOut10 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxChBank10 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxUse10 As System.Windows.Forms.ComboBox
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents LabelCOut9 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxChBank9 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxUse9 As System.Windows.Forms.ComboBox
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents LabelCOut8 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxChBank8 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxUse8 As System.Windows.Forms.ComboBox
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents LabelCOut7 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxChBank7 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxUse7 As System.Windows.Forms.ComboBox
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents LabelCOut6 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxChBank6 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxUse6 As System.Windows.Forms.ComboBox
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents LabelCOut5 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxChBank5 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxUse5 As System.Windows.Forms.ComboBox
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents LabelCOut4 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxChBank4 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxUse4 As System.Windows.Forms.ComboBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents LabelCOut3 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxChBank3 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxUse3 As System.Windows.Forms.ComboBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents LabelCOut2 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxChBank2 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxUse2 As System.Windows.Forms.ComboBox
    Friend WithEvents LabelChBank As System.Windows.Forms.Label
    Friend WithEvents PictureBoxChBank As System.Windows.Forms.PictureBox
    Friend WithEvents LabelUse As System.Windows.Forms.Label
    Friend WithEvents PictureBoxUse As System.Windows.Forms.PictureBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents LabelCOut1 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxChBank1 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxUse1 As System.Windows.Forms.ComboBox

End Class
