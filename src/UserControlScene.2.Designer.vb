Partial Class UserControlScene
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents LabelDel1 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents LabelPowerOn1 As System.Windows.Forms.Label
    Friend WithEvents PictureBox9 As System.Windows.Forms.PictureBox
    Friend WithEvents PanelScene16 As System.Windows.Forms.Panel
    Friend WithEvents CheckBoxDeleteScene16 As System.Windows.Forms.CheckBox
    Friend WithEvents RadioButtonPowerOnScene16 As System.Windows.Forms.RadioButton
    Friend WithEvents TextBoxSceneName16 As System.Windows.Forms.TextBox
    Friend WithEvents LabelScene16 As System.Windows.Forms.Label
    Friend WithEvents PanelScene15 As System.Windows.Forms.Panel
    Friend WithEvents CheckBoxDeleteScene15 As System.Windows.Forms.CheckBox
    Friend WithEvents RadioButtonPowerOnScene15 As System.Windows.Forms.RadioButton
    Friend WithEvents TextBoxSceneName15 As System.Windows.Forms.TextBox
    Friend WithEvents LabelScene15 As System.Windows.Forms.Label
    Friend WithEvents PanelScene14 As System.Windows.Forms.Panel
    Friend WithEvents CheckBoxDeleteScene14 As System.Windows.Forms.CheckBox
    Friend WithEvents RadioButtonPowerOnScene14 As System.Windows.Forms.RadioButton
    Friend WithEvents TextBoxSceneName14 As System.Windows.Forms.TextBox
    Friend WithEvents LabelScene14 As System.Windows.Forms.Label
    Friend WithEvents PanelScene13 As System.Windows.Forms.Panel
    Friend WithEvents CheckBoxDeleteScene13 As System.Windows.Forms.CheckBox
    Friend WithEvents RadioButtonPowerOnScene13 As System.Windows.Forms.RadioButton
    Friend WithEvents TextBoxSceneName13 As System.Windows.Forms.TextBox
    Friend WithEvents LabelScene13 As System.Windows.Forms.Label
    Friend WithEvents PanelScene12 As System.Windows.Forms.Panel
    Friend WithEvents CheckBoxDeleteScene12 As System.Windows.Forms.CheckBox
    Friend WithEvents RadioButtonPowerOnScene12 As System.Windows.Forms.RadioButton
    Friend WithEvents TextBoxSceneName12 As System.Windows.Forms.TextBox
    Friend WithEvents LabelScene12 As System.Windows.Forms.Label
    Friend WithEvents PanelScene11 As System.Windows.Forms.Panel
    Friend WithEvents CheckBoxDeleteScene11 As System.Windows.Forms.CheckBox
    Friend WithEvents RadioButtonPowerOnScene11 As System.Windows.Forms.RadioButton
    Friend WithEvents TextBoxSceneName11 As System.Windows.Forms.TextBox
    Friend WithEvents LabelScene11 As System.Windows.Forms.Label
    Friend WithEvents PanelScene10 As System.Windows.Forms.Panel
    Friend WithEvents CheckBoxDeleteScene10 As System.Windows.Forms.CheckBox
    Friend WithEvents RadioButtonPowerOnScene10 As System.Windows.Forms.RadioButton
    Friend WithEvents TextBoxSceneName10 As System.Windows.Forms.TextBox
End Class
