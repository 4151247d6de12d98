Partial Class UserControlScene
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents LabelScene10 As System.Windows.Forms.Label
    Friend WithEvents PanelScene9 As System.Windows.Forms.Panel
    Friend WithEvents CheckBoxDeleteScene9 As System.Windows.Forms.CheckBox
    Friend WithEvents RadioButtonPowerOnScene9 As System.Windows.Forms.RadioButton
    Friend WithEvents TextBoxSceneName9 As System.Windows.Forms.TextBox
    Friend WithEvents LabelScene9 As System.Windows.Forms.Label
    Friend WithEvents PanelScene8 As System.Windows.Forms.Panel
    Friend WithEvents CheckBoxDeleteScene8 As System.Windows.Forms.CheckBox
    Friend WithEvents RadioButtonPowerOnScene8 As System.Windows.Forms.RadioButton
    Friend WithEvents TextBoxSceneName8 As System.Windows.Forms.TextBox
    Friend WithEvents LabelScene8 As System.Windows.Forms.Label
    Friend WithEvents PanelScene7 As System.Windows.Forms.Panel
    Friend WithEvents CheckBoxDeleteScene7 As System.Windows.Forms.CheckBox
    Friend WithEvents RadioButtonPowerOnScene7 As System.Windows.Forms.RadioButton
    Friend WithEvents TextBoxSceneName7 As System.Windows.Forms.TextBox
    Friend WithEvents LabelScene7 As System.Windows.Forms.Label
    Friend WithEvents PanelScene6 As System.Windows.Forms.Panel
    Friend WithEvents CheckBoxDeleteScene6 As System.Windows.Forms.CheckBox
    Friend WithEvents RadioButtonPowerOnScene6 As System.Windows.Forms.RadioButton
    Friend WithEvents TextBoxSceneName6 As System.Windows.Forms.TextBox
    Friend WithEvents LabelScene6 As System.Windows.Forms.Label
    Friend WithEvents PanelScene5 As System.Windows.Forms.Panel
    Friend WithEvents CheckBoxDeleteScene5 As System.Windows.Forms.CheckBox
    Friend WithEvents RadioButtonPowerOnScene5 As System.Windows.Forms.RadioButton
    Friend WithEvents TextBoxSceneName5 As System.Windows.Forms.TextBox
    Friend WithEvents LabelScene5 As System.Windows.Forms.Label
    Friend WithEvents PanelScene4 As System.Windows.Forms.Panel
    Friend WithEvents CheckBoxDeleteScene4 As System.Windows.Forms.CheckBox
    Friend WithEvents RadioButtonPowerOnScene4 As System.Windows.Forms.RadioButton
    Friend WithEvents TextBoxSceneName4 As System.Windows.Forms.TextBox
    Friend WithEvents LabelScene4 As System.Windows.Forms.Label
    Friend WithEvents PanelScene3 As System.Windows.Forms.Panel
    Friend WithEvents CheckBoxDeleteScene3 As System.Windows.Forms.CheckBox
    Friend WithEvents RadioButtonPowerOnScene3 As System.Windows.Forms.RadioButton
    Friend WithEvents TextBoxSceneName3 As System.Windows.Forms.TextBox
End Class
