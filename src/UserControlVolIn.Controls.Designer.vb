Partial Class UserControlVolIn
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents LabelVolumeCh5 As System.Windows.Forms.Label
    Friend WithEvents PanelVol4 As Panel
    Friend WithEvents LabelLoudness4 As Label
    Friend WithEvents CheckBoxLoudness4 As CheckBox
    Friend WithEvents LabelPhantom4 As Label
    Friend WithEvents CheckBoxPhantom4 As CheckBox
    Friend WithEvents PictureBoxTick4 As PictureBox

    Friend WithEvents LabelVol4 As Label
    Friend WithEvents ComboBoxTreble4 As ComboBox
    Friend WithEvents ComboBoxBass4 As ComboBox
    Friend WithEvents ComboBoxSensitivity4 As ComboBox
    Friend WithEvents LabelVolumeCh4 As Label
    Friend WithEvents PanelVol3 As Panel
    Friend WithEvents LabelLoudness3 As Label
    Friend WithEvents CheckBoxLoudness3 As CheckBox
    Friend WithEvents LabelPhantom3 As Label
    Friend WithEvents CheckBoxPhantom3 As CheckBox
    Friend WithEvents PictureBoxTick3 As PictureBox

    Friend WithEvents LabelVol3 As Label
    Friend WithEvents ComboBoxTreble3 As ComboBox
    Friend WithEvents ComboBoxBass3 As ComboBox
    Friend WithEvents ComboBoxSensitivity3 As ComboBox
    Friend WithEvents LabelVolumeCh3 As Label
    Friend WithEvents PanelVol2 As Panel
    Friend WithEvents LabelLoudness2 As Label
    Friend WithEvents CheckBoxLoudness2 As CheckBox
    Friend WithEvents LabelPhantom2 As Label
    Friend WithEvents CheckBoxPhantom2 As CheckBox
    Friend WithEvents PictureBoxTick2 As PictureBox

    Friend WithEvents LabelVol2 As Label
    Friend WithEvents ComboBoxTreble2 As ComboBox
    Friend WithEvents ComboBoxBass2 As ComboBox
    Friend WithEvents ComboBoxSensitivity2 As ComboBox
    Friend WithEvents LabelVolumeCh2 As Label
    Friend WithEvents PanelVol1 As Panel
    Friend WithEvents LabelLoudness1 As Label
    Friend WithEvents CheckBoxLoudness1 As CheckBox
    Friend WithEvents LabelPhantom1 As Label
    Friend WithEvents CheckBoxPhantom1 As CheckBox
    Friend WithEvents PictureBoxTick1 As PictureBox

    Friend WithEvents LabelVol1 As Label
    Friend WithEvents ComboBoxTreble1 As ComboBox
    Friend WithEvents ComboBoxBass1 As ComboBox
End Class
