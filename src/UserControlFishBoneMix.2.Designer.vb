Partial Class UserControlFishBoneMix
    Inherits System.Windows.Forms.UserControl

#Region " Component Designer generated code "
    Friend WithEvents PanelPaging As System.Windows.Forms.Panel
    Friend WithEvents PictureBoxPagingCh8 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxPagingCh7 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxPagingCH6 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxPagingCh5 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxPagingCh4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxPagingCh3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxPagingCh2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxPagingCh1 As System.Windows.Forms.PictureBox
    Friend WithEvents LabelPagingCh8 As System.Windows.Forms.Label
    Friend WithEvents LabelPagingCh7 As System.Windows.Forms.Label
    Friend WithEvents LabelPagingCh6 As System.Windows.Forms.Label
    Friend WithEvents LabelPagingCh4 As System.Windows.Forms.Label
    Friend WithEvents LabelPagingCh3 As System.Windows.Forms.Label
    Friend WithEvents LabelPagingCh2 As System.Windows.Forms.Label
    Friend WithEvents LabelPagingCh5 As System.Windows.Forms.Label
    Friend WithEvents LabelPagingCh1 As System.Windows.Forms.Label
    Friend WithEvents LabelPriority As System.Windows.Forms.Label
    Friend WithEvents PictureBoxPriority As System.Windows.Forms.PictureBox
    Friend WithEvents PanelOut8 As System.Windows.Forms.Panel
    Friend WithEvents LabelOutCh8 As System.Windows.Forms.Label
    Friend WithEvents PictureBoxOutCh8 As System.Windows.Forms.PictureBox
    Friend WithEvents ButtonOutVol8 As System.Windows.Forms.Button
    Friend WithEvents ButtonOutDelay8 As System.Windows.Forms.Button
    Friend WithEvents ButtonOutComp8 As System.Windows.Forms.Button
    Friend WithEvents ButtonOutEq8 As System.Windows.Forms.Button
    Friend WithEvents LabelOutName8 As System.Windows.Forms.Label
    Friend WithEvents PanelOut7 As System.Windows.Forms.Panel
    Friend WithEvents LabelOutCh7 As System.Windows.Forms.Label
    Friend WithEvents PictureBoxOutCh7 As System.Windows.Forms.PictureBox
    Friend WithEvents ButtonOutVol7 As System.Windows.Forms.Button
    Friend WithEvents ButtonOutDelay7 As System.Windows.Forms.Button
    Friend WithEvents ButtonOutComp7 As System.Windows.Forms.Button
    Friend WithEvents ButtonOutEq7 As System.Windows.Forms.Button
    Friend WithEvents LabelOutName7 As System.Windows.Forms.Label
    Friend WithEvents PanelOut6 As System.Windows.Forms.Panel
    Friend WithEvents LabelOutCh6 As System.Windows.Forms.Label
    Friend WithEvents PictureBoxOutCh6 As System.Windows.Forms.PictureBox
    Friend WithEvents ButtonOutVol6 As System.Windows.Forms.Button
    Friend WithEvents ButtonOutDelay6 As System.Windows.Forms.Button
    Friend WithEvents ButtonOutComp6 As System.Windows.Forms.Button
    Friend WithEvents ButtonOutEq6 As System.Windows.Forms.Button
    Friend WithEvents LabelOutName6 As System.Windows.Forms.Label
    Friend WithEvents PanelOut5 As System.Windows.Forms.Panel
    Friend WithEvents LabelOutCh5 As System.Windows.Forms.Label
    Friend WithEvents PictureBoxOutCh5 As System.Windows.Forms.PictureBox
    Friend WithEvents ButtonOutVol5 As System.Windows.Forms.Button
    Friend WithEvents ButtonOutDelay5 As System.Windows.Forms.Button
    Friend WithEvents ButtonOutComp5 As System.Windows.Forms.Button
    Friend WithEvents ButtonOutEq5 As System.Windows.Forms.Button
    Friend WithEvents LabelOutName5 As System.Windows.Forms.Label
    Friend WithEvents PanelOut4 As System.Windows.Forms.Panel
#End Region
End Class
