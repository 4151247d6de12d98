Partial Class UserControlPaging
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents PictureBoxSyncOut23_09 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut23_08 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut23_07 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut23_06 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut23_05 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut23_04 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut23_03 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut23_02 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut23_01 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut21_12 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut21_11 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut21_10 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut21_09 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut21_08 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut21_07 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut21_06 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut21_05 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut21_04 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut21_03 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut21_02 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut21_01 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut22_12 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut22_11 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut22_10 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut22_09 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut22_08 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut22_07 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut22_06 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut22_05 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut22_04 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut22_03 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut22_02 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut22_01 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut26_12 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut26_11 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut26_10 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut26_09 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut26_08 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut26_07 As System.Windows.Forms.PictureBox
End Class
