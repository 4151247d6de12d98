<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormSendScene
    Inherits System.Windows.Forms.Form

    'Form 覆寫 Dispose 以清除元件清單。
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

    '為 Windows Form 設計工具的必要項
    Private components As System.ComponentModel.IContainer

    '注意: 以下為 Windows Form 設計工具所需的程序
    '可以使用 Windows Form 設計工具進行修改。
    '請不要使用程式碼編輯器進行修改。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormSendScene))
        Me.GroupBoxSceneNo = New System.Windows.Forms.GroupBox()
        Me.ComboBoxSceneNo = New A9000M2.ExComboBox()
        Me.ButtonStart = New System.Windows.Forms.Button()
        Me.ButtonClose = New System.Windows.Forms.Button()
        Me.GroupBoxSceneNo.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBoxSceneNo
        '
        Me.GroupBoxSceneNo.BackColor = System.Drawing.Color.Transparent
        Me.GroupBoxSceneNo.Controls.Add(Me.ComboBoxSceneNo)
        Me.GroupBoxSceneNo.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GroupBoxSceneNo.ForeColor = System.Drawing.Color.White
        Me.GroupBoxSceneNo.Location = New System.Drawing.Point(28, 18)
        Me.GroupBoxSceneNo.Name = "GroupBoxSceneNo"
        Me.GroupBoxSceneNo.Size = New System.Drawing.Size(197, 76)
        Me.GroupBoxSceneNo.TabIndex = 2
        Me.GroupBoxSceneNo.TabStop = False
        Me.GroupBoxSceneNo.Text = "SCENE NO"
        '
        'ComboBoxSceneNo
        '
        Me.ComboBoxSceneNo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxSceneNo.FormattingEnabled = True
        Me.ComboBoxSceneNo.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32"})
        Me.ComboBoxSceneNo.Location = New System.Drawing.Point(39, 29)
        Me.ComboBoxSceneNo.Name = "ComboBoxSceneNo"
        Me.ComboBoxSceneNo.Size = New System.Drawing.Size(123, 23)
        Me.ComboBoxSceneNo.TabIndex = 0
        '
        'ButtonStart
        '
        Me.ButtonStart.BackColor = System.Drawing.Color.Transparent
        Me.ButtonStart.BackgroundImage = Global.A9000M2.My.Resources.Resources.ButtonBlue
        Me.ButtonStart.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonStart.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ButtonStart.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonStart.ForeColor = System.Drawing.Color.White
        Me.ButtonStart.Location = New System.Drawing.Point(43, 109)
        Me.ButtonStart.Name = "ButtonStart"
        Me.ButtonStart.Size = New System.Drawing.Size(77, 22)
        Me.ButtonStart.TabIndex = 1
        Me.ButtonStart.Text = "START"
        Me.ButtonStart.UseVisualStyleBackColor = False
        '
        'ButtonClose
        '
        Me.ButtonClose.BackColor = System.Drawing.Color.Transparent
        Me.ButtonClose.BackgroundImage = Global.A9000M2.My.Resources.Resources.ButtonBlue
        Me.ButtonClose.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonClose.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ButtonClose.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonClose.ForeColor = System.Drawing.Color.White
        Me.ButtonClose.Location = New System.Drawing.Point(132, 109)
        Me.ButtonClose.Name = "ButtonClose"
        Me.ButtonClose.Size = New System.Drawing.Size(77, 22)
        Me.ButtonClose.TabIndex = 2
        Me.ButtonClose.Text = "CLOSE"
        Me.ButtonClose.UseVisualStyleBackColor = False
        '
        'FormSendScene
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.BackColor = System.Drawing.Color.Black
        Me.BackgroundImage = Global.A9000M2.My.Resources.Resources.back_10pix
        Me.ClientSize = New System.Drawing.Size(252, 146)
        Me.Controls.Add(Me.ButtonStart)
        Me.Controls.Add(Me.ButtonClose)
        Me.Controls.Add(Me.GroupBoxSceneNo)
        Me.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormSendScene"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Upload One Scene Memory"
        Me.GroupBoxSceneNo.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBoxSceneNo As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBoxSceneNo As System.Windows.Forms.ComboBox
    Friend WithEvents ButtonStart As System.Windows.Forms.Button
    Friend WithEvents ButtonClose As System.Windows.Forms.Button
End Class
