<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormStartMenu
    Inherits System.Windows.Forms.Form

    'Form は、コンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormStartMenu))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.ButtonSerialSetting = New System.Windows.Forms.Button()
        Me.TextBoxFile = New System.Windows.Forms.TextBox()
        Me.ButtonDownload = New System.Windows.Forms.Button()
        Me.ButtonExist = New System.Windows.Forms.Button()
        Me.ButtonNew = New System.Windows.Forms.Button()
        Me.ButtonBrowse = New System.Windows.Forms.Button()
        Me.ButtonClose = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.BackgroundImage = My.Resources.Resources.back_10pix
        Me.GroupBox1.Controls.Add(Me.ButtonSerialSetting)
        Me.GroupBox1.Controls.Add(Me.TextBoxFile)
        Me.GroupBox1.Controls.Add(Me.ButtonDownload)
        Me.GroupBox1.Controls.Add(Me.ButtonExist)
        Me.GroupBox1.Controls.Add(Me.ButtonNew)
        Me.GroupBox1.Controls.Add(Me.ButtonBrowse)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(624, 232)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'ButtonSerialSetting
        '
        Me.ButtonSerialSetting.BackgroundImage = My.Resources.Resources.ButtonBlue
        Me.ButtonSerialSetting.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonSerialSetting.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ButtonSerialSetting.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonSerialSetting.ForeColor = System.Drawing.Color.White
        Me.ButtonSerialSetting.Location = New System.Drawing.Point(319, 184)
        Me.ButtonSerialSetting.Name = "ButtonSerialSetting"
        Me.ButtonSerialSetting.Size = New System.Drawing.Size(135, 22)
        Me.ButtonSerialSetting.TabIndex = 5
        Me.ButtonSerialSetting.Text = "Serial Setting..."
        Me.ButtonSerialSetting.UseVisualStyleBackColor = False
        '
        'TextBoxFile
        '
        Me.TextBoxFile.ForeColor = System.Drawing.Color.Black
        Me.TextBoxFile.Location = New System.Drawing.Point(15, 112)
        Me.TextBoxFile.Name = "TextBoxFile"
        Me.TextBoxFile.Size = New System.Drawing.Size(304, 21)
        Me.TextBoxFile.TabIndex = 2
        '
        'ButtonDownload
        '
        Me.ButtonDownload.BackgroundImage = My.Resources.Resources.ButtonBlue
        Me.ButtonDownload.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonDownload.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ButtonDownload.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonDownload.ForeColor = System.Drawing.Color.White
        Me.ButtonDownload.Location = New System.Drawing.Point(471, 184)
        Me.ButtonDownload.Name = "ButtonDownload"
        Me.ButtonDownload.Size = New System.Drawing.Size(135, 22)
        Me.ButtonDownload.TabIndex = 6
        Me.ButtonDownload.Text = "Download 9000 to PC"
        Me.ButtonDownload.UseVisualStyleBackColor = False
        '
        'ButtonExist
        '
        Me.ButtonExist.BackgroundImage = My.Resources.Resources.ButtonBlue
        Me.ButtonExist.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonExist.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ButtonExist.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonExist.ForeColor = System.Drawing.Color.White
        Me.ButtonExist.Location = New System.Drawing.Point(471, 112)
        Me.ButtonExist.Name = "ButtonExist"
        Me.ButtonExist.Size = New System.Drawing.Size(135, 22)
        Me.ButtonExist.TabIndex = 4
        Me.ButtonExist.Text = "ExistingFile On PC"
        Me.ButtonExist.UseVisualStyleBackColor = False
        '
        'ButtonNew
        '
        Me.ButtonNew.BackgroundImage = My.Resources.Resources.ButtonBlue
        Me.ButtonNew.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonNew.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ButtonNew.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonNew.ForeColor = System.Drawing.Color.White
        Me.ButtonNew.Location = New System.Drawing.Point(471, 31)
        Me.ButtonNew.Name = "ButtonNew"
        Me.ButtonNew.Size = New System.Drawing.Size(135, 22)
        Me.ButtonNew.TabIndex = 3
        Me.ButtonNew.Text = "New File"
        Me.ButtonNew.UseVisualStyleBackColor = False
        '
        'ButtonBrowse
        '
        Me.ButtonBrowse.BackgroundImage = My.Resources.Resources.ButtonBlue
        Me.ButtonBrowse.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonBrowse.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ButtonBrowse.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonBrowse.ForeColor = System.Drawing.Color.White
        Me.ButtonBrowse.Location = New System.Drawing.Point(319, 112)
        Me.ButtonBrowse.Name = "ButtonBrowse"
        Me.ButtonBrowse.Size = New System.Drawing.Size(135, 22)
        Me.ButtonBrowse.TabIndex = 1
        Me.ButtonBrowse.Text = "Browse..."
        Me.ButtonBrowse.UseVisualStyleBackColor = False
        '
        'ButtonClose
        '
        Me.ButtonClose.BackgroundImage = My.Resources.Resources.ButtonBlue
        Me.ButtonClose.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonClose.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ButtonClose.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonClose.ForeColor = System.Drawing.Color.White
        Me.ButtonClose.Location = New System.Drawing.Point(541, 266)
        Me.ButtonClose.Name = "ButtonClose"
        Me.ButtonClose.Size = New System.Drawing.Size(95, 22)
        Me.ButtonClose.TabIndex = 11
        Me.ButtonClose.Text = "CLOSE"
        Me.ButtonClose.UseVisualStyleBackColor = False
        '
        'FormStartMenu
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.BackColor = System.Drawing.Color.Black
        Me.BackgroundImage = My.Resources.Resources.back_10pix
        Me.ClientSize = New System.Drawing.Size(650, 296)
        Me.Controls.Add(Me.ButtonClose)
        Me.Controls.Add(Me.GroupBox1)
        Me.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormStartMenu"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Start Menu"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ButtonBrowse As System.Windows.Forms.Button
    Friend WithEvents ButtonDownload As System.Windows.Forms.Button
    Friend WithEvents ButtonExist As System.Windows.Forms.Button
    Friend WithEvents ButtonNew As System.Windows.Forms.Button
    Friend WithEvents ButtonClose As System.Windows.Forms.Button
    Friend WithEvents TextBoxFile As System.Windows.Forms.TextBox
    Friend WithEvents ButtonSerialSetting As System.Windows.Forms.Button

End Class
