<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmUserCsvOutput
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents lblFileExt As System.Windows.Forms.Label
    Friend WithEvents txtOutPutFileName As System.Windows.Forms.TextBox
    Friend WithEvents lblOutPutFileName As System.Windows.Forms.Label
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnCSVOutput As System.Windows.Forms.Button
    Friend WithEvents btnOutputFolder As System.Windows.Forms.Button
    Friend WithEvents txtOutputFolder As System.Windows.Forms.TextBox
    Friend WithEvents lblOutputFolder As System.Windows.Forms.Label

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblFileExt = New System.Windows.Forms.Label()
        Me.txtOutPutFileName = New System.Windows.Forms.TextBox()
        Me.lblOutPutFileName = New System.Windows.Forms.Label()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnCSVOutput = New System.Windows.Forms.Button()
        Me.btnOutputFolder = New System.Windows.Forms.Button()
        Me.txtOutputFolder = New System.Windows.Forms.TextBox()
        Me.lblOutputFolder = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'lblFileExt
        '
        Me.lblFileExt.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblFileExt.Location = New System.Drawing.Point(286, 85)
        Me.lblFileExt.Name = "lblFileExt"
        Me.lblFileExt.Size = New System.Drawing.Size(25, 20)
        Me.lblFileExt.TabIndex = 50
        Me.lblFileExt.Text = ".csv"
        Me.lblFileExt.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtOutPutFileName
        '
        Me.txtOutPutFileName.Location = New System.Drawing.Point(40, 85)
        Me.txtOutPutFileName.MaxLength = 255
        Me.txtOutPutFileName.Name = "txtOutPutFileName"
        Me.txtOutPutFileName.Size = New System.Drawing.Size(244, 20)
        Me.txtOutPutFileName.TabIndex = 3
        Me.txtOutPutFileName.Text = ""
        '
        'lblOutPutFileName
        '
        Me.lblOutPutFileName.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblOutPutFileName.Location = New System.Drawing.Point(40, 67)
        Me.lblOutPutFileName.Name = "lblOutPutFileName"
        Me.lblOutPutFileName.Size = New System.Drawing.Size(184, 11)
        Me.lblOutPutFileName.TabIndex = 48
        Me.lblOutPutFileName.Text = "Create CSV File Name"
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnCancel.Location = New System.Drawing.Point(248, 115)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(68, 22)
        Me.btnCancel.TabIndex = 5
        Me.btnCancel.Text = "Cancel"
        '
        'btnCSVOutput
        '
        Me.btnCSVOutput.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnCSVOutput.Location = New System.Drawing.Point(120, 115)
        Me.btnCSVOutput.Name = "btnCSVOutput"
        Me.btnCSVOutput.Size = New System.Drawing.Size(112, 22)
        Me.btnCSVOutput.TabIndex = 4
        Me.btnCSVOutput.Text = "Create CSV File"
        '
        'btnOutputFolder
        '
        Me.btnOutputFolder.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnOutputFolder.Location = New System.Drawing.Point(288, 33)
        Me.btnOutputFolder.Name = "btnOutputFolder"
        Me.btnOutputFolder.Size = New System.Drawing.Size(50, 19)
        Me.btnOutputFolder.TabIndex = 2
        Me.btnOutputFolder.Text = "Browse"
        '
        'txtOutputFolder
        '
        Me.txtOutputFolder.Location = New System.Drawing.Point(40, 33)
        Me.txtOutputFolder.MaxLength = 1000
        Me.txtOutputFolder.Name = "txtOutputFolder"
        Me.txtOutputFolder.Size = New System.Drawing.Size(244, 20)
        Me.txtOutputFolder.TabIndex = 1
        Me.txtOutputFolder.Text = ""
        '
        'lblOutputFolder
        '
        Me.lblOutputFolder.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblOutputFolder.Location = New System.Drawing.Point(40, 15)
        Me.lblOutputFolder.Name = "lblOutputFolder"
        Me.lblOutputFolder.Size = New System.Drawing.Size(184, 11)
        Me.lblOutputFolder.TabIndex = 43
        Me.lblOutputFolder.Text = "Save CSV to Folder"
        '
        'frmUserCsvOutput
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(378, 152)
        Me.Controls.Add(Me.lblFileExt)
        Me.Controls.Add(Me.txtOutPutFileName)
        Me.Controls.Add(Me.txtOutputFolder)
        Me.Controls.Add(Me.lblOutPutFileName)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnCSVOutput)
        Me.Controls.Add(Me.btnOutputFolder)
        Me.Controls.Add(Me.lblOutputFolder)
        Me.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmUserCsvOutput"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Create CSV File"
        Me.ResumeLayout(False)

    End Sub
End Class
