Partial Public Class frmGraphBP
    Inherits System.Windows.Forms.Form


    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmGraphBP))
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.imgRangeName = New System.Windows.Forms.ImageList(Me.components)
        Me.lblRangeName = New System.Windows.Forms.Label
        Me.PictureBox4 = New System.Windows.Forms.PictureBox
        Me.lblMessage = New System.Windows.Forms.Label
        Me.PictureBox5 = New System.Windows.Forms.PictureBox
        Me.imgBtnRange4 = New System.Windows.Forms.ImageList(Me.components)
        Me.imgBtnRange3 = New System.Windows.Forms.ImageList(Me.components)
        Me.imgBtnRange1 = New System.Windows.Forms.ImageList(Me.components)
        Me.imgBtnRange2 = New System.Windows.Forms.ImageList(Me.components)
        Me.btnRange4 = New System.Windows.Forms.Label
        Me.btnRange3 = New System.Windows.Forms.Label
        Me.btnRange2 = New System.Windows.Forms.Label
        Me.btnRange1 = New System.Windows.Forms.Label
        Me.panelBottom = New System.Windows.Forms.Panel
        Me.lblGraphMemo1 = New System.Windows.Forms.Label
        Me.lblGraphMemo2 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.btnType5 = New System.Windows.Forms.ImageList(Me.components)
        Me.Label4 = New System.Windows.Forms.Label
        Me.btnType4 = New System.Windows.Forms.ImageList(Me.components)
        Me.Label3 = New System.Windows.Forms.Label
        Me.btnType3 = New System.Windows.Forms.ImageList(Me.components)
        Me.Label2 = New System.Windows.Forms.Label
        Me.btnType2 = New System.Windows.Forms.ImageList(Me.components)
        Me.Label1 = New System.Windows.Forms.Label
        Me.btnType1 = New System.Windows.Forms.ImageList(Me.components)
        Me.PictureBox9 = New System.Windows.Forms.PictureBox
        Me.PictureBox12 = New System.Windows.Forms.PictureBox
        Me.PictureBox10 = New System.Windows.Forms.PictureBox
        Me.PictureBox7 = New System.Windows.Forms.PictureBox
        Me.imgGraphMemo1 = New System.Windows.Forms.ImageList(Me.components)
        Me.pbCommentBG = New System.Windows.Forms.PictureBox
        Me.PictureBox11 = New System.Windows.Forms.PictureBox
        Me.imgBtnGraph1 = New System.Windows.Forms.ImageList(Me.components)
        Me.imgBtnGraph2 = New System.Windows.Forms.ImageList(Me.components)
        Me.imgBtnGraph3 = New System.Windows.Forms.ImageList(Me.components)
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.imgBtnMost = New System.Windows.Forms.ImageList(Me.components)
        Me.imgBtnPre = New System.Windows.Forms.ImageList(Me.components)
        Me.imgBtnNext = New System.Windows.Forms.ImageList(Me.components)
        Me.btnPre = New System.Windows.Forms.Label
        Me.btnNext = New System.Windows.Forms.Label
        Me.btnMost = New System.Windows.Forms.Label
        Me.panelHendo = New System.Windows.Forms.Panel
        Me.PictBoxIHY12 = New System.Windows.Forms.PictureBox
        Me.PictBoxIHY11 = New System.Windows.Forms.PictureBox
        Me.PictBoxIHY10 = New System.Windows.Forms.PictureBox
        Me.PictBoxIHY9 = New System.Windows.Forms.PictureBox
        Me.PictBoxIHY8 = New System.Windows.Forms.PictureBox
        Me.PictBoxIHY7 = New System.Windows.Forms.PictureBox
        Me.PictBoxIHY6 = New System.Windows.Forms.PictureBox
        Me.PictBoxIHY5 = New System.Windows.Forms.PictureBox
        Me.PictBoxIHY4 = New System.Windows.Forms.PictureBox
        Me.PictBoxIHY3 = New System.Windows.Forms.PictureBox
        Me.PictBoxIHY2 = New System.Windows.Forms.PictureBox
        Me.PictBoxIHY1 = New System.Windows.Forms.PictureBox
        Me.PictBoxIHM31 = New System.Windows.Forms.PictureBox
        Me.PictBoxIHM30 = New System.Windows.Forms.PictureBox
        Me.PictBoxIHM29 = New System.Windows.Forms.PictureBox
        Me.PictBoxIHM28 = New System.Windows.Forms.PictureBox
        Me.PictBoxIHM27 = New System.Windows.Forms.PictureBox
        Me.PictBoxIHM26 = New System.Windows.Forms.PictureBox
        Me.PictBoxIHM25 = New System.Windows.Forms.PictureBox
        Me.PictBoxIHM24 = New System.Windows.Forms.PictureBox
        Me.PictBoxIHM23 = New System.Windows.Forms.PictureBox
        Me.PictBoxIHM22 = New System.Windows.Forms.PictureBox
        Me.PictBoxIHM21 = New System.Windows.Forms.PictureBox
        Me.PictBoxIHM20 = New System.Windows.Forms.PictureBox
        Me.PictBoxIHM19 = New System.Windows.Forms.PictureBox
        Me.PictBoxIHM18 = New System.Windows.Forms.PictureBox
        Me.PictBoxIHM17 = New System.Windows.Forms.PictureBox
        Me.PictBoxIHM16 = New System.Windows.Forms.PictureBox
        Me.PictBoxIHM15 = New System.Windows.Forms.PictureBox
        Me.PictBoxIHM14 = New System.Windows.Forms.PictureBox
        Me.PictBoxIHM13 = New System.Windows.Forms.PictureBox
        Me.PictBoxIHM12 = New System.Windows.Forms.PictureBox
        Me.PictBoxIHM11 = New System.Windows.Forms.PictureBox
        Me.PictBoxIHM10 = New System.Windows.Forms.PictureBox
        Me.PictBoxIHM9 = New System.Windows.Forms.PictureBox
        Me.PictBoxIHM8 = New System.Windows.Forms.PictureBox
        Me.PictBoxIHM7 = New System.Windows.Forms.PictureBox
        Me.PictBoxIHM6 = New System.Windows.Forms.PictureBox
        Me.PictBoxIHM5 = New System.Windows.Forms.PictureBox
        Me.PictBoxIHM4 = New System.Windows.Forms.PictureBox
        Me.PictBoxIHM3 = New System.Windows.Forms.PictureBox
        Me.PictBoxIHM2 = New System.Windows.Forms.PictureBox
        Me.PictBoxIHM1 = New System.Windows.Forms.PictureBox
        Me.PictBoxIHW7 = New System.Windows.Forms.PictureBox
        Me.PictBoxIHW6 = New System.Windows.Forms.PictureBox
        Me.PictBoxIHW5 = New System.Windows.Forms.PictureBox
        Me.PictBoxIHW4 = New System.Windows.Forms.PictureBox
        Me.PictBoxIHW3 = New System.Windows.Forms.PictureBox
        Me.PictBoxIHW2 = New System.Windows.Forms.PictureBox
        Me.PictBoxIHW1 = New System.Windows.Forms.PictureBox
        Me.lblYX99 = New System.Windows.Forms.Label
        Me.lblYX0 = New System.Windows.Forms.Label
        Me.lblAMEX8 = New System.Windows.Forms.Label
        Me.lblAMEX7 = New System.Windows.Forms.Label
        Me.lblAMEX6 = New System.Windows.Forms.Label
        Me.lblAMEX5 = New System.Windows.Forms.Label
        Me.lblAMEX4 = New System.Windows.Forms.Label
        Me.lblAMEX3 = New System.Windows.Forms.Label
        Me.lblAMEX2 = New System.Windows.Forms.Label
        Me.lblAMEX1 = New System.Windows.Forms.Label
        Me.lbl_CMT_W7 = New System.Windows.Forms.Label
        Me.lbl_CMT_W6 = New System.Windows.Forms.Label
        Me.lbl_CMT_W5 = New System.Windows.Forms.Label
        Me.lbl_CMT_W4 = New System.Windows.Forms.Label
        Me.lbl_CMT_W3 = New System.Windows.Forms.Label
        Me.lbl_CMT_W2 = New System.Windows.Forms.Label
        Me.lbl_CMT_W1 = New System.Windows.Forms.Label
        Me.lblAX2 = New System.Windows.Forms.Label
        Me.lblAX1 = New System.Windows.Forms.Label
        Me.lblYX11 = New System.Windows.Forms.Label
        Me.lblYX10 = New System.Windows.Forms.Label
        Me.lblYX9 = New System.Windows.Forms.Label
        Me.lblYX8 = New System.Windows.Forms.Label
        Me.lblYX7 = New System.Windows.Forms.Label
        Me.lblYX6 = New System.Windows.Forms.Label
        Me.lblYX5 = New System.Windows.Forms.Label
        Me.lblYX4 = New System.Windows.Forms.Label
        Me.lblYX3 = New System.Windows.Forms.Label
        Me.lblYX12 = New System.Windows.Forms.Label
        Me.lblYX2 = New System.Windows.Forms.Label
        Me.lblYX1 = New System.Windows.Forms.Label
        Me.lblMX30 = New System.Windows.Forms.Label
        Me.lblMX29 = New System.Windows.Forms.Label
        Me.lblMX28 = New System.Windows.Forms.Label
        Me.lblMX27 = New System.Windows.Forms.Label
        Me.lblMX26 = New System.Windows.Forms.Label
        Me.lblMX25 = New System.Windows.Forms.Label
        Me.lblMX24 = New System.Windows.Forms.Label
        Me.lblMX23 = New System.Windows.Forms.Label
        Me.lblMX22 = New System.Windows.Forms.Label
        Me.lblMX21 = New System.Windows.Forms.Label
        Me.lblMX20 = New System.Windows.Forms.Label
        Me.lblMX19 = New System.Windows.Forms.Label
        Me.lblMX18 = New System.Windows.Forms.Label
        Me.lblMX17 = New System.Windows.Forms.Label
        Me.lblMX16 = New System.Windows.Forms.Label
        Me.lblMX15 = New System.Windows.Forms.Label
        Me.lblMX14 = New System.Windows.Forms.Label
        Me.lblMX13 = New System.Windows.Forms.Label
        Me.lblMX12 = New System.Windows.Forms.Label
        Me.lblMX11 = New System.Windows.Forms.Label
        Me.lblMX10 = New System.Windows.Forms.Label
        Me.lblMX9 = New System.Windows.Forms.Label
        Me.lblMX8 = New System.Windows.Forms.Label
        Me.lblMX7 = New System.Windows.Forms.Label
        Me.lblMX6 = New System.Windows.Forms.Label
        Me.lblMX5 = New System.Windows.Forms.Label
        Me.lblMX4 = New System.Windows.Forms.Label
        Me.lblMX3 = New System.Windows.Forms.Label
        Me.lblMX31 = New System.Windows.Forms.Label
        Me.lblMX2 = New System.Windows.Forms.Label
        Me.lblMX1 = New System.Windows.Forms.Label
        Me.lblWX7 = New System.Windows.Forms.Label
        Me.lblWX6 = New System.Windows.Forms.Label
        Me.lblWX5 = New System.Windows.Forms.Label
        Me.lblWX4 = New System.Windows.Forms.Label
        Me.lblWX3 = New System.Windows.Forms.Label
        Me.lblWX2 = New System.Windows.Forms.Label
        Me.lblWX1 = New System.Windows.Forms.Label
        Me.lblPLSY5 = New System.Windows.Forms.Label
        Me.lblPLSY4 = New System.Windows.Forms.Label
        Me.lblPLSY3 = New System.Windows.Forms.Label
        Me.lblPLSY2 = New System.Windows.Forms.Label
        Me.lblPLSY1 = New System.Windows.Forms.Label
        Me.lblBPY6 = New System.Windows.Forms.Label
        Me.lblBPY5 = New System.Windows.Forms.Label
        Me.lblBPY4 = New System.Windows.Forms.Label
        Me.lblBPY3 = New System.Windows.Forms.Label
        Me.lblBPY2 = New System.Windows.Forms.Label
        Me.lblBPY1 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.btnInput = New System.Windows.Forms.ImageList(Me.components)
        Me.PictureBoxScale = New System.Windows.Forms.PictureBox
        Me.panelMe = New System.Windows.Forms.Panel
        Me.lbl_ME_Title = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.lbl_ME_AVG = New System.Windows.Forms.Label
        Me.lbl_ME_AVG_Title = New System.Windows.Forms.Label
        Me.lbl_ME_GAP = New System.Windows.Forms.Label
        Me.lbl_ME_GAP_Title = New System.Windows.Forms.Label
        Me.lbl_ME_E_PULSE = New System.Windows.Forms.Label
        Me.lbl_ME_E_MINBP = New System.Windows.Forms.Label
        Me.lbl_ME_D_PULSE = New System.Windows.Forms.Label
        Me.lbl_ME_D_MINBP = New System.Windows.Forms.Label
        Me.lbl_ME_E_MAXBP = New System.Windows.Forms.Label
        Me.lbl_ME_D_MAXBP = New System.Windows.Forms.Label
        Me.lbl_ME_M_PULSE = New System.Windows.Forms.Label
        Me.lbl_ME_M_MINBP = New System.Windows.Forms.Label
        Me.lbl_ME_M_MAXBP = New System.Windows.Forms.Label
        Me.lbl_ME_E_Title = New System.Windows.Forms.Label
        Me.lbl_ME_D_Title = New System.Windows.Forms.Label
        Me.lbl_ME_M_Title = New System.Windows.Forms.Label
        Me.lbl_ME_PULSE = New System.Windows.Forms.Label
        Me.lbl_ME_MINBP = New System.Windows.Forms.Label
        Me.lbl_ME_MAXBP = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.lbl_MESa_PLSY5 = New System.Windows.Forms.Label
        Me.lbl_MESa_PLSY4 = New System.Windows.Forms.Label
        Me.lbl_MESa_PLSY3 = New System.Windows.Forms.Label
        Me.lbl_MESa_PLSY2 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.lbl_MESa_X3 = New System.Windows.Forms.Label
        Me.lbl_MESa_X2 = New System.Windows.Forms.Label
        Me.lbl_MESa_X1 = New System.Windows.Forms.Label
        Me.lbl_MESa_BPY2 = New System.Windows.Forms.Label
        Me.lbl_MESa_BPY3 = New System.Windows.Forms.Label
        Me.lbl_MESa_BPY4 = New System.Windows.Forms.Label
        Me.lbl_MESa_BPY5 = New System.Windows.Forms.Label
        Me.lbl_MESa_BPY6 = New System.Windows.Forms.Label
        Me.lbl_MESa_PLSY1 = New System.Windows.Forms.Label
        Me.lbl_MESa_BPY1 = New System.Windows.Forms.Label
        Me.PictureBox_MESa_Scale = New System.Windows.Forms.PictureBox
        Me.PictureBox17 = New System.Windows.Forms.PictureBox
        Me.PictureBox16 = New System.Windows.Forms.PictureBox
        Me.PictureBox15 = New System.Windows.Forms.PictureBox
        Me.PictureBoxPulseScale = New System.Windows.Forms.PictureBox
        Me.PictureBoxMinBPScale = New System.Windows.Forms.PictureBox
        Me.PictureBoxMaxBPScale = New System.Windows.Forms.PictureBox
        Me.panelHindo = New System.Windows.Forms.Panel
        Me.lbl_hb_PulseX5 = New System.Windows.Forms.Label
        Me.lbl_hb_PulseX4 = New System.Windows.Forms.Label
        Me.lbl_hb_PulseX3 = New System.Windows.Forms.Label
        Me.lbl_hb_PulseX2 = New System.Windows.Forms.Label
        Me.lbl_hb_PulseX1 = New System.Windows.Forms.Label
        Me.lbl_hb_PulseY1 = New System.Windows.Forms.Label
        Me.lbl_hb_PulseY2 = New System.Windows.Forms.Label
        Me.lbl_hb_PulseY3 = New System.Windows.Forms.Label
        Me.lbl_hb_MinBPX5 = New System.Windows.Forms.Label
        Me.lbl_hb_MinBPX4 = New System.Windows.Forms.Label
        Me.lbl_hb_MinBPX3 = New System.Windows.Forms.Label
        Me.lbl_hb_MinBPX2 = New System.Windows.Forms.Label
        Me.lbl_hb_MinBPX1 = New System.Windows.Forms.Label
        Me.lbl_hb_MinBPY1 = New System.Windows.Forms.Label
        Me.lbl_hb_MinBPY2 = New System.Windows.Forms.Label
        Me.lbl_hb_MinBPY3 = New System.Windows.Forms.Label
        Me.lbl_hb_MaxBPX5 = New System.Windows.Forms.Label
        Me.lbl_hb_MaxBPY3 = New System.Windows.Forms.Label
        Me.lbl_hb_MaxBPY2 = New System.Windows.Forms.Label
        Me.lbl_hb_MaxBPY1 = New System.Windows.Forms.Label
        Me.lbl_hb_MaxBPX4 = New System.Windows.Forms.Label
        Me.lbl_hb_MaxBPX3 = New System.Windows.Forms.Label
        Me.lbl_hb_MaxBPX2 = New System.Windows.Forms.Label
        Me.lbl_hb_MaxBPX1 = New System.Windows.Forms.Label
        Me.btnClose = New System.Windows.Forms.ImageList(Me.components)
        Me.btnSearch = New System.Windows.Forms.ImageList(Me.components)
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.imgBtnGraph4 = New System.Windows.Forms.ImageList(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.PanelIchiran = New System.Windows.Forms.Panel
        Me.bpDataList = New lorvanex.DataGridEx
        Me.btnRange5 = New System.Windows.Forms.Label
        Me.imgBtnRange5 = New System.Windows.Forms.ImageList(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.panelBottom.SuspendLayout()
        Me.panelHendo.SuspendLayout()
        Me.panelMe.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.panelHindo.SuspendLayout()
        Me.PanelIchiran.SuspendLayout()
        CType(Me.bpDataList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(744, 54)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(48, 53)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox2.TabIndex = 1
        Me.PictureBox2.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(48, 0)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(104, 25)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox3.TabIndex = 2
        Me.PictureBox3.TabStop = False
        '
        'imgRangeName
        '
        Me.imgRangeName.ColorDepth = System.Windows.Forms.ColorDepth.Depth24Bit
        Me.imgRangeName.ImageSize = New System.Drawing.Size(146, 22)
        Me.imgRangeName.ImageStream = CType(resources.GetObject("imgRangeName.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgRangeName.TransparentColor = System.Drawing.Color.Transparent
        '
        'lblRangeName
        '
        Me.lblRangeName.BackColor = System.Drawing.Color.AliceBlue
        Me.lblRangeName.ImageIndex = 0
        Me.lblRangeName.ImageList = Me.imgRangeName
        Me.lblRangeName.Location = New System.Drawing.Point(160, 0)
        Me.lblRangeName.Name = "lblRangeName"
        Me.lblRangeName.Size = New System.Drawing.Size(146, 22)
        Me.lblRangeName.TabIndex = 3
        '
        'PictureBox4
        '
        Me.PictureBox4.BackColor = System.Drawing.Color.AliceBlue
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(320, 2)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(20, 19)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox4.TabIndex = 4
        Me.PictureBox4.TabStop = False
        '
        'lblMessage
        '
        Me.lblMessage.BackColor = System.Drawing.Color.AliceBlue
        Me.lblMessage.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMessage.Location = New System.Drawing.Point(340, 4)
        Me.lblMessage.Name = "lblMessage"
        Me.lblMessage.Size = New System.Drawing.Size(396, 16)
        Me.lblMessage.TabIndex = 5
        '
        'PictureBox5
        '
        Me.PictureBox5.Image = CType(resources.GetObject("PictureBox5.Image"), System.Drawing.Image)
        Me.PictureBox5.Location = New System.Drawing.Point(52, 28)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(93, 20)
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox5.TabIndex = 6
        Me.PictureBox5.TabStop = False
        '
        'imgBtnRange4
        '
        Me.imgBtnRange4.ColorDepth = System.Windows.Forms.ColorDepth.Depth16Bit
        Me.imgBtnRange4.ImageSize = New System.Drawing.Size(53, 25)
        Me.imgBtnRange4.ImageStream = CType(resources.GetObject("imgBtnRange4.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgBtnRange4.TransparentColor = System.Drawing.Color.Transparent
        '
        'imgBtnRange3
        '
        Me.imgBtnRange3.ColorDepth = System.Windows.Forms.ColorDepth.Depth16Bit
        Me.imgBtnRange3.ImageSize = New System.Drawing.Size(53, 25)
        Me.imgBtnRange3.ImageStream = CType(resources.GetObject("imgBtnRange3.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgBtnRange3.TransparentColor = System.Drawing.Color.Transparent
        '
        'imgBtnRange1
        '
        Me.imgBtnRange1.ColorDepth = System.Windows.Forms.ColorDepth.Depth16Bit
        Me.imgBtnRange1.ImageSize = New System.Drawing.Size(53, 25)
        Me.imgBtnRange1.ImageStream = CType(resources.GetObject("imgBtnRange1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgBtnRange1.TransparentColor = System.Drawing.Color.Transparent
        '
        'imgBtnRange2
        '
        Me.imgBtnRange2.ColorDepth = System.Windows.Forms.ColorDepth.Depth16Bit
        Me.imgBtnRange2.ImageSize = New System.Drawing.Size(53, 25)
        Me.imgBtnRange2.ImageStream = CType(resources.GetObject("imgBtnRange2.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgBtnRange2.TransparentColor = System.Drawing.Color.Transparent
        '
        'btnRange4
        '
        Me.btnRange4.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.btnRange4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnRange4.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRange4.ImageIndex = 0
        Me.btnRange4.ImageList = Me.imgBtnRange4
        Me.btnRange4.Location = New System.Drawing.Point(310, 26)
        Me.btnRange4.Name = "btnRange4"
        Me.btnRange4.Size = New System.Drawing.Size(53, 25)
        Me.btnRange4.TabIndex = 13
        '
        'btnRange3
        '
        Me.btnRange3.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.btnRange3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnRange3.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRange3.ImageIndex = 0
        Me.btnRange3.ImageList = Me.imgBtnRange3
        Me.btnRange3.Location = New System.Drawing.Point(256, 26)
        Me.btnRange3.Name = "btnRange3"
        Me.btnRange3.Size = New System.Drawing.Size(53, 25)
        Me.btnRange3.TabIndex = 12
        '
        'btnRange2
        '
        Me.btnRange2.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.btnRange2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnRange2.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRange2.ImageIndex = 0
        Me.btnRange2.ImageList = Me.imgBtnRange2
        Me.btnRange2.Location = New System.Drawing.Point(202, 26)
        Me.btnRange2.Name = "btnRange2"
        Me.btnRange2.Size = New System.Drawing.Size(53, 25)
        Me.btnRange2.TabIndex = 11
        '
        'btnRange1
        '
        Me.btnRange1.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.btnRange1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnRange1.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRange1.ImageIndex = 0
        Me.btnRange1.ImageList = Me.imgBtnRange1
        Me.btnRange1.Location = New System.Drawing.Point(148, 26)
        Me.btnRange1.Name = "btnRange1"
        Me.btnRange1.Size = New System.Drawing.Size(53, 25)
        Me.btnRange1.TabIndex = 10
        '
        'panelBottom
        '
        Me.panelBottom.Controls.Add(Me.lblGraphMemo1)
        Me.panelBottom.Controls.Add(Me.lblGraphMemo2)
        Me.panelBottom.Controls.Add(Me.Label5)
        Me.panelBottom.Controls.Add(Me.Label4)
        Me.panelBottom.Controls.Add(Me.Label3)
        Me.panelBottom.Controls.Add(Me.Label2)
        Me.panelBottom.Controls.Add(Me.Label1)
        Me.panelBottom.Controls.Add(Me.PictureBox9)
        Me.panelBottom.Controls.Add(Me.PictureBox12)
        Me.panelBottom.Controls.Add(Me.PictureBox10)
        Me.panelBottom.Controls.Add(Me.PictureBox7)
        Me.panelBottom.Location = New System.Drawing.Point(0, 372)
        Me.panelBottom.Name = "panelBottom"
        Me.panelBottom.Size = New System.Drawing.Size(744, 60)
        Me.panelBottom.TabIndex = 16
        '
        'lblGraphMemo1
        '
        Me.lblGraphMemo1.Image = CType(resources.GetObject("lblGraphMemo1.Image"), System.Drawing.Image)
        Me.lblGraphMemo1.Location = New System.Drawing.Point(15, 8)
        Me.lblGraphMemo1.Name = "lblGraphMemo1"
        Me.lblGraphMemo1.Size = New System.Drawing.Size(288, 39)
        Me.lblGraphMemo1.TabIndex = 3
        '
        'lblGraphMemo2
        '
        Me.lblGraphMemo2.Image = CType(resources.GetObject("lblGraphMemo2.Image"), System.Drawing.Image)
        Me.lblGraphMemo2.Location = New System.Drawing.Point(15, 8)
        Me.lblGraphMemo2.Name = "lblGraphMemo2"
        Me.lblGraphMemo2.Size = New System.Drawing.Size(288, 39)
        Me.lblGraphMemo2.TabIndex = 12
        '
        'Label5
        '
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label5.ImageIndex = 0
        Me.Label5.ImageList = Me.btnType5
        Me.Label5.Location = New System.Drawing.Point(660, 18)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(56, 20)
        Me.Label5.TabIndex = 8
        '
        'btnType5
        '
        Me.btnType5.ColorDepth = System.Windows.Forms.ColorDepth.Depth24Bit
        Me.btnType5.ImageSize = New System.Drawing.Size(56, 20)
        Me.btnType5.ImageStream = CType(resources.GetObject("btnType5.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.btnType5.TransparentColor = System.Drawing.Color.Transparent
        '
        'Label4
        '
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label4.ImageIndex = 0
        Me.Label4.ImageList = Me.btnType4
        Me.Label4.Location = New System.Drawing.Point(600, 18)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(56, 20)
        Me.Label4.TabIndex = 7
        '
        'btnType4
        '
        Me.btnType4.ColorDepth = System.Windows.Forms.ColorDepth.Depth24Bit
        Me.btnType4.ImageSize = New System.Drawing.Size(56, 20)
        Me.btnType4.ImageStream = CType(resources.GetObject("btnType4.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.btnType4.TransparentColor = System.Drawing.Color.Transparent
        '
        'Label3
        '
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label3.ImageIndex = 0
        Me.Label3.ImageList = Me.btnType3
        Me.Label3.Location = New System.Drawing.Point(540, 18)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(56, 20)
        Me.Label3.TabIndex = 6
        '
        'btnType3
        '
        Me.btnType3.ColorDepth = System.Windows.Forms.ColorDepth.Depth24Bit
        Me.btnType3.ImageSize = New System.Drawing.Size(56, 20)
        Me.btnType3.ImageStream = CType(resources.GetObject("btnType3.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.btnType3.TransparentColor = System.Drawing.Color.Transparent
        '
        'Label2
        '
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label2.ImageIndex = 0
        Me.Label2.ImageList = Me.btnType2
        Me.Label2.Location = New System.Drawing.Point(480, 18)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(56, 20)
        Me.Label2.TabIndex = 5
        '
        'btnType2
        '
        Me.btnType2.ColorDepth = System.Windows.Forms.ColorDepth.Depth24Bit
        Me.btnType2.ImageSize = New System.Drawing.Size(56, 20)
        Me.btnType2.ImageStream = CType(resources.GetObject("btnType2.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.btnType2.TransparentColor = System.Drawing.Color.Transparent
        '
        'Label1
        '
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label1.ImageIndex = 0
        Me.Label1.ImageList = Me.btnType1
        Me.Label1.Location = New System.Drawing.Point(420, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(56, 20)
        Me.Label1.TabIndex = 4
        '
        'btnType1
        '
        Me.btnType1.ColorDepth = System.Windows.Forms.ColorDepth.Depth24Bit
        Me.btnType1.ImageSize = New System.Drawing.Size(56, 20)
        Me.btnType1.ImageStream = CType(resources.GetObject("btnType1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.btnType1.TransparentColor = System.Drawing.Color.Transparent
        '
        'PictureBox9
        '
        Me.PictureBox9.Image = CType(resources.GetObject("PictureBox9.Image"), System.Drawing.Image)
        Me.PictureBox9.Location = New System.Drawing.Point(308, 8)
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.Size = New System.Drawing.Size(430, 39)
        Me.PictureBox9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox9.TabIndex = 1
        Me.PictureBox9.TabStop = False
        '
        'PictureBox12
        '
        Me.PictureBox12.Image = CType(resources.GetObject("PictureBox12.Image"), System.Drawing.Image)
        Me.PictureBox12.Location = New System.Drawing.Point(308, 8)
        Me.PictureBox12.Name = "PictureBox12"
        Me.PictureBox12.Size = New System.Drawing.Size(430, 39)
        Me.PictureBox12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox12.TabIndex = 10
        Me.PictureBox12.TabStop = False
        '
        'PictureBox10
        '
        Me.PictureBox10.Image = CType(resources.GetObject("PictureBox10.Image"), System.Drawing.Image)
        Me.PictureBox10.Location = New System.Drawing.Point(308, 8)
        Me.PictureBox10.Name = "PictureBox10"
        Me.PictureBox10.Size = New System.Drawing.Size(430, 39)
        Me.PictureBox10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox10.TabIndex = 11
        Me.PictureBox10.TabStop = False
        '
        'PictureBox7
        '
        Me.PictureBox7.Image = CType(resources.GetObject("PictureBox7.Image"), System.Drawing.Image)
        Me.PictureBox7.Location = New System.Drawing.Point(308, 8)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(430, 39)
        Me.PictureBox7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox7.TabIndex = 9
        Me.PictureBox7.TabStop = False
        '
        'imgGraphMemo1
        '
        Me.imgGraphMemo1.ColorDepth = System.Windows.Forms.ColorDepth.Depth24Bit
        Me.imgGraphMemo1.ImageSize = New System.Drawing.Size(256, 36)
        Me.imgGraphMemo1.TransparentColor = System.Drawing.Color.Transparent
        '
        'pbCommentBG
        '
        Me.pbCommentBG.Image = CType(resources.GetObject("pbCommentBG.Image"), System.Drawing.Image)
        Me.pbCommentBG.Location = New System.Drawing.Point(16, 252)
        Me.pbCommentBG.Name = "pbCommentBG"
        Me.pbCommentBG.Size = New System.Drawing.Size(673, 27)
        Me.pbCommentBG.TabIndex = 0
        Me.pbCommentBG.TabStop = False
        '
        'PictureBox11
        '
        Me.PictureBox11.Image = CType(resources.GetObject("PictureBox11.Image"), System.Drawing.Image)
        Me.PictureBox11.Location = New System.Drawing.Point(8, 60)
        Me.PictureBox11.Name = "PictureBox11"
        Me.PictureBox11.Size = New System.Drawing.Size(92, 23)
        Me.PictureBox11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox11.TabIndex = 17
        Me.PictureBox11.TabStop = False
        '
        'imgBtnGraph1
        '
        Me.imgBtnGraph1.ColorDepth = System.Windows.Forms.ColorDepth.Depth24Bit
        Me.imgBtnGraph1.ImageSize = New System.Drawing.Size(74, 24)
        Me.imgBtnGraph1.ImageStream = CType(resources.GetObject("imgBtnGraph1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgBtnGraph1.TransparentColor = System.Drawing.Color.Transparent
        '
        'imgBtnGraph2
        '
        Me.imgBtnGraph2.ColorDepth = System.Windows.Forms.ColorDepth.Depth24Bit
        Me.imgBtnGraph2.ImageSize = New System.Drawing.Size(74, 24)
        Me.imgBtnGraph2.ImageStream = CType(resources.GetObject("imgBtnGraph2.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgBtnGraph2.TransparentColor = System.Drawing.Color.Transparent
        '
        'imgBtnGraph3
        '
        Me.imgBtnGraph3.ColorDepth = System.Windows.Forms.ColorDepth.Depth24Bit
        Me.imgBtnGraph3.ImageSize = New System.Drawing.Size(74, 24)
        Me.imgBtnGraph3.ImageStream = CType(resources.GetObject("imgBtnGraph3.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgBtnGraph3.TransparentColor = System.Drawing.Color.Transparent
        '
        'Label6
        '
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label6.ImageIndex = 0
        Me.Label6.ImageList = Me.imgBtnGraph1
        Me.Label6.Location = New System.Drawing.Point(104, 60)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(74, 24)
        Me.Label6.TabIndex = 18
        '
        'Label7
        '
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label7.ImageIndex = 0
        Me.Label7.ImageList = Me.imgBtnGraph2
        Me.Label7.Location = New System.Drawing.Point(184, 60)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(74, 24)
        Me.Label7.TabIndex = 19
        '
        'Label8
        '
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label8.ImageIndex = 0
        Me.Label8.ImageList = Me.imgBtnGraph3
        Me.Label8.Location = New System.Drawing.Point(264, 60)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(74, 24)
        Me.Label8.TabIndex = 20
        '
        'imgBtnMost
        '
        Me.imgBtnMost.ColorDepth = System.Windows.Forms.ColorDepth.Depth16Bit
        Me.imgBtnMost.ImageSize = New System.Drawing.Size(83, 25)
        Me.imgBtnMost.ImageStream = CType(resources.GetObject("imgBtnMost.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgBtnMost.TransparentColor = System.Drawing.Color.Transparent
        '
        'imgBtnPre
        '
        Me.imgBtnPre.ColorDepth = System.Windows.Forms.ColorDepth.Depth16Bit
        Me.imgBtnPre.ImageSize = New System.Drawing.Size(67, 25)
        Me.imgBtnPre.ImageStream = CType(resources.GetObject("imgBtnPre.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgBtnPre.TransparentColor = System.Drawing.Color.Transparent
        '
        'imgBtnNext
        '
        Me.imgBtnNext.ColorDepth = System.Windows.Forms.ColorDepth.Depth16Bit
        Me.imgBtnNext.ImageSize = New System.Drawing.Size(67, 25)
        Me.imgBtnNext.ImageStream = CType(resources.GetObject("imgBtnNext.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgBtnNext.TransparentColor = System.Drawing.Color.Transparent
        '
        'btnPre
        '
        Me.btnPre.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnPre.ImageIndex = 0
        Me.btnPre.ImageList = Me.imgBtnPre
        Me.btnPre.Location = New System.Drawing.Point(522, 60)
        Me.btnPre.Name = "btnPre"
        Me.btnPre.Size = New System.Drawing.Size(67, 25)
        Me.btnPre.TabIndex = 21
        '
        'btnNext
        '
        Me.btnNext.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnNext.ImageIndex = 0
        Me.btnNext.ImageList = Me.imgBtnNext
        Me.btnNext.Location = New System.Drawing.Point(590, 60)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(67, 25)
        Me.btnNext.TabIndex = 22
        '
        'btnMost
        '
        Me.btnMost.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnMost.ImageIndex = 0
        Me.btnMost.ImageList = Me.imgBtnMost
        Me.btnMost.Location = New System.Drawing.Point(658, 60)
        Me.btnMost.Name = "btnMost"
        Me.btnMost.Size = New System.Drawing.Size(83, 25)
        Me.btnMost.TabIndex = 23
        '
        'panelHendo
        '
        Me.panelHendo.Controls.Add(Me.PictBoxIHY12)
        Me.panelHendo.Controls.Add(Me.PictBoxIHY11)
        Me.panelHendo.Controls.Add(Me.PictBoxIHY10)
        Me.panelHendo.Controls.Add(Me.PictBoxIHY9)
        Me.panelHendo.Controls.Add(Me.PictBoxIHY8)
        Me.panelHendo.Controls.Add(Me.PictBoxIHY7)
        Me.panelHendo.Controls.Add(Me.PictBoxIHY6)
        Me.panelHendo.Controls.Add(Me.PictBoxIHY5)
        Me.panelHendo.Controls.Add(Me.PictBoxIHY4)
        Me.panelHendo.Controls.Add(Me.PictBoxIHY3)
        Me.panelHendo.Controls.Add(Me.PictBoxIHY2)
        Me.panelHendo.Controls.Add(Me.PictBoxIHY1)
        Me.panelHendo.Controls.Add(Me.PictBoxIHM31)
        Me.panelHendo.Controls.Add(Me.PictBoxIHM30)
        Me.panelHendo.Controls.Add(Me.PictBoxIHM29)
        Me.panelHendo.Controls.Add(Me.PictBoxIHM28)
        Me.panelHendo.Controls.Add(Me.PictBoxIHM27)
        Me.panelHendo.Controls.Add(Me.PictBoxIHM26)
        Me.panelHendo.Controls.Add(Me.PictBoxIHM25)
        Me.panelHendo.Controls.Add(Me.PictBoxIHM24)
        Me.panelHendo.Controls.Add(Me.PictBoxIHM23)
        Me.panelHendo.Controls.Add(Me.PictBoxIHM22)
        Me.panelHendo.Controls.Add(Me.PictBoxIHM21)
        Me.panelHendo.Controls.Add(Me.PictBoxIHM20)
        Me.panelHendo.Controls.Add(Me.PictBoxIHM19)
        Me.panelHendo.Controls.Add(Me.PictBoxIHM18)
        Me.panelHendo.Controls.Add(Me.PictBoxIHM17)
        Me.panelHendo.Controls.Add(Me.PictBoxIHM16)
        Me.panelHendo.Controls.Add(Me.PictBoxIHM15)
        Me.panelHendo.Controls.Add(Me.PictBoxIHM14)
        Me.panelHendo.Controls.Add(Me.PictBoxIHM13)
        Me.panelHendo.Controls.Add(Me.PictBoxIHM12)
        Me.panelHendo.Controls.Add(Me.PictBoxIHM11)
        Me.panelHendo.Controls.Add(Me.PictBoxIHM10)
        Me.panelHendo.Controls.Add(Me.PictBoxIHM9)
        Me.panelHendo.Controls.Add(Me.PictBoxIHM8)
        Me.panelHendo.Controls.Add(Me.PictBoxIHM7)
        Me.panelHendo.Controls.Add(Me.PictBoxIHM6)
        Me.panelHendo.Controls.Add(Me.PictBoxIHM5)
        Me.panelHendo.Controls.Add(Me.PictBoxIHM4)
        Me.panelHendo.Controls.Add(Me.PictBoxIHM3)
        Me.panelHendo.Controls.Add(Me.PictBoxIHM2)
        Me.panelHendo.Controls.Add(Me.PictBoxIHM1)
        Me.panelHendo.Controls.Add(Me.PictBoxIHW7)
        Me.panelHendo.Controls.Add(Me.PictBoxIHW6)
        Me.panelHendo.Controls.Add(Me.PictBoxIHW5)
        Me.panelHendo.Controls.Add(Me.PictBoxIHW4)
        Me.panelHendo.Controls.Add(Me.PictBoxIHW3)
        Me.panelHendo.Controls.Add(Me.PictBoxIHW2)
        Me.panelHendo.Controls.Add(Me.PictBoxIHW1)
        Me.panelHendo.Controls.Add(Me.lblYX99)
        Me.panelHendo.Controls.Add(Me.lblYX0)
        Me.panelHendo.Controls.Add(Me.lblAMEX8)
        Me.panelHendo.Controls.Add(Me.lblAMEX7)
        Me.panelHendo.Controls.Add(Me.lblAMEX6)
        Me.panelHendo.Controls.Add(Me.lblAMEX5)
        Me.panelHendo.Controls.Add(Me.lblAMEX4)
        Me.panelHendo.Controls.Add(Me.lblAMEX3)
        Me.panelHendo.Controls.Add(Me.lblAMEX2)
        Me.panelHendo.Controls.Add(Me.lblAMEX1)
        Me.panelHendo.Controls.Add(Me.lbl_CMT_W7)
        Me.panelHendo.Controls.Add(Me.lbl_CMT_W6)
        Me.panelHendo.Controls.Add(Me.lbl_CMT_W5)
        Me.panelHendo.Controls.Add(Me.lbl_CMT_W4)
        Me.panelHendo.Controls.Add(Me.lbl_CMT_W3)
        Me.panelHendo.Controls.Add(Me.lbl_CMT_W2)
        Me.panelHendo.Controls.Add(Me.lbl_CMT_W1)
        Me.panelHendo.Controls.Add(Me.lblAX2)
        Me.panelHendo.Controls.Add(Me.lblAX1)
        Me.panelHendo.Controls.Add(Me.lblYX11)
        Me.panelHendo.Controls.Add(Me.lblYX10)
        Me.panelHendo.Controls.Add(Me.lblYX9)
        Me.panelHendo.Controls.Add(Me.lblYX8)
        Me.panelHendo.Controls.Add(Me.lblYX7)
        Me.panelHendo.Controls.Add(Me.lblYX6)
        Me.panelHendo.Controls.Add(Me.lblYX5)
        Me.panelHendo.Controls.Add(Me.lblYX4)
        Me.panelHendo.Controls.Add(Me.lblYX3)
        Me.panelHendo.Controls.Add(Me.lblYX12)
        Me.panelHendo.Controls.Add(Me.lblYX2)
        Me.panelHendo.Controls.Add(Me.lblYX1)
        Me.panelHendo.Controls.Add(Me.lblMX30)
        Me.panelHendo.Controls.Add(Me.lblMX29)
        Me.panelHendo.Controls.Add(Me.lblMX28)
        Me.panelHendo.Controls.Add(Me.lblMX27)
        Me.panelHendo.Controls.Add(Me.lblMX26)
        Me.panelHendo.Controls.Add(Me.lblMX25)
        Me.panelHendo.Controls.Add(Me.lblMX24)
        Me.panelHendo.Controls.Add(Me.lblMX23)
        Me.panelHendo.Controls.Add(Me.lblMX22)
        Me.panelHendo.Controls.Add(Me.lblMX21)
        Me.panelHendo.Controls.Add(Me.lblMX20)
        Me.panelHendo.Controls.Add(Me.lblMX19)
        Me.panelHendo.Controls.Add(Me.lblMX18)
        Me.panelHendo.Controls.Add(Me.lblMX17)
        Me.panelHendo.Controls.Add(Me.lblMX16)
        Me.panelHendo.Controls.Add(Me.lblMX15)
        Me.panelHendo.Controls.Add(Me.lblMX14)
        Me.panelHendo.Controls.Add(Me.lblMX13)
        Me.panelHendo.Controls.Add(Me.lblMX12)
        Me.panelHendo.Controls.Add(Me.lblMX11)
        Me.panelHendo.Controls.Add(Me.lblMX10)
        Me.panelHendo.Controls.Add(Me.lblMX9)
        Me.panelHendo.Controls.Add(Me.lblMX8)
        Me.panelHendo.Controls.Add(Me.lblMX7)
        Me.panelHendo.Controls.Add(Me.lblMX6)
        Me.panelHendo.Controls.Add(Me.lblMX5)
        Me.panelHendo.Controls.Add(Me.lblMX4)
        Me.panelHendo.Controls.Add(Me.lblMX3)
        Me.panelHendo.Controls.Add(Me.lblMX31)
        Me.panelHendo.Controls.Add(Me.lblMX2)
        Me.panelHendo.Controls.Add(Me.lblMX1)
        Me.panelHendo.Controls.Add(Me.lblWX7)
        Me.panelHendo.Controls.Add(Me.lblWX6)
        Me.panelHendo.Controls.Add(Me.lblWX5)
        Me.panelHendo.Controls.Add(Me.lblWX4)
        Me.panelHendo.Controls.Add(Me.lblWX3)
        Me.panelHendo.Controls.Add(Me.lblWX2)
        Me.panelHendo.Controls.Add(Me.lblWX1)
        Me.panelHendo.Controls.Add(Me.lblPLSY5)
        Me.panelHendo.Controls.Add(Me.lblPLSY4)
        Me.panelHendo.Controls.Add(Me.lblPLSY3)
        Me.panelHendo.Controls.Add(Me.lblPLSY2)
        Me.panelHendo.Controls.Add(Me.lblPLSY1)
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
    End Sub

End Class
