Partial Class UserControlVolIn
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents PanelVol8 As System.Windows.Forms.Panel
    Friend WithEvents LabelLoudness8 As System.Windows.Forms.Label
    Friend WithEvents CheckBoxLoudness8 As System.Windows.Forms.CheckBox
    Friend WithEvents LabelPhantom8 As System.Windows.Forms.Label
    Friend WithEvents CheckBoxPhantom8 As System.Windows.Forms.CheckBox
    Friend WithEvents PictureBoxTick8 As System.Windows.Forms.PictureBox
    Friend WithEvents LabelVol8 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxTreble8 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxBass8 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxSensitivity8 As System.Windows.Forms.ComboBox
    Friend WithEvents LabelVolumeCh8 As System.Windows.Forms.Label
    Friend WithEvents PanelVol7 As System.Windows.Forms.Panel
    Friend WithEvents LabelLoudness7 As System.Windows.Forms.Label
    Friend WithEvents CheckBoxLoudness7 As System.Windows.Forms.CheckBox
    Friend WithEvents LabelPhantom7 As System.Windows.Forms.Label
    Friend WithEvents CheckBoxPhantom7 As System.Windows.Forms.CheckBox
    Friend WithEvents PictureBoxTick7 As System.Windows.Forms.PictureBox
    Friend WithEvents LabelVol7 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxTreble7 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxBass7 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxSensitivity7 As System.Windows.Forms.ComboBox
    Friend WithEvents LabelVolumeCh7 As System.Windows.Forms.Label
    Friend WithEvents PanelVol6 As System.Windows.Forms.Panel
    Friend WithEvents LabelLoudness6 As System.Windows.Forms.Label
    Friend WithEvents CheckBoxLoudness6 As System.Windows.Forms.CheckBox
    Friend WithEvents LabelPhantom6 As System.Windows.Forms.Label
    Friend WithEvents CheckBoxPhantom6 As System.Windows.Forms.CheckBox
    Friend WithEvents PictureBoxTick6 As System.Windows.Forms.PictureBox
    Friend WithEvents LabelVol6 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxTreble6 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxBass6 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxSensitivity6 As System.Windows.Forms.ComboBox
    Friend WithEvents LabelVolumeCh6 As System.Windows.Forms.Label
    Friend WithEvents PanelVol5 As System.Windows.Forms.Panel
    Friend WithEvents LabelLoudness5 As System.Windows.Forms.Label
    Friend WithEvents CheckBoxLoudness5 As System.Windows.Forms.CheckBox
    Friend WithEvents LabelPhantom5 As System.Windows.Forms.Label
    Friend WithEvents CheckBoxPhantom5 As System.Windows.Forms.CheckBox
    Friend WithEvents PictureBoxTick5 As System.Windows.Forms.PictureBox
    Friend WithEvents LabelVol5 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxTreble5 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxBass5 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxSensitivity5 As System.Windows.Forms.ComboBox
End Class
