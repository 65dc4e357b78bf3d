<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBPCSVdataout
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents lblCSVTitle As System.Windows.Forms.Label
    Friend WithEvents lblFrom As System.Windows.Forms.Label
    Friend WithEvents dtpFrom As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblTo As System.Windows.Forms.Label
    Friend WithEvents dtpTo As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblOutputFolder As System.Windows.Forms.Label
    Friend WithEvents txtOutputFolder As System.Windows.Forms.TextBox
    Friend WithEvents btnOutputFolder As System.Windows.Forms.Button
    Friend WithEvents lblFileName As System.Windows.Forms.Label
    Friend WithEvents txtOutPutFileName As System.Windows.Forms.TextBox
    Friend WithEvents lblFileExt As System.Windows.Forms.Label
    Friend WithEvents btnCSVOutput As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblCSVTitle = New System.Windows.Forms.Label()
        Me.lblFrom = New System.Windows.Forms.Label()
        Me.dtpFrom = New System.Windows.Forms.DateTimePicker()
        Me.lblTo = New System.Windows.Forms.Label()
        Me.dtpTo = New System.Windows.Forms.DateTimePicker()
        Me.lblOutputFolder = New System.Windows.Forms.Label()
        Me.txtOutputFolder = New System.Windows.Forms.TextBox()
        Me.btnOutputFolder = New System.Windows.Forms.Button()
        Me.lblFileName = New System.Windows.Forms.Label()
        Me.txtOutPutFileName = New System.Windows.Forms.TextBox()
        Me.lblFileExt = New System.Windows.Forms.Label()
        Me.btnCSVOutput = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lblCSVTitle
        '
        Me.lblCSVTitle.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCSVTitle.Location = New System.Drawing.Point(16, 12)
        Me.lblCSVTitle.Name = "lblCSVTitle"
        Me.lblCSVTitle.Size = New System.Drawing.Size(448, 22)
        Me.lblCSVTitle.TabIndex = 0
        Me.lblCSVTitle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblFrom
        '
        Me.lblFrom.Location = New System.Drawing.Point(16, 44)
        Me.lblFrom.Name = "lblFrom"
        Me.lblFrom.Size = New System.Drawing.Size(110, 22)
        Me.lblFrom.TabIndex = 1
        Me.lblFrom.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dtpFrom
        '
        Me.dtpFrom.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dtpFrom.Location = New System.Drawing.Point(130, 44)
        Me.dtpFrom.Name = "dtpFrom"
        Me.dtpFrom.Size = New System.Drawing.Size(140, 22)
        Me.dtpFrom.TabIndex = 2
        '
        'lblTo
        '
        Me.lblTo.Location = New System.Drawing.Point(16, 76)
        Me.lblTo.Name = "lblTo"
        Me.lblTo.Size = New System.Drawing.Size(110, 22)
        Me.lblTo.TabIndex = 3
        Me.lblTo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dtpTo
        '
        Me.dtpTo.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dtpTo.Location = New System.Drawing.Point(130, 76)
        Me.dtpTo.Name = "dtpTo"
        Me.dtpTo.Size = New System.Drawing.Size(140, 22)
        Me.dtpTo.TabIndex = 4
        '
        'lblOutputFolder
        '
        Me.lblOutputFolder.Location = New System.Drawing.Point(16, 108)
        Me.lblOutputFolder.Name = "lblOutputFolder"
        Me.lblOutputFolder.Size = New System.Drawing.Size(110, 22)
        Me.lblOutputFolder.TabIndex = 5
        Me.lblOutputFolder.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtOutputFolder
        '
        Me.txtOutputFolder.Location = New System.Drawing.Point(130, 108)
        Me.txtOutputFolder.Name = "txtOutputFolder"
        Me.txtOutputFolder.Size = New System.Drawing.Size(290, 22)
        Me.txtOutputFolder.TabIndex = 6
        '
        'btnOutputFolder
        '
        Me.btnOutputFolder.Location = New System.Drawing.Point(424, 107)
        Me.btnOutputFolder.Name = "btnOutputFolder"
        Me.btnOutputFolder.Size = New System.Drawing.Size(40, 24)
        Me.btnOutputFolder.TabIndex = 7
        Me.btnOutputFolder.Text = "..."
        '
        'lblFileName
        '
        Me.lblFileName.Location = New System.Drawing.Point(16, 140)
        Me.lblFileName.Name = "lblFileName"
        Me.lblFileName.Size = New System.Drawing.Size(110, 22)
        Me.lblFileName.TabIndex = 8
        Me.lblFileName.Text = "File name"
        Me.lblFileName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtOutPutFileName
        '
        Me.txtOutPutFileName.Location = New System.Drawing.Point(130, 140)
        Me.txtOutPutFileName.Name = "txtOutPutFileName"
        Me.txtOutPutFileName.Size = New System.Drawing.Size(290, 22)
        Me.txtOutPutFileName.TabIndex = 9
        '
        'lblFileExt
        '
        Me.lblFileExt.Location = New System.Drawing.Point(424, 140)
        Me.lblFileExt.Name = "lblFileExt"
        Me.lblFileExt.Size = New System.Drawing.Size(40, 22)
        Me.lblFileExt.TabIndex = 10
        Me.lblFileExt.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnCSVOutput
        '
        Me.btnCSVOutput.Location = New System.Drawing.Point(196, 178)
        Me.btnCSVOutput.Name = "btnCSVOutput"
        Me.btnCSVOutput.Size = New System.Drawing.Size(130, 26)
        Me.btnCSVOutput.TabIndex = 11
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(334, 178)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(130, 26)
        Me.btnCancel.TabIndex = 12
        '
        'frmBPCSVdataout
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(480, 218)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnCSVOutput)
        Me.Controls.Add(Me.lblFileExt)
        Me.Controls.Add(Me.txtOutPutFileName)
        Me.Controls.Add(Me.lblFileName)
        Me.Controls.Add(Me.btnOutputFolder)
        Me.Controls.Add(Me.txtOutputFolder)
        Me.Controls.Add(Me.lblOutputFolder)
        Me.Controls.Add(Me.dtpTo)
        Me.Controls.Add(Me.lblTo)
        Me.Controls.Add(Me.dtpFrom)
        Me.Controls.Add(Me.lblFrom)
        Me.Controls.Add(Me.lblCSVTitle)
        Me.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmBPCSVdataout"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
