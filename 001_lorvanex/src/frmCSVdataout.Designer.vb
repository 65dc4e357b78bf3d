Partial Class frmCSVdataout
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmCSVdataout))
        Me.lblCSVTitle = New System.Windows.Forms.Label
        Me.cmbFromDay = New System.Windows.Forms.ComboBox
        Me.cmbToDay = New System.Windows.Forms.ComboBox
        Me.cmbFromMonth = New System.Windows.Forms.ComboBox
        Me.cmbToMonth = New System.Windows.Forms.ComboBox
        Me.cmbFromYear = New System.Windows.Forms.ComboBox
        Me.cmbToYear = New System.Windows.Forms.ComboBox
        Me.lblFromDay = New System.Windows.Forms.Label
        Me.lblToDay = New System.Windows.Forms.Label
        Me.lblFromMonth = New System.Windows.Forms.Label
        Me.lblToMonth = New System.Windows.Forms.Label
        Me.lblFromYear = New System.Windows.Forms.Label
        Me.lblToYear = New System.Windows.Forms.Label
        Me.lblFtomTo = New System.Windows.Forms.Label
        Me.gbOutputType = New System.Windows.Forms.GroupBox
        Me.rdoToItem = New System.Windows.Forms.RadioButton
        Me.rdoToIndividual = New System.Windows.Forms.RadioButton
        Me.lblOutputFolder = New System.Windows.Forms.Label
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog
        Me.txtOutputFolder = New System.Windows.Forms.TextBox
        Me.btnOutputFolder = New System.Windows.Forms.Button
        Me.btnCSVOutput = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.gbOutputType.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblCSVTitle
        '
        Me.lblCSVTitle.AccessibleDescription = resources.GetString("lblCSVTitle.AccessibleDescription")
        Me.lblCSVTitle.AccessibleName = resources.GetString("lblCSVTitle.AccessibleName")
        Me.lblCSVTitle.Anchor = CType(resources.GetObject("lblCSVTitle.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblCSVTitle.AutoSize = CType(resources.GetObject("lblCSVTitle.AutoSize"), Boolean)
        Me.lblCSVTitle.Dock = CType(resources.GetObject("lblCSVTitle.Dock"), System.Windows.Forms.DockStyle)
        Me.lblCSVTitle.Enabled = CType(resources.GetObject("lblCSVTitle.Enabled"), Boolean)
        Me.lblCSVTitle.Font = CType(resources.GetObject("lblCSVTitle.Font"), System.Drawing.Font)
        Me.lblCSVTitle.Image = CType(resources.GetObject("lblCSVTitle.Image"), System.Drawing.Image)
        Me.lblCSVTitle.ImageAlign = CType(resources.GetObject("lblCSVTitle.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblCSVTitle.ImageIndex = CType(resources.GetObject("lblCSVTitle.ImageIndex"), Integer)
        Me.lblCSVTitle.ImeMode = CType(resources.GetObject("lblCSVTitle.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblCSVTitle.Location = CType(resources.GetObject("lblCSVTitle.Location"), System.Drawing.Point)
        Me.lblCSVTitle.Name = "lblCSVTitle"
        Me.lblCSVTitle.RightToLeft = CType(resources.GetObject("lblCSVTitle.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblCSVTitle.Size = CType(resources.GetObject("lblCSVTitle.Size"), System.Drawing.Size)
        Me.lblCSVTitle.TabIndex = CType(resources.GetObject("lblCSVTitle.TabIndex"), Integer)
        Me.lblCSVTitle.Text = resources.GetString("lblCSVTitle.Text")
        Me.lblCSVTitle.TextAlign = CType(resources.GetObject("lblCSVTitle.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblCSVTitle.Visible = CType(resources.GetObject("lblCSVTitle.Visible"), Boolean)
        '
        'cmbFromDay
        '
        Me.cmbFromDay.AccessibleDescription = resources.GetString("cmbFromDay.AccessibleDescription")
        Me.cmbFromDay.AccessibleName = resources.GetString("cmbFromDay.AccessibleName")
        Me.cmbFromDay.Anchor = CType(resources.GetObject("cmbFromDay.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cmbFromDay.BackgroundImage = CType(resources.GetObject("cmbFromDay.BackgroundImage"), System.Drawing.Image)
        Me.cmbFromDay.Dock = CType(resources.GetObject("cmbFromDay.Dock"), System.Windows.Forms.DockStyle)
        Me.cmbFromDay.Enabled = CType(resources.GetObject("cmbFromDay.Enabled"), Boolean)
        Me.cmbFromDay.Font = CType(resources.GetObject("cmbFromDay.Font"), System.Drawing.Font)
        Me.cmbFromDay.ImeMode = CType(resources.GetObject("cmbFromDay.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cmbFromDay.IntegralHeight = CType(resources.GetObject("cmbFromDay.IntegralHeight"), Boolean)
        Me.cmbFromDay.ItemHeight = CType(resources.GetObject("cmbFromDay.ItemHeight"), Integer)
        Me.cmbFromDay.Location = CType(resources.GetObject("cmbFromDay.Location"), System.Drawing.Point)
        Me.cmbFromDay.MaxDropDownItems = CType(resources.GetObject("cmbFromDay.MaxDropDownItems"), Integer)
        Me.cmbFromDay.MaxLength = CType(resources.GetObject("cmbFromDay.MaxLength"), Integer)
        Me.cmbFromDay.Name = "cmbFromDay"
        Me.cmbFromDay.RightToLeft = CType(resources.GetObject("cmbFromDay.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cmbFromDay.Size = CType(resources.GetObject("cmbFromDay.Size"), System.Drawing.Size)
        Me.cmbFromDay.TabIndex = CType(resources.GetObject("cmbFromDay.TabIndex"), Integer)
        Me.cmbFromDay.Text = resources.GetString("cmbFromDay.Text")
        Me.cmbFromDay.Visible = CType(resources.GetObject("cmbFromDay.Visible"), Boolean)
        '
        'cmbToDay
        '
        Me.cmbToDay.AccessibleDescription = resources.GetString("cmbToDay.AccessibleDescription")
        Me.cmbToDay.AccessibleName = resources.GetString("cmbToDay.AccessibleName")
        Me.cmbToDay.Anchor = CType(resources.GetObject("cmbToDay.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cmbToDay.BackgroundImage = CType(resources.GetObject("cmbToDay.BackgroundImage"), System.Drawing.Image)
        Me.cmbToDay.Dock = CType(resources.GetObject("cmbToDay.Dock"), System.Windows.Forms.DockStyle)
        Me.cmbToDay.Enabled = CType(resources.GetObject("cmbToDay.Enabled"), Boolean)
        Me.cmbToDay.Font = CType(resources.GetObject("cmbToDay.Font"), System.Drawing.Font)
        Me.cmbToDay.ImeMode = CType(resources.GetObject("cmbToDay.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cmbToDay.IntegralHeight = CType(resources.GetObject("cmbToDay.IntegralHeight"), Boolean)
        Me.cmbToDay.ItemHeight = CType(resources.GetObject("cmbToDay.ItemHeight"), Integer)
        Me.cmbToDay.Location = CType(resources.GetObject("cmbToDay.Location"), System.Drawing.Point)
        Me.cmbToDay.MaxDropDownItems = CType(resources.GetObject("cmbToDay.MaxDropDownItems"), Integer)
        Me.cmbToDay.MaxLength = CType(resources.GetObject("cmbToDay.MaxLength"), Integer)
        Me.cmbToDay.Name = "cmbToDay"
        Me.cmbToDay.RightToLeft = CType(resources.GetObject("cmbToDay.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cmbToDay.Size = CType(resources.GetObject("cmbToDay.Size"), System.Drawing.Size)
        Me.cmbToDay.TabIndex = CType(resources.GetObject("cmbToDay.TabIndex"), Integer)
        Me.cmbToDay.Text = resources.GetString("cmbToDay.Text")
        Me.cmbToDay.Visible = CType(resources.GetObject("cmbToDay.Visible"), Boolean)
        '
        'cmbFromMonth
        '
        Me.cmbFromMonth.AccessibleDescription = resources.GetString("cmbFromMonth.AccessibleDescription")
        Me.cmbFromMonth.AccessibleName = resources.GetString("cmbFromMonth.AccessibleName")
        Me.cmbFromMonth.Anchor = CType(resources.GetObject("cmbFromMonth.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cmbFromMonth.BackgroundImage = CType(resources.GetObject("cmbFromMonth.BackgroundImage"), System.Drawing.Image)
        Me.cmbFromMonth.Dock = CType(resources.GetObject("cmbFromMonth.Dock"), System.Windows.Forms.DockStyle)
        Me.cmbFromMonth.Enabled = CType(resources.GetObject("cmbFromMonth.Enabled"), Boolean)
        Me.cmbFromMonth.Font = CType(resources.GetObject("cmbFromMonth.Font"), System.Drawing.Font)
        Me.cmbFromMonth.ImeMode = CType(resources.GetObject("cmbFromMonth.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cmbFromMonth.IntegralHeight = CType(resources.GetObject("cmbFromMonth.IntegralHeight"), Boolean)
        Me.cmbFromMonth.ItemHeight = CType(resources.GetObject("cmbFromMonth.ItemHeight"), Integer)
        Me.cmbFromMonth.Location = CType(resources.GetObject("cmbFromMonth.Location"), System.Drawing.Point)
        Me.cmbFromMonth.MaxDropDownItems = CType(resources.GetObject("cmbFromMonth.MaxDropDownItems"), Integer)
        Me.cmbFromMonth.MaxLength = CType(resources.GetObject("cmbFromMonth.MaxLength"), Integer)
        Me.cmbFromMonth.Name = "cmbFromMonth"
        Me.cmbFromMonth.RightToLeft = CType(resources.GetObject("cmbFromMonth.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cmbFromMonth.Size = CType(resources.GetObject("cmbFromMonth.Size"), System.Drawing.Size)
        Me.cmbFromMonth.TabIndex = CType(resources.GetObject("cmbFromMonth.TabIndex"), Integer)
        Me.cmbFromMonth.Text = resources.GetString("cmbFromMonth.Text")
        Me.cmbFromMonth.Visible = CType(resources.GetObject("cmbFromMonth.Visible"), Boolean)
        '
        'cmbToMonth
        '
        Me.cmbToMonth.AccessibleDescription = resources.GetString("cmbToMonth.AccessibleDescription")
        Me.cmbToMonth.AccessibleName = resources.GetString("cmbToMonth.AccessibleName")
        Me.cmbToMonth.Anchor = CType(resources.GetObject("cmbToMonth.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cmbToMonth.BackgroundImage = CType(resources.GetObject("cmbToMonth.BackgroundImage"), System.Drawing.Image)
        Me.cmbToMonth.Dock = CType(resources.GetObject("cmbToMonth.Dock"), System.Windows.Forms.DockStyle)
        Me.cmbToMonth.Enabled = CType(resources.GetObject("cmbToMonth.Enabled"), Boolean)
        Me.cmbToMonth.Font = CType(resources.GetObject("cmbToMonth.Font"), System.Drawing.Font)
        Me.cmbToMonth.ImeMode = CType(resources.GetObject("cmbToMonth.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cmbToMonth.IntegralHeight = CType(resources.GetObject("cmbToMonth.IntegralHeight"), Boolean)
        Me.cmbToMonth.ItemHeight = CType(resources.GetObject("cmbToMonth.ItemHeight"), Integer)
        Me.cmbToMonth.Location = CType(resources.GetObject("cmbToMonth.Location"), System.Drawing.Point)
        Me.cmbToMonth.MaxDropDownItems = CType(resources.GetObject("cmbToMonth.MaxDropDownItems"), Integer)
        Me.cmbToMonth.MaxLength = CType(resources.GetObject("cmbToMonth.MaxLength"), Integer)
        Me.cmbToMonth.Name = "cmbToMonth"
        Me.cmbToMonth.RightToLeft = CType(resources.GetObject("cmbToMonth.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cmbToMonth.Size = CType(resources.GetObject("cmbToMonth.Size"), System.Drawing.Size)
        Me.cmbToMonth.TabIndex = CType(resources.GetObject("cmbToMonth.TabIndex"), Integer)
        Me.cmbToMonth.Text = resources.GetString("cmbToMonth.Text")
        Me.cmbToMonth.Visible = CType(resources.GetObject("cmbToMonth.Visible"), Boolean)
        '
        'cmbFromYear
        '
        Me.cmbFromYear.AccessibleDescription = resources.GetString("cmbFromYear.AccessibleDescription")
        Me.cmbFromYear.AccessibleName = resources.GetString("cmbFromYear.AccessibleName")
        Me.cmbFromYear.Anchor = CType(resources.GetObject("cmbFromYear.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cmbFromYear.BackgroundImage = CType(resources.GetObject("cmbFromYear.BackgroundImage"), System.Drawing.Image)
        Me.cmbFromYear.Dock = CType(resources.GetObject("cmbFromYear.Dock"), System.Windows.Forms.DockStyle)
        Me.cmbFromYear.Enabled = CType(resources.GetObject("cmbFromYear.Enabled"), Boolean)
        Me.cmbFromYear.Font = CType(resources.GetObject("cmbFromYear.Font"), System.Drawing.Font)
        Me.cmbFromYear.ImeMode = CType(resources.GetObject("cmbFromYear.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cmbFromYear.IntegralHeight = CType(resources.GetObject("cmbFromYear.IntegralHeight"), Boolean)
        Me.cmbFromYear.ItemHeight = CType(resources.GetObject("cmbFromYear.ItemHeight"), Integer)
        Me.cmbFromYear.Location = CType(resources.GetObject("cmbFromYear.Location"), System.Drawing.Point)
        Me.cmbFromYear.MaxDropDownItems = CType(resources.GetObject("cmbFromYear.MaxDropDownItems"), Integer)
        Me.cmbFromYear.MaxLength = CType(resources.GetObject("cmbFromYear.MaxLength"), Integer)
        Me.cmbFromYear.Name = "cmbFromYear"
        Me.cmbFromYear.RightToLeft = CType(resources.GetObject("cmbFromYear.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cmbFromYear.Size = CType(resources.GetObject("cmbFromYear.Size"), System.Drawing.Size)
        Me.cmbFromYear.TabIndex = CType(resources.GetObject("cmbFromYear.TabIndex"), Integer)
        Me.cmbFromYear.Text = resources.GetString("cmbFromYear.Text")
        Me.cmbFromYear.Visible = CType(resources.GetObject("cmbFromYear.Visible"), Boolean)
        '
        'cmbToYear
        '
        Me.cmbToYear.AccessibleDescription = resources.GetString("cmbToYear.AccessibleDescription")
        Me.cmbToYear.AccessibleName = resources.GetString("cmbToYear.AccessibleName")
        Me.cmbToYear.Anchor = CType(resources.GetObject("cmbToYear.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cmbToYear.BackgroundImage = CType(resources.GetObject("cmbToYear.BackgroundImage"), System.Drawing.Image)
        Me.cmbToYear.Dock = CType(resources.GetObject("cmbToYear.Dock"), System.Windows.Forms.DockStyle)
        Me.cmbToYear.Enabled = CType(resources.GetObject("cmbToYear.Enabled"), Boolean)
        Me.cmbToYear.Font = CType(resources.GetObject("cmbToYear.Font"), System.Drawing.Font)
        Me.cmbToYear.ImeMode = CType(resources.GetObject("cmbToYear.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cmbToYear.IntegralHeight = CType(resources.GetObject("cmbToYear.IntegralHeight"), Boolean)
        Me.cmbToYear.ItemHeight = CType(resources.GetObject("cmbToYear.ItemHeight"), Integer)
        Me.cmbToYear.Location = CType(resources.GetObject("cmbToYear.Location"), System.Drawing.Point)
        Me.cmbToYear.MaxDropDownItems = CType(resources.GetObject("cmbToYear.MaxDropDownItems"), Integer)
        Me.cmbToYear.MaxLength = CType(resources.GetObject("cmbToYear.MaxLength"), Integer)
        Me.cmbToYear.Name = "cmbToYear"
        Me.cmbToYear.RightToLeft = CType(resources.GetObject("cmbToYear.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cmbToYear.Size = CType(resources.GetObject("cmbToYear.Size"), System.Drawing.Size)
        Me.cmbToYear.TabIndex = CType(resources.GetObject("cmbToYear.TabIndex"), Integer)
        Me.cmbToYear.Text = resources.GetString("cmbToYear.Text")
        Me.cmbToYear.Visible = CType(resources.GetObject("cmbToYear.Visible"), Boolean)
        '
        'lblFromDay
        '
        Me.lblFromDay.AccessibleDescription = resources.GetString("lblFromDay.AccessibleDescription")
        Me.lblFromDay.AccessibleName = resources.GetString("lblFromDay.AccessibleName")
        Me.lblFromDay.Anchor = CType(resources.GetObject("lblFromDay.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblFromDay.AutoSize = CType(resources.GetObject("lblFromDay.AutoSize"), Boolean)
        Me.lblFromDay.Dock = CType(resources.GetObject("lblFromDay.Dock"), System.Windows.Forms.DockStyle)
        Me.lblFromDay.Enabled = CType(resources.GetObject("lblFromDay.Enabled"), Boolean)
        Me.lblFromDay.Font = CType(resources.GetObject("lblFromDay.Font"), System.Drawing.Font)
        Me.lblFromDay.Image = CType(resources.GetObject("lblFromDay.Image"), System.Drawing.Image)
        Me.lblFromDay.ImageAlign = CType(resources.GetObject("lblFromDay.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblFromDay.ImageIndex = CType(resources.GetObject("lblFromDay.ImageIndex"), Integer)
        Me.lblFromDay.ImeMode = CType(resources.GetObject("lblFromDay.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblFromDay.Location = CType(resources.GetObject("lblFromDay.Location"), System.Drawing.Point)
        Me.lblFromDay.Name = "lblFromDay"
        Me.lblFromDay.RightToLeft = CType(resources.GetObject("lblFromDay.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblFromDay.Size = CType(resources.GetObject("lblFromDay.Size"), System.Drawing.Size)
        Me.lblFromDay.TabIndex = CType(resources.GetObject("lblFromDay.TabIndex"), Integer)
        Me.lblFromDay.Text = resources.GetString("lblFromDay.Text")
        Me.lblFromDay.TextAlign = CType(resources.GetObject("lblFromDay.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblFromDay.Visible = CType(resources.GetObject("lblFromDay.Visible"), Boolean)
        '
        'lblToDay
        '
        Me.lblToDay.AccessibleDescription = resources.GetString("lblToDay.AccessibleDescription")
        Me.lblToDay.AccessibleName = resources.GetString("lblToDay.AccessibleName")
        Me.lblToDay.Anchor = CType(resources.GetObject("lblToDay.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblToDay.AutoSize = CType(resources.GetObject("lblToDay.AutoSize"), Boolean)
        Me.lblToDay.Dock = CType(resources.GetObject("lblToDay.Dock"), System.Windows.Forms.DockStyle)
        Me.lblToDay.Enabled = CType(resources.GetObject("lblToDay.Enabled"), Boolean)
        Me.lblToDay.Font = CType(resources.GetObject("lblToDay.Font"), System.Drawing.Font)
        Me.lblToDay.Image = CType(resources.GetObject("lblToDay.Image"), System.Drawing.Image)
        Me.lblToDay.ImageAlign = CType(resources.GetObject("lblToDay.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblToDay.ImageIndex = CType(resources.GetObject("lblToDay.ImageIndex"), Integer)
        Me.lblToDay.ImeMode = CType(resources.GetObject("lblToDay.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblToDay.Location = CType(resources.GetObject("lblToDay.Location"), System.Drawing.Point)
        Me.lblToDay.Name = "lblToDay"
        Me.lblToDay.RightToLeft = CType(resources.GetObject("lblToDay.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblToDay.Size = CType(resources.GetObject("lblToDay.Size"), System.Drawing.Size)
        Me.lblToDay.TabIndex = CType(resources.GetObject("lblToDay.TabIndex"), Integer)
        Me.lblToDay.Text = resources.GetString("lblToDay.Text")
        Me.lblToDay.TextAlign = CType(resources.GetObject("lblToDay.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblToDay.Visible = CType(resources.GetObject("lblToDay.Visible"), Boolean)
        '
        'lblFromMonth
        '
        Me.lblFromMonth.AccessibleDescription = resources.GetString("lblFromMonth.AccessibleDescription")
        Me.lblFromMonth.AccessibleName = resources.GetString("lblFromMonth.AccessibleName")
        Me.lblFromMonth.Anchor = CType(resources.GetObject("lblFromMonth.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblFromMonth.AutoSize = CType(resources.GetObject("lblFromMonth.AutoSize"), Boolean)
        Me.lblFromMonth.Dock = CType(resources.GetObject("lblFromMonth.Dock"), System.Windows.Forms.DockStyle)
        Me.lblFromMonth.Enabled = CType(resources.GetObject("lblFromMonth.Enabled"), Boolean)
        Me.lblFromMonth.Font = CType(resources.GetObject("lblFromMonth.Font"), System.Drawing.Font)
        Me.lblFromMonth.Image = CType(resources.GetObject("lblFromMonth.Image"), System.Drawing.Image)
        Me.lblFromMonth.ImageAlign = CType(resources.GetObject("lblFromMonth.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblFromMonth.ImageIndex = CType(resources.GetObject("lblFromMonth.ImageIndex"), Integer)
        Me.lblFromMonth.ImeMode = CType(resources.GetObject("lblFromMonth.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblFromMonth.Location = CType(resources.GetObject("lblFromMonth.Location"), System.Drawing.Point)
        Me.lblFromMonth.Name = "lblFromMonth"
        Me.lblFromMonth.RightToLeft = CType(resources.GetObject("lblFromMonth.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblFromMonth.Size = CType(resources.GetObject("lblFromMonth.Size"), System.Drawing.Size)
        Me.lblFromMonth.TabIndex = CType(resources.GetObject("lblFromMonth.TabIndex"), Integer)
        Me.lblFromMonth.Text = resources.GetString("lblFromMonth.Text")
        Me.lblFromMonth.TextAlign = CType(resources.GetObject("lblFromMonth.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblFromMonth.Visible = CType(resources.GetObject("lblFromMonth.Visible"), Boolean)
        '
        'lblToMonth
        '
        Me.lblToMonth.AccessibleDescription = resources.GetString("lblToMonth.AccessibleDescription")
        Me.lblToMonth.AccessibleName = resources.GetString("lblToMonth.AccessibleName")
        Me.lblToMonth.Anchor = CType(resources.GetObject("lblToMonth.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblToMonth.AutoSize = CType(resources.GetObject("lblToMonth.AutoSize"), Boolean)
        Me.lblToMonth.Dock = CType(resources.GetObject("lblToMonth.Dock"), System.Windows.Forms.DockStyle)
        Me.lblToMonth.Enabled = CType(resources.GetObject("lblToMonth.Enabled"), Boolean)
        Me.lblToMonth.Font = CType(resources.GetObject("lblToMonth.Font"), System.Drawing.Font)
        Me.lblToMonth.Image = CType(resources.GetObject("lblToMonth.Image"), System.Drawing.Image)
        Me.lblToMonth.ImageAlign = CType(resources.GetObject("lblToMonth.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblToMonth.ImageIndex = CType(resources.GetObject("lblToMonth.ImageIndex"), Integer)
        Me.lblToMonth.ImeMode = CType(resources.GetObject("lblToMonth.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblToMonth.Location = CType(resources.GetObject("lblToMonth.Location"), System.Drawing.Point)
        Me.lblToMonth.Name = "lblToMonth"
        Me.lblToMonth.RightToLeft = CType(resources.GetObject("lblToMonth.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblToMonth.Size = CType(resources.GetObject("lblToMonth.Size"), System.Drawing.Size)
        Me.lblToMonth.TabIndex = CType(resources.GetObject("lblToMonth.TabIndex"), Integer)
        Me.lblToMonth.Text = resources.GetString("lblToMonth.Text")
        Me.lblToMonth.TextAlign = CType(resources.GetObject("lblToMonth.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblToMonth.Visible = CType(resources.GetObject("lblToMonth.Visible"), Boolean)
        '
        'lblFromYear
        '
        Me.lblFromYear.AccessibleDescription = resources.GetString("lblFromYear.AccessibleDescription")
        Me.lblFromYear.AccessibleName = resources.GetString("lblFromYear.AccessibleName")
        Me.lblFromYear.Anchor = CType(resources.GetObject("lblFromYear.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblFromYear.AutoSize = CType(resources.GetObject("lblFromYear.AutoSize"), Boolean)
        Me.lblFromYear.Dock = CType(resources.GetObject("lblFromYear.Dock"), System.Windows.Forms.DockStyle)
        Me.lblFromYear.Enabled = CType(resources.GetObject("lblFromYear.Enabled"), Boolean)
        Me.lblFromYear.Font = CType(resources.GetObject("lblFromYear.Font"), System.Drawing.Font)
        Me.lblFromYear.Image = CType(resources.GetObject("lblFromYear.Image"), System.Drawing.Image)
        Me.lblFromYear.ImageAlign = CType(resources.GetObject("lblFromYear.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblFromYear.ImageIndex = CType(resources.GetObject("lblFromYear.ImageIndex"), Integer)
        Me.lblFromYear.ImeMode = CType(resources.GetObject("lblFromYear.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblFromYear.Location = CType(resources.GetObject("lblFromYear.Location"), System.Drawing.Point)
        Me.lblFromYear.Name = "lblFromYear"
        Me.lblFromYear.RightToLeft = CType(resources.GetObject("lblFromYear.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblFromYear.Size = CType(resources.GetObject("lblFromYear.Size"), System.Drawing.Size)
        Me.lblFromYear.TabIndex = CType(resources.GetObject("lblFromYear.TabIndex"), Integer)
        Me.lblFromYear.Text = resources.GetString("lblFromYear.Text")
        Me.lblFromYear.TextAlign = CType(resources.GetObject("lblFromYear.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblFromYear.Visible = CType(resources.GetObject("lblFromYear.Visible"), Boolean)
        '
        'lblToYear
        '
        Me.lblToYear.AccessibleDescription = resources.GetString("lblToYear.AccessibleDescription")
        Me.lblToYear.AccessibleName = resources.GetString("lblToYear.AccessibleName")
        Me.lblToYear.Anchor = CType(resources.GetObject("lblToYear.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblToYear.AutoSize = CType(resources.GetObject("lblToYear.AutoSize"), Boolean)
        Me.lblToYear.Dock = CType(resources.GetObject("lblToYear.Dock"), System.Windows.Forms.DockStyle)
        Me.lblToYear.Enabled = CType(resources.GetObject("lblToYear.Enabled"), Boolean)
        Me.lblToYear.Font = CType(resources.GetObject("lblToYear.Font"), System.Drawing.Font)
        Me.lblToYear.Image = CType(resources.GetObject("lblToYear.Image"), System.Drawing.Image)
        Me.lblToYear.ImageAlign = CType(resources.GetObject("lblToYear.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblToYear.ImageIndex = CType(resources.GetObject("lblToYear.ImageIndex"), Integer)
        Me.lblToYear.ImeMode = CType(resources.GetObject("lblToYear.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblToYear.Location = CType(resources.GetObject("lblToYear.Location"), System.Drawing.Point)
        Me.lblToYear.Name = "lblToYear"
        Me.lblToYear.RightToLeft = CType(resources.GetObject("lblToYear.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblToYear.Size = CType(resources.GetObject("lblToYear.Size"), System.Drawing.Size)
        Me.lblToYear.TabIndex = CType(resources.GetObject("lblToYear.TabIndex"), Integer)
        Me.lblToYear.Text = resources.GetString("lblToYear.Text")
        Me.lblToYear.TextAlign = CType(resources.GetObject("lblToYear.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblToYear.Visible = CType(resources.GetObject("lblToYear.Visible"), Boolean)
        '
        'lblFtomTo
        '
        Me.lblFtomTo.AccessibleDescription = resources.GetString("lblFtomTo.AccessibleDescription")
        Me.lblFtomTo.AccessibleName = resources.GetString("lblFtomTo.AccessibleName")
        Me.lblFtomTo.Anchor = CType(resources.GetObject("lblFtomTo.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblFtomTo.AutoSize = CType(resources.GetObject("lblFtomTo.AutoSize"), Boolean)
        Me.lblFtomTo.Dock = CType(resources.GetObject("lblFtomTo.Dock"), System.Windows.Forms.DockStyle)
        Me.lblFtomTo.Enabled = CType(resources.GetObject("lblFtomTo.Enabled"), Boolean)
        Me.lblFtomTo.Font = CType(resources.GetObject("lblFtomTo.Font"), System.Drawing.Font)
        Me.lblFtomTo.Image = CType(resources.GetObject("lblFtomTo.Image"), System.Drawing.Image)
        Me.lblFtomTo.ImageAlign = CType(resources.GetObject("lblFtomTo.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblFtomTo.ImageIndex = CType(resources.GetObject("lblFtomTo.ImageIndex"), Integer)
        Me.lblFtomTo.ImeMode = CType(resources.GetObject("lblFtomTo.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblFtomTo.Location = CType(resources.GetObject("lblFtomTo.Location"), System.Drawing.Point)
        Me.lblFtomTo.Name = "lblFtomTo"
        Me.lblFtomTo.RightToLeft = CType(resources.GetObject("lblFtomTo.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblFtomTo.Size = CType(resources.GetObject("lblFtomTo.Size"), System.Drawing.Size)
        Me.lblFtomTo.TabIndex = CType(resources.GetObject("lblFtomTo.TabIndex"), Integer)
        Me.lblFtomTo.Text = resources.GetString("lblFtomTo.Text")
        Me.lblFtomTo.TextAlign = CType(resources.GetObject("lblFtomTo.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblFtomTo.Visible = CType(resources.GetObject("lblFtomTo.Visible"), Boolean)
        '
        'gbOutputType
        '
        Me.gbOutputType.AccessibleDescription = resources.GetString("gbOutputType.AccessibleDescription")
        Me.gbOutputType.AccessibleName = resources.GetString("gbOutputType.AccessibleName")
        Me.gbOutputType.Anchor = CType(resources.GetObject("gbOutputType.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.gbOutputType.BackgroundImage = CType(resources.GetObject("gbOutputType.BackgroundImage"), System.Drawing.Image)
        Me.gbOutputType.Controls.Add(Me.rdoToItem)
        Me.gbOutputType.Controls.Add(Me.rdoToIndividual)
        Me.gbOutputType.Dock = CType(resources.GetObject("gbOutputType.Dock"), System.Windows.Forms.DockStyle)
        Me.gbOutputType.Enabled = CType(resources.GetObject("gbOutputType.Enabled"), Boolean)
        Me.gbOutputType.Font = CType(resources.GetObject("gbOutputType.Font"), System.Drawing.Font)
        Me.gbOutputType.ImeMode = CType(resources.GetObject("gbOutputType.ImeMode"), System.Windows.Forms.ImeMode)
        Me.gbOutputType.Location = CType(resources.GetObject("gbOutputType.Location"), System.Drawing.Point)
        Me.gbOutputType.Name = "gbOutputType"
        Me.gbOutputType.RightToLeft = CType(resources.GetObject("gbOutputType.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.gbOutputType.Size = CType(resources.GetObject("gbOutputType.Size"), System.Drawing.Size)
        Me.gbOutputType.TabIndex = CType(resources.GetObject("gbOutputType.TabIndex"), Integer)
        Me.gbOutputType.TabStop = False
        Me.gbOutputType.Text = resources.GetString("gbOutputType.Text")
        Me.gbOutputType.Visible = CType(resources.GetObject("gbOutputType.Visible"), Boolean)
        '
        'rdoToItem
        '
        Me.rdoToItem.AccessibleDescription = resources.GetString("rdoToItem.AccessibleDescription")
        Me.rdoToItem.AccessibleName = resources.GetString("rdoToItem.AccessibleName")
        Me.rdoToItem.Anchor = CType(resources.GetObject("rdoToItem.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.rdoToItem.Appearance = CType(resources.GetObject("rdoToItem.Appearance"), System.Windows.Forms.Appearance)
        Me.rdoToItem.BackgroundImage = CType(resources.GetObject("rdoToItem.BackgroundImage"), System.Drawing.Image)
        Me.rdoToItem.CheckAlign = CType(resources.GetObject("rdoToItem.CheckAlign"), System.Drawing.ContentAlignment)
        Me.rdoToItem.Dock = CType(resources.GetObject("rdoToItem.Dock"), System.Windows.Forms.DockStyle)
        Me.rdoToItem.Enabled = CType(resources.GetObject("rdoToItem.Enabled"), Boolean)
        Me.rdoToItem.FlatStyle = CType(resources.GetObject("rdoToItem.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.rdoToItem.Font = CType(resources.GetObject("rdoToItem.Font"), System.Drawing.Font)
        Me.rdoToItem.Image = CType(resources.GetObject("rdoToItem.Image"), System.Drawing.Image)
        Me.rdoToItem.ImageAlign = CType(resources.GetObject("rdoToItem.ImageAlign"), System.Drawing.ContentAlignment)
        Me.rdoToItem.ImageIndex = CType(resources.GetObject("rdoToItem.ImageIndex"), Integer)
        Me.rdoToItem.ImeMode = CType(resources.GetObject("rdoToItem.ImeMode"), System.Windows.Forms.ImeMode)
        Me.rdoToItem.Location = CType(resources.GetObject("rdoToItem.Location"), System.Drawing.Point)
        Me.rdoToItem.Name = "rdoToItem"
        Me.rdoToItem.RightToLeft = CType(resources.GetObject("rdoToItem.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.rdoToItem.Size = CType(resources.GetObject("rdoToItem.Size"), System.Drawing.Size)
        Me.rdoToItem.TabIndex = CType(resources.GetObject("rdoToItem.TabIndex"), Integer)
        Me.rdoToItem.Text = resources.GetString("rdoToItem.Text")
        Me.rdoToItem.TextAlign = CType(resources.GetObject("rdoToItem.TextAlign"), System.Drawing.ContentAlignment)
        Me.rdoToItem.Visible = CType(resources.GetObject("rdoToItem.Visible"), Boolean)
        '
        'rdoToIndividual
        '
        Me.rdoToIndividual.AccessibleDescription = resources.GetString("rdoToIndividual.AccessibleDescription")
        Me.rdoToIndividual.AccessibleName = resources.GetString("rdoToIndividual.AccessibleName")
        Me.rdoToIndividual.Anchor = CType(resources.GetObject("rdoToIndividual.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.rdoToIndividual.Appearance = CType(resources.GetObject("rdoToIndividual.Appearance"), System.Windows.Forms.Appearance)
        Me.rdoToIndividual.BackgroundImage = CType(resources.GetObject("rdoToIndividual.BackgroundImage"), System.Drawing.Image)
        Me.rdoToIndividual.CheckAlign = CType(resources.GetObject("rdoToIndividual.CheckAlign"), System.Drawing.ContentAlignment)
        Me.rdoToIndividual.Checked = True
        Me.rdoToIndividual.Dock = CType(resources.GetObject("rdoToIndividual.Dock"), System.Windows.Forms.DockStyle)
        Me.rdoToIndividual.Enabled = CType(resources.GetObject("rdoToIndividual.Enabled"), Boolean)
        Me.rdoToIndividual.FlatStyle = CType(resources.GetObject("rdoToIndividual.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.rdoToIndividual.Font = CType(resources.GetObject("rdoToIndividual.Font"), System.Drawing.Font)
        Me.rdoToIndividual.Image = CType(resources.GetObject("rdoToIndividual.Image"), System.Drawing.Image)
        Me.rdoToIndividual.ImageAlign = CType(resources.GetObject("rdoToIndividual.ImageAlign"), System.Drawing.ContentAlignment)
        Me.rdoToIndividual.ImageIndex = CType(resources.GetObject("rdoToIndividual.ImageIndex"), Integer)
        Me.rdoToIndividual.ImeMode = CType(resources.GetObject("rdoToIndividual.ImeMode"), System.Windows.Forms.ImeMode)
        Me.rdoToIndividual.Location = CType(resources.GetObject("rdoToIndividual.Location"), System.Drawing.Point)
        Me.rdoToIndividual.Name = "rdoToIndividual"
        Me.rdoToIndividual.RightToLeft = CType(resources.GetObject("rdoToIndividual.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.rdoToIndividual.Size = CType(resources.GetObject("rdoToIndividual.Size"), System.Drawing.Size)
        Me.rdoToIndividual.TabIndex = CType(resources.GetObject("rdoToIndividual.TabIndex"), Integer)
        Me.rdoToIndividual.TabStop = True
        Me.rdoToIndividual.Text = resources.GetString("rdoToIndividual.Text")
        Me.rdoToIndividual.TextAlign = CType(resources.GetObject("rdoToIndividual.TextAlign"), System.Drawing.ContentAlignment)
        Me.rdoToIndividual.Visible = CType(resources.GetObject("rdoToIndividual.Visible"), Boolean)
        '
        'lblOutputFolder
        '
        Me.lblOutputFolder.AccessibleDescription = resources.GetString("lblOutputFolder.AccessibleDescription")
        Me.lblOutputFolder.AccessibleName = resources.GetString("lblOutputFolder.AccessibleName")
        Me.lblOutputFolder.Anchor = CType(resources.GetObject("lblOutputFolder.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblOutputFolder.AutoSize = CType(resources.GetObject("lblOutputFolder.AutoSize"), Boolean)
        Me.lblOutputFolder.Dock = CType(resources.GetObject("lblOutputFolder.Dock"), System.Windows.Forms.DockStyle)
        Me.lblOutputFolder.Enabled = CType(resources.GetObject("lblOutputFolder.Enabled"), Boolean)
        Me.lblOutputFolder.Font = CType(resources.GetObject("lblOutputFolder.Font"), System.Drawing.Font)
        Me.lblOutputFolder.Image = CType(resources.GetObject("lblOutputFolder.Image"), System.Drawing.Image)
        Me.lblOutputFolder.ImageAlign = CType(resources.GetObject("lblOutputFolder.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblOutputFolder.ImageIndex = CType(resources.GetObject("lblOutputFolder.ImageIndex"), Integer)
        Me.lblOutputFolder.ImeMode = CType(resources.GetObject("lblOutputFolder.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblOutputFolder.Location = CType(resources.GetObject("lblOutputFolder.Location"), System.Drawing.Point)
        Me.lblOutputFolder.Name = "lblOutputFolder"
        Me.lblOutputFolder.RightToLeft = CType(resources.GetObject("lblOutputFolder.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblOutputFolder.Size = CType(resources.GetObject("lblOutputFolder.Size"), System.Drawing.Size)
        Me.lblOutputFolder.TabIndex = CType(resources.GetObject("lblOutputFolder.TabIndex"), Integer)
        Me.lblOutputFolder.Text = resources.GetString("lblOutputFolder.Text")
        Me.lblOutputFolder.TextAlign = CType(resources.GetObject("lblOutputFolder.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblOutputFolder.Visible = CType(resources.GetObject("lblOutputFolder.Visible"), Boolean)
        '
        'FolderBrowserDialog1
        '
        Me.FolderBrowserDialog1.Description = resources.GetString("FolderBrowserDialog1.Description")
        Me.FolderBrowserDialog1.SelectedPath = resources.GetString("FolderBrowserDialog1.SelectedPath")
        Me.FolderBrowserDialog1.ShowNewFolderButton = False
        '
        'txtOutputFolder
        '
        Me.txtOutputFolder.AccessibleDescription = resources.GetString("txtOutputFolder.AccessibleDescription")
        Me.txtOutputFolder.AccessibleName = resources.GetString("txtOutputFolder.AccessibleName")
        Me.txtOutputFolder.Anchor = CType(resources.GetObject("txtOutputFolder.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.txtOutputFolder.AutoSize = CType(resources.GetObject("txtOutputFolder.AutoSize"), Boolean)
        Me.txtOutputFolder.BackgroundImage = CType(resources.GetObject("txtOutputFolder.BackgroundImage"), System.Drawing.Image)
        Me.txtOutputFolder.Dock = CType(resources.GetObject("txtOutputFolder.Dock"), System.Windows.Forms.DockStyle)
        Me.txtOutputFolder.Enabled = CType(resources.GetObject("txtOutputFolder.Enabled"), Boolean)
        Me.txtOutputFolder.Font = CType(resources.GetObject("txtOutputFolder.Font"), System.Drawing.Font)
        Me.txtOutputFolder.ImeMode = CType(resources.GetObject("txtOutputFolder.ImeMode"), System.Windows.Forms.ImeMode)
        Me.txtOutputFolder.Location = CType(resources.GetObject("txtOutputFolder.Location"), System.Drawing.Point)
        Me.txtOutputFolder.MaxLength = CType(resources.GetObject("txtOutputFolder.MaxLength"), Integer)
        Me.txtOutputFolder.Multiline = CType(resources.GetObject("txtOutputFolder.Multiline"), Boolean)
        Me.txtOutputFolder.Name = "txtOutputFolder"
        Me.txtOutputFolder.PasswordChar = CType(resources.GetObject("txtOutputFolder.PasswordChar"), Char)
        Me.txtOutputFolder.RightToLeft = CType(resources.GetObject("txtOutputFolder.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.txtOutputFolder.ScrollBars = CType(resources.GetObject("txtOutputFolder.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.txtOutputFolder.Size = CType(resources.GetObject("txtOutputFolder.Size"), System.Drawing.Size)
        Me.txtOutputFolder.TabIndex = CType(resources.GetObject("txtOutputFolder.TabIndex"), Integer)
        Me.txtOutputFolder.Text = resources.GetString("txtOutputFolder.Text")
        Me.txtOutputFolder.TextAlign = CType(resources.GetObject("txtOutputFolder.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.txtOutputFolder.Visible = CType(resources.GetObject("txtOutputFolder.Visible"), Boolean)
        Me.txtOutputFolder.WordWrap = CType(resources.GetObject("txtOutputFolder.WordWrap"), Boolean)
        '
        'btnOutputFolder
        '
        Me.btnOutputFolder.AccessibleDescription = resources.GetString("btnOutputFolder.AccessibleDescription")
        Me.btnOutputFolder.AccessibleName = resources.GetString("btnOutputFolder.AccessibleName")
        Me.btnOutputFolder.Anchor = CType(resources.GetObject("btnOutputFolder.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.btnOutputFolder.BackgroundImage = CType(resources.GetObject("btnOutputFolder.BackgroundImage"), System.Drawing.Image)
        Me.btnOutputFolder.Dock = CType(resources.GetObject("btnOutputFolder.Dock"), System.Windows.Forms.DockStyle)
        Me.btnOutputFolder.Enabled = CType(resources.GetObject("btnOutputFolder.Enabled"), Boolean)
        Me.btnOutputFolder.FlatStyle = CType(resources.GetObject("btnOutputFolder.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.btnOutputFolder.Font = CType(resources.GetObject("btnOutputFolder.Font"), System.Drawing.Font)
        Me.btnOutputFolder.Image = CType(resources.GetObject("btnOutputFolder.Image"), System.Drawing.Image)
        Me.btnOutputFolder.ImageAlign = CType(resources.GetObject("btnOutputFolder.ImageAlign"), System.Drawing.ContentAlignment)
        Me.btnOutputFolder.ImageIndex = CType(resources.GetObject("btnOutputFolder.ImageIndex"), Integer)
        Me.btnOutputFolder.ImeMode = CType(resources.GetObject("btnOutputFolder.ImeMode"), System.Windows.Forms.ImeMode)
        Me.btnOutputFolder.Location = CType(resources.GetObject("btnOutputFolder.Location"), System.Drawing.Point)
        Me.btnOutputFolder.Name = "btnOutputFolder"
        Me.btnOutputFolder.RightToLeft = CType(resources.GetObject("btnOutputFolder.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.btnOutputFolder.Size = CType(resources.GetObject("btnOutputFolder.Size"), System.Drawing.Size)
        Me.btnOutputFolder.TabIndex = CType(resources.GetObject("btnOutputFolder.TabIndex"), Integer)
        Me.btnOutputFolder.Text = resources.GetString("btnOutputFolder.Text")
        Me.btnOutputFolder.TextAlign = CType(resources.GetObject("btnOutputFolder.TextAlign"), System.Drawing.ContentAlignment)
        Me.btnOutputFolder.Visible = CType(resources.GetObject("btnOutputFolder.Visible"), Boolean)
        '
        'btnCSVOutput
        '
        Me.btnCSVOutput.AccessibleDescription = resources.GetString("btnCSVOutput.AccessibleDescription")
        Me.btnCSVOutput.AccessibleName = resources.GetString("btnCSVOutput.AccessibleName")
        Me.btnCSVOutput.Anchor = CType(resources.GetObject("btnCSVOutput.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.btnCSVOutput.BackgroundImage = CType(resources.GetObject("btnCSVOutput.BackgroundImage"), System.Drawing.Image)
        Me.btnCSVOutput.Dock = CType(resources.GetObject("btnCSVOutput.Dock"), System.Windows.Forms.DockStyle)
        Me.btnCSVOutput.Enabled = CType(resources.GetObject("btnCSVOutput.Enabled"), Boolean)
        Me.btnCSVOutput.FlatStyle = CType(resources.GetObject("btnCSVOutput.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.btnCSVOutput.Font = CType(resources.GetObject("btnCSVOutput.Font"), System.Drawing.Font)
        Me.btnCSVOutput.Image = CType(resources.GetObject("btnCSVOutput.Image"), System.Drawing.Image)
        Me.btnCSVOutput.ImageAlign = CType(resources.GetObject("btnCSVOutput.ImageAlign"), System.Drawing.ContentAlignment)
        Me.btnCSVOutput.ImageIndex = CType(resources.GetObject("btnCSVOutput.ImageIndex"), Integer)
        Me.btnCSVOutput.ImeMode = CType(resources.GetObject("btnCSVOutput.ImeMode"), System.Windows.Forms.ImeMode)
        Me.btnCSVOutput.Location = CType(resources.GetObject("btnCSVOutput.Location"), System.Drawing.Point)
        Me.btnCSVOutput.Name = "btnCSVOutput"
        Me.btnCSVOutput.RightToLeft = CType(resources.GetObject("btnCSVOutput.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.btnCSVOutput.Size = CType(resources.GetObject("btnCSVOutput.Size"), System.Drawing.Size)
        Me.btnCSVOutput.TabIndex = CType(resources.GetObject("btnCSVOutput.TabIndex"), Integer)
        Me.btnCSVOutput.Text = resources.GetString("btnCSVOutput.Text")
        Me.btnCSVOutput.TextAlign = CType(resources.GetObject("btnCSVOutput.TextAlign"), System.Drawing.ContentAlignment)
        Me.btnCSVOutput.Visible = CType(resources.GetObject("btnCSVOutput.Visible"), Boolean)
        '
        'btnCancel
        '
        Me.btnCancel.AccessibleDescription = resources.GetString("btnCancel.AccessibleDescription")
        Me.btnCancel.AccessibleName = resources.GetString("btnCancel.AccessibleName")
        Me.btnCancel.Anchor = CType(resources.GetObject("btnCancel.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.BackgroundImage = CType(resources.GetObject("btnCancel.BackgroundImage"), System.Drawing.Image)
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
        'frmCSVdataout
        '
        Me.AccessibleDescription = resources.GetString("$this.AccessibleDescription")
        Me.AccessibleName = resources.GetString("$this.AccessibleName")
        Me.AutoScaleBaseSize = CType(resources.GetObject("$this.AutoScaleBaseSize"), System.Drawing.Size)
        Me.AutoScroll = CType(resources.GetObject("$this.AutoScroll"), Boolean)
        Me.AutoScrollMargin = CType(resources.GetObject("$this.AutoScrollMargin"), System.Drawing.Size)
        Me.AutoScrollMinSize = CType(resources.GetObject("$this.AutoScrollMinSize"), System.Drawing.Size)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = CType(resources.GetObject("$this.ClientSize"), System.Drawing.Size)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnCSVOutput)
        Me.Controls.Add(Me.btnOutputFolder)
        Me.Controls.Add(Me.txtOutputFolder)
        Me.Controls.Add(Me.lblOutputFolder)
        Me.Controls.Add(Me.gbOutputType)
        Me.Controls.Add(Me.lblFtomTo)
        Me.Controls.Add(Me.lblToYear)
        Me.Controls.Add(Me.lblFromYear)
        Me.Controls.Add(Me.lblToMonth)
        Me.Controls.Add(Me.lblFromMonth)
        Me.Controls.Add(Me.lblToDay)
        Me.Controls.Add(Me.lblFromDay)
        Me.Controls.Add(Me.cmbToYear)
        Me.Controls.Add(Me.cmbFromYear)
        Me.Controls.Add(Me.cmbToMonth)
        Me.Controls.Add(Me.cmbFromMonth)
        Me.Controls.Add(Me.cmbToDay)
        Me.Controls.Add(Me.cmbFromDay)
        Me.Controls.Add(Me.lblCSVTitle)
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
        Me.Name = "frmCSVdataout"
        Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ShowInTaskbar = False
        Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
        Me.Text = resources.GetString("$this.Text")
        Me.gbOutputType.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmbToYear As System.Windows.Forms.ComboBox
    Friend WithEvents txtOutputFolder As System.Windows.Forms.TextBox
    Friend WithEvents lblFromDay As System.Windows.Forms.Label
    Friend WithEvents btnOutputFolder As System.Windows.Forms.Button
    Friend WithEvents lblToDay As System.Windows.Forms.Label
    Friend WithEvents btnCSVOutput As System.Windows.Forms.Button
    Friend WithEvents lblFromMonth As System.Windows.Forms.Label
    Friend WithEvents lblToMonth As System.Windows.Forms.Label
    Friend WithEvents lblFromYear As System.Windows.Forms.Label
    Friend WithEvents lblOutputFolder As System.Windows.Forms.Label
    Friend WithEvents lblCSVTitle As System.Windows.Forms.Label
    Friend WithEvents cmbFromYear As System.Windows.Forms.ComboBox
    Friend WithEvents cmbToMonth As System.Windows.Forms.ComboBox
    Friend WithEvents cmbFromMonth As System.Windows.Forms.ComboBox
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents cmbToDay As System.Windows.Forms.ComboBox
    Friend WithEvents cmbFromDay As System.Windows.Forms.ComboBox
    Friend WithEvents lblFtomTo As System.Windows.Forms.Label
    Friend WithEvents gbOutputType As System.Windows.Forms.GroupBox
    Friend WithEvents rdoToItem As System.Windows.Forms.RadioButton
    Friend WithEvents rdoToIndividual As System.Windows.Forms.RadioButton
    Friend WithEvents lblToYear As System.Windows.Forms.Label
    Friend WithEvents btnCancel As System.Windows.Forms.Button
End Class
