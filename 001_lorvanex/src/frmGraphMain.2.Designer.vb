Option Strict Off
Option Explicit On
Partial Public Class frmGraphMain
    Inherits System.Windows.Forms.Form
#Region "Windows フォーム デザイナで生成されたコード "
    Friend WithEvents mnPreW As System.Windows.Forms.MenuItem
    Friend WithEvents mnNextW As System.Windows.Forms.MenuItem
    Friend WithEvents mnPreM As System.Windows.Forms.MenuItem
    Friend WithEvents mnNextM As System.Windows.Forms.MenuItem
    Friend WithEvents mnPreY As System.Windows.Forms.MenuItem
    Friend WithEvents mnNextY As System.Windows.Forms.MenuItem
    Friend WithEvents mnPreD As System.Windows.Forms.MenuItem
    Friend WithEvents mnNextD As System.Windows.Forms.MenuItem
    Friend WithEvents mnLine1 As System.Windows.Forms.MenuItem
    Friend WithEvents mnLine2 As System.Windows.Forms.MenuItem
    Friend WithEvents mnNPGrpW4 As System.Windows.Forms.MenuItem
    Friend WithEvents mnNPGrpW5 As System.Windows.Forms.MenuItem
    Friend WithEvents mnNPGrpM1 As System.Windows.Forms.MenuItem
    Friend WithEvents mnNPGrpM2 As System.Windows.Forms.MenuItem
    Friend WithEvents mnNPGrpM3 As System.Windows.Forms.MenuItem
    Friend WithEvents mnNPGrpM4 As System.Windows.Forms.MenuItem
    Friend WithEvents mnNPGrpM5 As System.Windows.Forms.MenuItem
    Friend WithEvents mnNPGrpY1 As System.Windows.Forms.MenuItem
    Friend WithEvents mnNPGrpY2 As System.Windows.Forms.MenuItem
    Friend WithEvents mnNPGrpY3 As System.Windows.Forms.MenuItem
    Friend WithEvents mnNPGrpY4 As System.Windows.Forms.MenuItem
    Friend WithEvents mnNPGrpY5 As System.Windows.Forms.MenuItem
    Friend WithEvents mnNPGrpW3 As System.Windows.Forms.MenuItem
    Friend WithEvents mnNPGrpW2 As System.Windows.Forms.MenuItem
    Friend WithEvents mnLatest1 As System.Windows.Forms.MenuItem
    Friend WithEvents mnLatest2 As System.Windows.Forms.MenuItem
    Friend WithEvents mnLatest3 As System.Windows.Forms.MenuItem
    Friend WithEvents mnLatest4 As System.Windows.Forms.MenuItem
    Friend WithEvents mnNextT As System.Windows.Forms.MenuItem
    Friend WithEvents mnPreT As System.Windows.Forms.MenuItem
    Friend WithEvents mnLatest5 As System.Windows.Forms.MenuItem
    Friend WithEvents mnCsvImport As System.Windows.Forms.MenuItem
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PageSetupDialog1 As System.Windows.Forms.PageSetupDialog
    Friend WithEvents mnPrintSetup As System.Windows.Forms.MenuItem
    Friend WithEvents mnOption As System.Windows.Forms.MenuItem
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents mnBPGrpM4 As System.Windows.Forms.MenuItem
    Friend WithEvents mnBPGrpY4 As System.Windows.Forms.MenuItem
    Friend WithEvents mnOpBp1 As System.Windows.Forms.MenuItem
    Friend WithEvents mnOpNp1 As System.Windows.Forms.MenuItem
    Friend WithEvents mnOpNp2 As System.Windows.Forms.MenuItem
    Friend WithEvents mnOpNp3 As System.Windows.Forms.MenuItem
    Friend WithEvents mnOpBp2 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents mnDownload As System.Windows.Forms.MenuItem
    Friend WithEvents mnBPGrpW2 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
#End Region
End Class
