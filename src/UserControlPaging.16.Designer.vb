Partial Class UserControlPaging
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents ComboBoxInput17 As System.Windows.Forms.ComboBox
    Friend WithEvents LabelEventNo17 As System.Windows.Forms.Label
    Friend WithEvents Panel31 As System.Windows.Forms.Panel
    Friend WithEvents PictureBoxInOut188 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxInOut187 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxInOut186 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxInOut185 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxInOut184 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxInOut183 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxInOut182 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxInOut181 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxInOut206 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxInOut207 As System.Windows.Forms.PictureBox
    Friend WithEvents ComboBoxTrigger24 As System.Windows.Forms.ComboBox
    Friend WithEvents LabelPriority24 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxInput24 As System.Windows.Forms.ComboBox
    Friend WithEvents PictureBoxInOut098 As System.Windows.Forms.PictureBox
    Friend WithEvents LabelEventNo24 As System.Windows.Forms.Label
    Friend WithEvents Panel26 As System.Windows.Forms.Panel
    Friend WithEvents PictureBoxInOut238 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxInOut237 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxInOut236 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxInOut235 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxInOut234 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxInOut233 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxInOut232 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxInOut231 As System.Windows.Forms.PictureBox
    Friend WithEvents ComboBoxTrigger23 As System.Windows.Forms.ComboBox
    Friend WithEvents LabelPriority23 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxInput23 As System.Windows.Forms.ComboBox
    Friend WithEvents LabelEventNo23 As System.Windows.Forms.Label
    Friend WithEvents PictureBoxInOut097 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxInOut245 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxInOut244 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxInOut242 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxInOut096 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxInOut243 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxInOut241 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxInOut095 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxInOut094 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxInOut093 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxInOut092 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxInOut091 As System.Windows.Forms.PictureBox
    Friend WithEvents ComboBoxTrigger9 As System.Windows.Forms.ComboBox
    Friend WithEvents LabelPriority9 As System.Windows.Forms.Label
    Friend WithEvents PictureBoxInOut228 As System.Windows.Forms.PictureBox

End Class
