Partial Class frmGraphBP
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart3()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmGraphBP))
        '
        'lblYX5
        '
        Me.lblYX5.Size = New System.Drawing.Size(38, 15)
        Me.lblYX5.TabIndex = 59
        Me.lblYX5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblYX4
        '
        Me.lblYX4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblYX4.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblYX4.Location = New System.Drawing.Point(262, 230)
        Me.lblYX4.Name = "lblYX4"
        Me.lblYX4.Size = New System.Drawing.Size(38, 15)
        Me.lblYX4.TabIndex = 58
        Me.lblYX4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblYX3
        '
        Me.lblYX3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblYX3.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblYX3.Location = New System.Drawing.Point(214, 230)
        Me.lblYX3.Name = "lblYX3"
        Me.lblYX3.Size = New System.Drawing.Size(38, 15)
        Me.lblYX3.TabIndex = 57
        Me.lblYX3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblYX12
        '
        Me.lblYX12.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblYX12.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblYX12.Location = New System.Drawing.Point(646, 230)
        Me.lblYX12.Name = "lblYX12"
        Me.lblYX12.Size = New System.Drawing.Size(38, 15)
        Me.lblYX12.TabIndex = 56
        Me.lblYX12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblYX2
        '
        Me.lblYX2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblYX2.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblYX2.Location = New System.Drawing.Point(166, 230)
        Me.lblYX2.Name = "lblYX2"
        Me.lblYX2.Size = New System.Drawing.Size(38, 15)
        Me.lblYX2.TabIndex = 55
        Me.lblYX2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblYX1
        '
        Me.lblYX1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblYX1.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblYX1.Location = New System.Drawing.Point(118, 230)
        Me.lblYX1.Name = "lblYX1"
        Me.lblYX1.Size = New System.Drawing.Size(38, 15)
        Me.lblYX1.TabIndex = 54
        Me.lblYX1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblMX30
        '
        Me.lblMX30.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblMX30.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMX30.Location = New System.Drawing.Point(634, 230)
        Me.lblMX30.Name = "lblMX30"
        Me.lblMX30.Size = New System.Drawing.Size(20, 15)
        Me.lblMX30.TabIndex = 53
        Me.lblMX30.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblMX29
        '
        Me.lblMX29.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblMX29.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMX29.Location = New System.Drawing.Point(616, 230)
        Me.lblMX29.Name = "lblMX29"
        Me.lblMX29.Size = New System.Drawing.Size(20, 15)
        Me.lblMX29.TabIndex = 52
        Me.lblMX29.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblMX28
        '
        Me.lblMX28.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblMX28.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMX28.Location = New System.Drawing.Point(598, 230)
        Me.lblMX28.Name = "lblMX28"
        Me.lblMX28.Size = New System.Drawing.Size(20, 15)
        Me.lblMX28.TabIndex = 51
        Me.lblMX28.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblMX27
        '
        Me.lblMX27.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblMX27.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMX27.Location = New System.Drawing.Point(580, 230)
        Me.lblMX27.Name = "lblMX27"
        Me.lblMX27.Size = New System.Drawing.Size(20, 15)
        Me.lblMX27.TabIndex = 50
        Me.lblMX27.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblMX26
        '
        Me.lblMX26.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblMX26.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMX26.Location = New System.Drawing.Point(562, 230)
        Me.lblMX26.Name = "lblMX26"
        Me.lblMX26.Size = New System.Drawing.Size(20, 15)
        Me.lblMX26.TabIndex = 49
        Me.lblMX26.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblMX25
        '
        Me.lblMX25.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblMX25.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMX25.Location = New System.Drawing.Point(544, 230)
        Me.lblMX25.Name = "lblMX25"
        Me.lblMX25.Size = New System.Drawing.Size(20, 15)
        Me.lblMX25.TabIndex = 48
        Me.lblMX25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblMX24
        '
        Me.lblMX24.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblMX24.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMX24.Location = New System.Drawing.Point(526, 230)
        Me.lblMX24.Name = "lblMX24"
        Me.lblMX24.Size = New System.Drawing.Size(20, 15)
        Me.lblMX24.TabIndex = 47
        Me.lblMX24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblMX23
        '
        Me.lblMX23.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblMX23.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMX23.Location = New System.Drawing.Point(508, 230)
        Me.lblMX23.Name = "lblMX23"
        Me.lblMX23.Size = New System.Drawing.Size(20, 15)
        Me.lblMX23.TabIndex = 46
        Me.lblMX23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblMX22
        '
        Me.lblMX22.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblMX22.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMX22.Location = New System.Drawing.Point(490, 230)
        Me.lblMX22.Name = "lblMX22"
        Me.lblMX22.Size = New System.Drawing.Size(20, 15)
        Me.lblMX22.TabIndex = 45
        Me.lblMX22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblMX21
        '
        Me.lblMX21.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblMX21.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMX21.Location = New System.Drawing.Point(472, 230)
        Me.lblMX21.Name = "lblMX21"
        Me.lblMX21.Size = New System.Drawing.Size(20, 15)
        Me.lblMX21.TabIndex = 44
        Me.lblMX21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblMX20
        '
        Me.lblMX20.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblMX20.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMX20.Location = New System.Drawing.Point(454, 230)
        Me.lblMX20.Name = "lblMX20"
        Me.lblMX20.Size = New System.Drawing.Size(20, 15)
        Me.lblMX20.TabIndex = 43
        Me.lblMX20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblMX19
        '
        Me.lblMX19.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblMX19.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMX19.Location = New System.Drawing.Point(436, 230)
        Me.lblMX19.Name = "lblMX19"
        Me.lblMX19.Size = New System.Drawing.Size(20, 15)
        Me.lblMX19.TabIndex = 42
        Me.lblMX19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblMX18
        '
        Me.lblMX18.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblMX18.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMX18.Location = New System.Drawing.Point(418, 230)
        Me.lblMX18.Name = "lblMX18"
        Me.lblMX18.Size = New System.Drawing.Size(20, 15)
        Me.lblMX18.TabIndex = 41
        Me.lblMX18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblMX17
        '
        Me.lblMX17.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblMX17.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMX17.Location = New System.Drawing.Point(400, 230)
        Me.lblMX17.Name = "lblMX17"
        Me.lblMX17.Size = New System.Drawing.Size(20, 15)
        Me.lblMX17.TabIndex = 40
        Me.lblMX17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblMX16
        '
        Me.lblMX16.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblMX16.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMX16.Location = New System.Drawing.Point(382, 230)
        Me.lblMX16.Name = "lblMX16"
        Me.lblMX16.Size = New System.Drawing.Size(20, 15)
        Me.lblMX16.TabIndex = 39
        Me.lblMX16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblMX15
        '
        Me.lblMX15.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblMX15.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMX15.Location = New System.Drawing.Point(364, 230)
        Me.lblMX15.Name = "lblMX15"
        Me.lblMX15.Size = New System.Drawing.Size(20, 15)
        Me.lblMX15.TabIndex = 38
        Me.lblMX15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblMX14
        '
        Me.lblMX14.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblMX14.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMX14.Location = New System.Drawing.Point(346, 230)
        Me.lblMX14.Name = "lblMX14"
        Me.lblMX14.Size = New System.Drawing.Size(20, 15)
        Me.lblMX14.TabIndex = 37
        Me.lblMX14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblMX13
        '
        Me.lblMX13.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblMX13.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMX13.Location = New System.Drawing.Point(328, 230)
        Me.lblMX13.Name = "lblMX13"
        Me.lblMX13.Size = New System.Drawing.Size(20, 15)
        Me.lblMX13.TabIndex = 36
        Me.lblMX13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblMX12
        '
        Me.lblMX12.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblMX12.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMX12.Location = New System.Drawing.Point(310, 230)
        Me.lblMX12.Name = "lblMX12"
        Me.lblMX12.Size = New System.Drawing.Size(20, 15)
        Me.lblMX12.TabIndex = 35
        Me.lblMX12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblMX11
        '
        Me.lblMX11.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblMX11.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMX11.Location = New System.Drawing.Point(292, 230)
        Me.lblMX11.Name = "lblMX11"
        Me.lblMX11.Size = New System.Drawing.Size(20, 15)
        Me.lblMX11.TabIndex = 34
        Me.lblMX11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblMX10
        '
        Me.lblMX10.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblMX10.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMX10.Location = New System.Drawing.Point(274, 230)
        Me.lblMX10.Name = "lblMX10"
        Me.lblMX10.Size = New System.Drawing.Size(20, 15)
        Me.lblMX10.TabIndex = 33
        Me.lblMX10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblMX9
        '
        Me.lblMX9.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblMX9.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMX9.Location = New System.Drawing.Point(256, 230)
        Me.lblMX9.Name = "lblMX9"
        Me.lblMX9.Size = New System.Drawing.Size(20, 15)
        Me.lblMX9.TabIndex = 32
        Me.lblMX9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblMX8
        '
        Me.lblMX8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblMX8.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMX8.Location = New System.Drawing.Point(238, 230)
        Me.lblMX8.Name = "lblMX8"
        Me.lblMX8.Size = New System.Drawing.Size(20, 15)
        Me.lblMX8.TabIndex = 31
        Me.lblMX8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblMX7
        '
        Me.lblMX7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblMX7.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMX7.Location = New System.Drawing.Point(220, 230)
        Me.lblMX7.Name = "lblMX7"
        Me.lblMX7.Size = New System.Drawing.Size(20, 15)
        Me.lblMX7.TabIndex = 30
        Me.lblMX7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblMX6
        '
        Me.lblMX6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblMX6.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMX6.Location = New System.Drawing.Point(202, 230)
        Me.lblMX6.Name = "lblMX6"
        Me.lblMX6.Size = New System.Drawing.Size(20, 15)
        Me.lblMX6.TabIndex = 29
        Me.lblMX6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblMX5
        '
        Me.lblMX5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblMX5.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMX5.Location = New System.Drawing.Point(184, 230)
        Me.lblMX5.Name = "lblMX5"
        Me.lblMX5.Size = New System.Drawing.Size(20, 15)
        Me.lblMX5.TabIndex = 28
        Me.lblMX5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblMX4
        '
        Me.lblMX4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblMX4.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMX4.Location = New System.Drawing.Point(166, 230)
        Me.lblMX4.Name = "lblMX4"
        Me.lblMX4.Size = New System.Drawing.Size(20, 15)
        Me.lblMX4.TabIndex = 27
        Me.lblMX4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblMX3
        '
        Me.lblMX3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblMX3.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMX3.Location = New System.Drawing.Point(148, 230)
        Me.lblMX3.Name = "lblMX3"
        Me.lblMX3.Size = New System.Drawing.Size(20, 15)
        Me.lblMX3.TabIndex = 26
        Me.lblMX3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblMX31
        '
        Me.lblMX31.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblMX31.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMX31.Location = New System.Drawing.Point(668, 230)
        Me.lblMX31.Name = "lblMX31"
        Me.lblMX31.Size = New System.Drawing.Size(20, 15)
        Me.lblMX31.TabIndex = 25
        Me.lblMX31.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblMX2
        '
        Me.lblMX2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblMX2.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMX2.Location = New System.Drawing.Point(130, 230)
        Me.lblMX2.Name = "lblMX2"
        Me.lblMX2.Size = New System.Drawing.Size(20, 15)
        Me.lblMX2.TabIndex = 24
        Me.lblMX2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblMX1
        '
        Me.lblMX1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblMX1.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMX1.Location = New System.Drawing.Point(100, 230)
        Me.lblMX1.Name = "lblMX1"
        Me.lblMX1.Size = New System.Drawing.Size(35, 15)
        Me.lblMX1.TabIndex = 23
        Me.lblMX1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblWX7
        '
        Me.lblWX7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblWX7.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWX7.Location = New System.Drawing.Point(612, 230)
        Me.lblWX7.Name = "lblWX7"
        Me.lblWX7.Size = New System.Drawing.Size(75, 15)
        Me.lblWX7.TabIndex = 22
        Me.lblWX7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblWX6
        '
        Me.lblWX6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblWX6.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWX6.Location = New System.Drawing.Point(533, 230)
        Me.lblWX6.Name = "lblWX6"
        Me.lblWX6.Size = New System.Drawing.Size(75, 15)
        Me.lblWX6.TabIndex = 21
        Me.lblWX6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblWX5
        '
        Me.lblWX5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblWX5.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWX5.Location = New System.Drawing.Point(447, 230)
        Me.lblWX5.Name = "lblWX5"
        Me.lblWX5.Size = New System.Drawing.Size(79, 15)
        Me.lblWX5.TabIndex = 20
        Me.lblWX5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblWX4
        '
        Me.lblWX4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblWX4.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWX4.Location = New System.Drawing.Point(361, 230)
        Me.lblWX4.Name = "lblWX4"
        Me.lblWX4.Size = New System.Drawing.Size(75, 15)
        Me.lblWX4.TabIndex = 19
        Me.lblWX4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblWX3
        '
        Me.lblWX3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblWX3.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWX3.Location = New System.Drawing.Point(282, 230)
        Me.lblWX3.Name = "lblWX3"
        Me.lblWX3.Size = New System.Drawing.Size(75, 15)
        Me.lblWX3.TabIndex = 18
        Me.lblWX3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblWX2
        '
        Me.lblWX2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblWX2.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWX2.Location = New System.Drawing.Point(201, 230)
        Me.lblWX2.Name = "lblWX2"
        Me.lblWX2.Size = New System.Drawing.Size(75, 15)
        Me.lblWX2.TabIndex = 17
        Me.lblWX2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblWX1
        '
        Me.lblWX1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblWX1.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWX1.Location = New System.Drawing.Point(116, 230)
        Me.lblWX1.Name = "lblWX1"
        Me.lblWX1.Size = New System.Drawing.Size(75, 15)
        Me.lblWX1.TabIndex = 16
        Me.lblWX1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPLSY5
        '
        Me.lblPLSY5.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPLSY5.Location = New System.Drawing.Point(80, 211)
        Me.lblPLSY5.Name = "lblPLSY5"
        Me.lblPLSY5.Size = New System.Drawing.Size(28, 15)
        Me.lblPLSY5.TabIndex = 15
        Me.lblPLSY5.Text = "30"
        Me.lblPLSY5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblPLSY4
        '
        Me.lblPLSY4.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPLSY4.Location = New System.Drawing.Point(80, 191)
        Me.lblPLSY4.Name = "lblPLSY4"
        Me.lblPLSY4.Size = New System.Drawing.Size(28, 15)
        Me.lblPLSY4.TabIndex = 14
        Me.lblPLSY4.Text = "55"
        Me.lblPLSY4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblPLSY3
        '
        Me.lblPLSY3.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPLSY3.Location = New System.Drawing.Point(80, 171)
        Me.lblPLSY3.Name = "lblPLSY3"
        Me.lblPLSY3.Size = New System.Drawing.Size(28, 15)
        Me.lblPLSY3.TabIndex = 13
        Me.lblPLSY3.Text = "80"
        Me.lblPLSY3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblPLSY2
        '
        Me.lblPLSY2.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPLSY2.Location = New System.Drawing.Point(80, 151)
        Me.lblPLSY2.Name = "lblPLSY2"
        Me.lblPLSY2.Size = New System.Drawing.Size(28, 15)
        Me.lblPLSY2.TabIndex = 12
        Me.lblPLSY2.Text = "105"
        Me.lblPLSY2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblPLSY1
        '
        Me.lblPLSY1.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPLSY1.Location = New System.Drawing.Point(80, 131)
        Me.lblPLSY1.Name = "lblPLSY1"
        Me.lblPLSY1.Size = New System.Drawing.Size(28, 15)
        Me.lblPLSY1.TabIndex = 11
        Me.lblPLSY1.Text = "130"
        Me.lblPLSY1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblBPY6
        '
        Me.lblBPY6.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBPY6.Location = New System.Drawing.Point(80, 114)
        Me.lblBPY6.Name = "lblBPY6"
        Me.lblBPY6.Size = New System.Drawing.Size(28, 15)
        Me.lblBPY6.TabIndex = 10
        Me.lblBPY6.Text = "50"
        Me.lblBPY6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblBPY5
        '
        Me.lblBPY5.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBPY5.Location = New System.Drawing.Point(80, 95)
        Me.lblBPY5.Name = "lblBPY5"
        Me.lblBPY5.Size = New System.Drawing.Size(28, 16)
        Me.lblBPY5.TabIndex = 9
        Me.lblBPY5.Text = "70"
        Me.lblBPY5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblBPY4
        '
        Me.lblBPY4.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBPY4.Location = New System.Drawing.Point(80, 75)
        Me.lblBPY4.Name = "lblBPY4"
        Me.lblBPY4.Size = New System.Drawing.Size(28, 16)
        Me.lblBPY4.TabIndex = 8
        Me.lblBPY4.Text = "90"
        Me.lblBPY4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblBPY3
        '
        Me.lblBPY3.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBPY3.Location = New System.Drawing.Point(80, 55)
        Me.lblBPY3.Name = "lblBPY3"
        Me.lblBPY3.Size = New System.Drawing.Size(28, 16)
        Me.lblBPY3.TabIndex = 7
        Me.lblBPY3.Text = "110"
        Me.lblBPY3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblBPY2
        '
        Me.lblBPY2.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBPY2.Location = New System.Drawing.Point(80, 35)
        Me.lblBPY2.Name = "lblBPY2"
        Me.lblBPY2.Size = New System.Drawing.Size(28, 16)
        Me.lblBPY2.TabIndex = 6
        Me.lblBPY2.Text = "130"
        Me.lblBPY2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblBPY1
        '
        Me.lblBPY1.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBPY1.Location = New System.Drawing.Point(80, 14)
        Me.lblBPY1.Name = "lblBPY1"
        Me.lblBPY1.Size = New System.Drawing.Size(28, 16)
        Me.lblBPY1.TabIndex = 5
        Me.lblBPY1.Text = "150"
        Me.lblBPY1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label12.Location = New System.Drawing.Point(2, 160)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(78, 40)
        Me.Label12.TabIndex = 4
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label11.Location = New System.Drawing.Point(2, 52)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(78, 40)
        Me.Label11.TabIndex = 3
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label9.ImageIndex = 0
        Me.Label9.ImageList = Me.btnInput
        Me.Label9.Location = New System.Drawing.Point(692, 112)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(46, 26)
        Me.Label9.TabIndex = 1
        '
        'btnInput
        '
        Me.btnInput.ColorDepth = System.Windows.Forms.ColorDepth.Depth24Bit
        Me.btnInput.ImageSize = New System.Drawing.Size(46, 26)
        Me.btnInput.ImageStream = CType(resources.GetObject("btnInput.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.btnInput.TransparentColor = System.Drawing.Color.Transparent
        '
        'PictureBoxScale
        '
        Me.PictureBoxScale.Location = New System.Drawing.Point(110, 16)
        Me.PictureBoxScale.Name = "PictureBoxScale"
        Me.PictureBoxScale.Size = New System.Drawing.Size(584, 212)
        Me.PictureBoxScale.TabIndex = 2
        Me.PictureBoxScale.TabStop = False
        '
        'panelMe
        '
        Me.panelMe.Controls.Add(Me.lbl_ME_Title)
        Me.panelMe.Controls.Add(Me.Panel1)
        Me.panelMe.Controls.Add(Me.lbl_MESa_PLSY5)
        Me.panelMe.Controls.Add(Me.lbl_MESa_PLSY4)
        Me.panelMe.Controls.Add(Me.lbl_MESa_PLSY3)
        Me.panelMe.Controls.Add(Me.lbl_MESa_PLSY2)
        Me.panelMe.Controls.Add(Me.Label15)
        Me.panelMe.Controls.Add(Me.Label16)
        Me.panelMe.Controls.Add(Me.lbl_MESa_X3)
        Me.panelMe.Controls.Add(Me.lbl_MESa_X2)
        Me.panelMe.Controls.Add(Me.lbl_MESa_X1)
        Me.panelMe.Controls.Add(Me.lbl_MESa_BPY2)
        Me.panelMe.Controls.Add(Me.lbl_MESa_BPY3)
        Me.panelMe.Controls.Add(Me.lbl_MESa_BPY4)
        Me.panelMe.Controls.Add(Me.lbl_MESa_BPY5)
        Me.panelMe.Controls.Add(Me.lbl_MESa_BPY6)
        Me.panelMe.Controls.Add(Me.lbl_MESa_PLSY1)
        Me.panelMe.Controls.Add(Me.lbl_MESa_BPY1)
        Me.panelMe.Controls.Add(Me.PictureBox_MESa_Scale)
        Me.panelMe.Location = New System.Drawing.Point(0, 92)
        Me.panelMe.Name = "panelMe"
        Me.panelMe.Size = New System.Drawing.Size(744, 280)
        Me.panelMe.TabIndex = 25
        Me.panelMe.Visible = False
        '
        'lbl_ME_Title
        '
        Me.lbl_ME_Title.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_ME_Title.Location = New System.Drawing.Point(116, 8)
        Me.lbl_ME_Title.Name = "lbl_ME_Title"
        Me.lbl_ME_Title.Size = New System.Drawing.Size(292, 20)
        Me.lbl_ME_Title.TabIndex = 62
        Me.lbl_ME_Title.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.lbl_ME_AVG)
        Me.Panel1.Controls.Add(Me.lbl_ME_AVG_Title)
        Me.Panel1.Controls.Add(Me.lbl_ME_GAP)
        Me.Panel1.Controls.Add(Me.lbl_ME_GAP_Title)
        Me.Panel1.Controls.Add(Me.lbl_ME_E_PULSE)
        Me.Panel1.Controls.Add(Me.lbl_ME_E_MINBP)
        Me.Panel1.Controls.Add(Me.lbl_ME_D_PULSE)
        Me.Panel1.Controls.Add(Me.lbl_ME_D_MINBP)
        Me.Panel1.Controls.Add(Me.lbl_ME_E_MAXBP)
        Me.Panel1.Controls.Add(Me.lbl_ME_D_MAXBP)
        Me.Panel1.Controls.Add(Me.lbl_ME_M_PULSE)
        Me.Panel1.Controls.Add(Me.lbl_ME_M_MINBP)
        Me.Panel1.Controls.Add(Me.lbl_ME_M_MAXBP)
        Me.Panel1.Controls.Add(Me.lbl_ME_E_Title)
        Me.Panel1.Controls.Add(Me.lbl_ME_D_Title)
        Me.Panel1.Controls.Add(Me.lbl_ME_M_Title)
        Me.Panel1.Controls.Add(Me.lbl_ME_PULSE)
        Me.Panel1.Controls.Add(Me.lbl_ME_MINBP)
        Me.Panel1.Controls.Add(Me.lbl_ME_MAXBP)
        Me.Panel1.Controls.Add(Me.Label17)
        Me.Panel1.Location = New System.Drawing.Point(416, 32)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(316, 212)
        Me.Panel1.TabIndex = 61
        '
        'lbl_ME_AVG
        '
        Me.lbl_ME_AVG.BackColor = System.Drawing.Color.White
        Me.lbl_ME_AVG.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_ME_AVG.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_ME_AVG.Location = New System.Drawing.Point(185, 161)
        Me.lbl_ME_AVG.Name = "lbl_ME_AVG"
        Me.lbl_ME_AVG.Size = New System.Drawing.Size(78, 40)
        Me.lbl_ME_AVG.TabIndex = 80
        Me.lbl_ME_AVG.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_ME_AVG_Title
        '
        Me.lbl_ME_AVG_Title.BackColor = System.Drawing.Color.RoyalBlue
        Me.lbl_ME_AVG_Title.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_ME_AVG_Title.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_ME_AVG_Title.ForeColor = System.Drawing.Color.White
        Me.lbl_ME_AVG_Title.Location = New System.Drawing.Point(4, 161)
        Me.lbl_ME_AVG_Title.Name = "lbl_ME_AVG_Title"
        Me.lbl_ME_AVG_Title.Size = New System.Drawing.Size(182, 40)
        Me.lbl_ME_AVG_Title.TabIndex = 79
        Me.lbl_ME_AVG_Title.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_ME_GAP
        '
        Me.lbl_ME_GAP.BackColor = System.Drawing.Color.White
        Me.lbl_ME_GAP.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_ME_GAP.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_ME_GAP.Location = New System.Drawing.Point(185, 122)
        Me.lbl_ME_GAP.Name = "lbl_ME_GAP"
        Me.lbl_ME_GAP.Size = New System.Drawing.Size(78, 40)
        Me.lbl_ME_GAP.TabIndex = 78
        Me.lbl_ME_GAP.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_ME_GAP_Title
        '
        Me.lbl_ME_GAP_Title.BackColor = System.Drawing.Color.RoyalBlue
        Me.lbl_ME_GAP_Title.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_ME_GAP_Title.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_ME_GAP_Title.ForeColor = System.Drawing.Color.White
        Me.lbl_ME_GAP_Title.Location = New System.Drawing.Point(4, 122)
        Me.lbl_ME_GAP_Title.Name = "lbl_ME_GAP_Title"
        Me.lbl_ME_GAP_Title.Size = New System.Drawing.Size(182, 40)
        Me.lbl_ME_GAP_Title.TabIndex = 77
        Me.lbl_ME_GAP_Title.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_ME_E_PULSE
        '
        Me.lbl_ME_E_PULSE.BackColor = System.Drawing.Color.White
        Me.lbl_ME_E_PULSE.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_ME_E_PULSE.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_ME_E_PULSE.Location = New System.Drawing.Point(233, 83)
        Me.lbl_ME_E_PULSE.Name = "lbl_ME_E_PULSE"
        Me.lbl_ME_E_PULSE.Size = New System.Drawing.Size(80, 20)
        Me.lbl_ME_E_PULSE.TabIndex = 76
        Me.lbl_ME_E_PULSE.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_ME_E_MINBP
        '
        Me.lbl_ME_E_MINBP.BackColor = System.Drawing.Color.White
        Me.lbl_ME_E_MINBP.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_ME_E_MINBP.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_ME_E_MINBP.Location = New System.Drawing.Point(154, 83)
        Me.lbl_ME_E_MINBP.Name = "lbl_ME_E_MINBP"
        Me.lbl_ME_E_MINBP.Size = New System.Drawing.Size(80, 20)
        Me.lbl_ME_E_MINBP.TabIndex = 75
        Me.lbl_ME_E_MINBP.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_ME_D_PULSE
        '
        Me.lbl_ME_D_PULSE.BackColor = System.Drawing.Color.White
        Me.lbl_ME_D_PULSE.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_ME_D_PULSE.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_ME_D_PULSE.Location = New System.Drawing.Point(233, 64)
        Me.lbl_ME_D_PULSE.Name = "lbl_ME_D_PULSE"
        Me.lbl_ME_D_PULSE.Size = New System.Drawing.Size(80, 20)
        Me.lbl_ME_D_PULSE.TabIndex = 74
        Me.lbl_ME_D_PULSE.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_ME_D_MINBP
        '
        Me.lbl_ME_D_MINBP.BackColor = System.Drawing.Color.White
        Me.lbl_ME_D_MINBP.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_ME_D_MINBP.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_ME_D_MINBP.Location = New System.Drawing.Point(154, 64)
        Me.lbl_ME_D_MINBP.Name = "lbl_ME_D_MINBP"
        Me.lbl_ME_D_MINBP.Size = New System.Drawing.Size(80, 20)
        Me.lbl_ME_D_MINBP.TabIndex = 73
        Me.lbl_ME_D_MINBP.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_ME_E_MAXBP
        '
        Me.lbl_ME_E_MAXBP.BackColor = System.Drawing.Color.White
        Me.lbl_ME_E_MAXBP.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_ME_E_MAXBP.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    End Sub

End Class
