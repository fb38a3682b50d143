Partial Class MainFrm
    Inherits System.Windows.Forms.Form

    Friend WithEvents c7 As System.Windows.Forms.PictureBox
    Friend WithEvents c8 As System.Windows.Forms.PictureBox
    Friend WithEvents c9 As System.Windows.Forms.PictureBox
    Friend WithEvents c10 As System.Windows.Forms.PictureBox
    Friend WithEvents c11 As System.Windows.Forms.PictureBox
    Friend WithEvents c12 As System.Windows.Forms.PictureBox
    Friend WithEvents c18 As System.Windows.Forms.PictureBox
    Friend WithEvents c17 As System.Windows.Forms.PictureBox
    Friend WithEvents c16 As System.Windows.Forms.PictureBox
    Friend WithEvents c15 As System.Windows.Forms.PictureBox
    Friend WithEvents c14 As System.Windows.Forms.PictureBox
    Friend WithEvents c13 As System.Windows.Forms.PictureBox
    Friend WithEvents c24 As System.Windows.Forms.PictureBox
    Friend WithEvents c23 As System.Windows.Forms.PictureBox
    Friend WithEvents c22 As System.Windows.Forms.PictureBox
End Class
