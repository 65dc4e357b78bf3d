Partial Class frmGraphNP
    Inherits System.Windows.Forms.Form

End Class
