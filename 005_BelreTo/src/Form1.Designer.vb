Partial Class Form1
    Inherits System.Windows.Forms.Form

    Friend WithEvents Button16 As System.Windows.Forms.Button
    Friend WithEvents tp_reg As System.Windows.Forms.TabPage
    Friend WithEvents reg3 As System.Windows.Forms.Label
    Friend WithEvents reg2 As System.Windows.Forms.Label
    Friend WithEvents reg4 As System.Windows.Forms.Label
    Friend WithEvents reg1 As System.Windows.Forms.Label
    Friend WithEvents PB14 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox14 As System.Windows.Forms.PictureBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
End Class
