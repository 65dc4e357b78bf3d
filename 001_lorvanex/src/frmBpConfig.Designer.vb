<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBpConfig
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents lblMeGap As System.Windows.Forms.Label
    Friend WithEvents txtMeGap As System.Windows.Forms.TextBox
    Friend WithEvents lblTargetSys As System.Windows.Forms.Label
    Friend WithEvents txtTargetSys As System.Windows.Forms.TextBox
    Friend WithEvents lblTargetDia As System.Windows.Forms.Label
    Friend WithEvents txtTargetDia As System.Windows.Forms.TextBox
    Friend WithEvents lblTargetInfo As System.Windows.Forms.Label
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents lblBirth As System.Windows.Forms.Label
    Friend WithEvents txtBirth As System.Windows.Forms.TextBox
    Friend WithEvents lblHeight As System.Windows.Forms.Label
    Friend WithEvents txtHeight As System.Windows.Forms.TextBox
    Friend WithEvents lblWeight As System.Windows.Forms.Label
    Friend WithEvents txtWeight As System.Windows.Forms.TextBox
    Friend WithEvents lblModel As System.Windows.Forms.Label
    Friend WithEvents cmbModel As System.Windows.Forms.ComboBox
    Friend WithEvents lblUserType As System.Windows.Forms.Label
    Friend WithEvents cmbUserType As System.Windows.Forms.ComboBox
    Friend WithEvents chkDialogView As System.Windows.Forms.CheckBox
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.lblMeGap = New System.Windows.Forms.Label()
        Me.txtMeGap = New System.Windows.Forms.TextBox()
        Me.lblTargetSys = New System.Windows.Forms.Label()
        Me.txtTargetSys = New System.Windows.Forms.TextBox()
        Me.lblTargetDia = New System.Windows.Forms.Label()
        Me.txtTargetDia = New System.Windows.Forms.TextBox()
        Me.lblTargetInfo = New System.Windows.Forms.Label()
        Me.lblName = New System.Windows.Forms.Label()
        Me.txtName = New System.Windows.Forms.TextBox()
        Me.lblBirth = New System.Windows.Forms.Label()
        Me.txtBirth = New System.Windows.Forms.TextBox()
        Me.lblHeight = New System.Windows.Forms.Label()
        Me.txtHeight = New System.Windows.Forms.TextBox()
        Me.lblWeight = New System.Windows.Forms.Label()
        Me.txtWeight = New System.Windows.Forms.TextBox()
        Me.lblModel = New System.Windows.Forms.Label()
        Me.cmbModel = New System.Windows.Forms.ComboBox()
        Me.lblUserType = New System.Windows.Forms.Label()
        Me.cmbUserType = New System.Windows.Forms.ComboBox()
        Me.chkDialogView = New System.Windows.Forms.CheckBox()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Location = New System.Drawing.Point(8, 8)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(424, 200)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.lblMeGap)
        Me.TabPage1.Controls.Add(Me.txtMeGap)
        Me.TabPage1.Controls.Add(Me.lblTargetSys)
        Me.TabPage1.Controls.Add(Me.txtTargetSys)
        Me.TabPage1.Controls.Add(Me.lblTargetDia)
        Me.TabPage1.Controls.Add(Me.txtTargetDia)
        Me.TabPage1.Controls.Add(Me.lblTargetInfo)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(416, 171)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Target values"
        '
        'lblMeGap
        '
        Me.lblMeGap.Location = New System.Drawing.Point(12, 16)
        Me.lblMeGap.Name = "lblMeGap"
        Me.lblMeGap.Size = New System.Drawing.Size(250, 22)
        Me.lblMeGap.TabIndex = 0
        Me.lblMeGap.Text = "Morning/evening difference alert (mmHg)"
        Me.lblMeGap.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtMeGap
        '
        Me.txtMeGap.MaxLength = 3
        Me.txtMeGap.Location = New System.Drawing.Point(270, 16)
        Me.txtMeGap.Name = "txtMeGap"
        Me.txtMeGap.Size = New System.Drawing.Size(70, 22)
        Me.txtMeGap.TabIndex = 1
        '
        'lblTargetSys
        '
        Me.lblTargetSys.Location = New System.Drawing.Point(12, 52)
        Me.lblTargetSys.Name = "lblTargetSys"
        Me.lblTargetSys.Size = New System.Drawing.Size(250, 22)
        Me.lblTargetSys.TabIndex = 2
        Me.lblTargetSys.Text = "Target systolic (mmHg)"
        Me.lblTargetSys.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTargetSys
        '
        Me.txtTargetSys.MaxLength = 3
        Me.txtTargetSys.Location = New System.Drawing.Point(270, 52)
        Me.txtTargetSys.Name = "txtTargetSys"
        Me.txtTargetSys.Size = New System.Drawing.Size(70, 22)
        Me.txtTargetSys.TabIndex = 3
        '
        'lblTargetDia
        '
        Me.lblTargetDia.Location = New System.Drawing.Point(12, 88)
        Me.lblTargetDia.Name = "lblTargetDia"
        Me.lblTargetDia.Size = New System.Drawing.Size(250, 22)
        Me.lblTargetDia.TabIndex = 4
        Me.lblTargetDia.Text = "Target diastolic (mmHg)"
        Me.lblTargetDia.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTargetDia
        '
        Me.txtTargetDia.MaxLength = 3
        Me.txtTargetDia.Location = New System.Drawing.Point(270, 88)
        Me.txtTargetDia.Name = "txtTargetDia"
        Me.txtTargetDia.Size = New System.Drawing.Size(70, 22)
        Me.txtTargetDia.TabIndex = 5
        '
        'lblTargetInfo
        '
        Me.lblTargetInfo.Location = New System.Drawing.Point(12, 124)
        Me.lblTargetInfo.Name = "lblTargetInfo"
        Me.lblTargetInfo.Size = New System.Drawing.Size(390, 22)
        Me.lblTargetInfo.TabIndex = 6
        Me.lblTargetInfo.Text = "An empty box sets no alert or target line."
        Me.lblTargetInfo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.lblName)
        Me.TabPage2.Controls.Add(Me.txtName)
        Me.TabPage2.Controls.Add(Me.lblBirth)
        Me.TabPage2.Controls.Add(Me.txtBirth)
        Me.TabPage2.Controls.Add(Me.lblHeight)
        Me.TabPage2.Controls.Add(Me.txtHeight)
        Me.TabPage2.Controls.Add(Me.lblWeight)
        Me.TabPage2.Controls.Add(Me.txtWeight)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(416, 171)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Personal data"
        '
        'lblName
        '
        Me.lblName.Location = New System.Drawing.Point(12, 16)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(150, 22)
        Me.lblName.TabIndex = 0
        Me.lblName.Text = "Name"
        Me.lblName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtName
        '
        Me.txtName.ReadOnly = True
        Me.txtName.Location = New System.Drawing.Point(170, 16)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(220, 22)
        Me.txtName.TabIndex = 1
        '
        'lblBirth
        '
        Me.lblBirth.Location = New System.Drawing.Point(12, 52)
        Me.lblBirth.Name = "lblBirth"
        Me.lblBirth.Size = New System.Drawing.Size(150, 22)
        Me.lblBirth.TabIndex = 2
        Me.lblBirth.Text = "Year of birth"
        Me.lblBirth.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtBirth
        '
        Me.txtBirth.MaxLength = 4
        Me.txtBirth.Location = New System.Drawing.Point(170, 52)
        Me.txtBirth.Name = "txtBirth"
        Me.txtBirth.Size = New System.Drawing.Size(70, 22)
        Me.txtBirth.TabIndex = 3
        '
        'lblHeight
        '
        Me.lblHeight.Location = New System.Drawing.Point(12, 88)
        Me.lblHeight.Name = "lblHeight"
        Me.lblHeight.Size = New System.Drawing.Size(150, 22)
        Me.lblHeight.TabIndex = 4
        Me.lblHeight.Text = "Height"
        Me.lblHeight.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtHeight
        '
        Me.txtHeight.MaxLength = 3
        Me.txtHeight.Location = New System.Drawing.Point(170, 88)
        Me.txtHeight.Name = "txtHeight"
        Me.txtHeight.Size = New System.Drawing.Size(70, 22)
        Me.txtHeight.TabIndex = 5
        '
        'lblWeight
        '
        Me.lblWeight.Location = New System.Drawing.Point(12, 124)
        Me.lblWeight.Name = "lblWeight"
        Me.lblWeight.Size = New System.Drawing.Size(150, 22)
        Me.lblWeight.TabIndex = 6
        Me.lblWeight.Text = "Weight"
        Me.lblWeight.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtWeight
        '
        Me.txtWeight.MaxLength = 3
        Me.txtWeight.Location = New System.Drawing.Point(170, 124)
        Me.txtWeight.Name = "txtWeight"
        Me.txtWeight.Size = New System.Drawing.Size(70, 22)
        Me.txtWeight.TabIndex = 7
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.lblModel)
        Me.TabPage3.Controls.Add(Me.cmbModel)
        Me.TabPage3.Controls.Add(Me.lblUserType)
        Me.TabPage3.Controls.Add(Me.cmbUserType)
        Me.TabPage3.Controls.Add(Me.chkDialogView)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(416, 171)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Monitor"
        '
        'lblModel
        '
        Me.lblModel.Location = New System.Drawing.Point(12, 16)
        Me.lblModel.Name = "lblModel"
        Me.lblModel.Size = New System.Drawing.Size(150, 22)
        Me.lblModel.TabIndex = 0
        Me.lblModel.Text = "Monitor model"
        Me.lblModel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbModel
        '
        Me.cmbModel.Location = New System.Drawing.Point(170, 16)
        Me.cmbModel.Name = "cmbModel"
        Me.cmbModel.Size = New System.Drawing.Size(220, 22)
        Me.cmbModel.TabIndex = 1
        '
        'lblUserType
        '
        Me.lblUserType.Location = New System.Drawing.Point(12, 52)
        Me.lblUserType.Name = "lblUserType"
        Me.lblUserType.Size = New System.Drawing.Size(150, 22)
        Me.lblUserType.TabIndex = 2
        Me.lblUserType.Text = "User on the monitor"
        Me.lblUserType.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbUserType
        '
        Me.cmbUserType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbUserType.Items.AddRange(New Object() {"User 1", "User 2"})
        Me.cmbUserType.Location = New System.Drawing.Point(170, 52)
        Me.cmbUserType.Name = "cmbUserType"
        Me.cmbUserType.Size = New System.Drawing.Size(120, 22)
        Me.cmbUserType.TabIndex = 3
        '
        'chkDialogView
        '
        Me.chkDialogView.Location = New System.Drawing.Point(12, 88)
        Me.chkDialogView.Name = "chkDialogView"
        Me.chkDialogView.Size = New System.Drawing.Size(390, 22)
        Me.chkDialogView.TabIndex = 4
        Me.chkDialogView.Text = "Show this page before each download"
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(256, 218)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(84, 26)
        Me.btnOK.TabIndex = 1
        Me.btnOK.Text = "OK"
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(348, 218)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(84, 26)
        Me.btnCancel.TabIndex = 2
        Me.btnCancel.Text = "Cancel"
        '
        'frmBpConfig
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(440, 256)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.TabControl1)
        Me.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmBpConfig"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Blood pressure settings"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
