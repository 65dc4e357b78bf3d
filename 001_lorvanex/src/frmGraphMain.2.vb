Partial Public Class frmGraphMain
    Inherits System.Windows.Forms.Form
#Region " Windows Form Designer generated code "
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmGraphMain))
        Me.gmMenu = New System.Windows.Forms.MainMenu
        Me.menuFile = New System.Windows.Forms.MenuItem
        Me.mnCsvImport = New System.Windows.Forms.MenuItem
        Me.MenuItem21 = New System.Windows.Forms.MenuItem
        Me.MenuItem23 = New System.Windows.Forms.MenuItem
        Me.MenuItem24 = New System.Windows.Forms.MenuItem
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.mnDownload = New System.Windows.Forms.MenuItem
        Me.MenuItem7 = New System.Windows.Forms.MenuItem
        Me.mnPrintSetup = New System.Windows.Forms.MenuItem
        Me.MenuItem6 = New System.Windows.Forms.MenuItem
        Me.MenuItem25 = New System.Windows.Forms.MenuItem
        Me.MenuItem26 = New System.Windows.Forms.MenuItem
        Me.MenuItem8 = New System.Windows.Forms.MenuItem
        Me.MenuItem9 = New System.Windows.Forms.MenuItem
        Me.menuDisplay = New System.Windows.Forms.MenuItem
        Me.mnBPWeek = New System.Windows.Forms.MenuItem
        Me.mnBPGrpW1 = New System.Windows.Forms.MenuItem
        Me.mnBPGrpW2 = New System.Windows.Forms.MenuItem
        Me.mnBPGrpW3 = New System.Windows.Forms.MenuItem
        Me.mnBPMonth = New System.Windows.Forms.MenuItem
        Me.mnBPGrpM1 = New System.Windows.Forms.MenuItem
        Me.mnBPGrpM2 = New System.Windows.Forms.MenuItem
        Me.mnBPGrpM3 = New System.Windows.Forms.MenuItem
        Me.mnBPGrpM4 = New System.Windows.Forms.MenuItem
        Me.mnBPYear = New System.Windows.Forms.MenuItem
        Me.mnBPGrpY1 = New System.Windows.Forms.MenuItem
        Me.mnBPGrpY2 = New System.Windows.Forms.MenuItem
        Me.mnBPGrpY3 = New System.Windows.Forms.MenuItem
        Me.mnBPGrpY4 = New System.Windows.Forms.MenuItem
        Me.mnBPTotal = New System.Windows.Forms.MenuItem
        Me.mnNPDay = New System.Windows.Forms.MenuItem
        Me.mnNPWeek = New System.Windows.Forms.MenuItem
        Me.mnNPGrpW1 = New System.Windows.Forms.MenuItem
        Me.mnNPGrpW2 = New System.Windows.Forms.MenuItem
        Me.mnNPGrpW3 = New System.Windows.Forms.MenuItem
        Me.mnNPGrpW4 = New System.Windows.Forms.MenuItem
        Me.mnNPGrpW5 = New System.Windows.Forms.MenuItem
        Me.mnNPMonth = New System.Windows.Forms.MenuItem
        Me.mnNPGrpM1 = New System.Windows.Forms.MenuItem
        Me.mnNPGrpM2 = New System.Windows.Forms.MenuItem
        Me.mnNPGrpM3 = New System.Windows.Forms.MenuItem
        Me.mnNPGrpM4 = New System.Windows.Forms.MenuItem
        Me.mnNPGrpM5 = New System.Windows.Forms.MenuItem
        Me.mnNPYear = New System.Windows.Forms.MenuItem
        Me.mnNPGrpY1 = New System.Windows.Forms.MenuItem
        Me.mnNPGrpY2 = New System.Windows.Forms.MenuItem
        Me.mnNPGrpY3 = New System.Windows.Forms.MenuItem
        Me.mnNPGrpY4 = New System.Windows.Forms.MenuItem
        Me.mnNPGrpY5 = New System.Windows.Forms.MenuItem
        Me.mnNPTotal = New System.Windows.Forms.MenuItem
        Me.mnBPNPWeek = New System.Windows.Forms.MenuItem
        Me.mnBPNPMonth = New System.Windows.Forms.MenuItem
        Me.mnBPNPYear = New System.Windows.Forms.MenuItem
        Me.mnLine1 = New System.Windows.Forms.MenuItem
        Me.mnBPDataList = New System.Windows.Forms.MenuItem
        Me.mnLine2 = New System.Windows.Forms.MenuItem
        Me.mnPreD = New System.Windows.Forms.MenuItem
        Me.mnNextD = New System.Windows.Forms.MenuItem
        Me.mnPreW = New System.Windows.Forms.MenuItem
        Me.mnNextW = New System.Windows.Forms.MenuItem
        Me.mnPreM = New System.Windows.Forms.MenuItem
        Me.mnNextM = New System.Windows.Forms.MenuItem
        Me.mnPreY = New System.Windows.Forms.MenuItem
        Me.mnNextY = New System.Windows.Forms.MenuItem
        Me.mnPreT = New System.Windows.Forms.MenuItem
        Me.mnNextT = New System.Windows.Forms.MenuItem
        Me.mnLatest1 = New System.Windows.Forms.MenuItem
        Me.mnLatest2 = New System.Windows.Forms.MenuItem
        Me.mnLatest3 = New System.Windows.Forms.MenuItem
        Me.mnLatest4 = New System.Windows.Forms.MenuItem
        Me.mnLatest5 = New System.Windows.Forms.MenuItem
        Me.mnOption = New System.Windows.Forms.MenuItem
        Me.mnOpBp1 = New System.Windows.Forms.MenuItem
        Me.mnOpBp2 = New System.Windows.Forms.MenuItem
        Me.mnOpNp1 = New System.Windows.Forms.MenuItem
        Me.mnOpNp2 = New System.Windows.Forms.MenuItem
        Me.mnOpNp3 = New System.Windows.Forms.MenuItem
        Me.MenuItem4 = New System.Windows.Forms.MenuItem
        Me.MenuItem19 = New System.Windows.Forms.MenuItem
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.MenuItem20 = New System.Windows.Forms.MenuItem
        Me.pboxTop = New System.Windows.Forms.PictureBox
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.graphPanel1 = New System.Windows.Forms.Panel
        Me.iconCapture = New System.Windows.Forms.ImageList(Me.components)
        Me.btnIcon1 = New System.Windows.Forms.Label
        Me.iconPrint = New System.Windows.Forms.ImageList(Me.components)
        Me.iconOption = New System.Windows.Forms.ImageList(Me.components)
        Me.iconCSVdata = New System.Windows.Forms.ImageList(Me.components)
        Me.btnIcon2 = New System.Windows.Forms.Label
        Me.btnIcon3 = New System.Windows.Forms.Label
        Me.btnIcon4 = New System.Windows.Forms.Label
        Me.btnChgScreens = New System.Windows.Forms.ImageList(Me.components)
        Me.btnIcon6 = New System.Windows.Forms.Label
        Me.lblUserName_Label = New System.Windows.Forms.Label
        Me.lblMemo1_Label = New System.Windows.Forms.Label
        Me.lblMemo2_Label = New System.Windows.Forms.Label
        Me.lblUserName = New System.Windows.Forms.Label
        Me.lblMemo1 = New System.Windows.Forms.Label
        Me.lblMemo2 = New System.Windows.Forms.Label
        Me.btnIcon5 = New System.Windows.Forms.Label
        Me.iconReport = New System.Windows.Forms.ImageList(Me.components)
        Me.panelAppSel = New System.Windows.Forms.Panel
        Me.btnAppIcon4 = New System.Windows.Forms.Label
        Me.imgPopup = New System.Windows.Forms.ImageList(Me.components)
        Me.btnAppIcon3 = New System.Windows.Forms.Label
        Me.btnAppIcon2 = New System.Windows.Forms.Label
        Me.btnAppIcon1 = New System.Windows.Forms.Label
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        Me.PageSetupDialog1 = New System.Windows.Forms.PageSetupDialog
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.panelAppSel.SuspendLayout()
        Me.SuspendLayout()
        '
        'gmMenu
        '
        Me.gmMenu.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.menuFile, Me.menuDisplay, Me.mnOption, Me.MenuItem4})
        Me.gmMenu.RightToLeft = CType(resources.GetObject("gmMenu.RightToLeft"), System.Windows.Forms.RightToLeft)
        '
        'menuFile
        '
        Me.menuFile.Enabled = CType(resources.GetObject("menuFile.Enabled"), Boolean)
        Me.menuFile.Index = 0
        Me.menuFile.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnCsvImport, Me.MenuItem21, Me.MenuItem1, Me.mnDownload, Me.MenuItem7, Me.mnPrintSetup, Me.MenuItem6, Me.MenuItem8, Me.MenuItem9})
        Me.menuFile.Shortcut = CType(resources.GetObject("menuFile.Shortcut"), System.Windows.Forms.Shortcut)
        Me.menuFile.ShowShortcut = CType(resources.GetObject("menuFile.ShowShortcut"), Boolean)
        Me.menuFile.Text = resources.GetString("menuFile.Text")
        Me.menuFile.Visible = CType(resources.GetObject("menuFile.Visible"), Boolean)
        '
        'mnCsvImport
        '
        Me.mnCsvImport.Enabled = CType(resources.GetObject("mnCsvImport.Enabled"), Boolean)
        Me.mnCsvImport.Index = 0
        Me.mnCsvImport.Shortcut = CType(resources.GetObject("mnCsvImport.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnCsvImport.ShowShortcut = CType(resources.GetObject("mnCsvImport.ShowShortcut"), Boolean)
        Me.mnCsvImport.Text = resources.GetString("mnCsvImport.Text")
        Me.mnCsvImport.Visible = CType(resources.GetObject("mnCsvImport.Visible"), Boolean)
        '
        'MenuItem21
        '
        Me.MenuItem21.Enabled = CType(resources.GetObject("MenuItem21.Enabled"), Boolean)
        Me.MenuItem21.Index = 1
        Me.MenuItem21.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem23, Me.MenuItem24})
        Me.MenuItem21.Shortcut = CType(resources.GetObject("MenuItem21.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItem21.ShowShortcut = CType(resources.GetObject("MenuItem21.ShowShortcut"), Boolean)
        Me.MenuItem21.Text = resources.GetString("MenuItem21.Text")
        Me.MenuItem21.Visible = CType(resources.GetObject("MenuItem21.Visible"), Boolean)
        '
        'MenuItem23
        '
        Me.MenuItem23.Enabled = CType(resources.GetObject("MenuItem23.Enabled"), Boolean)
        Me.MenuItem23.Index = 0
        Me.MenuItem23.Shortcut = CType(resources.GetObject("MenuItem23.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItem23.ShowShortcut = CType(resources.GetObject("MenuItem23.ShowShortcut"), Boolean)
        Me.MenuItem23.Text = resources.GetString("MenuItem23.Text")
        Me.MenuItem23.Visible = CType(resources.GetObject("MenuItem23.Visible"), Boolean)
        '
        'MenuItem24
        '
        Me.MenuItem24.Enabled = CType(resources.GetObject("MenuItem24.Enabled"), Boolean)
        Me.MenuItem24.Index = 1
        Me.MenuItem24.Shortcut = CType(resources.GetObject("MenuItem24.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItem24.ShowShortcut = CType(resources.GetObject("MenuItem24.ShowShortcut"), Boolean)
        Me.MenuItem24.Text = resources.GetString("MenuItem24.Text")
        Me.MenuItem24.Visible = CType(resources.GetObject("MenuItem24.Visible"), Boolean)
        '
        'MenuItem1
        '
        Me.MenuItem1.Enabled = CType(resources.GetObject("MenuItem1.Enabled"), Boolean)
        Me.MenuItem1.Index = 2
        Me.MenuItem1.Shortcut = CType(resources.GetObject("MenuItem1.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItem1.ShowShortcut = CType(resources.GetObject("MenuItem1.ShowShortcut"), Boolean)
        Me.MenuItem1.Text = resources.GetString("MenuItem1.Text")
        Me.MenuItem1.Visible = CType(resources.GetObject("MenuItem1.Visible"), Boolean)
        '
        'mnDownload
        '
        Me.mnDownload.Enabled = CType(resources.GetObject("mnDownload.Enabled"), Boolean)
        Me.mnDownload.Index = 3
        Me.mnDownload.Shortcut = CType(resources.GetObject("mnDownload.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnDownload.ShowShortcut = CType(resources.GetObject("mnDownload.ShowShortcut"), Boolean)
        Me.mnDownload.Text = resources.GetString("mnDownload.Text")
        Me.mnDownload.Visible = CType(resources.GetObject("mnDownload.Visible"), Boolean)
        '
        'MenuItem7
        '
        Me.MenuItem7.Enabled = CType(resources.GetObject("MenuItem7.Enabled"), Boolean)
        Me.MenuItem7.Index = 4
        Me.MenuItem7.Shortcut = CType(resources.GetObject("MenuItem7.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItem7.ShowShortcut = CType(resources.GetObject("MenuItem7.ShowShortcut"), Boolean)
        Me.MenuItem7.Text = resources.GetString("MenuItem7.Text")
        Me.MenuItem7.Visible = CType(resources.GetObject("MenuItem7.Visible"), Boolean)
        '
        'mnPrintSetup
        '
        Me.mnPrintSetup.Enabled = CType(resources.GetObject("mnPrintSetup.Enabled"), Boolean)
        Me.mnPrintSetup.Index = 5
        Me.mnPrintSetup.Shortcut = CType(resources.GetObject("mnPrintSetup.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnPrintSetup.ShowShortcut = CType(resources.GetObject("mnPrintSetup.ShowShortcut"), Boolean)
        Me.mnPrintSetup.Text = resources.GetString("mnPrintSetup.Text")
        Me.mnPrintSetup.Visible = CType(resources.GetObject("mnPrintSetup.Visible"), Boolean)
        '
        'MenuItem6
        '
        Me.MenuItem6.Enabled = CType(resources.GetObject("MenuItem6.Enabled"), Boolean)
        Me.MenuItem6.Index = 6
        Me.MenuItem6.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem25, Me.MenuItem26})
        Me.MenuItem6.Shortcut = CType(resources.GetObject("MenuItem6.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItem6.ShowShortcut = CType(resources.GetObject("MenuItem6.ShowShortcut"), Boolean)
        Me.MenuItem6.Text = resources.GetString("MenuItem6.Text")
        Me.MenuItem6.Visible = CType(resources.GetObject("MenuItem6.Visible"), Boolean)
        '
        'MenuItem25
        '
        Me.MenuItem25.Enabled = CType(resources.GetObject("MenuItem25.Enabled"), Boolean)
        Me.MenuItem25.Index = 0
        Me.MenuItem25.Shortcut = CType(resources.GetObject("MenuItem25.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItem25.ShowShortcut = CType(resources.GetObject("MenuItem25.ShowShortcut"), Boolean)
        Me.MenuItem25.Text = resources.GetString("MenuItem25.Text")
        Me.MenuItem25.Visible = CType(resources.GetObject("MenuItem25.Visible"), Boolean)
        '
        'MenuItem26
        '
        Me.MenuItem26.Enabled = CType(resources.GetObject("MenuItem26.Enabled"), Boolean)
        Me.MenuItem26.Index = 1
        Me.MenuItem26.Shortcut = CType(resources.GetObject("MenuItem26.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItem26.ShowShortcut = CType(resources.GetObject("MenuItem26.ShowShortcut"), Boolean)
        Me.MenuItem26.Text = resources.GetString("MenuItem26.Text")
        Me.MenuItem26.Visible = CType(resources.GetObject("MenuItem26.Visible"), Boolean)
        '
        'MenuItem8
        '
        Me.MenuItem8.Enabled = CType(resources.GetObject("MenuItem8.Enabled"), Boolean)
        Me.MenuItem8.Index = 7
        Me.MenuItem8.Shortcut = CType(resources.GetObject("MenuItem8.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItem8.ShowShortcut = CType(resources.GetObject("MenuItem8.ShowShortcut"), Boolean)
        Me.MenuItem8.Text = resources.GetString("MenuItem8.Text")
        Me.MenuItem8.Visible = CType(resources.GetObject("MenuItem8.Visible"), Boolean)
        '
        'MenuItem9
        '
        Me.MenuItem9.Enabled = CType(resources.GetObject("MenuItem9.Enabled"), Boolean)
        Me.MenuItem9.Index = 8
        Me.MenuItem9.Shortcut = CType(resources.GetObject("MenuItem9.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItem9.ShowShortcut = CType(resources.GetObject("MenuItem9.ShowShortcut"), Boolean)
        Me.MenuItem9.Text = resources.GetString("MenuItem9.Text")
        Me.MenuItem9.Visible = CType(resources.GetObject("MenuItem9.Visible"), Boolean)
        '
        'menuDisplay
        '
        Me.menuDisplay.Enabled = CType(resources.GetObject("menuDisplay.Enabled"), Boolean)
        Me.menuDisplay.Index = 1
        Me.menuDisplay.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnBPWeek, Me.mnBPMonth, Me.mnBPYear, Me.mnBPTotal, Me.mnNPDay, Me.mnNPWeek, Me.mnNPMonth, Me.mnNPYear, Me.mnNPTotal, Me.mnBPNPWeek, Me.mnBPNPMonth, Me.mnBPNPYear, Me.mnLine1, Me.mnBPDataList, Me.mnLine2, Me.mnPreD, Me.mnNextD, Me.mnPreW, Me.mnNextW, Me.mnPreM, Me.mnNextM, Me.mnPreY, Me.mnNextY, Me.mnPreT, Me.mnNextT, Me.mnLatest1, Me.mnLatest2, Me.mnLatest3, Me.mnLatest4, Me.mnLatest5})
        Me.menuDisplay.Shortcut = CType(resources.GetObject("menuDisplay.Shortcut"), System.Windows.Forms.Shortcut)
        Me.menuDisplay.ShowShortcut = CType(resources.GetObject("menuDisplay.ShowShortcut"), Boolean)
        Me.menuDisplay.Text = resources.GetString("menuDisplay.Text")
        Me.menuDisplay.Visible = CType(resources.GetObject("menuDisplay.Visible"), Boolean)
        '
        'mnBPWeek
        '
        Me.mnBPWeek.Enabled = CType(resources.GetObject("mnBPWeek.Enabled"), Boolean)
        Me.mnBPWeek.Index = 0
        Me.mnBPWeek.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnBPGrpW1, Me.mnBPGrpW2, Me.mnBPGrpW3})
        Me.mnBPWeek.Shortcut = CType(resources.GetObject("mnBPWeek.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnBPWeek.ShowShortcut = CType(resources.GetObject("mnBPWeek.ShowShortcut"), Boolean)
        Me.mnBPWeek.Text = resources.GetString("mnBPWeek.Text")
        Me.mnBPWeek.Visible = CType(resources.GetObject("mnBPWeek.Visible"), Boolean)
        '
        'mnBPGrpW1
        '
        Me.mnBPGrpW1.Enabled = CType(resources.GetObject("mnBPGrpW1.Enabled"), Boolean)
        Me.mnBPGrpW1.Index = 0
        Me.mnBPGrpW1.Shortcut = CType(resources.GetObject("mnBPGrpW1.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnBPGrpW1.ShowShortcut = CType(resources.GetObject("mnBPGrpW1.ShowShortcut"), Boolean)
        Me.mnBPGrpW1.Text = resources.GetString("mnBPGrpW1.Text")
        Me.mnBPGrpW1.Visible = CType(resources.GetObject("mnBPGrpW1.Visible"), Boolean)
        '
        'mnBPGrpW2
        '
        Me.mnBPGrpW2.Enabled = CType(resources.GetObject("mnBPGrpW2.Enabled"), Boolean)
        Me.mnBPGrpW2.Index = 1
        Me.mnBPGrpW2.Shortcut = CType(resources.GetObject("mnBPGrpW2.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnBPGrpW2.ShowShortcut = CType(resources.GetObject("mnBPGrpW2.ShowShortcut"), Boolean)
        Me.mnBPGrpW2.Text = resources.GetString("mnBPGrpW2.Text")
        Me.mnBPGrpW2.Visible = CType(resources.GetObject("mnBPGrpW2.Visible"), Boolean)
        '
        'mnBPGrpW3
        '
        Me.mnBPGrpW3.Enabled = CType(resources.GetObject("mnBPGrpW3.Enabled"), Boolean)
        Me.mnBPGrpW3.Index = 2
        Me.mnBPGrpW3.Shortcut = CType(resources.GetObject("mnBPGrpW3.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnBPGrpW3.ShowShortcut = CType(resources.GetObject("mnBPGrpW3.ShowShortcut"), Boolean)
        Me.mnBPGrpW3.Text = resources.GetString("mnBPGrpW3.Text")
        Me.mnBPGrpW3.Visible = CType(resources.GetObject("mnBPGrpW3.Visible"), Boolean)
        '
        'mnBPMonth
        '
        Me.mnBPMonth.Enabled = CType(resources.GetObject("mnBPMonth.Enabled"), Boolean)
        Me.mnBPMonth.Index = 1
        Me.mnBPMonth.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnBPGrpM1, Me.mnBPGrpM2, Me.mnBPGrpM3, Me.mnBPGrpM4})
        Me.mnBPMonth.Shortcut = CType(resources.GetObject("mnBPMonth.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnBPMonth.ShowShortcut = CType(resources.GetObject("mnBPMonth.ShowShortcut"), Boolean)
        Me.mnBPMonth.Text = resources.GetString("mnBPMonth.Text")
        Me.mnBPMonth.Visible = CType(resources.GetObject("mnBPMonth.Visible"), Boolean)
        '
        'mnBPGrpM1
        '
        Me.mnBPGrpM1.Enabled = CType(resources.GetObject("mnBPGrpM1.Enabled"), Boolean)
        Me.mnBPGrpM1.Index = 0
        Me.mnBPGrpM1.Shortcut = CType(resources.GetObject("mnBPGrpM1.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnBPGrpM1.ShowShortcut = CType(resources.GetObject("mnBPGrpM1.ShowShortcut"), Boolean)
        Me.mnBPGrpM1.Text = resources.GetString("mnBPGrpM1.Text")
        Me.mnBPGrpM1.Visible = CType(resources.GetObject("mnBPGrpM1.Visible"), Boolean)
        '
        'mnBPGrpM2
        '
        Me.mnBPGrpM2.Enabled = CType(resources.GetObject("mnBPGrpM2.Enabled"), Boolean)
        Me.mnBPGrpM2.Index = 1
        Me.mnBPGrpM2.Shortcut = CType(resources.GetObject("mnBPGrpM2.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnBPGrpM2.ShowShortcut = CType(resources.GetObject("mnBPGrpM2.ShowShortcut"), Boolean)
        Me.mnBPGrpM2.Text = resources.GetString("mnBPGrpM2.Text")
        Me.mnBPGrpM2.Visible = CType(resources.GetObject("mnBPGrpM2.Visible"), Boolean)
        '
        'mnBPGrpM3
        '
        Me.mnBPGrpM3.Enabled = CType(resources.GetObject("mnBPGrpM3.Enabled"), Boolean)
        Me.mnBPGrpM3.Index = 2
        Me.mnBPGrpM3.Shortcut = CType(resources.GetObject("mnBPGrpM3.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnBPGrpM3.ShowShortcut = CType(resources.GetObject("mnBPGrpM3.ShowShortcut"), Boolean)
        Me.mnBPGrpM3.Text = resources.GetString("mnBPGrpM3.Text")
        Me.mnBPGrpM3.Visible = CType(resources.GetObject("mnBPGrpM3.Visible"), Boolean)
        '
        'mnBPGrpM4
        '
        Me.mnBPGrpM4.Enabled = CType(resources.GetObject("mnBPGrpM4.Enabled"), Boolean)
        Me.mnBPGrpM4.Index = 3
        Me.mnBPGrpM4.Shortcut = CType(resources.GetObject("mnBPGrpM4.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnBPGrpM4.ShowShortcut = CType(resources.GetObject("mnBPGrpM4.ShowShortcut"), Boolean)
        Me.mnBPGrpM4.Text = resources.GetString("mnBPGrpM4.Text")
        Me.mnBPGrpM4.Visible = CType(resources.GetObject("mnBPGrpM4.Visible"), Boolean)
        '
        'mnBPYear
        '
        Me.mnBPYear.Enabled = CType(resources.GetObject("mnBPYear.Enabled"), Boolean)
        Me.mnBPYear.Index = 2
        Me.mnBPYear.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnBPGrpY1, Me.mnBPGrpY2, Me.mnBPGrpY3, Me.mnBPGrpY4})
        Me.mnBPYear.Shortcut = CType(resources.GetObject("mnBPYear.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnBPYear.ShowShortcut = CType(resources.GetObject("mnBPYear.ShowShortcut"), Boolean)
        Me.mnBPYear.Text = resources.GetString("mnBPYear.Text")
        Me.mnBPYear.Visible = CType(resources.GetObject("mnBPYear.Visible"), Boolean)
        '
        'mnBPGrpY1
        '
        Me.mnBPGrpY1.Enabled = CType(resources.GetObject("mnBPGrpY1.Enabled"), Boolean)
        Me.mnBPGrpY1.Index = 0
        Me.mnBPGrpY1.Shortcut = CType(resources.GetObject("mnBPGrpY1.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnBPGrpY1.ShowShortcut = CType(resources.GetObject("mnBPGrpY1.ShowShortcut"), Boolean)
        Me.mnBPGrpY1.Text = resources.GetString("mnBPGrpY1.Text")
        Me.mnBPGrpY1.Visible = CType(resources.GetObject("mnBPGrpY1.Visible"), Boolean)
        '
        'mnBPGrpY2
        '
        Me.mnBPGrpY2.Enabled = CType(resources.GetObject("mnBPGrpY2.Enabled"), Boolean)
        Me.mnBPGrpY2.Index = 1
        Me.mnBPGrpY2.Shortcut = CType(resources.GetObject("mnBPGrpY2.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnBPGrpY2.ShowShortcut = CType(resources.GetObject("mnBPGrpY2.ShowShortcut"), Boolean)
        Me.mnBPGrpY2.Text = resources.GetString("mnBPGrpY2.Text")
        Me.mnBPGrpY2.Visible = CType(resources.GetObject("mnBPGrpY2.Visible"), Boolean)
        '
        'mnBPGrpY3
        '
        Me.mnBPGrpY3.Enabled = CType(resources.GetObject("mnBPGrpY3.Enabled"), Boolean)
        Me.mnBPGrpY3.Index = 2
        Me.mnBPGrpY3.Shortcut = CType(resources.GetObject("mnBPGrpY3.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnBPGrpY3.ShowShortcut = CType(resources.GetObject("mnBPGrpY3.ShowShortcut"), Boolean)
        Me.mnBPGrpY3.Text = resources.GetString("mnBPGrpY3.Text")
        Me.mnBPGrpY3.Visible = CType(resources.GetObject("mnBPGrpY3.Visible"), Boolean)
        '
        'mnBPGrpY4
        '
        Me.mnBPGrpY4.Enabled = CType(resources.GetObject("mnBPGrpY4.Enabled"), Boolean)
        Me.mnBPGrpY4.Index = 3
        Me.mnBPGrpY4.Shortcut = CType(resources.GetObject("mnBPGrpY4.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnBPGrpY4.ShowShortcut = CType(resources.GetObject("mnBPGrpY4.ShowShortcut"), Boolean)
        Me.mnBPGrpY4.Text = resources.GetString("mnBPGrpY4.Text")
        Me.mnBPGrpY4.Visible = CType(resources.GetObject("mnBPGrpY4.Visible"), Boolean)
        '
        'mnBPTotal
        '
        Me.mnBPTotal.Enabled = CType(resources.GetObject("mnBPTotal.Enabled"), Boolean)
        Me.mnBPTotal.Index = 3
        Me.mnBPTotal.Shortcut = CType(resources.GetObject("mnBPTotal.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnBPTotal.ShowShortcut = CType(resources.GetObject("mnBPTotal.ShowShortcut"), Boolean)
        Me.mnBPTotal.Text = resources.GetString("mnBPTotal.Text")
        Me.mnBPTotal.Visible = CType(resources.GetObject("mnBPTotal.Visible"), Boolean)
        '
        'mnNPDay
        '
        Me.mnNPDay.Enabled = CType(resources.GetObject("mnNPDay.Enabled"), Boolean)
        Me.mnNPDay.Index = 4
        Me.mnNPDay.Shortcut = CType(resources.GetObject("mnNPDay.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnNPDay.ShowShortcut = CType(resources.GetObject("mnNPDay.ShowShortcut"), Boolean)
        Me.mnNPDay.Text = resources.GetString("mnNPDay.Text")
        Me.mnNPDay.Visible = CType(resources.GetObject("mnNPDay.Visible"), Boolean)
        '
        'mnNPWeek
        '
        Me.mnNPWeek.Enabled = CType(resources.GetObject("mnNPWeek.Enabled"), Boolean)
        Me.mnNPWeek.Index = 5
        Me.mnNPWeek.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnNPGrpW1, Me.mnNPGrpW2, Me.mnNPGrpW3, Me.mnNPGrpW4, Me.mnNPGrpW5})
        Me.mnNPWeek.Shortcut = CType(resources.GetObject("mnNPWeek.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnNPWeek.ShowShortcut = CType(resources.GetObject("mnNPWeek.ShowShortcut"), Boolean)
        Me.mnNPWeek.Text = resources.GetString("mnNPWeek.Text")
        Me.mnNPWeek.Visible = CType(resources.GetObject("mnNPWeek.Visible"), Boolean)
        '
        'mnNPGrpW1
        '
        Me.mnNPGrpW1.Enabled = CType(resources.GetObject("mnNPGrpW1.Enabled"), Boolean)
        Me.mnNPGrpW1.Index = 0
        Me.mnNPGrpW1.Shortcut = CType(resources.GetObject("mnNPGrpW1.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnNPGrpW1.ShowShortcut = CType(resources.GetObject("mnNPGrpW1.ShowShortcut"), Boolean)
        Me.mnNPGrpW1.Text = resources.GetString("mnNPGrpW1.Text")
        Me.mnNPGrpW1.Visible = CType(resources.GetObject("mnNPGrpW1.Visible"), Boolean)
        '
        'mnNPGrpW2
        '
        Me.mnNPGrpW2.Enabled = CType(resources.GetObject("mnNPGrpW2.Enabled"), Boolean)
        Me.mnNPGrpW2.Index = 1
        Me.mnNPGrpW2.Shortcut = CType(resources.GetObject("mnNPGrpW2.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnNPGrpW2.ShowShortcut = CType(resources.GetObject("mnNPGrpW2.ShowShortcut"), Boolean)
        Me.mnNPGrpW2.Text = resources.GetString("mnNPGrpW2.Text")
        Me.mnNPGrpW2.Visible = CType(resources.GetObject("mnNPGrpW2.Visible"), Boolean)
        '
        'mnNPGrpW3
        '
        Me.mnNPGrpW3.Enabled = CType(resources.GetObject("mnNPGrpW3.Enabled"), Boolean)
        Me.mnNPGrpW3.Index = 2
        Me.mnNPGrpW3.Shortcut = CType(resources.GetObject("mnNPGrpW3.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnNPGrpW3.ShowShortcut = CType(resources.GetObject("mnNPGrpW3.ShowShortcut"), Boolean)
        Me.mnNPGrpW3.Text = resources.GetString("mnNPGrpW3.Text")
        Me.mnNPGrpW3.Visible = CType(resources.GetObject("mnNPGrpW3.Visible"), Boolean)
        '
        'mnNPGrpW4
        '
        Me.mnNPGrpW4.Enabled = CType(resources.GetObject("mnNPGrpW4.Enabled"), Boolean)
        Me.mnNPGrpW4.Index = 3
        Me.mnNPGrpW4.Shortcut = CType(resources.GetObject("mnNPGrpW4.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnNPGrpW4.ShowShortcut = CType(resources.GetObject("mnNPGrpW4.ShowShortcut"), Boolean)
        Me.mnNPGrpW4.Text = resources.GetString("mnNPGrpW4.Text")
        Me.mnNPGrpW4.Visible = CType(resources.GetObject("mnNPGrpW4.Visible"), Boolean)
        '
        'mnNPGrpW5
        '
        Me.mnNPGrpW5.Enabled = CType(resources.GetObject("mnNPGrpW5.Enabled"), Boolean)
        Me.mnNPGrpW5.Index = 4
        Me.mnNPGrpW5.Shortcut = CType(resources.GetObject("mnNPGrpW5.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnNPGrpW5.ShowShortcut = CType(resources.GetObject("mnNPGrpW5.ShowShortcut"), Boolean)
        Me.mnNPGrpW5.Text = resources.GetString("mnNPGrpW5.Text")
        Me.mnNPGrpW5.Visible = CType(resources.GetObject("mnNPGrpW5.Visible"), Boolean)
        '
        'mnNPMonth
        '
        Me.mnNPMonth.Enabled = CType(resources.GetObject("mnNPMonth.Enabled"), Boolean)
        Me.mnNPMonth.Index = 6
        Me.mnNPMonth.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnNPGrpM1, Me.mnNPGrpM2, Me.mnNPGrpM3, Me.mnNPGrpM4, Me.mnNPGrpM5})
        Me.mnNPMonth.Shortcut = CType(resources.GetObject("mnNPMonth.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnNPMonth.ShowShortcut = CType(resources.GetObject("mnNPMonth.ShowShortcut"), Boolean)
        Me.mnNPMonth.Text = resources.GetString("mnNPMonth.Text")
        Me.mnNPMonth.Visible = CType(resources.GetObject("mnNPMonth.Visible"), Boolean)
        '
        'mnNPGrpM1
        '
        Me.mnNPGrpM1.Enabled = CType(resources.GetObject("mnNPGrpM1.Enabled"), Boolean)
        Me.mnNPGrpM1.Index = 0
        Me.mnNPGrpM1.Shortcut = CType(resources.GetObject("mnNPGrpM1.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnNPGrpM1.ShowShortcut = CType(resources.GetObject("mnNPGrpM1.ShowShortcut"), Boolean)
        Me.mnNPGrpM1.Text = resources.GetString("mnNPGrpM1.Text")
        Me.mnNPGrpM1.Visible = CType(resources.GetObject("mnNPGrpM1.Visible"), Boolean)
        '
        'mnNPGrpM2
        '
        Me.mnNPGrpM2.Enabled = CType(resources.GetObject("mnNPGrpM2.Enabled"), Boolean)
        Me.mnNPGrpM2.Index = 1
        Me.mnNPGrpM2.Shortcut = CType(resources.GetObject("mnNPGrpM2.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnNPGrpM2.ShowShortcut = CType(resources.GetObject("mnNPGrpM2.ShowShortcut"), Boolean)
        Me.mnNPGrpM2.Text = resources.GetString("mnNPGrpM2.Text")
        Me.mnNPGrpM2.Visible = CType(resources.GetObject("mnNPGrpM2.Visible"), Boolean)
        '
        'mnNPGrpM3
        '
        Me.mnNPGrpM3.Enabled = CType(resources.GetObject("mnNPGrpM3.Enabled"), Boolean)
        Me.mnNPGrpM3.Index = 2
        Me.mnNPGrpM3.Shortcut = CType(resources.GetObject("mnNPGrpM3.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnNPGrpM3.ShowShortcut = CType(resources.GetObject("mnNPGrpM3.ShowShortcut"), Boolean)
        Me.mnNPGrpM3.Text = resources.GetString("mnNPGrpM3.Text")
        Me.mnNPGrpM3.Visible = CType(resources.GetObject("mnNPGrpM3.Visible"), Boolean)
        '
        'mnNPGrpM4
        '
        Me.mnNPGrpM4.Enabled = CType(resources.GetObject("mnNPGrpM4.Enabled"), Boolean)
        Me.mnNPGrpM4.Index = 3
        Me.mnNPGrpM4.Shortcut = CType(resources.GetObject("mnNPGrpM4.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnNPGrpM4.ShowShortcut = CType(resources.GetObject("mnNPGrpM4.ShowShortcut"), Boolean)
        Me.mnNPGrpM4.Text = resources.GetString("mnNPGrpM4.Text")
        Me.mnNPGrpM4.Visible = CType(resources.GetObject("mnNPGrpM4.Visible"), Boolean)
        '
        'mnNPGrpM5
        '
        Me.mnNPGrpM5.Enabled = CType(resources.GetObject("mnNPGrpM5.Enabled"), Boolean)
        Me.mnNPGrpM5.Index = 4
        Me.mnNPGrpM5.Shortcut = CType(resources.GetObject("mnNPGrpM5.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnNPGrpM5.ShowShortcut = CType(resources.GetObject("mnNPGrpM5.ShowShortcut"), Boolean)
        Me.mnNPGrpM5.Text = resources.GetString("mnNPGrpM5.Text")
        Me.mnNPGrpM5.Visible = CType(resources.GetObject("mnNPGrpM5.Visible"), Boolean)
        '
        'mnNPYear
        '
        Me.mnNPYear.Enabled = CType(resources.GetObject("mnNPYear.Enabled"), Boolean)
        Me.mnNPYear.Index = 7
        Me.mnNPYear.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnNPGrpY1, Me.mnNPGrpY2, Me.mnNPGrpY3, Me.mnNPGrpY4, Me.mnNPGrpY5})
        Me.mnNPYear.Shortcut = CType(resources.GetObject("mnNPYear.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnNPYear.ShowShortcut = CType(resources.GetObject("mnNPYear.ShowShortcut"), Boolean)
        Me.mnNPYear.Text = resources.GetString("mnNPYear.Text")
        Me.mnNPYear.Visible = CType(resources.GetObject("mnNPYear.Visible"), Boolean)
        '
        'mnNPGrpY1
        '
        Me.mnNPGrpY1.Enabled = CType(resources.GetObject("mnNPGrpY1.Enabled"), Boolean)
        Me.mnNPGrpY1.Index = 0
        Me.mnNPGrpY1.Shortcut = CType(resources.GetObject("mnNPGrpY1.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnNPGrpY1.ShowShortcut = CType(resources.GetObject("mnNPGrpY1.ShowShortcut"), Boolean)
        Me.mnNPGrpY1.Text = resources.GetString("mnNPGrpY1.Text")
        Me.mnNPGrpY1.Visible = CType(resources.GetObject("mnNPGrpY1.Visible"), Boolean)
        '
        'mnNPGrpY2
        '
        Me.mnNPGrpY2.Enabled = CType(resources.GetObject("mnNPGrpY2.Enabled"), Boolean)
        Me.mnNPGrpY2.Index = 1
        Me.mnNPGrpY2.Shortcut = CType(resources.GetObject("mnNPGrpY2.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnNPGrpY2.ShowShortcut = CType(resources.GetObject("mnNPGrpY2.ShowShortcut"), Boolean)
        Me.mnNPGrpY2.Text = resources.GetString("mnNPGrpY2.Text")
        Me.mnNPGrpY2.Visible = CType(resources.GetObject("mnNPGrpY2.Visible"), Boolean)
        '
        'mnNPGrpY3
        '
        Me.mnNPGrpY3.Enabled = CType(resources.GetObject("mnNPGrpY3.Enabled"), Boolean)
        Me.mnNPGrpY3.Index = 2
        Me.mnNPGrpY3.Shortcut = CType(resources.GetObject("mnNPGrpY3.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnNPGrpY3.ShowShortcut = CType(resources.GetObject("mnNPGrpY3.ShowShortcut"), Boolean)
        Me.mnNPGrpY3.Text = resources.GetString("mnNPGrpY3.Text")
        Me.mnNPGrpY3.Visible = CType(resources.GetObject("mnNPGrpY3.Visible"), Boolean)
        '
        'mnNPGrpY4
        '
        Me.mnNPGrpY4.Enabled = CType(resources.GetObject("mnNPGrpY4.Enabled"), Boolean)
        Me.mnNPGrpY4.Index = 3
        Me.mnNPGrpY4.Shortcut = CType(resources.GetObject("mnNPGrpY4.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnNPGrpY4.ShowShortcut = CType(resources.GetObject("mnNPGrpY4.ShowShortcut"), Boolean)
        Me.mnNPGrpY4.Text = resources.GetString("mnNPGrpY4.Text")
        Me.mnNPGrpY4.Visible = CType(resources.GetObject("mnNPGrpY4.Visible"), Boolean)
        '
        'mnNPGrpY5
        '
        Me.mnNPGrpY5.Enabled = CType(resources.GetObject("mnNPGrpY5.Enabled"), Boolean)
        Me.mnNPGrpY5.Index = 4
        Me.mnNPGrpY5.Shortcut = CType(resources.GetObject("mnNPGrpY5.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnNPGrpY5.ShowShortcut = CType(resources.GetObject("mnNPGrpY5.ShowShortcut"), Boolean)
        Me.mnNPGrpY5.Text = resources.GetString("mnNPGrpY5.Text")
        Me.mnNPGrpY5.Visible = CType(resources.GetObject("mnNPGrpY5.Visible"), Boolean)
        '
        'mnNPTotal
        '
        Me.mnNPTotal.Enabled = CType(resources.GetObject("mnNPTotal.Enabled"), Boolean)
        Me.mnNPTotal.Index = 8
        Me.mnNPTotal.Shortcut = CType(resources.GetObject("mnNPTotal.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnNPTotal.ShowShortcut = CType(resources.GetObject("mnNPTotal.ShowShortcut"), Boolean)
        Me.mnNPTotal.Text = resources.GetString("mnNPTotal.Text")
        Me.mnNPTotal.Visible = CType(resources.GetObject("mnNPTotal.Visible"), Boolean)
        '
        'mnBPNPWeek
        '
        Me.mnBPNPWeek.Enabled = CType(resources.GetObject("mnBPNPWeek.Enabled"), Boolean)
        Me.mnBPNPWeek.Index = 9
        Me.mnBPNPWeek.Shortcut = CType(resources.GetObject("mnBPNPWeek.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnBPNPWeek.ShowShortcut = CType(resources.GetObject("mnBPNPWeek.ShowShortcut"), Boolean)
        Me.mnBPNPWeek.Text = resources.GetString("mnBPNPWeek.Text")
        Me.mnBPNPWeek.Visible = CType(resources.GetObject("mnBPNPWeek.Visible"), Boolean)
        '
        'mnBPNPMonth
        '
        Me.mnBPNPMonth.Enabled = CType(resources.GetObject("mnBPNPMonth.Enabled"), Boolean)
        Me.mnBPNPMonth.Index = 10
        Me.mnBPNPMonth.Shortcut = CType(resources.GetObject("mnBPNPMonth.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnBPNPMonth.ShowShortcut = CType(resources.GetObject("mnBPNPMonth.ShowShortcut"), Boolean)
        Me.mnBPNPMonth.Text = resources.GetString("mnBPNPMonth.Text")
        Me.mnBPNPMonth.Visible = CType(resources.GetObject("mnBPNPMonth.Visible"), Boolean)
        '
        'mnBPNPYear
        '
        Me.mnBPNPYear.Enabled = CType(resources.GetObject("mnBPNPYear.Enabled"), Boolean)
        Me.mnBPNPYear.Index = 11
        Me.mnBPNPYear.Shortcut = CType(resources.GetObject("mnBPNPYear.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnBPNPYear.ShowShortcut = CType(resources.GetObject("mnBPNPYear.ShowShortcut"), Boolean)
        Me.mnBPNPYear.Text = resources.GetString("mnBPNPYear.Text")
        Me.mnBPNPYear.Visible = CType(resources.GetObject("mnBPNPYear.Visible"), Boolean)
        '
        'mnLine1
        '
        Me.mnLine1.Enabled = CType(resources.GetObject("mnLine1.Enabled"), Boolean)
        Me.mnLine1.Index = 12
        Me.mnLine1.Shortcut = CType(resources.GetObject("mnLine1.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnLine1.ShowShortcut = CType(resources.GetObject("mnLine1.ShowShortcut"), Boolean)
        Me.mnLine1.Text = resources.GetString("mnLine1.Text")
        Me.mnLine1.Visible = CType(resources.GetObject("mnLine1.Visible"), Boolean)
        '
        'mnBPDataList
        '
        Me.mnBPDataList.Enabled = CType(resources.GetObject("mnBPDataList.Enabled"), Boolean)
        Me.mnBPDataList.Index = 13
        Me.mnBPDataList.Shortcut = CType(resources.GetObject("mnBPDataList.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnBPDataList.ShowShortcut = CType(resources.GetObject("mnBPDataList.ShowShortcut"), Boolean)
        Me.mnBPDataList.Text = resources.GetString("mnBPDataList.Text")
        Me.mnBPDataList.Visible = CType(resources.GetObject("mnBPDataList.Visible"), Boolean)
        '
        'mnLine2
        '
        Me.mnLine2.Enabled = CType(resources.GetObject("mnLine2.Enabled"), Boolean)
        Me.mnLine2.Index = 14
        Me.mnLine2.Shortcut = CType(resources.GetObject("mnLine2.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnLine2.ShowShortcut = CType(resources.GetObject("mnLine2.ShowShortcut"), Boolean)
        Me.mnLine2.Text = resources.GetString("mnLine2.Text")
        Me.mnLine2.Visible = CType(resources.GetObject("mnLine2.Visible"), Boolean)
        '
        'mnPreD
        '
        Me.mnPreD.Enabled = CType(resources.GetObject("mnPreD.Enabled"), Boolean)
        Me.mnPreD.Index = 15
        Me.mnPreD.Shortcut = CType(resources.GetObject("mnPreD.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnPreD.ShowShortcut = CType(resources.GetObject("mnPreD.ShowShortcut"), Boolean)
        Me.mnPreD.Text = resources.GetString("mnPreD.Text")
        Me.mnPreD.Visible = CType(resources.GetObject("mnPreD.Visible"), Boolean)
        '
        'mnNextD
        '
        Me.mnNextD.Enabled = CType(resources.GetObject("mnNextD.Enabled"), Boolean)
        Me.mnNextD.Index = 16
        Me.mnNextD.Shortcut = CType(resources.GetObject("mnNextD.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnNextD.ShowShortcut = CType(resources.GetObject("mnNextD.ShowShortcut"), Boolean)
        Me.mnNextD.Text = resources.GetString("mnNextD.Text")
        Me.mnNextD.Visible = CType(resources.GetObject("mnNextD.Visible"), Boolean)
        '
        'mnPreW
        '
        Me.mnPreW.Enabled = CType(resources.GetObject("mnPreW.Enabled"), Boolean)
        Me.mnPreW.Index = 17
        Me.mnPreW.Shortcut = CType(resources.GetObject("mnPreW.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnPreW.ShowShortcut = CType(resources.GetObject("mnPreW.ShowShortcut"), Boolean)
        Me.mnPreW.Text = resources.GetString("mnPreW.Text")
        Me.mnPreW.Visible = CType(resources.GetObject("mnPreW.Visible"), Boolean)
        '
        'mnNextW
        '
        Me.mnNextW.Enabled = CType(resources.GetObject("mnNextW.Enabled"), Boolean)
        Me.mnNextW.Index = 18
        Me.mnNextW.Shortcut = CType(resources.GetObject("mnNextW.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnNextW.ShowShortcut = CType(resources.GetObject("mnNextW.ShowShortcut"), Boolean)
        Me.mnNextW.Text = resources.GetString("mnNextW.Text")
        Me.mnNextW.Visible = CType(resources.GetObject("mnNextW.Visible"), Boolean)
        '
        'mnPreM
        '
        Me.mnPreM.Enabled = CType(resources.GetObject("mnPreM.Enabled"), Boolean)
        Me.mnPreM.Index = 19
        Me.mnPreM.Shortcut = CType(resources.GetObject("mnPreM.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnPreM.ShowShortcut = CType(resources.GetObject("mnPreM.ShowShortcut"), Boolean)
        Me.mnPreM.Text = resources.GetString("mnPreM.Text")
        Me.mnPreM.Visible = CType(resources.GetObject("mnPreM.Visible"), Boolean)
        '
        'mnNextM
        '
        Me.mnNextM.Enabled = CType(resources.GetObject("mnNextM.Enabled"), Boolean)
        Me.mnNextM.Index = 20
        Me.mnNextM.Shortcut = CType(resources.GetObject("mnNextM.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnNextM.ShowShortcut = CType(resources.GetObject("mnNextM.ShowShortcut"), Boolean)
        Me.mnNextM.Text = resources.GetString("mnNextM.Text")
        Me.mnNextM.Visible = CType(resources.GetObject("mnNextM.Visible"), Boolean)
        '
        'mnPreY
        '
        Me.mnPreY.Enabled = CType(resources.GetObject("mnPreY.Enabled"), Boolean)
        Me.mnPreY.Index = 21
        Me.mnPreY.Shortcut = CType(resources.GetObject("mnPreY.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnPreY.ShowShortcut = CType(resources.GetObject("mnPreY.ShowShortcut"), Boolean)
        Me.mnPreY.Text = resources.GetString("mnPreY.Text")
        Me.mnPreY.Visible = CType(resources.GetObject("mnPreY.Visible"), Boolean)
        '
        'mnNextY
        '
        Me.mnNextY.Enabled = CType(resources.GetObject("mnNextY.Enabled"), Boolean)
        Me.mnNextY.Index = 22
        Me.mnNextY.Shortcut = CType(resources.GetObject("mnNextY.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnNextY.ShowShortcut = CType(resources.GetObject("mnNextY.ShowShortcut"), Boolean)
        Me.mnNextY.Text = resources.GetString("mnNextY.Text")
        Me.mnNextY.Visible = CType(resources.GetObject("mnNextY.Visible"), Boolean)
        '
        'mnPreT
        '
        Me.mnPreT.Enabled = CType(resources.GetObject("mnPreT.Enabled"), Boolean)
        Me.mnPreT.Index = 23
        Me.mnPreT.Shortcut = CType(resources.GetObject("mnPreT.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnPreT.ShowShortcut = CType(resources.GetObject("mnPreT.ShowShortcut"), Boolean)
        Me.mnPreT.Text = resources.GetString("mnPreT.Text")
        Me.mnPreT.Visible = CType(resources.GetObject("mnPreT.Visible"), Boolean)
        '
        'mnNextT
        '
        Me.mnNextT.Enabled = CType(resources.GetObject("mnNextT.Enabled"), Boolean)
        Me.mnNextT.Index = 24
        Me.mnNextT.Shortcut = CType(resources.GetObject("mnNextT.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnNextT.ShowShortcut = CType(resources.GetObject("mnNextT.ShowShortcut"), Boolean)
        Me.mnNextT.Text = resources.GetString("mnNextT.Text")
        Me.mnNextT.Visible = CType(resources.GetObject("mnNextT.Visible"), Boolean)
        '
        'mnLatest1
        '
        Me.mnLatest1.Enabled = CType(resources.GetObject("mnLatest1.Enabled"), Boolean)
        Me.mnLatest1.Index = 25
        Me.mnLatest1.Shortcut = CType(resources.GetObject("mnLatest1.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnLatest1.ShowShortcut = CType(resources.GetObject("mnLatest1.ShowShortcut"), Boolean)
        Me.mnLatest1.Text = resources.GetString("mnLatest1.Text")
        Me.mnLatest1.Visible = CType(resources.GetObject("mnLatest1.Visible"), Boolean)
        '
        'mnLatest2
        '
        Me.mnLatest2.Enabled = CType(resources.GetObject("mnLatest2.Enabled"), Boolean)
        Me.mnLatest2.Index = 26
        Me.mnLatest2.Shortcut = CType(resources.GetObject("mnLatest2.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnLatest2.ShowShortcut = CType(resources.GetObject("mnLatest2.ShowShortcut"), Boolean)
        Me.mnLatest2.Text = resources.GetString("mnLatest2.Text")
        Me.mnLatest2.Visible = CType(resources.GetObject("mnLatest2.Visible"), Boolean)
        '
        'mnLatest3
        '
        Me.mnLatest3.Enabled = CType(resources.GetObject("mnLatest3.Enabled"), Boolean)
        Me.mnLatest3.Index = 27
        Me.mnLatest3.Shortcut = CType(resources.GetObject("mnLatest3.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnLatest3.ShowShortcut = CType(resources.GetObject("mnLatest3.ShowShortcut"), Boolean)
        Me.mnLatest3.Text = resources.GetString("mnLatest3.Text")
        Me.mnLatest3.Visible = CType(resources.GetObject("mnLatest3.Visible"), Boolean)
        '
        'mnLatest4
        '
        Me.mnLatest4.Enabled = CType(resources.GetObject("mnLatest4.Enabled"), Boolean)
        Me.mnLatest4.Index = 28
        Me.mnLatest4.Shortcut = CType(resources.GetObject("mnLatest4.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnLatest4.ShowShortcut = CType(resources.GetObject("mnLatest4.ShowShortcut"), Boolean)
        Me.mnLatest4.Text = resources.GetString("mnLatest4.Text")
        Me.mnLatest4.Visible = CType(resources.GetObject("mnLatest4.Visible"), Boolean)
        '
        'mnLatest5
        '
        Me.mnLatest5.Enabled = CType(resources.GetObject("mnLatest5.Enabled"), Boolean)
        Me.mnLatest5.Index = 29
        Me.mnLatest5.Shortcut = CType(resources.GetObject("mnLatest5.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnLatest5.ShowShortcut = CType(resources.GetObject("mnLatest5.ShowShortcut"), Boolean)
        Me.mnLatest5.Text = resources.GetString("mnLatest5.Text")
        Me.mnLatest5.Visible = CType(resources.GetObject("mnLatest5.Visible"), Boolean)
        '
        'mnOption
        '
        Me.mnOption.Enabled = CType(resources.GetObject("mnOption.Enabled"), Boolean)
        Me.mnOption.Index = 2
        Me.mnOption.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnOpBp1, Me.mnOpBp2, Me.mnOpNp1, Me.mnOpNp2, Me.mnOpNp3})
        Me.mnOption.Shortcut = CType(resources.GetObject("mnOption.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnOption.ShowShortcut = CType(resources.GetObject("mnOption.ShowShortcut"), Boolean)
        Me.mnOption.Text = resources.GetString("mnOption.Text")
        Me.mnOption.Visible = CType(resources.GetObject("mnOption.Visible"), Boolean)
        '
        'mnOpBp1
        '
        Me.mnOpBp1.Enabled = CType(resources.GetObject("mnOpBp1.Enabled"), Boolean)
        Me.mnOpBp1.Index = 0
        Me.mnOpBp1.Shortcut = CType(resources.GetObject("mnOpBp1.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnOpBp1.ShowShortcut = CType(resources.GetObject("mnOpBp1.ShowShortcut"), Boolean)
        Me.mnOpBp1.Text = resources.GetString("mnOpBp1.Text")
        Me.mnOpBp1.Visible = CType(resources.GetObject("mnOpBp1.Visible"), Boolean)
        '
        'mnOpBp2
        '
        Me.mnOpBp2.Enabled = CType(resources.GetObject("mnOpBp2.Enabled"), Boolean)
        Me.mnOpBp2.Index = 1
        Me.mnOpBp2.Shortcut = CType(resources.GetObject("mnOpBp2.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnOpBp2.ShowShortcut = CType(resources.GetObject("mnOpBp2.ShowShortcut"), Boolean)
        Me.mnOpBp2.Text = resources.GetString("mnOpBp2.Text")
        Me.mnOpBp2.Visible = CType(resources.GetObject("mnOpBp2.Visible"), Boolean)
        '
        'mnOpNp1
        '
        Me.mnOpNp1.Enabled = CType(resources.GetObject("mnOpNp1.Enabled"), Boolean)
        Me.mnOpNp1.Index = 2
        Me.mnOpNp1.Shortcut = CType(resources.GetObject("mnOpNp1.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnOpNp1.ShowShortcut = CType(resources.GetObject("mnOpNp1.ShowShortcut"), Boolean)
        Me.mnOpNp1.Text = resources.GetString("mnOpNp1.Text")
        Me.mnOpNp1.Visible = CType(resources.GetObject("mnOpNp1.Visible"), Boolean)
        '
        'mnOpNp2
        '
        Me.mnOpNp2.Enabled = CType(resources.GetObject("mnOpNp2.Enabled"), Boolean)
        Me.mnOpNp2.Index = 3
        Me.mnOpNp2.Shortcut = CType(resources.GetObject("mnOpNp2.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnOpNp2.ShowShortcut = CType(resources.GetObject("mnOpNp2.ShowShortcut"), Boolean)
        Me.mnOpNp2.Text = resources.GetString("mnOpNp2.Text")
        Me.mnOpNp2.Visible = CType(resources.GetObject("mnOpNp2.Visible"), Boolean)
        '
        'mnOpNp3
        '
        Me.mnOpNp3.Enabled = CType(resources.GetObject("mnOpNp3.Enabled"), Boolean)
        Me.mnOpNp3.Index = 4
        Me.mnOpNp3.Shortcut = CType(resources.GetObject("mnOpNp3.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnOpNp3.ShowShortcut = CType(resources.GetObject("mnOpNp3.ShowShortcut"), Boolean)
        Me.mnOpNp3.Text = resources.GetString("mnOpNp3.Text")
        Me.mnOpNp3.Visible = CType(resources.GetObject("mnOpNp3.Visible"), Boolean)
        '
        'MenuItem4
        '
        Me.MenuItem4.Enabled = CType(resources.GetObject("MenuItem4.Enabled"), Boolean)
        Me.MenuItem4.Index = 3
        Me.MenuItem4.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem19, Me.MenuItem2, Me.MenuItem20})
        Me.MenuItem4.Shortcut = CType(resources.GetObject("MenuItem4.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItem4.ShowShortcut = CType(resources.GetObject("MenuItem4.ShowShortcut"), Boolean)
        Me.MenuItem4.Text = resources.GetString("MenuItem4.Text")
        Me.MenuItem4.Visible = CType(resources.GetObject("MenuItem4.Visible"), Boolean)
        '
        'MenuItem19
        '
        Me.MenuItem19.Enabled = CType(resources.GetObject("MenuItem19.Enabled"), Boolean)
        Me.MenuItem19.Index = 0
        Me.MenuItem19.Shortcut = CType(resources.GetObject("MenuItem19.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItem19.ShowShortcut = CType(resources.GetObject("MenuItem19.ShowShortcut"), Boolean)
        Me.MenuItem19.Text = resources.GetString("MenuItem19.Text")
        Me.MenuItem19.Visible = CType(resources.GetObject("MenuItem19.Visible"), Boolean)
        '
        'MenuItem2
        '
        Me.MenuItem2.Enabled = CType(resources.GetObject("MenuItem2.Enabled"), Boolean)
        Me.MenuItem2.Index = 1
        Me.MenuItem2.Shortcut = CType(resources.GetObject("MenuItem2.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItem2.ShowShortcut = CType(resources.GetObject("MenuItem2.ShowShortcut"), Boolean)
        Me.MenuItem2.Text = resources.GetString("MenuItem2.Text")
        Me.MenuItem2.Visible = CType(resources.GetObject("MenuItem2.Visible"), Boolean)
        '
        'MenuItem20
        '
        Me.MenuItem20.Enabled = CType(resources.GetObject("MenuItem20.Enabled"), Boolean)
        Me.MenuItem20.Index = 2
        Me.MenuItem20.Shortcut = CType(resources.GetObject("MenuItem20.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItem20.ShowShortcut = CType(resources.GetObject("MenuItem20.ShowShortcut"), Boolean)
        Me.MenuItem20.Text = resources.GetString("MenuItem20.Text")
        Me.MenuItem20.Visible = CType(resources.GetObject("MenuItem20.Visible"), Boolean)
        '
        'pboxTop
        '
        Me.pboxTop.AccessibleDescription = resources.GetString("pboxTop.AccessibleDescription")
        Me.pboxTop.AccessibleName = resources.GetString("pboxTop.AccessibleName")
        Me.pboxTop.Anchor = CType(resources.GetObject("pboxTop.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.pboxTop.BackgroundImage = CType(resources.GetObject("pboxTop.BackgroundImage"), System.Drawing.Image)
        Me.pboxTop.Dock = CType(resources.GetObject("pboxTop.Dock"), System.Windows.Forms.DockStyle)
        Me.pboxTop.Enabled = CType(resources.GetObject("pboxTop.Enabled"), Boolean)
        Me.pboxTop.Font = CType(resources.GetObject("pboxTop.Font"), System.Drawing.Font)
        Me.pboxTop.Image = CType(resources.GetObject("pboxTop.Image"), System.Drawing.Image)
        Me.pboxTop.ImeMode = CType(resources.GetObject("pboxTop.ImeMode"), System.Windows.Forms.ImeMode)
        Me.pboxTop.Location = CType(resources.GetObject("pboxTop.Location"), System.Drawing.Point)
        Me.pboxTop.Name = "pboxTop"
        Me.pboxTop.RightToLeft = CType(resources.GetObject("pboxTop.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.pboxTop.Size = CType(resources.GetObject("pboxTop.Size"), System.Drawing.Size)
        Me.pboxTop.SizeMode = CType(resources.GetObject("pboxTop.SizeMode"), System.Windows.Forms.PictureBoxSizeMode)
        Me.pboxTop.TabIndex = CType(resources.GetObject("pboxTop.TabIndex"), Integer)
        Me.pboxTop.TabStop = False
        Me.pboxTop.Text = resources.GetString("pboxTop.Text")
        Me.pboxTop.Visible = CType(resources.GetObject("pboxTop.Visible"), Boolean)
        '
        'PictureBox2
        '
        Me.PictureBox2.AccessibleDescription = resources.GetString("PictureBox2.AccessibleDescription")
        Me.PictureBox2.AccessibleName = resources.GetString("PictureBox2.AccessibleName")
        Me.PictureBox2.Anchor = CType(resources.GetObject("PictureBox2.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.PictureBox2.BackgroundImage = CType(resources.GetObject("PictureBox2.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox2.Dock = CType(resources.GetObject("PictureBox2.Dock"), System.Windows.Forms.DockStyle)
        Me.PictureBox2.Enabled = CType(resources.GetObject("PictureBox2.Enabled"), Boolean)
        Me.PictureBox2.Font = CType(resources.GetObject("PictureBox2.Font"), System.Drawing.Font)
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.ImeMode = CType(resources.GetObject("PictureBox2.ImeMode"), System.Windows.Forms.ImeMode)
        Me.PictureBox2.Location = CType(resources.GetObject("PictureBox2.Location"), System.Drawing.Point)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.RightToLeft = CType(resources.GetObject("PictureBox2.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.PictureBox2.Size = CType(resources.GetObject("PictureBox2.Size"), System.Drawing.Size)
        Me.PictureBox2.SizeMode = CType(resources.GetObject("PictureBox2.SizeMode"), System.Windows.Forms.PictureBoxSizeMode)
        Me.PictureBox2.TabIndex = CType(resources.GetObject("PictureBox2.TabIndex"), Integer)
        Me.PictureBox2.TabStop = False
        Me.PictureBox2.Text = resources.GetString("PictureBox2.Text")
        Me.PictureBox2.Visible = CType(resources.GetObject("PictureBox2.Visible"), Boolean)
        '
        'graphPanel1
        '
        Me.graphPanel1.AccessibleDescription = resources.GetString("graphPanel1.AccessibleDescription")
        Me.graphPanel1.AccessibleName = resources.GetString("graphPanel1.AccessibleName")
        Me.graphPanel1.Anchor = CType(resources.GetObject("graphPanel1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.graphPanel1.AutoScroll = CType(resources.GetObject("graphPanel1.AutoScroll"), Boolean)
        Me.graphPanel1.AutoScrollMargin = CType(resources.GetObject("graphPanel1.AutoScrollMargin"), System.Drawing.Size)
        Me.graphPanel1.AutoScrollMinSize = CType(resources.GetObject("graphPanel1.AutoScrollMinSize"), System.Drawing.Size)
        Me.graphPanel1.BackgroundImage = CType(resources.GetObject("graphPanel1.BackgroundImage"), System.Drawing.Image)
        Me.graphPanel1.Dock = CType(resources.GetObject("graphPanel1.Dock"), System.Windows.Forms.DockStyle)
        Me.graphPanel1.Enabled = CType(resources.GetObject("graphPanel1.Enabled"), Boolean)
        Me.graphPanel1.Font = CType(resources.GetObject("graphPanel1.Font"), System.Drawing.Font)
        Me.graphPanel1.ImeMode = CType(resources.GetObject("graphPanel1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.graphPanel1.Location = CType(resources.GetObject("graphPanel1.Location"), System.Drawing.Point)
        Me.graphPanel1.Name = "graphPanel1"
        Me.graphPanel1.RightToLeft = CType(resources.GetObject("graphPanel1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.graphPanel1.Size = CType(resources.GetObject("graphPanel1.Size"), System.Drawing.Size)
        Me.graphPanel1.TabIndex = CType(resources.GetObject("graphPanel1.TabIndex"), Integer)
        Me.graphPanel1.Text = resources.GetString("graphPanel1.Text")
        Me.graphPanel1.Visible = CType(resources.GetObject("graphPanel1.Visible"), Boolean)
        '
        'iconCapture
        '
        Me.iconCapture.ColorDepth = System.Windows.Forms.ColorDepth.Depth16Bit
        Me.iconCapture.ImageSize = CType(resources.GetObject("iconCapture.ImageSize"), System.Drawing.Size)
        Me.iconCapture.ImageStream = CType(resources.GetObject("iconCapture.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.iconCapture.TransparentColor = System.Drawing.Color.Transparent
        '
        'btnIcon1
        '
        Me.btnIcon1.AccessibleDescription = resources.GetString("btnIcon1.AccessibleDescription")
        Me.btnIcon1.AccessibleName = resources.GetString("btnIcon1.AccessibleName")
        Me.btnIcon1.Anchor = CType(resources.GetObject("btnIcon1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.btnIcon1.AutoSize = CType(resources.GetObject("btnIcon1.AutoSize"), Boolean)
        Me.btnIcon1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnIcon1.Dock = CType(resources.GetObject("btnIcon1.Dock"), System.Windows.Forms.DockStyle)
        Me.btnIcon1.Enabled = CType(resources.GetObject("btnIcon1.Enabled"), Boolean)
        Me.btnIcon1.Font = CType(resources.GetObject("btnIcon1.Font"), System.Drawing.Font)
        Me.btnIcon1.Image = CType(resources.GetObject("btnIcon1.Image"), System.Drawing.Image)
        Me.btnIcon1.ImageAlign = CType(resources.GetObject("btnIcon1.ImageAlign"), System.Drawing.ContentAlignment)
        Me.btnIcon1.ImageIndex = CType(resources.GetObject("btnIcon1.ImageIndex"), Integer)
        Me.btnIcon1.ImageList = Me.iconCapture
        Me.btnIcon1.ImeMode = CType(resources.GetObject("btnIcon1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.btnIcon1.Location = CType(resources.GetObject("btnIcon1.Location"), System.Drawing.Point)
        Me.btnIcon1.Name = "btnIcon1"
        Me.btnIcon1.RightToLeft = CType(resources.GetObject("btnIcon1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.btnIcon1.Size = CType(resources.GetObject("btnIcon1.Size"), System.Drawing.Size)
        Me.btnIcon1.TabIndex = CType(resources.GetObject("btnIcon1.TabIndex"), Integer)
        Me.btnIcon1.Text = resources.GetString("btnIcon1.Text")
        Me.btnIcon1.TextAlign = CType(resources.GetObject("btnIcon1.TextAlign"), System.Drawing.ContentAlignment)
        Me.btnIcon1.Visible = CType(resources.GetObject("btnIcon1.Visible"), Boolean)
        '
        'iconPrint
        '
        Me.iconPrint.ColorDepth = System.Windows.Forms.ColorDepth.Depth16Bit
        Me.iconPrint.ImageSize = CType(resources.GetObject("iconPrint.ImageSize"), System.Drawing.Size)
        Me.iconPrint.ImageStream = CType(resources.GetObject("iconPrint.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.iconPrint.TransparentColor = System.Drawing.Color.Transparent
        '
        'iconOption
        '
        Me.iconOption.ColorDepth = System.Windows.Forms.ColorDepth.Depth16Bit
        Me.iconOption.ImageSize = CType(resources.GetObject("iconOption.ImageSize"), System.Drawing.Size)
        Me.iconOption.ImageStream = CType(resources.GetObject("iconOption.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.iconOption.TransparentColor = System.Drawing.Color.Transparent
        '
        'iconCSVdata
        '
        Me.iconCSVdata.ColorDepth = System.Windows.Forms.ColorDepth.Depth16Bit
        Me.iconCSVdata.ImageSize = CType(resources.GetObject("iconCSVdata.ImageSize"), System.Drawing.Size)
        Me.iconCSVdata.ImageStream = CType(resources.GetObject("iconCSVdata.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.iconCSVdata.TransparentColor = System.Drawing.Color.Transparent
        '
        'btnIcon2
        '
        Me.btnIcon2.AccessibleDescription = resources.GetString("btnIcon2.AccessibleDescription")
        Me.btnIcon2.AccessibleName = resources.GetString("btnIcon2.AccessibleName")
        Me.btnIcon2.Anchor = CType(resources.GetObject("btnIcon2.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.btnIcon2.AutoSize = CType(resources.GetObject("btnIcon2.AutoSize"), Boolean)
        Me.btnIcon2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnIcon2.Dock = CType(resources.GetObject("btnIcon2.Dock"), System.Windows.Forms.DockStyle)
        Me.btnIcon2.Enabled = CType(resources.GetObject("btnIcon2.Enabled"), Boolean)
        Me.btnIcon2.Font = CType(resources.GetObject("btnIcon2.Font"), System.Drawing.Font)
        Me.btnIcon2.Image = CType(resources.GetObject("btnIcon2.Image"), System.Drawing.Image)
        Me.btnIcon2.ImageAlign = CType(resources.GetObject("btnIcon2.ImageAlign"), System.Drawing.ContentAlignment)
        Me.btnIcon2.ImageIndex = CType(resources.GetObject("btnIcon2.ImageIndex"), Integer)
        Me.btnIcon2.ImageList = Me.iconPrint
        Me.btnIcon2.ImeMode = CType(resources.GetObject("btnIcon2.ImeMode"), System.Windows.Forms.ImeMode)
        Me.btnIcon2.Location = CType(resources.GetObject("btnIcon2.Location"), System.Drawing.Point)
        Me.btnIcon2.Name = "btnIcon2"
        Me.btnIcon2.RightToLeft = CType(resources.GetObject("btnIcon2.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.btnIcon2.Size = CType(resources.GetObject("btnIcon2.Size"), System.Drawing.Size)
        Me.btnIcon2.TabIndex = CType(resources.GetObject("btnIcon2.TabIndex"), Integer)
        Me.btnIcon2.Text = resources.GetString("btnIcon2.Text")
        Me.btnIcon2.TextAlign = CType(resources.GetObject("btnIcon2.TextAlign"), System.Drawing.ContentAlignment)
        Me.btnIcon2.Visible = CType(resources.GetObject("btnIcon2.Visible"), Boolean)
        '
        'btnIcon3
        '
        Me.btnIcon3.AccessibleDescription = resources.GetString("btnIcon3.AccessibleDescription")
        Me.btnIcon3.AccessibleName = resources.GetString("btnIcon3.AccessibleName")
        Me.btnIcon3.Anchor = CType(resources.GetObject("btnIcon3.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.btnIcon3.AutoSize = CType(resources.GetObject("btnIcon3.AutoSize"), Boolean)
        Me.btnIcon3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnIcon3.Dock = CType(resources.GetObject("btnIcon3.Dock"), System.Windows.Forms.DockStyle)
        Me.btnIcon3.Enabled = CType(resources.GetObject("btnIcon3.Enabled"), Boolean)
        Me.btnIcon3.Font = CType(resources.GetObject("btnIcon3.Font"), System.Drawing.Font)
        Me.btnIcon3.Image = CType(resources.GetObject("btnIcon3.Image"), System.Drawing.Image)
        Me.btnIcon3.ImageAlign = CType(resources.GetObject("btnIcon3.ImageAlign"), System.Drawing.ContentAlignment)
        Me.btnIcon3.ImageIndex = CType(resources.GetObject("btnIcon3.ImageIndex"), Integer)
        Me.btnIcon3.ImageList = Me.iconOption
        Me.btnIcon3.ImeMode = CType(resources.GetObject("btnIcon3.ImeMode"), System.Windows.Forms.ImeMode)
        Me.btnIcon3.Location = CType(resources.GetObject("btnIcon3.Location"), System.Drawing.Point)
        Me.btnIcon3.Name = "btnIcon3"
        Me.btnIcon3.RightToLeft = CType(resources.GetObject("btnIcon3.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.btnIcon3.Size = CType(resources.GetObject("btnIcon3.Size"), System.Drawing.Size)
        Me.btnIcon3.TabIndex = CType(resources.GetObject("btnIcon3.TabIndex"), Integer)
        Me.btnIcon3.Text = resources.GetString("btnIcon3.Text")
        Me.btnIcon3.TextAlign = CType(resources.GetObject("btnIcon3.TextAlign"), System.Drawing.ContentAlignment)
        Me.btnIcon3.Visible = CType(resources.GetObject("btnIcon3.Visible"), Boolean)
        '
        'btnIcon4
        '
        Me.btnIcon4.AccessibleDescription = resources.GetString("btnIcon4.AccessibleDescription")
        Me.btnIcon4.AccessibleName = resources.GetString("btnIcon4.AccessibleName")
        Me.btnIcon4.Anchor = CType(resources.GetObject("btnIcon4.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.btnIcon4.AutoSize = CType(resources.GetObject("btnIcon4.AutoSize"), Boolean)
        Me.btnIcon4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnIcon4.Dock = CType(resources.GetObject("btnIcon4.Dock"), System.Windows.Forms.DockStyle)
        Me.btnIcon4.Enabled = CType(resources.GetObject("btnIcon4.Enabled"), Boolean)
        Me.btnIcon4.Font = CType(resources.GetObject("btnIcon4.Font"), System.Drawing.Font)
        Me.btnIcon4.Image = CType(resources.GetObject("btnIcon4.Image"), System.Drawing.Image)
        Me.btnIcon4.ImageAlign = CType(resources.GetObject("btnIcon4.ImageAlign"), System.Drawing.ContentAlignment)
        Me.btnIcon4.ImageIndex = CType(resources.GetObject("btnIcon4.ImageIndex"), Integer)
        Me.btnIcon4.ImageList = Me.iconCSVdata
        Me.btnIcon4.ImeMode = CType(resources.GetObject("btnIcon4.ImeMode"), System.Windows.Forms.ImeMode)
        Me.btnIcon4.Location = CType(resources.GetObject("btnIcon4.Location"), System.Drawing.Point)
        Me.btnIcon4.Name = "btnIcon4"
        Me.btnIcon4.RightToLeft = CType(resources.GetObject("btnIcon4.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.btnIcon4.Size = CType(resources.GetObject("btnIcon4.Size"), System.Drawing.Size)
        Me.btnIcon4.TabIndex = CType(resources.GetObject("btnIcon4.TabIndex"), Integer)
        Me.btnIcon4.Text = resources.GetString("btnIcon4.Text")
        Me.btnIcon4.TextAlign = CType(resources.GetObject("btnIcon4.TextAlign"), System.Drawing.ContentAlignment)
        Me.btnIcon4.Visible = CType(resources.GetObject("btnIcon4.Visible"), Boolean)
        '
        'btnChgScreens
        '
        Me.btnChgScreens.ColorDepth = System.Windows.Forms.ColorDepth.Depth16Bit
        Me.btnChgScreens.ImageSize = CType(resources.GetObject("btnChgScreens.ImageSize"), System.Drawing.Size)
        Me.btnChgScreens.ImageStream = CType(resources.GetObject("btnChgScreens.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.btnChgScreens.TransparentColor = System.Drawing.Color.Transparent
        '
        'btnIcon6
        '
        Me.btnIcon6.AccessibleDescription = resources.GetString("btnIcon6.AccessibleDescription")
        Me.btnIcon6.AccessibleName = resources.GetString("btnIcon6.AccessibleName")
        Me.btnIcon6.Anchor = CType(resources.GetObject("btnIcon6.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.btnIcon6.AutoSize = CType(resources.GetObject("btnIcon6.AutoSize"), Boolean)
        Me.btnIcon6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnIcon6.Dock = CType(resources.GetObject("btnIcon6.Dock"), System.Windows.Forms.DockStyle)
        Me.btnIcon6.Enabled = CType(resources.GetObject("btnIcon6.Enabled"), Boolean)
        Me.btnIcon6.Font = CType(resources.GetObject("btnIcon6.Font"), System.Drawing.Font)
        Me.btnIcon6.Image = CType(resources.GetObject("btnIcon6.Image"), System.Drawing.Image)
        Me.btnIcon6.ImageAlign = CType(resources.GetObject("btnIcon6.ImageAlign"), System.Drawing.ContentAlignment)
        Me.btnIcon6.ImageIndex = CType(resources.GetObject("btnIcon6.ImageIndex"), Integer)
        Me.btnIcon6.ImageList = Me.btnChgScreens
        Me.btnIcon6.ImeMode = CType(resources.GetObject("btnIcon6.ImeMode"), System.Windows.Forms.ImeMode)
        Me.btnIcon6.Location = CType(resources.GetObject("btnIcon6.Location"), System.Drawing.Point)
        Me.btnIcon6.Name = "btnIcon6"
        Me.btnIcon6.RightToLeft = CType(resources.GetObject("btnIcon6.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.btnIcon6.Size = CType(resources.GetObject("btnIcon6.Size"), System.Drawing.Size)
        Me.btnIcon6.TabIndex = CType(resources.GetObject("btnIcon6.TabIndex"), Integer)
        Me.btnIcon6.Text = resources.GetString("btnIcon6.Text")
        Me.btnIcon6.TextAlign = CType(resources.GetObject("btnIcon6.TextAlign"), System.Drawing.ContentAlignment)
        Me.btnIcon6.Visible = CType(resources.GetObject("btnIcon6.Visible"), Boolean)
        '
        'lblUserName_Label
        '
        Me.lblUserName_Label.AccessibleDescription = resources.GetString("lblUserName_Label.AccessibleDescription")
        Me.lblUserName_Label.AccessibleName = resources.GetString("lblUserName_Label.AccessibleName")
        Me.lblUserName_Label.Anchor = CType(resources.GetObject("lblUserName_Label.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblUserName_Label.AutoSize = CType(resources.GetObject("lblUserName_Label.AutoSize"), Boolean)
        Me.lblUserName_Label.BackColor = System.Drawing.Color.Transparent
        Me.lblUserName_Label.Dock = CType(resources.GetObject("lblUserName_Label.Dock"), System.Windows.Forms.DockStyle)
        Me.lblUserName_Label.Enabled = CType(resources.GetObject("lblUserName_Label.Enabled"), Boolean)
        Me.lblUserName_Label.Font = CType(resources.GetObject("lblUserName_Label.Font"), System.Drawing.Font)
        Me.lblUserName_Label.ForeColor = System.Drawing.Color.White
        Me.lblUserName_Label.Image = CType(resources.GetObject("lblUserName_Label.Image"), System.Drawing.Image)
        Me.lblUserName_Label.ImageAlign = CType(resources.GetObject("lblUserName_Label.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblUserName_Label.ImageIndex = CType(resources.GetObject("lblUserName_Label.ImageIndex"), Integer)
        Me.lblUserName_Label.ImeMode = CType(resources.GetObject("lblUserName_Label.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblUserName_Label.Location = CType(resources.GetObject("lblUserName_Label.Location"), System.Drawing.Point)
        Me.lblUserName_Label.Name = "lblUserName_Label"
        Me.lblUserName_Label.RightToLeft = CType(resources.GetObject("lblUserName_Label.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblUserName_Label.Size = CType(resources.GetObject("lblUserName_Label.Size"), System.Drawing.Size)
        Me.lblUserName_Label.TabIndex = CType(resources.GetObject("lblUserName_Label.TabIndex"), Integer)
        Me.lblUserName_Label.Text = resources.GetString("lblUserName_Label.Text")
        Me.lblUserName_Label.TextAlign = CType(resources.GetObject("lblUserName_Label.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblUserName_Label.Visible = CType(resources.GetObject("lblUserName_Label.Visible"), Boolean)
        '
        'lblMemo1_Label
        '
        Me.lblMemo1_Label.AccessibleDescription = resources.GetString("lblMemo1_Label.AccessibleDescription")
        Me.lblMemo1_Label.AccessibleName = resources.GetString("lblMemo1_Label.AccessibleName")
        Me.lblMemo1_Label.Anchor = CType(resources.GetObject("lblMemo1_Label.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblMemo1_Label.AutoSize = CType(resources.GetObject("lblMemo1_Label.AutoSize"), Boolean)
        Me.lblMemo1_Label.BackColor = System.Drawing.Color.Transparent
        Me.lblMemo1_Label.Dock = CType(resources.GetObject("lblMemo1_Label.Dock"), System.Windows.Forms.DockStyle)
        Me.lblMemo1_Label.Enabled = CType(resources.GetObject("lblMemo1_Label.Enabled"), Boolean)
        Me.lblMemo1_Label.Font = CType(resources.GetObject("lblMemo1_Label.Font"), System.Drawing.Font)
        Me.lblMemo1_Label.ForeColor = System.Drawing.Color.White
        Me.lblMemo1_Label.Image = CType(resources.GetObject("lblMemo1_Label.Image"), System.Drawing.Image)
        Me.lblMemo1_Label.ImageAlign = CType(resources.GetObject("lblMemo1_Label.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblMemo1_Label.ImageIndex = CType(resources.GetObject("lblMemo1_Label.ImageIndex"), Integer)
        Me.lblMemo1_Label.ImeMode = CType(resources.GetObject("lblMemo1_Label.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblMemo1_Label.Location = CType(resources.GetObject("lblMemo1_Label.Location"), System.Drawing.Point)
        Me.lblMemo1_Label.Name = "lblMemo1_Label"
        Me.lblMemo1_Label.RightToLeft = CType(resources.GetObject("lblMemo1_Label.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblMemo1_Label.Size = CType(resources.GetObject("lblMemo1_Label.Size"), System.Drawing.Size)
        Me.lblMemo1_Label.TabIndex = CType(resources.GetObject("lblMemo1_Label.TabIndex"), Integer)
        Me.lblMemo1_Label.Text = resources.GetString("lblMemo1_Label.Text")
        Me.lblMemo1_Label.TextAlign = CType(resources.GetObject("lblMemo1_Label.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblMemo1_Label.Visible = CType(resources.GetObject("lblMemo1_Label.Visible"), Boolean)
        '
        'lblMemo2_Label
        '
        Me.lblMemo2_Label.AccessibleDescription = resources.GetString("lblMemo2_Label.AccessibleDescription")
        Me.lblMemo2_Label.AccessibleName = resources.GetString("lblMemo2_Label.AccessibleName")
        Me.lblMemo2_Label.Anchor = CType(resources.GetObject("lblMemo2_Label.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblMemo2_Label.AutoSize = CType(resources.GetObject("lblMemo2_Label.AutoSize"), Boolean)
        Me.lblMemo2_Label.BackColor = System.Drawing.Color.Transparent
        Me.lblMemo2_Label.Dock = CType(resources.GetObject("lblMemo2_Label.Dock"), System.Windows.Forms.DockStyle)
        Me.lblMemo2_Label.Enabled = CType(resources.GetObject("lblMemo2_Label.Enabled"), Boolean)
        Me.lblMemo2_Label.Font = CType(resources.GetObject("lblMemo2_Label.Font"), System.Drawing.Font)
        Me.lblMemo2_Label.ForeColor = System.Drawing.Color.White
        Me.lblMemo2_Label.Image = CType(resources.GetObject("lblMemo2_Label.Image"), System.Drawing.Image)
        Me.lblMemo2_Label.ImageAlign = CType(resources.GetObject("lblMemo2_Label.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblMemo2_Label.ImageIndex = CType(resources.GetObject("lblMemo2_Label.ImageIndex"), Integer)
        Me.lblMemo2_Label.ImeMode = CType(resources.GetObject("lblMemo2_Label.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblMemo2_Label.Location = CType(resources.GetObject("lblMemo2_Label.Location"), System.Drawing.Point)
        Me.lblMemo2_Label.Name = "lblMemo2_Label"
        Me.lblMemo2_Label.RightToLeft = CType(resources.GetObject("lblMemo2_Label.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblMemo2_Label.Size = CType(resources.GetObject("lblMemo2_Label.Size"), System.Drawing.Size)
        Me.lblMemo2_Label.TabIndex = CType(resources.GetObject("lblMemo2_Label.TabIndex"), Integer)
        Me.lblMemo2_Label.Text = resources.GetString("lblMemo2_Label.Text")
        Me.lblMemo2_Label.TextAlign = CType(resources.GetObject("lblMemo2_Label.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblMemo2_Label.Visible = CType(resources.GetObject("lblMemo2_Label.Visible"), Boolean)
        '
        'lblUserName
        '
        Me.lblUserName.AccessibleDescription = resources.GetString("lblUserName.AccessibleDescription")
        Me.lblUserName.AccessibleName = resources.GetString("lblUserName.AccessibleName")
        Me.lblUserName.Anchor = CType(resources.GetObject("lblUserName.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblUserName.AutoSize = CType(resources.GetObject("lblUserName.AutoSize"), Boolean)
        Me.lblUserName.BackColor = System.Drawing.Color.Transparent
        Me.lblUserName.Dock = CType(resources.GetObject("lblUserName.Dock"), System.Windows.Forms.DockStyle)
        Me.lblUserName.Enabled = CType(resources.GetObject("lblUserName.Enabled"), Boolean)
        Me.lblUserName.Font = CType(resources.GetObject("lblUserName.Font"), System.Drawing.Font)
        Me.lblUserName.ForeColor = System.Drawing.Color.White
        Me.lblUserName.Image = CType(resources.GetObject("lblUserName.Image"), System.Drawing.Image)
        Me.lblUserName.ImageAlign = CType(resources.GetObject("lblUserName.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblUserName.ImageIndex = CType(resources.GetObject("lblUserName.ImageIndex"), Integer)
        Me.lblUserName.ImeMode = CType(resources.GetObject("lblUserName.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblUserName.Location = CType(resources.GetObject("lblUserName.Location"), System.Drawing.Point)
        Me.lblUserName.Name = "lblUserName"
        Me.lblUserName.RightToLeft = CType(resources.GetObject("lblUserName.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblUserName.Size = CType(resources.GetObject("lblUserName.Size"), System.Drawing.Size)
        Me.lblUserName.TabIndex = CType(resources.GetObject("lblUserName.TabIndex"), Integer)
        Me.lblUserName.Text = resources.GetString("lblUserName.Text")
        Me.lblUserName.TextAlign = CType(resources.GetObject("lblUserName.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblUserName.Visible = CType(resources.GetObject("lblUserName.Visible"), Boolean)
        '
        'lblMemo1
        '
        Me.lblMemo1.AccessibleDescription = resources.GetString("lblMemo1.AccessibleDescription")
        Me.lblMemo1.AccessibleName = resources.GetString("lblMemo1.AccessibleName")
        Me.lblMemo1.Anchor = CType(resources.GetObject("lblMemo1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblMemo1.AutoSize = CType(resources.GetObject("lblMemo1.AutoSize"), Boolean)
        Me.lblMemo1.BackColor = System.Drawing.Color.Transparent
        Me.lblMemo1.Dock = CType(resources.GetObject("lblMemo1.Dock"), System.Windows.Forms.DockStyle)
        Me.lblMemo1.Enabled = CType(resources.GetObject("lblMemo1.Enabled"), Boolean)
        Me.lblMemo1.Font = CType(resources.GetObject("lblMemo1.Font"), System.Drawing.Font)
        Me.lblMemo1.ForeColor = System.Drawing.Color.White
        Me.lblMemo1.Image = CType(resources.GetObject("lblMemo1.Image"), System.Drawing.Image)
        Me.lblMemo1.ImageAlign = CType(resources.GetObject("lblMemo1.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblMemo1.ImageIndex = CType(resources.GetObject("lblMemo1.ImageIndex"), Integer)
        Me.lblMemo1.ImeMode = CType(resources.GetObject("lblMemo1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblMemo1.Location = CType(resources.GetObject("lblMemo1.Location"), System.Drawing.Point)
        Me.lblMemo1.Name = "lblMemo1"
        Me.lblMemo1.RightToLeft = CType(resources.GetObject("lblMemo1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblMemo1.Size = CType(resources.GetObject("lblMemo1.Size"), System.Drawing.Size)
        Me.lblMemo1.TabIndex = CType(resources.GetObject("lblMemo1.TabIndex"), Integer)
        Me.lblMemo1.Text = resources.GetString("lblMemo1.Text")
        Me.lblMemo1.TextAlign = CType(resources.GetObject("lblMemo1.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblMemo1.Visible = CType(resources.GetObject("lblMemo1.Visible"), Boolean)
        '
        'lblMemo2
        '
        Me.lblMemo2.AccessibleDescription = resources.GetString("lblMemo2.AccessibleDescription")
        Me.lblMemo2.AccessibleName = resources.GetString("lblMemo2.AccessibleName")
        Me.lblMemo2.Anchor = CType(resources.GetObject("lblMemo2.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblMemo2.AutoSize = CType(resources.GetObject("lblMemo2.AutoSize"), Boolean)
        Me.lblMemo2.BackColor = System.Drawing.Color.Transparent
        Me.lblMemo2.Dock = CType(resources.GetObject("lblMemo2.Dock"), System.Windows.Forms.DockStyle)
        Me.lblMemo2.Enabled = CType(resources.GetObject("lblMemo2.Enabled"), Boolean)
        Me.lblMemo2.Font = CType(resources.GetObject("lblMemo2.Font"), System.Drawing.Font)
        Me.lblMemo2.ForeColor = System.Drawing.Color.White
        Me.lblMemo2.Image = CType(resources.GetObject("lblMemo2.Image"), System.Drawing.Image)
        Me.lblMemo2.ImageAlign = CType(resources.GetObject("lblMemo2.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblMemo2.ImageIndex = CType(resources.GetObject("lblMemo2.ImageIndex"), Integer)
        Me.lblMemo2.ImeMode = CType(resources.GetObject("lblMemo2.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblMemo2.Location = CType(resources.GetObject("lblMemo2.Location"), System.Drawing.Point)
        Me.lblMemo2.Name = "lblMemo2"
        Me.lblMemo2.RightToLeft = CType(resources.GetObject("lblMemo2.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblMemo2.Size = CType(resources.GetObject("lblMemo2.Size"), System.Drawing.Size)
        Me.lblMemo2.TabIndex = CType(resources.GetObject("lblMemo2.TabIndex"), Integer)
        Me.lblMemo2.Text = resources.GetString("lblMemo2.Text")
        Me.lblMemo2.TextAlign = CType(resources.GetObject("lblMemo2.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblMemo2.Visible = CType(resources.GetObject("lblMemo2.Visible"), Boolean)
        '
        'btnIcon5
        '
        Me.btnIcon5.AccessibleDescription = resources.GetString("btnIcon5.AccessibleDescription")
        Me.btnIcon5.AccessibleName = resources.GetString("btnIcon5.AccessibleName")
        Me.btnIcon5.Anchor = CType(resources.GetObject("btnIcon5.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.btnIcon5.AutoSize = CType(resources.GetObject("btnIcon5.AutoSize"), Boolean)
        Me.btnIcon5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnIcon5.Dock = CType(resources.GetObject("btnIcon5.Dock"), System.Windows.Forms.DockStyle)
        Me.btnIcon5.Enabled = CType(resources.GetObject("btnIcon5.Enabled"), Boolean)
        Me.btnIcon5.Font = CType(resources.GetObject("btnIcon5.Font"), System.Drawing.Font)
        Me.btnIcon5.Image = CType(resources.GetObject("btnIcon5.Image"), System.Drawing.Image)
        Me.btnIcon5.ImageAlign = CType(resources.GetObject("btnIcon5.ImageAlign"), System.Drawing.ContentAlignment)
        Me.btnIcon5.ImageIndex = CType(resources.GetObject("btnIcon5.ImageIndex"), Integer)
        Me.btnIcon5.ImageList = Me.iconReport
        Me.btnIcon5.ImeMode = CType(resources.GetObject("btnIcon5.ImeMode"), System.Windows.Forms.ImeMode)
        Me.btnIcon5.Location = CType(resources.GetObject("btnIcon5.Location"), System.Drawing.Point)
        Me.btnIcon5.Name = "btnIcon5"
        Me.btnIcon5.RightToLeft = CType(resources.GetObject("btnIcon5.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.btnIcon5.Size = CType(resources.GetObject("btnIcon5.Size"), System.Drawing.Size)
        Me.btnIcon5.TabIndex = CType(resources.GetObject("btnIcon5.TabIndex"), Integer)
        Me.btnIcon5.Text = resources.GetString("btnIcon5.Text")
        Me.btnIcon5.TextAlign = CType(resources.GetObject("btnIcon5.TextAlign"), System.Drawing.ContentAlignment)
        Me.btnIcon5.Visible = CType(resources.GetObject("btnIcon5.Visible"), Boolean)
        '
        'iconReport
        '
        Me.iconReport.ColorDepth = System.Windows.Forms.ColorDepth.Depth16Bit
        Me.iconReport.ImageSize = CType(resources.GetObject("iconReport.ImageSize"), System.Drawing.Size)
        Me.iconReport.ImageStream = CType(resources.GetObject("iconReport.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.iconReport.TransparentColor = System.Drawing.Color.Transparent
        '
        'panelAppSel
        '
        Me.panelAppSel.AccessibleDescription = resources.GetString("panelAppSel.AccessibleDescription")
        Me.panelAppSel.AccessibleName = resources.GetString("panelAppSel.AccessibleName")
        Me.panelAppSel.Anchor = CType(resources.GetObject("panelAppSel.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.panelAppSel.AutoScroll = CType(resources.GetObject("panelAppSel.AutoScroll"), Boolean)
        Me.panelAppSel.AutoScrollMargin = CType(resources.GetObject("panelAppSel.AutoScrollMargin"), System.Drawing.Size)
        Me.panelAppSel.AutoScrollMinSize = CType(resources.GetObject("panelAppSel.AutoScrollMinSize"), System.Drawing.Size)
        Me.panelAppSel.BackColor = System.Drawing.Color.White
        Me.panelAppSel.BackgroundImage = CType(resources.GetObject("panelAppSel.BackgroundImage"), System.Drawing.Image)
        Me.panelAppSel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panelAppSel.Controls.Add(Me.btnAppIcon4)
        Me.panelAppSel.Controls.Add(Me.btnAppIcon3)
        Me.panelAppSel.Controls.Add(Me.btnAppIcon2)
        Me.panelAppSel.Controls.Add(Me.btnAppIcon1)
        Me.panelAppSel.Dock = CType(resources.GetObject("panelAppSel.Dock"), System.Windows.Forms.DockStyle)
        Me.panelAppSel.Enabled = CType(resources.GetObject("panelAppSel.Enabled"), Boolean)
        Me.panelAppSel.Font = CType(resources.GetObject("panelAppSel.Font"), System.Drawing.Font)
        Me.panelAppSel.ImeMode = CType(resources.GetObject("panelAppSel.ImeMode"), System.Windows.Forms.ImeMode)
        Me.panelAppSel.Location = CType(resources.GetObject("panelAppSel.Location"), System.Drawing.Point)
        Me.panelAppSel.Name = "panelAppSel"
        Me.panelAppSel.RightToLeft = CType(resources.GetObject("panelAppSel.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.panelAppSel.Size = CType(resources.GetObject("panelAppSel.Size"), System.Drawing.Size)
        Me.panelAppSel.TabIndex = CType(resources.GetObject("panelAppSel.TabIndex"), Integer)
        Me.panelAppSel.Text = resources.GetString("panelAppSel.Text")
        Me.panelAppSel.Visible = CType(resources.GetObject("panelAppSel.Visible"), Boolean)
        '
        'btnAppIcon4
        '
        Me.btnAppIcon4.AccessibleDescription = resources.GetString("btnAppIcon4.AccessibleDescription")
        Me.btnAppIcon4.AccessibleName = resources.GetString("btnAppIcon4.AccessibleName")
        Me.btnAppIcon4.Anchor = CType(resources.GetObject("btnAppIcon4.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.btnAppIcon4.AutoSize = CType(resources.GetObject("btnAppIcon4.AutoSize"), Boolean)
        Me.btnAppIcon4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAppIcon4.Dock = CType(resources.GetObject("btnAppIcon4.Dock"), System.Windows.Forms.DockStyle)
        Me.btnAppIcon4.Enabled = CType(resources.GetObject("btnAppIcon4.Enabled"), Boolean)
        Me.btnAppIcon4.Font = CType(resources.GetObject("btnAppIcon4.Font"), System.Drawing.Font)
        Me.btnAppIcon4.Image = CType(resources.GetObject("btnAppIcon4.Image"), System.Drawing.Image)
        Me.btnAppIcon4.ImageAlign = CType(resources.GetObject("btnAppIcon4.ImageAlign"), System.Drawing.ContentAlignment)
        Me.btnAppIcon4.ImageIndex = CType(resources.GetObject("btnAppIcon4.ImageIndex"), Integer)
        Me.btnAppIcon4.ImageList = Me.imgPopup
        Me.btnAppIcon4.ImeMode = CType(resources.GetObject("btnAppIcon4.ImeMode"), System.Windows.Forms.ImeMode)
        Me.btnAppIcon4.Location = CType(resources.GetObject("btnAppIcon4.Location"), System.Drawing.Point)
        Me.btnAppIcon4.Name = "btnAppIcon4"
        Me.btnAppIcon4.RightToLeft = CType(resources.GetObject("btnAppIcon4.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.btnAppIcon4.Size = CType(resources.GetObject("btnAppIcon4.Size"), System.Drawing.Size)
        Me.btnAppIcon4.TabIndex = CType(resources.GetObject("btnAppIcon4.TabIndex"), Integer)
        Me.btnAppIcon4.Text = resources.GetString("btnAppIcon4.Text")
        Me.btnAppIcon4.TextAlign = CType(resources.GetObject("btnAppIcon4.TextAlign"), System.Drawing.ContentAlignment)
        Me.btnAppIcon4.Visible = CType(resources.GetObject("btnAppIcon4.Visible"), Boolean)
        '
        'imgPopup
        '
        Me.imgPopup.ColorDepth = System.Windows.Forms.ColorDepth.Depth16Bit
        Me.imgPopup.ImageSize = CType(resources.GetObject("imgPopup.ImageSize"), System.Drawing.Size)
        Me.imgPopup.ImageStream = CType(resources.GetObject("imgPopup.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgPopup.TransparentColor = System.Drawing.Color.Transparent
        '
        'btnAppIcon3
        '
        Me.btnAppIcon3.AccessibleDescription = resources.GetString("btnAppIcon3.AccessibleDescription")
        Me.btnAppIcon3.AccessibleName = resources.GetString("btnAppIcon3.AccessibleName")
        Me.btnAppIcon3.Anchor = CType(resources.GetObject("btnAppIcon3.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.btnAppIcon3.AutoSize = CType(resources.GetObject("btnAppIcon3.AutoSize"), Boolean)
        Me.btnAppIcon3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAppIcon3.Dock = CType(resources.GetObject("btnAppIcon3.Dock"), System.Windows.Forms.DockStyle)
        Me.btnAppIcon3.Enabled = CType(resources.GetObject("btnAppIcon3.Enabled"), Boolean)
        Me.btnAppIcon3.Font = CType(resources.GetObject("btnAppIcon3.Font"), System.Drawing.Font)
        Me.btnAppIcon3.Image = CType(resources.GetObject("btnAppIcon3.Image"), System.Drawing.Image)
        Me.btnAppIcon3.ImageAlign = CType(resources.GetObject("btnAppIcon3.ImageAlign"), System.Drawing.ContentAlignment)
        Me.btnAppIcon3.ImageIndex = CType(resources.GetObject("btnAppIcon3.ImageIndex"), Integer)
        Me.btnAppIcon3.ImageList = Me.imgPopup
        Me.btnAppIcon3.ImeMode = CType(resources.GetObject("btnAppIcon3.ImeMode"), System.Windows.Forms.ImeMode)
        Me.btnAppIcon3.Location = CType(resources.GetObject("btnAppIcon3.Location"), System.Drawing.Point)
        Me.btnAppIcon3.Name = "btnAppIcon3"
        Me.btnAppIcon3.RightToLeft = CType(resources.GetObject("btnAppIcon3.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.btnAppIcon3.Size = CType(resources.GetObject("btnAppIcon3.Size"), System.Drawing.Size)
        Me.btnAppIcon3.TabIndex = CType(resources.GetObject("btnAppIcon3.TabIndex"), Integer)
        Me.btnAppIcon3.Text = resources.GetString("btnAppIcon3.Text")
        Me.btnAppIcon3.TextAlign = CType(resources.GetObject("btnAppIcon3.TextAlign"), System.Drawing.ContentAlignment)
        Me.btnAppIcon3.Visible = CType(resources.GetObject("btnAppIcon3.Visible"), Boolean)
        '
        'btnAppIcon2
        '
        Me.btnAppIcon2.AccessibleDescription = resources.GetString("btnAppIcon2.AccessibleDescription")
        Me.btnAppIcon2.AccessibleName = resources.GetString("btnAppIcon2.AccessibleName")
        Me.btnAppIcon2.Anchor = CType(resources.GetObject("btnAppIcon2.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.btnAppIcon2.AutoSize = CType(resources.GetObject("btnAppIcon2.AutoSize"), Boolean)
        Me.btnAppIcon2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAppIcon2.Dock = CType(resources.GetObject("btnAppIcon2.Dock"), System.Windows.Forms.DockStyle)
        Me.btnAppIcon2.Enabled = CType(resources.GetObject("btnAppIcon2.Enabled"), Boolean)
        Me.btnAppIcon2.Font = CType(resources.GetObject("btnAppIcon2.Font"), System.Drawing.Font)
        Me.btnAppIcon2.Image = CType(resources.GetObject("btnAppIcon2.Image"), System.Drawing.Image)
        Me.btnAppIcon2.ImageAlign = CType(resources.GetObject("btnAppIcon2.ImageAlign"), System.Drawing.ContentAlignment)
        Me.btnAppIcon2.ImageIndex = CType(resources.GetObject("btnAppIcon2.ImageIndex"), Integer)
        Me.btnAppIcon2.ImageList = Me.imgPopup
        Me.btnAppIcon2.ImeMode = CType(resources.GetObject("btnAppIcon2.ImeMode"), System.Windows.Forms.ImeMode)
        Me.btnAppIcon2.Location = CType(resources.GetObject("btnAppIcon2.Location"), System.Drawing.Point)
        Me.btnAppIcon2.Name = "btnAppIcon2"
        Me.btnAppIcon2.RightToLeft = CType(resources.GetObject("btnAppIcon2.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.btnAppIcon2.Size = CType(resources.GetObject("btnAppIcon2.Size"), System.Drawing.Size)
        Me.btnAppIcon2.TabIndex = CType(resources.GetObject("btnAppIcon2.TabIndex"), Integer)
        Me.btnAppIcon2.Text = resources.GetString("btnAppIcon2.Text")
        Me.btnAppIcon2.TextAlign = CType(resources.GetObject("btnAppIcon2.TextAlign"), System.Drawing.ContentAlignment)
        Me.btnAppIcon2.Visible = CType(resources.GetObject("btnAppIcon2.Visible"), Boolean)
        '
        'btnAppIcon1
        '
        Me.btnAppIcon1.AccessibleDescription = resources.GetString("btnAppIcon1.AccessibleDescription")
        Me.btnAppIcon1.AccessibleName = resources.GetString("btnAppIcon1.AccessibleName")
        Me.btnAppIcon1.Anchor = CType(resources.GetObject("btnAppIcon1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.btnAppIcon1.AutoSize = CType(resources.GetObject("btnAppIcon1.AutoSize"), Boolean)
        Me.btnAppIcon1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAppIcon1.Dock = CType(resources.GetObject("btnAppIcon1.Dock"), System.Windows.Forms.DockStyle)
        Me.btnAppIcon1.Enabled = CType(resources.GetObject("btnAppIcon1.Enabled"), Boolean)
        Me.btnAppIcon1.Font = CType(resources.GetObject("btnAppIcon1.Font"), System.Drawing.Font)
        Me.btnAppIcon1.Image = CType(resources.GetObject("btnAppIcon1.Image"), System.Drawing.Image)
        Me.btnAppIcon1.ImageAlign = CType(resources.GetObject("btnAppIcon1.ImageAlign"), System.Drawing.ContentAlignment)
        Me.btnAppIcon1.ImageIndex = CType(resources.GetObject("btnAppIcon1.ImageIndex"), Integer)
        Me.btnAppIcon1.ImageList = Me.imgPopup
        Me.btnAppIcon1.ImeMode = CType(resources.GetObject("btnAppIcon1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.btnAppIcon1.Location = CType(resources.GetObject("btnAppIcon1.Location"), System.Drawing.Point)
        Me.btnAppIcon1.Name = "btnAppIcon1"
        Me.btnAppIcon1.RightToLeft = CType(resources.GetObject("btnAppIcon1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.btnAppIcon1.Size = CType(resources.GetObject("btnAppIcon1.Size"), System.Drawing.Size)
        Me.btnAppIcon1.TabIndex = CType(resources.GetObject("btnAppIcon1.TabIndex"), Integer)
        Me.btnAppIcon1.Text = resources.GetString("btnAppIcon1.Text")
        Me.btnAppIcon1.TextAlign = CType(resources.GetObject("btnAppIcon1.TextAlign"), System.Drawing.ContentAlignment)
        Me.btnAppIcon1.Visible = CType(resources.GetObject("btnAppIcon1.Visible"), Boolean)
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.Filter = resources.GetString("OpenFileDialog1.Filter")
        Me.OpenFileDialog1.Title = resources.GetString("OpenFileDialog1.Title")
        '
        'PageSetupDialog1
        '
        Me.PageSetupDialog1.AllowMargins = False
        '
        'frmGraphMain
        '
        Me.AccessibleDescription = resources.GetString("$this.AccessibleDescription")
        Me.AccessibleName = resources.GetString("$this.AccessibleName")
        Me.AutoScale = False
        Me.AutoScaleBaseSize = CType(resources.GetObject("$this.AutoScaleBaseSize"), System.Drawing.Size)
        Me.AutoScroll = CType(resources.GetObject("$this.AutoScroll"), Boolean)
        Me.AutoScrollMargin = CType(resources.GetObject("$this.AutoScrollMargin"), System.Drawing.Size)
        Me.AutoScrollMinSize = CType(resources.GetObject("$this.AutoScrollMinSize"), System.Drawing.Size)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = CType(resources.GetObject("$this.ClientSize"), System.Drawing.Size)
        Me.Controls.Add(Me.panelAppSel)
        Me.Controls.Add(Me.btnIcon5)
        Me.Controls.Add(Me.lblMemo2)
        Me.Controls.Add(Me.lblMemo1)
        Me.Controls.Add(Me.lblUserName)
        Me.Controls.Add(Me.lblMemo2_Label)
        Me.Controls.Add(Me.lblMemo1_Label)
        Me.Controls.Add(Me.lblUserName_Label)
        Me.Controls.Add(Me.btnIcon6)
        Me.Controls.Add(Me.btnIcon4)
        Me.Controls.Add(Me.btnIcon3)
        Me.Controls.Add(Me.btnIcon2)
        Me.Controls.Add(Me.btnIcon1)
        Me.Controls.Add(Me.graphPanel1)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.pboxTop)
        Me.Enabled = CType(resources.GetObject("$this.Enabled"), Boolean)
        Me.Font = CType(resources.GetObject("$this.Font"), System.Drawing.Font)
        Me.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.ImeMode = CType(resources.GetObject("$this.ImeMode"), System.Windows.Forms.ImeMode)
        Me.IsMdiContainer = True
        Me.Location = CType(resources.GetObject("$this.Location"), System.Drawing.Point)
        Me.MaximizeBox = False
        Me.MaximumSize = CType(resources.GetObject("$this.MaximumSize"), System.Drawing.Size)
        Me.Menu = Me.gmMenu
        Me.MinimumSize = CType(resources.GetObject("$this.MinimumSize"), System.Drawing.Size)
        Me.Name = "frmGraphMain"
        Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
        Me.Text = resources.GetString("$this.Text")
        Me.panelAppSel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
