<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBpDateSearch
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
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmbFromYear As System.Windows.Forms.ComboBox
    Friend WithEvents cmbToYear As System.Windows.Forms.ComboBox
    Friend WithEvents cmbFromMonth As System.Windows.Forms.ComboBox
    Friend WithEvents cmbFromDay As System.Windows.Forms.ComboBox
    Friend WithEvents cmbToMonth As System.Windows.Forms.ComboBox
    Friend WithEvents cmbToDay As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents lblTo As System.Windows.Forms.Label
    Friend WithEvents lblFrom As System.Windows.Forms.Label

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.cmbFromYear = New System.Windows.Forms.ComboBox
        Me.cmbToYear = New System.Windows.Forms.ComboBox
        Me.cmbFromMonth = New System.Windows.Forms.ComboBox
        Me.cmbFromDay = New System.Windows.Forms.ComboBox
        Me.cmbToMonth = New System.Windows.Forms.ComboBox
        Me.cmbToDay = New System.Windows.Forms.ComboBox
        Me.lblTo = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnOK = New System.Windows.Forms.Button
        Me.Label9 = New System.Windows.Forms.Label
        Me.lblFrom = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(16, 11)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(300, 21)
        Me.Label1.TabIndex = 0
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(16, 41)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(300, 18)
        Me.Label2.TabIndex = 1
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmbFromYear
        '
        Me.cmbFromYear.Location = New System.Drawing.Point(232, 74)
        Me.cmbFromYear.Name = "cmbFromYear"
        Me.cmbFromYear.Size = New System.Drawing.Size(68, 21)
        Me.cmbFromYear.TabIndex = 4
        '
        'cmbToYear
        '
        Me.cmbToYear.Location = New System.Drawing.Point(232, 108)
        Me.cmbToYear.Name = "cmbToYear"
        Me.cmbToYear.Size = New System.Drawing.Size(68, 21)
        Me.cmbToYear.TabIndex = 7
        '
        'cmbFromMonth
        '
        Me.cmbFromMonth.Location = New System.Drawing.Point(42, 74)
        Me.cmbFromMonth.Name = "cmbFromMonth"
        Me.cmbFromMonth.Size = New System.Drawing.Size(60, 21)
        Me.cmbFromMonth.TabIndex = 2
        '
        'cmbFromDay
        '
        Me.cmbFromDay.Location = New System.Drawing.Point(144, 74)
        Me.cmbFromDay.Name = "cmbFromDay"
        Me.cmbFromDay.Size = New System.Drawing.Size(60, 21)
        Me.cmbFromDay.TabIndex = 3
        '
        'cmbToMonth
        '
        Me.cmbToMonth.Location = New System.Drawing.Point(42, 108)
        Me.cmbToMonth.Name = "cmbToMonth"
        Me.cmbToMonth.Size = New System.Drawing.Size(60, 21)
        Me.cmbToMonth.TabIndex = 5
        '
        'cmbToDay
        '
        Me.cmbToDay.Location = New System.Drawing.Point(144, 108)
        Me.cmbToDay.Name = "cmbToDay"
        Me.cmbToDay.Size = New System.Drawing.Size(60, 21)
        Me.cmbToDay.TabIndex = 6
        '
        'lblTo
        '
        Me.lblTo.Location = New System.Drawing.Point(14, 108)
        Me.lblTo.Name = "lblTo"
        Me.lblTo.Size = New System.Drawing.Size(24, 22)
        Me.lblTo.TabIndex = 8
        Me.lblTo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(300, 74)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(28, 23)
        Me.Label4.TabIndex = 9
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(102, 74)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(36, 23)
        Me.Label6.TabIndex = 11
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(204, 74)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(24, 23)
        Me.Label7.TabIndex = 12
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(204, 108)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(24, 22)
        Me.Label5.TabIndex = 13
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(102, 108)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(36, 22)
        Me.Label8.TabIndex = 14
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnCancel.Location = New System.Drawing.Point(172, 149)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(68, 22)
        Me.btnCancel.TabIndex = 21
        '
        'btnOK
        '
        Me.btnOK.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnOK.Location = New System.Drawing.Point(84, 149)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(68, 22)
        Me.btnOK.TabIndex = 20
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(300, 108)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(28, 22)
        Me.Label9.TabIndex = 22
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblFrom
        '
        Me.lblFrom.Location = New System.Drawing.Point(8, 74)
        Me.lblFrom.Name = "lblFrom"
        Me.lblFrom.Size = New System.Drawing.Size(30, 23)
        Me.lblFrom.TabIndex = 23
        Me.lblFrom.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'frmBpDateSearch
        '
        Me.AutoScale = False
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(334, 185)
        Me.Controls.Add(Me.lblFrom)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.lblTo)
        Me.Controls.Add(Me.cmbToDay)
        Me.Controls.Add(Me.cmbToMonth)
        Me.Controls.Add(Me.cmbFromDay)
        Me.Controls.Add(Me.cmbFromMonth)
        Me.Controls.Add(Me.cmbToYear)
        Me.Controls.Add(Me.cmbFromYear)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmBpDateSearch"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.ResumeLayout(False)

    End Sub
End Class
