Partial Class frmGraphBP
    Inherits System.Windows.Forms.Form

    Friend WithEvents btnNext As System.Windows.Forms.Label
    Friend WithEvents btnMost As System.Windows.Forms.Label
    Friend WithEvents panelHendo As System.Windows.Forms.Panel
    Friend WithEvents panelMe As System.Windows.Forms.Panel
    Friend WithEvents PictureBox17 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox16 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox15 As System.Windows.Forms.PictureBox
    Friend WithEvents panelHindo As System.Windows.Forms.Panel
    Friend WithEvents btnInput As System.Windows.Forms.ImageList
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents btnClose As System.Windows.Forms.ImageList
    Friend WithEvents btnSearch As System.Windows.Forms.ImageList
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents lblBPY1 As System.Windows.Forms.Label
    Friend WithEvents lblBPY2 As System.Windows.Forms.Label
    Friend WithEvents lblBPY3 As System.Windows.Forms.Label
    Friend WithEvents lblBPY4 As System.Windows.Forms.Label
    Friend WithEvents lblBPY5 As System.Windows.Forms.Label
    Friend WithEvents lblBPY6 As System.Windows.Forms.Label
    Friend WithEvents lblWX1 As System.Windows.Forms.Label
    Friend WithEvents lblWX2 As System.Windows.Forms.Label
    Friend WithEvents lblWX3 As System.Windows.Forms.Label
    Friend WithEvents lblWX4 As System.Windows.Forms.Label
    Friend WithEvents lblWX5 As System.Windows.Forms.Label
    Friend WithEvents lblWX6 As System.Windows.Forms.Label
    Friend WithEvents lblWX7 As System.Windows.Forms.Label
    Friend WithEvents PictureBoxScale As System.Windows.Forms.PictureBox
    Friend WithEvents lblMX1 As System.Windows.Forms.Label
    Friend WithEvents lblMX2 As System.Windows.Forms.Label
    Friend WithEvents lblMX31 As System.Windows.Forms.Label
    Friend WithEvents lblMX3 As System.Windows.Forms.Label
    Friend WithEvents lblMX4 As System.Windows.Forms.Label
    Friend WithEvents lblMX5 As System.Windows.Forms.Label
    Friend WithEvents lblMX6 As System.Windows.Forms.Label
    Friend WithEvents lblMX7 As System.Windows.Forms.Label
    Friend WithEvents lblMX8 As System.Windows.Forms.Label
    Friend WithEvents lblMX9 As System.Windows.Forms.Label
    Friend WithEvents lblMX10 As System.Windows.Forms.Label
    Friend WithEvents lblMX11 As System.Windows.Forms.Label
    Friend WithEvents lblMX12 As System.Windows.Forms.Label
End Class
