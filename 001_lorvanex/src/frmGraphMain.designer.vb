Partial Class frmGraphMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents btnIcon2 As System.Windows.Forms.Label
    Friend WithEvents btnIcon3 As System.Windows.Forms.Label
    Friend WithEvents btnIcon4 As System.Windows.Forms.Label
    Friend WithEvents btnIcon6 As System.Windows.Forms.Label
    Friend WithEvents btnIcon5 As System.Windows.Forms.Label
    Friend WithEvents iconReport As System.Windows.Forms.ImageList
    Friend WithEvents imgPopup As System.Windows.Forms.ImageList
    Friend WithEvents btnAppIcon3 As System.Windows.Forms.Label
    Friend WithEvents btnAppIcon2 As System.Windows.Forms.Label
    Friend WithEvents btnAppIcon1 As System.Windows.Forms.Label
    Friend WithEvents panelAppSel As System.Windows.Forms.Panel
    Friend WithEvents btnAppIcon4 As System.Windows.Forms.Label
    Friend WithEvents menuFile As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem21 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem23 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem24 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem25 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem26 As System.Windows.Forms.MenuItem
    Friend WithEvents mnNPDay As System.Windows.Forms.MenuItem
    Friend WithEvents mnBPTotal As System.Windows.Forms.MenuItem
    Friend WithEvents mnBPDataList As System.Windows.Forms.MenuItem
    Friend WithEvents mnBPGrpW1 As System.Windows.Forms.MenuItem
    Friend WithEvents mnBPGrpW3 As System.Windows.Forms.MenuItem
    Friend WithEvents mnBPGrpM1 As System.Windows.Forms.MenuItem
    Friend WithEvents mnBPGrpM2 As System.Windows.Forms.MenuItem
    Friend WithEvents mnBPGrpM3 As System.Windows.Forms.MenuItem
    Friend WithEvents mnBPGrpY1 As System.Windows.Forms.MenuItem
    Friend WithEvents mnBPGrpY2 As System.Windows.Forms.MenuItem
    Friend WithEvents mnBPGrpY3 As System.Windows.Forms.MenuItem
    Friend WithEvents mnNPGrpW1 As System.Windows.Forms.MenuItem
    Friend WithEvents mnBPNPWeek As System.Windows.Forms.MenuItem
    Friend WithEvents mnBPNPMonth As System.Windows.Forms.MenuItem
    Friend WithEvents mnBPNPYear As System.Windows.Forms.MenuItem
    Friend WithEvents mnBPWeek As System.Windows.Forms.MenuItem
    Friend WithEvents mnBPMonth As System.Windows.Forms.MenuItem
    Friend WithEvents mnBPYear As System.Windows.Forms.MenuItem
    Friend WithEvents mnNPWeek As System.Windows.Forms.MenuItem
    Friend WithEvents mnNPMonth As System.Windows.Forms.MenuItem
    Friend WithEvents mnNPYear As System.Windows.Forms.MenuItem
    Friend WithEvents mnNPTotal As System.Windows.Forms.MenuItem
    Friend WithEvents menuDisplay As System.Windows.Forms.MenuItem
End Class
