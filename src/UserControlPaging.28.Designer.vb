Partial Class UserControlPaging
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents PictureBoxSyncOut15_12 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut15_11 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut15_10 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut15_09 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut15_08 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut15_07 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut15_06 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut15_05 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut15_04 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut15_03 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut15_02 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut15_01 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut14_12 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut14_11 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut14_10 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut14_09 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut14_08 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut14_07 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut14_06 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut14_05 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut14_04 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut14_03 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut14_02 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut14_01 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut19_12 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut19_11 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut19_10 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut19_09 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut19_08 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut19_07 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut19_06 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut19_05 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut19_04 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut19_03 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut19_02 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut19_01 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut23_12 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut23_11 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSyncOut23_10 As System.Windows.Forms.PictureBox
End Class
