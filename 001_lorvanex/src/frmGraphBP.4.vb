Option Strict Off
Option Explicit On

Imports lorvanex.CommonLogic
Imports lorvanex.GraphLogic
Imports lorvanex.MessageLogic
Imports System.Drawing.Drawing2D
Partial Public Class frmGraphBP
    Inherits System.Windows.Forms.Form
#Region " ýÚÞõ( Windows Form ÒÞ󝎝ÉßÞã )"

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart4()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmGraphBP))
        Me.lbl_ME_E_MAXBP.Location = New System.Drawing.Point(75, 83)
        Me.lbl_ME_E_MAXBP.Name = "lbl_ME_E_MAXBP"
        Me.lbl_ME_E_MAXBP.Size = New System.Drawing.Size(80, 20)
        Me.lbl_ME_E_MAXBP.TabIndex = 72
        Me.lbl_ME_E_MAXBP.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl_ME_D_MAXBP.BackColor = System.Drawing.Color.White
        Me.lbl_ME_D_MAXBP.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_ME_D_MAXBP.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.lbl_ME_D_MAXBP.Location = New System.Drawing.Point(75, 64)
        Me.lbl_ME_D_MAXBP.Name = "lbl_ME_D_MAXBP"
        Me.lbl_ME_D_MAXBP.Size = New System.Drawing.Size(80, 20)
        Me.lbl_ME_D_MAXBP.TabIndex = 71
        Me.lbl_ME_D_MAXBP.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl_ME_M_PULSE.BackColor = System.Drawing.Color.White
        Me.lbl_ME_M_PULSE.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_ME_M_PULSE.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.lbl_ME_M_PULSE.Location = New System.Drawing.Point(233, 45)
        Me.lbl_ME_M_PULSE.Name = "lbl_ME_M_PULSE"
        Me.lbl_ME_M_PULSE.Size = New System.Drawing.Size(80, 20)
        Me.lbl_ME_M_PULSE.TabIndex = 70
        Me.lbl_ME_M_PULSE.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl_ME_M_MINBP.BackColor = System.Drawing.Color.White
        Me.lbl_ME_M_MINBP.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_ME_M_MINBP.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.lbl_ME_M_MINBP.Location = New System.Drawing.Point(154, 45)
        Me.lbl_ME_M_MINBP.Name = "lbl_ME_M_MINBP"
        Me.lbl_ME_M_MINBP.Size = New System.Drawing.Size(80, 20)
        Me.lbl_ME_M_MINBP.TabIndex = 69
        Me.lbl_ME_M_MINBP.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl_ME_M_MAXBP.BackColor = System.Drawing.Color.White
        Me.lbl_ME_M_MAXBP.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_ME_M_MAXBP.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.lbl_ME_M_MAXBP.Location = New System.Drawing.Point(75, 45)
        Me.lbl_ME_M_MAXBP.Name = "lbl_ME_M_MAXBP"
        Me.lbl_ME_M_MAXBP.Size = New System.Drawing.Size(80, 20)
        Me.lbl_ME_M_MAXBP.TabIndex = 68
        Me.lbl_ME_M_MAXBP.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl_ME_E_Title.BackColor = System.Drawing.Color.RoyalBlue
        Me.lbl_ME_E_Title.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_ME_E_Title.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.lbl_ME_E_Title.ForeColor = System.Drawing.Color.White
        Me.lbl_ME_E_Title.Location = New System.Drawing.Point(4, 83)
        Me.lbl_ME_E_Title.Name = "lbl_ME_E_Title"
        Me.lbl_ME_E_Title.Size = New System.Drawing.Size(72, 20)
        Me.lbl_ME_E_Title.TabIndex = 67
        Me.lbl_ME_E_Title.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl_ME_D_Title.BackColor = System.Drawing.Color.RoyalBlue
        Me.lbl_ME_D_Title.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_ME_D_Title.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.lbl_ME_D_Title.ForeColor = System.Drawing.Color.White
        Me.lbl_ME_D_Title.Location = New System.Drawing.Point(4, 64)
        Me.lbl_ME_D_Title.Name = "lbl_ME_D_Title"
        Me.lbl_ME_D_Title.Size = New System.Drawing.Size(72, 20)
        Me.lbl_ME_D_Title.TabIndex = 66
        Me.lbl_ME_D_Title.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl_ME_M_Title.BackColor = System.Drawing.Color.RoyalBlue
        Me.lbl_ME_M_Title.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_ME_M_Title.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.lbl_ME_M_Title.ForeColor = System.Drawing.Color.White
        Me.lbl_ME_M_Title.Location = New System.Drawing.Point(4, 45)
        Me.lbl_ME_M_Title.Name = "lbl_ME_M_Title"
        Me.lbl_ME_M_Title.Size = New System.Drawing.Size(72, 20)
        Me.lbl_ME_M_Title.TabIndex = 65
        Me.lbl_ME_M_Title.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl_ME_PULSE.BackColor = System.Drawing.Color.RoyalBlue
        Me.lbl_ME_PULSE.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_ME_PULSE.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.lbl_ME_PULSE.ForeColor = System.Drawing.Color.White
        Me.lbl_ME_PULSE.Location = New System.Drawing.Point(233, 6)
        Me.lbl_ME_PULSE.Name = "lbl_ME_PULSE"
        Me.lbl_ME_PULSE.Size = New System.Drawing.Size(80, 40)
        Me.lbl_ME_PULSE.TabIndex = 64
        Me.lbl_ME_PULSE.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl_ME_MINBP.BackColor = System.Drawing.Color.RoyalBlue
        Me.lbl_ME_MINBP.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_ME_MINBP.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.lbl_ME_MINBP.ForeColor = System.Drawing.Color.White
        Me.lbl_ME_MINBP.Location = New System.Drawing.Point(154, 6)
        Me.lbl_ME_MINBP.Name = "lbl_ME_MINBP"
        Me.lbl_ME_MINBP.Size = New System.Drawing.Size(80, 40)
        Me.lbl_ME_MINBP.TabIndex = 63
        Me.lbl_ME_MINBP.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl_ME_MAXBP.BackColor = System.Drawing.Color.RoyalBlue
        Me.lbl_ME_MAXBP.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_ME_MAXBP.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.lbl_ME_MAXBP.ForeColor = System.Drawing.Color.White
        Me.lbl_ME_MAXBP.Location = New System.Drawing.Point(75, 6)
        Me.lbl_ME_MAXBP.Name = "lbl_ME_MAXBP"
        Me.lbl_ME_MAXBP.Size = New System.Drawing.Size(80, 40)
        Me.lbl_ME_MAXBP.TabIndex = 62
        Me.lbl_ME_MAXBP.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label17.BackColor = System.Drawing.Color.RoyalBlue
        Me.Label17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label17.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.White
        Me.Label17.Location = New System.Drawing.Point(4, 6)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(72, 40)
        Me.Label17.TabIndex = 61
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl_MESa_PLSY5.ForeColor = System.Drawing.Color.Black
        Me.lbl_MESa_PLSY5.Location = New System.Drawing.Point(86, 223)
        Me.lbl_MESa_PLSY5.Name = "lbl_MESa_PLSY5"
        Me.lbl_MESa_PLSY5.Size = New System.Drawing.Size(24, 16)
        Me.lbl_MESa_PLSY5.TabIndex = 40
        Me.lbl_MESa_PLSY5.Text = "30"
        Me.lbl_MESa_PLSY5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl_MESa_PLSY4.ForeColor = System.Drawing.Color.Black
        Me.lbl_MESa_PLSY4.Location = New System.Drawing.Point(86, 203)
        Me.lbl_MESa_PLSY4.Name = "lbl_MESa_PLSY4"
        Me.lbl_MESa_PLSY4.Size = New System.Drawing.Size(24, 16)
        Me.lbl_MESa_PLSY4.TabIndex = 39
        Me.lbl_MESa_PLSY4.Text = "55"
        Me.lbl_MESa_PLSY4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl_MESa_PLSY3.ForeColor = System.Drawing.Color.Black
        Me.lbl_MESa_PLSY3.Location = New System.Drawing.Point(86, 183)
        Me.lbl_MESa_PLSY3.Name = "lbl_MESa_PLSY3"
        Me.lbl_MESa_PLSY3.Size = New System.Drawing.Size(24, 16)
        Me.lbl_MESa_PLSY3.TabIndex = 38
        Me.lbl_MESa_PLSY3.Text = "80"
        Me.lbl_MESa_PLSY3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl_MESa_PLSY2.ForeColor = System.Drawing.Color.Black
        Me.lbl_MESa_PLSY2.Location = New System.Drawing.Point(86, 163)
        Me.lbl_MESa_PLSY2.Name = "lbl_MESa_PLSY2"
        Me.lbl_MESa_PLSY2.Size = New System.Drawing.Size(24, 16)
        Me.lbl_MESa_PLSY2.TabIndex = 37
        Me.lbl_MESa_PLSY2.Text = "105"
        Me.lbl_MESa_PLSY2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label15.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.Label15.Location = New System.Drawing.Point(6, 52)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(78, 40)
        Me.Label15.TabIndex = 36
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label16.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
        Me.Label16.Location = New System.Drawing.Point(6, 160)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(78, 40)
        Me.Label16.TabIndex = 35
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl_MESa_X3.Location = New System.Drawing.Point(310, 248)
        Me.lbl_MESa_X3.Name = "lbl_MESa_X3"
        Me.lbl_MESa_X3.Size = New System.Drawing.Size(100, 12)
        Me.lbl_MESa_X3.TabIndex = 20
        Me.lbl_MESa_X3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl_MESa_X2.Location = New System.Drawing.Point(210, 248)
        Me.lbl_MESa_X2.Name = "lbl_MESa_X2"
        Me.lbl_MESa_X2.Size = New System.Drawing.Size(100, 12)
        Me.lbl_MESa_X2.TabIndex = 19
        Me.lbl_MESa_X2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl_MESa_X1.Location = New System.Drawing.Point(110, 248)
        Me.lbl_MESa_X1.Name = "lbl_MESa_X1"
        Me.lbl_MESa_X1.Size = New System.Drawing.Size(100, 12)
        Me.lbl_MESa_X1.TabIndex = 18
        Me.lbl_MESa_X1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl_MESa_BPY2.ForeColor = System.Drawing.Color.Black
        Me.lbl_MESa_BPY2.Location = New System.Drawing.Point(86, 46)
        Me.lbl_MESa_BPY2.Name = "lbl_MESa_BPY2"
        Me.lbl_MESa_BPY2.Size = New System.Drawing.Size(24, 16)
        Me.lbl_MESa_BPY2.TabIndex = 10
        Me.lbl_MESa_BPY2.Text = "130"
        Me.lbl_MESa_BPY2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl_MESa_BPY3.ForeColor = System.Drawing.Color.Black
        Me.lbl_MESa_BPY3.Location = New System.Drawing.Point(86, 66)
        Me.lbl_MESa_BPY3.Name = "lbl_MESa_BPY3"
        Me.lbl_MESa_BPY3.Size = New System.Drawing.Size(24, 16)
        Me.lbl_MESa_BPY3.TabIndex = 9
        Me.lbl_MESa_BPY3.Text = "110"
        Me.lbl_MESa_BPY3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl_MESa_BPY4.ForeColor = System.Drawing.Color.Black
        Me.lbl_MESa_BPY4.Location = New System.Drawing.Point(86, 86)
        Me.lbl_MESa_BPY4.Name = "lbl_MESa_BPY4"
        Me.lbl_MESa_BPY4.Size = New System.Drawing.Size(24, 16)
        Me.lbl_MESa_BPY4.TabIndex = 8
        Me.lbl_MESa_BPY4.Text = "90"
        Me.lbl_MESa_BPY4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl_MESa_BPY5.ForeColor = System.Drawing.Color.Black
        Me.lbl_MESa_BPY5.Location = New System.Drawing.Point(86, 106)
        Me.lbl_MESa_BPY5.Name = "lbl_MESa_BPY5"
        Me.lbl_MESa_BPY5.Size = New System.Drawing.Size(24, 16)
        Me.lbl_MESa_BPY5.TabIndex = 7
        Me.lbl_MESa_BPY5.Text = "70"
        Me.lbl_MESa_BPY5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl_MESa_BPY6.ForeColor = System.Drawing.Color.Black
        Me.lbl_MESa_BPY6.Location = New System.Drawing.Point(86, 126)
        Me.lbl_MESa_BPY6.Name = "lbl_MESa_BPY6"
        Me.lbl_MESa_BPY6.Size = New System.Drawing.Size(24, 16)
        Me.lbl_MESa_BPY6.TabIndex = 6
        Me.lbl_MESa_BPY6.Text = "50"
        Me.lbl_MESa_BPY6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl_MESa_PLSY1.ForeColor = System.Drawing.Color.Black
        Me.lbl_MESa_PLSY1.Location = New System.Drawing.Point(86, 143)
        Me.lbl_MESa_PLSY1.Name = "lbl_MESa_PLSY1"
        Me.lbl_MESa_PLSY1.Size = New System.Drawing.Size(24, 16)
        Me.lbl_MESa_PLSY1.TabIndex = 5
        Me.lbl_MESa_PLSY1.Text = "130"
        Me.lbl_MESa_PLSY1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl_MESa_BPY1.ForeColor = System.Drawing.Color.Black
        Me.lbl_MESa_BPY1.Location = New System.Drawing.Point(86, 26)
        Me.lbl_MESa_BPY1.Name = "lbl_MESa_BPY1"
        Me.lbl_MESa_BPY1.Size = New System.Drawing.Size(24, 16)
        Me.lbl_MESa_BPY1.TabIndex = 4
        Me.lbl_MESa_BPY1.Text = "150"
        Me.lbl_MESa_BPY1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PictureBox_MESa_Scale.Image = CType(resources.GetObject("PictureBox_MESa_Scale.Image"), System.Drawing.Image)
        Me.PictureBox_MESa_Scale.Location = New System.Drawing.Point(110, 30)
        Me.PictureBox_MESa_Scale.Name = "PictureBox_MESa_Scale"
        Me.PictureBox_MESa_Scale.Size = New System.Drawing.Size(300, 212)
        Me.PictureBox_MESa_Scale.TabIndex = 1
        Me.PictureBox_MESa_Scale.TabStop = False
        Me.PictureBox17.BackColor = System.Drawing.Color.White
        Me.PictureBox17.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.PictureBox17.Image = CType(resources.GetObject("PictureBox17.Image"), System.Drawing.Image)
        Me.PictureBox17.Location = New System.Drawing.Point(504, 20)
        Me.PictureBox17.Name = "PictureBox17"
        Me.PictureBox17.Size = New System.Drawing.Size(134, 17)
        Me.PictureBox17.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox17.TabIndex = 5
        Me.PictureBox17.TabStop = False
        Me.PictureBox16.BackColor = System.Drawing.Color.White
        Me.PictureBox16.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.PictureBox16.Image = CType(resources.GetObject("PictureBox16.Image"), System.Drawing.Image)
        Me.PictureBox16.Location = New System.Drawing.Point(308, 20)
        Me.PictureBox16.Name = "PictureBox16"
        Me.PictureBox16.Size = New System.Drawing.Size(134, 17)
        Me.PictureBox16.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox16.TabIndex = 4
        Me.PictureBox16.TabStop = False
        Me.PictureBox15.BackColor = System.Drawing.Color.White
        Me.PictureBox15.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.PictureBox15.Image = CType(resources.GetObject("PictureBox15.Image"), System.Drawing.Image)
        Me.PictureBox15.Location = New System.Drawing.Point(112, 20)
        Me.PictureBox15.Name = "PictureBox15"
        Me.PictureBox15.Size = New System.Drawing.Size(134, 17)
        Me.PictureBox15.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox15.TabIndex = 3
        Me.PictureBox15.TabStop = False
        Me.PictureBoxPulseScale.BackColor = System.Drawing.Color.White
        Me.PictureBoxPulseScale.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.PictureBoxPulseScale.Image = CType(resources.GetObject("PictureBoxPulseScale.Image"), System.Drawing.Image)
        Me.PictureBoxPulseScale.Location = New System.Drawing.Point(508, 48)
        Me.PictureBoxPulseScale.Name = "PictureBoxPulseScale"
        Me.PictureBoxPulseScale.Size = New System.Drawing.Size(129, 201)
        Me.PictureBoxPulseScale.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBoxPulseScale.TabIndex = 2
        Me.PictureBoxPulseScale.TabStop = False
        Me.PictureBoxMinBPScale.BackColor = System.Drawing.Color.White
        Me.PictureBoxMinBPScale.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.PictureBoxMinBPScale.Image = CType(resources.GetObject("PictureBoxMinBPScale.Image"), System.Drawing.Image)
        Me.PictureBoxMinBPScale.Location = New System.Drawing.Point(312, 48)
        Me.PictureBoxMinBPScale.Name = "PictureBoxMinBPScale"
        Me.PictureBoxMinBPScale.Size = New System.Drawing.Size(129, 201)
        Me.PictureBoxMinBPScale.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBoxMinBPScale.TabIndex = 1
        Me.PictureBoxMinBPScale.TabStop = False
        Me.PictureBoxMaxBPScale.BackColor = System.Drawing.Color.White
        Me.PictureBoxMaxBPScale.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.PictureBoxMaxBPScale.Image = CType(resources.GetObject("PictureBoxMaxBPScale.Image"), System.Drawing.Image)
        Me.PictureBoxMaxBPScale.Location = New System.Drawing.Point(116, 48)
        Me.PictureBoxMaxBPScale.Name = "PictureBoxMaxBPScale"
        Me.PictureBoxMaxBPScale.Size = New System.Drawing.Size(129, 201)
        Me.PictureBoxMaxBPScale.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBoxMaxBPScale.TabIndex = 0
        Me.PictureBoxMaxBPScale.TabStop = False
        Me.panelHindo.BackColor = System.Drawing.Color.White
        Me.panelHindo.Controls.Add(Me.lbl_hb_PulseX5)
        Me.panelHindo.Controls.Add(Me.lbl_hb_PulseX4)
        Me.panelHindo.Controls.Add(Me.lbl_hb_PulseX3)
        Me.panelHindo.Controls.Add(Me.lbl_hb_PulseX2)
        Me.panelHindo.Controls.Add(Me.lbl_hb_PulseX1)
        Me.panelHindo.Controls.Add(Me.lbl_hb_PulseY1)
        Me.panelHindo.Controls.Add(Me.lbl_hb_PulseY2)
        Me.panelHindo.Controls.Add(Me.lbl_hb_PulseY3)
        Me.panelHindo.Controls.Add(Me.lbl_hb_MinBPX5)
        Me.panelHindo.Controls.Add(Me.lbl_hb_MinBPX4)
        Me.panelHindo.Controls.Add(Me.lbl_hb_MinBPX3)
        Me.panelHindo.Controls.Add(Me.lbl_hb_MinBPX2)
        Me.panelHindo.Controls.Add(Me.lbl_hb_MinBPX1)
        Me.panelHindo.Controls.Add(Me.lbl_hb_MinBPY1)
        Me.panelHindo.Controls.Add(Me.lbl_hb_MinBPY2)
        Me.panelHindo.Controls.Add(Me.lbl_hb_MinBPY3)
        Me.panelHindo.Controls.Add(Me.lbl_hb_MaxBPX5)
        Me.panelHindo.Controls.Add(Me.lbl_hb_MaxBPY3)
        Me.panelHindo.Controls.Add(Me.lbl_hb_MaxBPY2)
        Me.panelHindo.Controls.Add(Me.lbl_hb_MaxBPY1)
        Me.panelHindo.Controls.Add(Me.lbl_hb_MaxBPX4)
        Me.panelHindo.Controls.Add(Me.lbl_hb_MaxBPX3)
        Me.panelHindo.Controls.Add(Me.lbl_hb_MaxBPX2)
        Me.panelHindo.Controls.Add(Me.lbl_hb_MaxBPX1)
        Me.panelHindo.Controls.Add(Me.PictureBox17)
        Me.panelHindo.Controls.Add(Me.PictureBox16)
        Me.panelHindo.Controls.Add(Me.PictureBox15)
        Me.panelHindo.Controls.Add(Me.PictureBoxPulseScale)
        Me.panelHindo.Controls.Add(Me.PictureBoxMinBPScale)
        Me.panelHindo.Controls.Add(Me.PictureBoxMaxBPScale)
        Me.panelHindo.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.panelHindo.Location = New System.Drawing.Point(0, 92)
        Me.panelHindo.Name = "panelHindo"
        Me.panelHindo.Size = New System.Drawing.Size(744, 280)
        Me.panelHindo.TabIndex = 26
        Me.lbl_hb_PulseX5.BackColor = System.Drawing.Color.White
        Me.lbl_hb_PulseX5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbl_hb_PulseX5.Location = New System.Drawing.Point(636, 256)
        Me.lbl_hb_PulseX5.Name = "lbl_hb_PulseX5"
        Me.lbl_hb_PulseX5.Size = New System.Drawing.Size(80, 16)
        Me.lbl_hb_PulseX5.TabIndex = 78
        Me.lbl_hb_PulseX4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbl_hb_PulseX4.Location = New System.Drawing.Point(588, 256)
        Me.lbl_hb_PulseX4.Name = "lbl_hb_PulseX4"
        Me.lbl_hb_PulseX4.Size = New System.Drawing.Size(32, 12)
        Me.lbl_hb_PulseX4.TabIndex = 77
        Me.lbl_hb_PulseX4.Text = "110"
        Me.lbl_hb_PulseX4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl_hb_PulseX3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbl_hb_PulseX3.Location = New System.Drawing.Point(556, 256)
        Me.lbl_hb_PulseX3.Name = "lbl_hb_PulseX3"
        Me.lbl_hb_PulseX3.Size = New System.Drawing.Size(32, 12)
        Me.lbl_hb_PulseX3.TabIndex = 76
        Me.lbl_hb_PulseX3.Text = "90"
        Me.lbl_hb_PulseX3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl_hb_PulseX2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbl_hb_PulseX2.Location = New System.Drawing.Point(524, 256)
        Me.lbl_hb_PulseX2.Name = "lbl_hb_PulseX2"
        Me.lbl_hb_PulseX2.Size = New System.Drawing.Size(32, 12)
        Me.lbl_hb_PulseX2.TabIndex = 75
        Me.lbl_hb_PulseX2.Text = "70"
        Me.lbl_hb_PulseX2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl_hb_PulseX1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbl_hb_PulseX1.Location = New System.Drawing.Point(492, 256)
        Me.lbl_hb_PulseX1.Name = "lbl_hb_PulseX1"
        Me.lbl_hb_PulseX1.Size = New System.Drawing.Size(32, 12)
        Me.lbl_hb_PulseX1.TabIndex = 74
        Me.lbl_hb_PulseX1.Text = "50"
        Me.lbl_hb_PulseX1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl_hb_PulseY1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbl_hb_PulseY1.Location = New System.Drawing.Point(466, 156)
        Me.lbl_hb_PulseY1.Name = "lbl_hb_PulseY1"
        Me.lbl_hb_PulseY1.Size = New System.Drawing.Size(40, 12)
        Me.lbl_hb_PulseY1.TabIndex = 73
        Me.lbl_hb_PulseY1.Text = "10"
        Me.lbl_hb_PulseY1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl_hb_PulseY2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbl_hb_PulseY2.Location = New System.Drawing.Point(466, 64)
        Me.lbl_hb_PulseY2.Name = "lbl_hb_PulseY2"
        Me.lbl_hb_PulseY2.Size = New System.Drawing.Size(40, 12)
        Me.lbl_hb_PulseY2.TabIndex = 72
        Me.lbl_hb_PulseY2.Text = "20"
        Me.lbl_hb_PulseY2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl_hb_PulseY3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbl_hb_PulseY3.Location = New System.Drawing.Point(476, 40)
        Me.lbl_hb_PulseY3.Name = "lbl_hb_PulseY3"
        Me.lbl_hb_PulseY3.Size = New System.Drawing.Size(32, 12)
        Me.lbl_hb_PulseY3.TabIndex = 71
        Me.lbl_hb_PulseY3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl_hb_MinBPX5.BackColor = System.Drawing.Color.White
        Me.lbl_hb_MinBPX5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbl_hb_MinBPX5.Location = New System.Drawing.Point(440, 256)
        Me.lbl_hb_MinBPX5.Name = "lbl_hb_MinBPX5"
        Me.lbl_hb_MinBPX5.Size = New System.Drawing.Size(48, 16)
        Me.lbl_hb_MinBPX5.TabIndex = 70
        Me.lbl_hb_MinBPX4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbl_hb_MinBPX4.Location = New System.Drawing.Point(392, 256)
        Me.lbl_hb_MinBPX4.Name = "lbl_hb_MinBPX4"
        Me.lbl_hb_MinBPX4.Size = New System.Drawing.Size(32, 12)
        Me.lbl_hb_MinBPX4.TabIndex = 69
        Me.lbl_hb_MinBPX4.Text = "110"
        Me.lbl_hb_MinBPX4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl_hb_MinBPX3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbl_hb_MinBPX3.Location = New System.Drawing.Point(360, 256)
        Me.lbl_hb_MinBPX3.Name = "lbl_hb_MinBPX3"
        Me.lbl_hb_MinBPX3.Size = New System.Drawing.Size(32, 12)
        Me.lbl_hb_MinBPX3.TabIndex = 68
        Me.lbl_hb_MinBPX3.Text = "90"
        Me.lbl_hb_MinBPX3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl_hb_MinBPX2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbl_hb_MinBPX2.Location = New System.Drawing.Point(328, 256)
        Me.lbl_hb_MinBPX2.Name = "lbl_hb_MinBPX2"
        Me.lbl_hb_MinBPX2.Size = New System.Drawing.Size(32, 12)
        Me.lbl_hb_MinBPX2.TabIndex = 67
        Me.lbl_hb_MinBPX2.Text = "70"
        Me.lbl_hb_MinBPX2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl_hb_MinBPX1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbl_hb_MinBPX1.Location = New System.Drawing.Point(296, 256)
        Me.lbl_hb_MinBPX1.Name = "lbl_hb_MinBPX1"
        Me.lbl_hb_MinBPX1.Size = New System.Drawing.Size(32, 12)
        Me.lbl_hb_MinBPX1.TabIndex = 66
        Me.lbl_hb_MinBPX1.Text = "50"
        Me.lbl_hb_MinBPX1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl_hb_MinBPY1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbl_hb_MinBPY1.Location = New System.Drawing.Point(270, 156)
        Me.lbl_hb_MinBPY1.Name = "lbl_hb_MinBPY1"
        Me.lbl_hb_MinBPY1.Size = New System.Drawing.Size(40, 12)
        Me.lbl_hb_MinBPY1.TabIndex = 65
        Me.lbl_hb_MinBPY1.Text = "10"
        Me.lbl_hb_MinBPY1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl_hb_MinBPY2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbl_hb_MinBPY2.Location = New System.Drawing.Point(270, 64)
        Me.lbl_hb_MinBPY2.Name = "lbl_hb_MinBPY2"
        Me.lbl_hb_MinBPY2.Size = New System.Drawing.Size(40, 12)
        Me.lbl_hb_MinBPY2.TabIndex = 64
        Me.lbl_hb_MinBPY2.Text = "20"
        Me.lbl_hb_MinBPY2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl_hb_MinBPY3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbl_hb_MinBPY3.Location = New System.Drawing.Point(280, 40)
        Me.lbl_hb_MinBPY3.Name = "lbl_hb_MinBPY3"
        Me.lbl_hb_MinBPY3.Size = New System.Drawing.Size(32, 12)
        Me.lbl_hb_MinBPY3.TabIndex = 63
        Me.lbl_hb_MinBPY3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl_hb_MaxBPX5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbl_hb_MaxBPX5.Location = New System.Drawing.Point(244, 256)
        Me.lbl_hb_MaxBPX5.Name = "lbl_hb_MaxBPX5"
        Me.lbl_hb_MaxBPX5.Size = New System.Drawing.Size(48, 16)
        Me.lbl_hb_MaxBPX5.TabIndex = 62
        Me.lbl_hb_MaxBPY3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbl_hb_MaxBPY3.Location = New System.Drawing.Point(84, 40)
        Me.lbl_hb_MaxBPY3.Name = "lbl_hb_MaxBPY3"
        Me.lbl_hb_MaxBPY3.Size = New System.Drawing.Size(32, 12)
        Me.lbl_hb_MaxBPY3.TabIndex = 56
        Me.lbl_hb_MaxBPY3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl_hb_MaxBPY2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbl_hb_MaxBPY2.Location = New System.Drawing.Point(74, 64)
        Me.lbl_hb_MaxBPY2.Name = "lbl_hb_MaxBPY2"
        Me.lbl_hb_MaxBPY2.Size = New System.Drawing.Size(40, 12)
        Me.lbl_hb_MaxBPY2.TabIndex = 55
        Me.lbl_hb_MaxBPY2.Text = "20"
        Me.lbl_hb_MaxBPY2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl_hb_MaxBPY1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbl_hb_MaxBPY1.Location = New System.Drawing.Point(74, 156)
        Me.lbl_hb_MaxBPY1.Name = "lbl_hb_MaxBPY1"
        Me.lbl_hb_MaxBPY1.Size = New System.Drawing.Size(40, 12)
        Me.lbl_hb_MaxBPY1.TabIndex = 54
        Me.lbl_hb_MaxBPY1.Text = "10"
        Me.lbl_hb_MaxBPY1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl_hb_MaxBPX4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbl_hb_MaxBPX4.Location = New System.Drawing.Point(196, 256)
        Me.lbl_hb_MaxBPX4.Name = "lbl_hb_MaxBPX4"
        Me.lbl_hb_MaxBPX4.Size = New System.Drawing.Size(32, 12)
        Me.lbl_hb_MaxBPX4.TabIndex = 53
        Me.lbl_hb_MaxBPX4.Text = "170"
        Me.lbl_hb_MaxBPX4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl_hb_MaxBPX3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbl_hb_MaxBPX3.Location = New System.Drawing.Point(164, 256)
        Me.lbl_hb_MaxBPX3.Name = "lbl_hb_MaxBPX3"
        Me.lbl_hb_MaxBPX3.Size = New System.Drawing.Size(32, 12)
        Me.lbl_hb_MaxBPX3.TabIndex = 52
        Me.lbl_hb_MaxBPX3.Text = "150"
        Me.lbl_hb_MaxBPX3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl_hb_MaxBPX2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbl_hb_MaxBPX2.Location = New System.Drawing.Point(132, 256)
        Me.lbl_hb_MaxBPX2.Name = "lbl_hb_MaxBPX2"
        Me.lbl_hb_MaxBPX2.Size = New System.Drawing.Size(32, 12)
        Me.lbl_hb_MaxBPX2.TabIndex = 51
        Me.lbl_hb_MaxBPX2.Text = "130"
        Me.lbl_hb_MaxBPX2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl_hb_MaxBPX1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbl_hb_MaxBPX1.Location = New System.Drawing.Point(100, 256)
        Me.lbl_hb_MaxBPX1.Name = "lbl_hb_MaxBPX1"
        Me.lbl_hb_MaxBPX1.Size = New System.Drawing.Size(32, 12)
        Me.lbl_hb_MaxBPX1.TabIndex = 50
        Me.lbl_hb_MaxBPX1.Text = "110"
        Me.lbl_hb_MaxBPX1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnClose.ColorDepth = System.Windows.Forms.ColorDepth.Depth24Bit
        Me.btnClose.ImageSize = New System.Drawing.Size(46, 26)
        Me.btnClose.ImageStream = CType(resources.GetObject("btnClose.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.btnClose.TransparentColor = System.Drawing.Color.Transparent
        Me.btnSearch.ColorDepth = System.Windows.Forms.ColorDepth.Depth24Bit
        Me.btnSearch.ImageSize = New System.Drawing.Size(96, 24)
        Me.btnSearch.ImageStream = CType(resources.GetObject("btnSearch.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.btnSearch.TransparentColor = System.Drawing.Color.Transparent
        Me.Label10.ImageIndex = 0
        Me.Label10.ImageList = Me.btnSearch
        Me.Label10.Location = New System.Drawing.Point(423, 61)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(96, 24)
        Me.Label10.TabIndex = 27
        Me.Label13.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label13.ImageIndex = 0
        Me.Label13.ImageList = Me.imgBtnGraph4
        Me.Label13.Location = New System.Drawing.Point(344, 60)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(74, 24)
        Me.Label13.TabIndex = 28
        Me.imgBtnGraph4.ColorDepth = System.Windows.Forms.ColorDepth.Depth24Bit
        Me.imgBtnGraph4.ImageSize = New System.Drawing.Size(74, 24)
        Me.imgBtnGraph4.ImageStream = CType(resources.GetObject("imgBtnGraph4.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgBtnGraph4.TransparentColor = System.Drawing.Color.Transparent
        Me.Timer1.Interval = 500
        Me.PanelIchiran.Controls.Add(Me.bpDataList)
        Me.PanelIchiran.Location = New System.Drawing.Point(0, 92)
        Me.PanelIchiran.Name = "PanelIchiran"
        Me.PanelIchiran.Size = New System.Drawing.Size(744, 332)
        Me.PanelIchiran.TabIndex = 30
        Me.bpDataList.CaptionVisible = False
        Me.bpDataList.DataMember = ""
        Me.bpDataList.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.bpDataList.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.bpDataList.Location = New System.Drawing.Point(68, 8)
        Me.bpDataList.Name = "bpDataList"
        Me.bpDataList.Size = New System.Drawing.Size(602, 310)
        Me.bpDataList.TabIndex = 0
        Me.btnRange5.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.btnRange5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnRange5.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.btnRange5.ImageIndex = 0
        Me.btnRange5.ImageList = Me.imgBtnRange5
        Me.btnRange5.Location = New System.Drawing.Point(364, 26)
        Me.btnRange5.Name = "btnRange5"
        Me.btnRange5.Size = New System.Drawing.Size(53, 25)
        Me.btnRange5.TabIndex = 31
        Me.imgBtnRange5.ColorDepth = System.Windows.Forms.ColorDepth.Depth16Bit
        Me.imgBtnRange5.ImageSize = New System.Drawing.Size(53, 25)
        Me.imgBtnRange5.ImageStream = CType(resources.GetObject("imgBtnRange5.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgBtnRange5.TransparentColor = System.Drawing.Color.Transparent
        Me.ToolTip1.AutoPopDelay = 30000
        Me.ToolTip1.InitialDelay = 500
        Me.ToolTip1.ReshowDelay = 100
        Me.AutoScale = False
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(744, 433)
        Me.Controls.Add(Me.panelBottom)
        Me.Controls.Add(Me.btnRange5)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.btnMost)
        Me.Controls.Add(Me.btnNext)
        Me.Controls.Add(Me.btnPre)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.PictureBox11)
        Me.Controls.Add(Me.btnRange4)
        Me.Controls.Add(Me.btnRange3)
        Me.Controls.Add(Me.btnRange2)
        Me.Controls.Add(Me.btnRange1)
        Me.Controls.Add(Me.PictureBox5)
        Me.Controls.Add(Me.lblMessage)
        Me.Controls.Add(Me.PictureBox4)
        Me.Controls.Add(Me.lblRangeName)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.panelHindo)
        Me.Controls.Add(Me.panelHendo)
        Me.Controls.Add(Me.panelMe)
        Me.Controls.Add(Me.PanelIchiran)
        Me.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmGraphBP"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Blood Presure"
        Me.panelBottom.ResumeLayout(False)
        Me.panelHendo.ResumeLayout(False)
        Me.panelMe.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.panelHindo.ResumeLayout(False)
        Me.PanelIchiran.ResumeLayout(False)
        CType(Me.bpDataList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
