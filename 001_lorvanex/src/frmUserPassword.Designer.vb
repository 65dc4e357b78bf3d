<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmUserPassword
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents lblUserName As System.Windows.Forms.Label
    Friend WithEvents lblCurPassword As System.Windows.Forms.Label
    Friend WithEvents lblNewPassword As System.Windows.Forms.Label
    Friend WithEvents lblNewPassword2 As System.Windows.Forms.Label
    Friend WithEvents txtCurPassword As System.Windows.Forms.TextBox
    Friend WithEvents txtNewPassword As System.Windows.Forms.TextBox
    Friend WithEvents txtNewPassword2 As System.Windows.Forms.TextBox
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents txtUserName As System.Windows.Forms.Label

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使って変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmUserPassword))
        Me.lblUserName = New System.Windows.Forms.Label
        Me.lblCurPassword = New System.Windows.Forms.Label
        Me.lblNewPassword = New System.Windows.Forms.Label
        Me.lblNewPassword2 = New System.Windows.Forms.Label
        Me.txtCurPassword = New System.Windows.Forms.TextBox
        Me.txtNewPassword = New System.Windows.Forms.TextBox
        Me.txtNewPassword2 = New System.Windows.Forms.TextBox
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.txtUserName = New System.Windows.Forms.Label
        Me.SuspendLayout()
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
        'lblCurPassword
        '
        Me.lblCurPassword.AccessibleDescription = resources.GetString("lblCurPassword.AccessibleDescription")
        Me.lblCurPassword.AccessibleName = resources.GetString("lblCurPassword.AccessibleName")
        Me.lblCurPassword.Anchor = CType(resources.GetObject("lblCurPassword.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblCurPassword.AutoSize = CType(resources.GetObject("lblCurPassword.AutoSize"), Boolean)
        Me.lblCurPassword.Dock = CType(resources.GetObject("lblCurPassword.Dock"), System.Windows.Forms.DockStyle)
        Me.lblCurPassword.Enabled = CType(resources.GetObject("lblCurPassword.Enabled"), Boolean)
        Me.lblCurPassword.Font = CType(resources.GetObject("lblCurPassword.Font"), System.Drawing.Font)
        Me.lblCurPassword.Image = CType(resources.GetObject("lblCurPassword.Image"), System.Drawing.Image)
        Me.lblCurPassword.ImageAlign = CType(resources.GetObject("lblCurPassword.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblCurPassword.ImageIndex = CType(resources.GetObject("lblCurPassword.ImageIndex"), Integer)
        Me.lblCurPassword.ImeMode = CType(resources.GetObject("lblCurPassword.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblCurPassword.Location = CType(resources.GetObject("lblCurPassword.Location"), System.Drawing.Point)
        Me.lblCurPassword.Name = "lblCurPassword"
        Me.lblCurPassword.RightToLeft = CType(resources.GetObject("lblCurPassword.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblCurPassword.Size = CType(resources.GetObject("lblCurPassword.Size"), System.Drawing.Size)
        Me.lblCurPassword.TabIndex = CType(resources.GetObject("lblCurPassword.TabIndex"), Integer)
        Me.lblCurPassword.Text = resources.GetString("lblCurPassword.Text")
        Me.lblCurPassword.TextAlign = CType(resources.GetObject("lblCurPassword.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblCurPassword.Visible = CType(resources.GetObject("lblCurPassword.Visible"), Boolean)
        '
        'lblNewPassword
        '
        Me.lblNewPassword.AccessibleDescription = resources.GetString("lblNewPassword.AccessibleDescription")
        Me.lblNewPassword.AccessibleName = resources.GetString("lblNewPassword.AccessibleName")
        Me.lblNewPassword.Anchor = CType(resources.GetObject("lblNewPassword.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblNewPassword.AutoSize = CType(resources.GetObject("lblNewPassword.AutoSize"), Boolean)
        Me.lblNewPassword.Dock = CType(resources.GetObject("lblNewPassword.Dock"), System.Windows.Forms.DockStyle)
        Me.lblNewPassword.Enabled = CType(resources.GetObject("lblNewPassword.Enabled"), Boolean)
        Me.lblNewPassword.Font = CType(resources.GetObject("lblNewPassword.Font"), System.Drawing.Font)
        Me.lblNewPassword.Image = CType(resources.GetObject("lblNewPassword.Image"), System.Drawing.Image)
        Me.lblNewPassword.ImageAlign = CType(resources.GetObject("lblNewPassword.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblNewPassword.ImageIndex = CType(resources.GetObject("lblNewPassword.ImageIndex"), Integer)
        Me.lblNewPassword.ImeMode = CType(resources.GetObject("lblNewPassword.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblNewPassword.Location = CType(resources.GetObject("lblNewPassword.Location"), System.Drawing.Point)
        Me.lblNewPassword.Name = "lblNewPassword"
        Me.lblNewPassword.RightToLeft = CType(resources.GetObject("lblNewPassword.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblNewPassword.Size = CType(resources.GetObject("lblNewPassword.Size"), System.Drawing.Size)
        Me.lblNewPassword.TabIndex = CType(resources.GetObject("lblNewPassword.TabIndex"), Integer)
        Me.lblNewPassword.Text = resources.GetString("lblNewPassword.Text")
        Me.lblNewPassword.TextAlign = CType(resources.GetObject("lblNewPassword.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblNewPassword.Visible = CType(resources.GetObject("lblNewPassword.Visible"), Boolean)
        '
        'lblNewPassword2
        '
        Me.lblNewPassword2.AccessibleDescription = resources.GetString("lblNewPassword2.AccessibleDescription")
        Me.lblNewPassword2.AccessibleName = resources.GetString("lblNewPassword2.AccessibleName")
        Me.lblNewPassword2.Anchor = CType(resources.GetObject("lblNewPassword2.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblNewPassword2.AutoSize = CType(resources.GetObject("lblNewPassword2.AutoSize"), Boolean)
        Me.lblNewPassword2.Dock = CType(resources.GetObject("lblNewPassword2.Dock"), System.Windows.Forms.DockStyle)
        Me.lblNewPassword2.Enabled = CType(resources.GetObject("lblNewPassword2.Enabled"), Boolean)
        Me.lblNewPassword2.Font = CType(resources.GetObject("lblNewPassword2.Font"), System.Drawing.Font)
        Me.lblNewPassword2.Image = CType(resources.GetObject("lblNewPassword2.Image"), System.Drawing.Image)
        Me.lblNewPassword2.ImageAlign = CType(resources.GetObject("lblNewPassword2.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblNewPassword2.ImageIndex = CType(resources.GetObject("lblNewPassword2.ImageIndex"), Integer)
        Me.lblNewPassword2.ImeMode = CType(resources.GetObject("lblNewPassword2.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblNewPassword2.Location = CType(resources.GetObject("lblNewPassword2.Location"), System.Drawing.Point)
        Me.lblNewPassword2.Name = "lblNewPassword2"
        Me.lblNewPassword2.RightToLeft = CType(resources.GetObject("lblNewPassword2.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblNewPassword2.Size = CType(resources.GetObject("lblNewPassword2.Size"), System.Drawing.Size)
        Me.lblNewPassword2.TabIndex = CType(resources.GetObject("lblNewPassword2.TabIndex"), Integer)
        Me.lblNewPassword2.Text = resources.GetString("lblNewPassword2.Text")
        Me.lblNewPassword2.TextAlign = CType(resources.GetObject("lblNewPassword2.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblNewPassword2.Visible = CType(resources.GetObject("lblNewPassword2.Visible"), Boolean)
        '
        'txtCurPassword
        '
        Me.txtCurPassword.AccessibleDescription = resources.GetString("txtCurPassword.AccessibleDescription")
        Me.txtCurPassword.AccessibleName = resources.GetString("txtCurPassword.AccessibleName")
        Me.txtCurPassword.Anchor = CType(resources.GetObject("txtCurPassword.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.txtCurPassword.AutoSize = CType(resources.GetObject("txtCurPassword.AutoSize"), Boolean)
        Me.txtCurPassword.BackgroundImage = CType(resources.GetObject("txtCurPassword.BackgroundImage"), System.Drawing.Image)
        Me.txtCurPassword.Dock = CType(resources.GetObject("txtCurPassword.Dock"), System.Windows.Forms.DockStyle)
        Me.txtCurPassword.Enabled = CType(resources.GetObject("txtCurPassword.Enabled"), Boolean)
        Me.txtCurPassword.Font = CType(resources.GetObject("txtCurPassword.Font"), System.Drawing.Font)
        Me.txtCurPassword.ImeMode = CType(resources.GetObject("txtCurPassword.ImeMode"), System.Windows.Forms.ImeMode)
        Me.txtCurPassword.Location = CType(resources.GetObject("txtCurPassword.Location"), System.Drawing.Point)
        Me.txtCurPassword.MaxLength = CType(resources.GetObject("txtCurPassword.MaxLength"), Integer)
        Me.txtCurPassword.Multiline = CType(resources.GetObject("txtCurPassword.Multiline"), Boolean)
        Me.txtCurPassword.Name = "txtCurPassword"
        Me.txtCurPassword.PasswordChar = CType(resources.GetObject("txtCurPassword.PasswordChar"), Char)
        Me.txtCurPassword.RightToLeft = CType(resources.GetObject("txtCurPassword.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.txtCurPassword.ScrollBars = CType(resources.GetObject("txtCurPassword.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.txtCurPassword.Size = CType(resources.GetObject("txtCurPassword.Size"), System.Drawing.Size)
        Me.txtCurPassword.TabIndex = CType(resources.GetObject("txtCurPassword.TabIndex"), Integer)
        Me.txtCurPassword.Text = resources.GetString("txtCurPassword.Text")
        Me.txtCurPassword.TextAlign = CType(resources.GetObject("txtCurPassword.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.txtCurPassword.Visible = CType(resources.GetObject("txtCurPassword.Visible"), Boolean)
        Me.txtCurPassword.WordWrap = CType(resources.GetObject("txtCurPassword.WordWrap"), Boolean)
        '
        'txtNewPassword
        '
        Me.txtNewPassword.AccessibleDescription = resources.GetString("txtNewPassword.AccessibleDescription")
        Me.txtNewPassword.AccessibleName = resources.GetString("txtNewPassword.AccessibleName")
        Me.txtNewPassword.Anchor = CType(resources.GetObject("txtNewPassword.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.txtNewPassword.AutoSize = CType(resources.GetObject("txtNewPassword.AutoSize"), Boolean)
        Me.txtNewPassword.BackgroundImage = CType(resources.GetObject("txtNewPassword.BackgroundImage"), System.Drawing.Image)
        Me.txtNewPassword.Dock = CType(resources.GetObject("txtNewPassword.Dock"), System.Windows.Forms.DockStyle)
        Me.txtNewPassword.Enabled = CType(resources.GetObject("txtNewPassword.Enabled"), Boolean)
        Me.txtNewPassword.Font = CType(resources.GetObject("txtNewPassword.Font"), System.Drawing.Font)
        Me.txtNewPassword.ImeMode = CType(resources.GetObject("txtNewPassword.ImeMode"), System.Windows.Forms.ImeMode)
        Me.txtNewPassword.Location = CType(resources.GetObject("txtNewPassword.Location"), System.Drawing.Point)
        Me.txtNewPassword.MaxLength = CType(resources.GetObject("txtNewPassword.MaxLength"), Integer)
        Me.txtNewPassword.Multiline = CType(resources.GetObject("txtNewPassword.Multiline"), Boolean)
        Me.txtNewPassword.Name = "txtNewPassword"
        Me.txtNewPassword.PasswordChar = CType(resources.GetObject("txtNewPassword.PasswordChar"), Char)
        Me.txtNewPassword.RightToLeft = CType(resources.GetObject("txtNewPassword.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.txtNewPassword.ScrollBars = CType(resources.GetObject("txtNewPassword.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.txtNewPassword.Size = CType(resources.GetObject("txtNewPassword.Size"), System.Drawing.Size)
        Me.txtNewPassword.TabIndex = CType(resources.GetObject("txtNewPassword.TabIndex"), Integer)
        Me.txtNewPassword.Text = resources.GetString("txtNewPassword.Text")
        Me.txtNewPassword.TextAlign = CType(resources.GetObject("txtNewPassword.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.txtNewPassword.Visible = CType(resources.GetObject("txtNewPassword.Visible"), Boolean)
        Me.txtNewPassword.WordWrap = CType(resources.GetObject("txtNewPassword.WordWrap"), Boolean)
        '
        'txtNewPassword2
        '
        Me.txtNewPassword2.AccessibleDescription = resources.GetString("txtNewPassword2.AccessibleDescription")
        Me.txtNewPassword2.AccessibleName = resources.GetString("txtNewPassword2.AccessibleName")
        Me.txtNewPassword2.Anchor = CType(resources.GetObject("txtNewPassword2.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.txtNewPassword2.AutoSize = CType(resources.GetObject("txtNewPassword2.AutoSize"), Boolean)
        Me.txtNewPassword2.BackgroundImage = CType(resources.GetObject("txtNewPassword2.BackgroundImage"), System.Drawing.Image)
        Me.txtNewPassword2.Dock = CType(resources.GetObject("txtNewPassword2.Dock"), System.Windows.Forms.DockStyle)
        Me.txtNewPassword2.Enabled = CType(resources.GetObject("txtNewPassword2.Enabled"), Boolean)
        Me.txtNewPassword2.Font = CType(resources.GetObject("txtNewPassword2.Font"), System.Drawing.Font)
        Me.txtNewPassword2.ImeMode = CType(resources.GetObject("txtNewPassword2.ImeMode"), System.Windows.Forms.ImeMode)
        Me.txtNewPassword2.Location = CType(resources.GetObject("txtNewPassword2.Location"), System.Drawing.Point)
        Me.txtNewPassword2.MaxLength = CType(resources.GetObject("txtNewPassword2.MaxLength"), Integer)
        Me.txtNewPassword2.Multiline = CType(resources.GetObject("txtNewPassword2.Multiline"), Boolean)
        Me.txtNewPassword2.Name = "txtNewPassword2"
        Me.txtNewPassword2.PasswordChar = CType(resources.GetObject("txtNewPassword2.PasswordChar"), Char)
        Me.txtNewPassword2.RightToLeft = CType(resources.GetObject("txtNewPassword2.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.txtNewPassword2.ScrollBars = CType(resources.GetObject("txtNewPassword2.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.txtNewPassword2.Size = CType(resources.GetObject("txtNewPassword2.Size"), System.Drawing.Size)
        Me.txtNewPassword2.TabIndex = CType(resources.GetObject("txtNewPassword2.TabIndex"), Integer)
        Me.txtNewPassword2.Text = resources.GetString("txtNewPassword2.Text")
        Me.txtNewPassword2.TextAlign = CType(resources.GetObject("txtNewPassword2.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.txtNewPassword2.Visible = CType(resources.GetObject("txtNewPassword2.Visible"), Boolean)
        Me.txtNewPassword2.WordWrap = CType(resources.GetObject("txtNewPassword2.WordWrap"), Boolean)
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
        'txtUserName
        '
        Me.txtUserName.AccessibleDescription = resources.GetString("txtUserName.AccessibleDescription")
        Me.txtUserName.AccessibleName = resources.GetString("txtUserName.AccessibleName")
        Me.txtUserName.Anchor = CType(resources.GetObject("txtUserName.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.txtUserName.AutoSize = CType(resources.GetObject("txtUserName.AutoSize"), Boolean)
        Me.txtUserName.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtUserName.Dock = CType(resources.GetObject("txtUserName.Dock"), System.Windows.Forms.DockStyle)
        Me.txtUserName.Enabled = CType(resources.GetObject("txtUserName.Enabled"), Boolean)
        Me.txtUserName.Font = CType(resources.GetObject("txtUserName.Font"), System.Drawing.Font)
        Me.txtUserName.Image = CType(resources.GetObject("txtUserName.Image"), System.Drawing.Image)
        Me.txtUserName.ImageAlign = CType(resources.GetObject("txtUserName.ImageAlign"), System.Drawing.ContentAlignment)
        Me.txtUserName.ImageIndex = CType(resources.GetObject("txtUserName.ImageIndex"), Integer)
        Me.txtUserName.ImeMode = CType(resources.GetObject("txtUserName.ImeMode"), System.Windows.Forms.ImeMode)
        Me.txtUserName.Location = CType(resources.GetObject("txtUserName.Location"), System.Drawing.Point)
        Me.txtUserName.Name = "txtUserName"
        Me.txtUserName.RightToLeft = CType(resources.GetObject("txtUserName.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.txtUserName.Size = CType(resources.GetObject("txtUserName.Size"), System.Drawing.Size)
        Me.txtUserName.TabIndex = CType(resources.GetObject("txtUserName.TabIndex"), Integer)
        Me.txtUserName.Text = resources.GetString("txtUserName.Text")
        Me.txtUserName.TextAlign = CType(resources.GetObject("txtUserName.TextAlign"), System.Drawing.ContentAlignment)
        Me.txtUserName.Visible = CType(resources.GetObject("txtUserName.Visible"), Boolean)
        '
        'frmUserPassword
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
        Me.Controls.Add(Me.txtUserName)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.txtNewPassword2)
        Me.Controls.Add(Me.txtNewPassword)
        Me.Controls.Add(Me.txtCurPassword)
        Me.Controls.Add(Me.lblNewPassword2)
        Me.Controls.Add(Me.lblNewPassword)
        Me.Controls.Add(Me.lblCurPassword)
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
        Me.Name = "frmUserPassword"
        Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ShowInTaskbar = False
        Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
        Me.Text = resources.GetString("$this.Text")
        Me.ResumeLayout(False)

    End Sub

End Class
