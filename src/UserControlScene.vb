' Declares the designer half of a user control laid out as scene rows plus a "Last" row, with
' save, load, delete and scene-number-switch buttons and labels for the selected scene number and
' name. Each scene row is a panel holding a label, a power-on radio button, a name text box and a
' delete check box.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class UserControlScene
    Inherits System.Windows.Forms.UserControl

    'UserControl はコンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The components container can be Nothing, so it is checked first; when disposing is False
        ' (finalizer path), managed objects are left alone.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナに必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents LabelScene3 As System.Windows.Forms.Label
    Friend WithEvents PanelScene2 As System.Windows.Forms.Panel
    Friend WithEvents CheckBoxDeleteScene2 As System.Windows.Forms.CheckBox
    Friend WithEvents RadioButtonPowerOnScene2 As System.Windows.Forms.RadioButton
    Friend WithEvents TextBoxSceneName2 As System.Windows.Forms.TextBox
    Friend WithEvents LabelScene2 As System.Windows.Forms.Label
    Friend WithEvents PanelScene1 As System.Windows.Forms.Panel
    Friend WithEvents CheckBoxDeleteScene1 As System.Windows.Forms.CheckBox
    Friend WithEvents RadioButtonPowerOnScene1 As System.Windows.Forms.RadioButton
    Friend WithEvents TextBoxSceneName1 As System.Windows.Forms.TextBox
    Friend WithEvents LabelScene1 As System.Windows.Forms.Label
    ''' <summary>
    ''' Unlike the numbered scene rows, this panel holds only a label and a power-on radio button.
    ''' </summary>
    Friend WithEvents PanelLast As System.Windows.Forms.Panel
    Friend WithEvents RadioButtonPowerOnLast As System.Windows.Forms.RadioButton
    Friend WithEvents LabelLast As System.Windows.Forms.Label
    Friend WithEvents ButtonSave As System.Windows.Forms.Button
    Friend WithEvents ButtonLoad As System.Windows.Forms.Button
    Friend WithEvents ButtonDelete As System.Windows.Forms.Button
    Friend WithEvents LabelSelectSceneNo As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ButtonSceneNoSwitch As System.Windows.Forms.Button
    Friend WithEvents LabelSceneNo As System.Windows.Forms.Label
    Friend WithEvents LabelSceneName As System.Windows.Forms.Label

    ''' <summary>
    ''' These two plain fields are not controls, so Dispose has nothing to release for them.
    ''' </summary>
    Private m_SceneIndex As Integer
    Private m_bEditing As Boolean

End Class
