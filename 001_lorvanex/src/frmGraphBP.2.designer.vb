Partial Class frmGraphBP
    Inherits System.Windows.Forms.Form

    Friend WithEvents lblMX13 As System.Windows.Forms.Label
    Friend WithEvents lblMX14 As System.Windows.Forms.Label
    Friend WithEvents lblMX15 As System.Windows.Forms.Label
    Friend WithEvents lblMX16 As System.Windows.Forms.Label
    Friend WithEvents lblMX17 As System.Windows.Forms.Label
    Friend WithEvents lblMX18 As System.Windows.Forms.Label
    Friend WithEvents lblMX19 As System.Windows.Forms.Label
    Friend WithEvents lblMX20 As System.Windows.Forms.Label
    Friend WithEvents lblMX21 As System.Windows.Forms.Label
    Friend WithEvents lblMX22 As System.Windows.Forms.Label
    Friend WithEvents lblMX23 As System.Windows.Forms.Label
    Friend WithEvents lblMX24 As System.Windows.Forms.Label
    Friend WithEvents lblMX25 As System.Windows.Forms.Label
    Friend WithEvents lblMX26 As System.Windows.Forms.Label
    Friend WithEvents lblMX27 As System.Windows.Forms.Label
    Friend WithEvents lblMX28 As System.Windows.Forms.Label
    Friend WithEvents lblMX29 As System.Windows.Forms.Label
    Friend WithEvents lblMX30 As System.Windows.Forms.Label
    Friend WithEvents lblYX1 As System.Windows.Forms.Label
    Friend WithEvents lblYX2 As System.Windows.Forms.Label
    Friend WithEvents lblYX12 As System.Windows.Forms.Label
    Friend WithEvents lblYX3 As System.Windows.Forms.Label
    Friend WithEvents lblYX4 As System.Windows.Forms.Label
    Friend WithEvents lblYX5 As System.Windows.Forms.Label
    Friend WithEvents lblYX6 As System.Windows.Forms.Label
    Friend WithEvents lblYX7 As System.Windows.Forms.Label
    Friend WithEvents lblYX8 As System.Windows.Forms.Label
    Friend WithEvents lblYX9 As System.Windows.Forms.Label
    Friend WithEvents lblYX10 As System.Windows.Forms.Label
    Friend WithEvents lblYX11 As System.Windows.Forms.Label
    Friend WithEvents lblAX1 As System.Windows.Forms.Label
    Friend WithEvents lblAX2 As System.Windows.Forms.Label
    Friend WithEvents lblPLSY2 As System.Windows.Forms.Label
    Friend WithEvents lblPLSY1 As System.Windows.Forms.Label
    Friend WithEvents lblPLSY5 As System.Windows.Forms.Label
    Friend WithEvents lblPLSY4 As System.Windows.Forms.Label
    Friend WithEvents lblPLSY3 As System.Windows.Forms.Label
    Friend WithEvents PictureBoxPulseScale As System.Windows.Forms.PictureBox

End Class
