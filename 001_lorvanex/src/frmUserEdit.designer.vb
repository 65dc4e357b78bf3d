Partial Class frmUserEdit
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents btnPassword As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents txtMemo2 As System.Windows.Forms.TextBox
    Friend WithEvents txtMemo1 As System.Windows.Forms.TextBox
    Friend WithEvents txtUserName As System.Windows.Forms.TextBox
    Friend WithEvents lblMemo2 As System.Windows.Forms.Label
    Friend WithEvents lblMemo1 As System.Windows.Forms.Label
    Friend WithEvents lblUserName As System.Windows.Forms.Label

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmUserEdit))
        Me.btnPassword = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnOK = New System.Windows.Forms.Button
        Me.txtMemo2 = New System.Windows.Forms.TextBox
        Me.txtMemo1 = New System.Windows.Forms.TextBox
        Me.txtUserName = New System.Windows.Forms.TextBox
        Me.lblMemo2 = New System.Windows.Forms.Label
        Me.lblMemo1 = New System.Windows.Forms.Label
        Me.lblUserName = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'btnPassword
        '
        Me.btnPassword.AccessibleDescription = resources.GetString("btnPassword.AccessibleDescription")
        Me.btnPassword.AccessibleName = resources.GetString("btnPassword.AccessibleName")
        Me.btnPassword.Anchor = CType(resources.GetObject("btnPassword.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.btnPassword.BackgroundImage = CType(resources.GetObject("btnPassword.BackgroundImage"), System.Drawing.Image)
        Me.btnPassword.Dock = CType(resources.GetObject("btnPassword.Dock"), System.Windows.Forms.DockStyle)
        Me.btnPassword.Enabled = CType(resources.GetObject("btnPassword.Enabled"), Boolean)
        Me.btnPassword.FlatStyle = CType(resources.GetObject("btnPassword.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.btnPassword.Font = CType(resources.GetObject("btnPassword.Font"), System.Drawing.Font)
        Me.btnPassword.Image = CType(resources.GetObject("btnPassword.Image"), System.Drawing.Image)
        Me.btnPassword.ImageAlign = CType(resources.GetObject("btnPassword.ImageAlign"), System.Drawing.ContentAlignment)
        Me.btnPassword.ImageIndex = CType(resources.GetObject("btnPassword.ImageIndex"), Integer)
        Me.btnPassword.ImeMode = CType(resources.GetObject("btnPassword.ImeMode"), System.Windows.Forms.ImeMode)
        Me.btnPassword.Location = CType(resources.GetObject("btnPassword.Location"), System.Drawing.Point)
        Me.btnPassword.Name = "btnPassword"
        Me.btnPassword.RightToLeft = CType(resources.GetObject("btnPassword.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.btnPassword.Size = CType(resources.GetObject("btnPassword.Size"), System.Drawing.Size)
        Me.btnPassword.TabIndex = CType(resources.GetObject("btnPassword.TabIndex"), Integer)
        Me.btnPassword.Text = resources.GetString("btnPassword.Text")
        Me.btnPassword.TextAlign = CType(resources.GetObject("btnPassword.TextAlign"), System.Drawing.ContentAlignment)
        Me.btnPassword.Visible = CType(resources.GetObject("btnPassword.Visible"), Boolean)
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
        'lblMemo2
        '
        Me.lblMemo2.AccessibleDescription = resources.GetString("lblMemo2.AccessibleDescription")
        Me.lblMemo2.AccessibleName = resources.GetString("lblMemo2.AccessibleName")
        Me.lblMemo2.Anchor = CType(resources.GetObject("lblMemo2.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblMemo2.AutoSize = CType(resources.GetObject("lblMemo2.AutoSize"), Boolean)
        Me.lblMemo2.Dock = CType(resources.GetObject("lblMemo2.Dock"), System.Windows.Forms.DockStyle)
        Me.lblMemo2.Enabled = CType(resources.GetObject("lblMemo2.Enabled"), Boolean)
        Me.lblMemo2.Font = CType(resources.GetObject("lblMemo2.Font"), System.Drawing.Font)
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
        'lblMemo1
        '
        Me.lblMemo1.AccessibleDescription = resources.GetString("lblMemo1.AccessibleDescription")
        Me.lblMemo1.AccessibleName = resources.GetString("lblMemo1.AccessibleName")
        Me.lblMemo1.Anchor = CType(resources.GetObject("lblMemo1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblMemo1.AutoSize = CType(resources.GetObject("lblMemo1.AutoSize"), Boolean)
        Me.lblMemo1.Dock = CType(resources.GetObject("lblMemo1.Dock"), System.Windows.Forms.DockStyle)
        Me.lblMemo1.Enabled = CType(resources.GetObject("lblMemo1.Enabled"), Boolean)
        Me.lblMemo1.Font = CType(resources.GetObject("lblMemo1.Font"), System.Drawing.Font)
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
        'lblUserName
        '
        Me.lblUserName.AccessibleDescription = resources.GetString("lblUserName.AccessibleDescription")
        Me.lblUserName.AccessibleName = resources.GetString("lblUserName.AccessibleName")
        Me.lblUserName.Anchor = CType(resources.GetObject("lblUserName.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblUserName.AutoSize = CType(resources.GetObject("lblUserName.AutoSize"), Boolean)
        Me.lblUserName.Dock = CType(resources.GetObject("lblUserName.Dock"), System.Windows.Forms.DockStyle)
        Me.lblUserName.Enabled = CType(resources.GetObject("lblUserName.Enabled"), Boolean)
        Me.lblUserName.Font = CType(resources.GetObject("lblUserName.Font"), System.Drawing.Font)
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
        'frmUserEdit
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
        Me.Controls.Add(Me.btnPassword)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.txtMemo2)
        Me.Controls.Add(Me.txtMemo1)
        Me.Controls.Add(Me.txtUserName)
        Me.Controls.Add(Me.lblMemo2)
        Me.Controls.Add(Me.lblMemo1)
        Me.Controls.Add(Me.lblUserName)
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
        Me.Name = "frmUserEdit"
        Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ShowInTaskbar = False
        Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
        Me.Text = resources.GetString("$this.Text")
        Me.ResumeLayout(False)

    End Sub

End Class
