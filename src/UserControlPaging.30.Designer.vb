Partial Class UserControlPaging
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents PictureBoxSyncOut26_06 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut26_05 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut26_04 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut26_03 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut26_02 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut26_01 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut25_12 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut25_11 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut25_10 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut25_09 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut25_08 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut25_07 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut25_06 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut25_05 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut25_04 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut25_03 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut25_02 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut25_01 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut27_12 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut27_11 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut27_10 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut27_09 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut27_08 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut27_07 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut27_06 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut27_05 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut27_04 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut27_03 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut27_02 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut27_01 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut28_12 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut28_11 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut28_10 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut28_09 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut28_08 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut28_07 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut28_06 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut28_05 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut28_04 As System.Windows.Forms.PictureBox
End Class
