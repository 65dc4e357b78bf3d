Partial Public Class frmCombBpNp
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmCombBpNp))
        Me.panelBottom.AutoScroll = CType(resources.GetObject("panelBottom.AutoScroll"), Boolean)
        Me.panelBottom.AutoScrollMargin = CType(resources.GetObject("panelBottom.AutoScrollMargin"), System.Drawing.Size)
        Me.panelBottom.AutoScrollMinSize = CType(resources.GetObject("panelBottom.AutoScrollMinSize"), System.Drawing.Size)
        Me.panelBottom.BackgroundImage = CType(resources.GetObject("panelBottom.BackgroundImage"), System.Drawing.Image)
        Me.panelBottom.Controls.Add(Me.lblGraphMemo1)
        Me.panelBottom.Controls.Add(Me.lblGraphMemo2)
        Me.panelBottom.Controls.Add(Me.Label5)
        Me.panelBottom.Controls.Add(Me.Label4)
        Me.panelBottom.Controls.Add(Me.Label6)
        Me.panelBottom.Controls.Add(Me.Label7)
        Me.panelBottom.Controls.Add(Me.Label8)
        Me.panelBottom.Controls.Add(Me.PictureBox9)
        Me.panelBottom.Controls.Add(Me.PictureBox12)
        Me.panelBottom.Controls.Add(Me.PictureBox10)
        Me.panelBottom.Controls.Add(Me.PictureBox7)
        Me.panelBottom.Dock = CType(resources.GetObject("panelBottom.Dock"), System.Windows.Forms.DockStyle)
        Me.panelBottom.Enabled = CType(resources.GetObject("panelBottom.Enabled"), Boolean)
        Me.panelBottom.Font = CType(resources.GetObject("panelBottom.Font"), System.Drawing.Font)
        Me.panelBottom.ImeMode = CType(resources.GetObject("panelBottom.ImeMode"), System.Windows.Forms.ImeMode)
        Me.panelBottom.Location = CType(resources.GetObject("panelBottom.Location"), System.Drawing.Point)
        Me.panelBottom.Name = "panelBottom"
        Me.panelBottom.RightToLeft = CType(resources.GetObject("panelBottom.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.panelBottom.Size = CType(resources.GetObject("panelBottom.Size"), System.Drawing.Size)
        Me.panelBottom.TabIndex = CType(resources.GetObject("panelBottom.TabIndex"), Integer)
        Me.panelBottom.Text = resources.GetString("panelBottom.Text")
        Me.ToolTip1.SetToolTip(Me.panelBottom, resources.GetString("panelBottom.ToolTip"))
        Me.panelBottom.Visible = CType(resources.GetObject("panelBottom.Visible"), Boolean)
        '
        'lblGraphMemo1
        '
        Me.lblGraphMemo1.AccessibleDescription = resources.GetString("lblGraphMemo1.AccessibleDescription")
        Me.lblGraphMemo1.AccessibleName = resources.GetString("lblGraphMemo1.AccessibleName")
        Me.lblGraphMemo1.Anchor = CType(resources.GetObject("lblGraphMemo1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblGraphMemo1.AutoSize = CType(resources.GetObject("lblGraphMemo1.AutoSize"), Boolean)
        Me.lblGraphMemo1.Dock = CType(resources.GetObject("lblGraphMemo1.Dock"), System.Windows.Forms.DockStyle)
        Me.lblGraphMemo1.Enabled = CType(resources.GetObject("lblGraphMemo1.Enabled"), Boolean)
        Me.lblGraphMemo1.Font = CType(resources.GetObject("lblGraphMemo1.Font"), System.Drawing.Font)
        Me.lblGraphMemo1.Image = CType(resources.GetObject("lblGraphMemo1.Image"), System.Drawing.Image)
        Me.lblGraphMemo1.ImageAlign = CType(resources.GetObject("lblGraphMemo1.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblGraphMemo1.ImageIndex = CType(resources.GetObject("lblGraphMemo1.ImageIndex"), Integer)
        Me.lblGraphMemo1.ImeMode = CType(resources.GetObject("lblGraphMemo1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblGraphMemo1.Location = CType(resources.GetObject("lblGraphMemo1.Location"), System.Drawing.Point)
        Me.lblGraphMemo1.Name = "lblGraphMemo1"
        Me.lblGraphMemo1.RightToLeft = CType(resources.GetObject("lblGraphMemo1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblGraphMemo1.Size = CType(resources.GetObject("lblGraphMemo1.Size"), System.Drawing.Size)
        Me.lblGraphMemo1.TabIndex = CType(resources.GetObject("lblGraphMemo1.TabIndex"), Integer)
        Me.lblGraphMemo1.Text = resources.GetString("lblGraphMemo1.Text")
        Me.lblGraphMemo1.TextAlign = CType(resources.GetObject("lblGraphMemo1.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip1.SetToolTip(Me.lblGraphMemo1, resources.GetString("lblGraphMemo1.ToolTip"))
        Me.lblGraphMemo1.Visible = CType(resources.GetObject("lblGraphMemo1.Visible"), Boolean)
        '
        'lblGraphMemo2
        '
        Me.lblGraphMemo2.AccessibleDescription = resources.GetString("lblGraphMemo2.AccessibleDescription")
        Me.lblGraphMemo2.AccessibleName = resources.GetString("lblGraphMemo2.AccessibleName")
        Me.lblGraphMemo2.Anchor = CType(resources.GetObject("lblGraphMemo2.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblGraphMemo2.AutoSize = CType(resources.GetObject("lblGraphMemo2.AutoSize"), Boolean)
        Me.lblGraphMemo2.Dock = CType(resources.GetObject("lblGraphMemo2.Dock"), System.Windows.Forms.DockStyle)
        Me.lblGraphMemo2.Enabled = CType(resources.GetObject("lblGraphMemo2.Enabled"), Boolean)
        Me.lblGraphMemo2.Font = CType(resources.GetObject("lblGraphMemo2.Font"), System.Drawing.Font)
        Me.lblGraphMemo2.Image = CType(resources.GetObject("lblGraphMemo2.Image"), System.Drawing.Image)
        Me.lblGraphMemo2.ImageAlign = CType(resources.GetObject("lblGraphMemo2.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblGraphMemo2.ImageIndex = CType(resources.GetObject("lblGraphMemo2.ImageIndex"), Integer)
        Me.lblGraphMemo2.ImeMode = CType(resources.GetObject("lblGraphMemo2.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblGraphMemo2.Location = CType(resources.GetObject("lblGraphMemo2.Location"), System.Drawing.Point)
        Me.lblGraphMemo2.Name = "lblGraphMemo2"
        Me.lblGraphMemo2.RightToLeft = CType(resources.GetObject("lblGraphMemo2.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblGraphMemo2.Size = CType(resources.GetObject("lblGraphMemo2.Size"), System.Drawing.Size)
        Me.lblGraphMemo2.TabIndex = CType(resources.GetObject("lblGraphMemo2.TabIndex"), Integer)
        Me.lblGraphMemo2.Text = resources.GetString("lblGraphMemo2.Text")
        Me.lblGraphMemo2.TextAlign = CType(resources.GetObject("lblGraphMemo2.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip1.SetToolTip(Me.lblGraphMemo2, resources.GetString("lblGraphMemo2.ToolTip"))
        Me.lblGraphMemo2.Visible = CType(resources.GetObject("lblGraphMemo2.Visible"), Boolean)
        '
        'Label5
        '
        Me.Label5.AccessibleDescription = resources.GetString("Label5.AccessibleDescription")
        Me.Label5.AccessibleName = resources.GetString("Label5.AccessibleName")
        Me.Label5.Anchor = CType(resources.GetObject("Label5.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoSize = CType(resources.GetObject("Label5.AutoSize"), Boolean)
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label5.Dock = CType(resources.GetObject("Label5.Dock"), System.Windows.Forms.DockStyle)
        Me.Label5.Enabled = CType(resources.GetObject("Label5.Enabled"), Boolean)
        Me.Label5.Font = CType(resources.GetObject("Label5.Font"), System.Drawing.Font)
        Me.Label5.Image = CType(resources.GetObject("Label5.Image"), System.Drawing.Image)
        Me.Label5.ImageAlign = CType(resources.GetObject("Label5.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label5.ImageIndex = CType(resources.GetObject("Label5.ImageIndex"), Integer)
        Me.Label5.ImageList = Me.btnType5
        Me.Label5.ImeMode = CType(resources.GetObject("Label5.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label5.Location = CType(resources.GetObject("Label5.Location"), System.Drawing.Point)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = CType(resources.GetObject("Label5.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label5.Size = CType(resources.GetObject("Label5.Size"), System.Drawing.Size)
        Me.Label5.TabIndex = CType(resources.GetObject("Label5.TabIndex"), Integer)
        Me.Label5.Text = resources.GetString("Label5.Text")
        Me.Label5.TextAlign = CType(resources.GetObject("Label5.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip1.SetToolTip(Me.Label5, resources.GetString("Label5.ToolTip"))
        Me.Label5.Visible = CType(resources.GetObject("Label5.Visible"), Boolean)
        '
        'btnType5
        '
        Me.btnType5.ColorDepth = System.Windows.Forms.ColorDepth.Depth24Bit
        Me.btnType5.ImageSize = CType(resources.GetObject("btnType5.ImageSize"), System.Drawing.Size)
        Me.btnType5.ImageStream = CType(resources.GetObject("btnType5.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.btnType5.TransparentColor = System.Drawing.Color.Transparent
        '
        'Label4
        '
        Me.Label4.AccessibleDescription = resources.GetString("Label4.AccessibleDescription")
        Me.Label4.AccessibleName = resources.GetString("Label4.AccessibleName")
        Me.Label4.Anchor = CType(resources.GetObject("Label4.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = CType(resources.GetObject("Label4.AutoSize"), Boolean)
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label4.Dock = CType(resources.GetObject("Label4.Dock"), System.Windows.Forms.DockStyle)
        Me.Label4.Enabled = CType(resources.GetObject("Label4.Enabled"), Boolean)
        Me.Label4.Font = CType(resources.GetObject("Label4.Font"), System.Drawing.Font)
        Me.Label4.Image = CType(resources.GetObject("Label4.Image"), System.Drawing.Image)
        Me.Label4.ImageAlign = CType(resources.GetObject("Label4.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label4.ImageIndex = CType(resources.GetObject("Label4.ImageIndex"), Integer)
        Me.Label4.ImageList = Me.btnType4
        Me.Label4.ImeMode = CType(resources.GetObject("Label4.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label4.Location = CType(resources.GetObject("Label4.Location"), System.Drawing.Point)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = CType(resources.GetObject("Label4.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label4.Size = CType(resources.GetObject("Label4.Size"), System.Drawing.Size)
        Me.Label4.TabIndex = CType(resources.GetObject("Label4.TabIndex"), Integer)
        Me.Label4.Text = resources.GetString("Label4.Text")
        Me.Label4.TextAlign = CType(resources.GetObject("Label4.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip1.SetToolTip(Me.Label4, resources.GetString("Label4.ToolTip"))
        Me.Label4.Visible = CType(resources.GetObject("Label4.Visible"), Boolean)
        '
        'btnType4
        '
        Me.btnType4.ColorDepth = System.Windows.Forms.ColorDepth.Depth24Bit
        Me.btnType4.ImageSize = CType(resources.GetObject("btnType4.ImageSize"), System.Drawing.Size)
        Me.btnType4.ImageStream = CType(resources.GetObject("btnType4.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.btnType4.TransparentColor = System.Drawing.Color.Transparent
        '
        'Label6
        '
        Me.Label6.AccessibleDescription = resources.GetString("Label6.AccessibleDescription")
        Me.Label6.AccessibleName = resources.GetString("Label6.AccessibleName")
        Me.Label6.Anchor = CType(resources.GetObject("Label6.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label6.AutoSize = CType(resources.GetObject("Label6.AutoSize"), Boolean)
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label6.Dock = CType(resources.GetObject("Label6.Dock"), System.Windows.Forms.DockStyle)
        Me.Label6.Enabled = CType(resources.GetObject("Label6.Enabled"), Boolean)
        Me.Label6.Font = CType(resources.GetObject("Label6.Font"), System.Drawing.Font)
        Me.Label6.Image = CType(resources.GetObject("Label6.Image"), System.Drawing.Image)
        Me.Label6.ImageAlign = CType(resources.GetObject("Label6.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label6.ImageIndex = CType(resources.GetObject("Label6.ImageIndex"), Integer)
        Me.Label6.ImageList = Me.btnType3
        Me.Label6.ImeMode = CType(resources.GetObject("Label6.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label6.Location = CType(resources.GetObject("Label6.Location"), System.Drawing.Point)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = CType(resources.GetObject("Label6.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label6.Size = CType(resources.GetObject("Label6.Size"), System.Drawing.Size)
        Me.Label6.TabIndex = CType(resources.GetObject("Label6.TabIndex"), Integer)
        Me.Label6.Text = resources.GetString("Label6.Text")
        Me.Label6.TextAlign = CType(resources.GetObject("Label6.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip1.SetToolTip(Me.Label6, resources.GetString("Label6.ToolTip"))
        Me.Label6.Visible = CType(resources.GetObject("Label6.Visible"), Boolean)
        '
        'btnType3
        '
        Me.btnType3.ColorDepth = System.Windows.Forms.ColorDepth.Depth24Bit
        Me.btnType3.ImageSize = CType(resources.GetObject("btnType3.ImageSize"), System.Drawing.Size)
        Me.btnType3.ImageStream = CType(resources.GetObject("btnType3.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.btnType3.TransparentColor = System.Drawing.Color.Transparent
        '
        'Label7
        '
        Me.Label7.AccessibleDescription = resources.GetString("Label7.AccessibleDescription")
        Me.Label7.AccessibleName = resources.GetString("Label7.AccessibleName")
        Me.Label7.Anchor = CType(resources.GetObject("Label7.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoSize = CType(resources.GetObject("Label7.AutoSize"), Boolean)
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label7.Dock = CType(resources.GetObject("Label7.Dock"), System.Windows.Forms.DockStyle)
        Me.Label7.Enabled = CType(resources.GetObject("Label7.Enabled"), Boolean)
        Me.Label7.Font = CType(resources.GetObject("Label7.Font"), System.Drawing.Font)
        Me.Label7.Image = CType(resources.GetObject("Label7.Image"), System.Drawing.Image)
        Me.Label7.ImageAlign = CType(resources.GetObject("Label7.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label7.ImageIndex = CType(resources.GetObject("Label7.ImageIndex"), Integer)
        Me.Label7.ImageList = Me.btnType2
        Me.Label7.ImeMode = CType(resources.GetObject("Label7.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label7.Location = CType(resources.GetObject("Label7.Location"), System.Drawing.Point)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = CType(resources.GetObject("Label7.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label7.Size = CType(resources.GetObject("Label7.Size"), System.Drawing.Size)
        Me.Label7.TabIndex = CType(resources.GetObject("Label7.TabIndex"), Integer)
        Me.Label7.Text = resources.GetString("Label7.Text")
        Me.Label7.TextAlign = CType(resources.GetObject("Label7.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip1.SetToolTip(Me.Label7, resources.GetString("Label7.ToolTip"))
        Me.Label7.Visible = CType(resources.GetObject("Label7.Visible"), Boolean)
        '
        'btnType2
        '
        Me.btnType2.ColorDepth = System.Windows.Forms.ColorDepth.Depth24Bit
        Me.btnType2.ImageSize = CType(resources.GetObject("btnType2.ImageSize"), System.Drawing.Size)
        Me.btnType2.ImageStream = CType(resources.GetObject("btnType2.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.btnType2.TransparentColor = System.Drawing.Color.Transparent
        '
        'Label8
        '
        Me.Label8.AccessibleDescription = resources.GetString("Label8.AccessibleDescription")
        Me.Label8.AccessibleName = resources.GetString("Label8.AccessibleName")
        Me.Label8.Anchor = CType(resources.GetObject("Label8.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label8.AutoSize = CType(resources.GetObject("Label8.AutoSize"), Boolean)
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label8.Dock = CType(resources.GetObject("Label8.Dock"), System.Windows.Forms.DockStyle)
        Me.Label8.Enabled = CType(resources.GetObject("Label8.Enabled"), Boolean)
        Me.Label8.Font = CType(resources.GetObject("Label8.Font"), System.Drawing.Font)
        Me.Label8.Image = CType(resources.GetObject("Label8.Image"), System.Drawing.Image)
        Me.Label8.ImageAlign = CType(resources.GetObject("Label8.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label8.ImageIndex = CType(resources.GetObject("Label8.ImageIndex"), Integer)
        Me.Label8.ImageList = Me.btnType1
        Me.Label8.ImeMode = CType(resources.GetObject("Label8.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label8.Location = CType(resources.GetObject("Label8.Location"), System.Drawing.Point)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = CType(resources.GetObject("Label8.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label8.Size = CType(resources.GetObject("Label8.Size"), System.Drawing.Size)
        Me.Label8.TabIndex = CType(resources.GetObject("Label8.TabIndex"), Integer)
        Me.Label8.Text = resources.GetString("Label8.Text")
        Me.Label8.TextAlign = CType(resources.GetObject("Label8.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip1.SetToolTip(Me.Label8, resources.GetString("Label8.ToolTip"))
        Me.Label8.Visible = CType(resources.GetObject("Label8.Visible"), Boolean)
        '
        'btnType1
        '
        Me.btnType1.ColorDepth = System.Windows.Forms.ColorDepth.Depth24Bit
        Me.btnType1.ImageSize = CType(resources.GetObject("btnType1.ImageSize"), System.Drawing.Size)
        Me.btnType1.ImageStream = CType(resources.GetObject("btnType1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.btnType1.TransparentColor = System.Drawing.Color.Transparent
        '
        'PictureBox9
        '
        Me.PictureBox9.AccessibleDescription = resources.GetString("PictureBox9.AccessibleDescription")
        Me.PictureBox9.AccessibleName = resources.GetString("PictureBox9.AccessibleName")
        Me.PictureBox9.Anchor = CType(resources.GetObject("PictureBox9.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.PictureBox9.BackgroundImage = CType(resources.GetObject("PictureBox9.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox9.Dock = CType(resources.GetObject("PictureBox9.Dock"), System.Windows.Forms.DockStyle)
        Me.PictureBox9.Enabled = CType(resources.GetObject("PictureBox9.Enabled"), Boolean)
        Me.PictureBox9.Font = CType(resources.GetObject("PictureBox9.Font"), System.Drawing.Font)
        Me.PictureBox9.Image = CType(resources.GetObject("PictureBox9.Image"), System.Drawing.Image)
        Me.PictureBox9.ImeMode = CType(resources.GetObject("PictureBox9.ImeMode"), System.Windows.Forms.ImeMode)
        Me.PictureBox9.Location = CType(resources.GetObject("PictureBox9.Location"), System.Drawing.Point)
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.RightToLeft = CType(resources.GetObject("PictureBox9.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.PictureBox9.Size = CType(resources.GetObject("PictureBox9.Size"), System.Drawing.Size)
        Me.PictureBox9.SizeMode = CType(resources.GetObject("PictureBox9.SizeMode"), System.Windows.Forms.PictureBoxSizeMode)
        Me.PictureBox9.TabIndex = CType(resources.GetObject("PictureBox9.TabIndex"), Integer)
        Me.PictureBox9.TabStop = False
        Me.PictureBox9.Text = resources.GetString("PictureBox9.Text")
        Me.ToolTip1.SetToolTip(Me.PictureBox9, resources.GetString("PictureBox9.ToolTip"))
        Me.PictureBox9.Visible = CType(resources.GetObject("PictureBox9.Visible"), Boolean)
        '
        'PictureBox12
        '
        Me.PictureBox12.AccessibleDescription = resources.GetString("PictureBox12.AccessibleDescription")
        Me.PictureBox12.AccessibleName = resources.GetString("PictureBox12.AccessibleName")
        Me.PictureBox12.Anchor = CType(resources.GetObject("PictureBox12.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.PictureBox12.BackgroundImage = CType(resources.GetObject("PictureBox12.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox12.Dock = CType(resources.GetObject("PictureBox12.Dock"), System.Windows.Forms.DockStyle)
        Me.PictureBox12.Enabled = CType(resources.GetObject("PictureBox12.Enabled"), Boolean)
        Me.PictureBox12.Font = CType(resources.GetObject("PictureBox12.Font"), System.Drawing.Font)
        Me.PictureBox12.Image = CType(resources.GetObject("PictureBox12.Image"), System.Drawing.Image)
        Me.PictureBox12.ImeMode = CType(resources.GetObject("PictureBox12.ImeMode"), System.Windows.Forms.ImeMode)
        Me.PictureBox12.Location = CType(resources.GetObject("PictureBox12.Location"), System.Drawing.Point)
        Me.PictureBox12.Name = "PictureBox12"
        Me.PictureBox12.RightToLeft = CType(resources.GetObject("PictureBox12.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.PictureBox12.Size = CType(resources.GetObject("PictureBox12.Size"), System.Drawing.Size)
        Me.PictureBox12.SizeMode = CType(resources.GetObject("PictureBox12.SizeMode"), System.Windows.Forms.PictureBoxSizeMode)
        Me.PictureBox12.TabIndex = CType(resources.GetObject("PictureBox12.TabIndex"), Integer)
        Me.PictureBox12.TabStop = False
        Me.PictureBox12.Text = resources.GetString("PictureBox12.Text")
        Me.ToolTip1.SetToolTip(Me.PictureBox12, resources.GetString("PictureBox12.ToolTip"))
        Me.PictureBox12.Visible = CType(resources.GetObject("PictureBox12.Visible"), Boolean)
        '
        'PictureBox10
        '
        Me.PictureBox10.AccessibleDescription = resources.GetString("PictureBox10.AccessibleDescription")
        Me.PictureBox10.AccessibleName = resources.GetString("PictureBox10.AccessibleName")
        Me.PictureBox10.Anchor = CType(resources.GetObject("PictureBox10.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.PictureBox10.BackgroundImage = CType(resources.GetObject("PictureBox10.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox10.Dock = CType(resources.GetObject("PictureBox10.Dock"), System.Windows.Forms.DockStyle)
        Me.PictureBox10.Enabled = CType(resources.GetObject("PictureBox10.Enabled"), Boolean)
        Me.PictureBox10.Font = CType(resources.GetObject("PictureBox10.Font"), System.Drawing.Font)
        Me.PictureBox10.Image = CType(resources.GetObject("PictureBox10.Image"), System.Drawing.Image)
        Me.PictureBox10.ImeMode = CType(resources.GetObject("PictureBox10.ImeMode"), System.Windows.Forms.ImeMode)
        Me.PictureBox10.Location = CType(resources.GetObject("PictureBox10.Location"), System.Drawing.Point)
        Me.PictureBox10.Name = "PictureBox10"
        Me.PictureBox10.RightToLeft = CType(resources.GetObject("PictureBox10.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.PictureBox10.Size = CType(resources.GetObject("PictureBox10.Size"), System.Drawing.Size)
        Me.PictureBox10.SizeMode = CType(resources.GetObject("PictureBox10.SizeMode"), System.Windows.Forms.PictureBoxSizeMode)
        Me.PictureBox10.TabIndex = CType(resources.GetObject("PictureBox10.TabIndex"), Integer)
        Me.PictureBox10.TabStop = False
        Me.PictureBox10.Text = resources.GetString("PictureBox10.Text")
        Me.ToolTip1.SetToolTip(Me.PictureBox10, resources.GetString("PictureBox10.ToolTip"))
        Me.PictureBox10.Visible = CType(resources.GetObject("PictureBox10.Visible"), Boolean)
        '
        'PictureBox7
        '
        Me.PictureBox7.AccessibleDescription = resources.GetString("PictureBox7.AccessibleDescription")
        Me.PictureBox7.AccessibleName = resources.GetString("PictureBox7.AccessibleName")
        Me.PictureBox7.Anchor = CType(resources.GetObject("PictureBox7.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.PictureBox7.BackgroundImage = CType(resources.GetObject("PictureBox7.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox7.Dock = CType(resources.GetObject("PictureBox7.Dock"), System.Windows.Forms.DockStyle)
        Me.PictureBox7.Enabled = CType(resources.GetObject("PictureBox7.Enabled"), Boolean)
        Me.PictureBox7.Font = CType(resources.GetObject("PictureBox7.Font"), System.Drawing.Font)
        Me.PictureBox7.Image = CType(resources.GetObject("PictureBox7.Image"), System.Drawing.Image)
        Me.PictureBox7.ImeMode = CType(resources.GetObject("PictureBox7.ImeMode"), System.Windows.Forms.ImeMode)
        Me.PictureBox7.Location = CType(resources.GetObject("PictureBox7.Location"), System.Drawing.Point)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.RightToLeft = CType(resources.GetObject("PictureBox7.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.PictureBox7.Size = CType(resources.GetObject("PictureBox7.Size"), System.Drawing.Size)
        Me.PictureBox7.SizeMode = CType(resources.GetObject("PictureBox7.SizeMode"), System.Windows.Forms.PictureBoxSizeMode)
        Me.PictureBox7.TabIndex = CType(resources.GetObject("PictureBox7.TabIndex"), Integer)
        Me.PictureBox7.TabStop = False
        Me.PictureBox7.Text = resources.GetString("PictureBox7.Text")
        Me.ToolTip1.SetToolTip(Me.PictureBox7, resources.GetString("PictureBox7.ToolTip"))
        Me.PictureBox7.Visible = CType(resources.GetObject("PictureBox7.Visible"), Boolean)
        '
        'btnMost
        '
        Me.btnMost.AccessibleDescription = resources.GetString("btnMost.AccessibleDescription")
        Me.btnMost.AccessibleName = resources.GetString("btnMost.AccessibleName")
        Me.btnMost.Anchor = CType(resources.GetObject("btnMost.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.btnMost.AutoSize = CType(resources.GetObject("btnMost.AutoSize"), Boolean)
        Me.btnMost.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnMost.Dock = CType(resources.GetObject("btnMost.Dock"), System.Windows.Forms.DockStyle)
        Me.btnMost.Enabled = CType(resources.GetObject("btnMost.Enabled"), Boolean)
        Me.btnMost.Font = CType(resources.GetObject("btnMost.Font"), System.Drawing.Font)
        Me.btnMost.Image = CType(resources.GetObject("btnMost.Image"), System.Drawing.Image)
        Me.btnMost.ImageAlign = CType(resources.GetObject("btnMost.ImageAlign"), System.Drawing.ContentAlignment)
        Me.btnMost.ImageIndex = CType(resources.GetObject("btnMost.ImageIndex"), Integer)
        Me.btnMost.ImageList = Me.imgBtnMost
        Me.btnMost.ImeMode = CType(resources.GetObject("btnMost.ImeMode"), System.Windows.Forms.ImeMode)
        Me.btnMost.Location = CType(resources.GetObject("btnMost.Location"), System.Drawing.Point)
        Me.btnMost.Name = "btnMost"
        Me.btnMost.RightToLeft = CType(resources.GetObject("btnMost.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.btnMost.Size = CType(resources.GetObject("btnMost.Size"), System.Drawing.Size)
        Me.btnMost.TabIndex = CType(resources.GetObject("btnMost.TabIndex"), Integer)
        Me.btnMost.Text = resources.GetString("btnMost.Text")
        Me.btnMost.TextAlign = CType(resources.GetObject("btnMost.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip1.SetToolTip(Me.btnMost, resources.GetString("btnMost.ToolTip"))
        Me.btnMost.Visible = CType(resources.GetObject("btnMost.Visible"), Boolean)
        '
        'imgBtnMost
        '
        Me.imgBtnMost.ColorDepth = System.Windows.Forms.ColorDepth.Depth16Bit
        Me.imgBtnMost.ImageSize = CType(resources.GetObject("imgBtnMost.ImageSize"), System.Drawing.Size)
        Me.imgBtnMost.ImageStream = CType(resources.GetObject("imgBtnMost.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgBtnMost.TransparentColor = System.Drawing.Color.Transparent
        '
        'PictBoxIHW1
        '
        Me.PictBoxIHW1.AccessibleDescription = resources.GetString("PictBoxIHW1.AccessibleDescription")
        Me.PictBoxIHW1.AccessibleName = resources.GetString("PictBoxIHW1.AccessibleName")
        Me.PictBoxIHW1.Anchor = CType(resources.GetObject("PictBoxIHW1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.PictBoxIHW1.BackgroundImage = CType(resources.GetObject("PictBoxIHW1.BackgroundImage"), System.Drawing.Image)
        Me.PictBoxIHW1.Dock = CType(resources.GetObject("PictBoxIHW1.Dock"), System.Windows.Forms.DockStyle)
        Me.PictBoxIHW1.Enabled = CType(resources.GetObject("PictBoxIHW1.Enabled"), Boolean)
        Me.PictBoxIHW1.Font = CType(resources.GetObject("PictBoxIHW1.Font"), System.Drawing.Font)
        Me.PictBoxIHW1.Image = CType(resources.GetObject("PictBoxIHW1.Image"), System.Drawing.Image)
        Me.PictBoxIHW1.ImeMode = CType(resources.GetObject("PictBoxIHW1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.PictBoxIHW1.Location = CType(resources.GetObject("PictBoxIHW1.Location"), System.Drawing.Point)
        Me.PictBoxIHW1.Name = "PictBoxIHW1"
        Me.PictBoxIHW1.RightToLeft = CType(resources.GetObject("PictBoxIHW1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.PictBoxIHW1.Size = CType(resources.GetObject("PictBoxIHW1.Size"), System.Drawing.Size)
        Me.PictBoxIHW1.SizeMode = CType(resources.GetObject("PictBoxIHW1.SizeMode"), System.Windows.Forms.PictureBoxSizeMode)
        Me.PictBoxIHW1.TabIndex = CType(resources.GetObject("PictBoxIHW1.TabIndex"), Integer)
        Me.PictBoxIHW1.TabStop = False
        Me.PictBoxIHW1.Text = resources.GetString("PictBoxIHW1.Text")
        Me.ToolTip1.SetToolTip(Me.PictBoxIHW1, resources.GetString("PictBoxIHW1.ToolTip"))
        Me.PictBoxIHW1.Visible = CType(resources.GetObject("PictBoxIHW1.Visible"), Boolean)
        '
        'PictBoxIHW2
        '
        Me.PictBoxIHW2.AccessibleDescription = resources.GetString("PictBoxIHW2.AccessibleDescription")
        Me.PictBoxIHW2.AccessibleName = resources.GetString("PictBoxIHW2.AccessibleName")
        Me.PictBoxIHW2.Anchor = CType(resources.GetObject("PictBoxIHW2.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.PictBoxIHW2.BackgroundImage = CType(resources.GetObject("PictBoxIHW2.BackgroundImage"), System.Drawing.Image)
        Me.PictBoxIHW2.Dock = CType(resources.GetObject("PictBoxIHW2.Dock"), System.Windows.Forms.DockStyle)
        Me.PictBoxIHW2.Enabled = CType(resources.GetObject("PictBoxIHW2.Enabled"), Boolean)
        Me.PictBoxIHW2.Font = CType(resources.GetObject("PictBoxIHW2.Font"), System.Drawing.Font)
        Me.PictBoxIHW2.Image = CType(resources.GetObject("PictBoxIHW2.Image"), System.Drawing.Image)
        Me.PictBoxIHW2.ImeMode = CType(resources.GetObject("PictBoxIHW2.ImeMode"), System.Windows.Forms.ImeMode)
        Me.PictBoxIHW2.Location = CType(resources.GetObject("PictBoxIHW2.Location"), System.Drawing.Point)
        Me.PictBoxIHW2.Name = "PictBoxIHW2"
        Me.PictBoxIHW2.RightToLeft = CType(resources.GetObject("PictBoxIHW2.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.PictBoxIHW2.Size = CType(resources.GetObject("PictBoxIHW2.Size"), System.Drawing.Size)
        Me.PictBoxIHW2.SizeMode = CType(resources.GetObject("PictBoxIHW2.SizeMode"), System.Windows.Forms.PictureBoxSizeMode)
        Me.PictBoxIHW2.TabIndex = CType(resources.GetObject("PictBoxIHW2.TabIndex"), Integer)
        Me.PictBoxIHW2.TabStop = False
        Me.PictBoxIHW2.Text = resources.GetString("PictBoxIHW2.Text")
        Me.ToolTip1.SetToolTip(Me.PictBoxIHW2, resources.GetString("PictBoxIHW2.ToolTip"))
        Me.PictBoxIHW2.Visible = CType(resources.GetObject("PictBoxIHW2.Visible"), Boolean)
        '
        'PictBoxIHW3
        '
        Me.PictBoxIHW3.AccessibleDescription = resources.GetString("PictBoxIHW3.AccessibleDescription")
        Me.PictBoxIHW3.AccessibleName = resources.GetString("PictBoxIHW3.AccessibleName")
        Me.PictBoxIHW3.Anchor = CType(resources.GetObject("PictBoxIHW3.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.PictBoxIHW3.BackgroundImage = CType(resources.GetObject("PictBoxIHW3.BackgroundImage"), System.Drawing.Image)
        Me.PictBoxIHW3.Dock = CType(resources.GetObject("PictBoxIHW3.Dock"), System.Windows.Forms.DockStyle)
        Me.PictBoxIHW3.Enabled = CType(resources.GetObject("PictBoxIHW3.Enabled"), Boolean)
        Me.PictBoxIHW3.Font = CType(resources.GetObject("PictBoxIHW3.Font"), System.Drawing.Font)
        Me.PictBoxIHW3.Image = CType(resources.GetObject("PictBoxIHW3.Image"), System.Drawing.Image)
        Me.PictBoxIHW3.ImeMode = CType(resources.GetObject("PictBoxIHW3.ImeMode"), System.Windows.Forms.ImeMode)
        Me.PictBoxIHW3.Location = CType(resources.GetObject("PictBoxIHW3.Location"), System.Drawing.Point)
        Me.PictBoxIHW3.Name = "PictBoxIHW3"
        Me.PictBoxIHW3.RightToLeft = CType(resources.GetObject("PictBoxIHW3.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.PictBoxIHW3.Size = CType(resources.GetObject("PictBoxIHW3.Size"), System.Drawing.Size)
        Me.PictBoxIHW3.SizeMode = CType(resources.GetObject("PictBoxIHW3.SizeMode"), System.Windows.Forms.PictureBoxSizeMode)
        Me.PictBoxIHW3.TabIndex = CType(resources.GetObject("PictBoxIHW3.TabIndex"), Integer)
        Me.PictBoxIHW3.TabStop = False
        Me.PictBoxIHW3.Text = resources.GetString("PictBoxIHW3.Text")
        Me.ToolTip1.SetToolTip(Me.PictBoxIHW3, resources.GetString("PictBoxIHW3.ToolTip"))
        Me.PictBoxIHW3.Visible = CType(resources.GetObject("PictBoxIHW3.Visible"), Boolean)
        '
        'PictBoxIHW4
        '
        Me.PictBoxIHW4.AccessibleDescription = resources.GetString("PictBoxIHW4.AccessibleDescription")
        Me.PictBoxIHW4.AccessibleName = resources.GetString("PictBoxIHW4.AccessibleName")
        Me.PictBoxIHW4.Anchor = CType(resources.GetObject("PictBoxIHW4.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.PictBoxIHW4.BackgroundImage = CType(resources.GetObject("PictBoxIHW4.BackgroundImage"), System.Drawing.Image)
        Me.PictBoxIHW4.Dock = CType(resources.GetObject("PictBoxIHW4.Dock"), System.Windows.Forms.DockStyle)
        Me.PictBoxIHW4.Enabled = CType(resources.GetObject("PictBoxIHW4.Enabled"), Boolean)
        Me.PictBoxIHW4.Font = CType(resources.GetObject("PictBoxIHW4.Font"), System.Drawing.Font)
        Me.PictBoxIHW4.Image = CType(resources.GetObject("PictBoxIHW4.Image"), System.Drawing.Image)
        Me.PictBoxIHW4.ImeMode = CType(resources.GetObject("PictBoxIHW4.ImeMode"), System.Windows.Forms.ImeMode)
        Me.PictBoxIHW4.Location = CType(resources.GetObject("PictBoxIHW4.Location"), System.Drawing.Point)
        Me.PictBoxIHW4.Name = "PictBoxIHW4"
        Me.PictBoxIHW4.RightToLeft = CType(resources.GetObject("PictBoxIHW4.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.PictBoxIHW4.Size = CType(resources.GetObject("PictBoxIHW4.Size"), System.Drawing.Size)
        Me.PictBoxIHW4.SizeMode = CType(resources.GetObject("PictBoxIHW4.SizeMode"), System.Windows.Forms.PictureBoxSizeMode)
        Me.PictBoxIHW4.TabIndex = CType(resources.GetObject("PictBoxIHW4.TabIndex"), Integer)
        Me.PictBoxIHW4.TabStop = False
        Me.PictBoxIHW4.Text = resources.GetString("PictBoxIHW4.Text")
        Me.ToolTip1.SetToolTip(Me.PictBoxIHW4, resources.GetString("PictBoxIHW4.ToolTip"))
        Me.PictBoxIHW4.Visible = CType(resources.GetObject("PictBoxIHW4.Visible"), Boolean)
        '
        'PictBoxIHW5
        '
        Me.PictBoxIHW5.AccessibleDescription = resources.GetString("PictBoxIHW5.AccessibleDescription")
        Me.PictBoxIHW5.AccessibleName = resources.GetString("PictBoxIHW5.AccessibleName")
        Me.PictBoxIHW5.Anchor = CType(resources.GetObject("PictBoxIHW5.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.PictBoxIHW5.BackgroundImage = CType(resources.GetObject("PictBoxIHW5.BackgroundImage"), System.Drawing.Image)
        Me.PictBoxIHW5.Dock = CType(resources.GetObject("PictBoxIHW5.Dock"), System.Windows.Forms.DockStyle)
        Me.PictBoxIHW5.Enabled = CType(resources.GetObject("PictBoxIHW5.Enabled"), Boolean)
        Me.PictBoxIHW5.Font = CType(resources.GetObject("PictBoxIHW5.Font"), System.Drawing.Font)
        Me.PictBoxIHW5.Image = CType(resources.GetObject("PictBoxIHW5.Image"), System.Drawing.Image)
        Me.PictBoxIHW5.ImeMode = CType(resources.GetObject("PictBoxIHW5.ImeMode"), System.Windows.Forms.ImeMode)
        Me.PictBoxIHW5.Location = CType(resources.GetObject("PictBoxIHW5.Location"), System.Drawing.Point)
        Me.PictBoxIHW5.Name = "PictBoxIHW5"
        Me.PictBoxIHW5.RightToLeft = CType(resources.GetObject("PictBoxIHW5.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.PictBoxIHW5.Size = CType(resources.GetObject("PictBoxIHW5.Size"), System.Drawing.Size)
        Me.PictBoxIHW5.SizeMode = CType(resources.GetObject("PictBoxIHW5.SizeMode"), System.Windows.Forms.PictureBoxSizeMode)
        Me.PictBoxIHW5.TabIndex = CType(resources.GetObject("PictBoxIHW5.TabIndex"), Integer)
        Me.PictBoxIHW5.TabStop = False
        Me.PictBoxIHW5.Text = resources.GetString("PictBoxIHW5.Text")
        Me.ToolTip1.SetToolTip(Me.PictBoxIHW5, resources.GetString("PictBoxIHW5.ToolTip"))
        Me.PictBoxIHW5.Visible = CType(resources.GetObject("PictBoxIHW5.Visible"), Boolean)
        '
        'PictBoxIHW6
        '
        Me.PictBoxIHW6.AccessibleDescription = resources.GetString("PictBoxIHW6.AccessibleDescription")
        Me.PictBoxIHW6.AccessibleName = resources.GetString("PictBoxIHW6.AccessibleName")
        Me.PictBoxIHW6.Anchor = CType(resources.GetObject("PictBoxIHW6.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.PictBoxIHW6.BackgroundImage = CType(resources.GetObject("PictBoxIHW6.BackgroundImage"), System.Drawing.Image)
        Me.PictBoxIHW6.Dock = CType(resources.GetObject("PictBoxIHW6.Dock"), System.Windows.Forms.DockStyle)
        Me.PictBoxIHW6.Enabled = CType(resources.GetObject("PictBoxIHW6.Enabled"), Boolean)
        Me.PictBoxIHW6.Font = CType(resources.GetObject("PictBoxIHW6.Font"), System.Drawing.Font)
        Me.PictBoxIHW6.Image = CType(resources.GetObject("PictBoxIHW6.Image"), System.Drawing.Image)
        Me.PictBoxIHW6.ImeMode = CType(resources.GetObject("PictBoxIHW6.ImeMode"), System.Windows.Forms.ImeMode)
        Me.PictBoxIHW6.Location = CType(resources.GetObject("PictBoxIHW6.Location"), System.Drawing.Point)
        Me.PictBoxIHW6.Name = "PictBoxIHW6"
        Me.PictBoxIHW6.RightToLeft = CType(resources.GetObject("PictBoxIHW6.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.PictBoxIHW6.Size = CType(resources.GetObject("PictBoxIHW6.Size"), System.Drawing.Size)
        Me.PictBoxIHW6.SizeMode = CType(resources.GetObject("PictBoxIHW6.SizeMode"), System.Windows.Forms.PictureBoxSizeMode)
        Me.PictBoxIHW6.TabIndex = CType(resources.GetObject("PictBoxIHW6.TabIndex"), Integer)
        Me.PictBoxIHW6.TabStop = False
        Me.PictBoxIHW6.Text = resources.GetString("PictBoxIHW6.Text")
        Me.ToolTip1.SetToolTip(Me.PictBoxIHW6, resources.GetString("PictBoxIHW6.ToolTip"))
        Me.PictBoxIHW6.Visible = CType(resources.GetObject("PictBoxIHW6.Visible"), Boolean)
        '
        'PictBoxIHW7
        '
        Me.PictBoxIHW7.AccessibleDescription = resources.GetString("PictBoxIHW7.AccessibleDescription")
        Me.PictBoxIHW7.AccessibleName = resources.GetString("PictBoxIHW7.AccessibleName")
    End Sub

End Class
