Partial Class FCrisAnimaux
    Inherits System.Windows.Forms.Form

    Friend WithEvents Image82 As System.Windows.Forms.PictureBox
    Friend WithEvents Image83 As System.Windows.Forms.PictureBox
    Friend WithEvents Image84 As System.Windows.Forms.PictureBox
    Friend WithEvents Image85 As System.Windows.Forms.PictureBox
    Friend WithEvents Image86 As System.Windows.Forms.PictureBox
    Friend WithEvents Image87 As System.Windows.Forms.PictureBox
    Friend WithEvents Image88 As System.Windows.Forms.PictureBox
    Friend WithEvents Image89 As System.Windows.Forms.PictureBox
    Friend WithEvents Image90 As System.Windows.Forms.PictureBox
    Friend WithEvents Image91 As System.Windows.Forms.PictureBox
    Friend WithEvents Image92 As System.Windows.Forms.PictureBox
    Friend WithEvents Image93 As System.Windows.Forms.PictureBox
    Friend WithEvents Image94 As System.Windows.Forms.PictureBox
End Class
