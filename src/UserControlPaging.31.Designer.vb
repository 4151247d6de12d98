Partial Class UserControlPaging
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents PictureBoxSyncOut28_03 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut28_02 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut28_01 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut29_12 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut29_11 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut29_10 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut29_09 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut29_08 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut29_07 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut29_06 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut29_05 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut29_04 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut29_03 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut29_02 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut29_01 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut24_12 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut24_11 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut24_10 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut24_09 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut24_08 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut24_07 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut24_06 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut24_05 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut24_04 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut24_03 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut24_02 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut24_01 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut32_12 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut32_11 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut32_10 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut32_09 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut32_08 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut32_07 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut32_06 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut32_05 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut32_04 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut32_03 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut32_02 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut32_01 As System.Windows.Forms.PictureBox
End Class
