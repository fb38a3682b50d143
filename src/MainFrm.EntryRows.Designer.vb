Partial Class MainFrm
    Inherits System.Windows.Forms.Form

    Friend WithEvents c21 As System.Windows.Forms.PictureBox
    Friend WithEvents c20 As System.Windows.Forms.PictureBox
    Friend WithEvents c19 As System.Windows.Forms.PictureBox
    Friend WithEvents g6 As System.Windows.Forms.PictureBox
    Friend WithEvents g5 As System.Windows.Forms.PictureBox
    Friend WithEvents g4 As System.Windows.Forms.PictureBox
    Friend WithEvents g3 As System.Windows.Forms.PictureBox
    Friend WithEvents g2 As System.Windows.Forms.PictureBox
    Friend WithEvents g1 As System.Windows.Forms.PictureBox
    Friend WithEvents r6 As System.Windows.Forms.PictureBox
    Friend WithEvents r5 As System.Windows.Forms.PictureBox
    Friend WithEvents r4 As System.Windows.Forms.PictureBox
    Friend WithEvents r3 As System.Windows.Forms.PictureBox
    Friend WithEvents r2 As System.Windows.Forms.PictureBox
    Friend WithEvents r1 As System.Windows.Forms.PictureBox
End Class
