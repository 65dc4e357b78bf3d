Partial Class frmNpConfig
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmNpConfig))
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.lblDistance = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.txtBurnedFat = New System.Windows.Forms.TextBox
        Me.txtCalories = New System.Windows.Forms.TextBox
        Me.txtWalkingTime = New System.Windows.Forms.TextBox
        Me.txtAerobicSteps = New System.Windows.Forms.TextBox
        Me.txtSteps = New System.Windows.Forms.TextBox
        Me.lblDistanceName = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.grpGraphStartup = New System.Windows.Forms.GroupBox
        Me.radioGraph6 = New System.Windows.Forms.RadioButton
        Me.radioGraph5 = New System.Windows.Forms.RadioButton
        Me.radioGraph4 = New System.Windows.Forms.RadioButton
        Me.radioGraph3 = New System.Windows.Forms.RadioButton
        Me.radioGraph2 = New System.Windows.Forms.RadioButton
        Me.radioGraph1 = New System.Windows.Forms.RadioButton
        Me.grpPageStartup = New System.Windows.Forms.GroupBox
        Me.radioRange6 = New System.Windows.Forms.RadioButton
        Me.radioRange5 = New System.Windows.Forms.RadioButton
        Me.radioRange4 = New System.Windows.Forms.RadioButton
        Me.radioRange3 = New System.Windows.Forms.RadioButton
        Me.radioRange2 = New System.Windows.Forms.RadioButton
        Me.radioRange1 = New System.Windows.Forms.RadioButton
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.grpWeek = New System.Windows.Forms.GroupBox
        Me.radioWeek7 = New System.Windows.Forms.RadioButton
        Me.radioWeek6 = New System.Windows.Forms.RadioButton
        Me.radioWeek5 = New System.Windows.Forms.RadioButton
        Me.radioWeek4 = New System.Windows.Forms.RadioButton
        Me.radioWeek3 = New System.Windows.Forms.RadioButton
        Me.radioWeek2 = New System.Windows.Forms.RadioButton
        Me.radioWeek1 = New System.Windows.Forms.RadioButton
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.grpGraphStartup.SuspendLayout()
        Me.grpPageStartup.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.grpWeek.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.AccessibleDescription = resources.GetString("TabControl1.AccessibleDescription")
        Me.TabControl1.AccessibleName = resources.GetString("TabControl1.AccessibleName")
        Me.TabControl1.Alignment = CType(resources.GetObject("TabControl1.Alignment"), System.Windows.Forms.TabAlignment)
        Me.TabControl1.Anchor = CType(resources.GetObject("TabControl1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Appearance = CType(resources.GetObject("TabControl1.Appearance"), System.Windows.Forms.TabAppearance)
        Me.TabControl1.BackgroundImage = CType(resources.GetObject("TabControl1.BackgroundImage"), System.Drawing.Image)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Dock = CType(resources.GetObject("TabControl1.Dock"), System.Windows.Forms.DockStyle)
        Me.TabControl1.Enabled = CType(resources.GetObject("TabControl1.Enabled"), Boolean)
        Me.TabControl1.Font = CType(resources.GetObject("TabControl1.Font"), System.Drawing.Font)
        Me.TabControl1.ImeMode = CType(resources.GetObject("TabControl1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.TabControl1.ItemSize = CType(resources.GetObject("TabControl1.ItemSize"), System.Drawing.Size)
        Me.TabControl1.Location = CType(resources.GetObject("TabControl1.Location"), System.Drawing.Point)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.Padding = CType(resources.GetObject("TabControl1.Padding"), System.Drawing.Point)
        Me.TabControl1.RightToLeft = CType(resources.GetObject("TabControl1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.ShowToolTips = CType(resources.GetObject("TabControl1.ShowToolTips"), Boolean)
        Me.TabControl1.Size = CType(resources.GetObject("TabControl1.Size"), System.Drawing.Size)
        Me.TabControl1.TabIndex = CType(resources.GetObject("TabControl1.TabIndex"), Integer)
        Me.TabControl1.Text = resources.GetString("TabControl1.Text")
        Me.TabControl1.Visible = CType(resources.GetObject("TabControl1.Visible"), Boolean)
        '
        'TabPage1
        '
        Me.TabPage1.AccessibleDescription = resources.GetString("TabPage1.AccessibleDescription")
        Me.TabPage1.AccessibleName = resources.GetString("TabPage1.AccessibleName")
        Me.TabPage1.Anchor = CType(resources.GetObject("TabPage1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.TabPage1.AutoScroll = CType(resources.GetObject("TabPage1.AutoScroll"), Boolean)
        Me.TabPage1.AutoScrollMargin = CType(resources.GetObject("TabPage1.AutoScrollMargin"), System.Drawing.Size)
        Me.TabPage1.AutoScrollMinSize = CType(resources.GetObject("TabPage1.AutoScrollMinSize"), System.Drawing.Size)
        Me.TabPage1.BackgroundImage = CType(resources.GetObject("TabPage1.BackgroundImage"), System.Drawing.Image)
        Me.TabPage1.Controls.Add(Me.lblDistance)
        Me.TabPage1.Controls.Add(Me.Label18)
        Me.TabPage1.Controls.Add(Me.Label17)
        Me.TabPage1.Controls.Add(Me.Label16)
        Me.TabPage1.Controls.Add(Me.Label15)
        Me.TabPage1.Controls.Add(Me.Label14)
        Me.TabPage1.Controls.Add(Me.Label13)
        Me.TabPage1.Controls.Add(Me.txtBurnedFat)
        Me.TabPage1.Controls.Add(Me.txtCalories)
        Me.TabPage1.Controls.Add(Me.txtWalkingTime)
        Me.TabPage1.Controls.Add(Me.txtAerobicSteps)
        Me.TabPage1.Controls.Add(Me.txtSteps)
        Me.TabPage1.Controls.Add(Me.lblDistanceName)
        Me.TabPage1.Controls.Add(Me.Label8)
        Me.TabPage1.Controls.Add(Me.Label9)
        Me.TabPage1.Controls.Add(Me.Label10)
        Me.TabPage1.Controls.Add(Me.Label11)
        Me.TabPage1.Controls.Add(Me.Label12)
        Me.TabPage1.Dock = CType(resources.GetObject("TabPage1.Dock"), System.Windows.Forms.DockStyle)
        Me.TabPage1.Enabled = CType(resources.GetObject("TabPage1.Enabled"), Boolean)
        Me.TabPage1.Font = CType(resources.GetObject("TabPage1.Font"), System.Drawing.Font)
        Me.TabPage1.ImageIndex = CType(resources.GetObject("TabPage1.ImageIndex"), Integer)
        Me.TabPage1.ImeMode = CType(resources.GetObject("TabPage1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.TabPage1.Location = CType(resources.GetObject("TabPage1.Location"), System.Drawing.Point)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.RightToLeft = CType(resources.GetObject("TabPage1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.TabPage1.Size = CType(resources.GetObject("TabPage1.Size"), System.Drawing.Size)
        Me.TabPage1.TabIndex = CType(resources.GetObject("TabPage1.TabIndex"), Integer)
        Me.TabPage1.Text = resources.GetString("TabPage1.Text")
        Me.TabPage1.ToolTipText = resources.GetString("TabPage1.ToolTipText")
        Me.TabPage1.Visible = CType(resources.GetObject("TabPage1.Visible"), Boolean)
        '
        'lblDistance
        '
        Me.lblDistance.AccessibleDescription = resources.GetString("lblDistance.AccessibleDescription")
        Me.lblDistance.AccessibleName = resources.GetString("lblDistance.AccessibleName")
        Me.lblDistance.Anchor = CType(resources.GetObject("lblDistance.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblDistance.AutoSize = CType(resources.GetObject("lblDistance.AutoSize"), Boolean)
        Me.lblDistance.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDistance.Dock = CType(resources.GetObject("lblDistance.Dock"), System.Windows.Forms.DockStyle)
        Me.lblDistance.Enabled = CType(resources.GetObject("lblDistance.Enabled"), Boolean)
        Me.lblDistance.Font = CType(resources.GetObject("lblDistance.Font"), System.Drawing.Font)
        Me.lblDistance.Image = CType(resources.GetObject("lblDistance.Image"), System.Drawing.Image)
        Me.lblDistance.ImageAlign = CType(resources.GetObject("lblDistance.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblDistance.ImageIndex = CType(resources.GetObject("lblDistance.ImageIndex"), Integer)
        Me.lblDistance.ImeMode = CType(resources.GetObject("lblDistance.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblDistance.Location = CType(resources.GetObject("lblDistance.Location"), System.Drawing.Point)
        Me.lblDistance.Name = "lblDistance"
        Me.lblDistance.RightToLeft = CType(resources.GetObject("lblDistance.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblDistance.Size = CType(resources.GetObject("lblDistance.Size"), System.Drawing.Size)
        Me.lblDistance.TabIndex = CType(resources.GetObject("lblDistance.TabIndex"), Integer)
        Me.lblDistance.Text = resources.GetString("lblDistance.Text")
        Me.lblDistance.TextAlign = CType(resources.GetObject("lblDistance.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblDistance.Visible = CType(resources.GetObject("lblDistance.Visible"), Boolean)
        '
        'Label18
        '
        Me.Label18.AccessibleDescription = resources.GetString("Label18.AccessibleDescription")
        Me.Label18.AccessibleName = resources.GetString("Label18.AccessibleName")
        Me.Label18.Anchor = CType(resources.GetObject("Label18.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label18.AutoSize = CType(resources.GetObject("Label18.AutoSize"), Boolean)
        Me.Label18.Dock = CType(resources.GetObject("Label18.Dock"), System.Windows.Forms.DockStyle)
        Me.Label18.Enabled = CType(resources.GetObject("Label18.Enabled"), Boolean)
        Me.Label18.Font = CType(resources.GetObject("Label18.Font"), System.Drawing.Font)
        Me.Label18.Image = CType(resources.GetObject("Label18.Image"), System.Drawing.Image)
        Me.Label18.ImageAlign = CType(resources.GetObject("Label18.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label18.ImageIndex = CType(resources.GetObject("Label18.ImageIndex"), Integer)
        Me.Label18.ImeMode = CType(resources.GetObject("Label18.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label18.Location = CType(resources.GetObject("Label18.Location"), System.Drawing.Point)
        Me.Label18.Name = "Label18"
        Me.Label18.RightToLeft = CType(resources.GetObject("Label18.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label18.Size = CType(resources.GetObject("Label18.Size"), System.Drawing.Size)
        Me.Label18.TabIndex = CType(resources.GetObject("Label18.TabIndex"), Integer)
        Me.Label18.Text = resources.GetString("Label18.Text")
        Me.Label18.TextAlign = CType(resources.GetObject("Label18.TextAlign"), System.Drawing.ContentAlignment)
        Me.Label18.Visible = CType(resources.GetObject("Label18.Visible"), Boolean)
        '
        'Label17
        '
        Me.Label17.AccessibleDescription = resources.GetString("Label17.AccessibleDescription")
        Me.Label17.AccessibleName = resources.GetString("Label17.AccessibleName")
        Me.Label17.Anchor = CType(resources.GetObject("Label17.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label17.AutoSize = CType(resources.GetObject("Label17.AutoSize"), Boolean)
        Me.Label17.Dock = CType(resources.GetObject("Label17.Dock"), System.Windows.Forms.DockStyle)
        Me.Label17.Enabled = CType(resources.GetObject("Label17.Enabled"), Boolean)
        Me.Label17.Font = CType(resources.GetObject("Label17.Font"), System.Drawing.Font)
        Me.Label17.Image = CType(resources.GetObject("Label17.Image"), System.Drawing.Image)
        Me.Label17.ImageAlign = CType(resources.GetObject("Label17.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label17.ImageIndex = CType(resources.GetObject("Label17.ImageIndex"), Integer)
        Me.Label17.ImeMode = CType(resources.GetObject("Label17.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label17.Location = CType(resources.GetObject("Label17.Location"), System.Drawing.Point)
        Me.Label17.Name = "Label17"
        Me.Label17.RightToLeft = CType(resources.GetObject("Label17.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label17.Size = CType(resources.GetObject("Label17.Size"), System.Drawing.Size)
        Me.Label17.TabIndex = CType(resources.GetObject("Label17.TabIndex"), Integer)
        Me.Label17.Text = resources.GetString("Label17.Text")
        Me.Label17.TextAlign = CType(resources.GetObject("Label17.TextAlign"), System.Drawing.ContentAlignment)
        Me.Label17.Visible = CType(resources.GetObject("Label17.Visible"), Boolean)
        '
        'Label16
        '
        Me.Label16.AccessibleDescription = resources.GetString("Label16.AccessibleDescription")
        Me.Label16.AccessibleName = resources.GetString("Label16.AccessibleName")
        Me.Label16.Anchor = CType(resources.GetObject("Label16.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label16.AutoSize = CType(resources.GetObject("Label16.AutoSize"), Boolean)
        Me.Label16.Dock = CType(resources.GetObject("Label16.Dock"), System.Windows.Forms.DockStyle)
        Me.Label16.Enabled = CType(resources.GetObject("Label16.Enabled"), Boolean)
        Me.Label16.Font = CType(resources.GetObject("Label16.Font"), System.Drawing.Font)
        Me.Label16.Image = CType(resources.GetObject("Label16.Image"), System.Drawing.Image)
        Me.Label16.ImageAlign = CType(resources.GetObject("Label16.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label16.ImageIndex = CType(resources.GetObject("Label16.ImageIndex"), Integer)
        Me.Label16.ImeMode = CType(resources.GetObject("Label16.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label16.Location = CType(resources.GetObject("Label16.Location"), System.Drawing.Point)
        Me.Label16.Name = "Label16"
        Me.Label16.RightToLeft = CType(resources.GetObject("Label16.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label16.Size = CType(resources.GetObject("Label16.Size"), System.Drawing.Size)
        Me.Label16.TabIndex = CType(resources.GetObject("Label16.TabIndex"), Integer)
        Me.Label16.Text = resources.GetString("Label16.Text")
        Me.Label16.TextAlign = CType(resources.GetObject("Label16.TextAlign"), System.Drawing.ContentAlignment)
        Me.Label16.Visible = CType(resources.GetObject("Label16.Visible"), Boolean)
        '
        'Label15
        '
        Me.Label15.AccessibleDescription = resources.GetString("Label15.AccessibleDescription")
        Me.Label15.AccessibleName = resources.GetString("Label15.AccessibleName")
        Me.Label15.Anchor = CType(resources.GetObject("Label15.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label15.AutoSize = CType(resources.GetObject("Label15.AutoSize"), Boolean)
        Me.Label15.Dock = CType(resources.GetObject("Label15.Dock"), System.Windows.Forms.DockStyle)
        Me.Label15.Enabled = CType(resources.GetObject("Label15.Enabled"), Boolean)
        Me.Label15.Font = CType(resources.GetObject("Label15.Font"), System.Drawing.Font)
        Me.Label15.Image = CType(resources.GetObject("Label15.Image"), System.Drawing.Image)
        Me.Label15.ImageAlign = CType(resources.GetObject("Label15.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label15.ImageIndex = CType(resources.GetObject("Label15.ImageIndex"), Integer)
        Me.Label15.ImeMode = CType(resources.GetObject("Label15.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label15.Location = CType(resources.GetObject("Label15.Location"), System.Drawing.Point)
        Me.Label15.Name = "Label15"
        Me.Label15.RightToLeft = CType(resources.GetObject("Label15.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label15.Size = CType(resources.GetObject("Label15.Size"), System.Drawing.Size)
        Me.Label15.TabIndex = CType(resources.GetObject("Label15.TabIndex"), Integer)
        Me.Label15.Text = resources.GetString("Label15.Text")
        Me.Label15.TextAlign = CType(resources.GetObject("Label15.TextAlign"), System.Drawing.ContentAlignment)
        Me.Label15.Visible = CType(resources.GetObject("Label15.Visible"), Boolean)
        '
        'Label14
        '
        Me.Label14.AccessibleDescription = resources.GetString("Label14.AccessibleDescription")
        Me.Label14.AccessibleName = resources.GetString("Label14.AccessibleName")
        Me.Label14.Anchor = CType(resources.GetObject("Label14.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label14.AutoSize = CType(resources.GetObject("Label14.AutoSize"), Boolean)
        Me.Label14.Dock = CType(resources.GetObject("Label14.Dock"), System.Windows.Forms.DockStyle)
        Me.Label14.Enabled = CType(resources.GetObject("Label14.Enabled"), Boolean)
        Me.Label14.Font = CType(resources.GetObject("Label14.Font"), System.Drawing.Font)
        Me.Label14.Image = CType(resources.GetObject("Label14.Image"), System.Drawing.Image)
        Me.Label14.ImageAlign = CType(resources.GetObject("Label14.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label14.ImageIndex = CType(resources.GetObject("Label14.ImageIndex"), Integer)
        Me.Label14.ImeMode = CType(resources.GetObject("Label14.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label14.Location = CType(resources.GetObject("Label14.Location"), System.Drawing.Point)
        Me.Label14.Name = "Label14"
        Me.Label14.RightToLeft = CType(resources.GetObject("Label14.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label14.Size = CType(resources.GetObject("Label14.Size"), System.Drawing.Size)
        Me.Label14.TabIndex = CType(resources.GetObject("Label14.TabIndex"), Integer)
        Me.Label14.Text = resources.GetString("Label14.Text")
        Me.Label14.TextAlign = CType(resources.GetObject("Label14.TextAlign"), System.Drawing.ContentAlignment)
        Me.Label14.Visible = CType(resources.GetObject("Label14.Visible"), Boolean)
        '
        'Label13
        '
        Me.Label13.AccessibleDescription = resources.GetString("Label13.AccessibleDescription")
        Me.Label13.AccessibleName = resources.GetString("Label13.AccessibleName")
        Me.Label13.Anchor = CType(resources.GetObject("Label13.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label13.AutoSize = CType(resources.GetObject("Label13.AutoSize"), Boolean)
        Me.Label13.Dock = CType(resources.GetObject("Label13.Dock"), System.Windows.Forms.DockStyle)
        Me.Label13.Enabled = CType(resources.GetObject("Label13.Enabled"), Boolean)
        Me.Label13.Font = CType(resources.GetObject("Label13.Font"), System.Drawing.Font)
        Me.Label13.Image = CType(resources.GetObject("Label13.Image"), System.Drawing.Image)
        Me.Label13.ImageAlign = CType(resources.GetObject("Label13.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label13.ImageIndex = CType(resources.GetObject("Label13.ImageIndex"), Integer)
        Me.Label13.ImeMode = CType(resources.GetObject("Label13.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label13.Location = CType(resources.GetObject("Label13.Location"), System.Drawing.Point)
        Me.Label13.Name = "Label13"
        Me.Label13.RightToLeft = CType(resources.GetObject("Label13.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label13.Size = CType(resources.GetObject("Label13.Size"), System.Drawing.Size)
        Me.Label13.TabIndex = CType(resources.GetObject("Label13.TabIndex"), Integer)
        Me.Label13.Text = resources.GetString("Label13.Text")
        Me.Label13.TextAlign = CType(resources.GetObject("Label13.TextAlign"), System.Drawing.ContentAlignment)
        Me.Label13.Visible = CType(resources.GetObject("Label13.Visible"), Boolean)
        '
        'txtBurnedFat
        '
        Me.txtBurnedFat.AccessibleDescription = resources.GetString("txtBurnedFat.AccessibleDescription")
        Me.txtBurnedFat.AccessibleName = resources.GetString("txtBurnedFat.AccessibleName")
        Me.txtBurnedFat.Anchor = CType(resources.GetObject("txtBurnedFat.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.txtBurnedFat.AutoSize = CType(resources.GetObject("txtBurnedFat.AutoSize"), Boolean)
        Me.txtBurnedFat.BackgroundImage = CType(resources.GetObject("txtBurnedFat.BackgroundImage"), System.Drawing.Image)
        Me.txtBurnedFat.Dock = CType(resources.GetObject("txtBurnedFat.Dock"), System.Windows.Forms.DockStyle)
        Me.txtBurnedFat.Enabled = CType(resources.GetObject("txtBurnedFat.Enabled"), Boolean)
        Me.txtBurnedFat.Font = CType(resources.GetObject("txtBurnedFat.Font"), System.Drawing.Font)
        Me.txtBurnedFat.ImeMode = CType(resources.GetObject("txtBurnedFat.ImeMode"), System.Windows.Forms.ImeMode)
        Me.txtBurnedFat.Location = CType(resources.GetObject("txtBurnedFat.Location"), System.Drawing.Point)
        Me.txtBurnedFat.MaxLength = CType(resources.GetObject("txtBurnedFat.MaxLength"), Integer)
        Me.txtBurnedFat.Multiline = CType(resources.GetObject("txtBurnedFat.Multiline"), Boolean)
        Me.txtBurnedFat.Name = "txtBurnedFat"
        Me.txtBurnedFat.PasswordChar = CType(resources.GetObject("txtBurnedFat.PasswordChar"), Char)
        Me.txtBurnedFat.RightToLeft = CType(resources.GetObject("txtBurnedFat.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.txtBurnedFat.ScrollBars = CType(resources.GetObject("txtBurnedFat.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.txtBurnedFat.Size = CType(resources.GetObject("txtBurnedFat.Size"), System.Drawing.Size)
        Me.txtBurnedFat.TabIndex = CType(resources.GetObject("txtBurnedFat.TabIndex"), Integer)
        Me.txtBurnedFat.Text = resources.GetString("txtBurnedFat.Text")
        Me.txtBurnedFat.TextAlign = CType(resources.GetObject("txtBurnedFat.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.txtBurnedFat.Visible = CType(resources.GetObject("txtBurnedFat.Visible"), Boolean)
        Me.txtBurnedFat.WordWrap = CType(resources.GetObject("txtBurnedFat.WordWrap"), Boolean)
        '
        'txtCalories
        '
        Me.txtCalories.AccessibleDescription = resources.GetString("txtCalories.AccessibleDescription")
        Me.txtCalories.AccessibleName = resources.GetString("txtCalories.AccessibleName")
        Me.txtCalories.Anchor = CType(resources.GetObject("txtCalories.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.txtCalories.AutoSize = CType(resources.GetObject("txtCalories.AutoSize"), Boolean)
        Me.txtCalories.BackgroundImage = CType(resources.GetObject("txtCalories.BackgroundImage"), System.Drawing.Image)
        Me.txtCalories.Dock = CType(resources.GetObject("txtCalories.Dock"), System.Windows.Forms.DockStyle)
        Me.txtCalories.Enabled = CType(resources.GetObject("txtCalories.Enabled"), Boolean)
        Me.txtCalories.Font = CType(resources.GetObject("txtCalories.Font"), System.Drawing.Font)
        Me.txtCalories.ImeMode = CType(resources.GetObject("txtCalories.ImeMode"), System.Windows.Forms.ImeMode)
        Me.txtCalories.Location = CType(resources.GetObject("txtCalories.Location"), System.Drawing.Point)
        Me.txtCalories.MaxLength = CType(resources.GetObject("txtCalories.MaxLength"), Integer)
        Me.txtCalories.Multiline = CType(resources.GetObject("txtCalories.Multiline"), Boolean)
        Me.txtCalories.Name = "txtCalories"
        Me.txtCalories.PasswordChar = CType(resources.GetObject("txtCalories.PasswordChar"), Char)
        Me.txtCalories.RightToLeft = CType(resources.GetObject("txtCalories.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.txtCalories.ScrollBars = CType(resources.GetObject("txtCalories.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.txtCalories.Size = CType(resources.GetObject("txtCalories.Size"), System.Drawing.Size)
        Me.txtCalories.TabIndex = CType(resources.GetObject("txtCalories.TabIndex"), Integer)
        Me.txtCalories.Text = resources.GetString("txtCalories.Text")
        Me.txtCalories.TextAlign = CType(resources.GetObject("txtCalories.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.txtCalories.Visible = CType(resources.GetObject("txtCalories.Visible"), Boolean)
        Me.txtCalories.WordWrap = CType(resources.GetObject("txtCalories.WordWrap"), Boolean)
        '
        'txtWalkingTime
        '
        Me.txtWalkingTime.AccessibleDescription = resources.GetString("txtWalkingTime.AccessibleDescription")
        Me.txtWalkingTime.AccessibleName = resources.GetString("txtWalkingTime.AccessibleName")
        Me.txtWalkingTime.Anchor = CType(resources.GetObject("txtWalkingTime.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.txtWalkingTime.AutoSize = CType(resources.GetObject("txtWalkingTime.AutoSize"), Boolean)
        Me.txtWalkingTime.BackgroundImage = CType(resources.GetObject("txtWalkingTime.BackgroundImage"), System.Drawing.Image)
        Me.txtWalkingTime.Dock = CType(resources.GetObject("txtWalkingTime.Dock"), System.Windows.Forms.DockStyle)
        Me.txtWalkingTime.Enabled = CType(resources.GetObject("txtWalkingTime.Enabled"), Boolean)
        Me.txtWalkingTime.Font = CType(resources.GetObject("txtWalkingTime.Font"), System.Drawing.Font)
        Me.txtWalkingTime.ImeMode = CType(resources.GetObject("txtWalkingTime.ImeMode"), System.Windows.Forms.ImeMode)
        Me.txtWalkingTime.Location = CType(resources.GetObject("txtWalkingTime.Location"), System.Drawing.Point)
        Me.txtWalkingTime.MaxLength = CType(resources.GetObject("txtWalkingTime.MaxLength"), Integer)
        Me.txtWalkingTime.Multiline = CType(resources.GetObject("txtWalkingTime.Multiline"), Boolean)
        Me.txtWalkingTime.Name = "txtWalkingTime"
        Me.txtWalkingTime.PasswordChar = CType(resources.GetObject("txtWalkingTime.PasswordChar"), Char)
        Me.txtWalkingTime.RightToLeft = CType(resources.GetObject("txtWalkingTime.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.txtWalkingTime.ScrollBars = CType(resources.GetObject("txtWalkingTime.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.txtWalkingTime.Size = CType(resources.GetObject("txtWalkingTime.Size"), System.Drawing.Size)
        Me.txtWalkingTime.TabIndex = CType(resources.GetObject("txtWalkingTime.TabIndex"), Integer)
        Me.txtWalkingTime.Text = resources.GetString("txtWalkingTime.Text")
        Me.txtWalkingTime.TextAlign = CType(resources.GetObject("txtWalkingTime.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.txtWalkingTime.Visible = CType(resources.GetObject("txtWalkingTime.Visible"), Boolean)
        Me.txtWalkingTime.WordWrap = CType(resources.GetObject("txtWalkingTime.WordWrap"), Boolean)
        '
        'txtAerobicSteps
        '
        Me.txtAerobicSteps.AccessibleDescription = resources.GetString("txtAerobicSteps.AccessibleDescription")
        Me.txtAerobicSteps.AccessibleName = resources.GetString("txtAerobicSteps.AccessibleName")
        Me.txtAerobicSteps.Anchor = CType(resources.GetObject("txtAerobicSteps.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.txtAerobicSteps.AutoSize = CType(resources.GetObject("txtAerobicSteps.AutoSize"), Boolean)
        Me.txtAerobicSteps.BackgroundImage = CType(resources.GetObject("txtAerobicSteps.BackgroundImage"), System.Drawing.Image)
        Me.txtAerobicSteps.Dock = CType(resources.GetObject("txtAerobicSteps.Dock"), System.Windows.Forms.DockStyle)
        Me.txtAerobicSteps.Enabled = CType(resources.GetObject("txtAerobicSteps.Enabled"), Boolean)
        Me.txtAerobicSteps.Font = CType(resources.GetObject("txtAerobicSteps.Font"), System.Drawing.Font)
        Me.txtAerobicSteps.ImeMode = CType(resources.GetObject("txtAerobicSteps.ImeMode"), System.Windows.Forms.ImeMode)
        Me.txtAerobicSteps.Location = CType(resources.GetObject("txtAerobicSteps.Location"), System.Drawing.Point)
        Me.txtAerobicSteps.MaxLength = CType(resources.GetObject("txtAerobicSteps.MaxLength"), Integer)
        Me.txtAerobicSteps.Multiline = CType(resources.GetObject("txtAerobicSteps.Multiline"), Boolean)
        Me.txtAerobicSteps.Name = "txtAerobicSteps"
        Me.txtAerobicSteps.PasswordChar = CType(resources.GetObject("txtAerobicSteps.PasswordChar"), Char)
        Me.txtAerobicSteps.RightToLeft = CType(resources.GetObject("txtAerobicSteps.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.txtAerobicSteps.ScrollBars = CType(resources.GetObject("txtAerobicSteps.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.txtAerobicSteps.Size = CType(resources.GetObject("txtAerobicSteps.Size"), System.Drawing.Size)
        Me.txtAerobicSteps.TabIndex = CType(resources.GetObject("txtAerobicSteps.TabIndex"), Integer)
        Me.txtAerobicSteps.Text = resources.GetString("txtAerobicSteps.Text")
        Me.txtAerobicSteps.TextAlign = CType(resources.GetObject("txtAerobicSteps.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.txtAerobicSteps.Visible = CType(resources.GetObject("txtAerobicSteps.Visible"), Boolean)
        Me.txtAerobicSteps.WordWrap = CType(resources.GetObject("txtAerobicSteps.WordWrap"), Boolean)
        '
        'txtSteps
        '
        Me.txtSteps.AccessibleDescription = resources.GetString("txtSteps.AccessibleDescription")
        Me.txtSteps.AccessibleName = resources.GetString("txtSteps.AccessibleName")
        Me.txtSteps.Anchor = CType(resources.GetObject("txtSteps.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.txtSteps.AutoSize = CType(resources.GetObject("txtSteps.AutoSize"), Boolean)
        Me.txtSteps.BackgroundImage = CType(resources.GetObject("txtSteps.BackgroundImage"), System.Drawing.Image)
        Me.txtSteps.Dock = CType(resources.GetObject("txtSteps.Dock"), System.Windows.Forms.DockStyle)
        Me.txtSteps.Enabled = CType(resources.GetObject("txtSteps.Enabled"), Boolean)
        Me.txtSteps.Font = CType(resources.GetObject("txtSteps.Font"), System.Drawing.Font)
        Me.txtSteps.ImeMode = CType(resources.GetObject("txtSteps.ImeMode"), System.Windows.Forms.ImeMode)
        Me.txtSteps.Location = CType(resources.GetObject("txtSteps.Location"), System.Drawing.Point)
        Me.txtSteps.MaxLength = CType(resources.GetObject("txtSteps.MaxLength"), Integer)
        Me.txtSteps.Multiline = CType(resources.GetObject("txtSteps.Multiline"), Boolean)
        Me.txtSteps.Name = "txtSteps"
        Me.txtSteps.PasswordChar = CType(resources.GetObject("txtSteps.PasswordChar"), Char)
        Me.txtSteps.RightToLeft = CType(resources.GetObject("txtSteps.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.txtSteps.ScrollBars = CType(resources.GetObject("txtSteps.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.txtSteps.Size = CType(resources.GetObject("txtSteps.Size"), System.Drawing.Size)
        Me.txtSteps.TabIndex = CType(resources.GetObject("txtSteps.TabIndex"), Integer)
        Me.txtSteps.Text = resources.GetString("txtSteps.Text")
        Me.txtSteps.TextAlign = CType(resources.GetObject("txtSteps.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.txtSteps.Visible = CType(resources.GetObject("txtSteps.Visible"), Boolean)
        Me.txtSteps.WordWrap = CType(resources.GetObject("txtSteps.WordWrap"), Boolean)
        '
        'lblDistanceName
        '
        Me.lblDistanceName.AccessibleDescription = resources.GetString("lblDistanceName.AccessibleDescription")
        Me.lblDistanceName.AccessibleName = resources.GetString("lblDistanceName.AccessibleName")
        Me.lblDistanceName.Anchor = CType(resources.GetObject("lblDistanceName.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblDistanceName.AutoSize = CType(resources.GetObject("lblDistanceName.AutoSize"), Boolean)
        Me.lblDistanceName.Dock = CType(resources.GetObject("lblDistanceName.Dock"), System.Windows.Forms.DockStyle)
        Me.lblDistanceName.Enabled = CType(resources.GetObject("lblDistanceName.Enabled"), Boolean)
        Me.lblDistanceName.Font = CType(resources.GetObject("lblDistanceName.Font"), System.Drawing.Font)
        Me.lblDistanceName.Image = CType(resources.GetObject("lblDistanceName.Image"), System.Drawing.Image)
        Me.lblDistanceName.ImageAlign = CType(resources.GetObject("lblDistanceName.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblDistanceName.ImageIndex = CType(resources.GetObject("lblDistanceName.ImageIndex"), Integer)
        Me.lblDistanceName.ImeMode = CType(resources.GetObject("lblDistanceName.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblDistanceName.Location = CType(resources.GetObject("lblDistanceName.Location"), System.Drawing.Point)
        Me.lblDistanceName.Name = "lblDistanceName"
        Me.lblDistanceName.RightToLeft = CType(resources.GetObject("lblDistanceName.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblDistanceName.Size = CType(resources.GetObject("lblDistanceName.Size"), System.Drawing.Size)
        Me.lblDistanceName.TabIndex = CType(resources.GetObject("lblDistanceName.TabIndex"), Integer)
        Me.lblDistanceName.Text = resources.GetString("lblDistanceName.Text")
        Me.lblDistanceName.TextAlign = CType(resources.GetObject("lblDistanceName.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblDistanceName.Visible = CType(resources.GetObject("lblDistanceName.Visible"), Boolean)
        '
        'Label8
        '
        Me.Label8.AccessibleDescription = resources.GetString("Label8.AccessibleDescription")
        Me.Label8.AccessibleName = resources.GetString("Label8.AccessibleName")
        Me.Label8.Anchor = CType(resources.GetObject("Label8.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label8.AutoSize = CType(resources.GetObject("Label8.AutoSize"), Boolean)
        Me.Label8.Dock = CType(resources.GetObject("Label8.Dock"), System.Windows.Forms.DockStyle)
        Me.Label8.Enabled = CType(resources.GetObject("Label8.Enabled"), Boolean)
        Me.Label8.Font = CType(resources.GetObject("Label8.Font"), System.Drawing.Font)
        Me.Label8.Image = CType(resources.GetObject("Label8.Image"), System.Drawing.Image)
        Me.Label8.ImageAlign = CType(resources.GetObject("Label8.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label8.ImageIndex = CType(resources.GetObject("Label8.ImageIndex"), Integer)
        Me.Label8.ImeMode = CType(resources.GetObject("Label8.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label8.Location = CType(resources.GetObject("Label8.Location"), System.Drawing.Point)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = CType(resources.GetObject("Label8.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label8.Size = CType(resources.GetObject("Label8.Size"), System.Drawing.Size)
        Me.Label8.TabIndex = CType(resources.GetObject("Label8.TabIndex"), Integer)
        Me.Label8.Text = resources.GetString("Label8.Text")
        Me.Label8.TextAlign = CType(resources.GetObject("Label8.TextAlign"), System.Drawing.ContentAlignment)
        Me.Label8.Visible = CType(resources.GetObject("Label8.Visible"), Boolean)
        '
        'Label9
        '
        Me.Label9.AccessibleDescription = resources.GetString("Label9.AccessibleDescription")
        Me.Label9.AccessibleName = resources.GetString("Label9.AccessibleName")
        Me.Label9.Anchor = CType(resources.GetObject("Label9.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label9.AutoSize = CType(resources.GetObject("Label9.AutoSize"), Boolean)
        Me.Label9.Dock = CType(resources.GetObject("Label9.Dock"), System.Windows.Forms.DockStyle)
        Me.Label9.Enabled = CType(resources.GetObject("Label9.Enabled"), Boolean)
        Me.Label9.Font = CType(resources.GetObject("Label9.Font"), System.Drawing.Font)
        Me.Label9.Image = CType(resources.GetObject("Label9.Image"), System.Drawing.Image)
        Me.Label9.ImageAlign = CType(resources.GetObject("Label9.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label9.ImageIndex = CType(resources.GetObject("Label9.ImageIndex"), Integer)
        Me.Label9.ImeMode = CType(resources.GetObject("Label9.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label9.Location = CType(resources.GetObject("Label9.Location"), System.Drawing.Point)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = CType(resources.GetObject("Label9.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label9.Size = CType(resources.GetObject("Label9.Size"), System.Drawing.Size)
        Me.Label9.TabIndex = CType(resources.GetObject("Label9.TabIndex"), Integer)
        Me.Label9.Text = resources.GetString("Label9.Text")
        Me.Label9.TextAlign = CType(resources.GetObject("Label9.TextAlign"), System.Drawing.ContentAlignment)
        Me.Label9.Visible = CType(resources.GetObject("Label9.Visible"), Boolean)
        '
        'Label10
        '
        Me.Label10.AccessibleDescription = resources.GetString("Label10.AccessibleDescription")
        Me.Label10.AccessibleName = resources.GetString("Label10.AccessibleName")
        Me.Label10.Anchor = CType(resources.GetObject("Label10.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label10.AutoSize = CType(resources.GetObject("Label10.AutoSize"), Boolean)
        Me.Label10.Dock = CType(resources.GetObject("Label10.Dock"), System.Windows.Forms.DockStyle)
        Me.Label10.Enabled = CType(resources.GetObject("Label10.Enabled"), Boolean)
        Me.Label10.Font = CType(resources.GetObject("Label10.Font"), System.Drawing.Font)
        Me.Label10.Image = CType(resources.GetObject("Label10.Image"), System.Drawing.Image)
        Me.Label10.ImageAlign = CType(resources.GetObject("Label10.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label10.ImageIndex = CType(resources.GetObject("Label10.ImageIndex"), Integer)
        Me.Label10.ImeMode = CType(resources.GetObject("Label10.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label10.Location = CType(resources.GetObject("Label10.Location"), System.Drawing.Point)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = CType(resources.GetObject("Label10.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label10.Size = CType(resources.GetObject("Label10.Size"), System.Drawing.Size)
        Me.Label10.TabIndex = CType(resources.GetObject("Label10.TabIndex"), Integer)
        Me.Label10.Text = resources.GetString("Label10.Text")
        Me.Label10.TextAlign = CType(resources.GetObject("Label10.TextAlign"), System.Drawing.ContentAlignment)
        Me.Label10.Visible = CType(resources.GetObject("Label10.Visible"), Boolean)
        '
        'Label11
        '
        Me.Label11.AccessibleDescription = resources.GetString("Label11.AccessibleDescription")
        Me.Label11.AccessibleName = resources.GetString("Label11.AccessibleName")
        Me.Label11.Anchor = CType(resources.GetObject("Label11.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label11.AutoSize = CType(resources.GetObject("Label11.AutoSize"), Boolean)
        Me.Label11.Dock = CType(resources.GetObject("Label11.Dock"), System.Windows.Forms.DockStyle)
        Me.Label11.Enabled = CType(resources.GetObject("Label11.Enabled"), Boolean)
        Me.Label11.Font = CType(resources.GetObject("Label11.Font"), System.Drawing.Font)
        Me.Label11.Image = CType(resources.GetObject("Label11.Image"), System.Drawing.Image)
        Me.Label11.ImageAlign = CType(resources.GetObject("Label11.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label11.ImageIndex = CType(resources.GetObject("Label11.ImageIndex"), Integer)
        Me.Label11.ImeMode = CType(resources.GetObject("Label11.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label11.Location = CType(resources.GetObject("Label11.Location"), System.Drawing.Point)
        Me.Label11.Name = "Label11"
        Me.Label11.RightToLeft = CType(resources.GetObject("Label11.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label11.Size = CType(resources.GetObject("Label11.Size"), System.Drawing.Size)
        Me.Label11.TabIndex = CType(resources.GetObject("Label11.TabIndex"), Integer)
        Me.Label11.Text = resources.GetString("Label11.Text")
        Me.Label11.TextAlign = CType(resources.GetObject("Label11.TextAlign"), System.Drawing.ContentAlignment)
        Me.Label11.Visible = CType(resources.GetObject("Label11.Visible"), Boolean)
        '
        'Label12
        '
        Me.Label12.AccessibleDescription = resources.GetString("Label12.AccessibleDescription")
        Me.Label12.AccessibleName = resources.GetString("Label12.AccessibleName")
        Me.Label12.Anchor = CType(resources.GetObject("Label12.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label12.AutoSize = CType(resources.GetObject("Label12.AutoSize"), Boolean)
        Me.Label12.Dock = CType(resources.GetObject("Label12.Dock"), System.Windows.Forms.DockStyle)
        Me.Label12.Enabled = CType(resources.GetObject("Label12.Enabled"), Boolean)
        Me.Label12.Font = CType(resources.GetObject("Label12.Font"), System.Drawing.Font)
        Me.Label12.Image = CType(resources.GetObject("Label12.Image"), System.Drawing.Image)
        Me.Label12.ImageAlign = CType(resources.GetObject("Label12.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label12.ImageIndex = CType(resources.GetObject("Label12.ImageIndex"), Integer)
        Me.Label12.ImeMode = CType(resources.GetObject("Label12.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label12.Location = CType(resources.GetObject("Label12.Location"), System.Drawing.Point)
        Me.Label12.Name = "Label12"
        Me.Label12.RightToLeft = CType(resources.GetObject("Label12.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label12.Size = CType(resources.GetObject("Label12.Size"), System.Drawing.Size)
        Me.Label12.TabIndex = CType(resources.GetObject("Label12.TabIndex"), Integer)
        Me.Label12.Text = resources.GetString("Label12.Text")
        Me.Label12.TextAlign = CType(resources.GetObject("Label12.TextAlign"), System.Drawing.ContentAlignment)
        Me.Label12.Visible = CType(resources.GetObject("Label12.Visible"), Boolean)
        '
        'TabPage2
        '
        Me.TabPage2.AccessibleDescription = resources.GetString("TabPage2.AccessibleDescription")
        Me.TabPage2.AccessibleName = resources.GetString("TabPage2.AccessibleName")
        Me.TabPage2.Anchor = CType(resources.GetObject("TabPage2.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.TabPage2.AutoScroll = CType(resources.GetObject("TabPage2.AutoScroll"), Boolean)
        Me.TabPage2.AutoScrollMargin = CType(resources.GetObject("TabPage2.AutoScrollMargin"), System.Drawing.Size)
        Me.TabPage2.AutoScrollMinSize = CType(resources.GetObject("TabPage2.AutoScrollMinSize"), System.Drawing.Size)
        Me.TabPage2.BackgroundImage = CType(resources.GetObject("TabPage2.BackgroundImage"), System.Drawing.Image)
        Me.TabPage2.Controls.Add(Me.grpGraphStartup)
        Me.TabPage2.Controls.Add(Me.grpPageStartup)
        Me.TabPage2.Dock = CType(resources.GetObject("TabPage2.Dock"), System.Windows.Forms.DockStyle)
        Me.TabPage2.Enabled = CType(resources.GetObject("TabPage2.Enabled"), Boolean)
        Me.TabPage2.Font = CType(resources.GetObject("TabPage2.Font"), System.Drawing.Font)
        Me.TabPage2.ImageIndex = CType(resources.GetObject("TabPage2.ImageIndex"), Integer)
        Me.TabPage2.ImeMode = CType(resources.GetObject("TabPage2.ImeMode"), System.Windows.Forms.ImeMode)
        Me.TabPage2.Location = CType(resources.GetObject("TabPage2.Location"), System.Drawing.Point)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.RightToLeft = CType(resources.GetObject("TabPage2.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.TabPage2.Size = CType(resources.GetObject("TabPage2.Size"), System.Drawing.Size)
        Me.TabPage2.TabIndex = CType(resources.GetObject("TabPage2.TabIndex"), Integer)
        Me.TabPage2.Text = resources.GetString("TabPage2.Text")
        Me.TabPage2.ToolTipText = resources.GetString("TabPage2.ToolTipText")
        Me.TabPage2.Visible = CType(resources.GetObject("TabPage2.Visible"), Boolean)
        '
        'grpGraphStartup
        '
        Me.grpGraphStartup.AccessibleDescription = resources.GetString("grpGraphStartup.AccessibleDescription")
        Me.grpGraphStartup.AccessibleName = resources.GetString("grpGraphStartup.AccessibleName")
        Me.grpGraphStartup.Anchor = CType(resources.GetObject("grpGraphStartup.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.grpGraphStartup.BackgroundImage = CType(resources.GetObject("grpGraphStartup.BackgroundImage"), System.Drawing.Image)
        Me.grpGraphStartup.Controls.Add(Me.radioGraph6)
        Me.grpGraphStartup.Controls.Add(Me.radioGraph5)
        Me.grpGraphStartup.Controls.Add(Me.radioGraph4)
        Me.grpGraphStartup.Controls.Add(Me.radioGraph3)
        Me.grpGraphStartup.Controls.Add(Me.radioGraph2)
        Me.grpGraphStartup.Controls.Add(Me.radioGraph1)
        Me.grpGraphStartup.Dock = CType(resources.GetObject("grpGraphStartup.Dock"), System.Windows.Forms.DockStyle)
        Me.grpGraphStartup.Enabled = CType(resources.GetObject("grpGraphStartup.Enabled"), Boolean)
        Me.grpGraphStartup.Font = CType(resources.GetObject("grpGraphStartup.Font"), System.Drawing.Font)
        Me.grpGraphStartup.ImeMode = CType(resources.GetObject("grpGraphStartup.ImeMode"), System.Windows.Forms.ImeMode)
        Me.grpGraphStartup.Location = CType(resources.GetObject("grpGraphStartup.Location"), System.Drawing.Point)
        Me.grpGraphStartup.Name = "grpGraphStartup"
        Me.grpGraphStartup.RightToLeft = CType(resources.GetObject("grpGraphStartup.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.grpGraphStartup.Size = CType(resources.GetObject("grpGraphStartup.Size"), System.Drawing.Size)
        Me.grpGraphStartup.TabIndex = CType(resources.GetObject("grpGraphStartup.TabIndex"), Integer)
        Me.grpGraphStartup.TabStop = False
        Me.grpGraphStartup.Text = resources.GetString("grpGraphStartup.Text")
        Me.grpGraphStartup.Visible = CType(resources.GetObject("grpGraphStartup.Visible"), Boolean)
        '
        'radioGraph6
        '
        Me.radioGraph6.AccessibleDescription = resources.GetString("radioGraph6.AccessibleDescription")
        Me.radioGraph6.AccessibleName = resources.GetString("radioGraph6.AccessibleName")
        Me.radioGraph6.Anchor = CType(resources.GetObject("radioGraph6.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.radioGraph6.Appearance = CType(resources.GetObject("radioGraph6.Appearance"), System.Windows.Forms.Appearance)
        Me.radioGraph6.BackgroundImage = CType(resources.GetObject("radioGraph6.BackgroundImage"), System.Drawing.Image)
        Me.radioGraph6.CheckAlign = CType(resources.GetObject("radioGraph6.CheckAlign"), System.Drawing.ContentAlignment)
        Me.radioGraph6.Dock = CType(resources.GetObject("radioGraph6.Dock"), System.Windows.Forms.DockStyle)
        Me.radioGraph6.Enabled = CType(resources.GetObject("radioGraph6.Enabled"), Boolean)
        Me.radioGraph6.FlatStyle = CType(resources.GetObject("radioGraph6.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.radioGraph6.Font = CType(resources.GetObject("radioGraph6.Font"), System.Drawing.Font)
        Me.radioGraph6.Image = CType(resources.GetObject("radioGraph6.Image"), System.Drawing.Image)
        Me.radioGraph6.ImageAlign = CType(resources.GetObject("radioGraph6.ImageAlign"), System.Drawing.ContentAlignment)
        Me.radioGraph6.ImageIndex = CType(resources.GetObject("radioGraph6.ImageIndex"), Integer)
        Me.radioGraph6.ImeMode = CType(resources.GetObject("radioGraph6.ImeMode"), System.Windows.Forms.ImeMode)
        Me.radioGraph6.Location = CType(resources.GetObject("radioGraph6.Location"), System.Drawing.Point)
        Me.radioGraph6.Name = "radioGraph6"
        Me.radioGraph6.RightToLeft = CType(resources.GetObject("radioGraph6.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.radioGraph6.Size = CType(resources.GetObject("radioGraph6.Size"), System.Drawing.Size)
        Me.radioGraph6.TabIndex = CType(resources.GetObject("radioGraph6.TabIndex"), Integer)
        Me.radioGraph6.Text = resources.GetString("radioGraph6.Text")
        Me.radioGraph6.TextAlign = CType(resources.GetObject("radioGraph6.TextAlign"), System.Drawing.ContentAlignment)
        Me.radioGraph6.Visible = CType(resources.GetObject("radioGraph6.Visible"), Boolean)
        '
        'radioGraph5
        '
        Me.radioGraph5.AccessibleDescription = resources.GetString("radioGraph5.AccessibleDescription")
        Me.radioGraph5.AccessibleName = resources.GetString("radioGraph5.AccessibleName")
        Me.radioGraph5.Anchor = CType(resources.GetObject("radioGraph5.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.radioGraph5.Appearance = CType(resources.GetObject("radioGraph5.Appearance"), System.Windows.Forms.Appearance)
        Me.radioGraph5.BackgroundImage = CType(resources.GetObject("radioGraph5.BackgroundImage"), System.Drawing.Image)
        Me.radioGraph5.CheckAlign = CType(resources.GetObject("radioGraph5.CheckAlign"), System.Drawing.ContentAlignment)
        Me.radioGraph5.Dock = CType(resources.GetObject("radioGraph5.Dock"), System.Windows.Forms.DockStyle)
        Me.radioGraph5.Enabled = CType(resources.GetObject("radioGraph5.Enabled"), Boolean)
        Me.radioGraph5.FlatStyle = CType(resources.GetObject("radioGraph5.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.radioGraph5.Font = CType(resources.GetObject("radioGraph5.Font"), System.Drawing.Font)
        Me.radioGraph5.Image = CType(resources.GetObject("radioGraph5.Image"), System.Drawing.Image)
        Me.radioGraph5.ImageAlign = CType(resources.GetObject("radioGraph5.ImageAlign"), System.Drawing.ContentAlignment)
        Me.radioGraph5.ImageIndex = CType(resources.GetObject("radioGraph5.ImageIndex"), Integer)
        Me.radioGraph5.ImeMode = CType(resources.GetObject("radioGraph5.ImeMode"), System.Windows.Forms.ImeMode)
        Me.radioGraph5.Location = CType(resources.GetObject("radioGraph5.Location"), System.Drawing.Point)
        Me.radioGraph5.Name = "radioGraph5"
        Me.radioGraph5.RightToLeft = CType(resources.GetObject("radioGraph5.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.radioGraph5.Size = CType(resources.GetObject("radioGraph5.Size"), System.Drawing.Size)
        Me.radioGraph5.TabIndex = CType(resources.GetObject("radioGraph5.TabIndex"), Integer)
        Me.radioGraph5.Text = resources.GetString("radioGraph5.Text")
        Me.radioGraph5.TextAlign = CType(resources.GetObject("radioGraph5.TextAlign"), System.Drawing.ContentAlignment)
        Me.radioGraph5.Visible = CType(resources.GetObject("radioGraph5.Visible"), Boolean)
        '
        'radioGraph4
        '
        Me.radioGraph4.AccessibleDescription = resources.GetString("radioGraph4.AccessibleDescription")
        Me.radioGraph4.AccessibleName = resources.GetString("radioGraph4.AccessibleName")
        Me.radioGraph4.Anchor = CType(resources.GetObject("radioGraph4.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.radioGraph4.Appearance = CType(resources.GetObject("radioGraph4.Appearance"), System.Windows.Forms.Appearance)
        Me.radioGraph4.BackgroundImage = CType(resources.GetObject("radioGraph4.BackgroundImage"), System.Drawing.Image)
        Me.radioGraph4.CheckAlign = CType(resources.GetObject("radioGraph4.CheckAlign"), System.Drawing.ContentAlignment)
        Me.radioGraph4.Dock = CType(resources.GetObject("radioGraph4.Dock"), System.Windows.Forms.DockStyle)
        Me.radioGraph4.Enabled = CType(resources.GetObject("radioGraph4.Enabled"), Boolean)
        Me.radioGraph4.FlatStyle = CType(resources.GetObject("radioGraph4.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.radioGraph4.Font = CType(resources.GetObject("radioGraph4.Font"), System.Drawing.Font)
        Me.radioGraph4.Image = CType(resources.GetObject("radioGraph4.Image"), System.Drawing.Image)
        Me.radioGraph4.ImageAlign = CType(resources.GetObject("radioGraph4.ImageAlign"), System.Drawing.ContentAlignment)
        Me.radioGraph4.ImageIndex = CType(resources.GetObject("radioGraph4.ImageIndex"), Integer)
        Me.radioGraph4.ImeMode = CType(resources.GetObject("radioGraph4.ImeMode"), System.Windows.Forms.ImeMode)
        Me.radioGraph4.Location = CType(resources.GetObject("radioGraph4.Location"), System.Drawing.Point)
        Me.radioGraph4.Name = "radioGraph4"
        Me.radioGraph4.RightToLeft = CType(resources.GetObject("radioGraph4.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.radioGraph4.Size = CType(resources.GetObject("radioGraph4.Size"), System.Drawing.Size)
        Me.radioGraph4.TabIndex = CType(resources.GetObject("radioGraph4.TabIndex"), Integer)
        Me.radioGraph4.Text = resources.GetString("radioGraph4.Text")
        Me.radioGraph4.TextAlign = CType(resources.GetObject("radioGraph4.TextAlign"), System.Drawing.ContentAlignment)
        Me.radioGraph4.Visible = CType(resources.GetObject("radioGraph4.Visible"), Boolean)
        '
        'radioGraph3
        '
        Me.radioGraph3.AccessibleDescription = resources.GetString("radioGraph3.AccessibleDescription")
        Me.radioGraph3.AccessibleName = resources.GetString("radioGraph3.AccessibleName")
        Me.radioGraph3.Anchor = CType(resources.GetObject("radioGraph3.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.radioGraph3.Appearance = CType(resources.GetObject("radioGraph3.Appearance"), System.Windows.Forms.Appearance)
        Me.radioGraph3.BackgroundImage = CType(resources.GetObject("radioGraph3.BackgroundImage"), System.Drawing.Image)
        Me.radioGraph3.CheckAlign = CType(resources.GetObject("radioGraph3.CheckAlign"), System.Drawing.ContentAlignment)
        Me.radioGraph3.Dock = CType(resources.GetObject("radioGraph3.Dock"), System.Windows.Forms.DockStyle)
        Me.radioGraph3.Enabled = CType(resources.GetObject("radioGraph3.Enabled"), Boolean)
        Me.radioGraph3.FlatStyle = CType(resources.GetObject("radioGraph3.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.radioGraph3.Font = CType(resources.GetObject("radioGraph3.Font"), System.Drawing.Font)
        Me.radioGraph3.Image = CType(resources.GetObject("radioGraph3.Image"), System.Drawing.Image)
        Me.radioGraph3.ImageAlign = CType(resources.GetObject("radioGraph3.ImageAlign"), System.Drawing.ContentAlignment)
        Me.radioGraph3.ImageIndex = CType(resources.GetObject("radioGraph3.ImageIndex"), Integer)
        Me.radioGraph3.ImeMode = CType(resources.GetObject("radioGraph3.ImeMode"), System.Windows.Forms.ImeMode)
        Me.radioGraph3.Location = CType(resources.GetObject("radioGraph3.Location"), System.Drawing.Point)
        Me.radioGraph3.Name = "radioGraph3"
        Me.radioGraph3.RightToLeft = CType(resources.GetObject("radioGraph3.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.radioGraph3.Size = CType(resources.GetObject("radioGraph3.Size"), System.Drawing.Size)
        Me.radioGraph3.TabIndex = CType(resources.GetObject("radioGraph3.TabIndex"), Integer)
        Me.radioGraph3.Text = resources.GetString("radioGraph3.Text")
        Me.radioGraph3.TextAlign = CType(resources.GetObject("radioGraph3.TextAlign"), System.Drawing.ContentAlignment)
        Me.radioGraph3.Visible = CType(resources.GetObject("radioGraph3.Visible"), Boolean)
        '
        'radioGraph2
        '
        Me.radioGraph2.AccessibleDescription = resources.GetString("radioGraph2.AccessibleDescription")
        Me.radioGraph2.AccessibleName = resources.GetString("radioGraph2.AccessibleName")
        Me.radioGraph2.Anchor = CType(resources.GetObject("radioGraph2.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.radioGraph2.Appearance = CType(resources.GetObject("radioGraph2.Appearance"), System.Windows.Forms.Appearance)
        Me.radioGraph2.BackgroundImage = CType(resources.GetObject("radioGraph2.BackgroundImage"), System.Drawing.Image)
        Me.radioGraph2.CheckAlign = CType(resources.GetObject("radioGraph2.CheckAlign"), System.Drawing.ContentAlignment)
        Me.radioGraph2.Dock = CType(resources.GetObject("radioGraph2.Dock"), System.Windows.Forms.DockStyle)
        Me.radioGraph2.Enabled = CType(resources.GetObject("radioGraph2.Enabled"), Boolean)
        Me.radioGraph2.FlatStyle = CType(resources.GetObject("radioGraph2.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.radioGraph2.Font = CType(resources.GetObject("radioGraph2.Font"), System.Drawing.Font)
        Me.radioGraph2.Image = CType(resources.GetObject("radioGraph2.Image"), System.Drawing.Image)
        Me.radioGraph2.ImageAlign = CType(resources.GetObject("radioGraph2.ImageAlign"), System.Drawing.ContentAlignment)
        Me.radioGraph2.ImageIndex = CType(resources.GetObject("radioGraph2.ImageIndex"), Integer)
        Me.radioGraph2.ImeMode = CType(resources.GetObject("radioGraph2.ImeMode"), System.Windows.Forms.ImeMode)
        Me.radioGraph2.Location = CType(resources.GetObject("radioGraph2.Location"), System.Drawing.Point)
        Me.radioGraph2.Name = "radioGraph2"
        Me.radioGraph2.RightToLeft = CType(resources.GetObject("radioGraph2.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.radioGraph2.Size = CType(resources.GetObject("radioGraph2.Size"), System.Drawing.Size)
        Me.radioGraph2.TabIndex = CType(resources.GetObject("radioGraph2.TabIndex"), Integer)
        Me.radioGraph2.Text = resources.GetString("radioGraph2.Text")
        Me.radioGraph2.TextAlign = CType(resources.GetObject("radioGraph2.TextAlign"), System.Drawing.ContentAlignment)
        Me.radioGraph2.Visible = CType(resources.GetObject("radioGraph2.Visible"), Boolean)
        '
        'radioGraph1
        '
        Me.radioGraph1.AccessibleDescription = resources.GetString("radioGraph1.AccessibleDescription")
        Me.radioGraph1.AccessibleName = resources.GetString("radioGraph1.AccessibleName")
        Me.radioGraph1.Anchor = CType(resources.GetObject("radioGraph1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.radioGraph1.Appearance = CType(resources.GetObject("radioGraph1.Appearance"), System.Windows.Forms.Appearance)
        Me.radioGraph1.BackgroundImage = CType(resources.GetObject("radioGraph1.BackgroundImage"), System.Drawing.Image)
        Me.radioGraph1.CheckAlign = CType(resources.GetObject("radioGraph1.CheckAlign"), System.Drawing.ContentAlignment)
        Me.radioGraph1.Dock = CType(resources.GetObject("radioGraph1.Dock"), System.Windows.Forms.DockStyle)
        Me.radioGraph1.Enabled = CType(resources.GetObject("radioGraph1.Enabled"), Boolean)
        Me.radioGraph1.FlatStyle = CType(resources.GetObject("radioGraph1.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.radioGraph1.Font = CType(resources.GetObject("radioGraph1.Font"), System.Drawing.Font)
        Me.radioGraph1.Image = CType(resources.GetObject("radioGraph1.Image"), System.Drawing.Image)
        Me.radioGraph1.ImageAlign = CType(resources.GetObject("radioGraph1.ImageAlign"), System.Drawing.ContentAlignment)
        Me.radioGraph1.ImageIndex = CType(resources.GetObject("radioGraph1.ImageIndex"), Integer)
        Me.radioGraph1.ImeMode = CType(resources.GetObject("radioGraph1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.radioGraph1.Location = CType(resources.GetObject("radioGraph1.Location"), System.Drawing.Point)
        Me.radioGraph1.Name = "radioGraph1"
        Me.radioGraph1.RightToLeft = CType(resources.GetObject("radioGraph1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.radioGraph1.Size = CType(resources.GetObject("radioGraph1.Size"), System.Drawing.Size)
        Me.radioGraph1.TabIndex = CType(resources.GetObject("radioGraph1.TabIndex"), Integer)
        Me.radioGraph1.Text = resources.GetString("radioGraph1.Text")
        Me.radioGraph1.TextAlign = CType(resources.GetObject("radioGraph1.TextAlign"), System.Drawing.ContentAlignment)
        Me.radioGraph1.Visible = CType(resources.GetObject("radioGraph1.Visible"), Boolean)
        '
        'grpPageStartup
        '
        Me.grpPageStartup.AccessibleDescription = resources.GetString("grpPageStartup.AccessibleDescription")
        Me.grpPageStartup.AccessibleName = resources.GetString("grpPageStartup.AccessibleName")
        Me.grpPageStartup.Anchor = CType(resources.GetObject("grpPageStartup.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.grpPageStartup.BackgroundImage = CType(resources.GetObject("grpPageStartup.BackgroundImage"), System.Drawing.Image)
        Me.grpPageStartup.Controls.Add(Me.radioRange6)
        Me.grpPageStartup.Controls.Add(Me.radioRange5)
        Me.grpPageStartup.Controls.Add(Me.radioRange4)
        Me.grpPageStartup.Controls.Add(Me.radioRange3)
        Me.grpPageStartup.Controls.Add(Me.radioRange2)
        Me.grpPageStartup.Controls.Add(Me.radioRange1)
        Me.grpPageStartup.Dock = CType(resources.GetObject("grpPageStartup.Dock"), System.Windows.Forms.DockStyle)
        Me.grpPageStartup.Enabled = CType(resources.GetObject("grpPageStartup.Enabled"), Boolean)
        Me.grpPageStartup.Font = CType(resources.GetObject("grpPageStartup.Font"), System.Drawing.Font)
        Me.grpPageStartup.ImeMode = CType(resources.GetObject("grpPageStartup.ImeMode"), System.Windows.Forms.ImeMode)
        Me.grpPageStartup.Location = CType(resources.GetObject("grpPageStartup.Location"), System.Drawing.Point)
        Me.grpPageStartup.Name = "grpPageStartup"
        Me.grpPageStartup.RightToLeft = CType(resources.GetObject("grpPageStartup.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.grpPageStartup.Size = CType(resources.GetObject("grpPageStartup.Size"), System.Drawing.Size)
        Me.grpPageStartup.TabIndex = CType(resources.GetObject("grpPageStartup.TabIndex"), Integer)
        Me.grpPageStartup.TabStop = False
        Me.grpPageStartup.Text = resources.GetString("grpPageStartup.Text")
        Me.grpPageStartup.Visible = CType(resources.GetObject("grpPageStartup.Visible"), Boolean)
        '
        'radioRange6
        '
        Me.radioRange6.AccessibleDescription = resources.GetString("radioRange6.AccessibleDescription")
        Me.radioRange6.AccessibleName = resources.GetString("radioRange6.AccessibleName")
        Me.radioRange6.Anchor = CType(resources.GetObject("radioRange6.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.radioRange6.Appearance = CType(resources.GetObject("radioRange6.Appearance"), System.Windows.Forms.Appearance)
        Me.radioRange6.BackgroundImage = CType(resources.GetObject("radioRange6.BackgroundImage"), System.Drawing.Image)
        Me.radioRange6.CheckAlign = CType(resources.GetObject("radioRange6.CheckAlign"), System.Drawing.ContentAlignment)
        Me.radioRange6.Dock = CType(resources.GetObject("radioRange6.Dock"), System.Windows.Forms.DockStyle)
        Me.radioRange6.Enabled = CType(resources.GetObject("radioRange6.Enabled"), Boolean)
        Me.radioRange6.FlatStyle = CType(resources.GetObject("radioRange6.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.radioRange6.Font = CType(resources.GetObject("radioRange6.Font"), System.Drawing.Font)
        Me.radioRange6.Image = CType(resources.GetObject("radioRange6.Image"), System.Drawing.Image)
        Me.radioRange6.ImageAlign = CType(resources.GetObject("radioRange6.ImageAlign"), System.Drawing.ContentAlignment)
        Me.radioRange6.ImageIndex = CType(resources.GetObject("radioRange6.ImageIndex"), Integer)
        Me.radioRange6.ImeMode = CType(resources.GetObject("radioRange6.ImeMode"), System.Windows.Forms.ImeMode)
        Me.radioRange6.Location = CType(resources.GetObject("radioRange6.Location"), System.Drawing.Point)
        Me.radioRange6.Name = "radioRange6"
        Me.radioRange6.RightToLeft = CType(resources.GetObject("radioRange6.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.radioRange6.Size = CType(resources.GetObject("radioRange6.Size"), System.Drawing.Size)
        Me.radioRange6.TabIndex = CType(resources.GetObject("radioRange6.TabIndex"), Integer)
        Me.radioRange6.Text = resources.GetString("radioRange6.Text")
        Me.radioRange6.TextAlign = CType(resources.GetObject("radioRange6.TextAlign"), System.Drawing.ContentAlignment)
        Me.radioRange6.Visible = CType(resources.GetObject("radioRange6.Visible"), Boolean)
        '
        'radioRange5
        '
        Me.radioRange5.AccessibleDescription = resources.GetString("radioRange5.AccessibleDescription")
        Me.radioRange5.AccessibleName = resources.GetString("radioRange5.AccessibleName")
        Me.radioRange5.Anchor = CType(resources.GetObject("radioRange5.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.radioRange5.Appearance = CType(resources.GetObject("radioRange5.Appearance"), System.Windows.Forms.Appearance)
        Me.radioRange5.BackgroundImage = CType(resources.GetObject("radioRange5.BackgroundImage"), System.Drawing.Image)
        Me.radioRange5.CheckAlign = CType(resources.GetObject("radioRange5.CheckAlign"), System.Drawing.ContentAlignment)
        Me.radioRange5.Dock = CType(resources.GetObject("radioRange5.Dock"), System.Windows.Forms.DockStyle)
        Me.radioRange5.Enabled = CType(resources.GetObject("radioRange5.Enabled"), Boolean)
        Me.radioRange5.FlatStyle = CType(resources.GetObject("radioRange5.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.radioRange5.Font = CType(resources.GetObject("radioRange5.Font"), System.Drawing.Font)
        Me.radioRange5.Image = CType(resources.GetObject("radioRange5.Image"), System.Drawing.Image)
        Me.radioRange5.ImageAlign = CType(resources.GetObject("radioRange5.ImageAlign"), System.Drawing.ContentAlignment)
        Me.radioRange5.ImageIndex = CType(resources.GetObject("radioRange5.ImageIndex"), Integer)
        Me.radioRange5.ImeMode = CType(resources.GetObject("radioRange5.ImeMode"), System.Windows.Forms.ImeMode)
        Me.radioRange5.Location = CType(resources.GetObject("radioRange5.Location"), System.Drawing.Point)
        Me.radioRange5.Name = "radioRange5"
        Me.radioRange5.RightToLeft = CType(resources.GetObject("radioRange5.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.radioRange5.Size = CType(resources.GetObject("radioRange5.Size"), System.Drawing.Size)
        Me.radioRange5.TabIndex = CType(resources.GetObject("radioRange5.TabIndex"), Integer)
        Me.radioRange5.Text = resources.GetString("radioRange5.Text")
        Me.radioRange5.TextAlign = CType(resources.GetObject("radioRange5.TextAlign"), System.Drawing.ContentAlignment)
        Me.radioRange5.Visible = CType(resources.GetObject("radioRange5.Visible"), Boolean)
        '
        'radioRange4
        '
        Me.radioRange4.AccessibleDescription = resources.GetString("radioRange4.AccessibleDescription")
        Me.radioRange4.AccessibleName = resources.GetString("radioRange4.AccessibleName")
        Me.radioRange4.Anchor = CType(resources.GetObject("radioRange4.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.radioRange4.Appearance = CType(resources.GetObject("radioRange4.Appearance"), System.Windows.Forms.Appearance)
        Me.radioRange4.BackgroundImage = CType(resources.GetObject("radioRange4.BackgroundImage"), System.Drawing.Image)
        Me.radioRange4.CheckAlign = CType(resources.GetObject("radioRange4.CheckAlign"), System.Drawing.ContentAlignment)
        Me.radioRange4.Dock = CType(resources.GetObject("radioRange4.Dock"), System.Windows.Forms.DockStyle)
        Me.radioRange4.Enabled = CType(resources.GetObject("radioRange4.Enabled"), Boolean)
        Me.radioRange4.FlatStyle = CType(resources.GetObject("radioRange4.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.radioRange4.Font = CType(resources.GetObject("radioRange4.Font"), System.Drawing.Font)
        Me.radioRange4.Image = CType(resources.GetObject("radioRange4.Image"), System.Drawing.Image)
        Me.radioRange4.ImageAlign = CType(resources.GetObject("radioRange4.ImageAlign"), System.Drawing.ContentAlignment)
        Me.radioRange4.ImageIndex = CType(resources.GetObject("radioRange4.ImageIndex"), Integer)
        Me.radioRange4.ImeMode = CType(resources.GetObject("radioRange4.ImeMode"), System.Windows.Forms.ImeMode)
        Me.radioRange4.Location = CType(resources.GetObject("radioRange4.Location"), System.Drawing.Point)
        Me.radioRange4.Name = "radioRange4"
        Me.radioRange4.RightToLeft = CType(resources.GetObject("radioRange4.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.radioRange4.Size = CType(resources.GetObject("radioRange4.Size"), System.Drawing.Size)
        Me.radioRange4.TabIndex = CType(resources.GetObject("radioRange4.TabIndex"), Integer)
        Me.radioRange4.Text = resources.GetString("radioRange4.Text")
        Me.radioRange4.TextAlign = CType(resources.GetObject("radioRange4.TextAlign"), System.Drawing.ContentAlignment)
        Me.radioRange4.Visible = CType(resources.GetObject("radioRange4.Visible"), Boolean)
        '
        'radioRange3
        '
        Me.radioRange3.AccessibleDescription = resources.GetString("radioRange3.AccessibleDescription")
        Me.radioRange3.AccessibleName = resources.GetString("radioRange3.AccessibleName")
        Me.radioRange3.Anchor = CType(resources.GetObject("radioRange3.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.radioRange3.Appearance = CType(resources.GetObject("radioRange3.Appearance"), System.Windows.Forms.Appearance)
        Me.radioRange3.BackgroundImage = CType(resources.GetObject("radioRange3.BackgroundImage"), System.Drawing.Image)
        Me.radioRange3.CheckAlign = CType(resources.GetObject("radioRange3.CheckAlign"), System.Drawing.ContentAlignment)
        Me.radioRange3.Dock = CType(resources.GetObject("radioRange3.Dock"), System.Windows.Forms.DockStyle)
        Me.radioRange3.Enabled = CType(resources.GetObject("radioRange3.Enabled"), Boolean)
        Me.radioRange3.FlatStyle = CType(resources.GetObject("radioRange3.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.radioRange3.Font = CType(resources.GetObject("radioRange3.Font"), System.Drawing.Font)
        Me.radioRange3.Image = CType(resources.GetObject("radioRange3.Image"), System.Drawing.Image)
        Me.radioRange3.ImageAlign = CType(resources.GetObject("radioRange3.ImageAlign"), System.Drawing.ContentAlignment)
        Me.radioRange3.ImageIndex = CType(resources.GetObject("radioRange3.ImageIndex"), Integer)
        Me.radioRange3.ImeMode = CType(resources.GetObject("radioRange3.ImeMode"), System.Windows.Forms.ImeMode)
        Me.radioRange3.Location = CType(resources.GetObject("radioRange3.Location"), System.Drawing.Point)
        Me.radioRange3.Name = "radioRange3"
        Me.radioRange3.RightToLeft = CType(resources.GetObject("radioRange3.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.radioRange3.Size = CType(resources.GetObject("radioRange3.Size"), System.Drawing.Size)
        Me.radioRange3.TabIndex = CType(resources.GetObject("radioRange3.TabIndex"), Integer)
        Me.radioRange3.Text = resources.GetString("radioRange3.Text")
        Me.radioRange3.TextAlign = CType(resources.GetObject("radioRange3.TextAlign"), System.Drawing.ContentAlignment)
        Me.radioRange3.Visible = CType(resources.GetObject("radioRange3.Visible"), Boolean)
        '
        'radioRange2
        '
        Me.radioRange2.AccessibleDescription = resources.GetString("radioRange2.AccessibleDescription")
        Me.radioRange2.AccessibleName = resources.GetString("radioRange2.AccessibleName")
        Me.radioRange2.Anchor = CType(resources.GetObject("radioRange2.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.radioRange2.Appearance = CType(resources.GetObject("radioRange2.Appearance"), System.Windows.Forms.Appearance)
        Me.radioRange2.BackgroundImage = CType(resources.GetObject("radioRange2.BackgroundImage"), System.Drawing.Image)
        Me.radioRange2.CheckAlign = CType(resources.GetObject("radioRange2.CheckAlign"), System.Drawing.ContentAlignment)
        Me.radioRange2.Dock = CType(resources.GetObject("radioRange2.Dock"), System.Windows.Forms.DockStyle)
        Me.radioRange2.Enabled = CType(resources.GetObject("radioRange2.Enabled"), Boolean)
        Me.radioRange2.FlatStyle = CType(resources.GetObject("radioRange2.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.radioRange2.Font = CType(resources.GetObject("radioRange2.Font"), System.Drawing.Font)
        Me.radioRange2.Image = CType(resources.GetObject("radioRange2.Image"), System.Drawing.Image)
        Me.radioRange2.ImageAlign = CType(resources.GetObject("radioRange2.ImageAlign"), System.Drawing.ContentAlignment)
        Me.radioRange2.ImageIndex = CType(resources.GetObject("radioRange2.ImageIndex"), Integer)
        Me.radioRange2.ImeMode = CType(resources.GetObject("radioRange2.ImeMode"), System.Windows.Forms.ImeMode)
        Me.radioRange2.Location = CType(resources.GetObject("radioRange2.Location"), System.Drawing.Point)
        Me.radioRange2.Name = "radioRange2"
        Me.radioRange2.RightToLeft = CType(resources.GetObject("radioRange2.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.radioRange2.Size = CType(resources.GetObject("radioRange2.Size"), System.Drawing.Size)
        Me.radioRange2.TabIndex = CType(resources.GetObject("radioRange2.TabIndex"), Integer)
        Me.radioRange2.Text = resources.GetString("radioRange2.Text")
        Me.radioRange2.TextAlign = CType(resources.GetObject("radioRange2.TextAlign"), System.Drawing.ContentAlignment)
        Me.radioRange2.Visible = CType(resources.GetObject("radioRange2.Visible"), Boolean)
        '
        'radioRange1
        '
        Me.radioRange1.AccessibleDescription = resources.GetString("radioRange1.AccessibleDescription")
        Me.radioRange1.AccessibleName = resources.GetString("radioRange1.AccessibleName")
        Me.radioRange1.Anchor = CType(resources.GetObject("radioRange1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.radioRange1.Appearance = CType(resources.GetObject("radioRange1.Appearance"), System.Windows.Forms.Appearance)
        Me.radioRange1.BackgroundImage = CType(resources.GetObject("radioRange1.BackgroundImage"), System.Drawing.Image)
        Me.radioRange1.CheckAlign = CType(resources.GetObject("radioRange1.CheckAlign"), System.Drawing.ContentAlignment)
        Me.radioRange1.Dock = CType(resources.GetObject("radioRange1.Dock"), System.Windows.Forms.DockStyle)
        Me.radioRange1.Enabled = CType(resources.GetObject("radioRange1.Enabled"), Boolean)
        Me.radioRange1.FlatStyle = CType(resources.GetObject("radioRange1.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.radioRange1.Font = CType(resources.GetObject("radioRange1.Font"), System.Drawing.Font)
        Me.radioRange1.Image = CType(resources.GetObject("radioRange1.Image"), System.Drawing.Image)
        Me.radioRange1.ImageAlign = CType(resources.GetObject("radioRange1.ImageAlign"), System.Drawing.ContentAlignment)
        Me.radioRange1.ImageIndex = CType(resources.GetObject("radioRange1.ImageIndex"), Integer)
        Me.radioRange1.ImeMode = CType(resources.GetObject("radioRange1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.radioRange1.Location = CType(resources.GetObject("radioRange1.Location"), System.Drawing.Point)
        Me.radioRange1.Name = "radioRange1"
        Me.radioRange1.RightToLeft = CType(resources.GetObject("radioRange1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.radioRange1.Size = CType(resources.GetObject("radioRange1.Size"), System.Drawing.Size)
        Me.radioRange1.TabIndex = CType(resources.GetObject("radioRange1.TabIndex"), Integer)
        Me.radioRange1.Text = resources.GetString("radioRange1.Text")
        Me.radioRange1.TextAlign = CType(resources.GetObject("radioRange1.TextAlign"), System.Drawing.ContentAlignment)
        Me.radioRange1.Visible = CType(resources.GetObject("radioRange1.Visible"), Boolean)
        '
        'TabPage3
        '
        Me.TabPage3.AccessibleDescription = resources.GetString("TabPage3.AccessibleDescription")
        Me.TabPage3.AccessibleName = resources.GetString("TabPage3.AccessibleName")
        Me.TabPage3.Anchor = CType(resources.GetObject("TabPage3.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.TabPage3.AutoScroll = CType(resources.GetObject("TabPage3.AutoScroll"), Boolean)
        Me.TabPage3.AutoScrollMargin = CType(resources.GetObject("TabPage3.AutoScrollMargin"), System.Drawing.Size)
        Me.TabPage3.AutoScrollMinSize = CType(resources.GetObject("TabPage3.AutoScrollMinSize"), System.Drawing.Size)
        Me.TabPage3.BackgroundImage = CType(resources.GetObject("TabPage3.BackgroundImage"), System.Drawing.Image)
        Me.TabPage3.Controls.Add(Me.grpWeek)
        Me.TabPage3.Dock = CType(resources.GetObject("TabPage3.Dock"), System.Windows.Forms.DockStyle)
        Me.TabPage3.Enabled = CType(resources.GetObject("TabPage3.Enabled"), Boolean)
        Me.TabPage3.Font = CType(resources.GetObject("TabPage3.Font"), System.Drawing.Font)
        Me.TabPage3.ImageIndex = CType(resources.GetObject("TabPage3.ImageIndex"), Integer)
        Me.TabPage3.ImeMode = CType(resources.GetObject("TabPage3.ImeMode"), System.Windows.Forms.ImeMode)
        Me.TabPage3.Location = CType(resources.GetObject("TabPage3.Location"), System.Drawing.Point)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.RightToLeft = CType(resources.GetObject("TabPage3.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.TabPage3.Size = CType(resources.GetObject("TabPage3.Size"), System.Drawing.Size)
        Me.TabPage3.TabIndex = CType(resources.GetObject("TabPage3.TabIndex"), Integer)
        Me.TabPage3.Text = resources.GetString("TabPage3.Text")
        Me.TabPage3.ToolTipText = resources.GetString("TabPage3.ToolTipText")
        Me.TabPage3.Visible = CType(resources.GetObject("TabPage3.Visible"), Boolean)
        '
        'grpWeek
        '
        Me.grpWeek.AccessibleDescription = resources.GetString("grpWeek.AccessibleDescription")
        Me.grpWeek.AccessibleName = resources.GetString("grpWeek.AccessibleName")
        Me.grpWeek.Anchor = CType(resources.GetObject("grpWeek.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.grpWeek.BackgroundImage = CType(resources.GetObject("grpWeek.BackgroundImage"), System.Drawing.Image)
        Me.grpWeek.Controls.Add(Me.radioWeek7)
        Me.grpWeek.Controls.Add(Me.radioWeek6)
        Me.grpWeek.Controls.Add(Me.radioWeek5)
        Me.grpWeek.Controls.Add(Me.radioWeek4)
        Me.grpWeek.Controls.Add(Me.radioWeek3)
        Me.grpWeek.Controls.Add(Me.radioWeek2)
        Me.grpWeek.Controls.Add(Me.radioWeek1)
        Me.grpWeek.Dock = CType(resources.GetObject("grpWeek.Dock"), System.Windows.Forms.DockStyle)
        Me.grpWeek.Enabled = CType(resources.GetObject("grpWeek.Enabled"), Boolean)
        Me.grpWeek.Font = CType(resources.GetObject("grpWeek.Font"), System.Drawing.Font)
        Me.grpWeek.ImeMode = CType(resources.GetObject("grpWeek.ImeMode"), System.Windows.Forms.ImeMode)
        Me.grpWeek.Location = CType(resources.GetObject("grpWeek.Location"), System.Drawing.Point)
        Me.grpWeek.Name = "grpWeek"
        Me.grpWeek.RightToLeft = CType(resources.GetObject("grpWeek.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.grpWeek.Size = CType(resources.GetObject("grpWeek.Size"), System.Drawing.Size)
        Me.grpWeek.TabIndex = CType(resources.GetObject("grpWeek.TabIndex"), Integer)
        Me.grpWeek.TabStop = False
        Me.grpWeek.Text = resources.GetString("grpWeek.Text")
        Me.grpWeek.Visible = CType(resources.GetObject("grpWeek.Visible"), Boolean)
        '
        'radioWeek7
        '
        Me.radioWeek7.AccessibleDescription = resources.GetString("radioWeek7.AccessibleDescription")
        Me.radioWeek7.AccessibleName = resources.GetString("radioWeek7.AccessibleName")
        Me.radioWeek7.Anchor = CType(resources.GetObject("radioWeek7.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.radioWeek7.Appearance = CType(resources.GetObject("radioWeek7.Appearance"), System.Windows.Forms.Appearance)
        Me.radioWeek7.BackgroundImage = CType(resources.GetObject("radioWeek7.BackgroundImage"), System.Drawing.Image)
        Me.radioWeek7.CheckAlign = CType(resources.GetObject("radioWeek7.CheckAlign"), System.Drawing.ContentAlignment)
        Me.radioWeek7.Dock = CType(resources.GetObject("radioWeek7.Dock"), System.Windows.Forms.DockStyle)
        Me.radioWeek7.Enabled = CType(resources.GetObject("radioWeek7.Enabled"), Boolean)
        Me.radioWeek7.FlatStyle = CType(resources.GetObject("radioWeek7.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.radioWeek7.Font = CType(resources.GetObject("radioWeek7.Font"), System.Drawing.Font)
        Me.radioWeek7.Image = CType(resources.GetObject("radioWeek7.Image"), System.Drawing.Image)
        Me.radioWeek7.ImageAlign = CType(resources.GetObject("radioWeek7.ImageAlign"), System.Drawing.ContentAlignment)
        Me.radioWeek7.ImageIndex = CType(resources.GetObject("radioWeek7.ImageIndex"), Integer)
        Me.radioWeek7.ImeMode = CType(resources.GetObject("radioWeek7.ImeMode"), System.Windows.Forms.ImeMode)
        Me.radioWeek7.Location = CType(resources.GetObject("radioWeek7.Location"), System.Drawing.Point)
        Me.radioWeek7.Name = "radioWeek7"
        Me.radioWeek7.RightToLeft = CType(resources.GetObject("radioWeek7.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.radioWeek7.Size = CType(resources.GetObject("radioWeek7.Size"), System.Drawing.Size)
        Me.radioWeek7.TabIndex = CType(resources.GetObject("radioWeek7.TabIndex"), Integer)
        Me.radioWeek7.Text = resources.GetString("radioWeek7.Text")
        Me.radioWeek7.TextAlign = CType(resources.GetObject("radioWeek7.TextAlign"), System.Drawing.ContentAlignment)
        Me.radioWeek7.Visible = CType(resources.GetObject("radioWeek7.Visible"), Boolean)
        '
        'radioWeek6
        '
        Me.radioWeek6.AccessibleDescription = resources.GetString("radioWeek6.AccessibleDescription")
        Me.radioWeek6.AccessibleName = resources.GetString("radioWeek6.AccessibleName")
        Me.radioWeek6.Anchor = CType(resources.GetObject("radioWeek6.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.radioWeek6.Appearance = CType(resources.GetObject("radioWeek6.Appearance"), System.Windows.Forms.Appearance)
        Me.radioWeek6.BackgroundImage = CType(resources.GetObject("radioWeek6.BackgroundImage"), System.Drawing.Image)
        Me.radioWeek6.CheckAlign = CType(resources.GetObject("radioWeek6.CheckAlign"), System.Drawing.ContentAlignment)
        Me.radioWeek6.Dock = CType(resources.GetObject("radioWeek6.Dock"), System.Windows.Forms.DockStyle)
        Me.radioWeek6.Enabled = CType(resources.GetObject("radioWeek6.Enabled"), Boolean)
        Me.radioWeek6.FlatStyle = CType(resources.GetObject("radioWeek6.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.radioWeek6.Font = CType(resources.GetObject("radioWeek6.Font"), System.Drawing.Font)
        Me.radioWeek6.Image = CType(resources.GetObject("radioWeek6.Image"), System.Drawing.Image)
        Me.radioWeek6.ImageAlign = CType(resources.GetObject("radioWeek6.ImageAlign"), System.Drawing.ContentAlignment)
        Me.radioWeek6.ImageIndex = CType(resources.GetObject("radioWeek6.ImageIndex"), Integer)
        Me.radioWeek6.ImeMode = CType(resources.GetObject("radioWeek6.ImeMode"), System.Windows.Forms.ImeMode)
        Me.radioWeek6.Location = CType(resources.GetObject("radioWeek6.Location"), System.Drawing.Point)
        Me.radioWeek6.Name = "radioWeek6"
        Me.radioWeek6.RightToLeft = CType(resources.GetObject("radioWeek6.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.radioWeek6.Size = CType(resources.GetObject("radioWeek6.Size"), System.Drawing.Size)
        Me.radioWeek6.TabIndex = CType(resources.GetObject("radioWeek6.TabIndex"), Integer)
        Me.radioWeek6.Text = resources.GetString("radioWeek6.Text")
        Me.radioWeek6.TextAlign = CType(resources.GetObject("radioWeek6.TextAlign"), System.Drawing.ContentAlignment)
        Me.radioWeek6.Visible = CType(resources.GetObject("radioWeek6.Visible"), Boolean)
        '
        'radioWeek5
        '
        Me.radioWeek5.AccessibleDescription = resources.GetString("radioWeek5.AccessibleDescription")
        Me.radioWeek5.AccessibleName = resources.GetString("radioWeek5.AccessibleName")
        Me.radioWeek5.Anchor = CType(resources.GetObject("radioWeek5.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.radioWeek5.Appearance = CType(resources.GetObject("radioWeek5.Appearance"), System.Windows.Forms.Appearance)
        Me.radioWeek5.BackgroundImage = CType(resources.GetObject("radioWeek5.BackgroundImage"), System.Drawing.Image)
        Me.radioWeek5.CheckAlign = CType(resources.GetObject("radioWeek5.CheckAlign"), System.Drawing.ContentAlignment)
        Me.radioWeek5.Dock = CType(resources.GetObject("radioWeek5.Dock"), System.Windows.Forms.DockStyle)
        Me.radioWeek5.Enabled = CType(resources.GetObject("radioWeek5.Enabled"), Boolean)
        Me.radioWeek5.FlatStyle = CType(resources.GetObject("radioWeek5.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.radioWeek5.Font = CType(resources.GetObject("radioWeek5.Font"), System.Drawing.Font)
        Me.radioWeek5.Image = CType(resources.GetObject("radioWeek5.Image"), System.Drawing.Image)
        Me.radioWeek5.ImageAlign = CType(resources.GetObject("radioWeek5.ImageAlign"), System.Drawing.ContentAlignment)
        Me.radioWeek5.ImageIndex = CType(resources.GetObject("radioWeek5.ImageIndex"), Integer)
        Me.radioWeek5.ImeMode = CType(resources.GetObject("radioWeek5.ImeMode"), System.Windows.Forms.ImeMode)
        Me.radioWeek5.Location = CType(resources.GetObject("radioWeek5.Location"), System.Drawing.Point)
        Me.radioWeek5.Name = "radioWeek5"
        Me.radioWeek5.RightToLeft = CType(resources.GetObject("radioWeek5.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.radioWeek5.Size = CType(resources.GetObject("radioWeek5.Size"), System.Drawing.Size)
        Me.radioWeek5.TabIndex = CType(resources.GetObject("radioWeek5.TabIndex"), Integer)
        Me.radioWeek5.Text = resources.GetString("radioWeek5.Text")
        Me.radioWeek5.TextAlign = CType(resources.GetObject("radioWeek5.TextAlign"), System.Drawing.ContentAlignment)
        Me.radioWeek5.Visible = CType(resources.GetObject("radioWeek5.Visible"), Boolean)
        '
        'radioWeek4
        '
        Me.radioWeek4.AccessibleDescription = resources.GetString("radioWeek4.AccessibleDescription")
        Me.radioWeek4.AccessibleName = resources.GetString("radioWeek4.AccessibleName")
        Me.radioWeek4.Anchor = CType(resources.GetObject("radioWeek4.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.radioWeek4.Appearance = CType(resources.GetObject("radioWeek4.Appearance"), System.Windows.Forms.Appearance)
        Me.radioWeek4.BackgroundImage = CType(resources.GetObject("radioWeek4.BackgroundImage"), System.Drawing.Image)
        Me.radioWeek4.CheckAlign = CType(resources.GetObject("radioWeek4.CheckAlign"), System.Drawing.ContentAlignment)
        Me.radioWeek4.Dock = CType(resources.GetObject("radioWeek4.Dock"), System.Windows.Forms.DockStyle)
        Me.radioWeek4.Enabled = CType(resources.GetObject("radioWeek4.Enabled"), Boolean)
        Me.radioWeek4.FlatStyle = CType(resources.GetObject("radioWeek4.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.radioWeek4.Font = CType(resources.GetObject("radioWeek4.Font"), System.Drawing.Font)
        Me.radioWeek4.Image = CType(resources.GetObject("radioWeek4.Image"), System.Drawing.Image)
        Me.radioWeek4.ImageAlign = CType(resources.GetObject("radioWeek4.ImageAlign"), System.Drawing.ContentAlignment)
        Me.radioWeek4.ImageIndex = CType(resources.GetObject("radioWeek4.ImageIndex"), Integer)
        Me.radioWeek4.ImeMode = CType(resources.GetObject("radioWeek4.ImeMode"), System.Windows.Forms.ImeMode)
        Me.radioWeek4.Location = CType(resources.GetObject("radioWeek4.Location"), System.Drawing.Point)
        Me.radioWeek4.Name = "radioWeek4"
        Me.radioWeek4.RightToLeft = CType(resources.GetObject("radioWeek4.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.radioWeek4.Size = CType(resources.GetObject("radioWeek4.Size"), System.Drawing.Size)
        Me.radioWeek4.TabIndex = CType(resources.GetObject("radioWeek4.TabIndex"), Integer)
        Me.radioWeek4.Text = resources.GetString("radioWeek4.Text")
        Me.radioWeek4.TextAlign = CType(resources.GetObject("radioWeek4.TextAlign"), System.Drawing.ContentAlignment)
        Me.radioWeek4.Visible = CType(resources.GetObject("radioWeek4.Visible"), Boolean)
        '
        'radioWeek3
        '
        Me.radioWeek3.AccessibleDescription = resources.GetString("radioWeek3.AccessibleDescription")
        Me.radioWeek3.AccessibleName = resources.GetString("radioWeek3.AccessibleName")
        Me.radioWeek3.Anchor = CType(resources.GetObject("radioWeek3.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.radioWeek3.Appearance = CType(resources.GetObject("radioWeek3.Appearance"), System.Windows.Forms.Appearance)
        Me.radioWeek3.BackgroundImage = CType(resources.GetObject("radioWeek3.BackgroundImage"), System.Drawing.Image)
        Me.radioWeek3.CheckAlign = CType(resources.GetObject("radioWeek3.CheckAlign"), System.Drawing.ContentAlignment)
        Me.radioWeek3.Dock = CType(resources.GetObject("radioWeek3.Dock"), System.Windows.Forms.DockStyle)
        Me.radioWeek3.Enabled = CType(resources.GetObject("radioWeek3.Enabled"), Boolean)
        Me.radioWeek3.FlatStyle = CType(resources.GetObject("radioWeek3.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.radioWeek3.Font = CType(resources.GetObject("radioWeek3.Font"), System.Drawing.Font)
        Me.radioWeek3.Image = CType(resources.GetObject("radioWeek3.Image"), System.Drawing.Image)
        Me.radioWeek3.ImageAlign = CType(resources.GetObject("radioWeek3.ImageAlign"), System.Drawing.ContentAlignment)
        Me.radioWeek3.ImageIndex = CType(resources.GetObject("radioWeek3.ImageIndex"), Integer)
        Me.radioWeek3.ImeMode = CType(resources.GetObject("radioWeek3.ImeMode"), System.Windows.Forms.ImeMode)
        Me.radioWeek3.Location = CType(resources.GetObject("radioWeek3.Location"), System.Drawing.Point)
        Me.radioWeek3.Name = "radioWeek3"
        Me.radioWeek3.RightToLeft = CType(resources.GetObject("radioWeek3.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.radioWeek3.Size = CType(resources.GetObject("radioWeek3.Size"), System.Drawing.Size)
        Me.radioWeek3.TabIndex = CType(resources.GetObject("radioWeek3.TabIndex"), Integer)
        Me.radioWeek3.Text = resources.GetString("radioWeek3.Text")
        Me.radioWeek3.TextAlign = CType(resources.GetObject("radioWeek3.TextAlign"), System.Drawing.ContentAlignment)
        Me.radioWeek3.Visible = CType(resources.GetObject("radioWeek3.Visible"), Boolean)
        '
        'radioWeek2
        '
        Me.radioWeek2.AccessibleDescription = resources.GetString("radioWeek2.AccessibleDescription")
        Me.radioWeek2.AccessibleName = resources.GetString("radioWeek2.AccessibleName")
        Me.radioWeek2.Anchor = CType(resources.GetObject("radioWeek2.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.radioWeek2.Appearance = CType(resources.GetObject("radioWeek2.Appearance"), System.Windows.Forms.Appearance)
        Me.radioWeek2.BackgroundImage = CType(resources.GetObject("radioWeek2.BackgroundImage"), System.Drawing.Image)
        Me.radioWeek2.CheckAlign = CType(resources.GetObject("radioWeek2.CheckAlign"), System.Drawing.ContentAlignment)
        Me.radioWeek2.Dock = CType(resources.GetObject("radioWeek2.Dock"), System.Windows.Forms.DockStyle)
        Me.radioWeek2.Enabled = CType(resources.GetObject("radioWeek2.Enabled"), Boolean)
        Me.radioWeek2.FlatStyle = CType(resources.GetObject("radioWeek2.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.radioWeek2.Font = CType(resources.GetObject("radioWeek2.Font"), System.Drawing.Font)
        Me.radioWeek2.Image = CType(resources.GetObject("radioWeek2.Image"), System.Drawing.Image)
        Me.radioWeek2.ImageAlign = CType(resources.GetObject("radioWeek2.ImageAlign"), System.Drawing.ContentAlignment)
        Me.radioWeek2.ImageIndex = CType(resources.GetObject("radioWeek2.ImageIndex"), Integer)
        Me.radioWeek2.ImeMode = CType(resources.GetObject("radioWeek2.ImeMode"), System.Windows.Forms.ImeMode)
        Me.radioWeek2.Location = CType(resources.GetObject("radioWeek2.Location"), System.Drawing.Point)
        Me.radioWeek2.Name = "radioWeek2"
        Me.radioWeek2.RightToLeft = CType(resources.GetObject("radioWeek2.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.radioWeek2.Size = CType(resources.GetObject("radioWeek2.Size"), System.Drawing.Size)
        Me.radioWeek2.TabIndex = CType(resources.GetObject("radioWeek2.TabIndex"), Integer)
        Me.radioWeek2.Text = resources.GetString("radioWeek2.Text")
        Me.radioWeek2.TextAlign = CType(resources.GetObject("radioWeek2.TextAlign"), System.Drawing.ContentAlignment)
        Me.radioWeek2.Visible = CType(resources.GetObject("radioWeek2.Visible"), Boolean)
        '
        'radioWeek1
        '
        Me.radioWeek1.AccessibleDescription = resources.GetString("radioWeek1.AccessibleDescription")
        Me.radioWeek1.AccessibleName = resources.GetString("radioWeek1.AccessibleName")
        Me.radioWeek1.Anchor = CType(resources.GetObject("radioWeek1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.radioWeek1.Appearance = CType(resources.GetObject("radioWeek1.Appearance"), System.Windows.Forms.Appearance)
        Me.radioWeek1.BackgroundImage = CType(resources.GetObject("radioWeek1.BackgroundImage"), System.Drawing.Image)
        Me.radioWeek1.CheckAlign = CType(resources.GetObject("radioWeek1.CheckAlign"), System.Drawing.ContentAlignment)
        Me.radioWeek1.Dock = CType(resources.GetObject("radioWeek1.Dock"), System.Windows.Forms.DockStyle)
        Me.radioWeek1.Enabled = CType(resources.GetObject("radioWeek1.Enabled"), Boolean)
        Me.radioWeek1.FlatStyle = CType(resources.GetObject("radioWeek1.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.radioWeek1.Font = CType(resources.GetObject("radioWeek1.Font"), System.Drawing.Font)
        Me.radioWeek1.Image = CType(resources.GetObject("radioWeek1.Image"), System.Drawing.Image)
        Me.radioWeek1.ImageAlign = CType(resources.GetObject("radioWeek1.ImageAlign"), System.Drawing.ContentAlignment)
        Me.radioWeek1.ImageIndex = CType(resources.GetObject("radioWeek1.ImageIndex"), Integer)
        Me.radioWeek1.ImeMode = CType(resources.GetObject("radioWeek1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.radioWeek1.Location = CType(resources.GetObject("radioWeek1.Location"), System.Drawing.Point)
        Me.radioWeek1.Name = "radioWeek1"
        Me.radioWeek1.RightToLeft = CType(resources.GetObject("radioWeek1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.radioWeek1.Size = CType(resources.GetObject("radioWeek1.Size"), System.Drawing.Size)
        Me.radioWeek1.TabIndex = CType(resources.GetObject("radioWeek1.TabIndex"), Integer)
        Me.radioWeek1.Text = resources.GetString("radioWeek1.Text")
        Me.radioWeek1.TextAlign = CType(resources.GetObject("radioWeek1.TextAlign"), System.Drawing.ContentAlignment)
        Me.radioWeek1.Visible = CType(resources.GetObject("radioWeek1.Visible"), Boolean)
        '
        'btnOK
        '
        Me.btnOK.AccessibleDescription = resources.GetString("btnOK.AccessibleDescription")
        Me.btnOK.AccessibleName = resources.GetString("btnOK.AccessibleName")
        Me.btnOK.Anchor = CType(resources.GetObject("btnOK.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.btnOK.BackgroundImage = CType(resources.GetObject("btnOK.BackgroundImage"), System.Drawing.Image)
        Me.btnOK.Dock = CType(resources.GetObject("btnOK.Dock"), System.Windows.Forms.DockStyle)
        Me.btnOK.Enabled = CType(resources.GetObject("btnOK.Enabled"), Boolean)
        Me.btnOK.FlatStyle = CType(resources.GetObject("btnOK.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.btnOK.Font = CType(resources.GetObject("btnOK.Font"), System.Drawing.Font)
        Me.btnOK.Image = CType(resources.GetObject("btnOK.Image"), System.Drawing.Image)
        Me.btnOK.ImageAlign = CType(resources.GetObject("btnOK.ImageAlign"), System.Drawing.ContentAlignment)
        Me.btnOK.ImageIndex = CType(resources.GetObject("btnOK.ImageIndex"), Integer)
        Me.btnOK.ImeMode = CType(resources.GetObject("btnOK.ImeMode"), System.Windows.Forms.ImeMode)
        Me.btnOK.Location = CType(resources.GetObject("btnOK.Location"), System.Drawing.Point)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.RightToLeft = CType(resources.GetObject("btnOK.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.btnOK.Size = CType(resources.GetObject("btnOK.Size"), System.Drawing.Size)
        Me.btnOK.TabIndex = CType(resources.GetObject("btnOK.TabIndex"), Integer)
        Me.btnOK.Text = resources.GetString("btnOK.Text")
        Me.btnOK.TextAlign = CType(resources.GetObject("btnOK.TextAlign"), System.Drawing.ContentAlignment)
        Me.btnOK.Visible = CType(resources.GetObject("btnOK.Visible"), Boolean)
        '
        'btnCancel
        '
        Me.btnCancel.AccessibleDescription = resources.GetString("btnCancel.AccessibleDescription")
        Me.btnCancel.AccessibleName = resources.GetString("btnCancel.AccessibleName")
        Me.btnCancel.Anchor = CType(resources.GetObject("btnCancel.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.BackgroundImage = CType(resources.GetObject("btnCancel.BackgroundImage"), System.Drawing.Image)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Dock = CType(resources.GetObject("btnCancel.Dock"), System.Windows.Forms.DockStyle)
        Me.btnCancel.Enabled = CType(resources.GetObject("btnCancel.Enabled"), Boolean)
        Me.btnCancel.FlatStyle = CType(resources.GetObject("btnCancel.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.btnCancel.Font = CType(resources.GetObject("btnCancel.Font"), System.Drawing.Font)
        Me.btnCancel.Image = CType(resources.GetObject("btnCancel.Image"), System.Drawing.Image)
        Me.btnCancel.ImageAlign = CType(resources.GetObject("btnCancel.ImageAlign"), System.Drawing.ContentAlignment)
        Me.btnCancel.ImageIndex = CType(resources.GetObject("btnCancel.ImageIndex"), Integer)
        Me.btnCancel.ImeMode = CType(resources.GetObject("btnCancel.ImeMode"), System.Windows.Forms.ImeMode)
        Me.btnCancel.Location = CType(resources.GetObject("btnCancel.Location"), System.Drawing.Point)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.RightToLeft = CType(resources.GetObject("btnCancel.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.btnCancel.Size = CType(resources.GetObject("btnCancel.Size"), System.Drawing.Size)
        Me.btnCancel.TabIndex = CType(resources.GetObject("btnCancel.TabIndex"), Integer)
        Me.btnCancel.Text = resources.GetString("btnCancel.Text")
        Me.btnCancel.TextAlign = CType(resources.GetObject("btnCancel.TextAlign"), System.Drawing.ContentAlignment)
        Me.btnCancel.Visible = CType(resources.GetObject("btnCancel.Visible"), Boolean)
        '
        'frmNpConfig
        '
        Me.AccessibleDescription = resources.GetString("$this.AccessibleDescription")
        Me.AccessibleName = resources.GetString("$this.AccessibleName")
        Me.AutoScaleBaseSize = CType(resources.GetObject("$this.AutoScaleBaseSize"), System.Drawing.Size)
        Me.AutoScroll = CType(resources.GetObject("$this.AutoScroll"), Boolean)
        Me.AutoScrollMargin = CType(resources.GetObject("$this.AutoScrollMargin"), System.Drawing.Size)
        Me.AutoScrollMinSize = CType(resources.GetObject("$this.AutoScrollMinSize"), System.Drawing.Size)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = CType(resources.GetObject("$this.ClientSize"), System.Drawing.Size)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.TabControl1)
        Me.Enabled = CType(resources.GetObject("$this.Enabled"), Boolean)
        Me.Font = CType(resources.GetObject("$this.Font"), System.Drawing.Font)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.ImeMode = CType(resources.GetObject("$this.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Location = CType(resources.GetObject("$this.Location"), System.Drawing.Point)
        Me.MaximizeBox = False
        Me.MaximumSize = CType(resources.GetObject("$this.MaximumSize"), System.Drawing.Size)
        Me.MinimizeBox = False
        Me.MinimumSize = CType(resources.GetObject("$this.MinimumSize"), System.Drawing.Size)
        Me.Name = "frmNpConfig"
        Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ShowInTaskbar = False
        Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
        Me.Text = resources.GetString("$this.Text")
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.grpGraphStartup.ResumeLayout(False)
        Me.grpPageStartup.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.grpWeek.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
