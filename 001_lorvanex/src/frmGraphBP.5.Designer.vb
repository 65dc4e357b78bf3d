Partial Class frmGraphBP
    Inherits System.Windows.Forms.Form

    Friend WithEvents PictBoxIHM27 As System.Windows.Forms.PictureBox
    Friend WithEvents PictBoxIHM28 As System.Windows.Forms.PictureBox
    Friend WithEvents PictBoxIHM29 As System.Windows.Forms.PictureBox
    Friend WithEvents PictBoxIHM30 As System.Windows.Forms.PictureBox
    Friend WithEvents PictBoxIHM31 As System.Windows.Forms.PictureBox
    Friend WithEvents PictBoxIHY1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictBoxIHY2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictBoxIHY3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictBoxIHY4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictBoxIHY5 As System.Windows.Forms.PictureBox
    Friend WithEvents PictBoxIHY6 As System.Windows.Forms.PictureBox
    Friend WithEvents PictBoxIHY7 As System.Windows.Forms.PictureBox
    Friend WithEvents PictBoxIHY8 As System.Windows.Forms.PictureBox
    Friend WithEvents PictBoxIHY9 As System.Windows.Forms.PictureBox
    Friend WithEvents PictBoxIHY10 As System.Windows.Forms.PictureBox
    Friend WithEvents PictBoxIHY11 As System.Windows.Forms.PictureBox
    Friend WithEvents PictBoxIHY12 As System.Windows.Forms.PictureBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents pbCommentBG As System.Windows.Forms.PictureBox

End Class
