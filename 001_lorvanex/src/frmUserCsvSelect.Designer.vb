<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmUserCsvSelect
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

    Friend WithEvents lblMes As System.Windows.Forms.Label
    Friend WithEvents btnOutData1 As System.Windows.Forms.Button
    Friend WithEvents btnOutData2 As System.Windows.Forms.Button

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblMes = New System.Windows.Forms.Label()
        Me.btnOutData1 = New System.Windows.Forms.Button()
        Me.btnOutData2 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lblMes
        '
        Me.lblMes.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.lblMes.Location = New System.Drawing.Point(8, 11)
        Me.lblMes.Name = "lblMes"
        Me.lblMes.Size = New System.Drawing.Size(384, 15)
        Me.lblMes.TabIndex = 0
        Me.lblMes.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnOutData1
        '
        Me.btnOutData1.Location = New System.Drawing.Point(52, 41)
        Me.btnOutData1.Name = "btnOutData1"
        Me.btnOutData1.Size = New System.Drawing.Size(124, 26)
        Me.btnOutData1.TabIndex = 1
        Me.btnOutData1.Text = "BP"
        '
        'btnOutData2
        '
        Me.btnOutData2.Location = New System.Drawing.Point(224, 41)
        Me.btnOutData2.Name = "btnOutData2"
        Me.btnOutData2.Size = New System.Drawing.Size(124, 26)
        Me.btnOutData2.TabIndex = 2
        Me.btnOutData2.Text = "NP"
        '
        'frmUserCsvSelect
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(400, 83)
        Me.Controls.Add(Me.btnOutData2)
        Me.Controls.Add(Me.btnOutData1)
        Me.Controls.Add(Me.lblMes)
        Me.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmUserCsvSelect"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Confirm"
        Me.ResumeLayout(False)

    End Sub
End Class
