Partial Class BuS
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
    Friend WithEvents PB26 As System.Windows.Forms.PictureBox
    Friend WithEvents PB25 As System.Windows.Forms.PictureBox
    Friend WithEvents PB24 As System.Windows.Forms.PictureBox
    Friend WithEvents PB23 As System.Windows.Forms.PictureBox
    Friend WithEvents PB22 As System.Windows.Forms.PictureBox
    Friend WithEvents PB21 As System.Windows.Forms.PictureBox
    Friend WithEvents PB20 As System.Windows.Forms.PictureBox

    Friend WithEvents PB19 As System.Windows.Forms.PictureBox
    Friend WithEvents PB18 As System.Windows.Forms.PictureBox

    Friend WithEvents PB17 As System.Windows.Forms.PictureBox
    Friend WithEvents PB16 As System.Windows.Forms.PictureBox
    Friend WithEvents PB15 As System.Windows.Forms.PictureBox
    Friend WithEvents PB14 As System.Windows.Forms.PictureBox
    Friend WithEvents PB13 As System.Windows.Forms.PictureBox
    Friend WithEvents PB12 As System.Windows.Forms.PictureBox
    Friend WithEvents PB11 As System.Windows.Forms.PictureBox
    Friend WithEvents PB10 As System.Windows.Forms.PictureBox
    Friend WithEvents PB9 As System.Windows.Forms.PictureBox
    Friend WithEvents PB8 As System.Windows.Forms.PictureBox
    Friend WithEvents PB7 As System.Windows.Forms.PictureBox
    Friend WithEvents PB6 As System.Windows.Forms.PictureBox
    Friend WithEvents PB5 As System.Windows.Forms.PictureBox

#End Region
End Class
