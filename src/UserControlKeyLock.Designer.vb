<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UserControlKeyLock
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
        Me.PanelKeyLock = New System.Windows.Forms.Panel
        Me.LabelSuggestion = New System.Windows.Forms.Label
        Me.LabelPasswordComment = New System.Windows.Forms.Label
        Me.TextBoxPassword = New System.Windows.Forms.TextBox
        Me.CheckBoxKeyAll = New System.Windows.Forms.CheckBox
        Me.LabelAll = New System.Windows.Forms.Label
        Me.LabelCh1 = New System.Windows.Forms.Label
        Me.LabelCh2 = New System.Windows.Forms.Label
        Me.LabelCh3 = New System.Windows.Forms.Label
        Me.LabelCh4 = New System.Windows.Forms.Label
        Me.LabelCh5 = New System.Windows.Forms.Label
        Me.LabelCh6 = New System.Windows.Forms.Label
        Me.LabelCh7 = New System.Windows.Forms.Label
        Me.LabelCh8 = New System.Windows.Forms.Label
        Me.LabelInput = New System.Windows.Forms.Label
        Me.CheckBoxKeyIn1 = New System.Windows.Forms.CheckBox
        Me.CheckBoxKeyIn2 = New System.Windows.Forms.CheckBox
        Me.CheckBoxKeyIn3 = New System.Windows.Forms.CheckBox
        Me.CheckBoxKeyIn4 = New System.Windows.Forms.CheckBox
        Me.CheckBoxKeyIn5 = New System.Windows.Forms.CheckBox
        Me.CheckBoxKeyIn6 = New System.Windows.Forms.CheckBox
        Me.CheckBoxKeyIn7 = New System.Windows.Forms.CheckBox
        Me.CheckBoxKeyIn8 = New System.Windows.Forms.CheckBox
        Me.LabelOutput = New System.Windows.Forms.Label
        Me.LabelUtility = New System.Windows.Forms.Label
        Me.LabelPower = New System.Windows.Forms.Label
        Me.LabelPassword = New System.Windows.Forms.Label
        Me.CheckBoxKeyOut1 = New System.Windows.Forms.CheckBox
        Me.CheckBoxKeyOut2 = New System.Windows.Forms.CheckBox
        Me.CheckBoxKeyOut3 = New System.Windows.Forms.CheckBox
        Me.CheckBoxKeyOut4 = New System.Windows.Forms.CheckBox
        Me.CheckBoxKeyOut5 = New System.Windows.Forms.CheckBox
        Me.CheckBoxKeyOut6 = New System.Windows.Forms.CheckBox
        Me.CheckBoxKeyOut7 = New System.Windows.Forms.CheckBox
        Me.CheckBoxKeyOut8 = New System.Windows.Forms.CheckBox
        Me.CheckBoxKeyUtility = New System.Windows.Forms.CheckBox
        Me.CheckBoxKeyPower = New System.Windows.Forms.CheckBox
        Me.LabelKeyLock = New System.Windows.Forms.Label
        Me.PictureBoxKeyLock = New System.Windows.Forms.PictureBox
        Me.PictureBoxCh1 = New System.Windows.Forms.PictureBox
        Me.PictureBoxCh2 = New System.Windows.Forms.PictureBox
        Me.PictureBoxCh3 = New System.Windows.Forms.PictureBox
        Me.PictureBoxCh4 = New System.Windows.Forms.PictureBox
        Me.PictureBoxCh5 = New System.Windows.Forms.PictureBox
        Me.PictureBoxCh6 = New System.Windows.Forms.PictureBox
        Me.PictureBoxCh7 = New System.Windows.Forms.PictureBox
        Me.PictureBoxCh8 = New System.Windows.Forms.PictureBox
        Me.PanelKeyLock.SuspendLayout()
        CType(Me.PictureBoxKeyLock, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxCh1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxCh2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxCh3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxCh4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxCh5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxCh6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxCh7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxCh8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelKeyLock
        '
        Me.PanelKeyLock.BackColor = System.Drawing.Color.Transparent
        Me.PanelKeyLock.Controls.Add(Me.LabelSuggestion)
        Me.PanelKeyLock.Controls.Add(Me.LabelPasswordComment)
        Me.PanelKeyLock.Controls.Add(Me.TextBoxPassword)
        Me.PanelKeyLock.Controls.Add(Me.CheckBoxKeyAll)
        Me.PanelKeyLock.Controls.Add(Me.LabelAll)
        Me.PanelKeyLock.Controls.Add(Me.LabelCh1)
        Me.PanelKeyLock.Controls.Add(Me.LabelCh2)
        Me.PanelKeyLock.Controls.Add(Me.LabelCh3)
        Me.PanelKeyLock.Controls.Add(Me.LabelCh4)
        Me.PanelKeyLock.Controls.Add(Me.LabelCh5)
        Me.PanelKeyLock.Controls.Add(Me.LabelCh6)
        Me.PanelKeyLock.Controls.Add(Me.LabelCh7)
        Me.PanelKeyLock.Controls.Add(Me.LabelCh8)
        Me.PanelKeyLock.Controls.Add(Me.LabelInput)
        Me.PanelKeyLock.Controls.Add(Me.CheckBoxKeyIn1)
        Me.PanelKeyLock.Controls.Add(Me.CheckBoxKeyIn2)
        Me.PanelKeyLock.Controls.Add(Me.CheckBoxKeyIn3)
        Me.PanelKeyLock.Controls.Add(Me.CheckBoxKeyIn4)
        Me.PanelKeyLock.Controls.Add(Me.CheckBoxKeyIn5)
        Me.PanelKeyLock.Controls.Add(Me.CheckBoxKeyIn6)
        Me.PanelKeyLock.Controls.Add(Me.CheckBoxKeyIn7)
        Me.PanelKeyLock.Controls.Add(Me.CheckBoxKeyIn8)
        Me.PanelKeyLock.Controls.Add(Me.LabelOutput)
        Me.PanelKeyLock.Controls.Add(Me.LabelUtility)
        Me.PanelKeyLock.Controls.Add(Me.LabelPower)
        Me.PanelKeyLock.Controls.Add(Me.LabelPassword)
        Me.PanelKeyLock.Controls.Add(Me.CheckBoxKeyOut1)
        Me.PanelKeyLock.Controls.Add(Me.CheckBoxKeyOut2)
        Me.PanelKeyLock.Controls.Add(Me.CheckBoxKeyOut3)
        Me.PanelKeyLock.Controls.Add(Me.CheckBoxKeyOut4)
        Me.PanelKeyLock.Controls.Add(Me.CheckBoxKeyOut5)
        Me.PanelKeyLock.Controls.Add(Me.CheckBoxKeyOut6)
        Me.PanelKeyLock.Controls.Add(Me.CheckBoxKeyOut7)
        Me.PanelKeyLock.Controls.Add(Me.CheckBoxKeyOut8)
        Me.PanelKeyLock.Controls.Add(Me.CheckBoxKeyUtility)
        Me.PanelKeyLock.Controls.Add(Me.CheckBoxKeyPower)
        Me.PanelKeyLock.Controls.Add(Me.LabelKeyLock)
        Me.PanelKeyLock.Controls.Add(Me.PictureBoxKeyLock)
        Me.PanelKeyLock.Controls.Add(Me.PictureBoxCh1)
        Me.PanelKeyLock.Controls.Add(Me.PictureBoxCh2)
        Me.PanelKeyLock.Controls.Add(Me.PictureBoxCh3)
        Me.PanelKeyLock.Controls.Add(Me.PictureBoxCh4)
        Me.PanelKeyLock.Controls.Add(Me.PictureBoxCh5)
        Me.PanelKeyLock.Controls.Add(Me.PictureBoxCh6)
        Me.PanelKeyLock.Controls.Add(Me.PictureBoxCh7)
        Me.PanelKeyLock.Controls.Add(Me.PictureBoxCh8)
        Me.PanelKeyLock.Location = New System.Drawing.Point(5, 5)
        Me.PanelKeyLock.Name = "PanelKeyLock"
        Me.PanelKeyLock.Size = New System.Drawing.Size(608, 200)
        Me.PanelKeyLock.TabIndex = 6
        '
        'LabelSuggestion
        '
        Me.LabelSuggestion.BackColor = System.Drawing.Color.Transparent
        Me.LabelSuggestion.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSuggestion.ForeColor = System.Drawing.Color.White
        Me.LabelSuggestion.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelSuggestion.Location = New System.Drawing.Point(15, 165)
        Me.LabelSuggestion.Name = "LabelSuggestion"
        Me.LabelSuggestion.Size = New System.Drawing.Size(580, 30)
        Me.LabelSuggestion.TabIndex = 85
        Me.LabelSuggestion.Text = "Suggestion: Key Lock setting should only be enabled once the rest of the 9000 M2 " & _
            "settings have been completed and tested."
        '
        'LabelPasswordComment
        '
        Me.LabelPasswordComment.BackColor = System.Drawing.Color.Transparent
        Me.LabelPasswordComment.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelPasswordComment.ForeColor = System.Drawing.Color.White
        Me.LabelPasswordComment.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelPasswordComment.Location = New System.Drawing.Point(368, 134)
        Me.LabelPasswordComment.Name = "LabelPasswordComment"
        Me.LabelPasswordComment.Size = New System.Drawing.Size(112, 24)
        Me.LabelPasswordComment.TabIndex = 4
        Me.LabelPasswordComment.Text = "<1～8 4digit>"
        Me.LabelPasswordComment.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBoxPassword
        '
        Me.TextBoxPassword.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxPassword.Location = New System.Drawing.Point(280, 136)
        Me.TextBoxPassword.MaxLength = 4
        Me.TextBoxPassword.Name = "TextBoxPassword"
        Me.TextBoxPassword.Size = New System.Drawing.Size(72, 20)
        Me.TextBoxPassword.TabIndex = 1
        '
        'CheckBoxKeyAll
        '
        Me.CheckBoxKeyAll.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxKeyAll.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBoxKeyAll.Location = New System.Drawing.Point(152, 8)
        Me.CheckBoxKeyAll.Name = "CheckBoxKeyAll"
        Me.CheckBoxKeyAll.Size = New System.Drawing.Size(14, 20)
        Me.CheckBoxKeyAll.TabIndex = 0
        Me.CheckBoxKeyAll.UseVisualStyleBackColor = False
        '
        'LabelAll
        '
        Me.LabelAll.BackColor = System.Drawing.Color.Transparent
        Me.LabelAll.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelAll.ForeColor = System.Drawing.Color.White
        Me.LabelAll.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelAll.Location = New System.Drawing.Point(168, 10)
        Me.LabelAll.Name = "LabelAll"
        Me.LabelAll.Size = New System.Drawing.Size(80, 14)
        Me.LabelAll.TabIndex = 63
        Me.LabelAll.Text = "ALL"
        '
        'LabelCh1
        '
        Me.LabelCh1.BackColor = System.Drawing.Color.Transparent
        Me.LabelCh1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCh1.ForeColor = System.Drawing.Color.White
        Me.LabelCh1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCh1.Location = New System.Drawing.Point(272, 10)
        Me.LabelCh1.Name = "LabelCh1"
        Me.LabelCh1.Size = New System.Drawing.Size(32, 14)
        Me.LabelCh1.TabIndex = 64
        Me.LabelCh1.Text = "Ch.1"
        '
        'LabelCh2
        '
        Me.LabelCh2.BackColor = System.Drawing.Color.Transparent
        Me.LabelCh2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCh2.ForeColor = System.Drawing.Color.White
        Me.LabelCh2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCh2.Location = New System.Drawing.Point(312, 10)
        Me.LabelCh2.Name = "LabelCh2"
        Me.LabelCh2.Size = New System.Drawing.Size(32, 14)
        Me.LabelCh2.TabIndex = 65
        Me.LabelCh2.Text = "Ch.2"
        '
        'LabelCh3
        '
        Me.LabelCh3.BackColor = System.Drawing.Color.Transparent
        Me.LabelCh3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCh3.ForeColor = System.Drawing.Color.White
        Me.LabelCh3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCh3.Location = New System.Drawing.Point(352, 10)
        Me.LabelCh3.Name = "LabelCh3"
        Me.LabelCh3.Size = New System.Drawing.Size(32, 14)
        Me.LabelCh3.TabIndex = 66
        Me.LabelCh3.Text = "Ch.3"
        '
        'LabelCh4
        '
        Me.LabelCh4.BackColor = System.Drawing.Color.Transparent
        Me.LabelCh4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCh4.ForeColor = System.Drawing.Color.White
        Me.LabelCh4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCh4.Location = New System.Drawing.Point(392, 10)
        Me.LabelCh4.Name = "LabelCh4"
        Me.LabelCh4.Size = New System.Drawing.Size(32, 14)
        Me.LabelCh4.TabIndex = 67
        Me.LabelCh4.Text = "Ch.4"
        '
        'LabelCh5
        '
        Me.LabelCh5.BackColor = System.Drawing.Color.Transparent
        Me.LabelCh5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCh5.ForeColor = System.Drawing.Color.White
        Me.LabelCh5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCh5.Location = New System.Drawing.Point(432, 10)
        Me.LabelCh5.Name = "LabelCh5"
        Me.LabelCh5.Size = New System.Drawing.Size(32, 14)
        Me.LabelCh5.TabIndex = 68
        Me.LabelCh5.Text = "Ch.5"
        '
        'LabelCh6
        '
        Me.LabelCh6.BackColor = System.Drawing.Color.Transparent
        Me.LabelCh6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCh6.ForeColor = System.Drawing.Color.White
        Me.LabelCh6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCh6.Location = New System.Drawing.Point(472, 10)
        Me.LabelCh6.Name = "LabelCh6"
        Me.LabelCh6.Size = New System.Drawing.Size(32, 14)
        Me.LabelCh6.TabIndex = 69
        Me.LabelCh6.Text = "Ch.6"
        '
        'LabelCh7
        '
        Me.LabelCh7.BackColor = System.Drawing.Color.Transparent
        Me.LabelCh7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCh7.ForeColor = System.Drawing.Color.White
        Me.LabelCh7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCh7.Location = New System.Drawing.Point(512, 10)
        Me.LabelCh7.Name = "LabelCh7"
        Me.LabelCh7.Size = New System.Drawing.Size(32, 14)
        Me.LabelCh7.TabIndex = 70
        Me.LabelCh7.Text = "Ch.7"
        '
        'LabelCh8
        '
        Me.LabelCh8.BackColor = System.Drawing.Color.Transparent
        Me.LabelCh8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCh8.ForeColor = System.Drawing.Color.White
        Me.LabelCh8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCh8.Location = New System.Drawing.Point(552, 10)
        Me.LabelCh8.Name = "LabelCh8"
        Me.LabelCh8.Size = New System.Drawing.Size(32, 14)
        Me.LabelCh8.TabIndex = 71
        Me.LabelCh8.Text = "Ch.8"
        '
        'LabelInput
        '
        Me.LabelInput.BackColor = System.Drawing.Color.Transparent
        Me.LabelInput.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelInput.ForeColor = System.Drawing.Color.White
        Me.LabelInput.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelInput.Location = New System.Drawing.Point(184, 42)
        Me.LabelInput.Name = "LabelInput"
        Me.LabelInput.Size = New System.Drawing.Size(80, 14)
        Me.LabelInput.TabIndex = 72
        Me.LabelInput.Text = "INPUT"
        '
        'CheckBoxKeyIn1
        '
        Me.CheckBoxKeyIn1.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxKeyIn1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBoxKeyIn1.Location = New System.Drawing.Point(280, 40)
        Me.CheckBoxKeyIn1.Name = "CheckBoxKeyIn1"
        Me.CheckBoxKeyIn1.Size = New System.Drawing.Size(14, 20)
        Me.CheckBoxKeyIn1.TabIndex = 0
        Me.CheckBoxKeyIn1.UseVisualStyleBackColor = False
        '
        'CheckBoxKeyIn2
        '
        Me.CheckBoxKeyIn2.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxKeyIn2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBoxKeyIn2.Location = New System.Drawing.Point(320, 40)
        Me.CheckBoxKeyIn2.Name = "CheckBoxKeyIn2"
        Me.CheckBoxKeyIn2.Size = New System.Drawing.Size(14, 20)
        Me.CheckBoxKeyIn2.TabIndex = 1
        Me.CheckBoxKeyIn2.UseVisualStyleBackColor = False
        '
        'CheckBoxKeyIn3
        '
        Me.CheckBoxKeyIn3.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxKeyIn3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBoxKeyIn3.Location = New System.Drawing.Point(360, 40)
        Me.CheckBoxKeyIn3.Name = "CheckBoxKeyIn3"
        Me.CheckBoxKeyIn3.Size = New System.Drawing.Size(14, 20)
        Me.CheckBoxKeyIn3.TabIndex = 2
        Me.CheckBoxKeyIn3.UseVisualStyleBackColor = False
        '
        'CheckBoxKeyIn4
        '
        Me.CheckBoxKeyIn4.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxKeyIn4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBoxKeyIn4.Location = New System.Drawing.Point(400, 40)
        Me.CheckBoxKeyIn4.Name = "CheckBoxKeyIn4"
        Me.CheckBoxKeyIn4.Size = New System.Drawing.Size(14, 20)
        Me.CheckBoxKeyIn4.TabIndex = 3
        Me.CheckBoxKeyIn4.UseVisualStyleBackColor = False
        '
        'CheckBoxKeyIn5
        '
        Me.CheckBoxKeyIn5.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxKeyIn5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBoxKeyIn5.Location = New System.Drawing.Point(440, 40)
        Me.CheckBoxKeyIn5.Name = "CheckBoxKeyIn5"
        Me.CheckBoxKeyIn5.Size = New System.Drawing.Size(14, 20)
        Me.CheckBoxKeyIn5.TabIndex = 4
        Me.CheckBoxKeyIn5.UseVisualStyleBackColor = False
        '
        'CheckBoxKeyIn6
        '
        Me.CheckBoxKeyIn6.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxKeyIn6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBoxKeyIn6.Location = New System.Drawing.Point(480, 40)
        Me.CheckBoxKeyIn6.Name = "CheckBoxKeyIn6"
        Me.CheckBoxKeyIn6.Size = New System.Drawing.Size(14, 20)
        Me.CheckBoxKeyIn6.TabIndex = 5
        Me.CheckBoxKeyIn6.UseVisualStyleBackColor = False
        '
        'CheckBoxKeyIn7
        '
        Me.CheckBoxKeyIn7.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxKeyIn7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBoxKeyIn7.Location = New System.Drawing.Point(520, 40)
        Me.CheckBoxKeyIn7.Name = "CheckBoxKeyIn7"
        Me.CheckBoxKeyIn7.Size = New System.Drawing.Size(14, 20)
        Me.CheckBoxKeyIn7.TabIndex = 6
        Me.CheckBoxKeyIn7.UseVisualStyleBackColor = False
        '
        'CheckBoxKeyIn8
        '
        Me.CheckBoxKeyIn8.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxKeyIn8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckBoxKeyIn8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBoxKeyIn8.Location = New System.Drawing.Point(560, 40)
        Me.CheckBoxKeyIn8.Name = "CheckBoxKeyIn8"
        Me.CheckBoxKeyIn8.Size = New System.Drawing.Size(14, 20)
        Me.CheckBoxKeyIn8.TabIndex = 7
        Me.CheckBoxKeyIn8.UseVisualStyleBackColor = False
        '
        'LabelOutput
        '
        Me.LabelOutput.BackColor = System.Drawing.Color.Transparent
        Me.LabelOutput.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelOutput.ForeColor = System.Drawing.Color.White
        Me.LabelOutput.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelOutput.Location = New System.Drawing.Point(184, 66)
        Me.LabelOutput.Name = "LabelOutput"
        Me.LabelOutput.Size = New System.Drawing.Size(80, 14)
        Me.LabelOutput.TabIndex = 81
        Me.LabelOutput.Text = "OUTPUT"
        '
        'LabelUtility
        '
        Me.LabelUtility.BackColor = System.Drawing.Color.Transparent
        Me.LabelUtility.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelUtility.ForeColor = System.Drawing.Color.White
        Me.LabelUtility.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelUtility.Location = New System.Drawing.Point(184, 90)
        Me.LabelUtility.Name = "LabelUtility"
        Me.LabelUtility.Size = New System.Drawing.Size(80, 14)
        Me.LabelUtility.TabIndex = 82
        Me.LabelUtility.Text = "UTILITY"
        '
        'LabelPower
        '
        Me.LabelPower.BackColor = System.Drawing.Color.Transparent
        Me.LabelPower.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelPower.ForeColor = System.Drawing.Color.White
        Me.LabelPower.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelPower.Location = New System.Drawing.Point(184, 114)
        Me.LabelPower.Name = "LabelPower"
        Me.LabelPower.Size = New System.Drawing.Size(80, 14)
        Me.LabelPower.TabIndex = 83
        Me.LabelPower.Text = "POWER"
        '
        'LabelPassword
        '
        Me.LabelPassword.BackColor = System.Drawing.Color.Transparent
        Me.LabelPassword.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelPassword.ForeColor = System.Drawing.Color.White
        Me.LabelPassword.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelPassword.Location = New System.Drawing.Point(184, 138)
        Me.LabelPassword.Name = "LabelPassword"
        Me.LabelPassword.Size = New System.Drawing.Size(80, 14)
        Me.LabelPassword.TabIndex = 84
        Me.LabelPassword.Text = "PassWord"
        '
        'CheckBoxKeyOut1
        '
        Me.CheckBoxKeyOut1.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxKeyOut1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBoxKeyOut1.Location = New System.Drawing.Point(280, 64)
        Me.CheckBoxKeyOut1.Name = "CheckBoxKeyOut1"
        Me.CheckBoxKeyOut1.Size = New System.Drawing.Size(14, 20)
        Me.CheckBoxKeyOut1.TabIndex = 0
        Me.CheckBoxKeyOut1.UseVisualStyleBackColor = False
        '
        'CheckBoxKeyOut2
        '
        Me.CheckBoxKeyOut2.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxKeyOut2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBoxKeyOut2.Location = New System.Drawing.Point(320, 64)
        Me.CheckBoxKeyOut2.Name = "CheckBoxKeyOut2"
        Me.CheckBoxKeyOut2.Size = New System.Drawing.Size(14, 20)
        Me.CheckBoxKeyOut2.TabIndex = 1
        Me.CheckBoxKeyOut2.UseVisualStyleBackColor = False
        '
        'CheckBoxKeyOut3
        '
        Me.CheckBoxKeyOut3.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxKeyOut3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBoxKeyOut3.Location = New System.Drawing.Point(360, 64)
        Me.CheckBoxKeyOut3.Name = "CheckBoxKeyOut3"
        Me.CheckBoxKeyOut3.Size = New System.Drawing.Size(14, 20)
        Me.CheckBoxKeyOut3.TabIndex = 2
        Me.CheckBoxKeyOut3.UseVisualStyleBackColor = False
        '
        'CheckBoxKeyOut4
        '
        Me.CheckBoxKeyOut4.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxKeyOut4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBoxKeyOut4.Location = New System.Drawing.Point(400, 64)
        Me.CheckBoxKeyOut4.Name = "CheckBoxKeyOut4"
        Me.CheckBoxKeyOut4.Size = New System.Drawing.Size(14, 20)
        Me.CheckBoxKeyOut4.TabIndex = 3
        Me.CheckBoxKeyOut4.UseVisualStyleBackColor = False
        '
        'CheckBoxKeyOut5
        '
        Me.CheckBoxKeyOut5.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxKeyOut5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBoxKeyOut5.Location = New System.Drawing.Point(440, 64)
        Me.CheckBoxKeyOut5.Name = "CheckBoxKeyOut5"
        Me.CheckBoxKeyOut5.Size = New System.Drawing.Size(14, 20)
        Me.CheckBoxKeyOut5.TabIndex = 4
        Me.CheckBoxKeyOut5.UseVisualStyleBackColor = False
        '
        'CheckBoxKeyOut6
        '
        Me.CheckBoxKeyOut6.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxKeyOut6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBoxKeyOut6.Location = New System.Drawing.Point(480, 64)
        Me.CheckBoxKeyOut6.Name = "CheckBoxKeyOut6"
        Me.CheckBoxKeyOut6.Size = New System.Drawing.Size(14, 20)
        Me.CheckBoxKeyOut6.TabIndex = 5
        Me.CheckBoxKeyOut6.UseVisualStyleBackColor = False
        '
        'CheckBoxKeyOut7
        '
        Me.CheckBoxKeyOut7.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxKeyOut7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBoxKeyOut7.Location = New System.Drawing.Point(520, 64)
        Me.CheckBoxKeyOut7.Name = "CheckBoxKeyOut7"
        Me.CheckBoxKeyOut7.Size = New System.Drawing.Size(14, 20)
        Me.CheckBoxKeyOut7.TabIndex = 6
        Me.CheckBoxKeyOut7.UseVisualStyleBackColor = False
        '
        'CheckBoxKeyOut8
        '
        Me.CheckBoxKeyOut8.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxKeyOut8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBoxKeyOut8.Location = New System.Drawing.Point(560, 64)
        Me.CheckBoxKeyOut8.Name = "CheckBoxKeyOut8"
        Me.CheckBoxKeyOut8.Size = New System.Drawing.Size(14, 20)
        Me.CheckBoxKeyOut8.TabIndex = 7
        Me.CheckBoxKeyOut8.UseVisualStyleBackColor = False
        '
        'CheckBoxKeyUtility
        '
        Me.CheckBoxKeyUtility.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxKeyUtility.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBoxKeyUtility.Location = New System.Drawing.Point(280, 88)
        Me.CheckBoxKeyUtility.Name = "CheckBoxKeyUtility"
        Me.CheckBoxKeyUtility.Size = New System.Drawing.Size(14, 20)
        Me.CheckBoxKeyUtility.TabIndex = 0
        Me.CheckBoxKeyUtility.UseVisualStyleBackColor = False
        '
        'CheckBoxKeyPower
        '
        Me.CheckBoxKeyPower.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxKeyPower.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBoxKeyPower.Location = New System.Drawing.Point(280, 112)
        Me.CheckBoxKeyPower.Name = "CheckBoxKeyPower"
        Me.CheckBoxKeyPower.Size = New System.Drawing.Size(14, 20)
        Me.CheckBoxKeyPower.TabIndex = 0
        Me.CheckBoxKeyPower.UseVisualStyleBackColor = False
        '
        'LabelKeyLock
        '
        Me.LabelKeyLock.BackColor = System.Drawing.Color.Transparent
        Me.LabelKeyLock.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelKeyLock.ForeColor = System.Drawing.Color.White
        Me.LabelKeyLock.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelKeyLock.Location = New System.Drawing.Point(24, 2)
        Me.LabelKeyLock.Name = "LabelKeyLock"
        Me.LabelKeyLock.Size = New System.Drawing.Size(64, 24)
        Me.LabelKeyLock.TabIndex = 41
        Me.LabelKeyLock.Text = "Key Lock"
        Me.LabelKeyLock.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBoxKeyLock
        '
        Me.PictureBoxKeyLock.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PictureBoxKeyLock.BackgroundImage = My.Resources.SkyblueMark
        Me.PictureBoxKeyLock.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBoxKeyLock.Location = New System.Drawing.Point(8, 8)
        Me.PictureBoxKeyLock.Name = "PictureBoxKeyLock"
        Me.PictureBoxKeyLock.Size = New System.Drawing.Size(12, 11)
        Me.PictureBoxKeyLock.TabIndex = 40
        Me.PictureBoxKeyLock.TabStop = False
        '
        'PictureBoxCh1
        '
        Me.PictureBoxCh1.BackgroundImage = My.Resources.PointMark
        Me.PictureBoxCh1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBoxCh1.Location = New System.Drawing.Point(280, 26)
        Me.PictureBoxCh1.Name = "PictureBoxCh1"
        Me.PictureBoxCh1.Size = New System.Drawing.Size(10, 9)
        Me.PictureBoxCh1.TabIndex = 46
        Me.PictureBoxCh1.TabStop = False
        '
        'PictureBoxCh2
        '
        Me.PictureBoxCh2.BackgroundImage = My.Resources.PointMark
        Me.PictureBoxCh2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBoxCh2.Location = New System.Drawing.Point(320, 26)
        Me.PictureBoxCh2.Name = "PictureBoxCh2"
        Me.PictureBoxCh2.Size = New System.Drawing.Size(10, 9)
        Me.PictureBoxCh2.TabIndex = 47
        Me.PictureBoxCh2.TabStop = False
        '
        'PictureBoxCh3
        '
        Me.PictureBoxCh3.BackgroundImage = My.Resources.PointMark
        Me.PictureBoxCh3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBoxCh3.Location = New System.Drawing.Point(360, 26)
        Me.PictureBoxCh3.Name = "PictureBoxCh3"
        Me.PictureBoxCh3.Size = New System.Drawing.Size(10, 9)
        Me.PictureBoxCh3.TabIndex = 48
        Me.PictureBoxCh3.TabStop = False
        '
        'PictureBoxCh4
        '
        Me.PictureBoxCh4.BackgroundImage = My.Resources.PointMark
        Me.PictureBoxCh4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBoxCh4.Location = New System.Drawing.Point(400, 26)
        Me.PictureBoxCh4.Name = "PictureBoxCh4"
        Me.PictureBoxCh4.Size = New System.Drawing.Size(10, 9)
        Me.PictureBoxCh4.TabIndex = 49
        Me.PictureBoxCh4.TabStop = False
        '
        'PictureBoxCh5
        '
        Me.PictureBoxCh5.BackgroundImage = My.Resources.PointMark
        Me.PictureBoxCh5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBoxCh5.Location = New System.Drawing.Point(440, 26)
        Me.PictureBoxCh5.Name = "PictureBoxCh5"
        Me.PictureBoxCh5.Size = New System.Drawing.Size(10, 9)
        Me.PictureBoxCh5.TabIndex = 50
        Me.PictureBoxCh5.TabStop = False
        '
        'PictureBoxCh6
        '
        Me.PictureBoxCh6.BackgroundImage = My.Resources.PointMark
        Me.PictureBoxCh6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBoxCh6.Location = New System.Drawing.Point(480, 26)
        Me.PictureBoxCh6.Name = "PictureBoxCh6"
        Me.PictureBoxCh6.Size = New System.Drawing.Size(10, 9)
        Me.PictureBoxCh6.TabIndex = 51
        Me.PictureBoxCh6.TabStop = False
        '
        'PictureBoxCh7
        '
        Me.PictureBoxCh7.BackgroundImage = My.Resources.PointMark
        Me.PictureBoxCh7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBoxCh7.Location = New System.Drawing.Point(520, 26)
        Me.PictureBoxCh7.Name = "PictureBoxCh7"
        Me.PictureBoxCh7.Size = New System.Drawing.Size(10, 9)
        Me.PictureBoxCh7.TabIndex = 52
        Me.PictureBoxCh7.TabStop = False
        '
        'PictureBoxCh8
        '
        Me.PictureBoxCh8.BackgroundImage = My.Resources.PointMark
        Me.PictureBoxCh8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBoxCh8.Location = New System.Drawing.Point(560, 26)
        Me.PictureBoxCh8.Name = "PictureBoxCh8"
        Me.PictureBoxCh8.Size = New System.Drawing.Size(10, 9)
        Me.PictureBoxCh8.TabIndex = 53
        Me.PictureBoxCh8.TabStop = False
        '
        'UserControlKeyLock
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.BackColor = System.Drawing.Color.Black
        Me.BackgroundImage = My.Resources.back_10pix
        Me.Controls.Add(Me.PanelKeyLock)
        Me.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "UserControlKeyLock"
        Me.Size = New System.Drawing.Size(620, 210)
        Me.PanelKeyLock.ResumeLayout(False)
        Me.PanelKeyLock.PerformLayout()
        CType(Me.PictureBoxKeyLock, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxCh1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxCh2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxCh3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxCh4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxCh5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxCh6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxCh7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxCh8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelKeyLock As System.Windows.Forms.Panel
    Friend WithEvents LabelPasswordComment As System.Windows.Forms.Label
    Friend WithEvents TextBoxPassword As System.Windows.Forms.TextBox
    Friend WithEvents CheckBoxKeyAll As System.Windows.Forms.CheckBox
    Friend WithEvents LabelAll As System.Windows.Forms.Label
    Friend WithEvents LabelCh1 As System.Windows.Forms.Label
    Friend WithEvents LabelCh2 As System.Windows.Forms.Label
    Friend WithEvents LabelCh3 As System.Windows.Forms.Label
    Friend WithEvents LabelCh4 As System.Windows.Forms.Label
    Friend WithEvents LabelCh5 As System.Windows.Forms.Label
    Friend WithEvents LabelCh6 As System.Windows.Forms.Label
    Friend WithEvents LabelCh7 As System.Windows.Forms.Label
    Friend WithEvents LabelCh8 As System.Windows.Forms.Label
    Friend WithEvents LabelInput As System.Windows.Forms.Label
    Friend WithEvents CheckBoxKeyIn1 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxKeyIn2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxKeyIn3 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxKeyIn4 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxKeyIn5 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxKeyIn6 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxKeyIn7 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxKeyIn8 As System.Windows.Forms.CheckBox
    Friend WithEvents LabelOutput As System.Windows.Forms.Label
    Friend WithEvents LabelUtility As System.Windows.Forms.Label
    Friend WithEvents LabelPower As System.Windows.Forms.Label
    Friend WithEvents LabelPassword As System.Windows.Forms.Label
    Friend WithEvents CheckBoxKeyOut1 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxKeyOut2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxKeyOut3 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxKeyOut4 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxKeyOut5 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxKeyOut6 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxKeyOut7 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxKeyOut8 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxKeyUtility As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxKeyPower As System.Windows.Forms.CheckBox
    Friend WithEvents LabelKeyLock As System.Windows.Forms.Label
    Friend WithEvents PictureBoxKeyLock As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxCh1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxCh2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxCh3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxCh4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxCh5 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxCh6 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxCh7 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxCh8 As System.Windows.Forms.PictureBox
    Friend WithEvents LabelSuggestion As System.Windows.Forms.Label

End Class
