<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmUserOption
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
    Friend WithEvents lblSetName1 As System.Windows.Forms.Label
    Friend WithEvents lblSetName2 As System.Windows.Forms.Label
    Friend WithEvents lblSetName3 As System.Windows.Forms.Label
    Friend WithEvents txtSetName1 As System.Windows.Forms.TextBox
    Friend WithEvents txtSetName2 As System.Windows.Forms.TextBox
    Friend WithEvents txtSetName3 As System.Windows.Forms.TextBox
    Friend WithEvents lblSort1 As System.Windows.Forms.Label
    Friend WithEvents lblSort2 As System.Windows.Forms.Label
    Friend WithEvents cmbSort1 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbSort2 As System.Windows.Forms.ComboBox
    Friend WithEvents chkListView As System.Windows.Forms.CheckBox
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.lblSetName1 = New System.Windows.Forms.Label()
        Me.lblSetName2 = New System.Windows.Forms.Label()
        Me.lblSetName3 = New System.Windows.Forms.Label()
        Me.txtSetName1 = New System.Windows.Forms.TextBox()
        Me.txtSetName2 = New System.Windows.Forms.TextBox()
        Me.txtSetName3 = New System.Windows.Forms.TextBox()
        Me.lblSort1 = New System.Windows.Forms.Label()
        Me.lblSort2 = New System.Windows.Forms.Label()
        Me.cmbSort1 = New System.Windows.Forms.ComboBox()
        Me.cmbSort2 = New System.Windows.Forms.ComboBox()
        Me.chkListView = New System.Windows.Forms.CheckBox()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(8, 8)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(384, 160)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.lblSetName1)
        Me.TabPage1.Controls.Add(Me.txtSetName1)
        Me.TabPage1.Controls.Add(Me.lblSetName2)
        Me.TabPage1.Controls.Add(Me.txtSetName2)
        Me.TabPage1.Controls.Add(Me.lblSetName3)
        Me.TabPage1.Controls.Add(Me.txtSetName3)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(376, 131)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Field names"
        '
        'lblSetName1
        '
        Me.lblSetName1.Location = New System.Drawing.Point(12, 16)
        Me.lblSetName1.Name = "lblSetName1"
        Me.lblSetName1.Size = New System.Drawing.Size(120, 22)
        Me.lblSetName1.TabIndex = 0
        Me.lblSetName1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSetName1
        '
        Me.txtSetName1.Location = New System.Drawing.Point(140, 16)
        Me.txtSetName1.MaxLength = 50
        Me.txtSetName1.Name = "txtSetName1"
        Me.txtSetName1.Size = New System.Drawing.Size(220, 22)
        Me.txtSetName1.TabIndex = 1
        '
        'lblSetName2
        '
        Me.lblSetName2.Location = New System.Drawing.Point(12, 52)
        Me.lblSetName2.Name = "lblSetName2"
        Me.lblSetName2.Size = New System.Drawing.Size(120, 22)
        Me.lblSetName2.TabIndex = 2
        Me.lblSetName2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSetName2
        '
        Me.txtSetName2.Location = New System.Drawing.Point(140, 52)
        Me.txtSetName2.MaxLength = 50
        Me.txtSetName2.Name = "txtSetName2"
        Me.txtSetName2.Size = New System.Drawing.Size(220, 22)
        Me.txtSetName2.TabIndex = 3
        '
        'lblSetName3
        '
        Me.lblSetName3.Location = New System.Drawing.Point(12, 88)
        Me.lblSetName3.Name = "lblSetName3"
        Me.lblSetName3.Size = New System.Drawing.Size(120, 22)
        Me.lblSetName3.TabIndex = 4
        Me.lblSetName3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSetName3
        '
        Me.txtSetName3.Location = New System.Drawing.Point(140, 88)
        Me.txtSetName3.MaxLength = 50
        Me.txtSetName3.Name = "txtSetName3"
        Me.txtSetName3.Size = New System.Drawing.Size(220, 22)
        Me.txtSetName3.TabIndex = 5
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.lblSort1)
        Me.TabPage2.Controls.Add(Me.cmbSort1)
        Me.TabPage2.Controls.Add(Me.lblSort2)
        Me.TabPage2.Controls.Add(Me.cmbSort2)
        Me.TabPage2.Controls.Add(Me.chkListView)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(376, 131)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "User list"
        '
        'lblSort1
        '
        Me.lblSort1.Location = New System.Drawing.Point(12, 16)
        Me.lblSort1.Name = "lblSort1"
        Me.lblSort1.Size = New System.Drawing.Size(120, 22)
        Me.lblSort1.TabIndex = 0
        Me.lblSort1.Text = "Sort by"
        Me.lblSort1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbSort1
        '
        Me.cmbSort1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSort1.Items.AddRange(New Object() {" (ascending)", " (ascending)", " (ascending)", " (ascending)", " (descending)", " (descending)", " (descending)", " (descending)"})
        Me.cmbSort1.Location = New System.Drawing.Point(140, 16)
        Me.cmbSort1.Name = "cmbSort1"
        Me.cmbSort1.Size = New System.Drawing.Size(220, 22)
        Me.cmbSort1.TabIndex = 1
        '
        'lblSort2
        '
        Me.lblSort2.Location = New System.Drawing.Point(12, 52)
        Me.lblSort2.Name = "lblSort2"
        Me.lblSort2.Size = New System.Drawing.Size(120, 22)
        Me.lblSort2.TabIndex = 2
        Me.lblSort2.Text = "Then by"
        Me.lblSort2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbSort2
        '
        Me.cmbSort2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSort2.Location = New System.Drawing.Point(140, 52)
        Me.cmbSort2.Name = "cmbSort2"
        Me.cmbSort2.Size = New System.Drawing.Size(220, 22)
        Me.cmbSort2.TabIndex = 3
        '
        'chkListView
        '
        Me.chkListView.Location = New System.Drawing.Point(12, 88)
        Me.chkListView.Name = "chkListView"
        Me.chkListView.Size = New System.Drawing.Size(348, 22)
        Me.chkListView.TabIndex = 4
        Me.chkListView.Text = "List all users when the program starts"
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(212, 178)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(84, 26)
        Me.btnOK.TabIndex = 1
        Me.btnOK.Text = "OK"
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(304, 178)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(84, 26)
        Me.btnCancel.TabIndex = 2
        Me.btnCancel.Text = "Cancel"
        '
        'frmUserOption
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(400, 216)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.TabControl1)
        Me.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmUserOption"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Settings"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
