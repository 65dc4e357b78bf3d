Partial Class frmCombBpNp
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmCombBpNp))
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.btnRange3 = New System.Windows.Forms.Label
        Me.imgBtnRange3 = New System.Windows.Forms.ImageList(Me.components)
        Me.btnRange2 = New System.Windows.Forms.Label
        Me.imgBtnRange2 = New System.Windows.Forms.ImageList(Me.components)
        Me.btnRange1 = New System.Windows.Forms.Label
        Me.imgBtnRange1 = New System.Windows.Forms.ImageList(Me.components)
        Me.PictureBox5 = New System.Windows.Forms.PictureBox
        Me.lblMessage = New System.Windows.Forms.Label
        Me.PictureBox4 = New System.Windows.Forms.PictureBox
        Me.lblRangeName = New System.Windows.Forms.Label
        Me.imgRangeName = New System.Windows.Forms.ImageList(Me.components)
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.btnNext = New System.Windows.Forms.Label
        Me.imgBtnNext = New System.Windows.Forms.ImageList(Me.components)
        Me.btnPre = New System.Windows.Forms.Label
        Me.imgBtnPre = New System.Windows.Forms.ImageList(Me.components)
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.ComboBox2 = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.PictureBoxScale = New System.Windows.Forms.PictureBox
        Me.panelGraph = New System.Windows.Forms.Panel
        Me.lblGraphTitle1 = New System.Windows.Forms.Label
        Me.imgGrphIcon1 = New System.Windows.Forms.ImageList(Me.components)
        Me.lblGraphTitle2 = New System.Windows.Forms.Label
        Me.imgGraphIcon2 = New System.Windows.Forms.ImageList(Me.components)
        Me.PictureBox6 = New System.Windows.Forms.PictureBox
        Me.lblPLSY5 = New System.Windows.Forms.Label
        Me.lblPLSY4 = New System.Windows.Forms.Label
        Me.lblPLSY3 = New System.Windows.Forms.Label
        Me.lblPLSY2 = New System.Windows.Forms.Label
        Me.lblPLSY1 = New System.Windows.Forms.Label
        Me.lblBPY6 = New System.Windows.Forms.Label
        Me.lblBPY5 = New System.Windows.Forms.Label
        Me.lblBPY4 = New System.Windows.Forms.Label
        Me.lblBPY3 = New System.Windows.Forms.Label
        Me.lblBPY2 = New System.Windows.Forms.Label
        Me.lblBPY1 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.panelBottom = New System.Windows.Forms.Panel
        Me.lblGraphMemo1 = New System.Windows.Forms.Label
        Me.lblGraphMemo2 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.btnType5 = New System.Windows.Forms.ImageList(Me.components)
        Me.Label4 = New System.Windows.Forms.Label
        Me.btnType4 = New System.Windows.Forms.ImageList(Me.components)
        Me.Label6 = New System.Windows.Forms.Label
        Me.btnType3 = New System.Windows.Forms.ImageList(Me.components)
        Me.Label7 = New System.Windows.Forms.Label
        Me.btnType2 = New System.Windows.Forms.ImageList(Me.components)
        Me.Label8 = New System.Windows.Forms.Label
        Me.btnType1 = New System.Windows.Forms.ImageList(Me.components)
        Me.PictureBox9 = New System.Windows.Forms.PictureBox
        Me.PictureBox12 = New System.Windows.Forms.PictureBox
        Me.PictureBox10 = New System.Windows.Forms.PictureBox
        Me.PictureBox7 = New System.Windows.Forms.PictureBox
        Me.btnMost = New System.Windows.Forms.Label
        Me.imgBtnMost = New System.Windows.Forms.ImageList(Me.components)
        Me.PictBoxIHW1 = New System.Windows.Forms.PictureBox
        Me.PictBoxIHW2 = New System.Windows.Forms.PictureBox
        Me.PictBoxIHW3 = New System.Windows.Forms.PictureBox
        Me.PictBoxIHW4 = New System.Windows.Forms.PictureBox
        Me.PictBoxIHW5 = New System.Windows.Forms.PictureBox
        Me.PictBoxIHW6 = New System.Windows.Forms.PictureBox
        Me.PictBoxIHW7 = New System.Windows.Forms.PictureBox
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.PictBoxIHM1 = New System.Windows.Forms.PictureBox
        Me.PictBoxIHM31 = New System.Windows.Forms.PictureBox
        Me.PictBoxIHM2 = New System.Windows.Forms.PictureBox
        Me.PictBoxIHM3 = New System.Windows.Forms.PictureBox
        Me.PictBoxIHM4 = New System.Windows.Forms.PictureBox
        Me.PictBoxIHM5 = New System.Windows.Forms.PictureBox
        Me.PictBoxIHM6 = New System.Windows.Forms.PictureBox
        Me.PictBoxIHM7 = New System.Windows.Forms.PictureBox
        Me.PictBoxIHM8 = New System.Windows.Forms.PictureBox
        Me.PictBoxIHM9 = New System.Windows.Forms.PictureBox
        Me.PictBoxIHM10 = New System.Windows.Forms.PictureBox
        Me.PictBoxIHM11 = New System.Windows.Forms.PictureBox
        Me.PictBoxIHM12 = New System.Windows.Forms.PictureBox
        Me.PictBoxIHM13 = New System.Windows.Forms.PictureBox
        Me.PictBoxIHM14 = New System.Windows.Forms.PictureBox
        Me.PictBoxIHM15 = New System.Windows.Forms.PictureBox
        Me.PictBoxIHM16 = New System.Windows.Forms.PictureBox
        Me.PictBoxIHM17 = New System.Windows.Forms.PictureBox
        Me.PictBoxIHM18 = New System.Windows.Forms.PictureBox
        Me.PictBoxIHM19 = New System.Windows.Forms.PictureBox
        Me.PictBoxIHM20 = New System.Windows.Forms.PictureBox
        Me.PictBoxIHM21 = New System.Windows.Forms.PictureBox
        Me.PictBoxIHM22 = New System.Windows.Forms.PictureBox
        Me.PictBoxIHM23 = New System.Windows.Forms.PictureBox
        Me.PictBoxIHM24 = New System.Windows.Forms.PictureBox
        Me.PictBoxIHM25 = New System.Windows.Forms.PictureBox
        Me.PictBoxIHM26 = New System.Windows.Forms.PictureBox
        Me.PictBoxIHM27 = New System.Windows.Forms.PictureBox
        Me.PictBoxIHM28 = New System.Windows.Forms.PictureBox
        Me.PictBoxIHM29 = New System.Windows.Forms.PictureBox
        Me.PictBoxIHM30 = New System.Windows.Forms.PictureBox
        Me.PictBoxIHY1 = New System.Windows.Forms.PictureBox
        Me.PictBoxIHY2 = New System.Windows.Forms.PictureBox
        Me.PictBoxIHY3 = New System.Windows.Forms.PictureBox
        Me.PictBoxIHY4 = New System.Windows.Forms.PictureBox
        Me.PictBoxIHY5 = New System.Windows.Forms.PictureBox
        Me.PictBoxIHY6 = New System.Windows.Forms.PictureBox
        Me.PictBoxIHY7 = New System.Windows.Forms.PictureBox
        Me.PictBoxIHY8 = New System.Windows.Forms.PictureBox
        Me.PictBoxIHY9 = New System.Windows.Forms.PictureBox
        Me.PictBoxIHY10 = New System.Windows.Forms.PictureBox
        Me.PictBoxIHY11 = New System.Windows.Forms.PictureBox
        Me.PictBoxIHY12 = New System.Windows.Forms.PictureBox
        Me.panelGraph.SuspendLayout()
        Me.panelBottom.SuspendLayout()
        Me.SuspendLayout()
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
        Me.ToolTip1.SetToolTip(Me.PictureBox1, resources.GetString("PictureBox1.ToolTip"))
        Me.PictureBox1.Visible = CType(resources.GetObject("PictureBox1.Visible"), Boolean)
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
        Me.ToolTip1.SetToolTip(Me.PictureBox2, resources.GetString("PictureBox2.ToolTip"))
        Me.PictureBox2.Visible = CType(resources.GetObject("PictureBox2.Visible"), Boolean)
        '
        'btnRange3
        '
        Me.btnRange3.AccessibleDescription = resources.GetString("btnRange3.AccessibleDescription")
        Me.btnRange3.AccessibleName = resources.GetString("btnRange3.AccessibleName")
        Me.btnRange3.Anchor = CType(resources.GetObject("btnRange3.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.btnRange3.AutoSize = CType(resources.GetObject("btnRange3.AutoSize"), Boolean)
        Me.btnRange3.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.btnRange3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnRange3.Dock = CType(resources.GetObject("btnRange3.Dock"), System.Windows.Forms.DockStyle)
        Me.btnRange3.Enabled = CType(resources.GetObject("btnRange3.Enabled"), Boolean)
        Me.btnRange3.Font = CType(resources.GetObject("btnRange3.Font"), System.Drawing.Font)
        Me.btnRange3.Image = CType(resources.GetObject("btnRange3.Image"), System.Drawing.Image)
        Me.btnRange3.ImageAlign = CType(resources.GetObject("btnRange3.ImageAlign"), System.Drawing.ContentAlignment)
        Me.btnRange3.ImageIndex = CType(resources.GetObject("btnRange3.ImageIndex"), Integer)
        Me.btnRange3.ImageList = Me.imgBtnRange3
        Me.btnRange3.ImeMode = CType(resources.GetObject("btnRange3.ImeMode"), System.Windows.Forms.ImeMode)
        Me.btnRange3.Location = CType(resources.GetObject("btnRange3.Location"), System.Drawing.Point)
        Me.btnRange3.Name = "btnRange3"
        Me.btnRange3.RightToLeft = CType(resources.GetObject("btnRange3.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.btnRange3.Size = CType(resources.GetObject("btnRange3.Size"), System.Drawing.Size)
        Me.btnRange3.TabIndex = CType(resources.GetObject("btnRange3.TabIndex"), Integer)
        Me.btnRange3.Text = resources.GetString("btnRange3.Text")
        Me.btnRange3.TextAlign = CType(resources.GetObject("btnRange3.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip1.SetToolTip(Me.btnRange3, resources.GetString("btnRange3.ToolTip"))
        Me.btnRange3.Visible = CType(resources.GetObject("btnRange3.Visible"), Boolean)
        '
        'imgBtnRange3
        '
        Me.imgBtnRange3.ColorDepth = System.Windows.Forms.ColorDepth.Depth16Bit
        Me.imgBtnRange3.ImageSize = CType(resources.GetObject("imgBtnRange3.ImageSize"), System.Drawing.Size)
        Me.imgBtnRange3.ImageStream = CType(resources.GetObject("imgBtnRange3.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgBtnRange3.TransparentColor = System.Drawing.Color.Transparent
        '
        'btnRange2
        '
        Me.btnRange2.AccessibleDescription = resources.GetString("btnRange2.AccessibleDescription")
        Me.btnRange2.AccessibleName = resources.GetString("btnRange2.AccessibleName")
        Me.btnRange2.Anchor = CType(resources.GetObject("btnRange2.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.btnRange2.AutoSize = CType(resources.GetObject("btnRange2.AutoSize"), Boolean)
        Me.btnRange2.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.btnRange2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnRange2.Dock = CType(resources.GetObject("btnRange2.Dock"), System.Windows.Forms.DockStyle)
        Me.btnRange2.Enabled = CType(resources.GetObject("btnRange2.Enabled"), Boolean)
        Me.btnRange2.Font = CType(resources.GetObject("btnRange2.Font"), System.Drawing.Font)
        Me.btnRange2.Image = CType(resources.GetObject("btnRange2.Image"), System.Drawing.Image)
        Me.btnRange2.ImageAlign = CType(resources.GetObject("btnRange2.ImageAlign"), System.Drawing.ContentAlignment)
        Me.btnRange2.ImageIndex = CType(resources.GetObject("btnRange2.ImageIndex"), Integer)
        Me.btnRange2.ImageList = Me.imgBtnRange2
        Me.btnRange2.ImeMode = CType(resources.GetObject("btnRange2.ImeMode"), System.Windows.Forms.ImeMode)
        Me.btnRange2.Location = CType(resources.GetObject("btnRange2.Location"), System.Drawing.Point)
        Me.btnRange2.Name = "btnRange2"
        Me.btnRange2.RightToLeft = CType(resources.GetObject("btnRange2.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.btnRange2.Size = CType(resources.GetObject("btnRange2.Size"), System.Drawing.Size)
        Me.btnRange2.TabIndex = CType(resources.GetObject("btnRange2.TabIndex"), Integer)
        Me.btnRange2.Text = resources.GetString("btnRange2.Text")
        Me.btnRange2.TextAlign = CType(resources.GetObject("btnRange2.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip1.SetToolTip(Me.btnRange2, resources.GetString("btnRange2.ToolTip"))
        Me.btnRange2.Visible = CType(resources.GetObject("btnRange2.Visible"), Boolean)
        '
        'imgBtnRange2
        '
        Me.imgBtnRange2.ColorDepth = System.Windows.Forms.ColorDepth.Depth16Bit
        Me.imgBtnRange2.ImageSize = CType(resources.GetObject("imgBtnRange2.ImageSize"), System.Drawing.Size)
        Me.imgBtnRange2.ImageStream = CType(resources.GetObject("imgBtnRange2.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgBtnRange2.TransparentColor = System.Drawing.Color.Transparent
        '
        'btnRange1
        '
        Me.btnRange1.AccessibleDescription = resources.GetString("btnRange1.AccessibleDescription")
        Me.btnRange1.AccessibleName = resources.GetString("btnRange1.AccessibleName")
        Me.btnRange1.Anchor = CType(resources.GetObject("btnRange1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.btnRange1.AutoSize = CType(resources.GetObject("btnRange1.AutoSize"), Boolean)
        Me.btnRange1.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.btnRange1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnRange1.Dock = CType(resources.GetObject("btnRange1.Dock"), System.Windows.Forms.DockStyle)
        Me.btnRange1.Enabled = CType(resources.GetObject("btnRange1.Enabled"), Boolean)
        Me.btnRange1.Font = CType(resources.GetObject("btnRange1.Font"), System.Drawing.Font)
        Me.btnRange1.Image = CType(resources.GetObject("btnRange1.Image"), System.Drawing.Image)
        Me.btnRange1.ImageAlign = CType(resources.GetObject("btnRange1.ImageAlign"), System.Drawing.ContentAlignment)
        Me.btnRange1.ImageIndex = CType(resources.GetObject("btnRange1.ImageIndex"), Integer)
        Me.btnRange1.ImageList = Me.imgBtnRange1
        Me.btnRange1.ImeMode = CType(resources.GetObject("btnRange1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.btnRange1.Location = CType(resources.GetObject("btnRange1.Location"), System.Drawing.Point)
        Me.btnRange1.Name = "btnRange1"
        Me.btnRange1.RightToLeft = CType(resources.GetObject("btnRange1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.btnRange1.Size = CType(resources.GetObject("btnRange1.Size"), System.Drawing.Size)
        Me.btnRange1.TabIndex = CType(resources.GetObject("btnRange1.TabIndex"), Integer)
        Me.btnRange1.Text = resources.GetString("btnRange1.Text")
        Me.btnRange1.TextAlign = CType(resources.GetObject("btnRange1.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip1.SetToolTip(Me.btnRange1, resources.GetString("btnRange1.ToolTip"))
        Me.btnRange1.Visible = CType(resources.GetObject("btnRange1.Visible"), Boolean)
        '
        'imgBtnRange1
        '
        Me.imgBtnRange1.ColorDepth = System.Windows.Forms.ColorDepth.Depth16Bit
        Me.imgBtnRange1.ImageSize = CType(resources.GetObject("imgBtnRange1.ImageSize"), System.Drawing.Size)
        Me.imgBtnRange1.ImageStream = CType(resources.GetObject("imgBtnRange1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgBtnRange1.TransparentColor = System.Drawing.Color.Transparent
        '
        'PictureBox5
        '
        Me.PictureBox5.AccessibleDescription = resources.GetString("PictureBox5.AccessibleDescription")
        Me.PictureBox5.AccessibleName = resources.GetString("PictureBox5.AccessibleName")
        Me.PictureBox5.Anchor = CType(resources.GetObject("PictureBox5.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.PictureBox5.BackgroundImage = CType(resources.GetObject("PictureBox5.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox5.Dock = CType(resources.GetObject("PictureBox5.Dock"), System.Windows.Forms.DockStyle)
        Me.PictureBox5.Enabled = CType(resources.GetObject("PictureBox5.Enabled"), Boolean)
        Me.PictureBox5.Font = CType(resources.GetObject("PictureBox5.Font"), System.Drawing.Font)
        Me.PictureBox5.Image = CType(resources.GetObject("PictureBox5.Image"), System.Drawing.Image)
        Me.PictureBox5.ImeMode = CType(resources.GetObject("PictureBox5.ImeMode"), System.Windows.Forms.ImeMode)
        Me.PictureBox5.Location = CType(resources.GetObject("PictureBox5.Location"), System.Drawing.Point)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.RightToLeft = CType(resources.GetObject("PictureBox5.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.PictureBox5.Size = CType(resources.GetObject("PictureBox5.Size"), System.Drawing.Size)
        Me.PictureBox5.SizeMode = CType(resources.GetObject("PictureBox5.SizeMode"), System.Windows.Forms.PictureBoxSizeMode)
        Me.PictureBox5.TabIndex = CType(resources.GetObject("PictureBox5.TabIndex"), Integer)
        Me.PictureBox5.TabStop = False
        Me.PictureBox5.Text = resources.GetString("PictureBox5.Text")
        Me.ToolTip1.SetToolTip(Me.PictureBox5, resources.GetString("PictureBox5.ToolTip"))
        Me.PictureBox5.Visible = CType(resources.GetObject("PictureBox5.Visible"), Boolean)
        '
        'lblMessage
        '
        Me.lblMessage.AccessibleDescription = resources.GetString("lblMessage.AccessibleDescription")
        Me.lblMessage.AccessibleName = resources.GetString("lblMessage.AccessibleName")
        Me.lblMessage.Anchor = CType(resources.GetObject("lblMessage.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblMessage.AutoSize = CType(resources.GetObject("lblMessage.AutoSize"), Boolean)
        Me.lblMessage.BackColor = System.Drawing.Color.AliceBlue
        Me.lblMessage.Dock = CType(resources.GetObject("lblMessage.Dock"), System.Windows.Forms.DockStyle)
        Me.lblMessage.Enabled = CType(resources.GetObject("lblMessage.Enabled"), Boolean)
        Me.lblMessage.Font = CType(resources.GetObject("lblMessage.Font"), System.Drawing.Font)
        Me.lblMessage.Image = CType(resources.GetObject("lblMessage.Image"), System.Drawing.Image)
        Me.lblMessage.ImageAlign = CType(resources.GetObject("lblMessage.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblMessage.ImageIndex = CType(resources.GetObject("lblMessage.ImageIndex"), Integer)
        Me.lblMessage.ImeMode = CType(resources.GetObject("lblMessage.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblMessage.Location = CType(resources.GetObject("lblMessage.Location"), System.Drawing.Point)
        Me.lblMessage.Name = "lblMessage"
        Me.lblMessage.RightToLeft = CType(resources.GetObject("lblMessage.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblMessage.Size = CType(resources.GetObject("lblMessage.Size"), System.Drawing.Size)
        Me.lblMessage.TabIndex = CType(resources.GetObject("lblMessage.TabIndex"), Integer)
        Me.lblMessage.Text = resources.GetString("lblMessage.Text")
        Me.lblMessage.TextAlign = CType(resources.GetObject("lblMessage.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip1.SetToolTip(Me.lblMessage, resources.GetString("lblMessage.ToolTip"))
        Me.lblMessage.Visible = CType(resources.GetObject("lblMessage.Visible"), Boolean)
        '
        'PictureBox4
        '
        Me.PictureBox4.AccessibleDescription = resources.GetString("PictureBox4.AccessibleDescription")
        Me.PictureBox4.AccessibleName = resources.GetString("PictureBox4.AccessibleName")
        Me.PictureBox4.Anchor = CType(resources.GetObject("PictureBox4.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.PictureBox4.BackColor = System.Drawing.Color.AliceBlue
        Me.PictureBox4.BackgroundImage = CType(resources.GetObject("PictureBox4.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox4.Dock = CType(resources.GetObject("PictureBox4.Dock"), System.Windows.Forms.DockStyle)
        Me.PictureBox4.Enabled = CType(resources.GetObject("PictureBox4.Enabled"), Boolean)
        Me.PictureBox4.Font = CType(resources.GetObject("PictureBox4.Font"), System.Drawing.Font)
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.ImeMode = CType(resources.GetObject("PictureBox4.ImeMode"), System.Windows.Forms.ImeMode)
        Me.PictureBox4.Location = CType(resources.GetObject("PictureBox4.Location"), System.Drawing.Point)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.RightToLeft = CType(resources.GetObject("PictureBox4.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.PictureBox4.Size = CType(resources.GetObject("PictureBox4.Size"), System.Drawing.Size)
        Me.PictureBox4.SizeMode = CType(resources.GetObject("PictureBox4.SizeMode"), System.Windows.Forms.PictureBoxSizeMode)
        Me.PictureBox4.TabIndex = CType(resources.GetObject("PictureBox4.TabIndex"), Integer)
        Me.PictureBox4.TabStop = False
        Me.PictureBox4.Text = resources.GetString("PictureBox4.Text")
        Me.ToolTip1.SetToolTip(Me.PictureBox4, resources.GetString("PictureBox4.ToolTip"))
        Me.PictureBox4.Visible = CType(resources.GetObject("PictureBox4.Visible"), Boolean)
        '
        'lblRangeName
        '
        Me.lblRangeName.AccessibleDescription = resources.GetString("lblRangeName.AccessibleDescription")
        Me.lblRangeName.AccessibleName = resources.GetString("lblRangeName.AccessibleName")
        Me.lblRangeName.Anchor = CType(resources.GetObject("lblRangeName.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblRangeName.AutoSize = CType(resources.GetObject("lblRangeName.AutoSize"), Boolean)
        Me.lblRangeName.BackColor = System.Drawing.Color.AliceBlue
        Me.lblRangeName.Dock = CType(resources.GetObject("lblRangeName.Dock"), System.Windows.Forms.DockStyle)
        Me.lblRangeName.Enabled = CType(resources.GetObject("lblRangeName.Enabled"), Boolean)
        Me.lblRangeName.Font = CType(resources.GetObject("lblRangeName.Font"), System.Drawing.Font)
        Me.lblRangeName.Image = CType(resources.GetObject("lblRangeName.Image"), System.Drawing.Image)
        Me.lblRangeName.ImageAlign = CType(resources.GetObject("lblRangeName.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblRangeName.ImageIndex = CType(resources.GetObject("lblRangeName.ImageIndex"), Integer)
        Me.lblRangeName.ImageList = Me.imgRangeName
        Me.lblRangeName.ImeMode = CType(resources.GetObject("lblRangeName.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblRangeName.Location = CType(resources.GetObject("lblRangeName.Location"), System.Drawing.Point)
        Me.lblRangeName.Name = "lblRangeName"
        Me.lblRangeName.RightToLeft = CType(resources.GetObject("lblRangeName.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblRangeName.Size = CType(resources.GetObject("lblRangeName.Size"), System.Drawing.Size)
        Me.lblRangeName.TabIndex = CType(resources.GetObject("lblRangeName.TabIndex"), Integer)
        Me.lblRangeName.Text = resources.GetString("lblRangeName.Text")
        Me.lblRangeName.TextAlign = CType(resources.GetObject("lblRangeName.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip1.SetToolTip(Me.lblRangeName, resources.GetString("lblRangeName.ToolTip"))
        Me.lblRangeName.Visible = CType(resources.GetObject("lblRangeName.Visible"), Boolean)
        '
        'imgRangeName
        '
        Me.imgRangeName.ColorDepth = System.Windows.Forms.ColorDepth.Depth24Bit
        Me.imgRangeName.ImageSize = CType(resources.GetObject("imgRangeName.ImageSize"), System.Drawing.Size)
        Me.imgRangeName.ImageStream = CType(resources.GetObject("imgRangeName.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgRangeName.TransparentColor = System.Drawing.Color.Transparent
        '
        'PictureBox3
        '
        Me.PictureBox3.AccessibleDescription = resources.GetString("PictureBox3.AccessibleDescription")
        Me.PictureBox3.AccessibleName = resources.GetString("PictureBox3.AccessibleName")
        Me.PictureBox3.Anchor = CType(resources.GetObject("PictureBox3.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.PictureBox3.BackgroundImage = CType(resources.GetObject("PictureBox3.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox3.Dock = CType(resources.GetObject("PictureBox3.Dock"), System.Windows.Forms.DockStyle)
        Me.PictureBox3.Enabled = CType(resources.GetObject("PictureBox3.Enabled"), Boolean)
        Me.PictureBox3.Font = CType(resources.GetObject("PictureBox3.Font"), System.Drawing.Font)
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.ImeMode = CType(resources.GetObject("PictureBox3.ImeMode"), System.Windows.Forms.ImeMode)
        Me.PictureBox3.Location = CType(resources.GetObject("PictureBox3.Location"), System.Drawing.Point)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.RightToLeft = CType(resources.GetObject("PictureBox3.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.PictureBox3.Size = CType(resources.GetObject("PictureBox3.Size"), System.Drawing.Size)
        Me.PictureBox3.SizeMode = CType(resources.GetObject("PictureBox3.SizeMode"), System.Windows.Forms.PictureBoxSizeMode)
        Me.PictureBox3.TabIndex = CType(resources.GetObject("PictureBox3.TabIndex"), Integer)
        Me.PictureBox3.TabStop = False
        Me.PictureBox3.Text = resources.GetString("PictureBox3.Text")
        Me.ToolTip1.SetToolTip(Me.PictureBox3, resources.GetString("PictureBox3.ToolTip"))
        Me.PictureBox3.Visible = CType(resources.GetObject("PictureBox3.Visible"), Boolean)
        '
        'btnNext
        '
        Me.btnNext.AccessibleDescription = resources.GetString("btnNext.AccessibleDescription")
        Me.btnNext.AccessibleName = resources.GetString("btnNext.AccessibleName")
        Me.btnNext.Anchor = CType(resources.GetObject("btnNext.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.btnNext.AutoSize = CType(resources.GetObject("btnNext.AutoSize"), Boolean)
        Me.btnNext.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnNext.Dock = CType(resources.GetObject("btnNext.Dock"), System.Windows.Forms.DockStyle)
        Me.btnNext.Enabled = CType(resources.GetObject("btnNext.Enabled"), Boolean)
        Me.btnNext.Font = CType(resources.GetObject("btnNext.Font"), System.Drawing.Font)
        Me.btnNext.Image = CType(resources.GetObject("btnNext.Image"), System.Drawing.Image)
        Me.btnNext.ImageAlign = CType(resources.GetObject("btnNext.ImageAlign"), System.Drawing.ContentAlignment)
        Me.btnNext.ImageIndex = CType(resources.GetObject("btnNext.ImageIndex"), Integer)
        Me.btnNext.ImageList = Me.imgBtnNext
        Me.btnNext.ImeMode = CType(resources.GetObject("btnNext.ImeMode"), System.Windows.Forms.ImeMode)
        Me.btnNext.Location = CType(resources.GetObject("btnNext.Location"), System.Drawing.Point)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.RightToLeft = CType(resources.GetObject("btnNext.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.btnNext.Size = CType(resources.GetObject("btnNext.Size"), System.Drawing.Size)
        Me.btnNext.TabIndex = CType(resources.GetObject("btnNext.TabIndex"), Integer)
        Me.btnNext.Text = resources.GetString("btnNext.Text")
        Me.btnNext.TextAlign = CType(resources.GetObject("btnNext.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip1.SetToolTip(Me.btnNext, resources.GetString("btnNext.ToolTip"))
        Me.btnNext.Visible = CType(resources.GetObject("btnNext.Visible"), Boolean)
        '
        'imgBtnNext
        '
        Me.imgBtnNext.ColorDepth = System.Windows.Forms.ColorDepth.Depth16Bit
        Me.imgBtnNext.ImageSize = CType(resources.GetObject("imgBtnNext.ImageSize"), System.Drawing.Size)
        Me.imgBtnNext.ImageStream = CType(resources.GetObject("imgBtnNext.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgBtnNext.TransparentColor = System.Drawing.Color.Transparent
        '
        'btnPre
        '
        Me.btnPre.AccessibleDescription = resources.GetString("btnPre.AccessibleDescription")
        Me.btnPre.AccessibleName = resources.GetString("btnPre.AccessibleName")
        Me.btnPre.Anchor = CType(resources.GetObject("btnPre.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.btnPre.AutoSize = CType(resources.GetObject("btnPre.AutoSize"), Boolean)
        Me.btnPre.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnPre.Dock = CType(resources.GetObject("btnPre.Dock"), System.Windows.Forms.DockStyle)
        Me.btnPre.Enabled = CType(resources.GetObject("btnPre.Enabled"), Boolean)
        Me.btnPre.Font = CType(resources.GetObject("btnPre.Font"), System.Drawing.Font)
        Me.btnPre.Image = CType(resources.GetObject("btnPre.Image"), System.Drawing.Image)
        Me.btnPre.ImageAlign = CType(resources.GetObject("btnPre.ImageAlign"), System.Drawing.ContentAlignment)
        Me.btnPre.ImageIndex = CType(resources.GetObject("btnPre.ImageIndex"), Integer)
        Me.btnPre.ImageList = Me.imgBtnPre
        Me.btnPre.ImeMode = CType(resources.GetObject("btnPre.ImeMode"), System.Windows.Forms.ImeMode)
        Me.btnPre.Location = CType(resources.GetObject("btnPre.Location"), System.Drawing.Point)
        Me.btnPre.Name = "btnPre"
        Me.btnPre.RightToLeft = CType(resources.GetObject("btnPre.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.btnPre.Size = CType(resources.GetObject("btnPre.Size"), System.Drawing.Size)
        Me.btnPre.TabIndex = CType(resources.GetObject("btnPre.TabIndex"), Integer)
        Me.btnPre.Text = resources.GetString("btnPre.Text")
        Me.btnPre.TextAlign = CType(resources.GetObject("btnPre.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip1.SetToolTip(Me.btnPre, resources.GetString("btnPre.ToolTip"))
        Me.btnPre.Visible = CType(resources.GetObject("btnPre.Visible"), Boolean)
        '
        'imgBtnPre
        '
        Me.imgBtnPre.ColorDepth = System.Windows.Forms.ColorDepth.Depth16Bit
        Me.imgBtnPre.ImageSize = CType(resources.GetObject("imgBtnPre.ImageSize"), System.Drawing.Size)
        Me.imgBtnPre.ImageStream = CType(resources.GetObject("imgBtnPre.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgBtnPre.TransparentColor = System.Drawing.Color.Transparent
        '
        'ComboBox1
        '
        Me.ComboBox1.AccessibleDescription = resources.GetString("ComboBox1.AccessibleDescription")
        Me.ComboBox1.AccessibleName = resources.GetString("ComboBox1.AccessibleName")
        Me.ComboBox1.Anchor = CType(resources.GetObject("ComboBox1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.ComboBox1.BackgroundImage = CType(resources.GetObject("ComboBox1.BackgroundImage"), System.Drawing.Image)
        Me.ComboBox1.Dock = CType(resources.GetObject("ComboBox1.Dock"), System.Windows.Forms.DockStyle)
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.Enabled = CType(resources.GetObject("ComboBox1.Enabled"), Boolean)
        Me.ComboBox1.Font = CType(resources.GetObject("ComboBox1.Font"), System.Drawing.Font)
        Me.ComboBox1.ImeMode = CType(resources.GetObject("ComboBox1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.ComboBox1.IntegralHeight = CType(resources.GetObject("ComboBox1.IntegralHeight"), Boolean)
        Me.ComboBox1.ItemHeight = CType(resources.GetObject("ComboBox1.ItemHeight"), Integer)
        Me.ComboBox1.Location = CType(resources.GetObject("ComboBox1.Location"), System.Drawing.Point)
        Me.ComboBox1.MaxDropDownItems = CType(resources.GetObject("ComboBox1.MaxDropDownItems"), Integer)
        Me.ComboBox1.MaxLength = CType(resources.GetObject("ComboBox1.MaxLength"), Integer)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.RightToLeft = CType(resources.GetObject("ComboBox1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ComboBox1.Size = CType(resources.GetObject("ComboBox1.Size"), System.Drawing.Size)
        Me.ComboBox1.TabIndex = CType(resources.GetObject("ComboBox1.TabIndex"), Integer)
        Me.ComboBox1.Text = resources.GetString("ComboBox1.Text")
        Me.ToolTip1.SetToolTip(Me.ComboBox1, resources.GetString("ComboBox1.ToolTip"))
        Me.ComboBox1.Visible = CType(resources.GetObject("ComboBox1.Visible"), Boolean)
        '
        'ComboBox2
        '
        Me.ComboBox2.AccessibleDescription = resources.GetString("ComboBox2.AccessibleDescription")
        Me.ComboBox2.AccessibleName = resources.GetString("ComboBox2.AccessibleName")
        Me.ComboBox2.Anchor = CType(resources.GetObject("ComboBox2.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.ComboBox2.BackgroundImage = CType(resources.GetObject("ComboBox2.BackgroundImage"), System.Drawing.Image)
        Me.ComboBox2.Dock = CType(resources.GetObject("ComboBox2.Dock"), System.Windows.Forms.DockStyle)
        Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox2.Enabled = CType(resources.GetObject("ComboBox2.Enabled"), Boolean)
        Me.ComboBox2.Font = CType(resources.GetObject("ComboBox2.Font"), System.Drawing.Font)
        Me.ComboBox2.ImeMode = CType(resources.GetObject("ComboBox2.ImeMode"), System.Windows.Forms.ImeMode)
        Me.ComboBox2.IntegralHeight = CType(resources.GetObject("ComboBox2.IntegralHeight"), Boolean)
        Me.ComboBox2.ItemHeight = CType(resources.GetObject("ComboBox2.ItemHeight"), Integer)
        Me.ComboBox2.Location = CType(resources.GetObject("ComboBox2.Location"), System.Drawing.Point)
        Me.ComboBox2.MaxDropDownItems = CType(resources.GetObject("ComboBox2.MaxDropDownItems"), Integer)
        Me.ComboBox2.MaxLength = CType(resources.GetObject("ComboBox2.MaxLength"), Integer)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.RightToLeft = CType(resources.GetObject("ComboBox2.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ComboBox2.Size = CType(resources.GetObject("ComboBox2.Size"), System.Drawing.Size)
        Me.ComboBox2.TabIndex = CType(resources.GetObject("ComboBox2.TabIndex"), Integer)
        Me.ComboBox2.Text = resources.GetString("ComboBox2.Text")
        Me.ToolTip1.SetToolTip(Me.ComboBox2, resources.GetString("ComboBox2.ToolTip"))
        Me.ComboBox2.Visible = CType(resources.GetObject("ComboBox2.Visible"), Boolean)
        '
        'Label1
        '
        Me.Label1.AccessibleDescription = resources.GetString("Label1.AccessibleDescription")
        Me.Label1.AccessibleName = resources.GetString("Label1.AccessibleName")
        Me.Label1.Anchor = CType(resources.GetObject("Label1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = CType(resources.GetObject("Label1.AutoSize"), Boolean)
        Me.Label1.Dock = CType(resources.GetObject("Label1.Dock"), System.Windows.Forms.DockStyle)
        Me.Label1.Enabled = CType(resources.GetObject("Label1.Enabled"), Boolean)
        Me.Label1.Font = CType(resources.GetObject("Label1.Font"), System.Drawing.Font)
        Me.Label1.Image = CType(resources.GetObject("Label1.Image"), System.Drawing.Image)
        Me.Label1.ImageAlign = CType(resources.GetObject("Label1.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label1.ImageIndex = CType(resources.GetObject("Label1.ImageIndex"), Integer)
        Me.Label1.ImeMode = CType(resources.GetObject("Label1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label1.Location = CType(resources.GetObject("Label1.Location"), System.Drawing.Point)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = CType(resources.GetObject("Label1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label1.Size = CType(resources.GetObject("Label1.Size"), System.Drawing.Size)
        Me.Label1.TabIndex = CType(resources.GetObject("Label1.TabIndex"), Integer)
        Me.Label1.Text = resources.GetString("Label1.Text")
        Me.Label1.TextAlign = CType(resources.GetObject("Label1.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip1.SetToolTip(Me.Label1, resources.GetString("Label1.ToolTip"))
        Me.Label1.Visible = CType(resources.GetObject("Label1.Visible"), Boolean)
        '
        'Label2
        '
        Me.Label2.AccessibleDescription = resources.GetString("Label2.AccessibleDescription")
        Me.Label2.AccessibleName = resources.GetString("Label2.AccessibleName")
        Me.Label2.Anchor = CType(resources.GetObject("Label2.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = CType(resources.GetObject("Label2.AutoSize"), Boolean)
        Me.Label2.Dock = CType(resources.GetObject("Label2.Dock"), System.Windows.Forms.DockStyle)
        Me.Label2.Enabled = CType(resources.GetObject("Label2.Enabled"), Boolean)
        Me.Label2.Font = CType(resources.GetObject("Label2.Font"), System.Drawing.Font)
        Me.Label2.Image = CType(resources.GetObject("Label2.Image"), System.Drawing.Image)
        Me.Label2.ImageAlign = CType(resources.GetObject("Label2.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label2.ImageIndex = CType(resources.GetObject("Label2.ImageIndex"), Integer)
        Me.Label2.ImeMode = CType(resources.GetObject("Label2.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label2.Location = CType(resources.GetObject("Label2.Location"), System.Drawing.Point)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = CType(resources.GetObject("Label2.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label2.Size = CType(resources.GetObject("Label2.Size"), System.Drawing.Size)
        Me.Label2.TabIndex = CType(resources.GetObject("Label2.TabIndex"), Integer)
        Me.Label2.Text = resources.GetString("Label2.Text")
        Me.Label2.TextAlign = CType(resources.GetObject("Label2.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip1.SetToolTip(Me.Label2, resources.GetString("Label2.ToolTip"))
        Me.Label2.Visible = CType(resources.GetObject("Label2.Visible"), Boolean)

        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
        Me.InitializeComponentPart5()
        Me.InitializeComponentPart6()

    End Sub

End Class
