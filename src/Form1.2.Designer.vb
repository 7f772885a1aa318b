Partial Class Form1
    Inherits System.Windows.Forms.Form

    'NOTE: El Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.TabPage5.Controls.Add(Me.Btbajar)
        Me.TabPage5.Controls.Add(Me.BtSubir)
        Me.TabPage5.Controls.Add(Me.Command25)
        Me.TabPage5.Controls.Add(Me.Command22)
        Me.TabPage5.Controls.Add(Me.Label9)
        Me.TabPage5.Controls.Add(Me.Label8)
        Me.TabPage5.Controls.Add(Me.Label12)
        Me.TabPage5.Controls.Add(Me.Label13)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(503, 333)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "TabPage5"
        Me.TabPage5.UseVisualStyleBackColor = True
        'SliderMix
        Me.SliderMix.Location = New System.Drawing.Point(42, 143)
        Me.SliderMix.Name = "SliderMix"
        Me.SliderMix.OcxState = CType(resources.GetObject("SliderMix.OcxState"), System.Windows.Forms.AxHost.State)
        Me.SliderMix.Size = New System.Drawing.Size(249, 25)
        Me.SliderMix.TabIndex = 68
        'HScroll1
        Me.HScroll1.Location = New System.Drawing.Point(277, 43)
        Me.HScroll1.Name = "HScroll1"
        Me.HScroll1.OcxState = CType(resources.GetObject("HScroll1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.HScroll1.Size = New System.Drawing.Size(25, 73)
        Me.HScroll1.TabIndex = 66
        'TabPage6
        Me.TabPage6.Controls.Add(Me.listCarpetas)
        Me.TabPage6.Controls.Add(Me.Command9)
        Me.TabPage6.Controls.Add(Me.Command8)
        Me.TabPage6.Controls.Add(Me.Command1)
        Me.TabPage6.Controls.Add(Me.Command15)
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage6.Size = New System.Drawing.Size(503, 333)
        Me.TabPage6.TabIndex = 5
        Me.TabPage6.Text = "TabPage6"
        Me.TabPage6.UseVisualStyleBackColor = True
        'listCarpetas
        Me.listCarpetas.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader11, Me.ColumnHeader12, Me.ColumnHeader13, Me.ColumnHeader14, Me.ColumnHeader15})
        Me.listCarpetas.HideSelection = False
        Me.listCarpetas.Location = New System.Drawing.Point(6, 133)
        Me.listCarpetas.Name = "listCarpetas"
        Me.listCarpetas.Size = New System.Drawing.Size(470, 171)
        Me.listCarpetas.TabIndex = 96
        Me.listCarpetas.UseCompatibleStateImageBehavior = False
        Me.listCarpetas.View = System.Windows.Forms.View.Details
        'Command9
        Me.Command9.BackColor = System.Drawing.SystemColors.Control
        Me.Command9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command9.Location = New System.Drawing.Point(235, 53)
        Me.Command9.Name = "Command9"
        Me.Command9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command9.Size = New System.Drawing.Size(49, 33)
        Me.Command9.TabIndex = 95
        Me.Command9.Text = "Carg"
        Me.Command9.UseVisualStyleBackColor = False
        'Command8
        Me.Command8.BackColor = System.Drawing.SystemColors.Control
        Me.Command8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command8.Location = New System.Drawing.Point(150, 53)
        Me.Command8.Name = "Command8"
        Me.Command8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command8.Size = New System.Drawing.Size(65, 33)
        Me.Command8.TabIndex = 94
        Me.Command8.Text = "Configurar"
        Me.Command8.UseVisualStyleBackColor = False
        'Command1
        Me.Command1.BackColor = System.Drawing.SystemColors.Control
        Me.Command1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command1.Location = New System.Drawing.Point(162, 85)
        Me.Command1.Name = "Command1"
        Me.Command1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command1.Size = New System.Drawing.Size(41, 25)
        Me.Command1.TabIndex = 93
        Me.Command1.Text = "Play"
        Me.Command1.UseVisualStyleBackColor = False
        'LabelTime
        Me.LabelTime.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelTime.BackColor = System.Drawing.Color.Transparent
        Me.LabelTime.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 30.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTime.ForeColor = System.Drawing.Color.White
        Me.LabelTime.Location = New System.Drawing.Point(192, 138)
        Me.LabelTime.Name = "LabelTime"
        Me.LabelTime.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabelTime.Size = New System.Drawing.Size(170, 42)
        Me.LabelTime.TabIndex = 119
        Me.LabelTime.Text = "  "
        Me.LabelTime.TextAlign = System.Drawing.ContentAlignment.TopCenter
        'PictureBox1
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(270, 86)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(70, 48)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 120
        Me.PictureBox1.TabStop = False
        Me.ToolTip2.SetToolTip(Me.PictureBox1, "Detiene la reproducción actual")
        'PictureBox2
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(198, 36)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(70, 48)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 121
        Me.PictureBox2.TabStop = False
        Me.ToolTip2.SetToolTip(Me.PictureBox2, "Pausa al terminar la canción actual ")
        'PictureBox3
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(198, 86)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(70, 48)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3.TabIndex = 122
        Me.PictureBox3.TabStop = False
        Me.ToolTip2.SetToolTip(Me.PictureBox3, "Pausa la reproducción actual")
        'PictureBox4
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(270, 36)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(70, 48)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox4.TabIndex = 123
        Me.PictureBox4.TabStop = False
        Me.ToolTip2.SetToolTip(Me.PictureBox4, "Siguiente canción")
        'Timer1
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 500
        'PictureBox5
        Me.PictureBox5.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox5.Image = CType(resources.GetObject("PictureBox5.Image"), System.Drawing.Image)
        Me.PictureBox5.Location = New System.Drawing.Point(16, 4)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(154, 168)
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox5.TabIndex = 124
        Me.PictureBox5.TabStop = False
        Me.ToolTip2.SetToolTip(Me.PictureBox5, "Volver a reproducir")
        'Barra1
        Me.Barra1.BackColor = System.Drawing.Color.Transparent
        Me.Barra1.Image = My.Resources.Resources.BarraDes
        Me.Barra1.Location = New System.Drawing.Point(185, 191)
        Me.Barra1.Name = "Barra1"
        Me.Barra1.Size = New System.Drawing.Size(15, 25)
        Me.Barra1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Barra1.TabIndex = 125
        Me.Barra1.TabStop = False
        'Barra2
        Me.Barra2.BackColor = System.Drawing.Color.Transparent
        Me.Barra2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Barra2.Image = My.Resources.Resources.Redondo2
        Me.Barra2.Location = New System.Drawing.Point(188, 191)
        Me.Barra2.Name = "Barra2"
        Me.Barra2.Size = New System.Drawing.Size(27, 25)
        Me.Barra2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Barra2.TabIndex = 126
        Me.Barra2.TabStop = False
        'FernderMaster
        Me.FernderMaster.BackColor = System.Drawing.Color.Transparent
        Me.FernderMaster.Cursor = System.Windows.Forms.Cursors.HSplit
        Me.FernderMaster.Image = CType(resources.GetObject("FernderMaster.Image"), System.Drawing.Image)
        Me.FernderMaster.Location = New System.Drawing.Point(388, 102)
        Me.FernderMaster.Name = "FernderMaster"
        Me.FernderMaster.Size = New System.Drawing.Size(13, 33)
        Me.FernderMaster.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.FernderMaster.TabIndex = 127
        Me.FernderMaster.TabStop = False
        'PictureBox6
        Me.PictureBox6.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox6.Location = New System.Drawing.Point(586, 278)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(52, 48)
        Me.PictureBox6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox6.TabIndex = 129
        Me.PictureBox6.TabStop = False
        Me.PictureBox6.Visible = False
        'PictureBox7
        Me.PictureBox7.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox7.Location = New System.Drawing.Point(586, 332)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(52, 48)
        Me.PictureBox7.TabIndex = 130
        Me.PictureBox7.TabStop = False
        Me.PictureBox7.Visible = False
        'PictureBox8
        Me.PictureBox8.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox8.Location = New System.Drawing.Point(586, 387)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(52, 48)
        Me.PictureBox8.TabIndex = 131
        Me.PictureBox8.TabStop = False
        Me.PictureBox8.Visible = False
        'PictureBox9
        Me.PictureBox9.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox9.Location = New System.Drawing.Point(586, 440)
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.Size = New System.Drawing.Size(52, 48)
        Me.PictureBox9.TabIndex = 132
        Me.PictureBox9.TabStop = False
        Me.PictureBox9.Visible = False
        'PictureBox10
        Me.PictureBox10.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox10.Location = New System.Drawing.Point(586, 494)
        Me.PictureBox10.Name = "PictureBox10"
        Me.PictureBox10.Size = New System.Drawing.Size(52, 48)
        Me.PictureBox10.TabIndex = 133
        Me.PictureBox10.TabStop = False
        Me.PictureBox10.Visible = False
        'PictureBox11
        Me.PictureBox11.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox11.Location = New System.Drawing.Point(586, 548)
        Me.PictureBox11.Name = "PictureBox11"
        Me.PictureBox11.Size = New System.Drawing.Size(52, 48)
        Me.PictureBox11.TabIndex = 134
        Me.PictureBox11.TabStop = False
        Me.PictureBox11.Visible = False
        'PictureBox12
        Me.PictureBox12.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox12.Location = New System.Drawing.Point(586, 602)
        Me.PictureBox12.Name = "PictureBox12"
        Me.PictureBox12.Size = New System.Drawing.Size(52, 48)
        Me.PictureBox12.TabIndex = 135
        Me.PictureBox12.TabStop = False
        Me.PictureBox12.Visible = False
        'PictureBox13
        Me.PictureBox13.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox13.Location = New System.Drawing.Point(586, 656)
        Me.PictureBox13.Name = "PictureBox13"
        Me.PictureBox13.Size = New System.Drawing.Size(52, 48)
        Me.PictureBox13.TabIndex = 136
        Me.PictureBox13.TabStop = False
        Me.PictureBox13.Visible = False
        'PicFondoLista1
        Me.PicFondoLista1.BackgroundImage = CType(resources.GetObject("PicFondoLista1.BackgroundImage"), System.Drawing.Image)
        Me.PicFondoLista1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PicFondoLista1.Location = New System.Drawing.Point(637, 278)
        Me.PicFondoLista1.Name = "PicFondoLista1"
        Me.PicFondoLista1.Size = New System.Drawing.Size(347, 48)
        Me.PicFondoLista1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicFondoLista1.TabIndex = 137
        Me.PicFondoLista1.TabStop = False
        Me.PicFondoLista1.Visible = False
        'LblCLista1
        Me.LblCLista1.AutoEllipsis = True
        Me.LblCLista1.BackColor = System.Drawing.Color.Transparent
        Me.LblCLista1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCLista1.ForeColor = System.Drawing.Color.White
        Me.LblCLista1.Location = New System.Drawing.Point(638, 278)
        Me.LblCLista1.Name = "LblCLista1"
        Me.LblCLista1.Size = New System.Drawing.Size(300, 30)
        Me.LblCLista1.TabIndex = 138
        Me.LblCLista1.Text = "Canción del desierto gato"
        Me.LblCLista1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblCLista1.Visible = False
        'LblALista1
        Me.LblALista1.AutoEllipsis = True
        Me.LblALista1.BackColor = System.Drawing.Color.Transparent
        Me.LblALista1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblALista1.ForeColor = System.Drawing.Color.White
        Me.LblALista1.Location = New System.Drawing.Point(639, 307)
        Me.LblALista1.Name = "LblALista1"
        Me.LblALista1.Size = New System.Drawing.Size(280, 19)
        Me.LblALista1.TabIndex = 139
        Me.LblALista1.Text = "Hillsong United"
        Me.LblALista1.Visible = False
        'PictureBox14
        Me.PictureBox14.BackgroundImage = CType(resources.GetObject("PictureBox14.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox14.Location = New System.Drawing.Point(637, 323)
        Me.PictureBox14.Name = "PictureBox14"
        Me.PictureBox14.Size = New System.Drawing.Size(347, 10)
        Me.PictureBox14.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox14.TabIndex = 140
        Me.PictureBox14.TabStop = False
        Me.PictureBox14.Visible = False
        'PictureBox15
        Me.PictureBox15.BackgroundImage = CType(resources.GetObject("PictureBox15.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox15.Location = New System.Drawing.Point(637, 378)
        Me.PictureBox15.Name = "PictureBox15"
        Me.PictureBox15.Size = New System.Drawing.Size(347, 10)
        Me.PictureBox15.TabIndex = 142
        Me.PictureBox15.TabStop = False
        Me.PictureBox15.Visible = False
        'PictureBox16
        Me.PictureBox16.BackgroundImage = CType(resources.GetObject("PictureBox16.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox16.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox16.Location = New System.Drawing.Point(637, 332)
        Me.PictureBox16.Name = "PictureBox16"
        Me.PictureBox16.Size = New System.Drawing.Size(347, 48)
        Me.PictureBox16.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox16.TabIndex = 141
        Me.PictureBox16.TabStop = False
        Me.PictureBox16.Visible = False
        'PictureBox17
        Me.PictureBox17.BackgroundImage = CType(resources.GetObject("PictureBox17.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox17.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox17.Location = New System.Drawing.Point(961, 272)
        Me.PictureBox17.Name = "PictureBox17"
        Me.PictureBox17.Size = New System.Drawing.Size(23, 26)
        Me.PictureBox17.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox17.TabIndex = 143
        Me.PictureBox17.TabStop = False
        Me.ToolTip2.SetToolTip(Me.PictureBox17, "Agregar a la lista del pistas de fondo")
        Me.PictureBox17.Visible = False
        'PictureBox18
        Me.PictureBox18.BackgroundImage = CType(resources.GetObject("PictureBox18.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox18.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox18.Location = New System.Drawing.Point(936, 272)
        Me.PictureBox18.Name = "PictureBox18"
        Me.PictureBox18.Size = New System.Drawing.Size(23, 26)
        Me.PictureBox18.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox18.TabIndex = 144
        Me.PictureBox18.TabStop = False
        Me.ToolTip2.SetToolTip(Me.PictureBox18, "Escuchar en monitor")
        Me.PictureBox18.Visible = False
        'Lbltime1
        Me.Lbltime1.BackColor = System.Drawing.Color.Transparent
        Me.Lbltime1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbltime1.ForeColor = System.Drawing.Color.White
        Me.Lbltime1.Location = New System.Drawing.Point(918, 299)
        Me.Lbltime1.Name = "Lbltime1"
        Me.Lbltime1.Size = New System.Drawing.Size(66, 27)
        Me.Lbltime1.TabIndex = 145
        Me.Lbltime1.Text = "01:20:21"
        Me.Lbltime1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Lbltime1.Visible = False
        'PictureBox19
        Me.PictureBox19.BackgroundImage = CType(resources.GetObject("PictureBox19.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox19.Location = New System.Drawing.Point(637, 431)
        Me.PictureBox19.Name = "PictureBox19"
        Me.PictureBox19.Size = New System.Drawing.Size(347, 10)
        Me.PictureBox19.TabIndex = 147
        Me.PictureBox19.TabStop = False
        Me.PictureBox19.Visible = False
        'PictureBox20
        Me.PictureBox20.BackgroundImage = CType(resources.GetObject("PictureBox20.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox20.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox20.Location = New System.Drawing.Point(637, 387)
        Me.PictureBox20.Name = "PictureBox20"
        Me.PictureBox20.Size = New System.Drawing.Size(347, 48)
        Me.PictureBox20.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox20.TabIndex = 146
        Me.PictureBox20.TabStop = False
        Me.PictureBox20.Visible = False
        'PictureBox21
        Me.PictureBox21.BackgroundImage = CType(resources.GetObject("PictureBox21.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox21.Location = New System.Drawing.Point(637, 485)
        Me.PictureBox21.Name = "PictureBox21"
        Me.PictureBox21.Size = New System.Drawing.Size(347, 10)
        Me.PictureBox21.TabIndex = 149
        Me.PictureBox21.TabStop = False
        Me.PictureBox21.Visible = False
        'PictureBox22
        Me.PictureBox22.BackgroundImage = CType(resources.GetObject("PictureBox22.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox22.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox22.Location = New System.Drawing.Point(637, 440)
        Me.PictureBox22.Name = "PictureBox22"
        Me.PictureBox22.Size = New System.Drawing.Size(347, 48)
        Me.PictureBox22.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox22.TabIndex = 148
        Me.PictureBox22.TabStop = False
        Me.PictureBox22.Visible = False
        'PictureBox23
        Me.PictureBox23.BackgroundImage = CType(resources.GetObject("PictureBox23.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox23.Location = New System.Drawing.Point(637, 538)
        Me.PictureBox23.Name = "PictureBox23"
        Me.PictureBox23.Size = New System.Drawing.Size(347, 10)
        Me.PictureBox23.TabIndex = 151
        Me.PictureBox23.TabStop = False
        Me.PictureBox23.Visible = False
        'PictureBox24
        Me.PictureBox24.BackgroundImage = CType(resources.GetObject("PictureBox24.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox24.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox24.Location = New System.Drawing.Point(637, 494)
        Me.PictureBox24.Name = "PictureBox24"
        Me.PictureBox24.Size = New System.Drawing.Size(347, 48)
        Me.PictureBox24.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox24.TabIndex = 150
        Me.PictureBox24.TabStop = False
        Me.PictureBox24.Visible = False
        'PictureBox25
        Me.PictureBox25.BackgroundImage = CType(resources.GetObject("PictureBox25.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox25.Location = New System.Drawing.Point(637, 592)
        Me.PictureBox25.Name = "PictureBox25"
        Me.PictureBox25.Size = New System.Drawing.Size(347, 10)
        Me.PictureBox25.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox25.TabIndex = 153
        Me.PictureBox25.TabStop = False
        Me.PictureBox25.Visible = False
        'PictureBox26
        Me.PictureBox26.BackgroundImage = CType(resources.GetObject("PictureBox26.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox26.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox26.Location = New System.Drawing.Point(637, 548)
        Me.PictureBox26.Name = "PictureBox26"
        Me.PictureBox26.Size = New System.Drawing.Size(347, 48)
        Me.PictureBox26.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox26.TabIndex = 152
        Me.PictureBox26.TabStop = False
        Me.PictureBox26.Visible = False
        'PictureBox27
        Me.PictureBox27.BackgroundImage = CType(resources.GetObject("PictureBox27.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox27.Location = New System.Drawing.Point(637, 646)
        Me.PictureBox27.Name = "PictureBox27"
        Me.PictureBox27.Size = New System.Drawing.Size(347, 10)
        Me.PictureBox27.TabIndex = 155
        Me.PictureBox27.TabStop = False
        Me.PictureBox27.Visible = False
        'PictureBox28
        Me.PictureBox28.BackgroundImage = CType(resources.GetObject("PictureBox28.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox28.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox28.Location = New System.Drawing.Point(637, 602)
        Me.PictureBox28.Name = "PictureBox28"
        Me.PictureBox28.Size = New System.Drawing.Size(347, 48)
        Me.PictureBox28.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox28.TabIndex = 154
        Me.PictureBox28.TabStop = False
        Me.PictureBox28.Visible = False
        'PictureBox29
        Me.PictureBox29.BackgroundImage = CType(resources.GetObject("PictureBox29.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox29.Location = New System.Drawing.Point(637, 695)
        Me.PictureBox29.Name = "PictureBox29"
        Me.PictureBox29.Size = New System.Drawing.Size(347, 13)
        Me.PictureBox29.TabIndex = 157
        Me.PictureBox29.TabStop = False
        Me.PictureBox29.Visible = False
        'PictureBox30
        Me.PictureBox30.BackgroundImage = CType(resources.GetObject("PictureBox30.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox30.Location = New System.Drawing.Point(637, 656)
        Me.PictureBox30.Name = "PictureBox30"
        Me.PictureBox30.Size = New System.Drawing.Size(347, 48)
        Me.PictureBox30.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox30.TabIndex = 156
        Me.PictureBox30.TabStop = False
        Me.PictureBox30.Visible = False
        'Label1
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(918, 355)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(66, 25)
        Me.Label1.TabIndex = 162
        Me.Label1.Text = "01:20:21"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label1.Visible = False
        'PictureBox31
        Me.PictureBox31.BackgroundImage = CType(resources.GetObject("PictureBox31.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox31.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox31.Location = New System.Drawing.Point(936, 328)
        Me.PictureBox31.Name = "PictureBox31"
        Me.PictureBox31.Size = New System.Drawing.Size(23, 26)
        Me.PictureBox31.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox31.TabIndex = 161
        Me.PictureBox31.TabStop = False
        Me.ToolTip2.SetToolTip(Me.PictureBox31, "Escuchar en monitor")
        Me.PictureBox31.Visible = False
        'PictureBox32
        Me.PictureBox32.BackgroundImage = CType(resources.GetObject("PictureBox32.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox32.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox32.Location = New System.Drawing.Point(961, 328)
        Me.PictureBox32.Name = "PictureBox32"
        Me.PictureBox32.Size = New System.Drawing.Size(23, 26)
        Me.PictureBox32.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox32.TabIndex = 160
        Me.PictureBox32.TabStop = False
        Me.ToolTip2.SetToolTip(Me.PictureBox32, "Agregar a la lista del pistas de fondo")
        Me.PictureBox32.Visible = False
        'Label2
        Me.Label2.AutoEllipsis = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(638, 361)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(281, 19)
        Me.Label2.TabIndex = 159
        Me.Label2.Text = "Hillsong United"
        Me.Label2.Visible = False
        'Label4
        Me.Label4.AutoEllipsis = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(637, 332)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(301, 30)
        Me.Label4.TabIndex = 158
        Me.Label4.Text = "Canción del desierto gato"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label4.Visible = False
        'Label6
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(918, 411)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(66, 24)
        Me.Label6.TabIndex = 167
        Me.Label6.Text = "01:20:21"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label6.Visible = False
        'PictureBox33
        Me.PictureBox33.BackgroundImage = CType(resources.GetObject("PictureBox33.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox33.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox33.Location = New System.Drawing.Point(936, 383)
        Me.PictureBox33.Name = "PictureBox33"
        Me.PictureBox33.Size = New System.Drawing.Size(23, 26)
        Me.PictureBox33.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox33.TabIndex = 166
        Me.PictureBox33.TabStop = False
        Me.ToolTip2.SetToolTip(Me.PictureBox33, "Escuchar en monitor")
        Me.PictureBox33.Visible = False
        'PictureBox34
        Me.PictureBox34.BackgroundImage = CType(resources.GetObject("PictureBox34.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox34.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox34.Location = New System.Drawing.Point(961, 383)
        Me.PictureBox34.Name = "PictureBox34"
        Me.PictureBox34.Size = New System.Drawing.Size(23, 26)
        Me.PictureBox34.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox34.TabIndex = 165
        Me.PictureBox34.TabStop = False
        Me.ToolTip2.SetToolTip(Me.PictureBox34, "Agregar a la lista del pistas de fondo")
        Me.PictureBox34.Visible = False
        'Label10
        Me.Label10.AutoEllipsis = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.White
        Me.Label10.Location = New System.Drawing.Point(638, 416)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(281, 19)
        Me.Label10.TabIndex = 164
        Me.Label10.Text = "Hillsong United"
        Me.Label10.Visible = False
        'Label16
        Me.Label16.AutoEllipsis = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.White
        Me.Label16.Location = New System.Drawing.Point(637, 387)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(301, 30)
        Me.Label16.TabIndex = 163
        Me.Label16.Text = "Canción del desierto gato"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label16.Visible = False
        'Label17
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.White
        Me.Label17.Location = New System.Drawing.Point(918, 465)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(66, 23)
        Me.Label17.TabIndex = 172
        Me.Label17.Text = "01:20:21"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label17.Visible = False
        'PictureBox35
        Me.PictureBox35.BackgroundImage = CType(resources.GetObject("PictureBox35.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox35.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox35.Location = New System.Drawing.Point(937, 439)
        Me.PictureBox35.Name = "PictureBox35"
        Me.PictureBox35.Size = New System.Drawing.Size(23, 26)
        Me.PictureBox35.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox35.TabIndex = 171
        Me.PictureBox35.TabStop = False
        Me.ToolTip2.SetToolTip(Me.PictureBox35, "Escuchar en monitor")
        Me.PictureBox35.Visible = False
        'PictureBox36
        Me.PictureBox36.BackgroundImage = CType(resources.GetObject("PictureBox36.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox36.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox36.Location = New System.Drawing.Point(962, 439)
        Me.PictureBox36.Name = "PictureBox36"
        Me.PictureBox36.Size = New System.Drawing.Size(23, 26)
        Me.PictureBox36.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox36.TabIndex = 170
        Me.PictureBox36.TabStop = False
        Me.ToolTip2.SetToolTip(Me.PictureBox36, "Agregar a la lista del pistas de fondo")
        Me.PictureBox36.Visible = False
        'Label18
        Me.Label18.AutoEllipsis = True
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.White
        Me.Label18.Location = New System.Drawing.Point(638, 469)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(281, 19)
        Me.Label18.TabIndex = 169
        Me.Label18.Text = "Hillsong United"
        Me.Label18.Visible = False
        'Label19
        Me.Label19.AutoEllipsis = True
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.White
        Me.Label19.Location = New System.Drawing.Point(637, 440)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(301, 30)
        Me.Label19.TabIndex = 168
        Me.Label19.Text = "Canción del desierto gato"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label19.Visible = False
        'Label20
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.White
        Me.Label20.Location = New System.Drawing.Point(918, 519)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(66, 23)
        Me.Label20.TabIndex = 177
        Me.Label20.Text = "01:20:21"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label20.Visible = False
        'PictureBox37
        Me.PictureBox37.BackgroundImage = CType(resources.GetObject("PictureBox37.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox37.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox37.Location = New System.Drawing.Point(936, 493)
        Me.PictureBox37.Name = "PictureBox37"
        Me.PictureBox37.Size = New System.Drawing.Size(23, 26)
        Me.PictureBox37.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox37.TabIndex = 176
        Me.PictureBox37.TabStop = False
        Me.ToolTip2.SetToolTip(Me.PictureBox37, "Escuchar en monitor")
        Me.PictureBox37.Visible = False
        'PictureBox38
        Me.PictureBox38.BackgroundImage = CType(resources.GetObject("PictureBox38.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox38.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox38.Location = New System.Drawing.Point(961, 493)
        Me.PictureBox38.Name = "PictureBox38"
        Me.PictureBox38.Size = New System.Drawing.Size(23, 26)
        Me.PictureBox38.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox38.TabIndex = 175
        Me.PictureBox38.TabStop = False
        Me.ToolTip2.SetToolTip(Me.PictureBox38, "Agregar a la lista del pistas de fondo")
        Me.PictureBox38.Visible = False
        'Label21
        Me.Label21.AutoEllipsis = True
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.White
        Me.Label21.Location = New System.Drawing.Point(638, 523)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(281, 19)
        Me.Label21.TabIndex = 174
        Me.Label21.Text = "Hillsong United"
        Me.Label21.Visible = False
        'Label22
        Me.Label22.AutoEllipsis = True
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.White
        Me.Label22.Location = New System.Drawing.Point(637, 495)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(301, 30)
        Me.Label22.TabIndex = 173
        Me.Label22.Text = "Canción del desierto gato"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label22.Visible = False
        'Label23
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.White
        Me.Label23.Location = New System.Drawing.Point(918, 570)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(66, 25)
        Me.Label23.TabIndex = 182
        Me.Label23.Text = "01:20:21"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label23.Visible = False
        'PictureBox39
        Me.PictureBox39.BackgroundImage = CType(resources.GetObject("PictureBox39.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox39.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox39.Location = New System.Drawing.Point(936, 542)
        Me.PictureBox39.Name = "PictureBox39"
        Me.PictureBox39.Size = New System.Drawing.Size(23, 26)
        Me.PictureBox39.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox39.TabIndex = 181
        Me.PictureBox39.TabStop = False
        Me.ToolTip2.SetToolTip(Me.PictureBox39, "Escuchar en monitor")
        Me.PictureBox39.Visible = False
        'PictureBox40
        Me.PictureBox40.BackgroundImage = CType(resources.GetObject("PictureBox40.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox40.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox40.Location = New System.Drawing.Point(961, 542)
        Me.PictureBox40.Name = "PictureBox40"
        Me.PictureBox40.Size = New System.Drawing.Size(23, 26)
        Me.PictureBox40.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox40.TabIndex = 180
        Me.PictureBox40.TabStop = False
        Me.ToolTip2.SetToolTip(Me.PictureBox40, "Agregar a la lista del pistas de fondo")
        Me.PictureBox40.Visible = False
        'Label24
        Me.Label24.AutoEllipsis = True
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.White
        Me.Label24.Location = New System.Drawing.Point(638, 577)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(281, 19)
        Me.Label24.TabIndex = 179
        Me.Label24.Text = "Hillsong United"
        Me.Label24.Visible = False
        'Label25
        Me.Label25.AutoEllipsis = True
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.White
        Me.Label25.Location = New System.Drawing.Point(637, 547)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(301, 30)
        Me.Label25.TabIndex = 178
        Me.Label25.Text = "Canción del desierto gato"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label25.Visible = False
        'Label26
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.White
        Me.Label26.Location = New System.Drawing.Point(918, 625)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(66, 25)
        Me.Label26.TabIndex = 187
        Me.Label26.Text = "01:20:21"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label26.Visible = False
        'PictureBox41
        Me.PictureBox41.BackgroundImage = CType(resources.GetObject("PictureBox41.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox41.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox41.Location = New System.Drawing.Point(936, 598)
        Me.PictureBox41.Name = "PictureBox41"
        Me.PictureBox41.Size = New System.Drawing.Size(23, 26)
        Me.PictureBox41.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox41.TabIndex = 186
        Me.PictureBox41.TabStop = False
        Me.ToolTip2.SetToolTip(Me.PictureBox41, "Escuchar en monitor")
        Me.PictureBox41.Visible = False
        'PictureBox42
        Me.PictureBox42.BackgroundImage = CType(resources.GetObject("PictureBox42.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox42.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox42.Location = New System.Drawing.Point(961, 598)
        Me.PictureBox42.Name = "PictureBox42"
        Me.PictureBox42.Size = New System.Drawing.Size(23, 26)
        Me.PictureBox42.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox42.TabIndex = 185
        Me.PictureBox42.TabStop = False
        Me.ToolTip2.SetToolTip(Me.PictureBox42, "Agregar a la lista del pistas de fondo")
        Me.PictureBox42.Visible = False
        'Label27
        Me.Label27.AutoEllipsis = True
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.White
        Me.Label27.Location = New System.Drawing.Point(638, 631)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(281, 19)
        Me.Label27.TabIndex = 184
        Me.Label27.Text = "Hillsong United"
        Me.Label27.Visible = False
        'Label28
        Me.Label28.AutoEllipsis = True
        Me.Label28.BackColor = System.Drawing.Color.Transparent
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.White
        Me.Label28.Location = New System.Drawing.Point(637, 601)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(301, 30)
        Me.Label28.TabIndex = 183
        Me.Label28.Text = "Canción del desierto gato"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label28.Visible = False
        'Label29
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.White
        Me.Label29.Location = New System.Drawing.Point(918, 676)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(66, 26)
        Me.Label29.TabIndex = 192
        Me.Label29.Text = "01:20:21"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label29.Visible = False
        'PictureBox43
        Me.PictureBox43.BackgroundImage = CType(resources.GetObject("PictureBox43.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox43.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox43.Location = New System.Drawing.Point(936, 650)
        Me.PictureBox43.Name = "PictureBox43"
        Me.PictureBox43.Size = New System.Drawing.Size(23, 26)
        Me.PictureBox43.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox43.TabIndex = 191
        Me.PictureBox43.TabStop = False
        Me.ToolTip2.SetToolTip(Me.PictureBox43, "Escuchar en monitor")
        Me.PictureBox43.Visible = False
        'PictureBox44
        Me.PictureBox44.BackgroundImage = CType(resources.GetObject("PictureBox44.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox44.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox44.Location = New System.Drawing.Point(961, 650)
        Me.PictureBox44.Name = "PictureBox44"
        Me.PictureBox44.Size = New System.Drawing.Size(23, 26)
        Me.PictureBox44.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox44.TabIndex = 190
        Me.PictureBox44.TabStop = False
        Me.ToolTip2.SetToolTip(Me.PictureBox44, "Agregar a la lista del pistas de fondo")
        Me.PictureBox44.Visible = False
        'moniartista
        Me.moniartista.AutoEllipsis = True
        Me.moniartista.BackColor = System.Drawing.Color.Transparent
        Me.moniartista.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.moniartista.ForeColor = System.Drawing.Color.White
        Me.moniartista.Location = New System.Drawing.Point(624, 727)
        Me.moniartista.Name = "moniartista"
        Me.moniartista.Size = New System.Drawing.Size(206, 21)
        Me.moniartista.TabIndex = 189
        Me.moniartista.Text = " "
        'monicancion
        Me.monicancion.AutoEllipsis = True
        Me.monicancion.BackColor = System.Drawing.Color.Transparent
        Me.monicancion.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.monicancion.ForeColor = System.Drawing.Color.White
        Me.monicancion.Location = New System.Drawing.Point(622, 711)
        Me.monicancion.Name = "monicancion"
        Me.monicancion.Size = New System.Drawing.Size(208, 22)
        Me.monicancion.TabIndex = 188
        Me.monicancion.Text = " "
        'Label32
        Me.Label32.BackColor = System.Drawing.Color.Transparent
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.White
        Me.Label32.Location = New System.Drawing.Point(419, 495)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(95, 26)
        Me.Label32.TabIndex = 232
        Me.Label32.Text = "01:20:21"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.Label32.Visible = False
        'Label33
        Me.Label33.AutoEllipsis = True
        Me.Label33.BackColor = System.Drawing.Color.Transparent
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.White
        Me.Label33.Location = New System.Drawing.Point(95, 503)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(324, 19)
        Me.Label33.TabIndex = 229
        Me.Label33.Text = "Hillsong United"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label33.Visible = False
        'Label34
        Me.Label34.AutoEllipsis = True
        Me.Label34.BackColor = System.Drawing.Color.Transparent
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.White
        Me.Label34.Location = New System.Drawing.Point(95, 473)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(324, 30)
        Me.Label34.TabIndex = 228
        Me.Label34.Text = "Canción del desierto gato"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label34.Visible = False
        'Label35
        Me.Label35.BackColor = System.Drawing.Color.Transparent
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.White
        Me.Label35.Location = New System.Drawing.Point(419, 440)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(95, 26)
        Me.Label35.TabIndex = 227
        Me.Label35.Text = "01:20:21"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.Label35.Visible = False
        'Label36
        Me.Label36.AutoEllipsis = True
        Me.Label36.BackColor = System.Drawing.Color.Transparent
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.White
        Me.Label36.Location = New System.Drawing.Point(95, 449)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(324, 19)
        Me.Label36.TabIndex = 224
        Me.Label36.Text = "Hillsong United"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label36.Visible = False
        'Label37
        Me.Label37.AutoEllipsis = True
        Me.Label37.BackColor = System.Drawing.Color.Transparent
        Me.Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.Color.White
        Me.Label37.Location = New System.Drawing.Point(95, 419)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(324, 30)
        Me.Label37.TabIndex = 223
        Me.Label37.Text = "Canción del desierto gato"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label37.Visible = False
        'Label38
        Me.Label38.BackColor = System.Drawing.Color.Transparent
        Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.White
        Me.Label38.Location = New System.Drawing.Point(419, 388)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(95, 25)
        Me.Label38.TabIndex = 222
        Me.Label38.Text = "01:20:21"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.Label38.Visible = False
        'Label39
        Me.Label39.AutoEllipsis = True
        Me.Label39.BackColor = System.Drawing.Color.Transparent
        Me.Label39.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.White
        Me.Label39.Location = New System.Drawing.Point(95, 395)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(324, 19)
        Me.Label39.TabIndex = 219
        Me.Label39.Text = "Hillsong United"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label39.Visible = False
        'Label40
        Me.Label40.AutoEllipsis = True
        Me.Label40.BackColor = System.Drawing.Color.Transparent
        Me.Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.ForeColor = System.Drawing.Color.White
        Me.Label40.Location = New System.Drawing.Point(95, 366)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(324, 30)
        Me.Label40.TabIndex = 218
        Me.Label40.Text = "Canción del desierto gato"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label40.Visible = False
        'Label41
        Me.Label41.BackColor = System.Drawing.Color.Transparent
        Me.Label41.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.ForeColor = System.Drawing.Color.White
        Me.Label41.Location = New System.Drawing.Point(419, 333)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(95, 26)
        Me.Label41.TabIndex = 217
        Me.Label41.Text = "01:20:21"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.Label41.Visible = False
        'PictureBox53
        Me.PictureBox53.BackgroundImage = CType(resources.GetObject("PictureBox53.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox53.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox53.Location = New System.Drawing.Point(467, 309)
        Me.PictureBox53.Name = "PictureBox53"
        Me.PictureBox53.Size = New System.Drawing.Size(23, 26)
        Me.PictureBox53.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox53.TabIndex = 216
        Me.PictureBox53.TabStop = False
        Me.ToolTip2.SetToolTip(Me.PictureBox53, "Escuchar en monitor")
        Me.PictureBox53.Visible = False
        'PictureBox54
        Me.PictureBox54.BackgroundImage = CType(resources.GetObject("PictureBox54.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox54.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox54.Location = New System.Drawing.Point(492, 309)
        Me.PictureBox54.Name = "PictureBox54"
        Me.PictureBox54.Size = New System.Drawing.Size(23, 26)
        Me.PictureBox54.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox54.TabIndex = 215
        Me.PictureBox54.TabStop = False
        Me.ToolTip2.SetToolTip(Me.PictureBox54, "Eliminar")
        Me.PictureBox54.Visible = False
        'Label42
        Me.Label42.AutoEllipsis = True
        Me.Label42.BackColor = System.Drawing.Color.Transparent
        Me.Label42.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.ForeColor = System.Drawing.Color.White
        Me.Label42.Location = New System.Drawing.Point(95, 342)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(324, 19)
        Me.Label42.TabIndex = 214
        Me.Label42.Text = "Hillsong United"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label42.Visible = False
        'Label43
        Me.Label43.AutoEllipsis = True
        Me.Label43.BackColor = System.Drawing.Color.Transparent
        Me.Label43.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.ForeColor = System.Drawing.Color.White
        Me.Label43.Location = New System.Drawing.Point(95, 312)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(324, 30)
        Me.Label43.TabIndex = 213
        Me.Label43.Text = "Canción del desierto gato"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label43.Visible = False
        'PictureBox56
        Me.PictureBox56.BackgroundImage = CType(resources.GetObject("PictureBox56.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox56.Location = New System.Drawing.Point(94, 473)
        Me.PictureBox56.Name = "PictureBox56"
        Me.PictureBox56.Size = New System.Drawing.Size(421, 48)
        Me.PictureBox56.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox56.TabIndex = 211
        Me.PictureBox56.TabStop = False
        Me.PictureBox56.Visible = False
        'PictureBox57
        Me.PictureBox57.BackgroundImage = CType(resources.GetObject("PictureBox57.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox57.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox57.Location = New System.Drawing.Point(94, 463)
        Me.PictureBox57.Name = "PictureBox57"
        Me.PictureBox57.Size = New System.Drawing.Size(420, 10)
        Me.PictureBox57.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox57.TabIndex = 210
        Me.PictureBox57.TabStop = False
        Me.PictureBox57.Visible = False
        'PictureBox58
        Me.PictureBox58.BackgroundImage = CType(resources.GetObject("PictureBox58.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox58.Location = New System.Drawing.Point(94, 419)
        Me.PictureBox58.Name = "PictureBox58"
        Me.PictureBox58.Size = New System.Drawing.Size(421, 48)
        Me.PictureBox58.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox58.TabIndex = 209
        Me.PictureBox58.TabStop = False
        Me.PictureBox58.Visible = False
        'PictureBox59
        Me.PictureBox59.BackgroundImage = CType(resources.GetObject("PictureBox59.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox59.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox59.Location = New System.Drawing.Point(95, 409)
        Me.PictureBox59.Name = "PictureBox59"
        Me.PictureBox59.Size = New System.Drawing.Size(420, 10)
        Me.PictureBox59.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox59.TabIndex = 208
        Me.PictureBox59.TabStop = False
        Me.PictureBox59.Visible = False
        'PictureBox60
        Me.PictureBox60.BackgroundImage = CType(resources.GetObject("PictureBox60.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox60.Location = New System.Drawing.Point(95, 366)
        Me.PictureBox60.Name = "PictureBox60"
        Me.PictureBox60.Size = New System.Drawing.Size(421, 48)
        Me.PictureBox60.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox60.TabIndex = 207
        Me.PictureBox60.TabStop = False
        Me.PictureBox60.Visible = False
        'Label44
        Me.Label44.BackColor = System.Drawing.Color.Transparent
        Me.Label44.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.ForeColor = System.Drawing.Color.White
        Me.Label44.Location = New System.Drawing.Point(419, 278)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(95, 28)
        Me.Label44.TabIndex = 206
        Me.Label44.Text = "01:20:21"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.Label44.Visible = False
        'PictureBox63
        Me.PictureBox63.BackgroundImage = CType(resources.GetObject("PictureBox63.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox63.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox63.Location = New System.Drawing.Point(95, 355)
        Me.PictureBox63.Name = "PictureBox63"
        Me.PictureBox63.Size = New System.Drawing.Size(420, 10)
        Me.PictureBox63.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox63.TabIndex = 203
        Me.PictureBox63.TabStop = False
        Me.PictureBox63.Visible = False
        'PictureBox64
        Me.PictureBox64.BackgroundImage = CType(resources.GetObject("PictureBox64.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox64.Location = New System.Drawing.Point(95, 312)
        Me.PictureBox64.Name = "PictureBox64"
        Me.PictureBox64.Size = New System.Drawing.Size(421, 48)
        Me.PictureBox64.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox64.TabIndex = 202
        Me.PictureBox64.TabStop = False
        Me.PictureBox64.Visible = False
        'PictureBox65
        Me.PictureBox65.BackgroundImage = CType(resources.GetObject("PictureBox65.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox65.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox65.Location = New System.Drawing.Point(95, 303)
        Me.PictureBox65.Name = "PictureBox65"
        Me.PictureBox65.Size = New System.Drawing.Size(420, 10)
        Me.PictureBox65.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox65.TabIndex = 201
        Me.PictureBox65.TabStop = False
        Me.PictureBox65.Visible = False
        'Label45
        Me.Label45.AutoEllipsis = True
        Me.Label45.BackColor = System.Drawing.Color.Transparent
        Me.Label45.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.ForeColor = System.Drawing.Color.White
        Me.Label45.Location = New System.Drawing.Point(95, 289)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(324, 19)
        Me.Label45.TabIndex = 200
        Me.Label45.Text = "Hillsong United"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label45.Visible = False
        'Label46
        Me.Label46.AutoEllipsis = True
        Me.Label46.BackColor = System.Drawing.Color.Transparent
        Me.Label46.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.ForeColor = System.Drawing.Color.White
        Me.Label46.Location = New System.Drawing.Point(95, 259)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(324, 30)
        Me.Label46.TabIndex = 199
        Me.Label46.Text = "Canción del desierto gato"
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label46.Visible = False
        'PictureBox66
        Me.PictureBox66.BackgroundImage = CType(resources.GetObject("PictureBox66.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox66.Location = New System.Drawing.Point(95, 259)
        Me.PictureBox66.Name = "PictureBox66"
        Me.PictureBox66.Size = New System.Drawing.Size(421, 48)
        Me.PictureBox66.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox66.TabIndex = 198
        Me.PictureBox66.TabStop = False
        Me.PictureBox66.Visible = False
        'PictureBox67
        Me.PictureBox67.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox67.Location = New System.Drawing.Point(43, 473)
        Me.PictureBox67.Name = "PictureBox67"
        Me.PictureBox67.Size = New System.Drawing.Size(52, 48)
        Me.PictureBox67.TabIndex = 197
        Me.PictureBox67.TabStop = False
        Me.PictureBox67.Visible = False
        'PictureBox68
        Me.PictureBox68.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox68.Location = New System.Drawing.Point(43, 419)
        Me.PictureBox68.Name = "PictureBox68"
        Me.PictureBox68.Size = New System.Drawing.Size(52, 48)
    End Sub

End Class
