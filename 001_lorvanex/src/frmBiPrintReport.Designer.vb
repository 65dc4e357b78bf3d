Option Strict Off
Option Explicit On

Partial Class frmBiPrintReport
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents lblToYear As System.Windows.Forms.Label
    Friend WithEvents lblFromYear As System.Windows.Forms.Label
    Friend WithEvents lblToMonth As System.Windows.Forms.Label
    Friend WithEvents lblFromMonth As System.Windows.Forms.Label
    Friend WithEvents lblToDay As System.Windows.Forms.Label
    Friend WithEvents lblFromDay As System.Windows.Forms.Label
    Friend WithEvents cmbToYear As System.Windows.Forms.ComboBox
    Friend WithEvents cmbFromYear As System.Windows.Forms.ComboBox
    Friend WithEvents cmbToMonth As System.Windows.Forms.ComboBox
    Friend WithEvents cmbFromMonth As System.Windows.Forms.ComboBox
    Friend WithEvents cmbToDay As System.Windows.Forms.ComboBox
    Friend WithEvents cmbFromDay As System.Windows.Forms.ComboBox
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents lblReportTitle As System.Windows.Forms.Label
    Friend WithEvents btnReportOutput As System.Windows.Forms.Button
    Friend WithEvents lblTo As System.Windows.Forms.Label
    Friend WithEvents lblFrom As System.Windows.Forms.Label
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmBiPrintReport))
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnReportOutput = New System.Windows.Forms.Button
        Me.lblTo = New System.Windows.Forms.Label
        Me.lblToYear = New System.Windows.Forms.Label
        Me.lblFromYear = New System.Windows.Forms.Label
        Me.lblToMonth = New System.Windows.Forms.Label
        Me.lblFromMonth = New System.Windows.Forms.Label
        Me.lblToDay = New System.Windows.Forms.Label
        Me.lblFromDay = New System.Windows.Forms.Label
        Me.cmbToYear = New System.Windows.Forms.ComboBox
        Me.cmbFromYear = New System.Windows.Forms.ComboBox
        Me.cmbToMonth = New System.Windows.Forms.ComboBox
        Me.cmbFromMonth = New System.Windows.Forms.ComboBox
        Me.cmbToDay = New System.Windows.Forms.ComboBox
        Me.cmbFromDay = New System.Windows.Forms.ComboBox
        Me.lblReportTitle = New System.Windows.Forms.Label
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        Me.lblFrom = New System.Windows.Forms.Label
        Me.SuspendLayout()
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
        'btnReportOutput
        '
        Me.btnReportOutput.AccessibleDescription = resources.GetString("btnReportOutput.AccessibleDescription")
        Me.btnReportOutput.AccessibleName = resources.GetString("btnReportOutput.AccessibleName")
        Me.btnReportOutput.Anchor = CType(resources.GetObject("btnReportOutput.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.btnReportOutput.BackgroundImage = CType(resources.GetObject("btnReportOutput.BackgroundImage"), System.Drawing.Image)
        Me.btnReportOutput.Dock = CType(resources.GetObject("btnReportOutput.Dock"), System.Windows.Forms.DockStyle)
        Me.btnReportOutput.Enabled = CType(resources.GetObject("btnReportOutput.Enabled"), Boolean)
        Me.btnReportOutput.FlatStyle = CType(resources.GetObject("btnReportOutput.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.btnReportOutput.Font = CType(resources.GetObject("btnReportOutput.Font"), System.Drawing.Font)
        Me.btnReportOutput.Image = CType(resources.GetObject("btnReportOutput.Image"), System.Drawing.Image)
        Me.btnReportOutput.ImageAlign = CType(resources.GetObject("btnReportOutput.ImageAlign"), System.Drawing.ContentAlignment)
        Me.btnReportOutput.ImageIndex = CType(resources.GetObject("btnReportOutput.ImageIndex"), Integer)
        Me.btnReportOutput.ImeMode = CType(resources.GetObject("btnReportOutput.ImeMode"), System.Windows.Forms.ImeMode)
        Me.btnReportOutput.Location = CType(resources.GetObject("btnReportOutput.Location"), System.Drawing.Point)
        Me.btnReportOutput.Name = "btnReportOutput"
        Me.btnReportOutput.RightToLeft = CType(resources.GetObject("btnReportOutput.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.btnReportOutput.Size = CType(resources.GetObject("btnReportOutput.Size"), System.Drawing.Size)
        Me.btnReportOutput.TabIndex = CType(resources.GetObject("btnReportOutput.TabIndex"), Integer)
        Me.btnReportOutput.Text = resources.GetString("btnReportOutput.Text")
        Me.btnReportOutput.TextAlign = CType(resources.GetObject("btnReportOutput.TextAlign"), System.Drawing.ContentAlignment)
        Me.btnReportOutput.Visible = CType(resources.GetObject("btnReportOutput.Visible"), Boolean)
        '
        'lblTo
        '
        Me.lblTo.AccessibleDescription = resources.GetString("lblTo.AccessibleDescription")
        Me.lblTo.AccessibleName = resources.GetString("lblTo.AccessibleName")
        Me.lblTo.Anchor = CType(resources.GetObject("lblTo.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblTo.AutoSize = CType(resources.GetObject("lblTo.AutoSize"), Boolean)
        Me.lblTo.Dock = CType(resources.GetObject("lblTo.Dock"), System.Windows.Forms.DockStyle)
        Me.lblTo.Enabled = CType(resources.GetObject("lblTo.Enabled"), Boolean)
        Me.lblTo.Font = CType(resources.GetObject("lblTo.Font"), System.Drawing.Font)
        Me.lblTo.Image = CType(resources.GetObject("lblTo.Image"), System.Drawing.Image)
        Me.lblTo.ImageAlign = CType(resources.GetObject("lblTo.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblTo.ImageIndex = CType(resources.GetObject("lblTo.ImageIndex"), Integer)
        Me.lblTo.ImeMode = CType(resources.GetObject("lblTo.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblTo.Location = CType(resources.GetObject("lblTo.Location"), System.Drawing.Point)
        Me.lblTo.Name = "lblTo"
        Me.lblTo.RightToLeft = CType(resources.GetObject("lblTo.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblTo.Size = CType(resources.GetObject("lblTo.Size"), System.Drawing.Size)
        Me.lblTo.TabIndex = CType(resources.GetObject("lblTo.TabIndex"), Integer)
        Me.lblTo.Text = resources.GetString("lblTo.Text")
        Me.lblTo.TextAlign = CType(resources.GetObject("lblTo.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblTo.Visible = CType(resources.GetObject("lblTo.Visible"), Boolean)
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
        'lblReportTitle
        '
        Me.lblReportTitle.AccessibleDescription = resources.GetString("lblReportTitle.AccessibleDescription")
        Me.lblReportTitle.AccessibleName = resources.GetString("lblReportTitle.AccessibleName")
        Me.lblReportTitle.Anchor = CType(resources.GetObject("lblReportTitle.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblReportTitle.AutoSize = CType(resources.GetObject("lblReportTitle.AutoSize"), Boolean)
        Me.lblReportTitle.Dock = CType(resources.GetObject("lblReportTitle.Dock"), System.Windows.Forms.DockStyle)
        Me.lblReportTitle.Enabled = CType(resources.GetObject("lblReportTitle.Enabled"), Boolean)
        Me.lblReportTitle.Font = CType(resources.GetObject("lblReportTitle.Font"), System.Drawing.Font)
        Me.lblReportTitle.Image = CType(resources.GetObject("lblReportTitle.Image"), System.Drawing.Image)
        Me.lblReportTitle.ImageAlign = CType(resources.GetObject("lblReportTitle.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblReportTitle.ImageIndex = CType(resources.GetObject("lblReportTitle.ImageIndex"), Integer)
        Me.lblReportTitle.ImeMode = CType(resources.GetObject("lblReportTitle.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblReportTitle.Location = CType(resources.GetObject("lblReportTitle.Location"), System.Drawing.Point)
        Me.lblReportTitle.Name = "lblReportTitle"
        Me.lblReportTitle.RightToLeft = CType(resources.GetObject("lblReportTitle.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblReportTitle.Size = CType(resources.GetObject("lblReportTitle.Size"), System.Drawing.Size)
        Me.lblReportTitle.TabIndex = CType(resources.GetObject("lblReportTitle.TabIndex"), Integer)
        Me.lblReportTitle.Text = resources.GetString("lblReportTitle.Text")
        Me.lblReportTitle.TextAlign = CType(resources.GetObject("lblReportTitle.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblReportTitle.Visible = CType(resources.GetObject("lblReportTitle.Visible"), Boolean)
        '
        'PrintDocument1
        '
        '
        'lblFrom
        '
        Me.lblFrom.AccessibleDescription = resources.GetString("lblFrom.AccessibleDescription")
        Me.lblFrom.AccessibleName = resources.GetString("lblFrom.AccessibleName")
        Me.lblFrom.Anchor = CType(resources.GetObject("lblFrom.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblFrom.AutoSize = CType(resources.GetObject("lblFrom.AutoSize"), Boolean)
        Me.lblFrom.Dock = CType(resources.GetObject("lblFrom.Dock"), System.Windows.Forms.DockStyle)
        Me.lblFrom.Enabled = CType(resources.GetObject("lblFrom.Enabled"), Boolean)
        Me.lblFrom.Font = CType(resources.GetObject("lblFrom.Font"), System.Drawing.Font)
        Me.lblFrom.Image = CType(resources.GetObject("lblFrom.Image"), System.Drawing.Image)
        Me.lblFrom.ImageAlign = CType(resources.GetObject("lblFrom.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblFrom.ImageIndex = CType(resources.GetObject("lblFrom.ImageIndex"), Integer)
        Me.lblFrom.ImeMode = CType(resources.GetObject("lblFrom.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblFrom.Location = CType(resources.GetObject("lblFrom.Location"), System.Drawing.Point)
        Me.lblFrom.Name = "lblFrom"
        Me.lblFrom.RightToLeft = CType(resources.GetObject("lblFrom.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblFrom.Size = CType(resources.GetObject("lblFrom.Size"), System.Drawing.Size)
        Me.lblFrom.TabIndex = CType(resources.GetObject("lblFrom.TabIndex"), Integer)
        Me.lblFrom.Text = resources.GetString("lblFrom.Text")
        Me.lblFrom.TextAlign = CType(resources.GetObject("lblFrom.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblFrom.Visible = CType(resources.GetObject("lblFrom.Visible"), Boolean)
        '
        'frmBiPrintReport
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
        Me.Controls.Add(Me.lblFrom)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnReportOutput)
        Me.Controls.Add(Me.lblTo)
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
        Me.Controls.Add(Me.lblReportTitle)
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
        Me.Name = "frmBiPrintReport"
        Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ShowInTaskbar = False
        Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
        Me.Text = resources.GetString("$this.Text")
        Me.ResumeLayout(False)

    End Sub

End Class
