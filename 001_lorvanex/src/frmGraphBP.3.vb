Partial Public Class frmGraphBP
    Inherits System.Windows.Forms.Form


    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()

        Dim resources As System.Resources.ResourceManager

        resources = New System.Resources.ResourceManager(GetType(frmGraphBP))
        Me.panelHendo.Controls.Add(Me.lblBPY6)
        Me.panelHendo.Controls.Add(Me.lblBPY5)
        Me.panelHendo.Controls.Add(Me.lblBPY4)
        Me.panelHendo.Controls.Add(Me.lblBPY3)
        Me.panelHendo.Controls.Add(Me.lblBPY2)
        Me.panelHendo.Controls.Add(Me.lblBPY1)
        Me.panelHendo.Controls.Add(Me.Label12)
        Me.panelHendo.Controls.Add(Me.Label11)
        Me.panelHendo.Controls.Add(Me.Label9)
        Me.panelHendo.Controls.Add(Me.PictureBoxScale)
        Me.panelHendo.Controls.Add(Me.pbCommentBG)
        Me.panelHendo.Location = New System.Drawing.Point(0, 92)
        Me.panelHendo.Name = "panelHendo"
        Me.panelHendo.Size = New System.Drawing.Size(744, 280)
        Me.panelHendo.TabIndex = 24
        '
        'PictBoxIHY12
        '
        Me.PictBoxIHY12.Image = CType(resources.GetObject("PictBoxIHY12.Image"), System.Drawing.Image)
        Me.PictBoxIHY12.Location = New System.Drawing.Point(658, 242)
        Me.PictBoxIHY12.Name = "PictBoxIHY12"
        Me.PictBoxIHY12.Size = New System.Drawing.Size(12, 12)
        Me.PictBoxIHY12.TabIndex = 134
        Me.PictBoxIHY12.TabStop = False
        Me.PictBoxIHY12.Visible = False
        '
        'PictBoxIHY11
        '
        Me.PictBoxIHY11.Image = CType(resources.GetObject("PictBoxIHY11.Image"), System.Drawing.Image)
        Me.PictBoxIHY11.Location = New System.Drawing.Point(610, 242)
        Me.PictBoxIHY11.Name = "PictBoxIHY11"
        Me.PictBoxIHY11.Size = New System.Drawing.Size(12, 12)
        Me.PictBoxIHY11.TabIndex = 133
        Me.PictBoxIHY11.TabStop = False
        Me.PictBoxIHY11.Visible = False
        '
        'PictBoxIHY10
        '
        Me.PictBoxIHY10.Image = CType(resources.GetObject("PictBoxIHY10.Image"), System.Drawing.Image)
        Me.PictBoxIHY10.Location = New System.Drawing.Point(562, 242)
        Me.PictBoxIHY10.Name = "PictBoxIHY10"
        Me.PictBoxIHY10.Size = New System.Drawing.Size(12, 12)
        Me.PictBoxIHY10.TabIndex = 132
        Me.PictBoxIHY10.TabStop = False
        Me.PictBoxIHY10.Visible = False
        '
        'PictBoxIHY9
        '
        Me.PictBoxIHY9.Image = CType(resources.GetObject("PictBoxIHY9.Image"), System.Drawing.Image)
        Me.PictBoxIHY9.Location = New System.Drawing.Point(514, 242)
        Me.PictBoxIHY9.Name = "PictBoxIHY9"
        Me.PictBoxIHY9.Size = New System.Drawing.Size(12, 12)
        Me.PictBoxIHY9.TabIndex = 131
        Me.PictBoxIHY9.TabStop = False
        Me.PictBoxIHY9.Visible = False
        '
        'PictBoxIHY8
        '
        Me.PictBoxIHY8.Image = CType(resources.GetObject("PictBoxIHY8.Image"), System.Drawing.Image)
        Me.PictBoxIHY8.Location = New System.Drawing.Point(466, 242)
        Me.PictBoxIHY8.Name = "PictBoxIHY8"
        Me.PictBoxIHY8.Size = New System.Drawing.Size(12, 12)
        Me.PictBoxIHY8.TabIndex = 130
        Me.PictBoxIHY8.TabStop = False
        Me.PictBoxIHY8.Visible = False
        '
        'PictBoxIHY7
        '
        Me.PictBoxIHY7.Image = CType(resources.GetObject("PictBoxIHY7.Image"), System.Drawing.Image)
        Me.PictBoxIHY7.Location = New System.Drawing.Point(418, 242)
        Me.PictBoxIHY7.Name = "PictBoxIHY7"
        Me.PictBoxIHY7.Size = New System.Drawing.Size(12, 12)
        Me.PictBoxIHY7.TabIndex = 129
        Me.PictBoxIHY7.TabStop = False
        Me.PictBoxIHY7.Visible = False
        '
        'PictBoxIHY6
        '
        Me.PictBoxIHY6.Image = CType(resources.GetObject("PictBoxIHY6.Image"), System.Drawing.Image)
        Me.PictBoxIHY6.Location = New System.Drawing.Point(370, 242)
        Me.PictBoxIHY6.Name = "PictBoxIHY6"
        Me.PictBoxIHY6.Size = New System.Drawing.Size(12, 12)
        Me.PictBoxIHY6.TabIndex = 128
        Me.PictBoxIHY6.TabStop = False
        Me.PictBoxIHY6.Visible = False
        '
        'PictBoxIHY5
        '
        Me.PictBoxIHY5.Image = CType(resources.GetObject("PictBoxIHY5.Image"), System.Drawing.Image)
        Me.PictBoxIHY5.Location = New System.Drawing.Point(322, 242)
        Me.PictBoxIHY5.Name = "PictBoxIHY5"
        Me.PictBoxIHY5.Size = New System.Drawing.Size(12, 12)
        Me.PictBoxIHY5.TabIndex = 127
        Me.PictBoxIHY5.TabStop = False
        Me.PictBoxIHY5.Visible = False
        '
        'PictBoxIHY4
        '
        Me.PictBoxIHY4.Image = CType(resources.GetObject("PictBoxIHY4.Image"), System.Drawing.Image)
        Me.PictBoxIHY4.Location = New System.Drawing.Point(274, 242)
        Me.PictBoxIHY4.Name = "PictBoxIHY4"
        Me.PictBoxIHY4.Size = New System.Drawing.Size(12, 12)
        Me.PictBoxIHY4.TabIndex = 126
        Me.PictBoxIHY4.TabStop = False
        Me.PictBoxIHY4.Visible = False
        '
        'PictBoxIHY3
        '
        Me.PictBoxIHY3.Image = CType(resources.GetObject("PictBoxIHY3.Image"), System.Drawing.Image)
        Me.PictBoxIHY3.Location = New System.Drawing.Point(226, 242)
        Me.PictBoxIHY3.Name = "PictBoxIHY3"
        Me.PictBoxIHY3.Size = New System.Drawing.Size(12, 12)
        Me.PictBoxIHY3.TabIndex = 125
        Me.PictBoxIHY3.TabStop = False
        Me.PictBoxIHY3.Visible = False
        '
        'PictBoxIHY2
        '
        Me.PictBoxIHY2.Image = CType(resources.GetObject("PictBoxIHY2.Image"), System.Drawing.Image)
        Me.PictBoxIHY2.Location = New System.Drawing.Point(178, 242)
        Me.PictBoxIHY2.Name = "PictBoxIHY2"
        Me.PictBoxIHY2.Size = New System.Drawing.Size(12, 12)
        Me.PictBoxIHY2.TabIndex = 124
        Me.PictBoxIHY2.TabStop = False
        Me.PictBoxIHY2.Visible = False
        '
        'PictBoxIHY1
        '
        Me.PictBoxIHY1.Image = CType(resources.GetObject("PictBoxIHY1.Image"), System.Drawing.Image)
        Me.PictBoxIHY1.Location = New System.Drawing.Point(130, 242)
        Me.PictBoxIHY1.Name = "PictBoxIHY1"
        Me.PictBoxIHY1.Size = New System.Drawing.Size(12, 12)
        Me.PictBoxIHY1.TabIndex = 123
        Me.PictBoxIHY1.TabStop = False
        Me.PictBoxIHY1.Visible = False
        '
        'PictBoxIHM31
        '
        Me.PictBoxIHM31.BackColor = System.Drawing.Color.White
        Me.PictBoxIHM31.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PictBoxIHM31.Image = CType(resources.GetObject("PictBoxIHM31.Image"), System.Drawing.Image)
        Me.PictBoxIHM31.Location = New System.Drawing.Point(652, 242)
        Me.PictBoxIHM31.Name = "PictBoxIHM31"
        Me.PictBoxIHM31.Size = New System.Drawing.Size(12, 12)
        Me.PictBoxIHM31.TabIndex = 122
        Me.PictBoxIHM31.TabStop = False
        Me.PictBoxIHM31.Visible = False
        '
        'PictBoxIHM30
        '
        Me.PictBoxIHM30.BackColor = System.Drawing.Color.White
        Me.PictBoxIHM30.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PictBoxIHM30.Image = CType(resources.GetObject("PictBoxIHM30.Image"), System.Drawing.Image)
        Me.PictBoxIHM30.Location = New System.Drawing.Point(634, 242)
        Me.PictBoxIHM30.Name = "PictBoxIHM30"
        Me.PictBoxIHM30.Size = New System.Drawing.Size(12, 12)
        Me.PictBoxIHM30.TabIndex = 121
        Me.PictBoxIHM30.TabStop = False
        Me.PictBoxIHM30.Visible = False
        '
        'PictBoxIHM29
        '
        Me.PictBoxIHM29.BackColor = System.Drawing.Color.White
        Me.PictBoxIHM29.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PictBoxIHM29.Image = CType(resources.GetObject("PictBoxIHM29.Image"), System.Drawing.Image)
        Me.PictBoxIHM29.Location = New System.Drawing.Point(616, 242)
        Me.PictBoxIHM29.Name = "PictBoxIHM29"
        Me.PictBoxIHM29.Size = New System.Drawing.Size(12, 12)
        Me.PictBoxIHM29.TabIndex = 120
        Me.PictBoxIHM29.TabStop = False
        Me.PictBoxIHM29.Visible = False
        '
        'PictBoxIHM28
        '
        Me.PictBoxIHM28.BackColor = System.Drawing.Color.White
        Me.PictBoxIHM28.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PictBoxIHM28.Image = CType(resources.GetObject("PictBoxIHM28.Image"), System.Drawing.Image)
        Me.PictBoxIHM28.Location = New System.Drawing.Point(598, 242)
        Me.PictBoxIHM28.Name = "PictBoxIHM28"
        Me.PictBoxIHM28.Size = New System.Drawing.Size(12, 12)
        Me.PictBoxIHM28.TabIndex = 119
        Me.PictBoxIHM28.TabStop = False
        Me.PictBoxIHM28.Visible = False
        '
        'PictBoxIHM27
        '
        Me.PictBoxIHM27.BackColor = System.Drawing.Color.White
        Me.PictBoxIHM27.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PictBoxIHM27.Image = CType(resources.GetObject("PictBoxIHM27.Image"), System.Drawing.Image)
        Me.PictBoxIHM27.Location = New System.Drawing.Point(580, 242)
        Me.PictBoxIHM27.Name = "PictBoxIHM27"
        Me.PictBoxIHM27.Size = New System.Drawing.Size(12, 12)
        Me.PictBoxIHM27.TabIndex = 118
        Me.PictBoxIHM27.TabStop = False
        Me.PictBoxIHM27.Visible = False
        '
        'PictBoxIHM26
        '
        Me.PictBoxIHM26.BackColor = System.Drawing.Color.White
        Me.PictBoxIHM26.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PictBoxIHM26.Image = CType(resources.GetObject("PictBoxIHM26.Image"), System.Drawing.Image)
        Me.PictBoxIHM26.Location = New System.Drawing.Point(562, 242)
        Me.PictBoxIHM26.Name = "PictBoxIHM26"
        Me.PictBoxIHM26.Size = New System.Drawing.Size(12, 12)
        Me.PictBoxIHM26.TabIndex = 117
        Me.PictBoxIHM26.TabStop = False
        Me.PictBoxIHM26.Visible = False
        '
        'PictBoxIHM25
        '
        Me.PictBoxIHM25.BackColor = System.Drawing.Color.White
        Me.PictBoxIHM25.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PictBoxIHM25.Image = CType(resources.GetObject("PictBoxIHM25.Image"), System.Drawing.Image)
        Me.PictBoxIHM25.Location = New System.Drawing.Point(544, 242)
        Me.PictBoxIHM25.Name = "PictBoxIHM25"
        Me.PictBoxIHM25.Size = New System.Drawing.Size(12, 12)
        Me.PictBoxIHM25.TabIndex = 116
        Me.PictBoxIHM25.TabStop = False
        Me.PictBoxIHM25.Visible = False
        '
        'PictBoxIHM24
        '
        Me.PictBoxIHM24.BackColor = System.Drawing.Color.White
        Me.PictBoxIHM24.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PictBoxIHM24.Image = CType(resources.GetObject("PictBoxIHM24.Image"), System.Drawing.Image)
        Me.PictBoxIHM24.Location = New System.Drawing.Point(526, 242)
        Me.PictBoxIHM24.Name = "PictBoxIHM24"
        Me.PictBoxIHM24.Size = New System.Drawing.Size(12, 12)
        Me.PictBoxIHM24.TabIndex = 115
        Me.PictBoxIHM24.TabStop = False
        Me.PictBoxIHM24.Visible = False
        '
        'PictBoxIHM23
        '
        Me.PictBoxIHM23.BackColor = System.Drawing.Color.White
        Me.PictBoxIHM23.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PictBoxIHM23.Image = CType(resources.GetObject("PictBoxIHM23.Image"), System.Drawing.Image)
        Me.PictBoxIHM23.Location = New System.Drawing.Point(508, 242)
        Me.PictBoxIHM23.Name = "PictBoxIHM23"
        Me.PictBoxIHM23.Size = New System.Drawing.Size(12, 12)
        Me.PictBoxIHM23.TabIndex = 114
        Me.PictBoxIHM23.TabStop = False
        Me.PictBoxIHM23.Visible = False
        '
        'PictBoxIHM22
        '
        Me.PictBoxIHM22.BackColor = System.Drawing.Color.White
        Me.PictBoxIHM22.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PictBoxIHM22.Image = CType(resources.GetObject("PictBoxIHM22.Image"), System.Drawing.Image)
        Me.PictBoxIHM22.Location = New System.Drawing.Point(490, 242)
        Me.PictBoxIHM22.Name = "PictBoxIHM22"
        Me.PictBoxIHM22.Size = New System.Drawing.Size(12, 12)
        Me.PictBoxIHM22.TabIndex = 113
        Me.PictBoxIHM22.TabStop = False
        Me.PictBoxIHM22.Visible = False
        '
        'PictBoxIHM21
        '
        Me.PictBoxIHM21.BackColor = System.Drawing.Color.White
        Me.PictBoxIHM21.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PictBoxIHM21.Image = CType(resources.GetObject("PictBoxIHM21.Image"), System.Drawing.Image)
        Me.PictBoxIHM21.Location = New System.Drawing.Point(472, 242)
        Me.PictBoxIHM21.Name = "PictBoxIHM21"
        Me.PictBoxIHM21.Size = New System.Drawing.Size(12, 12)
        Me.PictBoxIHM21.TabIndex = 112
        Me.PictBoxIHM21.TabStop = False
        Me.PictBoxIHM21.Visible = False
        '
        'PictBoxIHM20
        '
        Me.PictBoxIHM20.BackColor = System.Drawing.Color.White
        Me.PictBoxIHM20.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PictBoxIHM20.Image = CType(resources.GetObject("PictBoxIHM20.Image"), System.Drawing.Image)
        Me.PictBoxIHM20.Location = New System.Drawing.Point(454, 242)
        Me.PictBoxIHM20.Name = "PictBoxIHM20"
        Me.PictBoxIHM20.Size = New System.Drawing.Size(12, 12)
        Me.PictBoxIHM20.TabIndex = 111
        Me.PictBoxIHM20.TabStop = False
        Me.PictBoxIHM20.Visible = False
        '
        'PictBoxIHM19
        '
        Me.PictBoxIHM19.BackColor = System.Drawing.Color.White
        Me.PictBoxIHM19.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PictBoxIHM19.Image = CType(resources.GetObject("PictBoxIHM19.Image"), System.Drawing.Image)
        Me.PictBoxIHM19.Location = New System.Drawing.Point(436, 242)
        Me.PictBoxIHM19.Name = "PictBoxIHM19"
        Me.PictBoxIHM19.Size = New System.Drawing.Size(12, 12)
        Me.PictBoxIHM19.TabIndex = 110
        Me.PictBoxIHM19.TabStop = False
        Me.PictBoxIHM19.Visible = False
        '
        'PictBoxIHM18
        '
        Me.PictBoxIHM18.BackColor = System.Drawing.Color.White
        Me.PictBoxIHM18.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PictBoxIHM18.Image = CType(resources.GetObject("PictBoxIHM18.Image"), System.Drawing.Image)
        Me.PictBoxIHM18.Location = New System.Drawing.Point(418, 242)
        Me.PictBoxIHM18.Name = "PictBoxIHM18"
        Me.PictBoxIHM18.Size = New System.Drawing.Size(12, 12)
        Me.PictBoxIHM18.TabIndex = 109
        Me.PictBoxIHM18.TabStop = False
        Me.PictBoxIHM18.Visible = False
        '
        'PictBoxIHM17
        '
        Me.PictBoxIHM17.BackColor = System.Drawing.Color.White
        Me.PictBoxIHM17.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PictBoxIHM17.Image = CType(resources.GetObject("PictBoxIHM17.Image"), System.Drawing.Image)
        Me.PictBoxIHM17.Location = New System.Drawing.Point(400, 242)
        Me.PictBoxIHM17.Name = "PictBoxIHM17"
        Me.PictBoxIHM17.Size = New System.Drawing.Size(12, 12)
        Me.PictBoxIHM17.TabIndex = 108
        Me.PictBoxIHM17.TabStop = False
        Me.PictBoxIHM17.Visible = False
        '
        'PictBoxIHM16
        '
        Me.PictBoxIHM16.BackColor = System.Drawing.Color.White
        Me.PictBoxIHM16.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PictBoxIHM16.Image = CType(resources.GetObject("PictBoxIHM16.Image"), System.Drawing.Image)
        Me.PictBoxIHM16.Location = New System.Drawing.Point(382, 242)
        Me.PictBoxIHM16.Name = "PictBoxIHM16"
        Me.PictBoxIHM16.Size = New System.Drawing.Size(12, 12)
        Me.PictBoxIHM16.TabIndex = 107
        Me.PictBoxIHM16.TabStop = False
        Me.PictBoxIHM16.Visible = False
        '
        'PictBoxIHM15
        '
        Me.PictBoxIHM15.BackColor = System.Drawing.Color.White
        Me.PictBoxIHM15.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PictBoxIHM15.Image = CType(resources.GetObject("PictBoxIHM15.Image"), System.Drawing.Image)
        Me.PictBoxIHM15.Location = New System.Drawing.Point(364, 242)
        Me.PictBoxIHM15.Name = "PictBoxIHM15"
        Me.PictBoxIHM15.Size = New System.Drawing.Size(12, 12)
        Me.PictBoxIHM15.TabIndex = 106
        Me.PictBoxIHM15.TabStop = False
        Me.PictBoxIHM15.Visible = False
        '
        'PictBoxIHM14
        '
        Me.PictBoxIHM14.BackColor = System.Drawing.Color.White
        Me.PictBoxIHM14.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PictBoxIHM14.Image = CType(resources.GetObject("PictBoxIHM14.Image"), System.Drawing.Image)
        Me.PictBoxIHM14.Location = New System.Drawing.Point(346, 242)
        Me.PictBoxIHM14.Name = "PictBoxIHM14"
        Me.PictBoxIHM14.Size = New System.Drawing.Size(12, 12)
        Me.PictBoxIHM14.TabIndex = 105
        Me.PictBoxIHM14.TabStop = False
        Me.PictBoxIHM14.Visible = False
        '
        'PictBoxIHM13
        '
        Me.PictBoxIHM13.BackColor = System.Drawing.Color.White
        Me.PictBoxIHM13.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PictBoxIHM13.Image = CType(resources.GetObject("PictBoxIHM13.Image"), System.Drawing.Image)
        Me.PictBoxIHM13.Location = New System.Drawing.Point(328, 242)
        Me.PictBoxIHM13.Name = "PictBoxIHM13"
        Me.PictBoxIHM13.Size = New System.Drawing.Size(12, 12)
        Me.PictBoxIHM13.TabIndex = 104
        Me.PictBoxIHM13.TabStop = False
        Me.PictBoxIHM13.Visible = False
        '
        'PictBoxIHM12
        '
        Me.PictBoxIHM12.BackColor = System.Drawing.Color.White
        Me.PictBoxIHM12.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PictBoxIHM12.Image = CType(resources.GetObject("PictBoxIHM12.Image"), System.Drawing.Image)
        Me.PictBoxIHM12.Location = New System.Drawing.Point(310, 242)
        Me.PictBoxIHM12.Name = "PictBoxIHM12"
        Me.PictBoxIHM12.Size = New System.Drawing.Size(12, 12)
        Me.PictBoxIHM12.TabIndex = 103
        Me.PictBoxIHM12.TabStop = False
        Me.PictBoxIHM12.Visible = False
        '
        'PictBoxIHM11
        '
        Me.PictBoxIHM11.BackColor = System.Drawing.Color.White
        Me.PictBoxIHM11.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PictBoxIHM11.Image = CType(resources.GetObject("PictBoxIHM11.Image"), System.Drawing.Image)
        Me.PictBoxIHM11.Location = New System.Drawing.Point(292, 242)
        Me.PictBoxIHM11.Name = "PictBoxIHM11"
        Me.PictBoxIHM11.Size = New System.Drawing.Size(12, 12)
        Me.PictBoxIHM11.TabIndex = 102
        Me.PictBoxIHM11.TabStop = False
        Me.PictBoxIHM11.Visible = False
        '
        'PictBoxIHM10
        '
        Me.PictBoxIHM10.BackColor = System.Drawing.Color.White
        Me.PictBoxIHM10.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PictBoxIHM10.Image = CType(resources.GetObject("PictBoxIHM10.Image"), System.Drawing.Image)
        Me.PictBoxIHM10.Location = New System.Drawing.Point(274, 242)
        Me.PictBoxIHM10.Name = "PictBoxIHM10"
        Me.PictBoxIHM10.Size = New System.Drawing.Size(12, 12)
        Me.PictBoxIHM10.TabIndex = 101
        Me.PictBoxIHM10.TabStop = False
        Me.PictBoxIHM10.Visible = False
        '
        'PictBoxIHM9
        '
        Me.PictBoxIHM9.BackColor = System.Drawing.Color.White
        Me.PictBoxIHM9.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PictBoxIHM9.Image = CType(resources.GetObject("PictBoxIHM9.Image"), System.Drawing.Image)
        Me.PictBoxIHM9.Location = New System.Drawing.Point(256, 242)
        Me.PictBoxIHM9.Name = "PictBoxIHM9"
        Me.PictBoxIHM9.Size = New System.Drawing.Size(12, 12)
        Me.PictBoxIHM9.TabIndex = 100
        Me.PictBoxIHM9.TabStop = False
        Me.PictBoxIHM9.Visible = False
        '
        'PictBoxIHM8
        '
        Me.PictBoxIHM8.BackColor = System.Drawing.Color.White
        Me.PictBoxIHM8.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PictBoxIHM8.Image = CType(resources.GetObject("PictBoxIHM8.Image"), System.Drawing.Image)
        Me.PictBoxIHM8.Location = New System.Drawing.Point(238, 242)
        Me.PictBoxIHM8.Name = "PictBoxIHM8"
        Me.PictBoxIHM8.Size = New System.Drawing.Size(12, 12)
        Me.PictBoxIHM8.TabIndex = 99
        Me.PictBoxIHM8.TabStop = False
        Me.PictBoxIHM8.Visible = False
        '
        'PictBoxIHM7
        '
        Me.PictBoxIHM7.Image = CType(resources.GetObject("PictBoxIHM7.Image"), System.Drawing.Image)
        Me.PictBoxIHM7.Location = New System.Drawing.Point(220, 242)
        Me.PictBoxIHM7.Name = "PictBoxIHM7"
        Me.PictBoxIHM7.Size = New System.Drawing.Size(12, 12)
        Me.PictBoxIHM7.TabIndex = 98
        Me.PictBoxIHM7.TabStop = False
        Me.PictBoxIHM7.Visible = False
        '
        'PictBoxIHM6
        '
        Me.PictBoxIHM6.Image = CType(resources.GetObject("PictBoxIHM6.Image"), System.Drawing.Image)
        Me.PictBoxIHM6.Location = New System.Drawing.Point(202, 242)
        Me.PictBoxIHM6.Name = "PictBoxIHM6"
        Me.PictBoxIHM6.Size = New System.Drawing.Size(12, 12)
        Me.PictBoxIHM6.TabIndex = 97
        Me.PictBoxIHM6.TabStop = False
        Me.PictBoxIHM6.Visible = False
        '
        'PictBoxIHM5
        '
        Me.PictBoxIHM5.Image = CType(resources.GetObject("PictBoxIHM5.Image"), System.Drawing.Image)
        Me.PictBoxIHM5.Location = New System.Drawing.Point(184, 242)
        Me.PictBoxIHM5.Name = "PictBoxIHM5"
        Me.PictBoxIHM5.Size = New System.Drawing.Size(12, 12)
        Me.PictBoxIHM5.TabIndex = 96
        Me.PictBoxIHM5.TabStop = False
        Me.PictBoxIHM5.Visible = False
        '
        'PictBoxIHM4
        '
        Me.PictBoxIHM4.Image = CType(resources.GetObject("PictBoxIHM4.Image"), System.Drawing.Image)
        Me.PictBoxIHM4.Location = New System.Drawing.Point(166, 242)
        Me.PictBoxIHM4.Name = "PictBoxIHM4"
        Me.PictBoxIHM4.Size = New System.Drawing.Size(12, 12)
        Me.PictBoxIHM4.TabIndex = 95
        Me.PictBoxIHM4.TabStop = False
        Me.PictBoxIHM4.Visible = False
        '
        'PictBoxIHM3
        '
        Me.PictBoxIHM3.Image = CType(resources.GetObject("PictBoxIHM3.Image"), System.Drawing.Image)
        Me.PictBoxIHM3.Location = New System.Drawing.Point(148, 242)
        Me.PictBoxIHM3.Name = "PictBoxIHM3"
        Me.PictBoxIHM3.Size = New System.Drawing.Size(12, 12)
        Me.PictBoxIHM3.TabIndex = 94
        Me.PictBoxIHM3.TabStop = False
        Me.PictBoxIHM3.Visible = False
        '
        'PictBoxIHM2
        '
        Me.PictBoxIHM2.Image = CType(resources.GetObject("PictBoxIHM2.Image"), System.Drawing.Image)
        Me.PictBoxIHM2.Location = New System.Drawing.Point(130, 242)
        Me.PictBoxIHM2.Name = "PictBoxIHM2"
        Me.PictBoxIHM2.Size = New System.Drawing.Size(12, 12)
        Me.PictBoxIHM2.TabIndex = 93
        Me.PictBoxIHM2.TabStop = False
        Me.PictBoxIHM2.Visible = False
        '
        'PictBoxIHM1
        '
        Me.PictBoxIHM1.Image = CType(resources.GetObject("PictBoxIHM1.Image"), System.Drawing.Image)
        Me.PictBoxIHM1.Location = New System.Drawing.Point(102, 242)
        Me.PictBoxIHM1.Name = "PictBoxIHM1"
        Me.PictBoxIHM1.Size = New System.Drawing.Size(12, 12)
        Me.PictBoxIHM1.TabIndex = 92
        Me.PictBoxIHM1.TabStop = False
        Me.PictBoxIHM1.Visible = False
        '
        'PictBoxIHW7
        '
        Me.PictBoxIHW7.Image = CType(resources.GetObject("PictBoxIHW7.Image"), System.Drawing.Image)
        Me.PictBoxIHW7.Location = New System.Drawing.Point(640, 242)
        Me.PictBoxIHW7.Name = "PictBoxIHW7"
        Me.PictBoxIHW7.Size = New System.Drawing.Size(12, 12)
        Me.PictBoxIHW7.TabIndex = 91
        Me.PictBoxIHW7.TabStop = False
        Me.PictBoxIHW7.Visible = False
        '
        'PictBoxIHW6
        '
        Me.PictBoxIHW6.Image = CType(resources.GetObject("PictBoxIHW6.Image"), System.Drawing.Image)
        Me.PictBoxIHW6.Location = New System.Drawing.Point(560, 242)
        Me.PictBoxIHW6.Name = "PictBoxIHW6"
        Me.PictBoxIHW6.Size = New System.Drawing.Size(12, 12)
        Me.PictBoxIHW6.TabIndex = 90
        Me.PictBoxIHW6.TabStop = False
        Me.PictBoxIHW6.Visible = False
        '
        'PictBoxIHW5
        '
        Me.PictBoxIHW5.Image = CType(resources.GetObject("PictBoxIHW5.Image"), System.Drawing.Image)
        Me.PictBoxIHW5.Location = New System.Drawing.Point(476, 242)
        Me.PictBoxIHW5.Name = "PictBoxIHW5"
        Me.PictBoxIHW5.Size = New System.Drawing.Size(12, 12)
        Me.PictBoxIHW5.TabIndex = 89
        Me.PictBoxIHW5.TabStop = False
        Me.PictBoxIHW5.Visible = False
        '
        'PictBoxIHW4
        '
        Me.PictBoxIHW4.Image = CType(resources.GetObject("PictBoxIHW4.Image"), System.Drawing.Image)
        Me.PictBoxIHW4.Location = New System.Drawing.Point(392, 242)
        Me.PictBoxIHW4.Name = "PictBoxIHW4"
        Me.PictBoxIHW4.Size = New System.Drawing.Size(12, 12)
        Me.PictBoxIHW4.TabIndex = 88
        Me.PictBoxIHW4.TabStop = False
        Me.PictBoxIHW4.Visible = False
        '
        'PictBoxIHW3
        '
        Me.PictBoxIHW3.Image = CType(resources.GetObject("PictBoxIHW3.Image"), System.Drawing.Image)
        Me.PictBoxIHW3.Location = New System.Drawing.Point(312, 242)
        Me.PictBoxIHW3.Name = "PictBoxIHW3"
        Me.PictBoxIHW3.Size = New System.Drawing.Size(12, 12)
        Me.PictBoxIHW3.TabIndex = 87
        Me.PictBoxIHW3.TabStop = False
        Me.PictBoxIHW3.Visible = False
        '
        'PictBoxIHW2
        '
        Me.PictBoxIHW2.Image = CType(resources.GetObject("PictBoxIHW2.Image"), System.Drawing.Image)
        Me.PictBoxIHW2.Location = New System.Drawing.Point(232, 242)
        Me.PictBoxIHW2.Name = "PictBoxIHW2"
        Me.PictBoxIHW2.Size = New System.Drawing.Size(12, 12)
        Me.PictBoxIHW2.TabIndex = 86
        Me.PictBoxIHW2.TabStop = False
        Me.PictBoxIHW2.Visible = False
        '
        'PictBoxIHW1
        '
        Me.PictBoxIHW1.Image = CType(resources.GetObject("PictBoxIHW1.Image"), System.Drawing.Image)
        Me.PictBoxIHW1.Location = New System.Drawing.Point(146, 242)
        Me.PictBoxIHW1.Name = "PictBoxIHW1"
        Me.PictBoxIHW1.Size = New System.Drawing.Size(12, 12)
        Me.PictBoxIHW1.TabIndex = 85
        Me.PictBoxIHW1.TabStop = False
        Me.PictBoxIHW1.Visible = False
        '
        'lblYX99
        '
        Me.lblYX99.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblYX99.Location = New System.Drawing.Point(682, 230)
        Me.lblYX99.Name = "lblYX99"
        Me.lblYX99.Size = New System.Drawing.Size(70, 15)
        Me.lblYX99.TabIndex = 84
        Me.lblYX99.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblYX0
        '
        Me.lblYX0.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblYX0.Location = New System.Drawing.Point(40, 230)
        Me.lblYX0.Name = "lblYX0"
        Me.lblYX0.Size = New System.Drawing.Size(70, 15)
        Me.lblYX0.TabIndex = 83
        Me.lblYX0.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblAMEX8
        '
        Me.lblAMEX8.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAMEX8.Location = New System.Drawing.Point(617, 230)
        Me.lblAMEX8.Name = "lblAMEX8"
        Me.lblAMEX8.Size = New System.Drawing.Size(75, 15)
        Me.lblAMEX8.TabIndex = 82
        Me.lblAMEX8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblAMEX7
        '
        Me.lblAMEX7.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAMEX7.Location = New System.Drawing.Point(545, 230)
        Me.lblAMEX7.Name = "lblAMEX7"
        Me.lblAMEX7.Size = New System.Drawing.Size(75, 15)
        Me.lblAMEX7.TabIndex = 81
        Me.lblAMEX7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblAMEX6
        '
        Me.lblAMEX6.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAMEX6.Location = New System.Drawing.Point(473, 230)
        Me.lblAMEX6.Name = "lblAMEX6"
        Me.lblAMEX6.Size = New System.Drawing.Size(75, 15)
        Me.lblAMEX6.TabIndex = 80
        Me.lblAMEX6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblAMEX5
        '
        Me.lblAMEX5.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAMEX5.Location = New System.Drawing.Point(401, 230)
        Me.lblAMEX5.Name = "lblAMEX5"
        Me.lblAMEX5.Size = New System.Drawing.Size(75, 15)
        Me.lblAMEX5.TabIndex = 79
        Me.lblAMEX5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblAMEX4
        '
        Me.lblAMEX4.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAMEX4.Location = New System.Drawing.Point(328, 230)
        Me.lblAMEX4.Name = "lblAMEX4"
        Me.lblAMEX4.Size = New System.Drawing.Size(75, 15)
        Me.lblAMEX4.TabIndex = 78
        Me.lblAMEX4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblAMEX3
        '
        Me.lblAMEX3.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAMEX3.Location = New System.Drawing.Point(257, 230)
        Me.lblAMEX3.Name = "lblAMEX3"
        Me.lblAMEX3.Size = New System.Drawing.Size(75, 15)
        Me.lblAMEX3.TabIndex = 77
        Me.lblAMEX3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblAMEX2
        '
        Me.lblAMEX2.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAMEX2.Location = New System.Drawing.Point(185, 230)
        Me.lblAMEX2.Name = "lblAMEX2"
        Me.lblAMEX2.Size = New System.Drawing.Size(75, 15)
        Me.lblAMEX2.TabIndex = 76
        Me.lblAMEX2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblAMEX1
        '
        Me.lblAMEX1.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAMEX1.Location = New System.Drawing.Point(114, 230)
        Me.lblAMEX1.Name = "lblAMEX1"
        Me.lblAMEX1.Size = New System.Drawing.Size(75, 15)
        Me.lblAMEX1.TabIndex = 75
        Me.lblAMEX1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_CMT_W7
        '
        Me.lbl_CMT_W7.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.lbl_CMT_W7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl_CMT_W7.Location = New System.Drawing.Point(612, 255)
        Me.lbl_CMT_W7.Name = "lbl_CMT_W7"
        Me.lbl_CMT_W7.Size = New System.Drawing.Size(64, 21)
        Me.lbl_CMT_W7.TabIndex = 74
        Me.lbl_CMT_W7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_CMT_W6
        '
        Me.lbl_CMT_W6.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.lbl_CMT_W6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl_CMT_W6.Location = New System.Drawing.Point(528, 255)
        Me.lbl_CMT_W6.Name = "lbl_CMT_W6"
        Me.lbl_CMT_W6.Size = New System.Drawing.Size(68, 21)
        Me.lbl_CMT_W6.TabIndex = 73
        Me.lbl_CMT_W6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_CMT_W5
        '
        Me.lbl_CMT_W5.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.lbl_CMT_W5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl_CMT_W5.Location = New System.Drawing.Point(448, 255)
        Me.lbl_CMT_W5.Name = "lbl_CMT_W5"
        Me.lbl_CMT_W5.Size = New System.Drawing.Size(68, 21)
        Me.lbl_CMT_W5.TabIndex = 72
        Me.lbl_CMT_W5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_CMT_W4
        '
        Me.lbl_CMT_W4.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.lbl_CMT_W4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl_CMT_W4.Location = New System.Drawing.Point(364, 255)
        Me.lbl_CMT_W4.Name = "lbl_CMT_W4"
        Me.lbl_CMT_W4.Size = New System.Drawing.Size(68, 21)
        Me.lbl_CMT_W4.TabIndex = 71
        Me.lbl_CMT_W4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_CMT_W3
        '
        Me.lbl_CMT_W3.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.lbl_CMT_W3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl_CMT_W3.Location = New System.Drawing.Point(284, 255)
        Me.lbl_CMT_W3.Name = "lbl_CMT_W3"
        Me.lbl_CMT_W3.Size = New System.Drawing.Size(68, 21)
        Me.lbl_CMT_W3.TabIndex = 70
        Me.lbl_CMT_W3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_CMT_W2
        '
        Me.lbl_CMT_W2.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.lbl_CMT_W2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl_CMT_W2.Location = New System.Drawing.Point(200, 255)
        Me.lbl_CMT_W2.Name = "lbl_CMT_W2"
        Me.lbl_CMT_W2.Size = New System.Drawing.Size(68, 21)
        Me.lbl_CMT_W2.TabIndex = 69
        Me.lbl_CMT_W2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_CMT_W1
        '
        Me.lbl_CMT_W1.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.lbl_CMT_W1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl_CMT_W1.Location = New System.Drawing.Point(120, 255)
        Me.lbl_CMT_W1.Name = "lbl_CMT_W1"
        Me.lbl_CMT_W1.Size = New System.Drawing.Size(68, 21)
        Me.lbl_CMT_W1.TabIndex = 68
        Me.lbl_CMT_W1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblAX2
        '
        Me.lblAX2.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAX2.Location = New System.Drawing.Point(620, 230)
        Me.lblAX2.Name = "lblAX2"
        Me.lblAX2.Size = New System.Drawing.Size(80, 15)
        Me.lblAX2.TabIndex = 67
        Me.lblAX2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblAX1
        '
        Me.lblAX1.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAX1.Location = New System.Drawing.Point(112, 230)
        Me.lblAX1.Name = "lblAX1"
        Me.lblAX1.Size = New System.Drawing.Size(80, 15)
        Me.lblAX1.TabIndex = 66
        Me.lblAX1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblYX11
        '
        Me.lblYX11.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblYX11.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblYX11.Location = New System.Drawing.Point(598, 230)
        Me.lblYX11.Name = "lblYX11"
        Me.lblYX11.Size = New System.Drawing.Size(38, 15)
        Me.lblYX11.TabIndex = 65
        Me.lblYX11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblYX10
        '
        Me.lblYX10.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblYX10.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblYX10.Location = New System.Drawing.Point(550, 230)
        Me.lblYX10.Name = "lblYX10"
        Me.lblYX10.Size = New System.Drawing.Size(38, 15)
        Me.lblYX10.TabIndex = 64
        Me.lblYX10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblYX9
        '
        Me.lblYX9.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblYX9.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblYX9.Location = New System.Drawing.Point(502, 230)
        Me.lblYX9.Name = "lblYX9"
        Me.lblYX9.Size = New System.Drawing.Size(38, 15)
        Me.lblYX9.TabIndex = 63
        Me.lblYX9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblYX8
        '
        Me.lblYX8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblYX8.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblYX8.Location = New System.Drawing.Point(454, 230)
        Me.lblYX8.Name = "lblYX8"
        Me.lblYX8.Size = New System.Drawing.Size(38, 15)
        Me.lblYX8.TabIndex = 62
        Me.lblYX8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblYX7
        '
        Me.lblYX7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblYX7.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblYX7.Location = New System.Drawing.Point(406, 230)
        Me.lblYX7.Name = "lblYX7"
        Me.lblYX7.Size = New System.Drawing.Size(38, 15)
        Me.lblYX7.TabIndex = 61
        Me.lblYX7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblYX6
        '
        Me.lblYX6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblYX6.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblYX6.Location = New System.Drawing.Point(358, 230)
        Me.lblYX6.Name = "lblYX6"
        Me.lblYX6.Size = New System.Drawing.Size(38, 15)
        Me.lblYX6.TabIndex = 60
        Me.lblYX6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblYX5
        '
        Me.lblYX5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblYX5.Font = New System.Drawing.Font("Tahoma", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblYX5.Location = New System.Drawing.Point(310, 230)
        Me.lblYX5.Name = "lblYX5"
    End Sub


End Class
