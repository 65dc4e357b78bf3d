Partial Class frmCombBpNp
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmCombBpNp))
        Me.PictBoxIHW7.Anchor = CType(resources.GetObject("PictBoxIHW7.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.PictBoxIHW7.BackgroundImage = CType(resources.GetObject("PictBoxIHW7.BackgroundImage"), System.Drawing.Image)
        Me.PictBoxIHW7.Dock = CType(resources.GetObject("PictBoxIHW7.Dock"), System.Windows.Forms.DockStyle)
        Me.PictBoxIHW7.Enabled = CType(resources.GetObject("PictBoxIHW7.Enabled"), Boolean)
        Me.PictBoxIHW7.Font = CType(resources.GetObject("PictBoxIHW7.Font"), System.Drawing.Font)
        Me.PictBoxIHW7.Image = CType(resources.GetObject("PictBoxIHW7.Image"), System.Drawing.Image)
        Me.PictBoxIHW7.ImeMode = CType(resources.GetObject("PictBoxIHW7.ImeMode"), System.Windows.Forms.ImeMode)
        Me.PictBoxIHW7.Location = CType(resources.GetObject("PictBoxIHW7.Location"), System.Drawing.Point)
        Me.PictBoxIHW7.Name = "PictBoxIHW7"
        Me.PictBoxIHW7.RightToLeft = CType(resources.GetObject("PictBoxIHW7.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.PictBoxIHW7.Size = CType(resources.GetObject("PictBoxIHW7.Size"), System.Drawing.Size)
        Me.PictBoxIHW7.SizeMode = CType(resources.GetObject("PictBoxIHW7.SizeMode"), System.Windows.Forms.PictureBoxSizeMode)
        Me.PictBoxIHW7.TabIndex = CType(resources.GetObject("PictBoxIHW7.TabIndex"), Integer)
        Me.PictBoxIHW7.TabStop = False
        Me.PictBoxIHW7.Text = resources.GetString("PictBoxIHW7.Text")
        Me.ToolTip1.SetToolTip(Me.PictBoxIHW7, resources.GetString("PictBoxIHW7.ToolTip"))
        Me.PictBoxIHW7.Visible = CType(resources.GetObject("PictBoxIHW7.Visible"), Boolean)
        '
        'ToolTip1
        '
        Me.ToolTip1.AutoPopDelay = 30000
        Me.ToolTip1.InitialDelay = 500
        Me.ToolTip1.ReshowDelay = 100
        '
        'PictBoxIHM1
        '
        Me.PictBoxIHM1.AccessibleDescription = resources.GetString("PictBoxIHM1.AccessibleDescription")
        Me.PictBoxIHM1.AccessibleName = resources.GetString("PictBoxIHM1.AccessibleName")
        Me.PictBoxIHM1.Anchor = CType(resources.GetObject("PictBoxIHM1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.PictBoxIHM1.BackgroundImage = CType(resources.GetObject("PictBoxIHM1.BackgroundImage"), System.Drawing.Image)
        Me.PictBoxIHM1.Dock = CType(resources.GetObject("PictBoxIHM1.Dock"), System.Windows.Forms.DockStyle)
        Me.PictBoxIHM1.Enabled = CType(resources.GetObject("PictBoxIHM1.Enabled"), Boolean)
        Me.PictBoxIHM1.Font = CType(resources.GetObject("PictBoxIHM1.Font"), System.Drawing.Font)
        Me.PictBoxIHM1.Image = CType(resources.GetObject("PictBoxIHM1.Image"), System.Drawing.Image)
        Me.PictBoxIHM1.ImeMode = CType(resources.GetObject("PictBoxIHM1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.PictBoxIHM1.Location = CType(resources.GetObject("PictBoxIHM1.Location"), System.Drawing.Point)
        Me.PictBoxIHM1.Name = "PictBoxIHM1"
        Me.PictBoxIHM1.RightToLeft = CType(resources.GetObject("PictBoxIHM1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.PictBoxIHM1.Size = CType(resources.GetObject("PictBoxIHM1.Size"), System.Drawing.Size)
        Me.PictBoxIHM1.SizeMode = CType(resources.GetObject("PictBoxIHM1.SizeMode"), System.Windows.Forms.PictureBoxSizeMode)
        Me.PictBoxIHM1.TabIndex = CType(resources.GetObject("PictBoxIHM1.TabIndex"), Integer)
        Me.PictBoxIHM1.TabStop = False
        Me.PictBoxIHM1.Text = resources.GetString("PictBoxIHM1.Text")
        Me.ToolTip1.SetToolTip(Me.PictBoxIHM1, resources.GetString("PictBoxIHM1.ToolTip"))
        Me.PictBoxIHM1.Visible = CType(resources.GetObject("PictBoxIHM1.Visible"), Boolean)
        '
        'PictBoxIHM31
        '
        Me.PictBoxIHM31.AccessibleDescription = resources.GetString("PictBoxIHM31.AccessibleDescription")
        Me.PictBoxIHM31.AccessibleName = resources.GetString("PictBoxIHM31.AccessibleName")
        Me.PictBoxIHM31.Anchor = CType(resources.GetObject("PictBoxIHM31.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.PictBoxIHM31.BackgroundImage = CType(resources.GetObject("PictBoxIHM31.BackgroundImage"), System.Drawing.Image)
        Me.PictBoxIHM31.Dock = CType(resources.GetObject("PictBoxIHM31.Dock"), System.Windows.Forms.DockStyle)
        Me.PictBoxIHM31.Enabled = CType(resources.GetObject("PictBoxIHM31.Enabled"), Boolean)
        Me.PictBoxIHM31.Font = CType(resources.GetObject("PictBoxIHM31.Font"), System.Drawing.Font)
        Me.PictBoxIHM31.Image = CType(resources.GetObject("PictBoxIHM31.Image"), System.Drawing.Image)
        Me.PictBoxIHM31.ImeMode = CType(resources.GetObject("PictBoxIHM31.ImeMode"), System.Windows.Forms.ImeMode)
        Me.PictBoxIHM31.Location = CType(resources.GetObject("PictBoxIHM31.Location"), System.Drawing.Point)
        Me.PictBoxIHM31.Name = "PictBoxIHM31"
        Me.PictBoxIHM31.RightToLeft = CType(resources.GetObject("PictBoxIHM31.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.PictBoxIHM31.Size = CType(resources.GetObject("PictBoxIHM31.Size"), System.Drawing.Size)
        Me.PictBoxIHM31.SizeMode = CType(resources.GetObject("PictBoxIHM31.SizeMode"), System.Windows.Forms.PictureBoxSizeMode)
        Me.PictBoxIHM31.TabIndex = CType(resources.GetObject("PictBoxIHM31.TabIndex"), Integer)
        Me.PictBoxIHM31.TabStop = False
        Me.PictBoxIHM31.Text = resources.GetString("PictBoxIHM31.Text")
        Me.ToolTip1.SetToolTip(Me.PictBoxIHM31, resources.GetString("PictBoxIHM31.ToolTip"))
        Me.PictBoxIHM31.Visible = CType(resources.GetObject("PictBoxIHM31.Visible"), Boolean)
        '
        'PictBoxIHM2
        '
        Me.PictBoxIHM2.AccessibleDescription = resources.GetString("PictBoxIHM2.AccessibleDescription")
        Me.PictBoxIHM2.AccessibleName = resources.GetString("PictBoxIHM2.AccessibleName")
        Me.PictBoxIHM2.Anchor = CType(resources.GetObject("PictBoxIHM2.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.PictBoxIHM2.BackgroundImage = CType(resources.GetObject("PictBoxIHM2.BackgroundImage"), System.Drawing.Image)
        Me.PictBoxIHM2.Dock = CType(resources.GetObject("PictBoxIHM2.Dock"), System.Windows.Forms.DockStyle)
        Me.PictBoxIHM2.Enabled = CType(resources.GetObject("PictBoxIHM2.Enabled"), Boolean)
        Me.PictBoxIHM2.Font = CType(resources.GetObject("PictBoxIHM2.Font"), System.Drawing.Font)
        Me.PictBoxIHM2.Image = CType(resources.GetObject("PictBoxIHM2.Image"), System.Drawing.Image)
        Me.PictBoxIHM2.ImeMode = CType(resources.GetObject("PictBoxIHM2.ImeMode"), System.Windows.Forms.ImeMode)
        Me.PictBoxIHM2.Location = CType(resources.GetObject("PictBoxIHM2.Location"), System.Drawing.Point)
        Me.PictBoxIHM2.Name = "PictBoxIHM2"
        Me.PictBoxIHM2.RightToLeft = CType(resources.GetObject("PictBoxIHM2.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.PictBoxIHM2.Size = CType(resources.GetObject("PictBoxIHM2.Size"), System.Drawing.Size)
        Me.PictBoxIHM2.SizeMode = CType(resources.GetObject("PictBoxIHM2.SizeMode"), System.Windows.Forms.PictureBoxSizeMode)
        Me.PictBoxIHM2.TabIndex = CType(resources.GetObject("PictBoxIHM2.TabIndex"), Integer)
        Me.PictBoxIHM2.TabStop = False
        Me.PictBoxIHM2.Text = resources.GetString("PictBoxIHM2.Text")
        Me.ToolTip1.SetToolTip(Me.PictBoxIHM2, resources.GetString("PictBoxIHM2.ToolTip"))
        Me.PictBoxIHM2.Visible = CType(resources.GetObject("PictBoxIHM2.Visible"), Boolean)
        '
        'PictBoxIHM3
        '
        Me.PictBoxIHM3.AccessibleDescription = resources.GetString("PictBoxIHM3.AccessibleDescription")
        Me.PictBoxIHM3.AccessibleName = resources.GetString("PictBoxIHM3.AccessibleName")
        Me.PictBoxIHM3.Anchor = CType(resources.GetObject("PictBoxIHM3.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.PictBoxIHM3.BackgroundImage = CType(resources.GetObject("PictBoxIHM3.BackgroundImage"), System.Drawing.Image)
        Me.PictBoxIHM3.Dock = CType(resources.GetObject("PictBoxIHM3.Dock"), System.Windows.Forms.DockStyle)
        Me.PictBoxIHM3.Enabled = CType(resources.GetObject("PictBoxIHM3.Enabled"), Boolean)
        Me.PictBoxIHM3.Font = CType(resources.GetObject("PictBoxIHM3.Font"), System.Drawing.Font)
        Me.PictBoxIHM3.Image = CType(resources.GetObject("PictBoxIHM3.Image"), System.Drawing.Image)
        Me.PictBoxIHM3.ImeMode = CType(resources.GetObject("PictBoxIHM3.ImeMode"), System.Windows.Forms.ImeMode)
        Me.PictBoxIHM3.Location = CType(resources.GetObject("PictBoxIHM3.Location"), System.Drawing.Point)
        Me.PictBoxIHM3.Name = "PictBoxIHM3"
        Me.PictBoxIHM3.RightToLeft = CType(resources.GetObject("PictBoxIHM3.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.PictBoxIHM3.Size = CType(resources.GetObject("PictBoxIHM3.Size"), System.Drawing.Size)
        Me.PictBoxIHM3.SizeMode = CType(resources.GetObject("PictBoxIHM3.SizeMode"), System.Windows.Forms.PictureBoxSizeMode)
        Me.PictBoxIHM3.TabIndex = CType(resources.GetObject("PictBoxIHM3.TabIndex"), Integer)
        Me.PictBoxIHM3.TabStop = False
        Me.PictBoxIHM3.Text = resources.GetString("PictBoxIHM3.Text")
        Me.ToolTip1.SetToolTip(Me.PictBoxIHM3, resources.GetString("PictBoxIHM3.ToolTip"))
        Me.PictBoxIHM3.Visible = CType(resources.GetObject("PictBoxIHM3.Visible"), Boolean)
        '
        'PictBoxIHM4
        '
        Me.PictBoxIHM4.AccessibleDescription = resources.GetString("PictBoxIHM4.AccessibleDescription")
        Me.PictBoxIHM4.AccessibleName = resources.GetString("PictBoxIHM4.AccessibleName")
        Me.PictBoxIHM4.Anchor = CType(resources.GetObject("PictBoxIHM4.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.PictBoxIHM4.BackgroundImage = CType(resources.GetObject("PictBoxIHM4.BackgroundImage"), System.Drawing.Image)
        Me.PictBoxIHM4.Dock = CType(resources.GetObject("PictBoxIHM4.Dock"), System.Windows.Forms.DockStyle)
        Me.PictBoxIHM4.Enabled = CType(resources.GetObject("PictBoxIHM4.Enabled"), Boolean)
        Me.PictBoxIHM4.Font = CType(resources.GetObject("PictBoxIHM4.Font"), System.Drawing.Font)
        Me.PictBoxIHM4.Image = CType(resources.GetObject("PictBoxIHM4.Image"), System.Drawing.Image)
        Me.PictBoxIHM4.ImeMode = CType(resources.GetObject("PictBoxIHM4.ImeMode"), System.Windows.Forms.ImeMode)
        Me.PictBoxIHM4.Location = CType(resources.GetObject("PictBoxIHM4.Location"), System.Drawing.Point)
        Me.PictBoxIHM4.Name = "PictBoxIHM4"
        Me.PictBoxIHM4.RightToLeft = CType(resources.GetObject("PictBoxIHM4.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.PictBoxIHM4.Size = CType(resources.GetObject("PictBoxIHM4.Size"), System.Drawing.Size)
        Me.PictBoxIHM4.SizeMode = CType(resources.GetObject("PictBoxIHM4.SizeMode"), System.Windows.Forms.PictureBoxSizeMode)
        Me.PictBoxIHM4.TabIndex = CType(resources.GetObject("PictBoxIHM4.TabIndex"), Integer)
        Me.PictBoxIHM4.TabStop = False
        Me.PictBoxIHM4.Text = resources.GetString("PictBoxIHM4.Text")
        Me.ToolTip1.SetToolTip(Me.PictBoxIHM4, resources.GetString("PictBoxIHM4.ToolTip"))
        Me.PictBoxIHM4.Visible = CType(resources.GetObject("PictBoxIHM4.Visible"), Boolean)
        '
        'PictBoxIHM5
        '
        Me.PictBoxIHM5.AccessibleDescription = resources.GetString("PictBoxIHM5.AccessibleDescription")
        Me.PictBoxIHM5.AccessibleName = resources.GetString("PictBoxIHM5.AccessibleName")
        Me.PictBoxIHM5.Anchor = CType(resources.GetObject("PictBoxIHM5.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.PictBoxIHM5.BackgroundImage = CType(resources.GetObject("PictBoxIHM5.BackgroundImage"), System.Drawing.Image)
        Me.PictBoxIHM5.Dock = CType(resources.GetObject("PictBoxIHM5.Dock"), System.Windows.Forms.DockStyle)
        Me.PictBoxIHM5.Enabled = CType(resources.GetObject("PictBoxIHM5.Enabled"), Boolean)
        Me.PictBoxIHM5.Font = CType(resources.GetObject("PictBoxIHM5.Font"), System.Drawing.Font)
        Me.PictBoxIHM5.Image = CType(resources.GetObject("PictBoxIHM5.Image"), System.Drawing.Image)
        Me.PictBoxIHM5.ImeMode = CType(resources.GetObject("PictBoxIHM5.ImeMode"), System.Windows.Forms.ImeMode)
        Me.PictBoxIHM5.Location = CType(resources.GetObject("PictBoxIHM5.Location"), System.Drawing.Point)
        Me.PictBoxIHM5.Name = "PictBoxIHM5"
        Me.PictBoxIHM5.RightToLeft = CType(resources.GetObject("PictBoxIHM5.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.PictBoxIHM5.Size = CType(resources.GetObject("PictBoxIHM5.Size"), System.Drawing.Size)
        Me.PictBoxIHM5.SizeMode = CType(resources.GetObject("PictBoxIHM5.SizeMode"), System.Windows.Forms.PictureBoxSizeMode)
        Me.PictBoxIHM5.TabIndex = CType(resources.GetObject("PictBoxIHM5.TabIndex"), Integer)
        Me.PictBoxIHM5.TabStop = False
        Me.PictBoxIHM5.Text = resources.GetString("PictBoxIHM5.Text")
        Me.ToolTip1.SetToolTip(Me.PictBoxIHM5, resources.GetString("PictBoxIHM5.ToolTip"))
        Me.PictBoxIHM5.Visible = CType(resources.GetObject("PictBoxIHM5.Visible"), Boolean)
        '
        'PictBoxIHM6
        '
        Me.PictBoxIHM6.AccessibleDescription = resources.GetString("PictBoxIHM6.AccessibleDescription")
        Me.PictBoxIHM6.AccessibleName = resources.GetString("PictBoxIHM6.AccessibleName")
        Me.PictBoxIHM6.Anchor = CType(resources.GetObject("PictBoxIHM6.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.PictBoxIHM6.BackgroundImage = CType(resources.GetObject("PictBoxIHM6.BackgroundImage"), System.Drawing.Image)
        Me.PictBoxIHM6.Dock = CType(resources.GetObject("PictBoxIHM6.Dock"), System.Windows.Forms.DockStyle)
        Me.PictBoxIHM6.Enabled = CType(resources.GetObject("PictBoxIHM6.Enabled"), Boolean)
        Me.PictBoxIHM6.Font = CType(resources.GetObject("PictBoxIHM6.Font"), System.Drawing.Font)
        Me.PictBoxIHM6.Image = CType(resources.GetObject("PictBoxIHM6.Image"), System.Drawing.Image)
        Me.PictBoxIHM6.ImeMode = CType(resources.GetObject("PictBoxIHM6.ImeMode"), System.Windows.Forms.ImeMode)
        Me.PictBoxIHM6.Location = CType(resources.GetObject("PictBoxIHM6.Location"), System.Drawing.Point)
        Me.PictBoxIHM6.Name = "PictBoxIHM6"
        Me.PictBoxIHM6.RightToLeft = CType(resources.GetObject("PictBoxIHM6.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.PictBoxIHM6.Size = CType(resources.GetObject("PictBoxIHM6.Size"), System.Drawing.Size)
        Me.PictBoxIHM6.SizeMode = CType(resources.GetObject("PictBoxIHM6.SizeMode"), System.Windows.Forms.PictureBoxSizeMode)
        Me.PictBoxIHM6.TabIndex = CType(resources.GetObject("PictBoxIHM6.TabIndex"), Integer)
        Me.PictBoxIHM6.TabStop = False
        Me.PictBoxIHM6.Text = resources.GetString("PictBoxIHM6.Text")
        Me.ToolTip1.SetToolTip(Me.PictBoxIHM6, resources.GetString("PictBoxIHM6.ToolTip"))
        Me.PictBoxIHM6.Visible = CType(resources.GetObject("PictBoxIHM6.Visible"), Boolean)
        '
        'PictBoxIHM7
        '
        Me.PictBoxIHM7.AccessibleDescription = resources.GetString("PictBoxIHM7.AccessibleDescription")
        Me.PictBoxIHM7.AccessibleName = resources.GetString("PictBoxIHM7.AccessibleName")
        Me.PictBoxIHM7.Anchor = CType(resources.GetObject("PictBoxIHM7.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.PictBoxIHM7.BackgroundImage = CType(resources.GetObject("PictBoxIHM7.BackgroundImage"), System.Drawing.Image)
        Me.PictBoxIHM7.Dock = CType(resources.GetObject("PictBoxIHM7.Dock"), System.Windows.Forms.DockStyle)
        Me.PictBoxIHM7.Enabled = CType(resources.GetObject("PictBoxIHM7.Enabled"), Boolean)
        Me.PictBoxIHM7.Font = CType(resources.GetObject("PictBoxIHM7.Font"), System.Drawing.Font)
        Me.PictBoxIHM7.Image = CType(resources.GetObject("PictBoxIHM7.Image"), System.Drawing.Image)
        Me.PictBoxIHM7.ImeMode = CType(resources.GetObject("PictBoxIHM7.ImeMode"), System.Windows.Forms.ImeMode)
        Me.PictBoxIHM7.Location = CType(resources.GetObject("PictBoxIHM7.Location"), System.Drawing.Point)
        Me.PictBoxIHM7.Name = "PictBoxIHM7"
        Me.PictBoxIHM7.RightToLeft = CType(resources.GetObject("PictBoxIHM7.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.PictBoxIHM7.Size = CType(resources.GetObject("PictBoxIHM7.Size"), System.Drawing.Size)
        Me.PictBoxIHM7.SizeMode = CType(resources.GetObject("PictBoxIHM7.SizeMode"), System.Windows.Forms.PictureBoxSizeMode)
        Me.PictBoxIHM7.TabIndex = CType(resources.GetObject("PictBoxIHM7.TabIndex"), Integer)
        Me.PictBoxIHM7.TabStop = False
        Me.PictBoxIHM7.Text = resources.GetString("PictBoxIHM7.Text")
        Me.ToolTip1.SetToolTip(Me.PictBoxIHM7, resources.GetString("PictBoxIHM7.ToolTip"))
        Me.PictBoxIHM7.Visible = CType(resources.GetObject("PictBoxIHM7.Visible"), Boolean)
        '
        'PictBoxIHM8
        '
        Me.PictBoxIHM8.AccessibleDescription = resources.GetString("PictBoxIHM8.AccessibleDescription")
        Me.PictBoxIHM8.AccessibleName = resources.GetString("PictBoxIHM8.AccessibleName")
        Me.PictBoxIHM8.Anchor = CType(resources.GetObject("PictBoxIHM8.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.PictBoxIHM8.BackgroundImage = CType(resources.GetObject("PictBoxIHM8.BackgroundImage"), System.Drawing.Image)
        Me.PictBoxIHM8.Dock = CType(resources.GetObject("PictBoxIHM8.Dock"), System.Windows.Forms.DockStyle)
        Me.PictBoxIHM8.Enabled = CType(resources.GetObject("PictBoxIHM8.Enabled"), Boolean)
        Me.PictBoxIHM8.Font = CType(resources.GetObject("PictBoxIHM8.Font"), System.Drawing.Font)
        Me.PictBoxIHM8.Image = CType(resources.GetObject("PictBoxIHM8.Image"), System.Drawing.Image)
        Me.PictBoxIHM8.ImeMode = CType(resources.GetObject("PictBoxIHM8.ImeMode"), System.Windows.Forms.ImeMode)
        Me.PictBoxIHM8.Location = CType(resources.GetObject("PictBoxIHM8.Location"), System.Drawing.Point)
        Me.PictBoxIHM8.Name = "PictBoxIHM8"
        Me.PictBoxIHM8.RightToLeft = CType(resources.GetObject("PictBoxIHM8.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.PictBoxIHM8.Size = CType(resources.GetObject("PictBoxIHM8.Size"), System.Drawing.Size)
        Me.PictBoxIHM8.SizeMode = CType(resources.GetObject("PictBoxIHM8.SizeMode"), System.Windows.Forms.PictureBoxSizeMode)
        Me.PictBoxIHM8.TabIndex = CType(resources.GetObject("PictBoxIHM8.TabIndex"), Integer)
        Me.PictBoxIHM8.TabStop = False
        Me.PictBoxIHM8.Text = resources.GetString("PictBoxIHM8.Text")
        Me.ToolTip1.SetToolTip(Me.PictBoxIHM8, resources.GetString("PictBoxIHM8.ToolTip"))
        Me.PictBoxIHM8.Visible = CType(resources.GetObject("PictBoxIHM8.Visible"), Boolean)
        '
        'PictBoxIHM9
        '
        Me.PictBoxIHM9.AccessibleDescription = resources.GetString("PictBoxIHM9.AccessibleDescription")
        Me.PictBoxIHM9.AccessibleName = resources.GetString("PictBoxIHM9.AccessibleName")
        Me.PictBoxIHM9.Anchor = CType(resources.GetObject("PictBoxIHM9.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.PictBoxIHM9.BackgroundImage = CType(resources.GetObject("PictBoxIHM9.BackgroundImage"), System.Drawing.Image)
        Me.PictBoxIHM9.Dock = CType(resources.GetObject("PictBoxIHM9.Dock"), System.Windows.Forms.DockStyle)
        Me.PictBoxIHM9.Enabled = CType(resources.GetObject("PictBoxIHM9.Enabled"), Boolean)
        Me.PictBoxIHM9.Font = CType(resources.GetObject("PictBoxIHM9.Font"), System.Drawing.Font)
        Me.PictBoxIHM9.Image = CType(resources.GetObject("PictBoxIHM9.Image"), System.Drawing.Image)
        Me.PictBoxIHM9.ImeMode = CType(resources.GetObject("PictBoxIHM9.ImeMode"), System.Windows.Forms.ImeMode)
        Me.PictBoxIHM9.Location = CType(resources.GetObject("PictBoxIHM9.Location"), System.Drawing.Point)
        Me.PictBoxIHM9.Name = "PictBoxIHM9"
        Me.PictBoxIHM9.RightToLeft = CType(resources.GetObject("PictBoxIHM9.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.PictBoxIHM9.Size = CType(resources.GetObject("PictBoxIHM9.Size"), System.Drawing.Size)
        Me.PictBoxIHM9.SizeMode = CType(resources.GetObject("PictBoxIHM9.SizeMode"), System.Windows.Forms.PictureBoxSizeMode)
        Me.PictBoxIHM9.TabIndex = CType(resources.GetObject("PictBoxIHM9.TabIndex"), Integer)
        Me.PictBoxIHM9.TabStop = False
        Me.PictBoxIHM9.Text = resources.GetString("PictBoxIHM9.Text")
        Me.ToolTip1.SetToolTip(Me.PictBoxIHM9, resources.GetString("PictBoxIHM9.ToolTip"))
        Me.PictBoxIHM9.Visible = CType(resources.GetObject("PictBoxIHM9.Visible"), Boolean)
        '
        'PictBoxIHM10
        '
        Me.PictBoxIHM10.AccessibleDescription = resources.GetString("PictBoxIHM10.AccessibleDescription")
        Me.PictBoxIHM10.AccessibleName = resources.GetString("PictBoxIHM10.AccessibleName")
        Me.PictBoxIHM10.Anchor = CType(resources.GetObject("PictBoxIHM10.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.PictBoxIHM10.BackgroundImage = CType(resources.GetObject("PictBoxIHM10.BackgroundImage"), System.Drawing.Image)
        Me.PictBoxIHM10.Dock = CType(resources.GetObject("PictBoxIHM10.Dock"), System.Windows.Forms.DockStyle)
        Me.PictBoxIHM10.Enabled = CType(resources.GetObject("PictBoxIHM10.Enabled"), Boolean)
        Me.PictBoxIHM10.Font = CType(resources.GetObject("PictBoxIHM10.Font"), System.Drawing.Font)
        Me.PictBoxIHM10.Image = CType(resources.GetObject("PictBoxIHM10.Image"), System.Drawing.Image)
        Me.PictBoxIHM10.ImeMode = CType(resources.GetObject("PictBoxIHM10.ImeMode"), System.Windows.Forms.ImeMode)
        Me.PictBoxIHM10.Location = CType(resources.GetObject("PictBoxIHM10.Location"), System.Drawing.Point)
        Me.PictBoxIHM10.Name = "PictBoxIHM10"
        Me.PictBoxIHM10.RightToLeft = CType(resources.GetObject("PictBoxIHM10.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.PictBoxIHM10.Size = CType(resources.GetObject("PictBoxIHM10.Size"), System.Drawing.Size)
        Me.PictBoxIHM10.SizeMode = CType(resources.GetObject("PictBoxIHM10.SizeMode"), System.Windows.Forms.PictureBoxSizeMode)
        Me.PictBoxIHM10.TabIndex = CType(resources.GetObject("PictBoxIHM10.TabIndex"), Integer)
        Me.PictBoxIHM10.TabStop = False
        Me.PictBoxIHM10.Text = resources.GetString("PictBoxIHM10.Text")
        Me.ToolTip1.SetToolTip(Me.PictBoxIHM10, resources.GetString("PictBoxIHM10.ToolTip"))
        Me.PictBoxIHM10.Visible = CType(resources.GetObject("PictBoxIHM10.Visible"), Boolean)
        '
        'PictBoxIHM11
        '
        Me.PictBoxIHM11.AccessibleDescription = resources.GetString("PictBoxIHM11.AccessibleDescription")
        Me.PictBoxIHM11.AccessibleName = resources.GetString("PictBoxIHM11.AccessibleName")
        Me.PictBoxIHM11.Anchor = CType(resources.GetObject("PictBoxIHM11.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.PictBoxIHM11.BackgroundImage = CType(resources.GetObject("PictBoxIHM11.BackgroundImage"), System.Drawing.Image)
        Me.PictBoxIHM11.Dock = CType(resources.GetObject("PictBoxIHM11.Dock"), System.Windows.Forms.DockStyle)
        Me.PictBoxIHM11.Enabled = CType(resources.GetObject("PictBoxIHM11.Enabled"), Boolean)
        Me.PictBoxIHM11.Font = CType(resources.GetObject("PictBoxIHM11.Font"), System.Drawing.Font)
        Me.PictBoxIHM11.Image = CType(resources.GetObject("PictBoxIHM11.Image"), System.Drawing.Image)
        Me.PictBoxIHM11.ImeMode = CType(resources.GetObject("PictBoxIHM11.ImeMode"), System.Windows.Forms.ImeMode)
        Me.PictBoxIHM11.Location = CType(resources.GetObject("PictBoxIHM11.Location"), System.Drawing.Point)
        Me.PictBoxIHM11.Name = "PictBoxIHM11"
        Me.PictBoxIHM11.RightToLeft = CType(resources.GetObject("PictBoxIHM11.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.PictBoxIHM11.Size = CType(resources.GetObject("PictBoxIHM11.Size"), System.Drawing.Size)
        Me.PictBoxIHM11.SizeMode = CType(resources.GetObject("PictBoxIHM11.SizeMode"), System.Windows.Forms.PictureBoxSizeMode)
        Me.PictBoxIHM11.TabIndex = CType(resources.GetObject("PictBoxIHM11.TabIndex"), Integer)
        Me.PictBoxIHM11.TabStop = False
        Me.PictBoxIHM11.Text = resources.GetString("PictBoxIHM11.Text")
        Me.ToolTip1.SetToolTip(Me.PictBoxIHM11, resources.GetString("PictBoxIHM11.ToolTip"))
        Me.PictBoxIHM11.Visible = CType(resources.GetObject("PictBoxIHM11.Visible"), Boolean)
        '
        'PictBoxIHM12
        '
        Me.PictBoxIHM12.AccessibleDescription = resources.GetString("PictBoxIHM12.AccessibleDescription")
        Me.PictBoxIHM12.AccessibleName = resources.GetString("PictBoxIHM12.AccessibleName")
        Me.PictBoxIHM12.Anchor = CType(resources.GetObject("PictBoxIHM12.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.PictBoxIHM12.BackgroundImage = CType(resources.GetObject("PictBoxIHM12.BackgroundImage"), System.Drawing.Image)
        Me.PictBoxIHM12.Dock = CType(resources.GetObject("PictBoxIHM12.Dock"), System.Windows.Forms.DockStyle)
        Me.PictBoxIHM12.Enabled = CType(resources.GetObject("PictBoxIHM12.Enabled"), Boolean)
        Me.PictBoxIHM12.Font = CType(resources.GetObject("PictBoxIHM12.Font"), System.Drawing.Font)
        Me.PictBoxIHM12.Image = CType(resources.GetObject("PictBoxIHM12.Image"), System.Drawing.Image)
        Me.PictBoxIHM12.ImeMode = CType(resources.GetObject("PictBoxIHM12.ImeMode"), System.Windows.Forms.ImeMode)
        Me.PictBoxIHM12.Location = CType(resources.GetObject("PictBoxIHM12.Location"), System.Drawing.Point)
        Me.PictBoxIHM12.Name = "PictBoxIHM12"
        Me.PictBoxIHM12.RightToLeft = CType(resources.GetObject("PictBoxIHM12.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.PictBoxIHM12.Size = CType(resources.GetObject("PictBoxIHM12.Size"), System.Drawing.Size)
        Me.PictBoxIHM12.SizeMode = CType(resources.GetObject("PictBoxIHM12.SizeMode"), System.Windows.Forms.PictureBoxSizeMode)
        Me.PictBoxIHM12.TabIndex = CType(resources.GetObject("PictBoxIHM12.TabIndex"), Integer)
        Me.PictBoxIHM12.TabStop = False
        Me.PictBoxIHM12.Text = resources.GetString("PictBoxIHM12.Text")
        Me.ToolTip1.SetToolTip(Me.PictBoxIHM12, resources.GetString("PictBoxIHM12.ToolTip"))
        Me.PictBoxIHM12.Visible = CType(resources.GetObject("PictBoxIHM12.Visible"), Boolean)
        '
        'PictBoxIHM13
        '
        Me.PictBoxIHM13.AccessibleDescription = resources.GetString("PictBoxIHM13.AccessibleDescription")
        Me.PictBoxIHM13.AccessibleName = resources.GetString("PictBoxIHM13.AccessibleName")
        Me.PictBoxIHM13.Anchor = CType(resources.GetObject("PictBoxIHM13.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.PictBoxIHM13.BackgroundImage = CType(resources.GetObject("PictBoxIHM13.BackgroundImage"), System.Drawing.Image)
        Me.PictBoxIHM13.Dock = CType(resources.GetObject("PictBoxIHM13.Dock"), System.Windows.Forms.DockStyle)
        Me.PictBoxIHM13.Enabled = CType(resources.GetObject("PictBoxIHM13.Enabled"), Boolean)
        Me.PictBoxIHM13.Font = CType(resources.GetObject("PictBoxIHM13.Font"), System.Drawing.Font)
        Me.PictBoxIHM13.Image = CType(resources.GetObject("PictBoxIHM13.Image"), System.Drawing.Image)
        Me.PictBoxIHM13.ImeMode = CType(resources.GetObject("PictBoxIHM13.ImeMode"), System.Windows.Forms.ImeMode)
        Me.PictBoxIHM13.Location = CType(resources.GetObject("PictBoxIHM13.Location"), System.Drawing.Point)
        Me.PictBoxIHM13.Name = "PictBoxIHM13"
        Me.PictBoxIHM13.RightToLeft = CType(resources.GetObject("PictBoxIHM13.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.PictBoxIHM13.Size = CType(resources.GetObject("PictBoxIHM13.Size"), System.Drawing.Size)
        Me.PictBoxIHM13.SizeMode = CType(resources.GetObject("PictBoxIHM13.SizeMode"), System.Windows.Forms.PictureBoxSizeMode)
        Me.PictBoxIHM13.TabIndex = CType(resources.GetObject("PictBoxIHM13.TabIndex"), Integer)
        Me.PictBoxIHM13.TabStop = False
        Me.PictBoxIHM13.Text = resources.GetString("PictBoxIHM13.Text")
        Me.ToolTip1.SetToolTip(Me.PictBoxIHM13, resources.GetString("PictBoxIHM13.ToolTip"))
        Me.PictBoxIHM13.Visible = CType(resources.GetObject("PictBoxIHM13.Visible"), Boolean)
        '
        'PictBoxIHM14
        '
        Me.PictBoxIHM14.AccessibleDescription = resources.GetString("PictBoxIHM14.AccessibleDescription")
        Me.PictBoxIHM14.AccessibleName = resources.GetString("PictBoxIHM14.AccessibleName")
        Me.PictBoxIHM14.Anchor = CType(resources.GetObject("PictBoxIHM14.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.PictBoxIHM14.BackgroundImage = CType(resources.GetObject("PictBoxIHM14.BackgroundImage"), System.Drawing.Image)
        Me.PictBoxIHM14.Dock = CType(resources.GetObject("PictBoxIHM14.Dock"), System.Windows.Forms.DockStyle)
        Me.PictBoxIHM14.Enabled = CType(resources.GetObject("PictBoxIHM14.Enabled"), Boolean)
        Me.PictBoxIHM14.Font = CType(resources.GetObject("PictBoxIHM14.Font"), System.Drawing.Font)
        Me.PictBoxIHM14.Image = CType(resources.GetObject("PictBoxIHM14.Image"), System.Drawing.Image)
        Me.PictBoxIHM14.ImeMode = CType(resources.GetObject("PictBoxIHM14.ImeMode"), System.Windows.Forms.ImeMode)
        Me.PictBoxIHM14.Location = CType(resources.GetObject("PictBoxIHM14.Location"), System.Drawing.Point)
        Me.PictBoxIHM14.Name = "PictBoxIHM14"
        Me.PictBoxIHM14.RightToLeft = CType(resources.GetObject("PictBoxIHM14.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.PictBoxIHM14.Size = CType(resources.GetObject("PictBoxIHM14.Size"), System.Drawing.Size)
        Me.PictBoxIHM14.SizeMode = CType(resources.GetObject("PictBoxIHM14.SizeMode"), System.Windows.Forms.PictureBoxSizeMode)
        Me.PictBoxIHM14.TabIndex = CType(resources.GetObject("PictBoxIHM14.TabIndex"), Integer)
        Me.PictBoxIHM14.TabStop = False
        Me.PictBoxIHM14.Text = resources.GetString("PictBoxIHM14.Text")
        Me.ToolTip1.SetToolTip(Me.PictBoxIHM14, resources.GetString("PictBoxIHM14.ToolTip"))
        Me.PictBoxIHM14.Visible = CType(resources.GetObject("PictBoxIHM14.Visible"), Boolean)
        '
        'PictBoxIHM15
        '
        Me.PictBoxIHM15.AccessibleDescription = resources.GetString("PictBoxIHM15.AccessibleDescription")
        Me.PictBoxIHM15.AccessibleName = resources.GetString("PictBoxIHM15.AccessibleName")
        Me.PictBoxIHM15.Anchor = CType(resources.GetObject("PictBoxIHM15.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.PictBoxIHM15.BackgroundImage = CType(resources.GetObject("PictBoxIHM15.BackgroundImage"), System.Drawing.Image)
        Me.PictBoxIHM15.Dock = CType(resources.GetObject("PictBoxIHM15.Dock"), System.Windows.Forms.DockStyle)
        Me.PictBoxIHM15.Enabled = CType(resources.GetObject("PictBoxIHM15.Enabled"), Boolean)
        Me.PictBoxIHM15.Font = CType(resources.GetObject("PictBoxIHM15.Font"), System.Drawing.Font)
        Me.PictBoxIHM15.Image = CType(resources.GetObject("PictBoxIHM15.Image"), System.Drawing.Image)
        Me.PictBoxIHM15.ImeMode = CType(resources.GetObject("PictBoxIHM15.ImeMode"), System.Windows.Forms.ImeMode)
        Me.PictBoxIHM15.Location = CType(resources.GetObject("PictBoxIHM15.Location"), System.Drawing.Point)
        Me.PictBoxIHM15.Name = "PictBoxIHM15"
        Me.PictBoxIHM15.RightToLeft = CType(resources.GetObject("PictBoxIHM15.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.PictBoxIHM15.Size = CType(resources.GetObject("PictBoxIHM15.Size"), System.Drawing.Size)
        Me.PictBoxIHM15.SizeMode = CType(resources.GetObject("PictBoxIHM15.SizeMode"), System.Windows.Forms.PictureBoxSizeMode)
        Me.PictBoxIHM15.TabIndex = CType(resources.GetObject("PictBoxIHM15.TabIndex"), Integer)
        Me.PictBoxIHM15.TabStop = False
        Me.PictBoxIHM15.Text = resources.GetString("PictBoxIHM15.Text")
        Me.ToolTip1.SetToolTip(Me.PictBoxIHM15, resources.GetString("PictBoxIHM15.ToolTip"))
        Me.PictBoxIHM15.Visible = CType(resources.GetObject("PictBoxIHM15.Visible"), Boolean)
        '
        'PictBoxIHM16
        '
        Me.PictBoxIHM16.AccessibleDescription = resources.GetString("PictBoxIHM16.AccessibleDescription")
        Me.PictBoxIHM16.AccessibleName = resources.GetString("PictBoxIHM16.AccessibleName")
        Me.PictBoxIHM16.Anchor = CType(resources.GetObject("PictBoxIHM16.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.PictBoxIHM16.BackgroundImage = CType(resources.GetObject("PictBoxIHM16.BackgroundImage"), System.Drawing.Image)
        Me.PictBoxIHM16.Dock = CType(resources.GetObject("PictBoxIHM16.Dock"), System.Windows.Forms.DockStyle)
        Me.PictBoxIHM16.Enabled = CType(resources.GetObject("PictBoxIHM16.Enabled"), Boolean)
        Me.PictBoxIHM16.Font = CType(resources.GetObject("PictBoxIHM16.Font"), System.Drawing.Font)
        Me.PictBoxIHM16.Image = CType(resources.GetObject("PictBoxIHM16.Image"), System.Drawing.Image)
        Me.PictBoxIHM16.ImeMode = CType(resources.GetObject("PictBoxIHM16.ImeMode"), System.Windows.Forms.ImeMode)
        Me.PictBoxIHM16.Location = CType(resources.GetObject("PictBoxIHM16.Location"), System.Drawing.Point)
        Me.PictBoxIHM16.Name = "PictBoxIHM16"
        Me.PictBoxIHM16.RightToLeft = CType(resources.GetObject("PictBoxIHM16.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.PictBoxIHM16.Size = CType(resources.GetObject("PictBoxIHM16.Size"), System.Drawing.Size)
        Me.PictBoxIHM16.SizeMode = CType(resources.GetObject("PictBoxIHM16.SizeMode"), System.Windows.Forms.PictureBoxSizeMode)
        Me.PictBoxIHM16.TabIndex = CType(resources.GetObject("PictBoxIHM16.TabIndex"), Integer)
        Me.PictBoxIHM16.TabStop = False
        Me.PictBoxIHM16.Text = resources.GetString("PictBoxIHM16.Text")
        Me.ToolTip1.SetToolTip(Me.PictBoxIHM16, resources.GetString("PictBoxIHM16.ToolTip"))
        Me.PictBoxIHM16.Visible = CType(resources.GetObject("PictBoxIHM16.Visible"), Boolean)
        '
        'PictBoxIHM17
        '
        Me.PictBoxIHM17.AccessibleDescription = resources.GetString("PictBoxIHM17.AccessibleDescription")
        Me.PictBoxIHM17.AccessibleName = resources.GetString("PictBoxIHM17.AccessibleName")
        Me.PictBoxIHM17.Anchor = CType(resources.GetObject("PictBoxIHM17.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.PictBoxIHM17.BackgroundImage = CType(resources.GetObject("PictBoxIHM17.BackgroundImage"), System.Drawing.Image)
        Me.PictBoxIHM17.Dock = CType(resources.GetObject("PictBoxIHM17.Dock"), System.Windows.Forms.DockStyle)
        Me.PictBoxIHM17.Enabled = CType(resources.GetObject("PictBoxIHM17.Enabled"), Boolean)
        Me.PictBoxIHM17.Font = CType(resources.GetObject("PictBoxIHM17.Font"), System.Drawing.Font)
        Me.PictBoxIHM17.Image = CType(resources.GetObject("PictBoxIHM17.Image"), System.Drawing.Image)
        Me.PictBoxIHM17.ImeMode = CType(resources.GetObject("PictBoxIHM17.ImeMode"), System.Windows.Forms.ImeMode)
        Me.PictBoxIHM17.Location = CType(resources.GetObject("PictBoxIHM17.Location"), System.Drawing.Point)
        Me.PictBoxIHM17.Name = "PictBoxIHM17"
        Me.PictBoxIHM17.RightToLeft = CType(resources.GetObject("PictBoxIHM17.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.PictBoxIHM17.Size = CType(resources.GetObject("PictBoxIHM17.Size"), System.Drawing.Size)
        Me.PictBoxIHM17.SizeMode = CType(resources.GetObject("PictBoxIHM17.SizeMode"), System.Windows.Forms.PictureBoxSizeMode)
        Me.PictBoxIHM17.TabIndex = CType(resources.GetObject("PictBoxIHM17.TabIndex"), Integer)
        Me.PictBoxIHM17.TabStop = False
        Me.PictBoxIHM17.Text = resources.GetString("PictBoxIHM17.Text")
        Me.ToolTip1.SetToolTip(Me.PictBoxIHM17, resources.GetString("PictBoxIHM17.ToolTip"))
        Me.PictBoxIHM17.Visible = CType(resources.GetObject("PictBoxIHM17.Visible"), Boolean)
        '
        'PictBoxIHM18
        '
        Me.PictBoxIHM18.AccessibleDescription = resources.GetString("PictBoxIHM18.AccessibleDescription")
        Me.PictBoxIHM18.AccessibleName = resources.GetString("PictBoxIHM18.AccessibleName")
        Me.PictBoxIHM18.Anchor = CType(resources.GetObject("PictBoxIHM18.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.PictBoxIHM18.BackgroundImage = CType(resources.GetObject("PictBoxIHM18.BackgroundImage"), System.Drawing.Image)
        Me.PictBoxIHM18.Dock = CType(resources.GetObject("PictBoxIHM18.Dock"), System.Windows.Forms.DockStyle)
        Me.PictBoxIHM18.Enabled = CType(resources.GetObject("PictBoxIHM18.Enabled"), Boolean)
        Me.PictBoxIHM18.Font = CType(resources.GetObject("PictBoxIHM18.Font"), System.Drawing.Font)
        Me.PictBoxIHM18.Image = CType(resources.GetObject("PictBoxIHM18.Image"), System.Drawing.Image)
        Me.PictBoxIHM18.ImeMode = CType(resources.GetObject("PictBoxIHM18.ImeMode"), System.Windows.Forms.ImeMode)
        Me.PictBoxIHM18.Location = CType(resources.GetObject("PictBoxIHM18.Location"), System.Drawing.Point)
        Me.PictBoxIHM18.Name = "PictBoxIHM18"
        Me.PictBoxIHM18.RightToLeft = CType(resources.GetObject("PictBoxIHM18.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.PictBoxIHM18.Size = CType(resources.GetObject("PictBoxIHM18.Size"), System.Drawing.Size)
        Me.PictBoxIHM18.SizeMode = CType(resources.GetObject("PictBoxIHM18.SizeMode"), System.Windows.Forms.PictureBoxSizeMode)
        Me.PictBoxIHM18.TabIndex = CType(resources.GetObject("PictBoxIHM18.TabIndex"), Integer)
        Me.PictBoxIHM18.TabStop = False
        Me.PictBoxIHM18.Text = resources.GetString("PictBoxIHM18.Text")
        Me.ToolTip1.SetToolTip(Me.PictBoxIHM18, resources.GetString("PictBoxIHM18.ToolTip"))
        Me.PictBoxIHM18.Visible = CType(resources.GetObject("PictBoxIHM18.Visible"), Boolean)
        '
        'PictBoxIHM19
        '
        Me.PictBoxIHM19.AccessibleDescription = resources.GetString("PictBoxIHM19.AccessibleDescription")
        Me.PictBoxIHM19.AccessibleName = resources.GetString("PictBoxIHM19.AccessibleName")
        Me.PictBoxIHM19.Anchor = CType(resources.GetObject("PictBoxIHM19.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.PictBoxIHM19.BackgroundImage = CType(resources.GetObject("PictBoxIHM19.BackgroundImage"), System.Drawing.Image)
        Me.PictBoxIHM19.Dock = CType(resources.GetObject("PictBoxIHM19.Dock"), System.Windows.Forms.DockStyle)
        Me.PictBoxIHM19.Enabled = CType(resources.GetObject("PictBoxIHM19.Enabled"), Boolean)
        Me.PictBoxIHM19.Font = CType(resources.GetObject("PictBoxIHM19.Font"), System.Drawing.Font)
        Me.PictBoxIHM19.Image = CType(resources.GetObject("PictBoxIHM19.Image"), System.Drawing.Image)
        Me.PictBoxIHM19.ImeMode = CType(resources.GetObject("PictBoxIHM19.ImeMode"), System.Windows.Forms.ImeMode)
        Me.PictBoxIHM19.Location = CType(resources.GetObject("PictBoxIHM19.Location"), System.Drawing.Point)
        Me.PictBoxIHM19.Name = "PictBoxIHM19"
        Me.PictBoxIHM19.RightToLeft = CType(resources.GetObject("PictBoxIHM19.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.PictBoxIHM19.Size = CType(resources.GetObject("PictBoxIHM19.Size"), System.Drawing.Size)
        Me.PictBoxIHM19.SizeMode = CType(resources.GetObject("PictBoxIHM19.SizeMode"), System.Windows.Forms.PictureBoxSizeMode)
        Me.PictBoxIHM19.TabIndex = CType(resources.GetObject("PictBoxIHM19.TabIndex"), Integer)
        Me.PictBoxIHM19.TabStop = False
        Me.PictBoxIHM19.Text = resources.GetString("PictBoxIHM19.Text")
        Me.ToolTip1.SetToolTip(Me.PictBoxIHM19, resources.GetString("PictBoxIHM19.ToolTip"))
        Me.PictBoxIHM19.Visible = CType(resources.GetObject("PictBoxIHM19.Visible"), Boolean)
        '
        'PictBoxIHM20
        '
        Me.PictBoxIHM20.AccessibleDescription = resources.GetString("PictBoxIHM20.AccessibleDescription")
        Me.PictBoxIHM20.AccessibleName = resources.GetString("PictBoxIHM20.AccessibleName")
        Me.PictBoxIHM20.Anchor = CType(resources.GetObject("PictBoxIHM20.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.PictBoxIHM20.BackgroundImage = CType(resources.GetObject("PictBoxIHM20.BackgroundImage"), System.Drawing.Image)
        Me.PictBoxIHM20.Dock = CType(resources.GetObject("PictBoxIHM20.Dock"), System.Windows.Forms.DockStyle)
        Me.PictBoxIHM20.Enabled = CType(resources.GetObject("PictBoxIHM20.Enabled"), Boolean)
        Me.PictBoxIHM20.Font = CType(resources.GetObject("PictBoxIHM20.Font"), System.Drawing.Font)
        Me.PictBoxIHM20.Image = CType(resources.GetObject("PictBoxIHM20.Image"), System.Drawing.Image)
        Me.PictBoxIHM20.ImeMode = CType(resources.GetObject("PictBoxIHM20.ImeMode"), System.Windows.Forms.ImeMode)
        Me.PictBoxIHM20.Location = CType(resources.GetObject("PictBoxIHM20.Location"), System.Drawing.Point)
        Me.PictBoxIHM20.Name = "PictBoxIHM20"

    End Sub

End Class
