' Designer-declared half of a user control that holds a sensitivity combo box, several labels, a
' panel and an adjust button, along with drag-state fields and string arrays for parameter items,
' all shared with the rest of the partial class.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class UserControlVolIn
    Inherits System.Windows.Forms.UserControl

    'UserControl はコンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Only an explicit Dispose (disposing True) frees the component container, and it is
        ' skipped when no components were created; base disposal runs in either case.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets other parts of this partial class handle these controls' events through
    ''' Handles clauses.
    ''' </summary>
    Friend WithEvents ComboBoxSensitivity1 As System.Windows.Forms.ComboBox
    Friend WithEvents LabelVolumeCh1 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents LabelTreble As System.Windows.Forms.Label
    Friend WithEvents LabelBass As System.Windows.Forms.Label
    Friend WithEvents LabelSensitivity As System.Windows.Forms.Label
    Friend WithEvents ButtonAdjust As System.Windows.Forms.Button

    '// Fader Position
    '//-------------------------------------------------

    '// 読み込みファイル
    '//-------------------------------------------------

    Dim m_IsDragging As Boolean
    Dim m_MousePoint As Point

    '// パラメータ文字列
    '//-------------------------------------------------
    Dim m_PowerOnItems() As String
    ''' <summary>
    ''' These arrays stay Nothing until something assigns them.
    ''' </summary>
    Dim m_SensitivityItems() As String
    Dim m_ToneBassTrebleItems() As String

    '// Channel #
    '//-------------------------------------------------

End Class
