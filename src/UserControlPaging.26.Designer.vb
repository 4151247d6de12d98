Partial Class UserControlPaging
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents PictureBoxSyncOut06_09 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut06_08 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut06_07 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut06_06 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut06_05 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut06_04 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut06_03 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut06_02 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut06_01 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut05_12 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut05_11 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut05_10 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut05_09 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut05_08 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut05_07 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut05_06 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut05_05 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut05_04 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut05_03 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut05_02 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut05_01 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut08_12 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut08_11 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut08_10 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut08_09 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut08_08 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut08_07 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut08_06 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut08_05 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut08_04 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut08_03 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut08_02 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut08_01 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut07_12 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut07_11 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut07_10 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut07_09 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut07_08 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut07_07 As System.Windows.Forms.PictureBox

End Class
