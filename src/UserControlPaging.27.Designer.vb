Partial Class UserControlPaging
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents PictureBoxSyncOut07_06 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut07_05 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut07_04 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut07_03 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut07_02 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut07_01 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut11_12 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut11_11 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut11_10 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut11_09 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut11_08 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut11_07 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut11_06 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut11_05 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut11_04 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut11_03 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut11_02 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut11_01 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut12_12 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut12_11 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut12_10 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut12_09 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut12_08 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut12_07 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut12_06 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut12_05 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut12_04 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut12_03 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut12_02 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut12_01 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut13_12 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut13_11 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut13_10 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut13_09 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut13_08 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut13_07 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut13_06 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut13_05 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut13_04 As System.Windows.Forms.PictureBox
End Class
