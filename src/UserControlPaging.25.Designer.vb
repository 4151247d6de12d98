Partial Class UserControlPaging
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents PictureBoxSyncOut17_12 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut17_11 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut17_10 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut17_09 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut17_08 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut17_07 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut17_06 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut17_05 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut17_04 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut17_03 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut17_02 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut17_01 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut18_12 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut18_11 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut18_10 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut18_09 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut18_08 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut18_07 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut18_06 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut18_05 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut18_04 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut18_03 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut18_02 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut18_01 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut20_12 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut20_11 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut20_10 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut20_09 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut20_08 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut20_07 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut20_06 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut20_05 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut20_04 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut20_03 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut20_02 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut20_01 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut06_12 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut06_11 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut06_10 As System.Windows.Forms.PictureBox

End Class
