Partial Class frmUserManagement
    Inherits System.Windows.Forms.Form

    Friend WithEvents txtMemo1 As System.Windows.Forms.TextBox
    Friend WithEvents lblSearchMemo1 As System.Windows.Forms.Label
    Friend WithEvents txtUserName As System.Windows.Forms.TextBox
    Friend WithEvents lblSearchUser As System.Windows.Forms.Label
    Friend WithEvents barSearch1 As System.Windows.Forms.Button
    Friend WithEvents lblSearchTitle As System.Windows.Forms.Label
    Friend WithEvents barSearchTop As System.Windows.Forms.Button
    Friend WithEvents MenuItem7 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem10 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem12 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem13 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem14 As System.Windows.Forms.MenuItem
    Friend WithEvents mnAdd As System.Windows.Forms.MenuItem
    Friend WithEvents mnEdit As System.Windows.Forms.MenuItem
    Friend WithEvents mnDelete As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem5 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem6 As System.Windows.Forms.MenuItem
    Friend WithEvents iconImgCSV As System.Windows.Forms.ImageList
    Friend WithEvents btnIcon7 As System.Windows.Forms.Label
    Friend WithEvents CloseTimer As System.Windows.Forms.Timer
    Friend WithEvents mnCsvImport As System.Windows.Forms.MenuItem
    Friend WithEvents mnCsv As System.Windows.Forms.MenuItem
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
End Class
