<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAppSelect
    Inherits System.Windows.Forms.Form

    'Form はコンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso Not components Is Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmAppSelect))
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.lblNP = New System.Windows.Forms.Label
        Me.iconNP = New System.Windows.Forms.ImageList(Me.components)
        Me.iconBP = New System.Windows.Forms.ImageList(Me.components)
        Me.lblBP = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(0, 41)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(742, 272)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'lblNP
        '
        Me.lblNP.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblNP.ImageIndex = 0
        Me.lblNP.ImageList = Me.iconNP
        Me.lblNP.Location = New System.Drawing.Point(408, 312)
        Me.lblNP.Name = "lblNP"
        Me.lblNP.Size = New System.Drawing.Size(92, 64)
        Me.lblNP.TabIndex = 2
        '
        'iconNP
        '
        Me.iconNP.ColorDepth = System.Windows.Forms.ColorDepth.Depth24Bit
        Me.iconNP.ImageSize = New System.Drawing.Size(92, 64)
        Me.iconNP.ImageStream = CType(resources.GetObject("iconNP.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.iconNP.TransparentColor = System.Drawing.Color.Transparent
        '
        'iconBP
        '
        Me.iconBP.ColorDepth = System.Windows.Forms.ColorDepth.Depth24Bit
        Me.iconBP.ImageSize = New System.Drawing.Size(92, 64)
        Me.iconBP.ImageStream = CType(resources.GetObject("iconBP.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.iconBP.TransparentColor = System.Drawing.Color.Transparent
        '
        'lblBP
        '
        Me.lblBP.BackColor = System.Drawing.Color.Transparent
        Me.lblBP.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblBP.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.lblBP.ImageIndex = 0
        Me.lblBP.ImageList = Me.iconBP
        Me.lblBP.Location = New System.Drawing.Point(252, 312)
        Me.lblBP.Name = "lblBP"
        Me.lblBP.Size = New System.Drawing.Size(92, 64)
        Me.lblBP.TabIndex = 1
        '
        'frmAppSelect
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(744, 469)
        Me.Controls.Add(Me.lblNP)
        Me.Controls.Add(Me.lblBP)
        Me.Controls.Add(Me.PictureBox1)
        Me.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAppSelect"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents lblNP As System.Windows.Forms.Label
    Friend WithEvents lblBP As System.Windows.Forms.Label
    Friend WithEvents iconNP As System.Windows.Forms.ImageList
    Friend WithEvents iconBP As System.Windows.Forms.ImageList
End Class
