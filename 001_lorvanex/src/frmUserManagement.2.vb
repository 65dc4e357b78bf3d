Partial Public Class frmUserManagement
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmUserManagement))
        Me.umMenu = New System.Windows.Forms.MainMenu
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.mnCsvImport = New System.Windows.Forms.MenuItem
        Me.mnCsv = New System.Windows.Forms.MenuItem
        Me.MenuItem7 = New System.Windows.Forms.MenuItem
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.mnAdd = New System.Windows.Forms.MenuItem
        Me.mnEdit = New System.Windows.Forms.MenuItem
        Me.MenuItem10 = New System.Windows.Forms.MenuItem
        Me.mnDelete = New System.Windows.Forms.MenuItem
        Me.MenuItem3 = New System.Windows.Forms.MenuItem
        Me.MenuItem5 = New System.Windows.Forms.MenuItem
        Me.MenuItem6 = New System.Windows.Forms.MenuItem
        Me.MenuItem4 = New System.Windows.Forms.MenuItem
        Me.MenuItem12 = New System.Windows.Forms.MenuItem
        Me.MenuItem13 = New System.Windows.Forms.MenuItem
        Me.MenuItem14 = New System.Windows.Forms.MenuItem
        Me.pboxTop = New System.Windows.Forms.PictureBox
        Me.lblNumberUsers = New System.Windows.Forms.Label
        Me.iconImgGS = New System.Windows.Forms.ImageList(Me.components)
        Me.btnIcon1 = New System.Windows.Forms.Label
        Me.btnIcon3 = New System.Windows.Forms.Label
        Me.iconImgNEW = New System.Windows.Forms.ImageList(Me.components)
        Me.btnIcon4 = New System.Windows.Forms.Label
        Me.iconImgEDIT = New System.Windows.Forms.ImageList(Me.components)
        Me.btnIcon5 = New System.Windows.Forms.Label
        Me.iconImgDEL = New System.Windows.Forms.ImageList(Me.components)
        Me.btnIcon6 = New System.Windows.Forms.Label
        Me.iconImgOPT = New System.Windows.Forms.ImageList(Me.components)
        Me.panelSearch = New System.Windows.Forms.Panel
        Me.barSearch2 = New System.Windows.Forms.Button
        Me.btnDisplayList = New System.Windows.Forms.Button
        Me.btnClearConditions = New System.Windows.Forms.Button
        Me.btnStartSearch = New System.Windows.Forms.Button
        Me.txtMemo2 = New System.Windows.Forms.TextBox
        Me.lblSearchMemo2 = New System.Windows.Forms.Label
        Me.txtMemo1 = New System.Windows.Forms.TextBox
        Me.lblSearchMemo1 = New System.Windows.Forms.Label
        Me.txtUserName = New System.Windows.Forms.TextBox
        Me.lblSearchUser = New System.Windows.Forms.Label
        Me.barSearch1 = New System.Windows.Forms.Button
        Me.lblSearchTitle = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.barSearchTop = New System.Windows.Forms.Button
        Me.StatusBar1 = New System.Windows.Forms.StatusBar
        Me.StatusBarPanel1 = New System.Windows.Forms.StatusBarPanel
        Me.StatusBarPanel2 = New System.Windows.Forms.StatusBarPanel
        Me.StatusBarPanel3 = New System.Windows.Forms.StatusBarPanel
        Me.gridUserList = New lorvanex.DataGridEx
        Me.iconImgCSV = New System.Windows.Forms.ImageList(Me.components)
        Me.btnIcon7 = New System.Windows.Forms.Label
        Me.CloseTimer = New System.Windows.Forms.Timer(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.panelSearch.SuspendLayout()
        CType(Me.StatusBarPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StatusBarPanel2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StatusBarPanel3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gridUserList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'umMenu
        '
        Me.umMenu.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem1, Me.MenuItem2, Me.MenuItem3, Me.MenuItem4})
        Me.umMenu.RightToLeft = CType(resources.GetObject("umMenu.RightToLeft"), System.Windows.Forms.RightToLeft)
        '
        'MenuItem1
        '
        Me.MenuItem1.Enabled = CType(resources.GetObject("MenuItem1.Enabled"), Boolean)
        Me.MenuItem1.Index = 0
        Me.MenuItem1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnCsvImport, Me.mnCsv, Me.MenuItem7})
        Me.MenuItem1.Shortcut = CType(resources.GetObject("MenuItem1.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItem1.ShowShortcut = CType(resources.GetObject("MenuItem1.ShowShortcut"), Boolean)
        Me.MenuItem1.Text = resources.GetString("MenuItem1.Text")
        Me.MenuItem1.Visible = CType(resources.GetObject("MenuItem1.Visible"), Boolean)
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
        'mnCsv
        '
        Me.mnCsv.Enabled = CType(resources.GetObject("mnCsv.Enabled"), Boolean)
        Me.mnCsv.Index = 1
        Me.mnCsv.Shortcut = CType(resources.GetObject("mnCsv.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnCsv.ShowShortcut = CType(resources.GetObject("mnCsv.ShowShortcut"), Boolean)
        Me.mnCsv.Text = resources.GetString("mnCsv.Text")
        Me.mnCsv.Visible = CType(resources.GetObject("mnCsv.Visible"), Boolean)
        '
        'MenuItem7
        '
        Me.MenuItem7.Enabled = CType(resources.GetObject("MenuItem7.Enabled"), Boolean)
        Me.MenuItem7.Index = 2
        Me.MenuItem7.Shortcut = CType(resources.GetObject("MenuItem7.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItem7.ShowShortcut = CType(resources.GetObject("MenuItem7.ShowShortcut"), Boolean)
        Me.MenuItem7.Text = resources.GetString("MenuItem7.Text")
        Me.MenuItem7.Visible = CType(resources.GetObject("MenuItem7.Visible"), Boolean)
        '
        'MenuItem2
        '
        Me.MenuItem2.Enabled = CType(resources.GetObject("MenuItem2.Enabled"), Boolean)
        Me.MenuItem2.Index = 1
        Me.MenuItem2.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnAdd, Me.mnEdit, Me.MenuItem10, Me.mnDelete})
        Me.MenuItem2.Shortcut = CType(resources.GetObject("MenuItem2.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItem2.ShowShortcut = CType(resources.GetObject("MenuItem2.ShowShortcut"), Boolean)
        Me.MenuItem2.Text = resources.GetString("MenuItem2.Text")
        Me.MenuItem2.Visible = CType(resources.GetObject("MenuItem2.Visible"), Boolean)
        '
        'mnAdd
        '
        Me.mnAdd.Enabled = CType(resources.GetObject("mnAdd.Enabled"), Boolean)
        Me.mnAdd.Index = 0
        Me.mnAdd.Shortcut = CType(resources.GetObject("mnAdd.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnAdd.ShowShortcut = CType(resources.GetObject("mnAdd.ShowShortcut"), Boolean)
        Me.mnAdd.Text = resources.GetString("mnAdd.Text")
        Me.mnAdd.Visible = CType(resources.GetObject("mnAdd.Visible"), Boolean)
        '
        'mnEdit
        '
        Me.mnEdit.Enabled = CType(resources.GetObject("mnEdit.Enabled"), Boolean)
        Me.mnEdit.Index = 1
        Me.mnEdit.Shortcut = CType(resources.GetObject("mnEdit.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnEdit.ShowShortcut = CType(resources.GetObject("mnEdit.ShowShortcut"), Boolean)
        Me.mnEdit.Text = resources.GetString("mnEdit.Text")
        Me.mnEdit.Visible = CType(resources.GetObject("mnEdit.Visible"), Boolean)
        '
        'MenuItem10
        '
        Me.MenuItem10.Enabled = CType(resources.GetObject("MenuItem10.Enabled"), Boolean)
        Me.MenuItem10.Index = 2
        Me.MenuItem10.Shortcut = CType(resources.GetObject("MenuItem10.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItem10.ShowShortcut = CType(resources.GetObject("MenuItem10.ShowShortcut"), Boolean)
        Me.MenuItem10.Text = resources.GetString("MenuItem10.Text")
        Me.MenuItem10.Visible = CType(resources.GetObject("MenuItem10.Visible"), Boolean)
        '
        'mnDelete
        '
        Me.mnDelete.Enabled = CType(resources.GetObject("mnDelete.Enabled"), Boolean)
        Me.mnDelete.Index = 3
        Me.mnDelete.Shortcut = CType(resources.GetObject("mnDelete.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnDelete.ShowShortcut = CType(resources.GetObject("mnDelete.ShowShortcut"), Boolean)
        Me.mnDelete.Text = resources.GetString("mnDelete.Text")
        Me.mnDelete.Visible = CType(resources.GetObject("mnDelete.Visible"), Boolean)
        '
        'MenuItem3
        '
        Me.MenuItem3.Enabled = CType(resources.GetObject("MenuItem3.Enabled"), Boolean)
        Me.MenuItem3.Index = 2
        Me.MenuItem3.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem5, Me.MenuItem6})
        Me.MenuItem3.Shortcut = CType(resources.GetObject("MenuItem3.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItem3.ShowShortcut = CType(resources.GetObject("MenuItem3.ShowShortcut"), Boolean)
        Me.MenuItem3.Text = resources.GetString("MenuItem3.Text")
        Me.MenuItem3.Visible = CType(resources.GetObject("MenuItem3.Visible"), Boolean)
        '
        'MenuItem5
        '
        Me.MenuItem5.Enabled = CType(resources.GetObject("MenuItem5.Enabled"), Boolean)
        Me.MenuItem5.Index = 0
        Me.MenuItem5.Shortcut = CType(resources.GetObject("MenuItem5.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItem5.ShowShortcut = CType(resources.GetObject("MenuItem5.ShowShortcut"), Boolean)
        Me.MenuItem5.Text = resources.GetString("MenuItem5.Text")
        Me.MenuItem5.Visible = CType(resources.GetObject("MenuItem5.Visible"), Boolean)
        '
        'MenuItem6
        '
        Me.MenuItem6.Enabled = CType(resources.GetObject("MenuItem6.Enabled"), Boolean)
        Me.MenuItem6.Index = 1
        Me.MenuItem6.Shortcut = CType(resources.GetObject("MenuItem6.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItem6.ShowShortcut = CType(resources.GetObject("MenuItem6.ShowShortcut"), Boolean)
        Me.MenuItem6.Text = resources.GetString("MenuItem6.Text")
        Me.MenuItem6.Visible = CType(resources.GetObject("MenuItem6.Visible"), Boolean)
        '
        'MenuItem4
        '
        Me.MenuItem4.Enabled = CType(resources.GetObject("MenuItem4.Enabled"), Boolean)
        Me.MenuItem4.Index = 3
        Me.MenuItem4.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem12, Me.MenuItem13, Me.MenuItem14})
        Me.MenuItem4.Shortcut = CType(resources.GetObject("MenuItem4.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItem4.ShowShortcut = CType(resources.GetObject("MenuItem4.ShowShortcut"), Boolean)
        Me.MenuItem4.Text = resources.GetString("MenuItem4.Text")
        Me.MenuItem4.Visible = CType(resources.GetObject("MenuItem4.Visible"), Boolean)
        '
        'MenuItem12
        '
        Me.MenuItem12.Enabled = CType(resources.GetObject("MenuItem12.Enabled"), Boolean)
        Me.MenuItem12.Index = 0
        Me.MenuItem12.Shortcut = CType(resources.GetObject("MenuItem12.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItem12.ShowShortcut = CType(resources.GetObject("MenuItem12.ShowShortcut"), Boolean)
        Me.MenuItem12.Text = resources.GetString("MenuItem12.Text")
        Me.MenuItem12.Visible = CType(resources.GetObject("MenuItem12.Visible"), Boolean)
        '
        'MenuItem13
        '
        Me.MenuItem13.Enabled = CType(resources.GetObject("MenuItem13.Enabled"), Boolean)
        Me.MenuItem13.Index = 1
        Me.MenuItem13.Shortcut = CType(resources.GetObject("MenuItem13.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItem13.ShowShortcut = CType(resources.GetObject("MenuItem13.ShowShortcut"), Boolean)
        Me.MenuItem13.Text = resources.GetString("MenuItem13.Text")
        Me.MenuItem13.Visible = CType(resources.GetObject("MenuItem13.Visible"), Boolean)
        '
        'MenuItem14
        '
        Me.MenuItem14.Enabled = CType(resources.GetObject("MenuItem14.Enabled"), Boolean)
        Me.MenuItem14.Index = 2
        Me.MenuItem14.Shortcut = CType(resources.GetObject("MenuItem14.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItem14.ShowShortcut = CType(resources.GetObject("MenuItem14.ShowShortcut"), Boolean)
        Me.MenuItem14.Text = resources.GetString("MenuItem14.Text")
        Me.MenuItem14.Visible = CType(resources.GetObject("MenuItem14.Visible"), Boolean)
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
        'lblNumberUsers
        '
        Me.lblNumberUsers.AccessibleDescription = resources.GetString("lblNumberUsers.AccessibleDescription")
        Me.lblNumberUsers.AccessibleName = resources.GetString("lblNumberUsers.AccessibleName")
        Me.lblNumberUsers.Anchor = CType(resources.GetObject("lblNumberUsers.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblNumberUsers.AutoSize = CType(resources.GetObject("lblNumberUsers.AutoSize"), Boolean)
        Me.lblNumberUsers.BackColor = System.Drawing.Color.Transparent
        Me.lblNumberUsers.Dock = CType(resources.GetObject("lblNumberUsers.Dock"), System.Windows.Forms.DockStyle)
        Me.lblNumberUsers.Enabled = CType(resources.GetObject("lblNumberUsers.Enabled"), Boolean)
        Me.lblNumberUsers.Font = CType(resources.GetObject("lblNumberUsers.Font"), System.Drawing.Font)
        Me.lblNumberUsers.ForeColor = System.Drawing.Color.White
        Me.lblNumberUsers.Image = CType(resources.GetObject("lblNumberUsers.Image"), System.Drawing.Image)
        Me.lblNumberUsers.ImageAlign = CType(resources.GetObject("lblNumberUsers.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblNumberUsers.ImageIndex = CType(resources.GetObject("lblNumberUsers.ImageIndex"), Integer)
        Me.lblNumberUsers.ImeMode = CType(resources.GetObject("lblNumberUsers.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblNumberUsers.Location = CType(resources.GetObject("lblNumberUsers.Location"), System.Drawing.Point)
        Me.lblNumberUsers.Name = "lblNumberUsers"
        Me.lblNumberUsers.RightToLeft = CType(resources.GetObject("lblNumberUsers.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblNumberUsers.Size = CType(resources.GetObject("lblNumberUsers.Size"), System.Drawing.Size)
        Me.lblNumberUsers.TabIndex = CType(resources.GetObject("lblNumberUsers.TabIndex"), Integer)
        Me.lblNumberUsers.Text = resources.GetString("lblNumberUsers.Text")
        Me.lblNumberUsers.TextAlign = CType(resources.GetObject("lblNumberUsers.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblNumberUsers.Visible = CType(resources.GetObject("lblNumberUsers.Visible"), Boolean)
        '
        'iconImgGS
        '
        Me.iconImgGS.ColorDepth = System.Windows.Forms.ColorDepth.Depth16Bit
        Me.iconImgGS.ImageSize = CType(resources.GetObject("iconImgGS.ImageSize"), System.Drawing.Size)
        Me.iconImgGS.ImageStream = CType(resources.GetObject("iconImgGS.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.iconImgGS.TransparentColor = System.Drawing.Color.Transparent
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
        Me.btnIcon1.ImageList = Me.iconImgGS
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
        Me.btnIcon3.ImageList = Me.iconImgNEW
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
        'iconImgNEW
        '
        Me.iconImgNEW.ColorDepth = System.Windows.Forms.ColorDepth.Depth16Bit
        Me.iconImgNEW.ImageSize = CType(resources.GetObject("iconImgNEW.ImageSize"), System.Drawing.Size)
        Me.iconImgNEW.ImageStream = CType(resources.GetObject("iconImgNEW.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.iconImgNEW.TransparentColor = System.Drawing.Color.Transparent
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
        Me.btnIcon4.ImageList = Me.iconImgEDIT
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
        'iconImgEDIT
        '
        Me.iconImgEDIT.ColorDepth = System.Windows.Forms.ColorDepth.Depth16Bit
        Me.iconImgEDIT.ImageSize = CType(resources.GetObject("iconImgEDIT.ImageSize"), System.Drawing.Size)
        Me.iconImgEDIT.ImageStream = CType(resources.GetObject("iconImgEDIT.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.iconImgEDIT.TransparentColor = System.Drawing.Color.Transparent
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
        Me.btnIcon5.ImageList = Me.iconImgDEL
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
        'iconImgDEL
        '
        Me.iconImgDEL.ColorDepth = System.Windows.Forms.ColorDepth.Depth16Bit
        Me.iconImgDEL.ImageSize = CType(resources.GetObject("iconImgDEL.ImageSize"), System.Drawing.Size)
        Me.iconImgDEL.ImageStream = CType(resources.GetObject("iconImgDEL.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.iconImgDEL.TransparentColor = System.Drawing.Color.Transparent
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
        Me.btnIcon6.ImageList = Me.iconImgOPT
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
        'iconImgOPT
        '
        Me.iconImgOPT.ColorDepth = System.Windows.Forms.ColorDepth.Depth16Bit
        Me.iconImgOPT.ImageSize = CType(resources.GetObject("iconImgOPT.ImageSize"), System.Drawing.Size)
        Me.iconImgOPT.ImageStream = CType(resources.GetObject("iconImgOPT.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.iconImgOPT.TransparentColor = System.Drawing.Color.Transparent
        '
        'panelSearch
        '
        Me.panelSearch.AccessibleDescription = resources.GetString("panelSearch.AccessibleDescription")
        Me.panelSearch.AccessibleName = resources.GetString("panelSearch.AccessibleName")
        Me.panelSearch.Anchor = CType(resources.GetObject("panelSearch.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.panelSearch.AutoScroll = CType(resources.GetObject("panelSearch.AutoScroll"), Boolean)
        Me.panelSearch.AutoScrollMargin = CType(resources.GetObject("panelSearch.AutoScrollMargin"), System.Drawing.Size)
        Me.panelSearch.AutoScrollMinSize = CType(resources.GetObject("panelSearch.AutoScrollMinSize"), System.Drawing.Size)
        Me.panelSearch.BackColor = System.Drawing.Color.FromArgb(CType(240, Byte), CType(240, Byte), CType(240, Byte))
        Me.panelSearch.BackgroundImage = CType(resources.GetObject("panelSearch.BackgroundImage"), System.Drawing.Image)
        Me.panelSearch.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.panelSearch.Controls.Add(Me.barSearch2)
        Me.panelSearch.Controls.Add(Me.btnDisplayList)
        Me.panelSearch.Controls.Add(Me.btnClearConditions)
        Me.panelSearch.Controls.Add(Me.btnStartSearch)
        Me.panelSearch.Controls.Add(Me.txtMemo2)
        Me.panelSearch.Controls.Add(Me.lblSearchMemo2)
        Me.panelSearch.Controls.Add(Me.txtMemo1)
        Me.panelSearch.Controls.Add(Me.lblSearchMemo1)
        Me.panelSearch.Controls.Add(Me.txtUserName)
        Me.panelSearch.Controls.Add(Me.lblSearchUser)
        Me.panelSearch.Controls.Add(Me.barSearch1)
        Me.panelSearch.Controls.Add(Me.lblSearchTitle)
        Me.panelSearch.Controls.Add(Me.PictureBox1)
        Me.panelSearch.Controls.Add(Me.barSearchTop)
        Me.panelSearch.Dock = CType(resources.GetObject("panelSearch.Dock"), System.Windows.Forms.DockStyle)
        Me.panelSearch.Enabled = CType(resources.GetObject("panelSearch.Enabled"), Boolean)
        Me.panelSearch.Font = CType(resources.GetObject("panelSearch.Font"), System.Drawing.Font)
        Me.panelSearch.ImeMode = CType(resources.GetObject("panelSearch.ImeMode"), System.Windows.Forms.ImeMode)
        Me.panelSearch.Location = CType(resources.GetObject("panelSearch.Location"), System.Drawing.Point)
        Me.panelSearch.Name = "panelSearch"
        Me.panelSearch.RightToLeft = CType(resources.GetObject("panelSearch.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.panelSearch.Size = CType(resources.GetObject("panelSearch.Size"), System.Drawing.Size)
        Me.panelSearch.TabIndex = CType(resources.GetObject("panelSearch.TabIndex"), Integer)
        Me.panelSearch.Text = resources.GetString("panelSearch.Text")
        Me.panelSearch.Visible = CType(resources.GetObject("panelSearch.Visible"), Boolean)
        '
        'barSearch2
        '
        Me.barSearch2.AccessibleDescription = resources.GetString("barSearch2.AccessibleDescription")
        Me.barSearch2.AccessibleName = resources.GetString("barSearch2.AccessibleName")
        Me.barSearch2.Anchor = CType(resources.GetObject("barSearch2.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.barSearch2.BackColor = System.Drawing.SystemColors.Control
        Me.barSearch2.BackgroundImage = CType(resources.GetObject("barSearch2.BackgroundImage"), System.Drawing.Image)
        Me.barSearch2.CausesValidation = False
        Me.barSearch2.Dock = CType(resources.GetObject("barSearch2.Dock"), System.Windows.Forms.DockStyle)
        Me.barSearch2.Enabled = CType(resources.GetObject("barSearch2.Enabled"), Boolean)
        Me.barSearch2.FlatStyle = CType(resources.GetObject("barSearch2.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.barSearch2.Font = CType(resources.GetObject("barSearch2.Font"), System.Drawing.Font)
        Me.barSearch2.Image = CType(resources.GetObject("barSearch2.Image"), System.Drawing.Image)
        Me.barSearch2.ImageAlign = CType(resources.GetObject("barSearch2.ImageAlign"), System.Drawing.ContentAlignment)
        Me.barSearch2.ImageIndex = CType(resources.GetObject("barSearch2.ImageIndex"), Integer)
        Me.barSearch2.ImeMode = CType(resources.GetObject("barSearch2.ImeMode"), System.Windows.Forms.ImeMode)
        Me.barSearch2.Location = CType(resources.GetObject("barSearch2.Location"), System.Drawing.Point)
        Me.barSearch2.Name = "barSearch2"
        Me.barSearch2.RightToLeft = CType(resources.GetObject("barSearch2.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.barSearch2.Size = CType(resources.GetObject("barSearch2.Size"), System.Drawing.Size)
        Me.barSearch2.TabIndex = CType(resources.GetObject("barSearch2.TabIndex"), Integer)
        Me.barSearch2.Text = resources.GetString("barSearch2.Text")
        Me.barSearch2.TextAlign = CType(resources.GetObject("barSearch2.TextAlign"), System.Drawing.ContentAlignment)
        Me.barSearch2.Visible = CType(resources.GetObject("barSearch2.Visible"), Boolean)
        '
        'btnDisplayList
        '
        Me.btnDisplayList.AccessibleDescription = resources.GetString("btnDisplayList.AccessibleDescription")
        Me.btnDisplayList.AccessibleName = resources.GetString("btnDisplayList.AccessibleName")
        Me.btnDisplayList.Anchor = CType(resources.GetObject("btnDisplayList.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.btnDisplayList.BackColor = System.Drawing.SystemColors.Control
        Me.btnDisplayList.BackgroundImage = CType(resources.GetObject("btnDisplayList.BackgroundImage"), System.Drawing.Image)
        Me.btnDisplayList.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnDisplayList.Dock = CType(resources.GetObject("btnDisplayList.Dock"), System.Windows.Forms.DockStyle)
        Me.btnDisplayList.Enabled = CType(resources.GetObject("btnDisplayList.Enabled"), Boolean)
        Me.btnDisplayList.FlatStyle = CType(resources.GetObject("btnDisplayList.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.btnDisplayList.Font = CType(resources.GetObject("btnDisplayList.Font"), System.Drawing.Font)
        Me.btnDisplayList.Image = CType(resources.GetObject("btnDisplayList.Image"), System.Drawing.Image)
        Me.btnDisplayList.ImageAlign = CType(resources.GetObject("btnDisplayList.ImageAlign"), System.Drawing.ContentAlignment)
        Me.btnDisplayList.ImageIndex = CType(resources.GetObject("btnDisplayList.ImageIndex"), Integer)
        Me.btnDisplayList.ImeMode = CType(resources.GetObject("btnDisplayList.ImeMode"), System.Windows.Forms.ImeMode)
        Me.btnDisplayList.Location = CType(resources.GetObject("btnDisplayList.Location"), System.Drawing.Point)
        Me.btnDisplayList.Name = "btnDisplayList"
        Me.btnDisplayList.RightToLeft = CType(resources.GetObject("btnDisplayList.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.btnDisplayList.Size = CType(resources.GetObject("btnDisplayList.Size"), System.Drawing.Size)
        Me.btnDisplayList.TabIndex = CType(resources.GetObject("btnDisplayList.TabIndex"), Integer)
        Me.btnDisplayList.Text = resources.GetString("btnDisplayList.Text")
        Me.btnDisplayList.TextAlign = CType(resources.GetObject("btnDisplayList.TextAlign"), System.Drawing.ContentAlignment)
        Me.btnDisplayList.Visible = CType(resources.GetObject("btnDisplayList.Visible"), Boolean)
        '
        'btnClearConditions
        '
        Me.btnClearConditions.AccessibleDescription = resources.GetString("btnClearConditions.AccessibleDescription")
        Me.btnClearConditions.AccessibleName = resources.GetString("btnClearConditions.AccessibleName")
        Me.btnClearConditions.Anchor = CType(resources.GetObject("btnClearConditions.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.btnClearConditions.BackColor = System.Drawing.SystemColors.Control
        Me.btnClearConditions.BackgroundImage = CType(resources.GetObject("btnClearConditions.BackgroundImage"), System.Drawing.Image)
        Me.btnClearConditions.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnClearConditions.Dock = CType(resources.GetObject("btnClearConditions.Dock"), System.Windows.Forms.DockStyle)
        Me.btnClearConditions.Enabled = CType(resources.GetObject("btnClearConditions.Enabled"), Boolean)
        Me.btnClearConditions.FlatStyle = CType(resources.GetObject("btnClearConditions.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.btnClearConditions.Font = CType(resources.GetObject("btnClearConditions.Font"), System.Drawing.Font)
        Me.btnClearConditions.Image = CType(resources.GetObject("btnClearConditions.Image"), System.Drawing.Image)
        Me.btnClearConditions.ImageAlign = CType(resources.GetObject("btnClearConditions.ImageAlign"), System.Drawing.ContentAlignment)
        Me.btnClearConditions.ImageIndex = CType(resources.GetObject("btnClearConditions.ImageIndex"), Integer)
        Me.btnClearConditions.ImeMode = CType(resources.GetObject("btnClearConditions.ImeMode"), System.Windows.Forms.ImeMode)
        Me.btnClearConditions.Location = CType(resources.GetObject("btnClearConditions.Location"), System.Drawing.Point)
        Me.btnClearConditions.Name = "btnClearConditions"
        Me.btnClearConditions.RightToLeft = CType(resources.GetObject("btnClearConditions.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.btnClearConditions.Size = CType(resources.GetObject("btnClearConditions.Size"), System.Drawing.Size)
        Me.btnClearConditions.TabIndex = CType(resources.GetObject("btnClearConditions.TabIndex"), Integer)
        Me.btnClearConditions.Text = resources.GetString("btnClearConditions.Text")
        Me.btnClearConditions.TextAlign = CType(resources.GetObject("btnClearConditions.TextAlign"), System.Drawing.ContentAlignment)
        Me.btnClearConditions.Visible = CType(resources.GetObject("btnClearConditions.Visible"), Boolean)
        '
        'btnStartSearch
        '
        Me.btnStartSearch.AccessibleDescription = resources.GetString("btnStartSearch.AccessibleDescription")
        Me.btnStartSearch.AccessibleName = resources.GetString("btnStartSearch.AccessibleName")
        Me.btnStartSearch.Anchor = CType(resources.GetObject("btnStartSearch.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.btnStartSearch.BackColor = System.Drawing.SystemColors.Control
        Me.btnStartSearch.BackgroundImage = CType(resources.GetObject("btnStartSearch.BackgroundImage"), System.Drawing.Image)
        Me.btnStartSearch.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnStartSearch.Dock = CType(resources.GetObject("btnStartSearch.Dock"), System.Windows.Forms.DockStyle)
        Me.btnStartSearch.Enabled = CType(resources.GetObject("btnStartSearch.Enabled"), Boolean)
        Me.btnStartSearch.FlatStyle = CType(resources.GetObject("btnStartSearch.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.btnStartSearch.Font = CType(resources.GetObject("btnStartSearch.Font"), System.Drawing.Font)
        Me.btnStartSearch.Image = CType(resources.GetObject("btnStartSearch.Image"), System.Drawing.Image)
        Me.btnStartSearch.ImageAlign = CType(resources.GetObject("btnStartSearch.ImageAlign"), System.Drawing.ContentAlignment)
        Me.btnStartSearch.ImageIndex = CType(resources.GetObject("btnStartSearch.ImageIndex"), Integer)
        Me.btnStartSearch.ImeMode = CType(resources.GetObject("btnStartSearch.ImeMode"), System.Windows.Forms.ImeMode)
        Me.btnStartSearch.Location = CType(resources.GetObject("btnStartSearch.Location"), System.Drawing.Point)
        Me.btnStartSearch.Name = "btnStartSearch"
        Me.btnStartSearch.RightToLeft = CType(resources.GetObject("btnStartSearch.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.btnStartSearch.Size = CType(resources.GetObject("btnStartSearch.Size"), System.Drawing.Size)
        Me.btnStartSearch.TabIndex = CType(resources.GetObject("btnStartSearch.TabIndex"), Integer)
        Me.btnStartSearch.Text = resources.GetString("btnStartSearch.Text")
        Me.btnStartSearch.TextAlign = CType(resources.GetObject("btnStartSearch.TextAlign"), System.Drawing.ContentAlignment)
        Me.btnStartSearch.Visible = CType(resources.GetObject("btnStartSearch.Visible"), Boolean)
        '
        'txtMemo2
        '
        Me.txtMemo2.AccessibleDescription = resources.GetString("txtMemo2.AccessibleDescription")
        Me.txtMemo2.AccessibleName = resources.GetString("txtMemo2.AccessibleName")
        Me.txtMemo2.Anchor = CType(resources.GetObject("txtMemo2.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.txtMemo2.AutoSize = CType(resources.GetObject("txtMemo2.AutoSize"), Boolean)
        Me.txtMemo2.BackgroundImage = CType(resources.GetObject("txtMemo2.BackgroundImage"), System.Drawing.Image)
        Me.txtMemo2.Dock = CType(resources.GetObject("txtMemo2.Dock"), System.Windows.Forms.DockStyle)
        Me.txtMemo2.Enabled = CType(resources.GetObject("txtMemo2.Enabled"), Boolean)
        Me.txtMemo2.Font = CType(resources.GetObject("txtMemo2.Font"), System.Drawing.Font)
        Me.txtMemo2.ImeMode = CType(resources.GetObject("txtMemo2.ImeMode"), System.Windows.Forms.ImeMode)
        Me.txtMemo2.Location = CType(resources.GetObject("txtMemo2.Location"), System.Drawing.Point)
        Me.txtMemo2.MaxLength = CType(resources.GetObject("txtMemo2.MaxLength"), Integer)
        Me.txtMemo2.Multiline = CType(resources.GetObject("txtMemo2.Multiline"), Boolean)
        Me.txtMemo2.Name = "txtMemo2"
        Me.txtMemo2.PasswordChar = CType(resources.GetObject("txtMemo2.PasswordChar"), Char)
        Me.txtMemo2.RightToLeft = CType(resources.GetObject("txtMemo2.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.txtMemo2.ScrollBars = CType(resources.GetObject("txtMemo2.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.txtMemo2.Size = CType(resources.GetObject("txtMemo2.Size"), System.Drawing.Size)
        Me.txtMemo2.TabIndex = CType(resources.GetObject("txtMemo2.TabIndex"), Integer)
        Me.txtMemo2.Text = resources.GetString("txtMemo2.Text")
        Me.txtMemo2.TextAlign = CType(resources.GetObject("txtMemo2.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.txtMemo2.Visible = CType(resources.GetObject("txtMemo2.Visible"), Boolean)
        Me.txtMemo2.WordWrap = CType(resources.GetObject("txtMemo2.WordWrap"), Boolean)
        '
        'lblSearchMemo2
        '
        Me.lblSearchMemo2.AccessibleDescription = resources.GetString("lblSearchMemo2.AccessibleDescription")
        Me.lblSearchMemo2.AccessibleName = resources.GetString("lblSearchMemo2.AccessibleName")
        Me.lblSearchMemo2.Anchor = CType(resources.GetObject("lblSearchMemo2.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblSearchMemo2.AutoSize = CType(resources.GetObject("lblSearchMemo2.AutoSize"), Boolean)
        Me.lblSearchMemo2.Dock = CType(resources.GetObject("lblSearchMemo2.Dock"), System.Windows.Forms.DockStyle)
        Me.lblSearchMemo2.Enabled = CType(resources.GetObject("lblSearchMemo2.Enabled"), Boolean)
        Me.lblSearchMemo2.Font = CType(resources.GetObject("lblSearchMemo2.Font"), System.Drawing.Font)
        Me.lblSearchMemo2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSearchMemo2.Image = CType(resources.GetObject("lblSearchMemo2.Image"), System.Drawing.Image)
        Me.lblSearchMemo2.ImageAlign = CType(resources.GetObject("lblSearchMemo2.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblSearchMemo2.ImageIndex = CType(resources.GetObject("lblSearchMemo2.ImageIndex"), Integer)
        Me.lblSearchMemo2.ImeMode = CType(resources.GetObject("lblSearchMemo2.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblSearchMemo2.Location = CType(resources.GetObject("lblSearchMemo2.Location"), System.Drawing.Point)
        Me.lblSearchMemo2.Name = "lblSearchMemo2"
        Me.lblSearchMemo2.RightToLeft = CType(resources.GetObject("lblSearchMemo2.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblSearchMemo2.Size = CType(resources.GetObject("lblSearchMemo2.Size"), System.Drawing.Size)
        Me.lblSearchMemo2.TabIndex = CType(resources.GetObject("lblSearchMemo2.TabIndex"), Integer)
        Me.lblSearchMemo2.Text = resources.GetString("lblSearchMemo2.Text")
        Me.lblSearchMemo2.TextAlign = CType(resources.GetObject("lblSearchMemo2.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblSearchMemo2.Visible = CType(resources.GetObject("lblSearchMemo2.Visible"), Boolean)
        '
        'txtMemo1
        '
        Me.txtMemo1.AccessibleDescription = resources.GetString("txtMemo1.AccessibleDescription")
        Me.txtMemo1.AccessibleName = resources.GetString("txtMemo1.AccessibleName")
        Me.txtMemo1.Anchor = CType(resources.GetObject("txtMemo1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.txtMemo1.AutoSize = CType(resources.GetObject("txtMemo1.AutoSize"), Boolean)
        Me.txtMemo1.BackgroundImage = CType(resources.GetObject("txtMemo1.BackgroundImage"), System.Drawing.Image)
        Me.txtMemo1.Dock = CType(resources.GetObject("txtMemo1.Dock"), System.Windows.Forms.DockStyle)
        Me.txtMemo1.Enabled = CType(resources.GetObject("txtMemo1.Enabled"), Boolean)
        Me.txtMemo1.Font = CType(resources.GetObject("txtMemo1.Font"), System.Drawing.Font)
        Me.txtMemo1.ImeMode = CType(resources.GetObject("txtMemo1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.txtMemo1.Location = CType(resources.GetObject("txtMemo1.Location"), System.Drawing.Point)
        Me.txtMemo1.MaxLength = CType(resources.GetObject("txtMemo1.MaxLength"), Integer)
        Me.txtMemo1.Multiline = CType(resources.GetObject("txtMemo1.Multiline"), Boolean)
        Me.txtMemo1.Name = "txtMemo1"
        Me.txtMemo1.PasswordChar = CType(resources.GetObject("txtMemo1.PasswordChar"), Char)
        Me.txtMemo1.RightToLeft = CType(resources.GetObject("txtMemo1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.txtMemo1.ScrollBars = CType(resources.GetObject("txtMemo1.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.txtMemo1.Size = CType(resources.GetObject("txtMemo1.Size"), System.Drawing.Size)
        Me.txtMemo1.TabIndex = CType(resources.GetObject("txtMemo1.TabIndex"), Integer)
        Me.txtMemo1.Text = resources.GetString("txtMemo1.Text")
        Me.txtMemo1.TextAlign = CType(resources.GetObject("txtMemo1.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.txtMemo1.Visible = CType(resources.GetObject("txtMemo1.Visible"), Boolean)
        Me.txtMemo1.WordWrap = CType(resources.GetObject("txtMemo1.WordWrap"), Boolean)
        '
        'lblSearchMemo1
        '
        Me.lblSearchMemo1.AccessibleDescription = resources.GetString("lblSearchMemo1.AccessibleDescription")
        Me.lblSearchMemo1.AccessibleName = resources.GetString("lblSearchMemo1.AccessibleName")
        Me.lblSearchMemo1.Anchor = CType(resources.GetObject("lblSearchMemo1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblSearchMemo1.AutoSize = CType(resources.GetObject("lblSearchMemo1.AutoSize"), Boolean)
        Me.lblSearchMemo1.Dock = CType(resources.GetObject("lblSearchMemo1.Dock"), System.Windows.Forms.DockStyle)
        Me.lblSearchMemo1.Enabled = CType(resources.GetObject("lblSearchMemo1.Enabled"), Boolean)
        Me.lblSearchMemo1.Font = CType(resources.GetObject("lblSearchMemo1.Font"), System.Drawing.Font)
        Me.lblSearchMemo1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSearchMemo1.Image = CType(resources.GetObject("lblSearchMemo1.Image"), System.Drawing.Image)
        Me.lblSearchMemo1.ImageAlign = CType(resources.GetObject("lblSearchMemo1.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblSearchMemo1.ImageIndex = CType(resources.GetObject("lblSearchMemo1.ImageIndex"), Integer)
        Me.lblSearchMemo1.ImeMode = CType(resources.GetObject("lblSearchMemo1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblSearchMemo1.Location = CType(resources.GetObject("lblSearchMemo1.Location"), System.Drawing.Point)
        Me.lblSearchMemo1.Name = "lblSearchMemo1"
        Me.lblSearchMemo1.RightToLeft = CType(resources.GetObject("lblSearchMemo1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblSearchMemo1.Size = CType(resources.GetObject("lblSearchMemo1.Size"), System.Drawing.Size)
        Me.lblSearchMemo1.TabIndex = CType(resources.GetObject("lblSearchMemo1.TabIndex"), Integer)
        Me.lblSearchMemo1.Text = resources.GetString("lblSearchMemo1.Text")
        Me.lblSearchMemo1.TextAlign = CType(resources.GetObject("lblSearchMemo1.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblSearchMemo1.Visible = CType(resources.GetObject("lblSearchMemo1.Visible"), Boolean)
        '
        'txtUserName
        '
        Me.txtUserName.AccessibleDescription = resources.GetString("txtUserName.AccessibleDescription")
        Me.txtUserName.AccessibleName = resources.GetString("txtUserName.AccessibleName")
        Me.txtUserName.Anchor = CType(resources.GetObject("txtUserName.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.txtUserName.AutoSize = CType(resources.GetObject("txtUserName.AutoSize"), Boolean)
        Me.txtUserName.BackgroundImage = CType(resources.GetObject("txtUserName.BackgroundImage"), System.Drawing.Image)
        Me.txtUserName.Dock = CType(resources.GetObject("txtUserName.Dock"), System.Windows.Forms.DockStyle)
        Me.txtUserName.Enabled = CType(resources.GetObject("txtUserName.Enabled"), Boolean)
        Me.txtUserName.Font = CType(resources.GetObject("txtUserName.Font"), System.Drawing.Font)
        Me.txtUserName.ImeMode = CType(resources.GetObject("txtUserName.ImeMode"), System.Windows.Forms.ImeMode)
        Me.txtUserName.Location = CType(resources.GetObject("txtUserName.Location"), System.Drawing.Point)
        Me.txtUserName.MaxLength = CType(resources.GetObject("txtUserName.MaxLength"), Integer)
        Me.txtUserName.Multiline = CType(resources.GetObject("txtUserName.Multiline"), Boolean)
        Me.txtUserName.Name = "txtUserName"
        Me.txtUserName.PasswordChar = CType(resources.GetObject("txtUserName.PasswordChar"), Char)
        Me.txtUserName.RightToLeft = CType(resources.GetObject("txtUserName.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.txtUserName.ScrollBars = CType(resources.GetObject("txtUserName.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.txtUserName.Size = CType(resources.GetObject("txtUserName.Size"), System.Drawing.Size)
        Me.txtUserName.TabIndex = CType(resources.GetObject("txtUserName.TabIndex"), Integer)
        Me.txtUserName.Text = resources.GetString("txtUserName.Text")
        Me.txtUserName.TextAlign = CType(resources.GetObject("txtUserName.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.txtUserName.Visible = CType(resources.GetObject("txtUserName.Visible"), Boolean)
        Me.txtUserName.WordWrap = CType(resources.GetObject("txtUserName.WordWrap"), Boolean)
        '
        'lblSearchUser
        '
        Me.lblSearchUser.AccessibleDescription = resources.GetString("lblSearchUser.AccessibleDescription")
        Me.lblSearchUser.AccessibleName = resources.GetString("lblSearchUser.AccessibleName")
        Me.lblSearchUser.Anchor = CType(resources.GetObject("lblSearchUser.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblSearchUser.AutoSize = CType(resources.GetObject("lblSearchUser.AutoSize"), Boolean)
        Me.lblSearchUser.Dock = CType(resources.GetObject("lblSearchUser.Dock"), System.Windows.Forms.DockStyle)
        Me.lblSearchUser.Enabled = CType(resources.GetObject("lblSearchUser.Enabled"), Boolean)
        Me.lblSearchUser.Font = CType(resources.GetObject("lblSearchUser.Font"), System.Drawing.Font)
        Me.lblSearchUser.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSearchUser.Image = CType(resources.GetObject("lblSearchUser.Image"), System.Drawing.Image)
        Me.lblSearchUser.ImageAlign = CType(resources.GetObject("lblSearchUser.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblSearchUser.ImageIndex = CType(resources.GetObject("lblSearchUser.ImageIndex"), Integer)
        Me.lblSearchUser.ImeMode = CType(resources.GetObject("lblSearchUser.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblSearchUser.Location = CType(resources.GetObject("lblSearchUser.Location"), System.Drawing.Point)
        Me.lblSearchUser.Name = "lblSearchUser"
        Me.lblSearchUser.RightToLeft = CType(resources.GetObject("lblSearchUser.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblSearchUser.Size = CType(resources.GetObject("lblSearchUser.Size"), System.Drawing.Size)
        Me.lblSearchUser.TabIndex = CType(resources.GetObject("lblSearchUser.TabIndex"), Integer)
        Me.lblSearchUser.Text = resources.GetString("lblSearchUser.Text")
        Me.lblSearchUser.TextAlign = CType(resources.GetObject("lblSearchUser.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblSearchUser.Visible = CType(resources.GetObject("lblSearchUser.Visible"), Boolean)
        '
        'barSearch1
        '
        Me.barSearch1.AccessibleDescription = resources.GetString("barSearch1.AccessibleDescription")
        Me.barSearch1.AccessibleName = resources.GetString("barSearch1.AccessibleName")
        Me.barSearch1.Anchor = CType(resources.GetObject("barSearch1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.barSearch1.BackColor = System.Drawing.SystemColors.Control
        Me.barSearch1.BackgroundImage = CType(resources.GetObject("barSearch1.BackgroundImage"), System.Drawing.Image)
        Me.barSearch1.CausesValidation = False
        Me.barSearch1.Dock = CType(resources.GetObject("barSearch1.Dock"), System.Windows.Forms.DockStyle)
        Me.barSearch1.Enabled = CType(resources.GetObject("barSearch1.Enabled"), Boolean)
        Me.barSearch1.FlatStyle = CType(resources.GetObject("barSearch1.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.barSearch1.Font = CType(resources.GetObject("barSearch1.Font"), System.Drawing.Font)
        Me.barSearch1.Image = CType(resources.GetObject("barSearch1.Image"), System.Drawing.Image)
        Me.barSearch1.ImageAlign = CType(resources.GetObject("barSearch1.ImageAlign"), System.Drawing.ContentAlignment)
        Me.barSearch1.ImageIndex = CType(resources.GetObject("barSearch1.ImageIndex"), Integer)
        Me.barSearch1.ImeMode = CType(resources.GetObject("barSearch1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.barSearch1.Location = CType(resources.GetObject("barSearch1.Location"), System.Drawing.Point)
        Me.barSearch1.Name = "barSearch1"
        Me.barSearch1.RightToLeft = CType(resources.GetObject("barSearch1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.barSearch1.Size = CType(resources.GetObject("barSearch1.Size"), System.Drawing.Size)
        Me.barSearch1.TabIndex = CType(resources.GetObject("barSearch1.TabIndex"), Integer)
        Me.barSearch1.Text = resources.GetString("barSearch1.Text")
        Me.barSearch1.TextAlign = CType(resources.GetObject("barSearch1.TextAlign"), System.Drawing.ContentAlignment)
        Me.barSearch1.Visible = CType(resources.GetObject("barSearch1.Visible"), Boolean)
        '
        'lblSearchTitle
        '
        Me.lblSearchTitle.AccessibleDescription = resources.GetString("lblSearchTitle.AccessibleDescription")
        Me.lblSearchTitle.AccessibleName = resources.GetString("lblSearchTitle.AccessibleName")
        Me.lblSearchTitle.Anchor = CType(resources.GetObject("lblSearchTitle.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblSearchTitle.AutoSize = CType(resources.GetObject("lblSearchTitle.AutoSize"), Boolean)
        Me.lblSearchTitle.Dock = CType(resources.GetObject("lblSearchTitle.Dock"), System.Windows.Forms.DockStyle)
        Me.lblSearchTitle.Enabled = CType(resources.GetObject("lblSearchTitle.Enabled"), Boolean)
        Me.lblSearchTitle.Font = CType(resources.GetObject("lblSearchTitle.Font"), System.Drawing.Font)
        Me.lblSearchTitle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSearchTitle.Image = CType(resources.GetObject("lblSearchTitle.Image"), System.Drawing.Image)
        Me.lblSearchTitle.ImageAlign = CType(resources.GetObject("lblSearchTitle.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblSearchTitle.ImageIndex = CType(resources.GetObject("lblSearchTitle.ImageIndex"), Integer)
        Me.lblSearchTitle.ImeMode = CType(resources.GetObject("lblSearchTitle.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblSearchTitle.Location = CType(resources.GetObject("lblSearchTitle.Location"), System.Drawing.Point)
        Me.lblSearchTitle.Name = "lblSearchTitle"
        Me.lblSearchTitle.RightToLeft = CType(resources.GetObject("lblSearchTitle.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblSearchTitle.Size = CType(resources.GetObject("lblSearchTitle.Size"), System.Drawing.Size)
        Me.lblSearchTitle.TabIndex = CType(resources.GetObject("lblSearchTitle.TabIndex"), Integer)
        Me.lblSearchTitle.Text = resources.GetString("lblSearchTitle.Text")
        Me.lblSearchTitle.TextAlign = CType(resources.GetObject("lblSearchTitle.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblSearchTitle.Visible = CType(resources.GetObject("lblSearchTitle.Visible"), Boolean)
        '
        'PictureBox1
        '
        Me.PictureBox1.AccessibleDescription = resources.GetString("PictureBox1.AccessibleDescription")
        Me.PictureBox1.AccessibleName = resources.GetString("PictureBox1.AccessibleName")
        Me.PictureBox1.Anchor = CType(resources.GetObject("PictureBox1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.PictureBox1.BackgroundImage = CType(resources.GetObject("PictureBox1.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox1.Dock = CType(resources.GetObject("PictureBox1.Dock"), System.Windows.Forms.DockStyle)
        Me.PictureBox1.Enabled = CType(resources.GetObject("PictureBox1.Enabled"), Boolean)
        Me.PictureBox1.Font = CType(resources.GetObject("PictureBox1.Font"), System.Drawing.Font)
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.ImeMode = CType(resources.GetObject("PictureBox1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.PictureBox1.Location = CType(resources.GetObject("PictureBox1.Location"), System.Drawing.Point)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.RightToLeft = CType(resources.GetObject("PictureBox1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.PictureBox1.Size = CType(resources.GetObject("PictureBox1.Size"), System.Drawing.Size)
        Me.PictureBox1.SizeMode = CType(resources.GetObject("PictureBox1.SizeMode"), System.Windows.Forms.PictureBoxSizeMode)
        Me.PictureBox1.TabIndex = CType(resources.GetObject("PictureBox1.TabIndex"), Integer)
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.Text = resources.GetString("PictureBox1.Text")
        Me.PictureBox1.Visible = CType(resources.GetObject("PictureBox1.Visible"), Boolean)
        '
        'barSearchTop
        '
        Me.barSearchTop.AccessibleDescription = resources.GetString("barSearchTop.AccessibleDescription")
        Me.barSearchTop.AccessibleName = resources.GetString("barSearchTop.AccessibleName")
        Me.barSearchTop.Anchor = CType(resources.GetObject("barSearchTop.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.barSearchTop.BackColor = System.Drawing.SystemColors.ControlLight
        Me.barSearchTop.BackgroundImage = CType(resources.GetObject("barSearchTop.BackgroundImage"), System.Drawing.Image)
        Me.barSearchTop.CausesValidation = False
        Me.barSearchTop.Dock = CType(resources.GetObject("barSearchTop.Dock"), System.Windows.Forms.DockStyle)
        Me.barSearchTop.Enabled = CType(resources.GetObject("barSearchTop.Enabled"), Boolean)
        Me.barSearchTop.FlatStyle = CType(resources.GetObject("barSearchTop.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.barSearchTop.Font = CType(resources.GetObject("barSearchTop.Font"), System.Drawing.Font)
        Me.barSearchTop.Image = CType(resources.GetObject("barSearchTop.Image"), System.Drawing.Image)
        Me.barSearchTop.ImageAlign = CType(resources.GetObject("barSearchTop.ImageAlign"), System.Drawing.ContentAlignment)
        Me.barSearchTop.ImageIndex = CType(resources.GetObject("barSearchTop.ImageIndex"), Integer)
        Me.barSearchTop.ImeMode = CType(resources.GetObject("barSearchTop.ImeMode"), System.Windows.Forms.ImeMode)
        Me.barSearchTop.Location = CType(resources.GetObject("barSearchTop.Location"), System.Drawing.Point)
        Me.barSearchTop.Name = "barSearchTop"
        Me.barSearchTop.RightToLeft = CType(resources.GetObject("barSearchTop.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.barSearchTop.Size = CType(resources.GetObject("barSearchTop.Size"), System.Drawing.Size)
        Me.barSearchTop.TabIndex = CType(resources.GetObject("barSearchTop.TabIndex"), Integer)
        Me.barSearchTop.Text = resources.GetString("barSearchTop.Text")
        Me.barSearchTop.TextAlign = CType(resources.GetObject("barSearchTop.TextAlign"), System.Drawing.ContentAlignment)
        Me.barSearchTop.Visible = CType(resources.GetObject("barSearchTop.Visible"), Boolean)
        '
        'StatusBar1
        '
        Me.StatusBar1.AccessibleDescription = resources.GetString("StatusBar1.AccessibleDescription")
        Me.StatusBar1.AccessibleName = resources.GetString("StatusBar1.AccessibleName")
        Me.StatusBar1.Anchor = CType(resources.GetObject("StatusBar1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.StatusBar1.BackgroundImage = CType(resources.GetObject("StatusBar1.BackgroundImage"), System.Drawing.Image)
        Me.StatusBar1.Dock = CType(resources.GetObject("StatusBar1.Dock"), System.Windows.Forms.DockStyle)
        Me.StatusBar1.Enabled = CType(resources.GetObject("StatusBar1.Enabled"), Boolean)
        Me.StatusBar1.Font = CType(resources.GetObject("StatusBar1.Font"), System.Drawing.Font)
        Me.StatusBar1.ImeMode = CType(resources.GetObject("StatusBar1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.StatusBar1.Location = CType(resources.GetObject("StatusBar1.Location"), System.Drawing.Point)
        Me.StatusBar1.Name = "StatusBar1"
        Me.StatusBar1.Panels.AddRange(New System.Windows.Forms.StatusBarPanel() {Me.StatusBarPanel1, Me.StatusBarPanel2, Me.StatusBarPanel3})
        Me.StatusBar1.RightToLeft = CType(resources.GetObject("StatusBar1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.StatusBar1.ShowPanels = True
        Me.StatusBar1.Size = CType(resources.GetObject("StatusBar1.Size"), System.Drawing.Size)
        Me.StatusBar1.SizingGrip = False
        Me.StatusBar1.TabIndex = CType(resources.GetObject("StatusBar1.TabIndex"), Integer)
        Me.StatusBar1.Text = resources.GetString("StatusBar1.Text")
        Me.StatusBar1.Visible = CType(resources.GetObject("StatusBar1.Visible"), Boolean)
        '
        'StatusBarPanel1
        '
        Me.StatusBarPanel1.Alignment = CType(resources.GetObject("StatusBarPanel1.Alignment"), System.Windows.Forms.HorizontalAlignment)
        Me.StatusBarPanel1.Icon = CType(resources.GetObject("StatusBarPanel1.Icon"), System.Drawing.Icon)
        Me.StatusBarPanel1.MinWidth = CType(resources.GetObject("StatusBarPanel1.MinWidth"), Integer)
        Me.StatusBarPanel1.Text = resources.GetString("StatusBarPanel1.Text")
        Me.StatusBarPanel1.ToolTipText = resources.GetString("StatusBarPanel1.ToolTipText")
        Me.StatusBarPanel1.Width = CType(resources.GetObject("StatusBarPanel1.Width"), Integer)
        '
        'StatusBarPanel2
        '
        Me.StatusBarPanel2.Alignment = CType(resources.GetObject("StatusBarPanel2.Alignment"), System.Windows.Forms.HorizontalAlignment)
        Me.StatusBarPanel2.Icon = CType(resources.GetObject("StatusBarPanel2.Icon"), System.Drawing.Icon)
        Me.StatusBarPanel2.MinWidth = CType(resources.GetObject("StatusBarPanel2.MinWidth"), Integer)
        Me.StatusBarPanel2.Text = resources.GetString("StatusBarPanel2.Text")
        Me.StatusBarPanel2.ToolTipText = resources.GetString("StatusBarPanel2.ToolTipText")
        Me.StatusBarPanel2.Width = CType(resources.GetObject("StatusBarPanel2.Width"), Integer)
        '
        'StatusBarPanel3
        '
        Me.StatusBarPanel3.Alignment = CType(resources.GetObject("StatusBarPanel3.Alignment"), System.Windows.Forms.HorizontalAlignment)
        Me.StatusBarPanel3.Icon = CType(resources.GetObject("StatusBarPanel3.Icon"), System.Drawing.Icon)
        Me.StatusBarPanel3.MinWidth = CType(resources.GetObject("StatusBarPanel3.MinWidth"), Integer)
        Me.StatusBarPanel3.Text = resources.GetString("StatusBarPanel3.Text")
        Me.StatusBarPanel3.ToolTipText = resources.GetString("StatusBarPanel3.ToolTipText")
        Me.StatusBarPanel3.Width = CType(resources.GetObject("StatusBarPanel3.Width"), Integer)
        '
        'gridUserList
        '
        Me.gridUserList.AccessibleDescription = resources.GetString("gridUserList.AccessibleDescription")
        Me.gridUserList.AccessibleName = resources.GetString("gridUserList.AccessibleName")
        Me.gridUserList.Anchor = CType(resources.GetObject("gridUserList.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.gridUserList.BackgroundColor = System.Drawing.Color.White
        Me.gridUserList.BackgroundImage = CType(resources.GetObject("gridUserList.BackgroundImage"), System.Drawing.Image)
        Me.gridUserList.CaptionFont = CType(resources.GetObject("gridUserList.CaptionFont"), System.Drawing.Font)
        Me.gridUserList.CaptionForeColor = System.Drawing.SystemColors.ControlText
        Me.gridUserList.CaptionText = resources.GetString("gridUserList.CaptionText")
        Me.gridUserList.CaptionVisible = False
        Me.gridUserList.DataMember = ""
        Me.gridUserList.Dock = CType(resources.GetObject("gridUserList.Dock"), System.Windows.Forms.DockStyle)
        Me.gridUserList.Enabled = CType(resources.GetObject("gridUserList.Enabled"), Boolean)
        Me.gridUserList.Font = CType(resources.GetObject("gridUserList.Font"), System.Drawing.Font)
        Me.gridUserList.HeaderFont = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.gridUserList.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.gridUserList.ImeMode = CType(resources.GetObject("gridUserList.ImeMode"), System.Windows.Forms.ImeMode)
        Me.gridUserList.Location = CType(resources.GetObject("gridUserList.Location"), System.Drawing.Point)
        Me.gridUserList.Name = "gridUserList"
        Me.gridUserList.ParentRowsBackColor = System.Drawing.SystemColors.ControlDark
        Me.gridUserList.PreferredColumnWidth = 150
        Me.gridUserList.PreferredRowHeight = 28
        Me.gridUserList.RightToLeft = CType(resources.GetObject("gridUserList.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.gridUserList.RowHeaderWidth = 0
        Me.gridUserList.SelectionBackColor = System.Drawing.Color.FromArgb(CType(118, Byte), CType(221, Byte), CType(204, Byte))
        Me.gridUserList.SelectionForeColor = System.Drawing.SystemColors.ControlText
        Me.gridUserList.Size = CType(resources.GetObject("gridUserList.Size"), System.Drawing.Size)
        Me.gridUserList.TabIndex = CType(resources.GetObject("gridUserList.TabIndex"), Integer)
        Me.gridUserList.TabStop = False
        Me.gridUserList.Visible = CType(resources.GetObject("gridUserList.Visible"), Boolean)
        '
        'iconImgCSV
        '
        Me.iconImgCSV.ColorDepth = System.Windows.Forms.ColorDepth.Depth16Bit
        Me.iconImgCSV.ImageSize = CType(resources.GetObject("iconImgCSV.ImageSize"), System.Drawing.Size)
        Me.iconImgCSV.ImageStream = CType(resources.GetObject("iconImgCSV.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.iconImgCSV.TransparentColor = System.Drawing.Color.Transparent
        '
        'btnIcon7
        '
        Me.btnIcon7.AccessibleDescription = resources.GetString("btnIcon7.AccessibleDescription")
        Me.btnIcon7.AccessibleName = resources.GetString("btnIcon7.AccessibleName")
        Me.btnIcon7.Anchor = CType(resources.GetObject("btnIcon7.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.btnIcon7.AutoSize = CType(resources.GetObject("btnIcon7.AutoSize"), Boolean)
        Me.btnIcon7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnIcon7.Dock = CType(resources.GetObject("btnIcon7.Dock"), System.Windows.Forms.DockStyle)
        Me.btnIcon7.Enabled = CType(resources.GetObject("btnIcon7.Enabled"), Boolean)
        Me.btnIcon7.Font = CType(resources.GetObject("btnIcon7.Font"), System.Drawing.Font)
        Me.btnIcon7.Image = CType(resources.GetObject("btnIcon7.Image"), System.Drawing.Image)
        Me.btnIcon7.ImageAlign = CType(resources.GetObject("btnIcon7.ImageAlign"), System.Drawing.ContentAlignment)
        Me.btnIcon7.ImageIndex = CType(resources.GetObject("btnIcon7.ImageIndex"), Integer)
        Me.btnIcon7.ImageList = Me.iconImgCSV
        Me.btnIcon7.ImeMode = CType(resources.GetObject("btnIcon7.ImeMode"), System.Windows.Forms.ImeMode)
        Me.btnIcon7.Location = CType(resources.GetObject("btnIcon7.Location"), System.Drawing.Point)
        Me.btnIcon7.Name = "btnIcon7"
        Me.btnIcon7.RightToLeft = CType(resources.GetObject("btnIcon7.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.btnIcon7.Size = CType(resources.GetObject("btnIcon7.Size"), System.Drawing.Size)
        Me.btnIcon7.TabIndex = CType(resources.GetObject("btnIcon7.TabIndex"), Integer)
        Me.btnIcon7.Text = resources.GetString("btnIcon7.Text")
        Me.btnIcon7.TextAlign = CType(resources.GetObject("btnIcon7.TextAlign"), System.Drawing.ContentAlignment)
        Me.btnIcon7.Visible = CType(resources.GetObject("btnIcon7.Visible"), Boolean)
        '
        'Timer1
        '
        Me.Timer1.Interval = 500
        '
        'frmUserManagement
        '
        Me.AccessibleDescription = resources.GetString("$this.AccessibleDescription")
        Me.AccessibleName = resources.GetString("$this.AccessibleName")
        Me.AutoScale = False
        Me.AutoScaleBaseSize = CType(resources.GetObject("$this.AutoScaleBaseSize"), System.Drawing.Size)
        Me.AutoScroll = CType(resources.GetObject("$this.AutoScroll"), Boolean)
        Me.AutoScrollMargin = CType(resources.GetObject("$this.AutoScrollMargin"), System.Drawing.Size)
        Me.AutoScrollMinSize = CType(resources.GetObject("$this.AutoScrollMinSize"), System.Drawing.Size)
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = CType(resources.GetObject("$this.ClientSize"), System.Drawing.Size)
        Me.Controls.Add(Me.btnIcon7)
        Me.Controls.Add(Me.gridUserList)
        Me.Controls.Add(Me.StatusBar1)
        Me.Controls.Add(Me.panelSearch)
        Me.Controls.Add(Me.btnIcon6)
        Me.Controls.Add(Me.btnIcon5)
        Me.Controls.Add(Me.btnIcon4)
        Me.Controls.Add(Me.btnIcon3)
        Me.Controls.Add(Me.btnIcon1)
        Me.Controls.Add(Me.lblNumberUsers)
        Me.Controls.Add(Me.pboxTop)
        Me.Enabled = CType(resources.GetObject("$this.Enabled"), Boolean)
        Me.Font = CType(resources.GetObject("$this.Font"), System.Drawing.Font)
        Me.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.ImeMode = CType(resources.GetObject("$this.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Location = CType(resources.GetObject("$this.Location"), System.Drawing.Point)
        Me.MaximizeBox = False
        Me.MaximumSize = CType(resources.GetObject("$this.MaximumSize"), System.Drawing.Size)
        Me.Menu = Me.umMenu
        Me.MinimumSize = CType(resources.GetObject("$this.MinimumSize"), System.Drawing.Size)
        Me.Name = "frmUserManagement"
        Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
        Me.Text = resources.GetString("$this.Text")
        Me.panelSearch.ResumeLayout(False)
        CType(Me.StatusBarPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StatusBarPanel2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StatusBarPanel3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gridUserList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
