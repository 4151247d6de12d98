<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UserControlFilterGraph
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
        Me.PanelGraph = New System.Windows.Forms.Panel
        Me.PictureBoxGraph = New System.Windows.Forms.PictureBox
        Me.PanelGraph.SuspendLayout()
        CType(Me.PictureBoxGraph, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelGraph
        '
        Me.PanelGraph.BackgroundImage = Global.A9000M2.My.Resources.Resources.EQ_back_graph
        Me.PanelGraph.Controls.Add(Me.PictureBoxGraph)
        Me.PanelGraph.Location = New System.Drawing.Point(24, 16)
        Me.PanelGraph.Name = "PanelGraph"
        Me.PanelGraph.Size = New System.Drawing.Size(500, 208)
        Me.PanelGraph.TabIndex = 13
        '
        'PictureBoxGraph
        '
        Me.PictureBoxGraph.BackColor = System.Drawing.Color.Transparent
        Me.PictureBoxGraph.Location = New System.Drawing.Point(0, 0)
        Me.PictureBoxGraph.Name = "PictureBoxGraph"
        Me.PictureBoxGraph.Size = New System.Drawing.Size(500, 208)
        Me.PictureBoxGraph.TabIndex = 0
        Me.PictureBoxGraph.TabStop = False
        '
        'UserControlFilterGraph
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.BackgroundImage = Global.A9000M2.My.Resources.Resources.EQ_back_filter_10Pix
        Me.Controls.Add(Me.PanelGraph)
        Me.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "UserControlFilterGraph"
        Me.Size = New System.Drawing.Size(656, 264)
        Me.PanelGraph.ResumeLayout(False)
        CType(Me.PictureBoxGraph, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelGraph As System.Windows.Forms.Panel
    Friend WithEvents PictureBoxGraph As System.Windows.Forms.PictureBox
End Class
