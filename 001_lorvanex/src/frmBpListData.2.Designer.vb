Partial Public Class frmBpListData
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmBpListData))
        Me.lblListName = New System.Windows.Forms.Label
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.bpDataList = New lorvanex.DataGridEx
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.PictureBox4 = New System.Windows.Forms.PictureBox
        Me.lblMeAlert = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtComment = New System.Windows.Forms.RichTextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.btnClose = New System.Windows.Forms.ImageList(Me.components)
        Me.PanelList = New System.Windows.Forms.Panel
        Me.lbl_List_PLS_A_Dev = New System.Windows.Forms.Label
        Me.lbl_List_PLS_E_Dev = New System.Windows.Forms.Label
        Me.lbl_List_PLS_D_Dev = New System.Windows.Forms.Label
        Me.lbl_List_PLS_M_Dev = New System.Windows.Forms.Label
        Me.lbl_List_PLS_A_Avg = New System.Windows.Forms.Label
        Me.lbl_List_PLS_E_Avg = New System.Windows.Forms.Label
        Me.lbl_List_PLS_D_Avg = New System.Windows.Forms.Label
        Me.lbl_List_PLS_M_Avg = New System.Windows.Forms.Label
        Me.lbl_List_DIA_A_Dev = New System.Windows.Forms.Label
        Me.lbl_List_DIA_E_Dev = New System.Windows.Forms.Label
        Me.lbl_List_DIA_D_Dev = New System.Windows.Forms.Label
        Me.lbl_List_DIA_M_Dev = New System.Windows.Forms.Label
        Me.lbl_List_DIA_A_Avg = New System.Windows.Forms.Label
        Me.lbl_List_DIA_E_Avg = New System.Windows.Forms.Label
        Me.lbl_List_DIA_D_Avg = New System.Windows.Forms.Label
        Me.lbl_List_DIA_M_Avg = New System.Windows.Forms.Label
        Me.lbl_List_DIA_A_Min = New System.Windows.Forms.Label
        Me.lbl_List_DIA_E_Min = New System.Windows.Forms.Label
        Me.lbl_List_DIA_D_Min = New System.Windows.Forms.Label
        Me.lbl_List_DIA_M_Min = New System.Windows.Forms.Label
        Me.lbl_List_DIA_A_Max = New System.Windows.Forms.Label
        Me.lbl_List_DIA_E_Max = New System.Windows.Forms.Label
        Me.lbl_List_DIA_D_Max = New System.Windows.Forms.Label
        Me.lbl_List_DIA_M_Max = New System.Windows.Forms.Label
        Me.lbl_List_SYS_A_Dev = New System.Windows.Forms.Label
        Me.lbl_List_SYS_E_Dev = New System.Windows.Forms.Label
        Me.lbl_List_SYS_D_Dev = New System.Windows.Forms.Label
        Me.lbl_List_SYS_M_Dev = New System.Windows.Forms.Label
        Me.lbl_List_SYS_A_Avg = New System.Windows.Forms.Label
        Me.lbl_List_SYS_E_Avg = New System.Windows.Forms.Label
        Me.lbl_List_SYS_D_Avg = New System.Windows.Forms.Label
        Me.lbl_List_SYS_M_Avg = New System.Windows.Forms.Label
        Me.lbl_List_SYS_A_Min = New System.Windows.Forms.Label
        Me.lbl_List_SYS_E_Min = New System.Windows.Forms.Label
        Me.lbl_List_SYS_E_Max = New System.Windows.Forms.Label
        Me.lbl_List_SYS_D_Min = New System.Windows.Forms.Label
        Me.lbl_List_SYS_D_Max = New System.Windows.Forms.Label
        Me.lbl_List_SYS_M_Min = New System.Windows.Forms.Label
        Me.lbl_List_SYS_M_Max = New System.Windows.Forms.Label
        Me.lbl_List_PLS_Dev_Title = New System.Windows.Forms.Label
        Me.lbl_List_PLS_Avg_Title = New System.Windows.Forms.Label
        Me.lbl_List_DIA_Dev_Title = New System.Windows.Forms.Label
        Me.lbl_List_DIA_Avg_Title = New System.Windows.Forms.Label
        Me.lbl_List_DIA_Min_Title = New System.Windows.Forms.Label
        Me.lbl_List_DIA_Max_Title = New System.Windows.Forms.Label
        Me.lbl_List_PLS_Title = New System.Windows.Forms.Label
        Me.lbl_List_DIA_Title = New System.Windows.Forms.Label
        Me.lbl_List_SYS_Dev_Title = New System.Windows.Forms.Label
        Me.lbl_List_SYS_Avg_Title = New System.Windows.Forms.Label
        Me.lbl_List_SYS_Min_Title = New System.Windows.Forms.Label
        Me.lbl_List_SYS_Max_Title = New System.Windows.Forms.Label
        Me.lbl_List_A_Title = New System.Windows.Forms.Label
        Me.lbl_List_E_Title = New System.Windows.Forms.Label
        Me.lbl_List_D_Title = New System.Windows.Forms.Label
        Me.lbl_List_M_Title = New System.Windows.Forms.Label
        Me.lbl_List_SYS_Title = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.lbl_List_SYS_A_Max = New System.Windows.Forms.Label
        Me.lblSave = New System.Windows.Forms.Label
        Me.btnsave = New System.Windows.Forms.ImageList(Me.components)
        CType(Me.bpDataList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelList.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblListName
        '
        Me.lblListName.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblListName.Location = New System.Drawing.Point(44, 45)
        Me.lblListName.Name = "lblListName"
        Me.lblListName.Size = New System.Drawing.Size(585, 18)
        Me.lblListName.TabIndex = 9
        Me.lblListName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(20, 45)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(20, 19)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox3.TabIndex = 8
        Me.PictureBox3.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.BackgroundImage = CType(resources.GetObject("PictureBox2.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(20, 33)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(621, 4)
        Me.PictureBox2.TabIndex = 7
        Me.PictureBox2.TabStop = False
        '
        'bpDataList
        '
        Me.bpDataList.CaptionVisible = False
        Me.bpDataList.DataMember = ""
        Me.bpDataList.HeaderBackColor = System.Drawing.SystemColors.ActiveCaption
        Me.bpDataList.HeaderForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.bpDataList.Location = New System.Drawing.Point(16, 67)
        Me.bpDataList.Name = "bpDataList"
        Me.bpDataList.PreferredColumnWidth = 111
        Me.bpDataList.Size = New System.Drawing.Size(625, 186)
        Me.bpDataList.TabIndex = 20
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(20, 11)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(146, 22)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 5
        Me.PictureBox1.TabStop = False
        '
        'PictureBox4
        '
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(16, 268)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(20, 19)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox4.TabIndex = 10
        Me.PictureBox4.TabStop = False
        '
        'lblMeAlert
        '
        Me.lblMeAlert.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMeAlert.ForeColor = System.Drawing.Color.Red
        Me.lblMeAlert.Location = New System.Drawing.Point(265, 268)
        Me.lblMeAlert.Name = "lblMeAlert"
        Me.lblMeAlert.Size = New System.Drawing.Size(376, 18)
        Me.lblMeAlert.TabIndex = 11
        Me.lblMeAlert.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(40, 268)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(88, 18)
        Me.Label1.TabIndex = 12
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtComment
        '
        Me.txtComment.Location = New System.Drawing.Point(16, 288)
        Me.txtComment.MaxLength = 65535
        Me.txtComment.Name = "txtComment"
        Me.txtComment.Size = New System.Drawing.Size(625, 141)
        Me.txtComment.TabIndex = 13
        Me.txtComment.Text = ""
        '
        'Label2
        '
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label2.ImageIndex = 0
        Me.Label2.ImageList = Me.btnClose
        Me.Label2.Location = New System.Drawing.Point(285, 442)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(46, 24)
        Me.Label2.TabIndex = 14
        '
        'btnClose
        '
        Me.btnClose.ColorDepth = System.Windows.Forms.ColorDepth.Depth24Bit
        Me.btnClose.ImageSize = New System.Drawing.Size(46, 26)
        Me.btnClose.ImageStream = CType(resources.GetObject("btnClose.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.btnClose.TransparentColor = System.Drawing.Color.Transparent
        '
        'PanelList
        '
        Me.PanelList.Controls.Add(Me.lbl_List_PLS_A_Dev)
        Me.PanelList.Controls.Add(Me.lbl_List_PLS_E_Dev)
        Me.PanelList.Controls.Add(Me.lbl_List_PLS_D_Dev)
        Me.PanelList.Controls.Add(Me.lbl_List_PLS_M_Dev)
        Me.PanelList.Controls.Add(Me.lbl_List_PLS_A_Avg)
        Me.PanelList.Controls.Add(Me.lbl_List_PLS_E_Avg)
        Me.PanelList.Controls.Add(Me.lbl_List_PLS_D_Avg)
        Me.PanelList.Controls.Add(Me.lbl_List_PLS_M_Avg)
        Me.PanelList.Controls.Add(Me.lbl_List_DIA_A_Dev)
        Me.PanelList.Controls.Add(Me.lbl_List_DIA_E_Dev)
        Me.PanelList.Controls.Add(Me.lbl_List_DIA_D_Dev)
        Me.PanelList.Controls.Add(Me.lbl_List_DIA_M_Dev)
        Me.PanelList.Controls.Add(Me.lbl_List_DIA_A_Avg)
        Me.PanelList.Controls.Add(Me.lbl_List_DIA_E_Avg)
        Me.PanelList.Controls.Add(Me.lbl_List_DIA_D_Avg)
        Me.PanelList.Controls.Add(Me.lbl_List_DIA_M_Avg)
        Me.PanelList.Controls.Add(Me.lbl_List_DIA_A_Min)
        Me.PanelList.Controls.Add(Me.lbl_List_DIA_E_Min)
        Me.PanelList.Controls.Add(Me.lbl_List_DIA_D_Min)
        Me.PanelList.Controls.Add(Me.lbl_List_DIA_M_Min)
        Me.PanelList.Controls.Add(Me.lbl_List_DIA_A_Max)
        Me.PanelList.Controls.Add(Me.lbl_List_DIA_E_Max)
        Me.PanelList.Controls.Add(Me.lbl_List_DIA_D_Max)
        Me.PanelList.Controls.Add(Me.lbl_List_DIA_M_Max)
        Me.PanelList.Controls.Add(Me.lbl_List_SYS_A_Dev)
        Me.PanelList.Controls.Add(Me.lbl_List_SYS_E_Dev)
        Me.PanelList.Controls.Add(Me.lbl_List_SYS_D_Dev)
        Me.PanelList.Controls.Add(Me.lbl_List_SYS_M_Dev)
        Me.PanelList.Controls.Add(Me.lbl_List_SYS_A_Avg)
        Me.PanelList.Controls.Add(Me.lbl_List_SYS_E_Avg)
        Me.PanelList.Controls.Add(Me.lbl_List_SYS_D_Avg)
        Me.PanelList.Controls.Add(Me.lbl_List_SYS_M_Avg)
        Me.PanelList.Controls.Add(Me.lbl_List_SYS_A_Min)
        Me.PanelList.Controls.Add(Me.lbl_List_SYS_E_Min)
        Me.PanelList.Controls.Add(Me.lbl_List_SYS_E_Max)
        Me.PanelList.Controls.Add(Me.lbl_List_SYS_D_Min)
        Me.PanelList.Controls.Add(Me.lbl_List_SYS_D_Max)
        Me.PanelList.Controls.Add(Me.lbl_List_SYS_M_Min)
        Me.PanelList.Controls.Add(Me.lbl_List_SYS_M_Max)
        Me.PanelList.Controls.Add(Me.lbl_List_PLS_Dev_Title)
        Me.PanelList.Controls.Add(Me.lbl_List_PLS_Avg_Title)
        Me.PanelList.Controls.Add(Me.lbl_List_DIA_Dev_Title)
        Me.PanelList.Controls.Add(Me.lbl_List_DIA_Avg_Title)
        Me.PanelList.Controls.Add(Me.lbl_List_DIA_Min_Title)
        Me.PanelList.Controls.Add(Me.lbl_List_DIA_Max_Title)
        Me.PanelList.Controls.Add(Me.lbl_List_PLS_Title)
        Me.PanelList.Controls.Add(Me.lbl_List_DIA_Title)
        Me.PanelList.Controls.Add(Me.lbl_List_SYS_Dev_Title)
        Me.PanelList.Controls.Add(Me.lbl_List_SYS_Avg_Title)
        Me.PanelList.Controls.Add(Me.lbl_List_SYS_Min_Title)
        Me.PanelList.Controls.Add(Me.lbl_List_SYS_Max_Title)
        Me.PanelList.Controls.Add(Me.lbl_List_A_Title)
        Me.PanelList.Controls.Add(Me.lbl_List_E_Title)
        Me.PanelList.Controls.Add(Me.lbl_List_D_Title)
        Me.PanelList.Controls.Add(Me.lbl_List_M_Title)
        Me.PanelList.Controls.Add(Me.lbl_List_SYS_Title)
        Me.PanelList.Controls.Add(Me.Label3)
        Me.PanelList.Controls.Add(Me.lbl_List_SYS_A_Max)
        Me.PanelList.Location = New System.Drawing.Point(16, 286)
        Me.PanelList.Name = "PanelList"
        Me.PanelList.Size = New System.Drawing.Size(625, 141)
        Me.PanelList.TabIndex = 15
        '
        'lbl_List_PLS_A_Dev
        '
        Me.lbl_List_PLS_A_Dev.BackColor = System.Drawing.Color.MistyRose
        Me.lbl_List_PLS_A_Dev.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_List_PLS_A_Dev.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_List_PLS_A_Dev.ForeColor = System.Drawing.Color.Black
        Me.lbl_List_PLS_A_Dev.Location = New System.Drawing.Point(550, 116)
        Me.lbl_List_PLS_A_Dev.Name = "lbl_List_PLS_A_Dev"
        Me.lbl_List_PLS_A_Dev.Size = New System.Drawing.Size(70, 20)
        Me.lbl_List_PLS_A_Dev.TabIndex = 57
        Me.lbl_List_PLS_A_Dev.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_List_PLS_E_Dev
        '
        Me.lbl_List_PLS_E_Dev.BackColor = System.Drawing.Color.FloralWhite
        Me.lbl_List_PLS_E_Dev.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_List_PLS_E_Dev.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_List_PLS_E_Dev.ForeColor = System.Drawing.Color.Black
        Me.lbl_List_PLS_E_Dev.Location = New System.Drawing.Point(550, 97)
        Me.lbl_List_PLS_E_Dev.Name = "lbl_List_PLS_E_Dev"
        Me.lbl_List_PLS_E_Dev.Size = New System.Drawing.Size(70, 20)
        Me.lbl_List_PLS_E_Dev.TabIndex = 56
        Me.lbl_List_PLS_E_Dev.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_List_PLS_D_Dev
        '
        Me.lbl_List_PLS_D_Dev.BackColor = System.Drawing.Color.White
        Me.lbl_List_PLS_D_Dev.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_List_PLS_D_Dev.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_List_PLS_D_Dev.ForeColor = System.Drawing.Color.Black
        Me.lbl_List_PLS_D_Dev.Location = New System.Drawing.Point(550, 77)
        Me.lbl_List_PLS_D_Dev.Name = "lbl_List_PLS_D_Dev"
        Me.lbl_List_PLS_D_Dev.Size = New System.Drawing.Size(70, 20)
        Me.lbl_List_PLS_D_Dev.TabIndex = 55
        Me.lbl_List_PLS_D_Dev.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_List_PLS_M_Dev
        '
        Me.lbl_List_PLS_M_Dev.BackColor = System.Drawing.Color.FloralWhite
        Me.lbl_List_PLS_M_Dev.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_List_PLS_M_Dev.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_List_PLS_M_Dev.ForeColor = System.Drawing.Color.Black
        Me.lbl_List_PLS_M_Dev.Location = New System.Drawing.Point(550, 58)
        Me.lbl_List_PLS_M_Dev.Name = "lbl_List_PLS_M_Dev"
        Me.lbl_List_PLS_M_Dev.Size = New System.Drawing.Size(70, 20)
        Me.lbl_List_PLS_M_Dev.TabIndex = 54
        Me.lbl_List_PLS_M_Dev.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_List_PLS_A_Avg
        '
        Me.lbl_List_PLS_A_Avg.BackColor = System.Drawing.Color.MistyRose
        Me.lbl_List_PLS_A_Avg.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_List_PLS_A_Avg.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_List_PLS_A_Avg.ForeColor = System.Drawing.Color.Black
        Me.lbl_List_PLS_A_Avg.Location = New System.Drawing.Point(491, 116)
        Me.lbl_List_PLS_A_Avg.Name = "lbl_List_PLS_A_Avg"
        Me.lbl_List_PLS_A_Avg.Size = New System.Drawing.Size(60, 20)
        Me.lbl_List_PLS_A_Avg.TabIndex = 53
        Me.lbl_List_PLS_A_Avg.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_List_PLS_E_Avg
        '
        Me.lbl_List_PLS_E_Avg.BackColor = System.Drawing.Color.FloralWhite
        Me.lbl_List_PLS_E_Avg.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_List_PLS_E_Avg.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_List_PLS_E_Avg.ForeColor = System.Drawing.Color.Black
        Me.lbl_List_PLS_E_Avg.Location = New System.Drawing.Point(491, 97)
        Me.lbl_List_PLS_E_Avg.Name = "lbl_List_PLS_E_Avg"
        Me.lbl_List_PLS_E_Avg.Size = New System.Drawing.Size(60, 20)
        Me.lbl_List_PLS_E_Avg.TabIndex = 52
        Me.lbl_List_PLS_E_Avg.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_List_PLS_D_Avg
        '
        Me.lbl_List_PLS_D_Avg.BackColor = System.Drawing.Color.White
        Me.lbl_List_PLS_D_Avg.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_List_PLS_D_Avg.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_List_PLS_D_Avg.ForeColor = System.Drawing.Color.Black
        Me.lbl_List_PLS_D_Avg.Location = New System.Drawing.Point(491, 77)
        Me.lbl_List_PLS_D_Avg.Name = "lbl_List_PLS_D_Avg"
        Me.lbl_List_PLS_D_Avg.Size = New System.Drawing.Size(60, 20)
        Me.lbl_List_PLS_D_Avg.TabIndex = 51
        Me.lbl_List_PLS_D_Avg.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_List_PLS_M_Avg
        '
        Me.lbl_List_PLS_M_Avg.BackColor = System.Drawing.Color.FloralWhite
        Me.lbl_List_PLS_M_Avg.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_List_PLS_M_Avg.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_List_PLS_M_Avg.ForeColor = System.Drawing.Color.Black
        Me.lbl_List_PLS_M_Avg.Location = New System.Drawing.Point(491, 58)
        Me.lbl_List_PLS_M_Avg.Name = "lbl_List_PLS_M_Avg"
        Me.lbl_List_PLS_M_Avg.Size = New System.Drawing.Size(60, 20)
        Me.lbl_List_PLS_M_Avg.TabIndex = 50
        Me.lbl_List_PLS_M_Avg.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_List_DIA_A_Dev
        '
        Me.lbl_List_DIA_A_Dev.BackColor = System.Drawing.Color.MistyRose
        Me.lbl_List_DIA_A_Dev.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_List_DIA_A_Dev.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_List_DIA_A_Dev.ForeColor = System.Drawing.Color.Black
        Me.lbl_List_DIA_A_Dev.Location = New System.Drawing.Point(422, 116)
        Me.lbl_List_DIA_A_Dev.Name = "lbl_List_DIA_A_Dev"
        Me.lbl_List_DIA_A_Dev.Size = New System.Drawing.Size(70, 20)
        Me.lbl_List_DIA_A_Dev.TabIndex = 49
        Me.lbl_List_DIA_A_Dev.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_List_DIA_E_Dev
        '
        Me.lbl_List_DIA_E_Dev.BackColor = System.Drawing.Color.FloralWhite
        Me.lbl_List_DIA_E_Dev.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_List_DIA_E_Dev.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_List_DIA_E_Dev.ForeColor = System.Drawing.Color.Black
        Me.lbl_List_DIA_E_Dev.Location = New System.Drawing.Point(422, 97)
        Me.lbl_List_DIA_E_Dev.Name = "lbl_List_DIA_E_Dev"
        Me.lbl_List_DIA_E_Dev.Size = New System.Drawing.Size(70, 20)
        Me.lbl_List_DIA_E_Dev.TabIndex = 48
        Me.lbl_List_DIA_E_Dev.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_List_DIA_D_Dev
        '
        Me.lbl_List_DIA_D_Dev.BackColor = System.Drawing.Color.White
        Me.lbl_List_DIA_D_Dev.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_List_DIA_D_Dev.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_List_DIA_D_Dev.ForeColor = System.Drawing.Color.Black
        Me.lbl_List_DIA_D_Dev.Location = New System.Drawing.Point(422, 77)
        Me.lbl_List_DIA_D_Dev.Name = "lbl_List_DIA_D_Dev"
        Me.lbl_List_DIA_D_Dev.Size = New System.Drawing.Size(70, 20)
        Me.lbl_List_DIA_D_Dev.TabIndex = 47
        Me.lbl_List_DIA_D_Dev.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_List_DIA_M_Dev
        '
        Me.lbl_List_DIA_M_Dev.BackColor = System.Drawing.Color.FloralWhite
        Me.lbl_List_DIA_M_Dev.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_List_DIA_M_Dev.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_List_DIA_M_Dev.ForeColor = System.Drawing.Color.Black
        Me.lbl_List_DIA_M_Dev.Location = New System.Drawing.Point(422, 58)
        Me.lbl_List_DIA_M_Dev.Name = "lbl_List_DIA_M_Dev"
        Me.lbl_List_DIA_M_Dev.Size = New System.Drawing.Size(70, 20)
        Me.lbl_List_DIA_M_Dev.TabIndex = 46
        Me.lbl_List_DIA_M_Dev.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_List_DIA_A_Avg
        '
        Me.lbl_List_DIA_A_Avg.BackColor = System.Drawing.Color.MistyRose
        Me.lbl_List_DIA_A_Avg.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_List_DIA_A_Avg.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_List_DIA_A_Avg.ForeColor = System.Drawing.Color.Black
        Me.lbl_List_DIA_A_Avg.Location = New System.Drawing.Point(363, 116)
        Me.lbl_List_DIA_A_Avg.Name = "lbl_List_DIA_A_Avg"
        Me.lbl_List_DIA_A_Avg.Size = New System.Drawing.Size(60, 20)
        Me.lbl_List_DIA_A_Avg.TabIndex = 45
        Me.lbl_List_DIA_A_Avg.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_List_DIA_E_Avg
        '
        Me.lbl_List_DIA_E_Avg.BackColor = System.Drawing.Color.FloralWhite
        Me.lbl_List_DIA_E_Avg.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_List_DIA_E_Avg.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_List_DIA_E_Avg.ForeColor = System.Drawing.Color.Black
        Me.lbl_List_DIA_E_Avg.Location = New System.Drawing.Point(363, 97)
        Me.lbl_List_DIA_E_Avg.Name = "lbl_List_DIA_E_Avg"
        Me.lbl_List_DIA_E_Avg.Size = New System.Drawing.Size(60, 20)
        Me.lbl_List_DIA_E_Avg.TabIndex = 44
        Me.lbl_List_DIA_E_Avg.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_List_DIA_D_Avg
        '
        Me.lbl_List_DIA_D_Avg.BackColor = System.Drawing.Color.White
        Me.lbl_List_DIA_D_Avg.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_List_DIA_D_Avg.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_List_DIA_D_Avg.ForeColor = System.Drawing.Color.Black
        Me.lbl_List_DIA_D_Avg.Location = New System.Drawing.Point(363, 77)
        Me.lbl_List_DIA_D_Avg.Name = "lbl_List_DIA_D_Avg"
        Me.lbl_List_DIA_D_Avg.Size = New System.Drawing.Size(60, 20)
        Me.lbl_List_DIA_D_Avg.TabIndex = 43
        Me.lbl_List_DIA_D_Avg.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_List_DIA_M_Avg
        '
        Me.lbl_List_DIA_M_Avg.BackColor = System.Drawing.Color.FloralWhite
        Me.lbl_List_DIA_M_Avg.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_List_DIA_M_Avg.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_List_DIA_M_Avg.ForeColor = System.Drawing.Color.Black
        Me.lbl_List_DIA_M_Avg.Location = New System.Drawing.Point(363, 58)
        Me.lbl_List_DIA_M_Avg.Name = "lbl_List_DIA_M_Avg"
        Me.lbl_List_DIA_M_Avg.Size = New System.Drawing.Size(60, 20)
        Me.lbl_List_DIA_M_Avg.TabIndex = 42
        Me.lbl_List_DIA_M_Avg.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_List_DIA_A_Min
        '
        Me.lbl_List_DIA_A_Min.BackColor = System.Drawing.Color.MistyRose
        Me.lbl_List_DIA_A_Min.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_List_DIA_A_Min.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_List_DIA_A_Min.ForeColor = System.Drawing.Color.Black
        Me.lbl_List_DIA_A_Min.Location = New System.Drawing.Point(322, 116)
        Me.lbl_List_DIA_A_Min.Name = "lbl_List_DIA_A_Min"
        Me.lbl_List_DIA_A_Min.Size = New System.Drawing.Size(42, 20)
        Me.lbl_List_DIA_A_Min.TabIndex = 41
        Me.lbl_List_DIA_A_Min.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_List_DIA_E_Min
        '
        Me.lbl_List_DIA_E_Min.BackColor = System.Drawing.Color.FloralWhite
        Me.lbl_List_DIA_E_Min.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_List_DIA_E_Min.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_List_DIA_E_Min.ForeColor = System.Drawing.Color.Black
        Me.lbl_List_DIA_E_Min.Location = New System.Drawing.Point(322, 97)
        Me.lbl_List_DIA_E_Min.Name = "lbl_List_DIA_E_Min"
        Me.lbl_List_DIA_E_Min.Size = New System.Drawing.Size(42, 20)
        Me.lbl_List_DIA_E_Min.TabIndex = 40
        Me.lbl_List_DIA_E_Min.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_List_DIA_D_Min
        '
        Me.lbl_List_DIA_D_Min.BackColor = System.Drawing.Color.White
        Me.lbl_List_DIA_D_Min.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_List_DIA_D_Min.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_List_DIA_D_Min.ForeColor = System.Drawing.Color.Black
        Me.lbl_List_DIA_D_Min.Location = New System.Drawing.Point(322, 77)
        Me.lbl_List_DIA_D_Min.Name = "lbl_List_DIA_D_Min"
        Me.lbl_List_DIA_D_Min.Size = New System.Drawing.Size(42, 20)
        Me.lbl_List_DIA_D_Min.TabIndex = 39
        Me.lbl_List_DIA_D_Min.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_List_DIA_M_Min
        '
        Me.lbl_List_DIA_M_Min.BackColor = System.Drawing.Color.FloralWhite
        Me.lbl_List_DIA_M_Min.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_List_DIA_M_Min.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_List_DIA_M_Min.ForeColor = System.Drawing.Color.Black
        Me.lbl_List_DIA_M_Min.Location = New System.Drawing.Point(322, 58)
        Me.lbl_List_DIA_M_Min.Name = "lbl_List_DIA_M_Min"
        Me.lbl_List_DIA_M_Min.Size = New System.Drawing.Size(42, 20)
        Me.lbl_List_DIA_M_Min.TabIndex = 38
        Me.lbl_List_DIA_M_Min.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_List_DIA_A_Max
        '
        Me.lbl_List_DIA_A_Max.BackColor = System.Drawing.Color.MistyRose
        Me.lbl_List_DIA_A_Max.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_List_DIA_A_Max.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_List_DIA_A_Max.ForeColor = System.Drawing.Color.Black
        Me.lbl_List_DIA_A_Max.Location = New System.Drawing.Point(281, 116)
        Me.lbl_List_DIA_A_Max.Name = "lbl_List_DIA_A_Max"
        Me.lbl_List_DIA_A_Max.Size = New System.Drawing.Size(42, 20)
        Me.lbl_List_DIA_A_Max.TabIndex = 37
        Me.lbl_List_DIA_A_Max.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_List_DIA_E_Max
        '
        Me.lbl_List_DIA_E_Max.BackColor = System.Drawing.Color.FloralWhite
        Me.lbl_List_DIA_E_Max.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_List_DIA_E_Max.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_List_DIA_E_Max.ForeColor = System.Drawing.Color.Black
        Me.lbl_List_DIA_E_Max.Location = New System.Drawing.Point(281, 97)
        Me.lbl_List_DIA_E_Max.Name = "lbl_List_DIA_E_Max"
        Me.lbl_List_DIA_E_Max.Size = New System.Drawing.Size(42, 20)
        Me.lbl_List_DIA_E_Max.TabIndex = 36
        Me.lbl_List_DIA_E_Max.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_List_DIA_D_Max
        '
        Me.lbl_List_DIA_D_Max.BackColor = System.Drawing.Color.White
        Me.lbl_List_DIA_D_Max.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_List_DIA_D_Max.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_List_DIA_D_Max.ForeColor = System.Drawing.Color.Black
        Me.lbl_List_DIA_D_Max.Location = New System.Drawing.Point(281, 77)
        Me.lbl_List_DIA_D_Max.Name = "lbl_List_DIA_D_Max"
        Me.lbl_List_DIA_D_Max.Size = New System.Drawing.Size(42, 20)
        Me.lbl_List_DIA_D_Max.TabIndex = 35
        Me.lbl_List_DIA_D_Max.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_List_DIA_M_Max
        '
        Me.lbl_List_DIA_M_Max.BackColor = System.Drawing.Color.FloralWhite
        Me.lbl_List_DIA_M_Max.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_List_DIA_M_Max.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_List_DIA_M_Max.ForeColor = System.Drawing.Color.Black
        Me.lbl_List_DIA_M_Max.Location = New System.Drawing.Point(281, 58)
        Me.lbl_List_DIA_M_Max.Name = "lbl_List_DIA_M_Max"
        Me.lbl_List_DIA_M_Max.Size = New System.Drawing.Size(42, 20)
        Me.lbl_List_DIA_M_Max.TabIndex = 34
        Me.lbl_List_DIA_M_Max.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_List_SYS_A_Dev
        '
        Me.lbl_List_SYS_A_Dev.BackColor = System.Drawing.Color.MistyRose
        Me.lbl_List_SYS_A_Dev.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_List_SYS_A_Dev.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_List_SYS_A_Dev.ForeColor = System.Drawing.Color.Black
        Me.lbl_List_SYS_A_Dev.Location = New System.Drawing.Point(212, 116)
        Me.lbl_List_SYS_A_Dev.Name = "lbl_List_SYS_A_Dev"
        Me.lbl_List_SYS_A_Dev.Size = New System.Drawing.Size(70, 20)
        Me.lbl_List_SYS_A_Dev.TabIndex = 33
        Me.lbl_List_SYS_A_Dev.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_List_SYS_E_Dev
        '
        Me.lbl_List_SYS_E_Dev.BackColor = System.Drawing.Color.FloralWhite
        Me.lbl_List_SYS_E_Dev.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_List_SYS_E_Dev.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_List_SYS_E_Dev.ForeColor = System.Drawing.Color.Black
        Me.lbl_List_SYS_E_Dev.Location = New System.Drawing.Point(212, 97)
        Me.lbl_List_SYS_E_Dev.Name = "lbl_List_SYS_E_Dev"
        Me.lbl_List_SYS_E_Dev.Size = New System.Drawing.Size(70, 20)
        Me.lbl_List_SYS_E_Dev.TabIndex = 32
        Me.lbl_List_SYS_E_Dev.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_List_SYS_D_Dev
        '
        Me.lbl_List_SYS_D_Dev.BackColor = System.Drawing.Color.White
        Me.lbl_List_SYS_D_Dev.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_List_SYS_D_Dev.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_List_SYS_D_Dev.ForeColor = System.Drawing.Color.Black
        Me.lbl_List_SYS_D_Dev.Location = New System.Drawing.Point(212, 77)
        Me.lbl_List_SYS_D_Dev.Name = "lbl_List_SYS_D_Dev"
        Me.lbl_List_SYS_D_Dev.Size = New System.Drawing.Size(70, 20)
        Me.lbl_List_SYS_D_Dev.TabIndex = 31
        Me.lbl_List_SYS_D_Dev.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_List_SYS_M_Dev
        '
        Me.lbl_List_SYS_M_Dev.BackColor = System.Drawing.Color.FloralWhite
        Me.lbl_List_SYS_M_Dev.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_List_SYS_M_Dev.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_List_SYS_M_Dev.ForeColor = System.Drawing.Color.Black
        Me.lbl_List_SYS_M_Dev.Location = New System.Drawing.Point(212, 58)
        Me.lbl_List_SYS_M_Dev.Name = "lbl_List_SYS_M_Dev"
        Me.lbl_List_SYS_M_Dev.Size = New System.Drawing.Size(70, 20)
        Me.lbl_List_SYS_M_Dev.TabIndex = 30
        Me.lbl_List_SYS_M_Dev.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_List_SYS_A_Avg
        '
        Me.lbl_List_SYS_A_Avg.BackColor = System.Drawing.Color.MistyRose
        Me.lbl_List_SYS_A_Avg.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_List_SYS_A_Avg.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_List_SYS_A_Avg.ForeColor = System.Drawing.Color.Black
        Me.lbl_List_SYS_A_Avg.Location = New System.Drawing.Point(153, 116)
        Me.lbl_List_SYS_A_Avg.Name = "lbl_List_SYS_A_Avg"
        Me.lbl_List_SYS_A_Avg.Size = New System.Drawing.Size(60, 20)
        Me.lbl_List_SYS_A_Avg.TabIndex = 29
        Me.lbl_List_SYS_A_Avg.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_List_SYS_E_Avg
        '
        Me.lbl_List_SYS_E_Avg.BackColor = System.Drawing.Color.FloralWhite
        Me.lbl_List_SYS_E_Avg.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_List_SYS_E_Avg.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_List_SYS_E_Avg.ForeColor = System.Drawing.Color.Black
        Me.lbl_List_SYS_E_Avg.Location = New System.Drawing.Point(153, 97)
        Me.lbl_List_SYS_E_Avg.Name = "lbl_List_SYS_E_Avg"
        Me.lbl_List_SYS_E_Avg.Size = New System.Drawing.Size(60, 20)
        Me.lbl_List_SYS_E_Avg.TabIndex = 28
        Me.lbl_List_SYS_E_Avg.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_List_SYS_D_Avg
        '
        Me.lbl_List_SYS_D_Avg.BackColor = System.Drawing.Color.White
        Me.lbl_List_SYS_D_Avg.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_List_SYS_D_Avg.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_List_SYS_D_Avg.ForeColor = System.Drawing.Color.Black
        Me.lbl_List_SYS_D_Avg.Location = New System.Drawing.Point(153, 77)
        Me.lbl_List_SYS_D_Avg.Name = "lbl_List_SYS_D_Avg"
        Me.lbl_List_SYS_D_Avg.Size = New System.Drawing.Size(60, 20)
        Me.lbl_List_SYS_D_Avg.TabIndex = 27
        Me.lbl_List_SYS_D_Avg.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_List_SYS_M_Avg
        '
        Me.lbl_List_SYS_M_Avg.BackColor = System.Drawing.Color.FloralWhite
        Me.lbl_List_SYS_M_Avg.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_List_SYS_M_Avg.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_List_SYS_M_Avg.ForeColor = System.Drawing.Color.Black
        Me.lbl_List_SYS_M_Avg.Location = New System.Drawing.Point(153, 58)
        Me.lbl_List_SYS_M_Avg.Name = "lbl_List_SYS_M_Avg"
        Me.lbl_List_SYS_M_Avg.Size = New System.Drawing.Size(60, 20)
        Me.lbl_List_SYS_M_Avg.TabIndex = 26
        Me.lbl_List_SYS_M_Avg.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_List_SYS_A_Min
        '
        Me.lbl_List_SYS_A_Min.BackColor = System.Drawing.Color.MistyRose
        Me.lbl_List_SYS_A_Min.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_List_SYS_A_Min.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_List_SYS_A_Min.ForeColor = System.Drawing.Color.Black
        Me.lbl_List_SYS_A_Min.Location = New System.Drawing.Point(112, 116)
        Me.lbl_List_SYS_A_Min.Name = "lbl_List_SYS_A_Min"
        Me.lbl_List_SYS_A_Min.Size = New System.Drawing.Size(42, 20)
        Me.lbl_List_SYS_A_Min.TabIndex = 25
        Me.lbl_List_SYS_A_Min.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_List_SYS_E_Min
        '
        Me.lbl_List_SYS_E_Min.BackColor = System.Drawing.Color.FloralWhite
        Me.lbl_List_SYS_E_Min.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_List_SYS_E_Min.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_List_SYS_E_Min.ForeColor = System.Drawing.Color.Black
        Me.lbl_List_SYS_E_Min.Location = New System.Drawing.Point(112, 97)
        Me.lbl_List_SYS_E_Min.Name = "lbl_List_SYS_E_Min"
        Me.lbl_List_SYS_E_Min.Size = New System.Drawing.Size(42, 20)
        Me.lbl_List_SYS_E_Min.TabIndex = 23
        Me.lbl_List_SYS_E_Min.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_List_SYS_E_Max
        '
        Me.lbl_List_SYS_E_Max.BackColor = System.Drawing.Color.FloralWhite
        Me.lbl_List_SYS_E_Max.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_List_SYS_E_Max.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_List_SYS_E_Max.ForeColor = System.Drawing.Color.Black
        Me.lbl_List_SYS_E_Max.Location = New System.Drawing.Point(71, 97)
        Me.lbl_List_SYS_E_Max.Name = "lbl_List_SYS_E_Max"
        Me.lbl_List_SYS_E_Max.Size = New System.Drawing.Size(42, 20)
        Me.lbl_List_SYS_E_Max.TabIndex = 22
        Me.lbl_List_SYS_E_Max.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_List_SYS_D_Min
        '
        Me.lbl_List_SYS_D_Min.BackColor = System.Drawing.Color.White
        Me.lbl_List_SYS_D_Min.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_List_SYS_D_Min.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_List_SYS_D_Min.ForeColor = System.Drawing.Color.Black
        Me.lbl_List_SYS_D_Min.Location = New System.Drawing.Point(112, 77)
        Me.lbl_List_SYS_D_Min.Name = "lbl_List_SYS_D_Min"
        Me.lbl_List_SYS_D_Min.Size = New System.Drawing.Size(42, 20)
        Me.lbl_List_SYS_D_Min.TabIndex = 21
        Me.lbl_List_SYS_D_Min.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_List_SYS_D_Max
        '
        Me.lbl_List_SYS_D_Max.BackColor = System.Drawing.Color.White
        Me.lbl_List_SYS_D_Max.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_List_SYS_D_Max.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_List_SYS_D_Max.ForeColor = System.Drawing.Color.Black
        Me.lbl_List_SYS_D_Max.Location = New System.Drawing.Point(71, 77)
        Me.lbl_List_SYS_D_Max.Name = "lbl_List_SYS_D_Max"
        Me.lbl_List_SYS_D_Max.Size = New System.Drawing.Size(42, 20)
        Me.lbl_List_SYS_D_Max.TabIndex = 20
        Me.lbl_List_SYS_D_Max.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_List_SYS_M_Min
        '
        Me.lbl_List_SYS_M_Min.BackColor = System.Drawing.Color.FloralWhite
        Me.lbl_List_SYS_M_Min.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_List_SYS_M_Min.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_List_SYS_M_Min.ForeColor = System.Drawing.Color.Black
        Me.lbl_List_SYS_M_Min.Location = New System.Drawing.Point(112, 58)
        Me.lbl_List_SYS_M_Min.Name = "lbl_List_SYS_M_Min"
        Me.lbl_List_SYS_M_Min.Size = New System.Drawing.Size(42, 20)
        Me.lbl_List_SYS_M_Min.TabIndex = 19
        Me.lbl_List_SYS_M_Min.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_List_SYS_M_Max
        '
        Me.lbl_List_SYS_M_Max.BackColor = System.Drawing.Color.FloralWhite
        Me.lbl_List_SYS_M_Max.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_List_SYS_M_Max.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_List_SYS_M_Max.ForeColor = System.Drawing.Color.Black
        Me.lbl_List_SYS_M_Max.Location = New System.Drawing.Point(71, 58)
        Me.lbl_List_SYS_M_Max.Name = "lbl_List_SYS_M_Max"
        Me.lbl_List_SYS_M_Max.Size = New System.Drawing.Size(42, 20)
        Me.lbl_List_SYS_M_Max.TabIndex = 18
        Me.lbl_List_SYS_M_Max.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_List_PLS_Dev_Title
        '
        Me.lbl_List_PLS_Dev_Title.BackColor = System.Drawing.Color.RoyalBlue
        Me.lbl_List_PLS_Dev_Title.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_List_PLS_Dev_Title.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_List_PLS_Dev_Title.ForeColor = System.Drawing.Color.White
        Me.lbl_List_PLS_Dev_Title.Location = New System.Drawing.Point(550, 32)
        Me.lbl_List_PLS_Dev_Title.Name = "lbl_List_PLS_Dev_Title"
        Me.lbl_List_PLS_Dev_Title.Size = New System.Drawing.Size(70, 26)
        Me.lbl_List_PLS_Dev_Title.TabIndex = 17
        Me.lbl_List_PLS_Dev_Title.Text = "SD"
        Me.lbl_List_PLS_Dev_Title.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_List_PLS_Avg_Title
        '
        Me.lbl_List_PLS_Avg_Title.BackColor = System.Drawing.Color.RoyalBlue
        Me.lbl_List_PLS_Avg_Title.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_List_PLS_Avg_Title.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_List_PLS_Avg_Title.ForeColor = System.Drawing.Color.White
        Me.lbl_List_PLS_Avg_Title.Location = New System.Drawing.Point(491, 32)
        Me.lbl_List_PLS_Avg_Title.Name = "lbl_List_PLS_Avg_Title"
        Me.lbl_List_PLS_Avg_Title.Size = New System.Drawing.Size(60, 26)
        Me.lbl_List_PLS_Avg_Title.TabIndex = 16
        Me.lbl_List_PLS_Avg_Title.Text = "Avg"
        Me.lbl_List_PLS_Avg_Title.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_List_DIA_Dev_Title
        '
        Me.lbl_List_DIA_Dev_Title.BackColor = System.Drawing.Color.RoyalBlue
        Me.lbl_List_DIA_Dev_Title.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_List_DIA_Dev_Title.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_List_DIA_Dev_Title.ForeColor = System.Drawing.Color.White
        Me.lbl_List_DIA_Dev_Title.Location = New System.Drawing.Point(422, 32)
        Me.lbl_List_DIA_Dev_Title.Name = "lbl_List_DIA_Dev_Title"
        Me.lbl_List_DIA_Dev_Title.Size = New System.Drawing.Size(70, 26)
        Me.lbl_List_DIA_Dev_Title.TabIndex = 15
        Me.lbl_List_DIA_Dev_Title.Text = "SD"
        Me.lbl_List_DIA_Dev_Title.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_List_DIA_Avg_Title
        '
        Me.lbl_List_DIA_Avg_Title.BackColor = System.Drawing.Color.RoyalBlue
        Me.lbl_List_DIA_Avg_Title.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_List_DIA_Avg_Title.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_List_DIA_Avg_Title.ForeColor = System.Drawing.Color.White
        Me.lbl_List_DIA_Avg_Title.Location = New System.Drawing.Point(363, 32)
        Me.lbl_List_DIA_Avg_Title.Name = "lbl_List_DIA_Avg_Title"
        Me.lbl_List_DIA_Avg_Title.Size = New System.Drawing.Size(60, 26)
        Me.lbl_List_DIA_Avg_Title.TabIndex = 14
        Me.lbl_List_DIA_Avg_Title.Text = "Avg"
        Me.lbl_List_DIA_Avg_Title.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_List_DIA_Min_Title
        '
        Me.lbl_List_DIA_Min_Title.BackColor = System.Drawing.Color.RoyalBlue
        Me.lbl_List_DIA_Min_Title.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_List_DIA_Min_Title.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_List_DIA_Min_Title.ForeColor = System.Drawing.Color.White
        Me.lbl_List_DIA_Min_Title.Location = New System.Drawing.Point(322, 32)
        Me.lbl_List_DIA_Min_Title.Name = "lbl_List_DIA_Min_Title"
        Me.lbl_List_DIA_Min_Title.Size = New System.Drawing.Size(42, 26)
        Me.lbl_List_DIA_Min_Title.TabIndex = 13
        Me.lbl_List_DIA_Min_Title.Text = "Min"
        Me.lbl_List_DIA_Min_Title.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_List_DIA_Max_Title
        '
        Me.lbl_List_DIA_Max_Title.BackColor = System.Drawing.Color.RoyalBlue
        Me.lbl_List_DIA_Max_Title.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_List_DIA_Max_Title.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_List_DIA_Max_Title.ForeColor = System.Drawing.Color.White
        Me.lbl_List_DIA_Max_Title.Location = New System.Drawing.Point(281, 32)
        Me.lbl_List_DIA_Max_Title.Name = "lbl_List_DIA_Max_Title"
        Me.lbl_List_DIA_Max_Title.Size = New System.Drawing.Size(42, 26)
        Me.lbl_List_DIA_Max_Title.TabIndex = 12
        Me.lbl_List_DIA_Max_Title.Text = "Max"
        Me.lbl_List_DIA_Max_Title.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_List_PLS_Title
        '
        Me.lbl_List_PLS_Title.BackColor = System.Drawing.Color.RoyalBlue
        Me.lbl_List_PLS_Title.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_List_PLS_Title.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_List_PLS_Title.ForeColor = System.Drawing.Color.White
        Me.lbl_List_PLS_Title.Location = New System.Drawing.Point(491, 4)
        Me.lbl_List_PLS_Title.Name = "lbl_List_PLS_Title"
        Me.lbl_List_PLS_Title.Size = New System.Drawing.Size(129, 29)
        Me.lbl_List_PLS_Title.TabIndex = 11
        Me.lbl_List_PLS_Title.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_List_DIA_Title
        '
        Me.lbl_List_DIA_Title.BackColor = System.Drawing.Color.RoyalBlue
        Me.lbl_List_DIA_Title.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_List_DIA_Title.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_List_DIA_Title.ForeColor = System.Drawing.Color.White
        Me.lbl_List_DIA_Title.Location = New System.Drawing.Point(281, 4)
        Me.lbl_List_DIA_Title.Name = "lbl_List_DIA_Title"
        Me.lbl_List_DIA_Title.Size = New System.Drawing.Size(211, 29)
        Me.lbl_List_DIA_Title.TabIndex = 10
        Me.lbl_List_DIA_Title.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_List_SYS_Dev_Title
        '
        Me.lbl_List_SYS_Dev_Title.BackColor = System.Drawing.Color.RoyalBlue
        Me.lbl_List_SYS_Dev_Title.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_List_SYS_Dev_Title.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_List_SYS_Dev_Title.ForeColor = System.Drawing.Color.White
        Me.lbl_List_SYS_Dev_Title.Location = New System.Drawing.Point(212, 32)
        Me.lbl_List_SYS_Dev_Title.Name = "lbl_List_SYS_Dev_Title"
        Me.lbl_List_SYS_Dev_Title.Size = New System.Drawing.Size(70, 26)
        Me.lbl_List_SYS_Dev_Title.TabIndex = 9
        Me.lbl_List_SYS_Dev_Title.Text = "SD"
        Me.lbl_List_SYS_Dev_Title.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_List_SYS_Avg_Title
        '
        Me.lbl_List_SYS_Avg_Title.BackColor = System.Drawing.Color.RoyalBlue
        Me.lbl_List_SYS_Avg_Title.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_List_SYS_Avg_Title.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_List_SYS_Avg_Title.ForeColor = System.Drawing.Color.White
        Me.lbl_List_SYS_Avg_Title.Location = New System.Drawing.Point(153, 32)
        Me.lbl_List_SYS_Avg_Title.Name = "lbl_List_SYS_Avg_Title"
        Me.lbl_List_SYS_Avg_Title.Size = New System.Drawing.Size(60, 26)
        Me.lbl_List_SYS_Avg_Title.TabIndex = 8
        Me.lbl_List_SYS_Avg_Title.Text = "Avg"
        Me.lbl_List_SYS_Avg_Title.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_List_SYS_Min_Title
        '
        Me.lbl_List_SYS_Min_Title.BackColor = System.Drawing.Color.RoyalBlue
        Me.lbl_List_SYS_Min_Title.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_List_SYS_Min_Title.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_List_SYS_Min_Title.ForeColor = System.Drawing.Color.White
        Me.lbl_List_SYS_Min_Title.Location = New System.Drawing.Point(112, 32)
        Me.lbl_List_SYS_Min_Title.Name = "lbl_List_SYS_Min_Title"
        Me.lbl_List_SYS_Min_Title.Size = New System.Drawing.Size(42, 26)
        Me.lbl_List_SYS_Min_Title.TabIndex = 7
        Me.lbl_List_SYS_Min_Title.Text = "Min"
        Me.lbl_List_SYS_Min_Title.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_List_SYS_Max_Title
        '
        Me.lbl_List_SYS_Max_Title.BackColor = System.Drawing.Color.RoyalBlue
        Me.lbl_List_SYS_Max_Title.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_List_SYS_Max_Title.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_List_SYS_Max_Title.ForeColor = System.Drawing.Color.White
        Me.lbl_List_SYS_Max_Title.Location = New System.Drawing.Point(71, 32)
        Me.lbl_List_SYS_Max_Title.Name = "lbl_List_SYS_Max_Title"
        Me.lbl_List_SYS_Max_Title.Size = New System.Drawing.Size(42, 26)
        Me.lbl_List_SYS_Max_Title.TabIndex = 6
        Me.lbl_List_SYS_Max_Title.Text = "Max"
        Me.lbl_List_SYS_Max_Title.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_List_A_Title
        '
        Me.lbl_List_A_Title.BackColor = System.Drawing.Color.MistyRose
        Me.lbl_List_A_Title.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_List_A_Title.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_List_A_Title.ForeColor = System.Drawing.Color.Black
        Me.lbl_List_A_Title.Location = New System.Drawing.Point(6, 116)
        Me.lbl_List_A_Title.Name = "lbl_List_A_Title"
        Me.lbl_List_A_Title.Size = New System.Drawing.Size(66, 20)
        Me.lbl_List_A_Title.TabIndex = 5
        Me.lbl_List_A_Title.Text = "Total"
        Me.lbl_List_A_Title.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_List_E_Title
        '
        Me.lbl_List_E_Title.BackColor = System.Drawing.Color.FloralWhite
        Me.lbl_List_E_Title.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_List_E_Title.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_List_E_Title.ForeColor = System.Drawing.Color.Black
        Me.lbl_List_E_Title.Location = New System.Drawing.Point(6, 97)
        Me.lbl_List_E_Title.Name = "lbl_List_E_Title"
        Me.lbl_List_E_Title.Size = New System.Drawing.Size(66, 20)
        Me.lbl_List_E_Title.TabIndex = 4
        Me.lbl_List_E_Title.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_List_D_Title
        '
        Me.lbl_List_D_Title.BackColor = System.Drawing.Color.White
        Me.lbl_List_D_Title.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_List_D_Title.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_List_D_Title.ForeColor = System.Drawing.Color.Black
        Me.lbl_List_D_Title.Location = New System.Drawing.Point(6, 77)
        Me.lbl_List_D_Title.Name = "lbl_List_D_Title"
        Me.lbl_List_D_Title.Size = New System.Drawing.Size(66, 20)
        Me.lbl_List_D_Title.TabIndex = 3
        Me.lbl_List_D_Title.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_List_M_Title
        '
        Me.lbl_List_M_Title.BackColor = System.Drawing.Color.FloralWhite
        Me.lbl_List_M_Title.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_List_M_Title.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_List_M_Title.ForeColor = System.Drawing.Color.Black
        Me.lbl_List_M_Title.Location = New System.Drawing.Point(6, 58)
        Me.lbl_List_M_Title.Name = "lbl_List_M_Title"
        Me.lbl_List_M_Title.Size = New System.Drawing.Size(66, 20)
        Me.lbl_List_M_Title.TabIndex = 2
        Me.lbl_List_M_Title.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_List_SYS_Title
        '
        Me.lbl_List_SYS_Title.BackColor = System.Drawing.Color.RoyalBlue
        Me.lbl_List_SYS_Title.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_List_SYS_Title.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_List_SYS_Title.ForeColor = System.Drawing.Color.White
        Me.lbl_List_SYS_Title.Location = New System.Drawing.Point(71, 4)
        Me.lbl_List_SYS_Title.Name = "lbl_List_SYS_Title"
        Me.lbl_List_SYS_Title.Size = New System.Drawing.Size(211, 29)
        Me.lbl_List_SYS_Title.TabIndex = 1
        Me.lbl_List_SYS_Title.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.RoyalBlue
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(6, 4)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(66, 54)
        Me.Label3.TabIndex = 0
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_List_SYS_A_Max
        '
        Me.lbl_List_SYS_A_Max.BackColor = System.Drawing.Color.MistyRose
        Me.lbl_List_SYS_A_Max.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_List_SYS_A_Max.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_List_SYS_A_Max.ForeColor = System.Drawing.Color.Black
        Me.lbl_List_SYS_A_Max.Location = New System.Drawing.Point(71, 116)
        Me.lbl_List_SYS_A_Max.Name = "lbl_List_SYS_A_Max"
        Me.lbl_List_SYS_A_Max.Size = New System.Drawing.Size(42, 20)
        Me.lbl_List_SYS_A_Max.TabIndex = 24
        Me.lbl_List_SYS_A_Max.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblSave
        '
        Me.lblSave.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblSave.ImageIndex = 0
        Me.lblSave.ImageList = Me.btnsave
        Me.lblSave.Location = New System.Drawing.Point(392, 442)
        Me.lblSave.Name = "lblSave"
        Me.lblSave.Size = New System.Drawing.Size(46, 24)
        Me.lblSave.TabIndex = 16
        '
        'btnsave
        '
        Me.btnsave.ImageSize = New System.Drawing.Size(46, 26)
        Me.btnsave.ImageStream = CType(resources.GetObject("btnsave.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.btnsave.TransparentColor = System.Drawing.Color.Transparent
        '
        'frmBpListData
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(655, 473)
        Me.Controls.Add(Me.txtComment)
        Me.Controls.Add(Me.lblSave)
        Me.Controls.Add(Me.PanelList)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lblMeAlert)
        Me.Controls.Add(Me.PictureBox4)
        Me.Controls.Add(Me.lblListName)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.bpDataList)
        Me.Controls.Add(Me.PictureBox1)
        Me.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmBpListData"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "List"
        CType(Me.bpDataList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelList.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
