Partial Class UserControlFishBoneMix
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents LabelOutCh4 As System.Windows.Forms.Label
    Friend WithEvents PictureBoxOutCh4 As System.Windows.Forms.PictureBox
    Friend WithEvents ButtonOutVol4 As System.Windows.Forms.Button
    Friend WithEvents ButtonOutDelay4 As System.Windows.Forms.Button
    Friend WithEvents ButtonOutComp4 As System.Windows.Forms.Button
    Friend WithEvents ButtonOutEq4 As System.Windows.Forms.Button
    Friend WithEvents LabelOutName4 As System.Windows.Forms.Label
    Friend WithEvents PanelOut3 As System.Windows.Forms.Panel
    Friend WithEvents LabelOutCh3 As System.Windows.Forms.Label
    Friend WithEvents PictureBoxOutCh3 As System.Windows.Forms.PictureBox
    Friend WithEvents ButtonOutVol3 As System.Windows.Forms.Button
    Friend WithEvents ButtonOutDelay3 As System.Windows.Forms.Button
    Friend WithEvents ButtonOutComp3 As System.Windows.Forms.Button
    Friend WithEvents ButtonOutEq3 As System.Windows.Forms.Button
    Friend WithEvents LabelOutName3 As System.Windows.Forms.Label
    Friend WithEvents PanelIn7 As System.Windows.Forms.Panel
    Friend WithEvents ButtonInComp7 As System.Windows.Forms.Button
    Friend WithEvents ButtonInEq7 As System.Windows.Forms.Button
    Friend WithEvents ButtonInVol7 As System.Windows.Forms.Button
    Friend WithEvents LabelInName7 As System.Windows.Forms.Label
    Friend WithEvents ButtonInZp7 As System.Windows.Forms.Button
    Friend WithEvents ButtonInAn7 As System.Windows.Forms.Button
    Friend WithEvents PanelIn8 As System.Windows.Forms.Panel
    Friend WithEvents ButtonInComp8 As System.Windows.Forms.Button
    Friend WithEvents ButtonInEq8 As System.Windows.Forms.Button
    Friend WithEvents ButtonInVol8 As System.Windows.Forms.Button
    Friend WithEvents LabelInName8 As System.Windows.Forms.Label
    Friend WithEvents ButtonInZp8 As System.Windows.Forms.Button
    Friend WithEvents ButtonInAn8 As System.Windows.Forms.Button
    Friend WithEvents PanelIn5 As System.Windows.Forms.Panel
    Friend WithEvents ButtonInComp5 As System.Windows.Forms.Button
    Friend WithEvents ButtonInEq5 As System.Windows.Forms.Button
    Friend WithEvents ButtonInVol5 As System.Windows.Forms.Button
    Friend WithEvents LabelInName5 As System.Windows.Forms.Label
    Friend WithEvents ButtonInZp5 As System.Windows.Forms.Button
    Friend WithEvents ButtonInAn5 As System.Windows.Forms.Button
    Friend WithEvents PanelIn4 As System.Windows.Forms.Panel
    Friend WithEvents ButtonInComp4 As System.Windows.Forms.Button
    Friend WithEvents ButtonInEq4 As System.Windows.Forms.Button
    Friend WithEvents ButtonInVol4 As System.Windows.Forms.Button
    Friend WithEvents LabelInName4 As System.Windows.Forms.Label
    Friend WithEvents ButtonInZp4 As System.Windows.Forms.Button
    Friend WithEvents ButtonInAn4 As System.Windows.Forms.Button
    Friend WithEvents PanelIn3 As System.Windows.Forms.Panel
    Friend WithEvents ButtonInComp3 As System.Windows.Forms.Button
    Friend WithEvents ButtonInEq3 As System.Windows.Forms.Button
    Friend WithEvents ButtonInVol3 As System.Windows.Forms.Button
    Friend WithEvents LabelInName3 As System.Windows.Forms.Label
    Friend WithEvents ButtonInZp3 As System.Windows.Forms.Button

End Class
