<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UserControlDelay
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

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.PanelComp8 = New System.Windows.Forms.Panel
        Me.LabelDelayTime8 = New System.Windows.Forms.Label
        Me.ComboBoxDelayTime8 = New A9000M2.ExComboBox
        Me.LabelCh8 = New System.Windows.Forms.Label
        Me.PanelComp7 = New System.Windows.Forms.Panel
        Me.LabelDelayTime7 = New System.Windows.Forms.Label
        Me.ComboBoxDelayTime7 = New A9000M2.ExComboBox
        Me.LabelCh7 = New System.Windows.Forms.Label
        Me.PanelComp6 = New System.Windows.Forms.Panel
        Me.LabelDelayTime6 = New System.Windows.Forms.Label
        Me.ComboBoxDelayTime6 = New A9000M2.ExComboBox
        Me.LabelCh6 = New System.Windows.Forms.Label
        Me.PanelComp5 = New System.Windows.Forms.Panel
        Me.LabelDelayTime5 = New System.Windows.Forms.Label
        Me.ComboBoxDelayTime5 = New A9000M2.ExComboBox
        Me.LabelCh5 = New System.Windows.Forms.Label
        Me.PanelComp4 = New System.Windows.Forms.Panel
        Me.LabelDelayTime4 = New System.Windows.Forms.Label
        Me.ComboBoxDelayTime4 = New A9000M2.ExComboBox
        Me.LabelCh4 = New System.Windows.Forms.Label
        Me.PanelComp3 = New System.Windows.Forms.Panel
        Me.LabelDelayTime3 = New System.Windows.Forms.Label
        Me.ComboBoxDelayTime3 = New A9000M2.ExComboBox
        Me.LabelCh3 = New System.Windows.Forms.Label
        Me.PanelComp2 = New System.Windows.Forms.Panel
        Me.LabelDelayTime2 = New System.Windows.Forms.Label
        Me.ComboBoxDelayTime2 = New A9000M2.ExComboBox
        Me.LabelCh2 = New System.Windows.Forms.Label
        Me.LabelDelay = New System.Windows.Forms.Label
        Me.PictureBox10 = New System.Windows.Forms.PictureBox
        Me.PanelComp1 = New System.Windows.Forms.Panel
        Me.LabelDelayTime1 = New System.Windows.Forms.Label
        Me.ComboBoxDelayTime1 = New A9000M2.ExComboBox
        Me.LabelCh1 = New System.Windows.Forms.Label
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
        Me.PanelComp8.BackgroundImage = My.Resources.VoxPanel
        Me.PanelComp8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelComp8.Controls.Add(Me.LabelDelayTime8)
        Me.PanelComp8.Controls.Add(Me.ComboBoxDelayTime8)
        Me.PanelComp8.Controls.Add(Me.LabelCh8)
        Me.PanelComp8.Location = New System.Drawing.Point(656, 76)
        Me.PanelComp8.Name = "PanelComp8"
        Me.PanelComp8.Size = New System.Drawing.Size(90, 264)
        Me.PanelComp8.TabIndex = 122
        '
        'LabelDelayTime8
        '
        Me.LabelDelayTime8.BackColor = System.Drawing.Color.Transparent
        Me.LabelDelayTime8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelDelayTime8.ForeColor = System.Drawing.Color.White
        Me.LabelDelayTime8.Location = New System.Drawing.Point(5, 95)
        Me.LabelDelayTime8.Name = "LabelDelayTime8"
        Me.LabelDelayTime8.Size = New System.Drawing.Size(80, 16)
        Me.LabelDelayTime8.TabIndex = 105
        Me.LabelDelayTime8.Text = "DELAY TIME"
        Me.LabelDelayTime8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ComboBoxDelayTime8
        '
        Me.ComboBoxDelayTime8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxDelayTime8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxDelayTime8.Items.AddRange(New Object() {"40mSec", "39mSec", "38mSec", "37mSec", "36mSec", "35mSec", "34mSec", "33mSec", "32mSec", "31mSec", "30mSec", "29mSec", "28mSec", "27mSec", "26mSec", "25mSec", "24mSec", "23mSec", "22mSec", "21mSec", "20mSec", "19mSec", "18mSec", "17mSec", "16mSec", "15mSec", "14mSec", "13mSec", "12mSec", "11mSec", "10mSec", "9mSec", "8mSec", "7mSec", "6mSec", "5mSec", "4mSec", "3mSec", "2mSec", "1mSec", "0mSec", "OFF"})
        Me.ComboBoxDelayTime8.Location = New System.Drawing.Point(2, 120)
        Me.ComboBoxDelayTime8.Name = "ComboBoxDelayTime8"
        Me.ComboBoxDelayTime8.Size = New System.Drawing.Size(85, 22)
        Me.ComboBoxDelayTime8.TabIndex = 4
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
        Me.PanelComp7.BackgroundImage = My.Resources.VoxPanel
        Me.PanelComp7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelComp7.Controls.Add(Me.LabelDelayTime7)
        Me.PanelComp7.Controls.Add(Me.ComboBoxDelayTime7)
        Me.PanelComp7.Controls.Add(Me.LabelCh7)
        Me.PanelComp7.Location = New System.Drawing.Point(566, 76)
        Me.PanelComp7.Name = "PanelComp7"
        Me.PanelComp7.Size = New System.Drawing.Size(90, 264)
        Me.PanelComp7.TabIndex = 121
        '
        'LabelDelayTime7
        '
        Me.LabelDelayTime7.BackColor = System.Drawing.Color.Transparent
        Me.LabelDelayTime7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelDelayTime7.ForeColor = System.Drawing.Color.White
        Me.LabelDelayTime7.Location = New System.Drawing.Point(5, 95)
        Me.LabelDelayTime7.Name = "LabelDelayTime7"
        Me.LabelDelayTime7.Size = New System.Drawing.Size(80, 16)
        Me.LabelDelayTime7.TabIndex = 105
        Me.LabelDelayTime7.Text = "DELAY TIME"
        Me.LabelDelayTime7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ComboBoxDelayTime7
        '
        Me.ComboBoxDelayTime7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxDelayTime7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxDelayTime7.Items.AddRange(New Object() {"40mSec", "39mSec", "38mSec", "37mSec", "36mSec", "35mSec", "34mSec", "33mSec", "32mSec", "31mSec", "30mSec", "29mSec", "28mSec", "27mSec", "26mSec", "25mSec", "24mSec", "23mSec", "22mSec", "21mSec", "20mSec", "19mSec", "18mSec", "17mSec", "16mSec", "15mSec", "14mSec", "13mSec", "12mSec", "11mSec", "10mSec", "9mSec", "8mSec", "7mSec", "6mSec", "5mSec", "4mSec", "3mSec", "2mSec", "1mSec", "0mSec", "OFF"})
        Me.ComboBoxDelayTime7.Location = New System.Drawing.Point(2, 120)
        Me.ComboBoxDelayTime7.Name = "ComboBoxDelayTime7"
        Me.ComboBoxDelayTime7.Size = New System.Drawing.Size(85, 22)
        Me.ComboBoxDelayTime7.TabIndex = 4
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
        Me.PanelComp6.BackgroundImage = My.Resources.VoxPanel
        Me.PanelComp6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelComp6.Controls.Add(Me.LabelDelayTime6)
        Me.PanelComp6.Controls.Add(Me.ComboBoxDelayTime6)
        Me.PanelComp6.Controls.Add(Me.LabelCh6)
        Me.PanelComp6.Location = New System.Drawing.Point(476, 76)
        Me.PanelComp6.Name = "PanelComp6"
        Me.PanelComp6.Size = New System.Drawing.Size(90, 264)
        Me.PanelComp6.TabIndex = 120
        '
        'LabelDelayTime6
        '
        Me.LabelDelayTime6.BackColor = System.Drawing.Color.Transparent
        Me.LabelDelayTime6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelDelayTime6.ForeColor = System.Drawing.Color.White
        Me.LabelDelayTime6.Location = New System.Drawing.Point(5, 95)
        Me.LabelDelayTime6.Name = "LabelDelayTime6"
        Me.LabelDelayTime6.Size = New System.Drawing.Size(80, 16)
        Me.LabelDelayTime6.TabIndex = 105
        Me.LabelDelayTime6.Text = "DELAY TIME"
        Me.LabelDelayTime6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ComboBoxDelayTime6
        '
        Me.ComboBoxDelayTime6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxDelayTime6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxDelayTime6.Items.AddRange(New Object() {"40mSec", "39mSec", "38mSec", "37mSec", "36mSec", "35mSec", "34mSec", "33mSec", "32mSec", "31mSec", "30mSec", "29mSec", "28mSec", "27mSec", "26mSec", "25mSec", "24mSec", "23mSec", "22mSec", "21mSec", "20mSec", "19mSec", "18mSec", "17mSec", "16mSec", "15mSec", "14mSec", "13mSec", "12mSec", "11mSec", "10mSec", "9mSec", "8mSec", "7mSec", "6mSec", "5mSec", "4mSec", "3mSec", "2mSec", "1mSec", "0mSec", "OFF"})
        Me.ComboBoxDelayTime6.Location = New System.Drawing.Point(2, 120)
        Me.ComboBoxDelayTime6.Name = "ComboBoxDelayTime6"
        Me.ComboBoxDelayTime6.Size = New System.Drawing.Size(85, 22)
        Me.ComboBoxDelayTime6.TabIndex = 4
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
        Me.PanelComp5.BackgroundImage = My.Resources.VoxPanel
        Me.PanelComp5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelComp5.Controls.Add(Me.LabelDelayTime5)
        Me.PanelComp5.Controls.Add(Me.ComboBoxDelayTime5)
        Me.PanelComp5.Controls.Add(Me.LabelCh5)
        Me.PanelComp5.Location = New System.Drawing.Point(386, 76)
        Me.PanelComp5.Name = "PanelComp5"
        Me.PanelComp5.Size = New System.Drawing.Size(90, 264)
        Me.PanelComp5.TabIndex = 119
        '
        'LabelDelayTime5
        '
        Me.LabelDelayTime5.BackColor = System.Drawing.Color.Transparent
        Me.LabelDelayTime5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelDelayTime5.ForeColor = System.Drawing.Color.White
        Me.LabelDelayTime5.Location = New System.Drawing.Point(5, 95)
        Me.LabelDelayTime5.Name = "LabelDelayTime5"
        Me.LabelDelayTime5.Size = New System.Drawing.Size(80, 16)
        Me.LabelDelayTime5.TabIndex = 105
        Me.LabelDelayTime5.Text = "DELAY TIME"
        Me.LabelDelayTime5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ComboBoxDelayTime5
        '
        Me.ComboBoxDelayTime5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxDelayTime5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxDelayTime5.Items.AddRange(New Object() {"40mSec", "39mSec", "38mSec", "37mSec", "36mSec", "35mSec", "34mSec", "33mSec", "32mSec", "31mSec", "30mSec", "29mSec", "28mSec", "27mSec", "26mSec", "25mSec", "24mSec", "23mSec", "22mSec", "21mSec", "20mSec", "19mSec", "18mSec", "17mSec", "16mSec", "15mSec", "14mSec", "13mSec", "12mSec", "11mSec", "10mSec", "9mSec", "8mSec", "7mSec", "6mSec", "5mSec", "4mSec", "3mSec", "2mSec", "1mSec", "0mSec", "OFF"})
        Me.ComboBoxDelayTime5.Location = New System.Drawing.Point(2, 120)
        Me.ComboBoxDelayTime5.Name = "ComboBoxDelayTime5"
        Me.ComboBoxDelayTime5.Size = New System.Drawing.Size(85, 22)
        Me.ComboBoxDelayTime5.TabIndex = 4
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
        Me.PanelComp4.BackgroundImage = My.Resources.VoxPanel
        Me.PanelComp4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelComp4.Controls.Add(Me.LabelDelayTime4)
        Me.PanelComp4.Controls.Add(Me.ComboBoxDelayTime4)
        Me.PanelComp4.Controls.Add(Me.LabelCh4)
        Me.PanelComp4.Location = New System.Drawing.Point(296, 76)
        Me.PanelComp4.Name = "PanelComp4"
        Me.PanelComp4.Size = New System.Drawing.Size(90, 264)
        Me.PanelComp4.TabIndex = 118
        '
        'LabelDelayTime4
        '
        Me.LabelDelayTime4.BackColor = System.Drawing.Color.Transparent
        Me.LabelDelayTime4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelDelayTime4.ForeColor = System.Drawing.Color.White
        Me.LabelDelayTime4.Location = New System.Drawing.Point(5, 95)
        Me.LabelDelayTime4.Name = "LabelDelayTime4"
        Me.LabelDelayTime4.Size = New System.Drawing.Size(80, 16)
        Me.LabelDelayTime4.TabIndex = 105
        Me.LabelDelayTime4.Text = "DELAY TIME"
        Me.LabelDelayTime4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ComboBoxDelayTime4
        '
        Me.ComboBoxDelayTime4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxDelayTime4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxDelayTime4.Items.AddRange(New Object() {"40mSec", "39mSec", "38mSec", "37mSec", "36mSec", "35mSec", "34mSec", "33mSec", "32mSec", "31mSec", "30mSec", "29mSec", "28mSec", "27mSec", "26mSec", "25mSec", "24mSec", "23mSec", "22mSec", "21mSec", "20mSec", "19mSec", "18mSec", "17mSec", "16mSec", "15mSec", "14mSec", "13mSec", "12mSec", "11mSec", "10mSec", "9mSec", "8mSec", "7mSec", "6mSec", "5mSec", "4mSec", "3mSec", "2mSec", "1mSec", "0mSec", "OFF"})
        Me.ComboBoxDelayTime4.Location = New System.Drawing.Point(2, 120)
        Me.ComboBoxDelayTime4.Name = "ComboBoxDelayTime4"
        Me.ComboBoxDelayTime4.Size = New System.Drawing.Size(85, 22)
        Me.ComboBoxDelayTime4.TabIndex = 4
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
        Me.PanelComp3.BackgroundImage = My.Resources.VoxPanel
        Me.PanelComp3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelComp3.Controls.Add(Me.LabelDelayTime3)
        Me.PanelComp3.Controls.Add(Me.ComboBoxDelayTime3)
        Me.PanelComp3.Controls.Add(Me.LabelCh3)
        Me.PanelComp3.Location = New System.Drawing.Point(206, 76)
        Me.PanelComp3.Name = "PanelComp3"
        Me.PanelComp3.Size = New System.Drawing.Size(90, 264)
        Me.PanelComp3.TabIndex = 117
        '
        'LabelDelayTime3
        '
        Me.LabelDelayTime3.BackColor = System.Drawing.Color.Transparent
        Me.LabelDelayTime3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelDelayTime3.ForeColor = System.Drawing.Color.White
        Me.LabelDelayTime3.Location = New System.Drawing.Point(5, 95)
        Me.LabelDelayTime3.Name = "LabelDelayTime3"
        Me.LabelDelayTime3.Size = New System.Drawing.Size(80, 16)
        Me.LabelDelayTime3.TabIndex = 105
        Me.LabelDelayTime3.Text = "DELAY TIME"
        Me.LabelDelayTime3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ComboBoxDelayTime3
        '
        Me.ComboBoxDelayTime3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxDelayTime3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxDelayTime3.Items.AddRange(New Object() {"40mSec", "39mSec", "38mSec", "37mSec", "36mSec", "35mSec", "34mSec", "33mSec", "32mSec", "31mSec", "30mSec", "29mSec", "28mSec", "27mSec", "26mSec", "25mSec", "24mSec", "23mSec", "22mSec", "21mSec", "20mSec", "19mSec", "18mSec", "17mSec", "16mSec", "15mSec", "14mSec", "13mSec", "12mSec", "11mSec", "10mSec", "9mSec", "8mSec", "7mSec", "6mSec", "5mSec", "4mSec", "3mSec", "2mSec", "1mSec", "0mSec", "OFF"})
        Me.ComboBoxDelayTime3.Location = New System.Drawing.Point(2, 120)
        Me.ComboBoxDelayTime3.Name = "ComboBoxDelayTime3"
        Me.ComboBoxDelayTime3.Size = New System.Drawing.Size(85, 22)
        Me.ComboBoxDelayTime3.TabIndex = 4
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
        Me.PanelComp2.BackgroundImage = My.Resources.VoxPanel
        Me.PanelComp2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelComp2.Controls.Add(Me.LabelDelayTime2)
        Me.PanelComp2.Controls.Add(Me.ComboBoxDelayTime2)
        Me.PanelComp2.Controls.Add(Me.LabelCh2)
        Me.PanelComp2.Location = New System.Drawing.Point(116, 76)
        Me.PanelComp2.Name = "PanelComp2"
        Me.PanelComp2.Size = New System.Drawing.Size(90, 264)
        Me.PanelComp2.TabIndex = 116
        '
        'LabelDelayTime2
        '
        Me.LabelDelayTime2.BackColor = System.Drawing.Color.Transparent
        Me.LabelDelayTime2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelDelayTime2.ForeColor = System.Drawing.Color.White
        Me.LabelDelayTime2.Location = New System.Drawing.Point(5, 95)
        Me.LabelDelayTime2.Name = "LabelDelayTime2"
        Me.LabelDelayTime2.Size = New System.Drawing.Size(80, 16)
        Me.LabelDelayTime2.TabIndex = 105
        Me.LabelDelayTime2.Text = "DELAY TIME"
        Me.LabelDelayTime2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ComboBoxDelayTime2
        '
        Me.ComboBoxDelayTime2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxDelayTime2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxDelayTime2.Items.AddRange(New Object() {"40mSec", "39mSec", "38mSec", "37mSec", "36mSec", "35mSec", "34mSec", "33mSec", "32mSec", "31mSec", "30mSec", "29mSec", "28mSec", "27mSec", "26mSec", "25mSec", "24mSec", "23mSec", "22mSec", "21mSec", "20mSec", "19mSec", "18mSec", "17mSec", "16mSec", "15mSec", "14mSec", "13mSec", "12mSec", "11mSec", "10mSec", "9mSec", "8mSec", "7mSec", "6mSec", "5mSec", "4mSec", "3mSec", "2mSec", "1mSec", "0mSec", "OFF"})
        Me.ComboBoxDelayTime2.Location = New System.Drawing.Point(2, 120)
        Me.ComboBoxDelayTime2.Name = "ComboBoxDelayTime2"
        Me.ComboBoxDelayTime2.Size = New System.Drawing.Size(85, 22)
        Me.ComboBoxDelayTime2.TabIndex = 4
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
        'LabelDelay
        '
        Me.LabelDelay.BackColor = System.Drawing.Color.Transparent
        Me.LabelDelay.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelDelay.ForeColor = System.Drawing.Color.White
        Me.LabelDelay.Location = New System.Drawing.Point(32, 25)
        Me.LabelDelay.Name = "LabelDelay"
        Me.LabelDelay.Size = New System.Drawing.Size(160, 24)
        Me.LabelDelay.TabIndex = 115
        Me.LabelDelay.Text = "Delay"
        Me.LabelDelay.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox10
        '
        Me.PictureBox10.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PictureBox10.BackgroundImage = My.Resources.SkyblueMark
        Me.PictureBox10.Location = New System.Drawing.Point(16, 31)
        Me.PictureBox10.Name = "PictureBox10"
        Me.PictureBox10.Size = New System.Drawing.Size(11, 11)
        Me.PictureBox10.TabIndex = 114
        Me.PictureBox10.TabStop = False
        '
        'PanelComp1
        '
        Me.PanelComp1.BackgroundImage = My.Resources.VoxPanel
        Me.PanelComp1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelComp1.Controls.Add(Me.LabelDelayTime1)
        Me.PanelComp1.Controls.Add(Me.ComboBoxDelayTime1)
        Me.PanelComp1.Controls.Add(Me.LabelCh1)
        Me.PanelComp1.Location = New System.Drawing.Point(26, 76)
        Me.PanelComp1.Name = "PanelComp1"
        Me.PanelComp1.Size = New System.Drawing.Size(90, 264)
        Me.PanelComp1.TabIndex = 115
        '
        'LabelDelayTime1
        '
        Me.LabelDelayTime1.BackColor = System.Drawing.Color.Transparent
        Me.LabelDelayTime1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelDelayTime1.ForeColor = System.Drawing.Color.White
        Me.LabelDelayTime1.Location = New System.Drawing.Point(5, 95)
        Me.LabelDelayTime1.Name = "LabelDelayTime1"
        Me.LabelDelayTime1.Size = New System.Drawing.Size(80, 16)
        Me.LabelDelayTime1.TabIndex = 105
        Me.LabelDelayTime1.Text = "DELAY TIME"
        Me.LabelDelayTime1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ComboBoxDelayTime1
        '
        Me.ComboBoxDelayTime1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxDelayTime1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxDelayTime1.Items.AddRange(New Object() {"40mSec", "39mSec", "38mSec", "37mSec", "36mSec", "35mSec", "34mSec", "33mSec", "32mSec", "31mSec", "30mSec", "29mSec", "28mSec", "27mSec", "26mSec", "25mSec", "24mSec", "23mSec", "22mSec", "21mSec", "20mSec", "19mSec", "18mSec", "17mSec", "16mSec", "15mSec", "14mSec", "13mSec", "12mSec", "11mSec", "10mSec", "9mSec", "8mSec", "7mSec", "6mSec", "5mSec", "4mSec", "3mSec", "2mSec", "1mSec", "0mSec", "OFF"})
        Me.ComboBoxDelayTime1.Location = New System.Drawing.Point(2, 120)
        Me.ComboBoxDelayTime1.Name = "ComboBoxDelayTime1"
        Me.ComboBoxDelayTime1.Size = New System.Drawing.Size(85, 22)
        Me.ComboBoxDelayTime1.TabIndex = 4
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
        'UserControlDelay
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.BackColor = System.Drawing.Color.Black
        Me.BackgroundImage = My.Resources.back_10pix
        Me.Controls.Add(Me.PanelComp8)
        Me.Controls.Add(Me.PanelComp7)
        Me.Controls.Add(Me.PanelComp6)
        Me.Controls.Add(Me.PanelComp5)
        Me.Controls.Add(Me.PanelComp4)
        Me.Controls.Add(Me.PanelComp3)
        Me.Controls.Add(Me.PanelComp2)
        Me.Controls.Add(Me.LabelDelay)
        Me.Controls.Add(Me.PictureBox10)
        Me.Controls.Add(Me.PanelComp1)
        Me.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "UserControlDelay"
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
    Friend WithEvents LabelDelayTime8 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxDelayTime8 As System.Windows.Forms.ComboBox
    Friend WithEvents LabelCh8 As System.Windows.Forms.Label
    Friend WithEvents PanelComp7 As System.Windows.Forms.Panel
    Friend WithEvents LabelDelayTime7 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxDelayTime7 As System.Windows.Forms.ComboBox
    Friend WithEvents LabelCh7 As System.Windows.Forms.Label
    Friend WithEvents PanelComp6 As System.Windows.Forms.Panel
    Friend WithEvents LabelDelayTime6 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxDelayTime6 As System.Windows.Forms.ComboBox
    Friend WithEvents LabelCh6 As System.Windows.Forms.Label
    Friend WithEvents PanelComp5 As System.Windows.Forms.Panel
    Friend WithEvents LabelDelayTime5 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxDelayTime5 As System.Windows.Forms.ComboBox
    Friend WithEvents LabelCh5 As System.Windows.Forms.Label
    Friend WithEvents PanelComp4 As System.Windows.Forms.Panel
    Friend WithEvents LabelDelayTime4 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxDelayTime4 As System.Windows.Forms.ComboBox
    Friend WithEvents LabelCh4 As System.Windows.Forms.Label
    Friend WithEvents PanelComp3 As System.Windows.Forms.Panel
    Friend WithEvents LabelDelayTime3 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxDelayTime3 As System.Windows.Forms.ComboBox
    Friend WithEvents LabelCh3 As System.Windows.Forms.Label
    Friend WithEvents PanelComp2 As System.Windows.Forms.Panel
    Friend WithEvents LabelDelayTime2 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxDelayTime2 As System.Windows.Forms.ComboBox
    Friend WithEvents LabelCh2 As System.Windows.Forms.Label
    Friend WithEvents LabelDelay As System.Windows.Forms.Label
    Friend WithEvents PictureBox10 As System.Windows.Forms.PictureBox
    Friend WithEvents PanelComp1 As System.Windows.Forms.Panel
    Friend WithEvents LabelDelayTime1 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxDelayTime1 As System.Windows.Forms.ComboBox
    Friend WithEvents LabelCh1 As System.Windows.Forms.Label

End Class
