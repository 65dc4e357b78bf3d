Partial Public Class frmGraphNP
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmGraphNP))
        Me.pboxTop = New System.Windows.Forms.PictureBox
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.titleNp1 = New System.Windows.Forms.PictureBox
        Me.PictureBox4 = New System.Windows.Forms.PictureBox
        Me.imgBtnRange1 = New System.Windows.Forms.ImageList(Me.components)
        Me.btnRange1 = New System.Windows.Forms.Label
        Me.btnRange2 = New System.Windows.Forms.Label
        Me.btnRange3 = New System.Windows.Forms.Label
        Me.btnRange4 = New System.Windows.Forms.Label
        Me.btnRange5 = New System.Windows.Forms.Label
        Me.panelDaily = New System.Windows.Forms.Panel
        Me.grphBarBG16 = New System.Windows.Forms.PictureBox
        Me.grphBarBG15 = New System.Windows.Forms.PictureBox
        Me.grphBarBG14 = New System.Windows.Forms.PictureBox
        Me.grphBarBG13 = New System.Windows.Forms.PictureBox
        Me.grphBarBG12 = New System.Windows.Forms.PictureBox
        Me.grphBarBG11 = New System.Windows.Forms.PictureBox
        Me.lblReportDailyTitle = New System.Windows.Forms.Label
        Me.imgReportTitle = New System.Windows.Forms.ImageList(Me.components)
        Me.reportDailyBG1 = New System.Windows.Forms.PictureBox
        Me.PictureBox8 = New System.Windows.Forms.PictureBox
        Me.PictureBox7 = New System.Windows.Forms.PictureBox
        Me.imgBtnPre = New System.Windows.Forms.ImageList(Me.components)
        Me.imgBtnNext = New System.Windows.Forms.ImageList(Me.components)
        Me.imgBtnMost = New System.Windows.Forms.ImageList(Me.components)
        Me.btnPre = New System.Windows.Forms.Label
        Me.btnNext = New System.Windows.Forms.Label
        Me.btnMostRecent = New System.Windows.Forms.Label
        Me.imgRangeTitle = New System.Windows.Forms.ImageList(Me.components)
        Me.lblRangeName = New System.Windows.Forms.Label
        Me.imgGrphIcon1 = New System.Windows.Forms.ImageList(Me.components)
        Me.imgGraphIcon2 = New System.Windows.Forms.ImageList(Me.components)
        Me.imgGraphIcon3 = New System.Windows.Forms.ImageList(Me.components)
        Me.panelWeekly = New System.Windows.Forms.Panel
        Me.grphBarBG26 = New System.Windows.Forms.PictureBox
        Me.grphBarBG25 = New System.Windows.Forms.PictureBox
        Me.grphBarBG24 = New System.Windows.Forms.PictureBox
        Me.grphBarBG23 = New System.Windows.Forms.PictureBox
        Me.grphBarBG22 = New System.Windows.Forms.PictureBox
        Me.grphBarBG21 = New System.Windows.Forms.PictureBox
        Me.reportBG3 = New System.Windows.Forms.PictureBox
        Me.reportBG2 = New System.Windows.Forms.PictureBox
        Me.reportTitle = New System.Windows.Forms.Label
        Me.reportBG1 = New System.Windows.Forms.PictureBox
        Me.PictureBox11 = New System.Windows.Forms.PictureBox
        Me.btnGraph5 = New System.Windows.Forms.Label
        Me.imgBtnGraph1 = New System.Windows.Forms.ImageList(Me.components)
        Me.btnGraph4 = New System.Windows.Forms.Label
        Me.btnGraph3 = New System.Windows.Forms.Label
        Me.btnGraph2 = New System.Windows.Forms.Label
        Me.btnGraph1 = New System.Windows.Forms.Label
        Me.PictureBox10 = New System.Windows.Forms.PictureBox
        Me.panelGraph = New System.Windows.Forms.Panel
        Me.lvlEvent = New System.Windows.Forms.Label
        Me.lblGraphTitle3 = New System.Windows.Forms.Label
        Me.lblGraphTitle1 = New System.Windows.Forms.Label
        Me.lblGraphTitle2 = New System.Windows.Forms.Label
        Me.panelTotal = New System.Windows.Forms.Panel
        Me.grphBarBG36 = New System.Windows.Forms.PictureBox
        Me.grphBarBG35 = New System.Windows.Forms.PictureBox
        Me.grphBarBG34 = New System.Windows.Forms.PictureBox
        Me.grphBarBG33 = New System.Windows.Forms.PictureBox
        Me.grphBarBG32 = New System.Windows.Forms.PictureBox
        Me.grphBarBG31 = New System.Windows.Forms.PictureBox
        Me.reportTop5BG1 = New System.Windows.Forms.PictureBox
        Me.reportTitle_Total = New System.Windows.Forms.Label
        Me.reportTotalBG = New System.Windows.Forms.PictureBox
        Me.reportTop5BG2 = New System.Windows.Forms.Label
        Me.imgReportTop5 = New System.Windows.Forms.ImageList(Me.components)
        Me.lblMessage = New System.Windows.Forms.Label
        Me.imgNum4 = New System.Windows.Forms.ImageList(Me.components)
        Me.imgNum3 = New System.Windows.Forms.ImageList(Me.components)
        Me.imgNum5 = New System.Windows.Forms.ImageList(Me.components)
        Me.imgNum2 = New System.Windows.Forms.ImageList(Me.components)
        Me.imgNum1 = New System.Windows.Forms.ImageList(Me.components)
        Me.imgFaceIcon = New System.Windows.Forms.ImageList(Me.components)
        Me.imgBar = New System.Windows.Forms.ImageList(Me.components)
        Me.imgBarLeft = New System.Windows.Forms.ImageList(Me.components)
        Me.imgBarRight = New System.Windows.Forms.ImageList(Me.components)
        Me.imgEventMark = New System.Windows.Forms.ImageList(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.titleNp2 = New System.Windows.Forms.PictureBox
        Me.panelDaily.SuspendLayout()
        Me.panelWeekly.SuspendLayout()
        Me.panelGraph.SuspendLayout()
        Me.panelTotal.SuspendLayout()
        Me.SuspendLayout()
        '
        'pboxTop
        '
        Me.pboxTop.Image = CType(resources.GetObject("pboxTop.Image"), System.Drawing.Image)
        Me.pboxTop.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.pboxTop.Location = New System.Drawing.Point(0, 0)
        Me.pboxTop.Name = "pboxTop"
        Me.pboxTop.Size = New System.Drawing.Size(744, 54)
        Me.pboxTop.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pboxTop.TabIndex = 0
        Me.pboxTop.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBox2.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(48, 53)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox2.TabIndex = 1
        Me.PictureBox2.TabStop = False
        '
        'titleNp1
        '
        Me.titleNp1.Image = CType(resources.GetObject("titleNp1.Image"), System.Drawing.Image)
        Me.titleNp1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.titleNp1.Location = New System.Drawing.Point(48, 0)
        Me.titleNp1.Name = "titleNp1"
        Me.titleNp1.Size = New System.Drawing.Size(104, 25)
        Me.titleNp1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.titleNp1.TabIndex = 2
        Me.titleNp1.TabStop = False
        '
        'PictureBox4
        '
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBox4.Location = New System.Drawing.Point(44, 28)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(93, 20)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox4.TabIndex = 3
        Me.PictureBox4.TabStop = False
        '
        'imgBtnRange1
        '
        Me.imgBtnRange1.ColorDepth = System.Windows.Forms.ColorDepth.Depth16Bit
        Me.imgBtnRange1.ImageSize = New System.Drawing.Size(53, 25)
        Me.imgBtnRange1.ImageStream = CType(resources.GetObject("imgBtnRange1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgBtnRange1.TransparentColor = System.Drawing.Color.Transparent
        '
        'btnRange1
        '
        Me.btnRange1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnRange1.ImageIndex = 0
        Me.btnRange1.ImageList = Me.imgBtnRange1
        Me.btnRange1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnRange1.Location = New System.Drawing.Point(140, 26)
        Me.btnRange1.Name = "btnRange1"
        Me.btnRange1.Size = New System.Drawing.Size(53, 25)
        Me.btnRange1.TabIndex = 5
        '
        'btnRange2
        '
        Me.btnRange2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnRange2.ImageIndex = 1
        Me.btnRange2.ImageList = Me.imgBtnRange1
        Me.btnRange2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnRange2.Location = New System.Drawing.Point(194, 26)
        Me.btnRange2.Name = "btnRange2"
        Me.btnRange2.Size = New System.Drawing.Size(53, 25)
        Me.btnRange2.TabIndex = 6
        '
        'btnRange3
        '
        Me.btnRange3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnRange3.ImageIndex = 2
        Me.btnRange3.ImageList = Me.imgBtnRange1
        Me.btnRange3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnRange3.Location = New System.Drawing.Point(248, 26)
        Me.btnRange3.Name = "btnRange3"
        Me.btnRange3.Size = New System.Drawing.Size(53, 25)
        Me.btnRange3.TabIndex = 7
        '
        'btnRange4
        '
        Me.btnRange4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnRange4.ImageIndex = 3
        Me.btnRange4.ImageList = Me.imgBtnRange1
        Me.btnRange4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnRange4.Location = New System.Drawing.Point(302, 26)
        Me.btnRange4.Name = "btnRange4"
        Me.btnRange4.Size = New System.Drawing.Size(53, 25)
        Me.btnRange4.TabIndex = 8
        '
        'btnRange5
        '
        Me.btnRange5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnRange5.ImageIndex = 4
        Me.btnRange5.ImageList = Me.imgBtnRange1
        Me.btnRange5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnRange5.Location = New System.Drawing.Point(356, 26)
        Me.btnRange5.Name = "btnRange5"
        Me.btnRange5.Size = New System.Drawing.Size(53, 25)
        Me.btnRange5.TabIndex = 9
        '
        'panelDaily
        '
        Me.panelDaily.Controls.Add(Me.grphBarBG16)
        Me.panelDaily.Controls.Add(Me.grphBarBG15)
        Me.panelDaily.Controls.Add(Me.grphBarBG14)
        Me.panelDaily.Controls.Add(Me.grphBarBG13)
        Me.panelDaily.Controls.Add(Me.grphBarBG12)
        Me.panelDaily.Controls.Add(Me.grphBarBG11)
        Me.panelDaily.Controls.Add(Me.lblReportDailyTitle)
        Me.panelDaily.Controls.Add(Me.reportDailyBG1)
        Me.panelDaily.Controls.Add(Me.PictureBox8)
        Me.panelDaily.Controls.Add(Me.PictureBox7)
        Me.panelDaily.Location = New System.Drawing.Point(0, 56)
        Me.panelDaily.Name = "panelDaily"
        Me.panelDaily.Size = New System.Drawing.Size(744, 204)
        Me.panelDaily.TabIndex = 12
        '
        'grphBarBG16
        '
        Me.grphBarBG16.Image = CType(resources.GetObject("grphBarBG16.Image"), System.Drawing.Image)
        Me.grphBarBG16.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.grphBarBG16.Location = New System.Drawing.Point(508, 161)
        Me.grphBarBG16.Name = "grphBarBG16"
        Me.grphBarBG16.Size = New System.Drawing.Size(118, 21)
        Me.grphBarBG16.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.grphBarBG16.TabIndex = 9
        Me.grphBarBG16.TabStop = False
        '
        'grphBarBG15
        '
        Me.grphBarBG15.Image = CType(resources.GetObject("grphBarBG15.Image"), System.Drawing.Image)
        Me.grphBarBG15.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.grphBarBG15.Location = New System.Drawing.Point(508, 135)
        Me.grphBarBG15.Name = "grphBarBG15"
        Me.grphBarBG15.Size = New System.Drawing.Size(118, 21)
        Me.grphBarBG15.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.grphBarBG15.TabIndex = 8
        Me.grphBarBG15.TabStop = False
        '
        'grphBarBG14
        '
        Me.grphBarBG14.Image = CType(resources.GetObject("grphBarBG14.Image"), System.Drawing.Image)
        Me.grphBarBG14.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.grphBarBG14.Location = New System.Drawing.Point(508, 109)
        Me.grphBarBG14.Name = "grphBarBG14"
        Me.grphBarBG14.Size = New System.Drawing.Size(118, 21)
        Me.grphBarBG14.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.grphBarBG14.TabIndex = 7
        Me.grphBarBG14.TabStop = False
        '
        'grphBarBG13
        '
        Me.grphBarBG13.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.grphBarBG13.Image = CType(resources.GetObject("grphBarBG13.Image"), System.Drawing.Image)
        Me.grphBarBG13.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.grphBarBG13.Location = New System.Drawing.Point(508, 83)
        Me.grphBarBG13.Name = "grphBarBG13"
        Me.grphBarBG13.Size = New System.Drawing.Size(118, 21)
        Me.grphBarBG13.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.grphBarBG13.TabIndex = 6
        Me.grphBarBG13.TabStop = False
        '
        'grphBarBG12
        '
        Me.grphBarBG12.Image = CType(resources.GetObject("grphBarBG12.Image"), System.Drawing.Image)
        Me.grphBarBG12.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.grphBarBG12.Location = New System.Drawing.Point(508, 57)
        Me.grphBarBG12.Name = "grphBarBG12"
        Me.grphBarBG12.Size = New System.Drawing.Size(118, 21)
        Me.grphBarBG12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.grphBarBG12.TabIndex = 5
        Me.grphBarBG12.TabStop = False
        '
        'grphBarBG11
        '
        Me.grphBarBG11.Image = CType(resources.GetObject("grphBarBG11.Image"), System.Drawing.Image)
        Me.grphBarBG11.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.grphBarBG11.Location = New System.Drawing.Point(508, 30)
        Me.grphBarBG11.Name = "grphBarBG11"
        Me.grphBarBG11.Size = New System.Drawing.Size(118, 21)
        Me.grphBarBG11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.grphBarBG11.TabIndex = 4
        Me.grphBarBG11.TabStop = False
        '
        'lblReportDailyTitle
        '
        Me.lblReportDailyTitle.ImageIndex = 0
        Me.lblReportDailyTitle.ImageList = Me.imgReportTitle
        Me.lblReportDailyTitle.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblReportDailyTitle.Location = New System.Drawing.Point(212, 8)
        Me.lblReportDailyTitle.Name = "lblReportDailyTitle"
        Me.lblReportDailyTitle.Size = New System.Drawing.Size(120, 177)
        Me.lblReportDailyTitle.TabIndex = 3
        '
        'imgReportTitle
        '
        Me.imgReportTitle.ColorDepth = System.Windows.Forms.ColorDepth.Depth16Bit
        Me.imgReportTitle.ImageSize = New System.Drawing.Size(120, 177)
        Me.imgReportTitle.ImageStream = CType(resources.GetObject("imgReportTitle.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgReportTitle.TransparentColor = System.Drawing.Color.Transparent
        '
        'reportDailyBG1
        '
        Me.reportDailyBG1.Image = CType(resources.GetObject("reportDailyBG1.Image"), System.Drawing.Image)
        Me.reportDailyBG1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.reportDailyBG1.Location = New System.Drawing.Point(332, 8)
        Me.reportDailyBG1.Name = "reportDailyBG1"
        Me.reportDailyBG1.Size = New System.Drawing.Size(316, 177)
        Me.reportDailyBG1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.reportDailyBG1.TabIndex = 2
        Me.reportDailyBG1.TabStop = False
        '
        'PictureBox8
        '
        Me.PictureBox8.Image = CType(resources.GetObject("PictureBox8.Image"), System.Drawing.Image)
        Me.PictureBox8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBox8.Location = New System.Drawing.Point(8, 180)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(176, 18)
        Me.PictureBox8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox8.TabIndex = 1
        Me.PictureBox8.TabStop = False
        '
        'PictureBox7
        '
        Me.PictureBox7.Image = CType(resources.GetObject("PictureBox7.Image"), System.Drawing.Image)
        Me.PictureBox7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBox7.Location = New System.Drawing.Point(8, 8)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(176, 167)
        Me.PictureBox7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox7.TabIndex = 0
        Me.PictureBox7.TabStop = False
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
        'imgBtnMost
        '
        Me.imgBtnMost.ColorDepth = System.Windows.Forms.ColorDepth.Depth16Bit
        Me.imgBtnMost.ImageSize = New System.Drawing.Size(83, 25)
        Me.imgBtnMost.ImageStream = CType(resources.GetObject("imgBtnMost.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgBtnMost.TransparentColor = System.Drawing.Color.Transparent
        '
        'btnPre
        '
        Me.btnPre.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnPre.ImageIndex = 0
        Me.btnPre.ImageList = Me.imgBtnPre
        Me.btnPre.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnPre.Location = New System.Drawing.Point(520, 26)
        Me.btnPre.Name = "btnPre"
        Me.btnPre.Size = New System.Drawing.Size(67, 25)
        Me.btnPre.TabIndex = 13
        '
        'btnNext
        '
        Me.btnNext.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnNext.ImageIndex = 0
        Me.btnNext.ImageList = Me.imgBtnNext
        Me.btnNext.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnNext.Location = New System.Drawing.Point(588, 26)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(67, 25)
        Me.btnNext.TabIndex = 14
        '
        'btnMostRecent
        '
        Me.btnMostRecent.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnMostRecent.ImageIndex = 0
        Me.btnMostRecent.ImageList = Me.imgBtnMost
        Me.btnMostRecent.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnMostRecent.Location = New System.Drawing.Point(656, 26)
        Me.btnMostRecent.Name = "btnMostRecent"
        Me.btnMostRecent.Size = New System.Drawing.Size(83, 25)
        Me.btnMostRecent.TabIndex = 15
        '
        'imgRangeTitle
        '
        Me.imgRangeTitle.ColorDepth = System.Windows.Forms.ColorDepth.Depth24Bit
        Me.imgRangeTitle.ImageSize = New System.Drawing.Size(166, 22)
        Me.imgRangeTitle.ImageStream = CType(resources.GetObject("imgRangeTitle.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgRangeTitle.TransparentColor = System.Drawing.Color.Transparent
        '
        'lblRangeName
        '
        Me.lblRangeName.ImageIndex = 0
        Me.lblRangeName.ImageList = Me.imgRangeTitle
        Me.lblRangeName.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblRangeName.Location = New System.Drawing.Point(160, 0)
        Me.lblRangeName.Name = "lblRangeName"
        Me.lblRangeName.Size = New System.Drawing.Size(166, 22)
        Me.lblRangeName.TabIndex = 16
        '
        'imgGrphIcon1
        '
        Me.imgGrphIcon1.ColorDepth = System.Windows.Forms.ColorDepth.Depth24Bit
        Me.imgGrphIcon1.ImageSize = New System.Drawing.Size(89, 17)
        Me.imgGrphIcon1.ImageStream = CType(resources.GetObject("imgGrphIcon1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgGrphIcon1.TransparentColor = System.Drawing.Color.Transparent
        '
        'imgGraphIcon2
        '
        Me.imgGraphIcon2.ColorDepth = System.Windows.Forms.ColorDepth.Depth24Bit
        Me.imgGraphIcon2.ImageSize = New System.Drawing.Size(89, 115)
        Me.imgGraphIcon2.ImageStream = CType(resources.GetObject("imgGraphIcon2.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgGraphIcon2.TransparentColor = System.Drawing.Color.Transparent
        '
        'imgGraphIcon3
        '
        Me.imgGraphIcon3.ColorDepth = System.Windows.Forms.ColorDepth.Depth24Bit
        Me.imgGraphIcon3.ImageSize = New System.Drawing.Size(60, 17)
        Me.imgGraphIcon3.ImageStream = CType(resources.GetObject("imgGraphIcon3.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgGraphIcon3.TransparentColor = System.Drawing.Color.Transparent
        '
        'panelWeekly
        '
        Me.panelWeekly.Controls.Add(Me.grphBarBG26)
        Me.panelWeekly.Controls.Add(Me.grphBarBG25)
        Me.panelWeekly.Controls.Add(Me.grphBarBG24)
        Me.panelWeekly.Controls.Add(Me.grphBarBG23)
        Me.panelWeekly.Controls.Add(Me.grphBarBG22)
        Me.panelWeekly.Controls.Add(Me.grphBarBG21)
        Me.panelWeekly.Controls.Add(Me.reportBG3)
        Me.panelWeekly.Controls.Add(Me.reportBG2)
        Me.panelWeekly.Controls.Add(Me.reportTitle)
        Me.panelWeekly.Controls.Add(Me.reportBG1)
        Me.panelWeekly.Controls.Add(Me.PictureBox11)
        Me.panelWeekly.Controls.Add(Me.btnGraph5)
        Me.panelWeekly.Controls.Add(Me.btnGraph4)
        Me.panelWeekly.Controls.Add(Me.btnGraph3)
        Me.panelWeekly.Controls.Add(Me.btnGraph2)
        Me.panelWeekly.Controls.Add(Me.btnGraph1)
        Me.panelWeekly.Controls.Add(Me.PictureBox10)
        Me.panelWeekly.Location = New System.Drawing.Point(0, 56)
        Me.panelWeekly.Name = "panelWeekly"
        Me.panelWeekly.Size = New System.Drawing.Size(744, 204)
        Me.panelWeekly.TabIndex = 20
        '
        'grphBarBG26
        '
        Me.grphBarBG26.Image = CType(resources.GetObject("grphBarBG26.Image"), System.Drawing.Image)
        Me.grphBarBG26.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.grphBarBG26.Location = New System.Drawing.Point(588, 161)
        Me.grphBarBG26.Name = "grphBarBG26"
        Me.grphBarBG26.Size = New System.Drawing.Size(118, 21)
        Me.grphBarBG26.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.grphBarBG26.TabIndex = 16
        Me.grphBarBG26.TabStop = False
        '
        'grphBarBG25
        '
        Me.grphBarBG25.Image = CType(resources.GetObject("grphBarBG25.Image"), System.Drawing.Image)
        Me.grphBarBG25.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.grphBarBG25.Location = New System.Drawing.Point(588, 135)
        Me.grphBarBG25.Name = "grphBarBG25"
        Me.grphBarBG25.Size = New System.Drawing.Size(118, 21)
        Me.grphBarBG25.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.grphBarBG25.TabIndex = 15
        Me.grphBarBG25.TabStop = False
        '
        'grphBarBG24
        '
        Me.grphBarBG24.Image = CType(resources.GetObject("grphBarBG24.Image"), System.Drawing.Image)
        Me.grphBarBG24.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.grphBarBG24.Location = New System.Drawing.Point(588, 109)
        Me.grphBarBG24.Name = "grphBarBG24"
        Me.grphBarBG24.Size = New System.Drawing.Size(118, 21)
        Me.grphBarBG24.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.grphBarBG24.TabIndex = 14
        Me.grphBarBG24.TabStop = False
        '
        'grphBarBG23
        '
        Me.grphBarBG23.Image = CType(resources.GetObject("grphBarBG23.Image"), System.Drawing.Image)
        Me.grphBarBG23.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.grphBarBG23.Location = New System.Drawing.Point(588, 83)
        Me.grphBarBG23.Name = "grphBarBG23"
        Me.grphBarBG23.Size = New System.Drawing.Size(118, 21)
        Me.grphBarBG23.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.grphBarBG23.TabIndex = 13
        Me.grphBarBG23.TabStop = False
        '
        'grphBarBG22
        '
        Me.grphBarBG22.Image = CType(resources.GetObject("grphBarBG22.Image"), System.Drawing.Image)
        Me.grphBarBG22.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.grphBarBG22.Location = New System.Drawing.Point(588, 57)
        Me.grphBarBG22.Name = "grphBarBG22"
        Me.grphBarBG22.Size = New System.Drawing.Size(118, 21)
        Me.grphBarBG22.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.grphBarBG22.TabIndex = 12
        Me.grphBarBG22.TabStop = False
        '
        'grphBarBG21
        '
        Me.grphBarBG21.Image = CType(resources.GetObject("grphBarBG21.Image"), System.Drawing.Image)
        Me.grphBarBG21.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.grphBarBG21.Location = New System.Drawing.Point(588, 30)
        Me.grphBarBG21.Name = "grphBarBG21"
        Me.grphBarBG21.Size = New System.Drawing.Size(118, 21)
        Me.grphBarBG21.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.grphBarBG21.TabIndex = 11
        Me.grphBarBG21.TabStop = False
        '
        'reportBG3
        '
        Me.reportBG3.Image = CType(resources.GetObject("reportBG3.Image"), System.Drawing.Image)
        Me.reportBG3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.reportBG3.Location = New System.Drawing.Point(332, 8)
        Me.reportBG3.Name = "reportBG3"
        Me.reportBG3.Size = New System.Drawing.Size(395, 177)
        Me.reportBG3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.reportBG3.TabIndex = 10
        Me.reportBG3.TabStop = False
        Me.reportBG3.Visible = False
        '
        'reportBG2
        '
        Me.reportBG2.Image = CType(resources.GetObject("reportBG2.Image"), System.Drawing.Image)
        Me.reportBG2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.reportBG2.Location = New System.Drawing.Point(332, 8)
        Me.reportBG2.Name = "reportBG2"
        Me.reportBG2.Size = New System.Drawing.Size(395, 177)
        Me.reportBG2.TabIndex = 9
        Me.reportBG2.TabStop = False
        Me.reportBG2.Visible = False
        '
        'reportTitle
        '
        Me.reportTitle.ImageIndex = 0
        Me.reportTitle.ImageList = Me.imgReportTitle
        Me.reportTitle.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.reportTitle.Location = New System.Drawing.Point(212, 8)
        Me.reportTitle.Name = "reportTitle"
        Me.reportTitle.Size = New System.Drawing.Size(120, 177)
        Me.reportTitle.TabIndex = 8
        '
        'reportBG1
        '
        Me.reportBG1.Image = CType(resources.GetObject("reportBG1.Image"), System.Drawing.Image)
        Me.reportBG1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.reportBG1.Location = New System.Drawing.Point(332, 8)
        Me.reportBG1.Name = "reportBG1"
        Me.reportBG1.Size = New System.Drawing.Size(395, 177)
        Me.reportBG1.TabIndex = 7
        Me.reportBG1.TabStop = False
        '
        'PictureBox11
        '
        Me.PictureBox11.Image = CType(resources.GetObject("PictureBox11.Image"), System.Drawing.Image)
        Me.PictureBox11.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBox11.Location = New System.Drawing.Point(8, 180)
        Me.PictureBox11.Name = "PictureBox11"
        Me.PictureBox11.Size = New System.Drawing.Size(176, 18)
        Me.PictureBox11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox11.TabIndex = 6
        Me.PictureBox11.TabStop = False
        '
        'btnGraph5
        '
        Me.btnGraph5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnGraph5.ImageIndex = 4
        Me.btnGraph5.ImageList = Me.imgBtnGraph1
        Me.btnGraph5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnGraph5.Location = New System.Drawing.Point(8, 152)
        Me.btnGraph5.Name = "btnGraph5"
        Me.btnGraph5.Size = New System.Drawing.Size(176, 30)
        Me.btnGraph5.TabIndex = 5
        '
        'imgBtnGraph1
        '
        Me.imgBtnGraph1.ColorDepth = System.Windows.Forms.ColorDepth.Depth24Bit
        Me.imgBtnGraph1.ImageSize = New System.Drawing.Size(176, 30)
        Me.imgBtnGraph1.ImageStream = CType(resources.GetObject("imgBtnGraph1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgBtnGraph1.TransparentColor = System.Drawing.Color.Transparent
        '
        'btnGraph4
        '
        Me.btnGraph4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnGraph4.ImageIndex = 3
        Me.btnGraph4.ImageList = Me.imgBtnGraph1
        Me.btnGraph4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnGraph4.Location = New System.Drawing.Point(8, 122)
        Me.btnGraph4.Name = "btnGraph4"
        Me.btnGraph4.Size = New System.Drawing.Size(176, 30)
        Me.btnGraph4.TabIndex = 4
        '
        'btnGraph3
        '
        Me.btnGraph3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnGraph3.ImageIndex = 2
        Me.btnGraph3.ImageList = Me.imgBtnGraph1
        Me.btnGraph3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnGraph3.Location = New System.Drawing.Point(8, 92)
        Me.btnGraph3.Name = "btnGraph3"
        Me.btnGraph3.Size = New System.Drawing.Size(176, 30)
        Me.btnGraph3.TabIndex = 3
        '
        'btnGraph2
        '
        Me.btnGraph2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnGraph2.ImageIndex = 1
        Me.btnGraph2.ImageList = Me.imgBtnGraph1
        Me.btnGraph2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnGraph2.Location = New System.Drawing.Point(8, 62)
        Me.btnGraph2.Name = "btnGraph2"
        Me.btnGraph2.Size = New System.Drawing.Size(176, 30)
        Me.btnGraph2.TabIndex = 2
        '
        'btnGraph1
        '
        Me.btnGraph1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnGraph1.ImageIndex = 0
        Me.btnGraph1.ImageList = Me.imgBtnGraph1
        Me.btnGraph1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnGraph1.Location = New System.Drawing.Point(8, 32)
        Me.btnGraph1.Name = "btnGraph1"
        Me.btnGraph1.Size = New System.Drawing.Size(176, 30)
        Me.btnGraph1.TabIndex = 1
        '
        'PictureBox10
        '
        Me.PictureBox10.Image = CType(resources.GetObject("PictureBox10.Image"), System.Drawing.Image)
        Me.PictureBox10.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBox10.Location = New System.Drawing.Point(8, 12)
        Me.PictureBox10.Name = "PictureBox10"
        Me.PictureBox10.Size = New System.Drawing.Size(176, 17)
        Me.PictureBox10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox10.TabIndex = 0
        Me.PictureBox10.TabStop = False
        '
        'panelGraph
        '
        Me.panelGraph.BackgroundImage = CType(resources.GetObject("panelGraph.BackgroundImage"), System.Drawing.Image)
        Me.panelGraph.Controls.Add(Me.lvlEvent)
        Me.panelGraph.Controls.Add(Me.lblGraphTitle3)
        Me.panelGraph.Controls.Add(Me.lblGraphTitle1)
        Me.panelGraph.Controls.Add(Me.lblGraphTitle2)
        Me.panelGraph.Location = New System.Drawing.Point(0, 260)
        Me.panelGraph.Name = "panelGraph"
        Me.panelGraph.Size = New System.Drawing.Size(744, 172)
        Me.panelGraph.TabIndex = 21
        '
        'lvlEvent
        '
        Me.lvlEvent.BackColor = System.Drawing.Color.Transparent
        Me.lvlEvent.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        Me.lvlEvent.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lvlEvent.Location = New System.Drawing.Point(108, 148)
        Me.lvlEvent.Name = "lvlEvent"
        Me.lvlEvent.Size = New System.Drawing.Size(40, 14)
        Me.lvlEvent.TabIndex = 20
        Me.lvlEvent.Text = "Event"
        '
        'lblGraphTitle3
        '
        Me.lblGraphTitle3.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.lblGraphTitle3.ImageIndex = 0
        Me.lblGraphTitle3.ImageList = Me.imgGraphIcon3
        Me.lblGraphTitle3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblGraphTitle3.Location = New System.Drawing.Point(683, 140)
        Me.lblGraphTitle3.Name = "lblGraphTitle3"
        Me.lblGraphTitle3.Size = New System.Drawing.Size(60, 17)
        Me.lblGraphTitle3.TabIndex = 19
        '
        'lblGraphTitle1
        '
        Me.lblGraphTitle1.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.lblGraphTitle1.ImageIndex = 0
        Me.lblGraphTitle1.ImageList = Me.imgGrphIcon1
        Me.lblGraphTitle1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblGraphTitle1.Location = New System.Drawing.Point(8, 8)
        Me.lblGraphTitle1.Name = "lblGraphTitle1"
        Me.lblGraphTitle1.Size = New System.Drawing.Size(89, 17)
        Me.lblGraphTitle1.TabIndex = 17
        '
        'lblGraphTitle2
        '
        Me.lblGraphTitle2.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.lblGraphTitle2.ImageIndex = 0
        Me.lblGraphTitle2.ImageList = Me.imgGraphIcon2
        Me.lblGraphTitle2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblGraphTitle2.Location = New System.Drawing.Point(8, 44)
        Me.lblGraphTitle2.Name = "lblGraphTitle2"
        Me.lblGraphTitle2.Size = New System.Drawing.Size(89, 115)
        Me.lblGraphTitle2.TabIndex = 18
        '
        'panelTotal
        '
        Me.panelTotal.Controls.Add(Me.grphBarBG36)
        Me.panelTotal.Controls.Add(Me.grphBarBG35)
        Me.panelTotal.Controls.Add(Me.grphBarBG34)
        Me.panelTotal.Controls.Add(Me.grphBarBG33)
        Me.panelTotal.Controls.Add(Me.grphBarBG32)
        Me.panelTotal.Controls.Add(Me.grphBarBG31)
        Me.panelTotal.Controls.Add(Me.reportTop5BG1)
        Me.panelTotal.Controls.Add(Me.reportTitle_Total)
        Me.panelTotal.Controls.Add(Me.reportTotalBG)
        Me.panelTotal.Controls.Add(Me.reportTop5BG2)
        Me.panelTotal.Location = New System.Drawing.Point(0, 56)
        Me.panelTotal.Name = "panelTotal"
        Me.panelTotal.Size = New System.Drawing.Size(744, 376)
        Me.panelTotal.TabIndex = 22
        Me.panelTotal.Visible = False
        '
        'grphBarBG36
        '
        Me.grphBarBG36.Image = CType(resources.GetObject("grphBarBG36.Image"), System.Drawing.Image)
        Me.grphBarBG36.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.grphBarBG36.Location = New System.Drawing.Point(530, 161)
        Me.grphBarBG36.Name = "grphBarBG36"
        Me.grphBarBG36.Size = New System.Drawing.Size(118, 21)
        Me.grphBarBG36.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.grphBarBG36.TabIndex = 9
        Me.grphBarBG36.TabStop = False
        '
        'grphBarBG35
        '
        Me.grphBarBG35.Image = CType(resources.GetObject("grphBarBG35.Image"), System.Drawing.Image)
        Me.grphBarBG35.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.grphBarBG35.Location = New System.Drawing.Point(530, 135)
        Me.grphBarBG35.Name = "grphBarBG35"
        Me.grphBarBG35.Size = New System.Drawing.Size(118, 21)
        Me.grphBarBG35.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.grphBarBG35.TabIndex = 8
        Me.grphBarBG35.TabStop = False
        '
        'grphBarBG34
        '
        Me.grphBarBG34.Image = CType(resources.GetObject("grphBarBG34.Image"), System.Drawing.Image)
        Me.grphBarBG34.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.grphBarBG34.Location = New System.Drawing.Point(530, 109)
        Me.grphBarBG34.Name = "grphBarBG34"
        Me.grphBarBG34.Size = New System.Drawing.Size(118, 21)
        Me.grphBarBG34.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.grphBarBG34.TabIndex = 7
        Me.grphBarBG34.TabStop = False
        '
        'grphBarBG33
        '
        Me.grphBarBG33.Image = CType(resources.GetObject("grphBarBG33.Image"), System.Drawing.Image)
        Me.grphBarBG33.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.grphBarBG33.Location = New System.Drawing.Point(530, 83)
        Me.grphBarBG33.Name = "grphBarBG33"
        Me.grphBarBG33.Size = New System.Drawing.Size(118, 21)
        Me.grphBarBG33.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.grphBarBG33.TabIndex = 6
        Me.grphBarBG33.TabStop = False
        '
        'grphBarBG32
        '
        Me.grphBarBG32.Image = CType(resources.GetObject("grphBarBG32.Image"), System.Drawing.Image)
        Me.grphBarBG32.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.grphBarBG32.Location = New System.Drawing.Point(530, 57)
        Me.grphBarBG32.Name = "grphBarBG32"
        Me.grphBarBG32.Size = New System.Drawing.Size(118, 21)
        Me.grphBarBG32.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.grphBarBG32.TabIndex = 5
        Me.grphBarBG32.TabStop = False
        '
        'grphBarBG31
        '
        Me.grphBarBG31.Image = CType(resources.GetObject("grphBarBG31.Image"), System.Drawing.Image)
        Me.grphBarBG31.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.grphBarBG31.Location = New System.Drawing.Point(530, 30)
        Me.grphBarBG31.Name = "grphBarBG31"
        Me.grphBarBG31.Size = New System.Drawing.Size(118, 21)
        Me.grphBarBG31.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.grphBarBG31.TabIndex = 4
        Me.grphBarBG31.TabStop = False
        '
        'reportTop5BG1
        '
        Me.reportTop5BG1.Image = CType(resources.GetObject("reportTop5BG1.Image"), System.Drawing.Image)
        Me.reportTop5BG1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.reportTop5BG1.Location = New System.Drawing.Point(20, 196)
        Me.reportTop5BG1.Name = "reportTop5BG1"
        Me.reportTop5BG1.Size = New System.Drawing.Size(560, 158)
        Me.reportTop5BG1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.reportTop5BG1.TabIndex = 2
        Me.reportTop5BG1.TabStop = False
        '
        'reportTitle_Total
        '
        Me.reportTitle_Total.ImageIndex = 0
        Me.reportTitle_Total.ImageList = Me.imgReportTitle
        Me.reportTitle_Total.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.reportTitle_Total.Location = New System.Drawing.Point(108, 8)
        Me.reportTitle_Total.Name = "reportTitle_Total"
        Me.reportTitle_Total.Size = New System.Drawing.Size(120, 177)
        Me.reportTitle_Total.TabIndex = 1
        '
        'reportTotalBG
        '
        Me.reportTotalBG.Image = CType(resources.GetObject("reportTotalBG.Image"), System.Drawing.Image)
        Me.reportTotalBG.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.reportTotalBG.Location = New System.Drawing.Point(228, 8)
        Me.reportTotalBG.Name = "reportTotalBG"
        Me.reportTotalBG.Size = New System.Drawing.Size(441, 177)
        Me.reportTotalBG.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.reportTotalBG.TabIndex = 0
        Me.reportTotalBG.TabStop = False
        '
        'reportTop5BG2
        '
        Me.reportTop5BG2.ImageIndex = 0
        Me.reportTop5BG2.ImageList = Me.imgReportTop5
        Me.reportTop5BG2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.reportTop5BG2.Location = New System.Drawing.Point(580, 196)
        Me.reportTop5BG2.Name = "reportTop5BG2"
        Me.reportTop5BG2.Size = New System.Drawing.Size(143, 158)
        Me.reportTop5BG2.TabIndex = 3
        '
        'imgReportTop5
        '
        Me.imgReportTop5.ColorDepth = System.Windows.Forms.ColorDepth.Depth24Bit
        Me.imgReportTop5.ImageSize = New System.Drawing.Size(143, 158)
        Me.imgReportTop5.ImageStream = CType(resources.GetObject("imgReportTop5.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgReportTop5.TransparentColor = System.Drawing.Color.Transparent
        '
        'lblMessage
        '
        Me.lblMessage.BackColor = System.Drawing.Color.Transparent
        Me.lblMessage.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        Me.lblMessage.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblMessage.Location = New System.Drawing.Point(356, 6)
        Me.lblMessage.Name = "lblMessage"
        Me.lblMessage.Size = New System.Drawing.Size(376, 12)
        Me.lblMessage.TabIndex = 23
        Me.lblMessage.Text = "There is no data."
        '
        'imgNum4
        '
        Me.imgNum4.ColorDepth = System.Windows.Forms.ColorDepth.Depth16Bit
        Me.imgNum4.ImageSize = New System.Drawing.Size(8, 15)
        Me.imgNum4.ImageStream = CType(resources.GetObject("imgNum4.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgNum4.TransparentColor = System.Drawing.Color.Transparent
        '
        'imgNum3
        '
        Me.imgNum3.ColorDepth = System.Windows.Forms.ColorDepth.Depth16Bit
        Me.imgNum3.ImageSize = New System.Drawing.Size(8, 17)
        Me.imgNum3.ImageStream = CType(resources.GetObject("imgNum3.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgNum3.TransparentColor = System.Drawing.Color.Transparent
        '
        'imgNum5
        '
        Me.imgNum5.ColorDepth = System.Windows.Forms.ColorDepth.Depth16Bit
        Me.imgNum5.ImageSize = New System.Drawing.Size(8, 19)
        Me.imgNum5.ImageStream = CType(resources.GetObject("imgNum5.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgNum5.TransparentColor = System.Drawing.Color.Transparent
        '
        'imgNum2
        '
        Me.imgNum2.ColorDepth = System.Windows.Forms.ColorDepth.Depth16Bit
        Me.imgNum2.ImageSize = New System.Drawing.Size(8, 17)
        Me.imgNum2.ImageStream = CType(resources.GetObject("imgNum2.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgNum2.TransparentColor = System.Drawing.Color.Transparent
        '
        'imgNum1
        '
        Me.imgNum1.ColorDepth = System.Windows.Forms.ColorDepth.Depth16Bit
        Me.imgNum1.ImageSize = New System.Drawing.Size(10, 24)
        Me.imgNum1.ImageStream = CType(resources.GetObject("imgNum1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgNum1.TransparentColor = System.Drawing.Color.Transparent
        '
        'imgFaceIcon
        '
        Me.imgFaceIcon.ColorDepth = System.Windows.Forms.ColorDepth.Depth16Bit
        Me.imgFaceIcon.ImageSize = New System.Drawing.Size(15, 15)
        Me.imgFaceIcon.ImageStream = CType(resources.GetObject("imgFaceIcon.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgFaceIcon.TransparentColor = System.Drawing.Color.Transparent
        '
        'imgBar
        '
        Me.imgBar.ColorDepth = System.Windows.Forms.ColorDepth.Depth16Bit
        Me.imgBar.ImageSize = New System.Drawing.Size(6, 11)
        Me.imgBar.ImageStream = CType(resources.GetObject("imgBar.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgBar.TransparentColor = System.Drawing.Color.Transparent
        '
        'imgBarLeft
        '
        Me.imgBarLeft.ColorDepth = System.Windows.Forms.ColorDepth.Depth16Bit
        Me.imgBarLeft.ImageSize = New System.Drawing.Size(10, 21)
        Me.imgBarLeft.ImageStream = CType(resources.GetObject("imgBarLeft.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgBarLeft.TransparentColor = System.Drawing.Color.Transparent
        '
        'imgBarRight
        '
        Me.imgBarRight.ColorDepth = System.Windows.Forms.ColorDepth.Depth16Bit
        Me.imgBarRight.ImageSize = New System.Drawing.Size(37, 21)
        Me.imgBarRight.ImageStream = CType(resources.GetObject("imgBarRight.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgBarRight.TransparentColor = System.Drawing.Color.Transparent
        '
        'imgEventMark
        '
        Me.imgEventMark.ColorDepth = System.Windows.Forms.ColorDepth.Depth16Bit
        Me.imgEventMark.ImageSize = New System.Drawing.Size(10, 10)
        Me.imgEventMark.ImageStream = CType(resources.GetObject("imgEventMark.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgEventMark.TransparentColor = System.Drawing.Color.Transparent
        '
        'Timer1
        '
        Me.Timer1.Interval = 10
        '
        'titleNp2
        '
        Me.titleNp2.Image = CType(resources.GetObject("titleNp2.Image"), System.Drawing.Image)
        Me.titleNp2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.titleNp2.Location = New System.Drawing.Point(48, 0)
        Me.titleNp2.Name = "titleNp2"
        Me.titleNp2.Size = New System.Drawing.Size(104, 25)
        Me.titleNp2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.titleNp2.TabIndex = 24
        Me.titleNp2.TabStop = False
        Me.titleNp2.Visible = False
        '
        'frmGraphNP
        '
        Me.AutoScale = False
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(744, 433)
        Me.Controls.Add(Me.titleNp2)
        Me.Controls.Add(Me.panelGraph)
        Me.Controls.Add(Me.lblMessage)
        Me.Controls.Add(Me.lblRangeName)
        Me.Controls.Add(Me.btnMostRecent)
        Me.Controls.Add(Me.btnNext)
        Me.Controls.Add(Me.btnPre)
        Me.Controls.Add(Me.btnRange5)
        Me.Controls.Add(Me.btnRange4)
        Me.Controls.Add(Me.btnRange3)
        Me.Controls.Add(Me.btnRange2)
        Me.Controls.Add(Me.btnRange1)
        Me.Controls.Add(Me.PictureBox4)
        Me.Controls.Add(Me.titleNp1)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.pboxTop)
        Me.Controls.Add(Me.panelDaily)
        Me.Controls.Add(Me.panelWeekly)
        Me.Controls.Add(Me.panelTotal)
        Me.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmGraphNP"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "frmGraphNP"
        Me.panelDaily.ResumeLayout(False)
        Me.panelWeekly.ResumeLayout(False)
        Me.panelGraph.ResumeLayout(False)
        Me.panelTotal.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
