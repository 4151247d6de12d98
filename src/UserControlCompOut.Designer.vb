<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UserControlCompOut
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
        Me.PanelComp8 = New System.Windows.Forms.Panel()
        Me.LabelRatio8 = New System.Windows.Forms.Label()
        Me.ComboBoxRatio8 = New A9000M2.ExComboBox()
        Me.LabelName8 = New System.Windows.Forms.Label()
        Me.LabelCh8 = New System.Windows.Forms.Label()
        Me.PanelComp7 = New System.Windows.Forms.Panel()
        Me.LabelRatio7 = New System.Windows.Forms.Label()
        Me.ComboBoxRatio7 = New A9000M2.ExComboBox()
        Me.LabelName7 = New System.Windows.Forms.Label()
        Me.LabelCh7 = New System.Windows.Forms.Label()
        Me.PanelComp6 = New System.Windows.Forms.Panel()
        Me.LabelRatio6 = New System.Windows.Forms.Label()
        Me.ComboBoxRatio6 = New A9000M2.ExComboBox()
        Me.LabelName6 = New System.Windows.Forms.Label()
        Me.LabelCh6 = New System.Windows.Forms.Label()
        Me.PanelComp5 = New System.Windows.Forms.Panel()
        Me.LabelRatio5 = New System.Windows.Forms.Label()
        Me.ComboBoxRatio5 = New A9000M2.ExComboBox()
        Me.LabelName5 = New System.Windows.Forms.Label()
        Me.LabelCh5 = New System.Windows.Forms.Label()
        Me.PanelComp4 = New System.Windows.Forms.Panel()
        Me.LabelRatio4 = New System.Windows.Forms.Label()
        Me.ComboBoxRatio4 = New A9000M2.ExComboBox()
        Me.LabelName4 = New System.Windows.Forms.Label()
        Me.LabelCh4 = New System.Windows.Forms.Label()
        Me.PanelComp3 = New System.Windows.Forms.Panel()
        Me.LabelRatio3 = New System.Windows.Forms.Label()
        Me.ComboBoxRatio3 = New A9000M2.ExComboBox()
        Me.LabelName3 = New System.Windows.Forms.Label()
        Me.LabelCh3 = New System.Windows.Forms.Label()
        Me.PanelComp2 = New System.Windows.Forms.Panel()
        Me.LabelRatio2 = New System.Windows.Forms.Label()
        Me.ComboBoxRatio2 = New A9000M2.ExComboBox()
        Me.LabelName2 = New System.Windows.Forms.Label()
        Me.LabelCh2 = New System.Windows.Forms.Label()
        Me.LabelCompressor = New System.Windows.Forms.Label()
        Me.PictureBox10 = New System.Windows.Forms.PictureBox()
        Me.PanelComp1 = New System.Windows.Forms.Panel()
        Me.LabelRatio1 = New System.Windows.Forms.Label()
        Me.ComboBoxRatio1 = New A9000M2.ExComboBox()
        Me.LabelName1 = New System.Windows.Forms.Label()
        Me.LabelCh1 = New System.Windows.Forms.Label()
        Me.PanelComp8.SuspendLayout()
        Me.PanelComp7.SuspendLayout()
        Me.PanelComp6.SuspendLayout()
        Me.PanelComp5.SuspendLayout()
        Me.PanelComp4.SuspendLayout()
        Me.PanelComp3.SuspendLayout()
        Me.PanelComp2.SuspendLayout()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelComp1.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelComp8
        '
        Me.PanelComp8.BackgroundImage = My.Resources.Resources.VoxPanel
        Me.PanelComp8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelComp8.Controls.Add(Me.LabelRatio8)
        Me.PanelComp8.Controls.Add(Me.ComboBoxRatio8)
        Me.PanelComp8.Controls.Add(Me.LabelName8)
        Me.PanelComp8.Controls.Add(Me.LabelCh8)
        Me.PanelComp8.Location = New System.Drawing.Point(656, 76)
        Me.PanelComp8.Name = "PanelComp8"
        Me.PanelComp8.Size = New System.Drawing.Size(90, 264)
        Me.PanelComp8.TabIndex = 112
        '
        'LabelRatio8
        '
        Me.LabelRatio8.BackColor = System.Drawing.Color.Transparent
        Me.LabelRatio8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRatio8.ForeColor = System.Drawing.Color.White
        Me.LabelRatio8.Location = New System.Drawing.Point(10, 95)
        Me.LabelRatio8.Name = "LabelRatio8"
        Me.LabelRatio8.Size = New System.Drawing.Size(70, 16)
        Me.LabelRatio8.TabIndex = 105
        Me.LabelRatio8.Text = "PRESETS"
        Me.LabelRatio8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ComboBoxRatio8
        '
        Me.ComboBoxRatio8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxRatio8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxRatio8.Items.AddRange(New Object() {"5:Leveler_2", "4:Leveler_1", "3:Normalizer", "2:Limiter_2", "1:Limiter_1", "OFF"})
        Me.ComboBoxRatio8.Location = New System.Drawing.Point(2, 120)
        Me.ComboBoxRatio8.Name = "ComboBoxRatio8"
        Me.ComboBoxRatio8.Size = New System.Drawing.Size(85, 22)
        Me.ComboBoxRatio8.TabIndex = 4
        '
        'LabelName8
        '
        Me.LabelName8.BackColor = System.Drawing.Color.Transparent
        Me.LabelName8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelName8.ForeColor = System.Drawing.Color.White
        Me.LabelName8.Location = New System.Drawing.Point(10, 31)
        Me.LabelName8.Name = "LabelName8"
        Me.LabelName8.Size = New System.Drawing.Size(70, 41)
        Me.LabelName8.TabIndex = 3
        Me.LabelName8.Text = "OUT8"
        Me.LabelName8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelCh8
        '
        Me.LabelCh8.BackColor = System.Drawing.Color.Transparent
        Me.LabelCh8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCh8.ForeColor = System.Drawing.Color.White
        Me.LabelCh8.Location = New System.Drawing.Point(24, 6)
        Me.LabelCh8.Name = "LabelCh8"
        Me.LabelCh8.Size = New System.Drawing.Size(50, 14)
        Me.LabelCh8.TabIndex = 2
        Me.LabelCh8.Text = "Ch.8"
        Me.LabelCh8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelComp7
        '
        Me.PanelComp7.BackgroundImage = My.Resources.Resources.VoxPanel
        Me.PanelComp7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelComp7.Controls.Add(Me.LabelRatio7)
        Me.PanelComp7.Controls.Add(Me.ComboBoxRatio7)
        Me.PanelComp7.Controls.Add(Me.LabelName7)
        Me.PanelComp7.Controls.Add(Me.LabelCh7)
        Me.PanelComp7.Location = New System.Drawing.Point(566, 76)
        Me.PanelComp7.Name = "PanelComp7"
        Me.PanelComp7.Size = New System.Drawing.Size(90, 264)
        Me.PanelComp7.TabIndex = 111
        '
        'LabelRatio7
        '
        Me.LabelRatio7.BackColor = System.Drawing.Color.Transparent
        Me.LabelRatio7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRatio7.ForeColor = System.Drawing.Color.White
        Me.LabelRatio7.Location = New System.Drawing.Point(10, 95)
        Me.LabelRatio7.Name = "LabelRatio7"
        Me.LabelRatio7.Size = New System.Drawing.Size(70, 16)
        Me.LabelRatio7.TabIndex = 105
        Me.LabelRatio7.Text = "PRESETS"
        Me.LabelRatio7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ComboBoxRatio7
        '
        Me.ComboBoxRatio7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxRatio7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxRatio7.Items.AddRange(New Object() {"5:Leveler_2", "4:Leveler_1", "3:Normalizer", "2:Limiter_2", "1:Limiter_1", "OFF"})
        Me.ComboBoxRatio7.Location = New System.Drawing.Point(2, 120)
        Me.ComboBoxRatio7.Name = "ComboBoxRatio7"
        Me.ComboBoxRatio7.Size = New System.Drawing.Size(85, 22)
        Me.ComboBoxRatio7.TabIndex = 4
        '
        'LabelName7
        '
        Me.LabelName7.BackColor = System.Drawing.Color.Transparent
        Me.LabelName7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelName7.ForeColor = System.Drawing.Color.White
        Me.LabelName7.Location = New System.Drawing.Point(10, 31)
        Me.LabelName7.Name = "LabelName7"
        Me.LabelName7.Size = New System.Drawing.Size(70, 41)
        Me.LabelName7.TabIndex = 3
        Me.LabelName7.Text = "OUT7"
        Me.LabelName7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelCh7
        '
        Me.LabelCh7.BackColor = System.Drawing.Color.Transparent
        Me.LabelCh7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCh7.ForeColor = System.Drawing.Color.White
        Me.LabelCh7.Location = New System.Drawing.Point(24, 6)
        Me.LabelCh7.Name = "LabelCh7"
        Me.LabelCh7.Size = New System.Drawing.Size(50, 14)
        Me.LabelCh7.TabIndex = 2
        Me.LabelCh7.Text = "Ch.7"
        Me.LabelCh7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelComp6
        '
        Me.PanelComp6.BackgroundImage = My.Resources.Resources.VoxPanel
        Me.PanelComp6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelComp6.Controls.Add(Me.LabelRatio6)
        Me.PanelComp6.Controls.Add(Me.ComboBoxRatio6)
        Me.PanelComp6.Controls.Add(Me.LabelName6)
        Me.PanelComp6.Controls.Add(Me.LabelCh6)
        Me.PanelComp6.Location = New System.Drawing.Point(476, 76)
        Me.PanelComp6.Name = "PanelComp6"
        Me.PanelComp6.Size = New System.Drawing.Size(90, 264)
        Me.PanelComp6.TabIndex = 110
        '
        'LabelRatio6
        '
        Me.LabelRatio6.BackColor = System.Drawing.Color.Transparent
        Me.LabelRatio6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRatio6.ForeColor = System.Drawing.Color.White
        Me.LabelRatio6.Location = New System.Drawing.Point(10, 95)
        Me.LabelRatio6.Name = "LabelRatio6"
        Me.LabelRatio6.Size = New System.Drawing.Size(70, 16)
        Me.LabelRatio6.TabIndex = 105
        Me.LabelRatio6.Text = "PRESETS"
        Me.LabelRatio6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ComboBoxRatio6
        '
        Me.ComboBoxRatio6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxRatio6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxRatio6.Items.AddRange(New Object() {"5:Leveler_2", "4:Leveler_1", "3:Normalizer", "2:Limiter_2", "1:Limiter_1", "OFF"})
        Me.ComboBoxRatio6.Location = New System.Drawing.Point(2, 120)
        Me.ComboBoxRatio6.Name = "ComboBoxRatio6"
        Me.ComboBoxRatio6.Size = New System.Drawing.Size(85, 22)
        Me.ComboBoxRatio6.TabIndex = 4
        '
        'LabelName6
        '
        Me.LabelName6.BackColor = System.Drawing.Color.Transparent
        Me.LabelName6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelName6.ForeColor = System.Drawing.Color.White
        Me.LabelName6.Location = New System.Drawing.Point(10, 31)
        Me.LabelName6.Name = "LabelName6"
        Me.LabelName6.Size = New System.Drawing.Size(70, 41)
        Me.LabelName6.TabIndex = 3
        Me.LabelName6.Text = "OUT6"
        Me.LabelName6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelCh6
        '
        Me.LabelCh6.BackColor = System.Drawing.Color.Transparent
        Me.LabelCh6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCh6.ForeColor = System.Drawing.Color.White
        Me.LabelCh6.Location = New System.Drawing.Point(24, 6)
        Me.LabelCh6.Name = "LabelCh6"
        Me.LabelCh6.Size = New System.Drawing.Size(50, 14)
        Me.LabelCh6.TabIndex = 2
        Me.LabelCh6.Text = "Ch.6"
        Me.LabelCh6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelComp5
        '
        Me.PanelComp5.BackgroundImage = My.Resources.Resources.VoxPanel
        Me.PanelComp5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelComp5.Controls.Add(Me.LabelRatio5)
        Me.PanelComp5.Controls.Add(Me.ComboBoxRatio5)
        Me.PanelComp5.Controls.Add(Me.LabelName5)
        Me.PanelComp5.Controls.Add(Me.LabelCh5)
        Me.PanelComp5.Location = New System.Drawing.Point(386, 76)
        Me.PanelComp5.Name = "PanelComp5"
        Me.PanelComp5.Size = New System.Drawing.Size(90, 264)
        Me.PanelComp5.TabIndex = 109
        '
        'LabelRatio5
        '
        Me.LabelRatio5.BackColor = System.Drawing.Color.Transparent
        Me.LabelRatio5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRatio5.ForeColor = System.Drawing.Color.White
        Me.LabelRatio5.Location = New System.Drawing.Point(10, 95)
        Me.LabelRatio5.Name = "LabelRatio5"
        Me.LabelRatio5.Size = New System.Drawing.Size(70, 16)
        Me.LabelRatio5.TabIndex = 105
        Me.LabelRatio5.Text = "PRESETS"
        Me.LabelRatio5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ComboBoxRatio5
        '
        Me.ComboBoxRatio5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxRatio5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxRatio5.Items.AddRange(New Object() {"5:Leveler_2", "4:Leveler_1", "3:Normalizer", "2:Limiter_2", "1:Limiter_1", "OFF"})
        Me.ComboBoxRatio5.Location = New System.Drawing.Point(2, 120)
        Me.ComboBoxRatio5.Name = "ComboBoxRatio5"
        Me.ComboBoxRatio5.Size = New System.Drawing.Size(85, 22)
        Me.ComboBoxRatio5.TabIndex = 4
        '
        'LabelName5
        '
        Me.LabelName5.BackColor = System.Drawing.Color.Transparent
        Me.LabelName5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelName5.ForeColor = System.Drawing.Color.White
        Me.LabelName5.Location = New System.Drawing.Point(10, 31)
        Me.LabelName5.Name = "LabelName5"
        Me.LabelName5.Size = New System.Drawing.Size(70, 41)
        Me.LabelName5.TabIndex = 3
        Me.LabelName5.Text = "OUT5"
        Me.LabelName5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelCh5
        '
        Me.LabelCh5.BackColor = System.Drawing.Color.Transparent
        Me.LabelCh5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCh5.ForeColor = System.Drawing.Color.White
        Me.LabelCh5.Location = New System.Drawing.Point(24, 6)
        Me.LabelCh5.Name = "LabelCh5"
        Me.LabelCh5.Size = New System.Drawing.Size(50, 14)
        Me.LabelCh5.TabIndex = 2
        Me.LabelCh5.Text = "Ch.5"
        Me.LabelCh5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelComp4
        '
        Me.PanelComp4.BackgroundImage = My.Resources.Resources.VoxPanel
        Me.PanelComp4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelComp4.Controls.Add(Me.LabelRatio4)
        Me.PanelComp4.Controls.Add(Me.ComboBoxRatio4)
        Me.PanelComp4.Controls.Add(Me.LabelName4)
        Me.PanelComp4.Controls.Add(Me.LabelCh4)
        Me.PanelComp4.Location = New System.Drawing.Point(296, 76)
        Me.PanelComp4.Name = "PanelComp4"
        Me.PanelComp4.Size = New System.Drawing.Size(90, 264)
        Me.PanelComp4.TabIndex = 108
        '
        'LabelRatio4
        '
        Me.LabelRatio4.BackColor = System.Drawing.Color.Transparent
        Me.LabelRatio4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRatio4.ForeColor = System.Drawing.Color.White
        Me.LabelRatio4.Location = New System.Drawing.Point(10, 95)
        Me.LabelRatio4.Name = "LabelRatio4"
        Me.LabelRatio4.Size = New System.Drawing.Size(70, 16)
        Me.LabelRatio4.TabIndex = 105
        Me.LabelRatio4.Text = "PRESETS"
        Me.LabelRatio4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ComboBoxRatio4
        '
        Me.ComboBoxRatio4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxRatio4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxRatio4.Items.AddRange(New Object() {"5:Leveler_2", "4:Leveler_1", "3:Normalizer", "2:Limiter_2", "1:Limiter_1", "OFF"})
        Me.ComboBoxRatio4.Location = New System.Drawing.Point(2, 120)
        Me.ComboBoxRatio4.Name = "ComboBoxRatio4"
        Me.ComboBoxRatio4.Size = New System.Drawing.Size(85, 22)
        Me.ComboBoxRatio4.TabIndex = 4
        '
        'LabelName4
        '
        Me.LabelName4.BackColor = System.Drawing.Color.Transparent
        Me.LabelName4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelName4.ForeColor = System.Drawing.Color.White
        Me.LabelName4.Location = New System.Drawing.Point(10, 31)
        Me.LabelName4.Name = "LabelName4"
        Me.LabelName4.Size = New System.Drawing.Size(70, 41)
        Me.LabelName4.TabIndex = 3
        Me.LabelName4.Text = "OUT4"
        Me.LabelName4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelCh4
        '
        Me.LabelCh4.BackColor = System.Drawing.Color.Transparent
        Me.LabelCh4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCh4.ForeColor = System.Drawing.Color.White
        Me.LabelCh4.Location = New System.Drawing.Point(24, 6)
        Me.LabelCh4.Name = "LabelCh4"
        Me.LabelCh4.Size = New System.Drawing.Size(50, 14)
        Me.LabelCh4.TabIndex = 2
        Me.LabelCh4.Text = "Ch.4"
        Me.LabelCh4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelComp3
        '
        Me.PanelComp3.BackgroundImage = My.Resources.Resources.VoxPanel
        Me.PanelComp3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelComp3.Controls.Add(Me.LabelRatio3)
        Me.PanelComp3.Controls.Add(Me.ComboBoxRatio3)
        Me.PanelComp3.Controls.Add(Me.LabelName3)
        Me.PanelComp3.Controls.Add(Me.LabelCh3)
        Me.PanelComp3.Location = New System.Drawing.Point(206, 76)
        Me.PanelComp3.Name = "PanelComp3"
        Me.PanelComp3.Size = New System.Drawing.Size(90, 264)
        Me.PanelComp3.TabIndex = 107
        '
        'LabelRatio3
        '
        Me.LabelRatio3.BackColor = System.Drawing.Color.Transparent
        Me.LabelRatio3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRatio3.ForeColor = System.Drawing.Color.White
        Me.LabelRatio3.Location = New System.Drawing.Point(10, 95)
        Me.LabelRatio3.Name = "LabelRatio3"
        Me.LabelRatio3.Size = New System.Drawing.Size(70, 16)
        Me.LabelRatio3.TabIndex = 105
        Me.LabelRatio3.Text = "PRESETS"
        Me.LabelRatio3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ComboBoxRatio3
        '
        Me.ComboBoxRatio3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxRatio3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxRatio3.Items.AddRange(New Object() {"5:Leveler_2", "4:Leveler_1", "3:Normalizer", "2:Limiter_2", "1:Limiter_1", "OFF"})
        Me.ComboBoxRatio3.Location = New System.Drawing.Point(2, 120)
        Me.ComboBoxRatio3.Name = "ComboBoxRatio3"
        Me.ComboBoxRatio3.Size = New System.Drawing.Size(85, 22)
        Me.ComboBoxRatio3.TabIndex = 4
        '
        'LabelName3
        '
        Me.LabelName3.BackColor = System.Drawing.Color.Transparent
        Me.LabelName3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelName3.ForeColor = System.Drawing.Color.White
        Me.LabelName3.Location = New System.Drawing.Point(10, 31)
        Me.LabelName3.Name = "LabelName3"
        Me.LabelName3.Size = New System.Drawing.Size(70, 41)
        Me.LabelName3.TabIndex = 3
        Me.LabelName3.Text = "OUT3"
        Me.LabelName3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelCh3
        '
        Me.LabelCh3.BackColor = System.Drawing.Color.Transparent
        Me.LabelCh3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCh3.ForeColor = System.Drawing.Color.White
        Me.LabelCh3.Location = New System.Drawing.Point(24, 6)
        Me.LabelCh3.Name = "LabelCh3"
        Me.LabelCh3.Size = New System.Drawing.Size(50, 14)
        Me.LabelCh3.TabIndex = 2
        Me.LabelCh3.Text = "Ch.3"
        Me.LabelCh3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelComp2
        '
        Me.PanelComp2.BackgroundImage = My.Resources.Resources.VoxPanel
        Me.PanelComp2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelComp2.Controls.Add(Me.LabelRatio2)
        Me.PanelComp2.Controls.Add(Me.ComboBoxRatio2)
        Me.PanelComp2.Controls.Add(Me.LabelName2)
        Me.PanelComp2.Controls.Add(Me.LabelCh2)
        Me.PanelComp2.Location = New System.Drawing.Point(116, 76)
        Me.PanelComp2.Name = "PanelComp2"
        Me.PanelComp2.Size = New System.Drawing.Size(90, 264)
        Me.PanelComp2.TabIndex = 106
        '
        'LabelRatio2
        '
        Me.LabelRatio2.BackColor = System.Drawing.Color.Transparent
        Me.LabelRatio2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRatio2.ForeColor = System.Drawing.Color.White
        Me.LabelRatio2.Location = New System.Drawing.Point(10, 95)
        Me.LabelRatio2.Name = "LabelRatio2"
        Me.LabelRatio2.Size = New System.Drawing.Size(70, 16)
        Me.LabelRatio2.TabIndex = 105
        Me.LabelRatio2.Text = "PRESETS"
        Me.LabelRatio2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ComboBoxRatio2
        '
        Me.ComboBoxRatio2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxRatio2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxRatio2.Items.AddRange(New Object() {"5:Leveler_2", "4:Leveler_1", "3:Normalizer", "2:Limiter_2", "1:Limiter_1", "OFF"})
        Me.ComboBoxRatio2.Location = New System.Drawing.Point(2, 120)
        Me.ComboBoxRatio2.Name = "ComboBoxRatio2"
        Me.ComboBoxRatio2.Size = New System.Drawing.Size(85, 22)
        Me.ComboBoxRatio2.TabIndex = 4
        '
        'LabelName2
        '
        Me.LabelName2.BackColor = System.Drawing.Color.Transparent
        Me.LabelName2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelName2.ForeColor = System.Drawing.Color.White
        Me.LabelName2.Location = New System.Drawing.Point(10, 31)
        Me.LabelName2.Name = "LabelName2"
        Me.LabelName2.Size = New System.Drawing.Size(70, 41)
        Me.LabelName2.TabIndex = 3
        Me.LabelName2.Text = "OUT2"
        Me.LabelName2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelCh2
        '
        Me.LabelCh2.BackColor = System.Drawing.Color.Transparent
        Me.LabelCh2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCh2.ForeColor = System.Drawing.Color.White
        Me.LabelCh2.Location = New System.Drawing.Point(24, 6)
        Me.LabelCh2.Name = "LabelCh2"
        Me.LabelCh2.Size = New System.Drawing.Size(50, 14)
        Me.LabelCh2.TabIndex = 2
        Me.LabelCh2.Text = "Ch.2"
        Me.LabelCh2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelCompressor
        '
        Me.LabelCompressor.BackColor = System.Drawing.Color.Transparent
        Me.LabelCompressor.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCompressor.ForeColor = System.Drawing.Color.White
        Me.LabelCompressor.Location = New System.Drawing.Point(32, 25)
        Me.LabelCompressor.Name = "LabelCompressor"
        Me.LabelCompressor.Size = New System.Drawing.Size(160, 24)
        Me.LabelCompressor.TabIndex = 105
        Me.LabelCompressor.Text = "Compressor"
        Me.LabelCompressor.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox10
        '
        Me.PictureBox10.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PictureBox10.BackgroundImage = My.Resources.Resources.SkyblueMark
        Me.PictureBox10.Location = New System.Drawing.Point(16, 31)
        Me.PictureBox10.Name = "PictureBox10"
        Me.PictureBox10.Size = New System.Drawing.Size(11, 11)
        Me.PictureBox10.TabIndex = 104
        Me.PictureBox10.TabStop = False
        '
        'PanelComp1
        '
        Me.PanelComp1.BackgroundImage = My.Resources.Resources.VoxPanel
        Me.PanelComp1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelComp1.Controls.Add(Me.LabelRatio1)
        Me.PanelComp1.Controls.Add(Me.ComboBoxRatio1)
        Me.PanelComp1.Controls.Add(Me.LabelName1)
        Me.PanelComp1.Controls.Add(Me.LabelCh1)
        Me.PanelComp1.Location = New System.Drawing.Point(26, 76)
        Me.PanelComp1.Name = "PanelComp1"
        Me.PanelComp1.Size = New System.Drawing.Size(90, 264)
        Me.PanelComp1.TabIndex = 105
        '
        'LabelRatio1
        '
        Me.LabelRatio1.BackColor = System.Drawing.Color.Transparent
        Me.LabelRatio1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRatio1.ForeColor = System.Drawing.Color.White
        Me.LabelRatio1.Location = New System.Drawing.Point(10, 95)
        Me.LabelRatio1.Name = "LabelRatio1"
        Me.LabelRatio1.Size = New System.Drawing.Size(70, 16)
        Me.LabelRatio1.TabIndex = 105
        Me.LabelRatio1.Text = "PRESETS"
        Me.LabelRatio1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ComboBoxRatio1
        '
        Me.ComboBoxRatio1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxRatio1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxRatio1.Items.AddRange(New Object() {"5:Leveler_2", "4:Leveler_1", "3:Normalizer", "2:Limiter_2", "1:Limiter_1", "OFF"})
        Me.ComboBoxRatio1.Location = New System.Drawing.Point(2, 120)
        Me.ComboBoxRatio1.Name = "ComboBoxRatio1"
        Me.ComboBoxRatio1.Size = New System.Drawing.Size(85, 22)
        Me.ComboBoxRatio1.TabIndex = 4
        '
        'LabelName1
        '
        Me.LabelName1.BackColor = System.Drawing.Color.Transparent
        Me.LabelName1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelName1.ForeColor = System.Drawing.Color.White
        Me.LabelName1.Location = New System.Drawing.Point(10, 31)
        Me.LabelName1.Name = "LabelName1"
        Me.LabelName1.Size = New System.Drawing.Size(70, 41)
        Me.LabelName1.TabIndex = 3
        Me.LabelName1.Text = "OUT1"
        Me.LabelName1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelCh1
        '
        Me.LabelCh1.BackColor = System.Drawing.Color.Transparent
        Me.LabelCh1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCh1.ForeColor = System.Drawing.Color.White
        Me.LabelCh1.Location = New System.Drawing.Point(24, 6)
        Me.LabelCh1.Name = "LabelCh1"
        Me.LabelCh1.Size = New System.Drawing.Size(50, 14)
        Me.LabelCh1.TabIndex = 2
        Me.LabelCh1.Text = "Ch.1"
        Me.LabelCh1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'UserControlCompOut
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.BackColor = System.Drawing.Color.Black
        Me.BackgroundImage = My.Resources.Resources.back_10pix
        Me.Controls.Add(Me.PanelComp8)
        Me.Controls.Add(Me.PanelComp7)
        Me.Controls.Add(Me.PanelComp6)
        Me.Controls.Add(Me.PanelComp5)
        Me.Controls.Add(Me.PanelComp4)
        Me.Controls.Add(Me.PanelComp3)
        Me.Controls.Add(Me.PanelComp2)
        Me.Controls.Add(Me.LabelCompressor)
        Me.Controls.Add(Me.PictureBox10)
        Me.Controls.Add(Me.PanelComp1)
        Me.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "UserControlCompOut"
        Me.Size = New System.Drawing.Size(770, 408)
        Me.PanelComp8.ResumeLayout(False)
        Me.PanelComp7.ResumeLayout(False)
        Me.PanelComp6.ResumeLayout(False)
        Me.PanelComp5.ResumeLayout(False)
        Me.PanelComp4.ResumeLayout(False)
        Me.PanelComp3.ResumeLayout(False)
        Me.PanelComp2.ResumeLayout(False)
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelComp1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelComp8 As System.Windows.Forms.Panel
    Friend WithEvents LabelRatio8 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxRatio8 As System.Windows.Forms.ComboBox
    Friend WithEvents LabelName8 As System.Windows.Forms.Label
    Friend WithEvents LabelCh8 As System.Windows.Forms.Label
    Friend WithEvents PanelComp7 As System.Windows.Forms.Panel
    Friend WithEvents LabelRatio7 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxRatio7 As System.Windows.Forms.ComboBox
    Friend WithEvents LabelName7 As System.Windows.Forms.Label
    Friend WithEvents LabelCh7 As System.Windows.Forms.Label
    Friend WithEvents PanelComp6 As System.Windows.Forms.Panel
    Friend WithEvents LabelRatio6 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxRatio6 As System.Windows.Forms.ComboBox
    Friend WithEvents LabelName6 As System.Windows.Forms.Label
    Friend WithEvents LabelCh6 As System.Windows.Forms.Label
    Friend WithEvents PanelComp5 As System.Windows.Forms.Panel
    Friend WithEvents LabelRatio5 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxRatio5 As System.Windows.Forms.ComboBox
    Friend WithEvents LabelName5 As System.Windows.Forms.Label
    Friend WithEvents LabelCh5 As System.Windows.Forms.Label
    Friend WithEvents PanelComp4 As System.Windows.Forms.Panel
    Friend WithEvents LabelRatio4 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxRatio4 As System.Windows.Forms.ComboBox
    Friend WithEvents LabelName4 As System.Windows.Forms.Label
    Friend WithEvents LabelCh4 As System.Windows.Forms.Label
    Friend WithEvents PanelComp3 As System.Windows.Forms.Panel
    Friend WithEvents LabelRatio3 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxRatio3 As System.Windows.Forms.ComboBox
    Friend WithEvents LabelName3 As System.Windows.Forms.Label
    Friend WithEvents LabelCh3 As System.Windows.Forms.Label
    Friend WithEvents PanelComp2 As System.Windows.Forms.Panel
    Friend WithEvents LabelRatio2 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxRatio2 As System.Windows.Forms.ComboBox
    Friend WithEvents LabelName2 As System.Windows.Forms.Label
    Friend WithEvents LabelCh2 As System.Windows.Forms.Label
    Friend WithEvents LabelCompressor As System.Windows.Forms.Label
    Friend WithEvents PictureBox10 As System.Windows.Forms.PictureBox
    Friend WithEvents PanelComp1 As System.Windows.Forms.Panel
    Friend WithEvents LabelRatio1 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxRatio1 As System.Windows.Forms.ComboBox
    Friend WithEvents LabelName1 As System.Windows.Forms.Label
    Friend WithEvents LabelCh1 As System.Windows.Forms.Label

End Class
