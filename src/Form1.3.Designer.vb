Partial Class Form1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.Panelcj.Size = New System.Drawing.Size(126, 165)
        Me.Panelcj.TabIndex = 390
        Me.Panelcj.Visible = False
        Me.PictureBox137.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox137.Image = My.Resources.Resources.pauseplay
        Me.PictureBox137.Location = New System.Drawing.Point(3, 3)
        Me.PictureBox137.Name = "PictureBox137"
        Me.PictureBox137.Size = New System.Drawing.Size(120, 63)
        Me.PictureBox137.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox137.TabIndex = 312
        Me.PictureBox137.TabStop = False
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox1.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBox1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckBox1.Location = New System.Drawing.Point(3, 145)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBox1.Size = New System.Drawing.Size(74, 17)
        Me.CheckBox1.TabIndex = 313
        Me.CheckBox1.Text = "Abrir línea"
        Me.CheckBox1.UseVisualStyleBackColor = False
        Me.PictureBox139.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox139.Image = My.Resources.Resources.Color_Rojo_volumen
        Me.PictureBox139.Location = New System.Drawing.Point(524, 628)
        Me.PictureBox139.Name = "PictureBox139"
        Me.PictureBox139.Size = New System.Drawing.Size(12, 5)
        Me.PictureBox139.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox139.TabIndex = 402
        Me.PictureBox139.TabStop = False
        Me.PictureBox140.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox140.Image = My.Resources.Resources.Color_Rojo_volumen
        Me.PictureBox140.Location = New System.Drawing.Point(524, 634)
        Me.PictureBox140.Name = "PictureBox140"
        Me.PictureBox140.Size = New System.Drawing.Size(12, 5)
        Me.PictureBox140.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox140.TabIndex = 401
        Me.PictureBox140.TabStop = False
        Me.PictureBox141.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox141.Image = My.Resources.Resources.Color_Amarillo_volumen
        Me.PictureBox141.Location = New System.Drawing.Point(524, 640)
        Me.PictureBox141.Name = "PictureBox141"
        Me.PictureBox141.Size = New System.Drawing.Size(12, 5)
        Me.PictureBox141.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox141.TabIndex = 400
        Me.PictureBox141.TabStop = False
        Me.PictureBox142.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox142.Image = My.Resources.Resources.Color_Amarillo_volumen
        Me.PictureBox142.Location = New System.Drawing.Point(524, 646)
        Me.PictureBox142.Name = "PictureBox142"
        Me.PictureBox142.Size = New System.Drawing.Size(12, 5)
        Me.PictureBox142.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox142.TabIndex = 399
        Me.PictureBox142.TabStop = False
        Me.PictureBox143.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox143.Image = My.Resources.Resources.Color_Azul_volumen
        Me.PictureBox143.Location = New System.Drawing.Point(524, 652)
        Me.PictureBox143.Name = "PictureBox143"
        Me.PictureBox143.Size = New System.Drawing.Size(12, 5)
        Me.PictureBox143.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox143.TabIndex = 398
        Me.PictureBox143.TabStop = False
        Me.PictureBox144.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox144.Image = My.Resources.Resources.Color_Azul_volumen
        Me.PictureBox144.Location = New System.Drawing.Point(524, 658)
        Me.PictureBox144.Name = "PictureBox144"
        Me.PictureBox144.Size = New System.Drawing.Size(12, 5)
        Me.PictureBox144.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox144.TabIndex = 397
        Me.PictureBox144.TabStop = False
        Me.PictureBox145.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox145.Image = My.Resources.Resources.Color_Azul_volumen
        Me.PictureBox145.Location = New System.Drawing.Point(524, 664)
        Me.PictureBox145.Name = "PictureBox145"
        Me.PictureBox145.Size = New System.Drawing.Size(12, 5)
        Me.PictureBox145.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox145.TabIndex = 396
        Me.PictureBox145.TabStop = False
        Me.PictureBox146.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox146.Image = My.Resources.Resources.Color_Azul_volumen
        Me.PictureBox146.Location = New System.Drawing.Point(524, 670)
        Me.PictureBox146.Name = "PictureBox146"
        Me.PictureBox146.Size = New System.Drawing.Size(12, 5)
        Me.PictureBox146.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox146.TabIndex = 395
        Me.PictureBox146.TabStop = False
        Me.PictureBox147.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox147.Image = My.Resources.Resources.Color_Azul_volumen
        Me.PictureBox147.Location = New System.Drawing.Point(524, 676)
        Me.PictureBox147.Name = "PictureBox147"
        Me.PictureBox147.Size = New System.Drawing.Size(12, 5)
        Me.PictureBox147.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox147.TabIndex = 394
        Me.PictureBox147.TabStop = False
        Me.PictureBox148.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox148.Image = My.Resources.Resources.Color_Azul_volumen
        Me.PictureBox148.Location = New System.Drawing.Point(524, 682)
        Me.PictureBox148.Name = "PictureBox148"
        Me.PictureBox148.Size = New System.Drawing.Size(12, 5)
        Me.PictureBox148.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox148.TabIndex = 393
        Me.PictureBox148.TabStop = False
        Me.Label62.AutoSize = True
        Me.Label62.BackColor = System.Drawing.Color.Transparent
        Me.Label62.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label62.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.ForeColor = System.Drawing.Color.White
        Me.Label62.Location = New System.Drawing.Point(526, 619)
        Me.Label62.Name = "Label62"
        Me.Label62.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label62.Size = New System.Drawing.Size(10, 7)
        Me.Label62.TabIndex = 403
        Me.Label62.Text = "M"
        Me.PictureBox149.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox149.Image = My.Resources.Resources.Barra_Volumen
        Me.PictureBox149.Location = New System.Drawing.Point(523, 617)
        Me.PictureBox149.Name = "PictureBox149"
        Me.PictureBox149.Size = New System.Drawing.Size(15, 75)
        Me.PictureBox149.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox149.TabIndex = 392
        Me.PictureBox149.TabStop = False
        Me.PictureBox113.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox113.Image = My.Resources.Resources.NotaInvisible
        Me.PictureBox113.Location = New System.Drawing.Point(109, 542)
        Me.PictureBox113.Name = "PictureBox113"
        Me.PictureBox113.Size = New System.Drawing.Size(35, 34)
        Me.PictureBox113.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox113.TabIndex = 404
        Me.PictureBox113.TabStop = False
        Me.ToolTip2.SetToolTip(Me.PictureBox113, "Bloc de notas")
        Me.TxtNota.AcceptsReturn = True
        Me.TxtNota.BackColor = System.Drawing.Color.Azure
        Me.TxtNota.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtNota.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNota.ForeColor = System.Drawing.Color.Black
        Me.TxtNota.Location = New System.Drawing.Point(25, 591)
        Me.TxtNota.MaxLength = 0
        Me.TxtNota.Multiline = True
        Me.TxtNota.Name = "TxtNota"
        Me.TxtNota.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtNota.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtNota.Size = New System.Drawing.Size(433, 162)
        Me.TxtNota.TabIndex = 405
        Me.TxtNota.Text = "nota..."
        Me.TxtNota.Visible = False
        Me.Button4.BackColor = System.Drawing.SystemColors.Control
        Me.Button4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button4.Location = New System.Drawing.Point(192, 542)
        Me.Button4.Name = "Button4"
        Me.Button4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button4.Size = New System.Drawing.Size(69, 20)
        Me.Button4.TabIndex = 408
        Me.Button4.Text = "Conectar modem"
        Me.Button4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolTip2.SetToolTip(Me.Button4, "Conecta o desconecta el Modem GSM para la lectura de SMS")
        Me.Button4.UseVisualStyleBackColor = False
        Me.Button4.Visible = False
        Me.PictureBox114.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox114.Image = My.Resources.Resources.MensajesInvisible
        Me.PictureBox114.Location = New System.Drawing.Point(151, 542)
        Me.PictureBox114.Name = "PictureBox114"
        Me.PictureBox114.Size = New System.Drawing.Size(35, 34)
        Me.PictureBox114.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox114.TabIndex = 409
        Me.PictureBox114.TabStop = False
        Me.ToolTip2.SetToolTip(Me.PictureBox114, "Muesta la lista de los SMS en bandeja de entrada")
        Me.PictureBox114.Visible = True
        Me.GrupSMS.BackColor = System.Drawing.Color.Transparent
        Me.GrupSMS.Controls.Add(Me.LblSMS)
        Me.GrupSMS.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrupSMS.ForeColor = System.Drawing.Color.White
        Me.GrupSMS.Location = New System.Drawing.Point(212, 592)
        Me.GrupSMS.Name = "GrupSMS"
        Me.GrupSMS.Size = New System.Drawing.Size(247, 170)
        Me.GrupSMS.TabIndex = 410
        Me.GrupSMS.TabStop = False
        Me.GrupSMS.Visible = False
        Me.LblSMS.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.LblSMS.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSMS.Location = New System.Drawing.Point(3, 12)
        Me.LblSMS.Multiline = True
        Me.LblSMS.Name = "LblSMS"
        Me.LblSMS.ReadOnly = True
        Me.LblSMS.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.LblSMS.Size = New System.Drawing.Size(241, 152)
        Me.LblSMS.TabIndex = 0
        Me.LblSMS.Visible = False
        Me.FenderSimulacro.BackColor = System.Drawing.Color.Transparent
        Me.FenderSimulacro.Location = New System.Drawing.Point(484, 578)
        Me.FenderSimulacro.Name = "FenderSimulacro"
        Me.FenderSimulacro.Size = New System.Drawing.Size(22, 142)
        Me.FenderSimulacro.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.FenderSimulacro.TabIndex = 412
        Me.FenderSimulacro.TabStop = False
        Me.FenderSimmulacro.BackColor = System.Drawing.Color.Transparent
        Me.FenderSimmulacro.Location = New System.Drawing.Point(388, 48)
        Me.FenderSimmulacro.Name = "FenderSimmulacro"
        Me.FenderSimmulacro.Size = New System.Drawing.Size(22, 98)
        Me.FenderSimmulacro.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.FenderSimmulacro.TabIndex = 413
        Me.FenderSimmulacro.TabStop = False
        Me.PictureBox150.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox150.Image = My.Resources.Resources.MicroInvisible
        Me.PictureBox150.Location = New System.Drawing.Point(443, 543)
        Me.PictureBox150.Name = "PictureBox150"
        Me.PictureBox150.Size = New System.Drawing.Size(35, 35)
        Me.PictureBox150.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox150.TabIndex = 415
        Me.PictureBox150.TabStop = False
        Me.ToolTip2.SetToolTip(Me.PictureBox150, "Activar el mando micrófono")
        Me.PictureBox138.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox138.Image = My.Resources.Resources.pauseplay
        Me.PictureBox138.Location = New System.Drawing.Point(404, 543)
        Me.PictureBox138.Name = "PictureBox138"
        Me.PictureBox138.Size = New System.Drawing.Size(37, 33)
        Me.PictureBox138.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox138.TabIndex = 312
        Me.PictureBox138.TabStop = False
        Me.ToolTip2.SetToolTip(Me.PictureBox138, "Reproduce o detiene la pista de fondo")
        Me.LblTimeMix.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblTimeMix.BackColor = System.Drawing.Color.Transparent
        Me.LblTimeMix.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblTimeMix.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTimeMix.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.LblTimeMix.Location = New System.Drawing.Point(286, 539)
        Me.LblTimeMix.Name = "LblTimeMix"
        Me.LblTimeMix.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblTimeMix.Size = New System.Drawing.Size(117, 37)
        Me.LblTimeMix.TabIndex = 416
        Me.LblTimeMix.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.MoniTime.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MoniTime.BackColor = System.Drawing.Color.Transparent
        Me.MoniTime.Cursor = System.Windows.Forms.Cursors.Default
        Me.MoniTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MoniTime.ForeColor = System.Drawing.Color.White
        Me.MoniTime.Location = New System.Drawing.Point(836, 709)
        Me.MoniTime.Name = "MoniTime"
        Me.MoniTime.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.MoniTime.Size = New System.Drawing.Size(165, 30)
        Me.MoniTime.TabIndex = 417
        Me.MoniTime.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.0!, System.Drawing.FontStyle.Bold)
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(505, 6)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(213, 22)
        Me.Label3.TabIndex = 420
        Me.Label3.Text = "Miércoles 29/abri/2015"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PictureBox151.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox151.Image = My.Resources.Resources.ventwr
        Me.PictureBox151.Location = New System.Drawing.Point(2, 172)
        Me.PictureBox151.Name = "PictureBox151"
        Me.PictureBox151.Size = New System.Drawing.Size(177, 30)
        Me.PictureBox151.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox151.TabIndex = 422
        Me.PictureBox151.TabStop = False
        Me.PictureBox152.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox152.Image = My.Resources.Resources.configuracionesblanco2
        Me.PictureBox152.Location = New System.Drawing.Point(414, -1)
        Me.PictureBox152.Name = "PictureBox152"
        Me.PictureBox152.Size = New System.Drawing.Size(35, 35)
        Me.PictureBox152.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox152.TabIndex = 423
        Me.PictureBox152.TabStop = False
        Me.ToolTip2.SetToolTip(Me.PictureBox152, "Entra a las configuraciones de Midelia Radio")
        Me.PictureBox153.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox153.Image = My.Resources.Resources.tanda
        Me.PictureBox153.Location = New System.Drawing.Point(452, -1)
        Me.PictureBox153.Name = "PictureBox153"
        Me.PictureBox153.Size = New System.Drawing.Size(35, 35)
        Me.PictureBox153.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox153.TabIndex = 424
        Me.PictureBox153.TabStop = False
        Me.ToolTip2.SetToolTip(Me.PictureBox153, "Pautador de anuncios publicitarios, tandas publicitarias y tandas musicales.")
        Me.TextBase.BackColor = System.Drawing.Color.Turquoise
        Me.TextBase.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBase.ForeColor = System.Drawing.Color.White
        Me.TextBase.Location = New System.Drawing.Point(519, 695)
        Me.TextBase.Name = "TextBase"
        Me.TextBase.Size = New System.Drawing.Size(37, 21)
        Me.TextBase.TabIndex = 426
        Me.ToolTip2.SetToolTip(Me.TextBase, "Establece el nivel al que bajará la música mientras se esté hablando")
        Me.TextBase.Value = New Decimal(New Integer() {15, 0, 0, 0})
        Me.TrackBar1.AutoSize = False
        Me.TrackBar1.Location = New System.Drawing.Point(545, 627)
        Me.TrackBar1.Name = "TrackBar1"
        Me.TrackBar1.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.TrackBar1.Size = New System.Drawing.Size(14, 57)
        Me.TrackBar1.TabIndex = 427
        Me.TrackBar1.TickStyle = System.Windows.Forms.TickStyle.None
        Me.ToolTip2.SetToolTip(Me.TrackBar1, "Volumen del micrófono")
        Me.TrackBar1.Value = 5
        Me.Label56.AutoSize = True
        Me.Label56.BackColor = System.Drawing.Color.Transparent
        Me.Label56.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label56.Location = New System.Drawing.Point(13, 211)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(0, 13)
        Me.Label56.TabIndex = 428
        Me.Label56.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Timer2.Enabled = True
        Me.Timer2.Interval = 180000
        Me.Timer3.Enabled = True
        Me.Timer3.Interval = 1000
        Me.cseg.Interval = 30000
        Me.Label63.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label63.AutoSize = True
        Me.Label63.BackColor = System.Drawing.Color.Transparent
        Me.Label63.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label63.Location = New System.Drawing.Point(80, 200)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(99, 13)
        Me.Label63.TabIndex = 429
        Me.Label63.Text = "www.emisora.example"
        Me.Label63.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Panel1.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.Panel1.Controls.Add(Me.Label64)
        Me.Panel1.Controls.Add(Me.TrackBar2)
        Me.Panel1.Controls.Add(Me.Label68)
        Me.Panel1.Controls.Add(Me.SatLbIndicador)
        Me.Panel1.Controls.Add(Me.PictureBox115)
        Me.Panel1.Controls.Add(Me.SatLbHora)
        Me.Panel1.Controls.Add(Me.SatLbURL)
        Me.Panel1.Controls.Add(Me.SatLbNombre)
        Me.Panel1.Controls.Add(Me.picas)
        Me.Panel1.Location = New System.Drawing.Point(509, 35)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(476, 144)
        Me.Panel1.TabIndex = 430
        Me.Panel1.Visible = False
        Me.Label64.AutoSize = True
        Me.Label64.Location = New System.Drawing.Point(139, 130)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(22, 13)
        Me.Label64.TabIndex = 429
        Me.Label64.Text = "Vol"
        Me.TrackBar2.AutoSize = False
        Me.TrackBar2.Location = New System.Drawing.Point(139, 36)
        Me.TrackBar2.Name = "TrackBar2"
        Me.TrackBar2.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.TrackBar2.Size = New System.Drawing.Size(24, 100)
        Me.TrackBar2.TabIndex = 428
        Me.ToolTip2.SetToolTip(Me.TrackBar2, "Volumen del satélite")
        Me.TrackBar2.Value = 10
        Me.Label68.AutoEllipsis = True
        Me.Label68.BackColor = System.Drawing.Color.Transparent
        Me.Label68.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label68.ForeColor = System.Drawing.Color.Black
        Me.Label68.Location = New System.Drawing.Point(434, 1)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(35, 33)
        Me.Label68.TabIndex = 123
        Me.Label68.Text = "X"
        Me.Label68.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip2.SetToolTip(Me.Label68, "Detener la reproducción de la conexión satélite actual.")
        Me.SatLbIndicador.AutoSize = True
        Me.SatLbIndicador.ForeColor = System.Drawing.Color.Goldenrod
        Me.SatLbIndicador.Location = New System.Drawing.Point(142, 5)
        Me.SatLbIndicador.Name = "SatLbIndicador"
        Me.SatLbIndicador.Size = New System.Drawing.Size(141, 13)
        Me.SatLbIndicador.TabIndex = 122
        Me.SatLbIndicador.Text = "Conexión satélite andando..."
        Me.PictureBox115.Image = CType(resources.GetObject("PictureBox115.Image"), System.Drawing.Image)
        Me.PictureBox115.Location = New System.Drawing.Point(-10, -3)
        Me.PictureBox115.Name = "PictureBox115"
        Me.PictureBox115.Size = New System.Drawing.Size(146, 149)
        Me.PictureBox115.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox115.TabIndex = 121
        Me.PictureBox115.TabStop = False
        Me.SatLbHora.AutoEllipsis = True
        Me.SatLbHora.BackColor = System.Drawing.Color.Transparent
        Me.SatLbHora.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SatLbHora.ForeColor = System.Drawing.Color.Black
        Me.SatLbHora.Location = New System.Drawing.Point(173, 106)
        Me.SatLbHora.Name = "SatLbHora"
        Me.SatLbHora.Size = New System.Drawing.Size(296, 33)
        Me.SatLbHora.TabIndex = 120
        Me.SatLbHora.Text = "16:00:00 a 17:00:00 hrs"
        Me.SatLbHora.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.SatLbURL.AutoEllipsis = True
        Me.SatLbURL.BackColor = System.Drawing.Color.Transparent
        Me.SatLbURL.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SatLbURL.ForeColor = System.Drawing.Color.Black
        Me.SatLbURL.Location = New System.Drawing.Point(167, 69)
        Me.SatLbURL.Name = "SatLbURL"
        Me.SatLbURL.Size = New System.Drawing.Size(303, 33)
        Me.SatLbURL.TabIndex = 119
        Me.SatLbURL.Text = "http://203.0.113.48:8574"
        Me.SatLbURL.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.SatLbNombre.AutoEllipsis = True
        Me.SatLbNombre.BackColor = System.Drawing.Color.Transparent
        Me.SatLbNombre.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SatLbNombre.ForeColor = System.Drawing.Color.Black
        Me.SatLbNombre.Location = New System.Drawing.Point(161, 31)
        Me.SatLbNombre.Name = "SatLbNombre"
        Me.SatLbNombre.Size = New System.Drawing.Size(312, 33)
        Me.SatLbNombre.TabIndex = 118
        Me.SatLbNombre.Text = "Cadena Nacional en Vivo "
        Me.SatLbNombre.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.picas.BackColor = System.Drawing.Color.Transparent
        Me.picas.Location = New System.Drawing.Point(-5, -6)
        Me.picas.Name = "picas"
        Me.picas.Size = New System.Drawing.Size(481, 146)
        Me.picas.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picas.TabIndex = 434
        Me.picas.TabStop = False
        Me.cancion2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cancion2.AutoEllipsis = True
        Me.cancion2.BackColor = System.Drawing.Color.Transparent
        Me.cancion2.Cursor = System.Windows.Forms.Cursors.Default
        Me.cancion2.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cancion2.ForeColor = System.Drawing.Color.White
        Me.cancion2.Location = New System.Drawing.Point(553, 70)
        Me.cancion2.Name = "cancion2"
        Me.cancion2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cancion2.Size = New System.Drawing.Size(408, 25)
        Me.cancion2.TabIndex = 62
        Me.cancion2.Text = " "
        Me.cancion2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Labelalbum.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Labelalbum.AutoEllipsis = True
        Me.Labelalbum.BackColor = System.Drawing.Color.Transparent
        Me.Labelalbum.Cursor = System.Windows.Forms.Cursors.Default
        Me.Labelalbum.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Labelalbum.ForeColor = System.Drawing.Color.White
        Me.Labelalbum.Location = New System.Drawing.Point(596, 99)
        Me.Labelalbum.Name = "Labelalbum"
        Me.Labelalbum.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Labelalbum.Size = New System.Drawing.Size(366, 23)
        Me.Labelalbum.TabIndex = 271
        Me.Labelalbum.Text = " "
        Me.Labelalbum.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PictureBox83.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox83.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox83.Image = My.Resources.Resources.Artista2
        Me.PictureBox83.Location = New System.Drawing.Point(508, 69)
        Me.PictureBox83.Name = "PictureBox83"
        Me.PictureBox83.Size = New System.Drawing.Size(43, 48)
        Me.PictureBox83.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox83.TabIndex = 268
        Me.PictureBox83.TabStop = False
        Me.Portadapadre.BackColor = System.Drawing.Color.Transparent
        Me.Portadapadre.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Portadapadre.Location = New System.Drawing.Point(508, 96)
        Me.Portadapadre.Name = "Portadapadre"
        Me.Portadapadre.Size = New System.Drawing.Size(82, 82)
        Me.Portadapadre.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Portadapadre.TabIndex = 266
        Me.Portadapadre.TabStop = False
        Me.Portadamarco.BackColor = System.Drawing.Color.Transparent
        Me.Portadamarco.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Portadamarco.Image = My.Resources.Resources.Ventana_de_Âlbum1
        Me.Portadamarco.Location = New System.Drawing.Point(508, 96)
        Me.Portadamarco.Name = "Portadamarco"
        Me.Portadamarco.Size = New System.Drawing.Size(82, 82)
        Me.Portadamarco.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Portadamarco.TabIndex = 265
        Me.Portadamarco.TabStop = False
        Me.PictureBox82.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox82.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox82.Image = My.Resources.Resources.Nota_Musical1
        Me.PictureBox82.Location = New System.Drawing.Point(524, 42)
        Me.PictureBox82.Name = "PictureBox82"
        Me.PictureBox82.Size = New System.Drawing.Size(27, 26)
        Me.PictureBox82.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox82.TabIndex = 267
        Me.PictureBox82.TabStop = False
        Me.duracion2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.duracion2.BackColor = System.Drawing.Color.Transparent
        Me.duracion2.Cursor = System.Windows.Forms.Cursors.Default
        Me.duracion2.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.duracion2.ForeColor = System.Drawing.Color.White
        Me.duracion2.Location = New System.Drawing.Point(797, 140)
        Me.duracion2.Name = "duracion2"
        Me.duracion2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.duracion2.Size = New System.Drawing.Size(170, 37)
        Me.duracion2.TabIndex = 64
        Me.duracion2.Text = " "
        Me.duracion2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Artista2.AutoEllipsis = True
        Me.Artista2.BackColor = System.Drawing.Color.Transparent
        Me.Artista2.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Artista2.ForeColor = System.Drawing.Color.White
        Me.Artista2.Location = New System.Drawing.Point(553, 43)
        Me.Artista2.Name = "Artista2"
        Me.Artista2.Size = New System.Drawing.Size(408, 33)
        Me.Artista2.TabIndex = 117
        Me.Artista2.Text = " "
        Me.PictureBox86.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox86.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox86.Image = My.Resources.Resources.Rocola
        Me.PictureBox86.Location = New System.Drawing.Point(594, 125)
        Me.PictureBox86.Name = "PictureBox86"
        Me.PictureBox86.Size = New System.Drawing.Size(24, 21)
        Me.PictureBox86.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox86.TabIndex = 269
        Me.PictureBox86.TabStop = False
        Me.labelgenero.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.labelgenero.AutoEllipsis = True
        Me.labelgenero.BackColor = System.Drawing.Color.Transparent
        Me.labelgenero.Cursor = System.Windows.Forms.Cursors.Default
        Me.labelgenero.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labelgenero.ForeColor = System.Drawing.Color.White
        Me.labelgenero.Location = New System.Drawing.Point(624, 123)
        Me.labelgenero.Name = "labelgenero"
        Me.labelgenero.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.labelgenero.Size = New System.Drawing.Size(338, 23)
        Me.labelgenero.TabIndex = 272
        Me.labelgenero.Text = " "
        Me.labelgenero.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SatTimer.Interval = 1000
        Me.Button1.BackColor = System.Drawing.SystemColors.Control
        Me.Button1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button1.Location = New System.Drawing.Point(192, 559)
        Me.Button1.Name = "Button1"
        Me.Button1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button1.Size = New System.Drawing.Size(69, 20)
        Me.Button1.TabIndex = 432
        Me.Button1.Text = "Gestionar"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolTip2.SetToolTip(Me.Button1, "Conecta o desconecta el Modem GSM para la lectura de SMS")
        Me.Button1.UseVisualStyleBackColor = False
        Me.Button1.Visible = False
        Me.Button2.BackColor = System.Drawing.SystemColors.Control
        Me.Button2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button2.Location = New System.Drawing.Point(991, 58)
        Me.Button2.Name = "Button2"
        Me.Button2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button2.Size = New System.Drawing.Size(32, 24)
        Me.Button2.TabIndex = 437
        Me.Button2.Text = "[  ]"
        Me.ToolTip2.SetToolTip(Me.Button2, "Minimiza Midelia Radio")
        Me.Button2.UseVisualStyleBackColor = False
        Me.Button2.Visible = False
        Me.Label65.AutoSize = True
        Me.Label65.BackColor = System.Drawing.Color.Transparent
        Me.Label65.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label65.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label65.ForeColor = System.Drawing.Color.White
        Me.Label65.Location = New System.Drawing.Point(222, 3)
        Me.Label65.Name = "Label65"
        Me.Label65.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label65.Size = New System.Drawing.Size(168, 29)
        Me.Label65.TabIndex = 431
        Me.Label65.Text = "23:00:00 p.m."
        Me.Label65.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.AxSlider1.Location = New System.Drawing.Point(788, 1040)
        Me.AxSlider1.Name = "AxSlider1"
        Me.AxSlider1.OcxState = CType(resources.GetObject("AxSlider1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxSlider1.Size = New System.Drawing.Size(122, 25)
        Me.AxSlider1.TabIndex = 258
        Me.VolMix.Location = New System.Drawing.Point(59, 59)
        Me.VolMix.Name = "VolMix"
        Me.VolMix.OcxState = CType(resources.GetObject("VolMix.OcxState"), System.Windows.Forms.AxHost.State)
        Me.VolMix.Size = New System.Drawing.Size(25, 65)
        Me.VolMix.TabIndex = 73
        Me.Label66.AutoSize = True
        Me.Label66.BackColor = System.Drawing.Color.Transparent
        Me.Label66.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Bold)
        Me.Label66.ForeColor = System.Drawing.Color.LightCyan
        Me.Label66.Location = New System.Drawing.Point(5, 159)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(47, 13)
        Me.Label66.TabIndex = 433
        Me.Label66.Text = "1.5.2.1"
        Me.Label66.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.dtmf.Interval = 40
        Me.picspectrum.BackColor = System.Drawing.Color.Transparent
        Me.picspectrum.Location = New System.Drawing.Point(407, 48)
        Me.picspectrum.Name = "picspectrum"
        Me.picspectrum.Size = New System.Drawing.Size(71, 127)
        Me.picspectrum.TabIndex = 434
        Me.picspectrum.TabStop = False
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = False
        Me.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.BackgroundImage = My.Resources.Resources.midelia_sin_logos7
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(1024, 768)
        Me.ControlBox = False
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.PictureBox154)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.PictureBox152)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.PictureBox54)
        Me.Controls.Add(Me.PictureBox46)
        Me.Controls.Add(Me.PictureBox45)
        Me.Controls.Add(Me.PictureBox53)
        Me.Controls.Add(Me.PictureBox89)
        Me.Controls.Add(Me.TxtNota)
        Me.Controls.Add(Me.TrackBar1)
        Me.Controls.Add(Me.TextBase)
        Me.Controls.Add(Me.PictureBox153)
        Me.Controls.Add(Me.PictureBox85)
        Me.Controls.Add(Me.MoniTime)
        Me.Controls.Add(Me.LblTimeMix)
        Me.Controls.Add(Me.bdjcursor)
        Me.Controls.Add(Me.bdjprogreso)
        Me.Controls.Add(Me.bdjback)
        Me.Controls.Add(Me.PictureBox138)
        Me.Controls.Add(Me.PictureBox150)
        Me.Controls.Add(Me.GrupSMS)
        Me.Controls.Add(Me.Panelcj)
        Me.Controls.Add(Me.Label55)
        Me.Controls.Add(Me.Label50)
        Me.Controls.Add(Me.Label53)
        Me.Controls.Add(Me.Label54)
        Me.Controls.Add(Me.Label52)
        Me.Controls.Add(Me.Label51)
        Me.Controls.Add(Me.PictureBox114)
        Me.Controls.Add(Me.PictureBox113)
        Me.Controls.Add(Me.PictureBox139)
        Me.Controls.Add(Me.PictureBox140)
        Me.Controls.Add(Me.PictureBox141)
        Me.Controls.Add(Me.PictureBox142)
        Me.Controls.Add(Me.PictureBox143)
        Me.Controls.Add(Me.PictureBox144)
        Me.Controls.Add(Me.PictureBox145)
        Me.Controls.Add(Me.PictureBox146)
        Me.Controls.Add(Me.PictureBox147)
        Me.Controls.Add(Me.PictureBox148)
        Me.Controls.Add(Me.Label62)
        Me.Controls.Add(Me.PictureBox149)
        Me.Controls.Add(Me.Label57)
        Me.Controls.Add(Me.Label58)
        Me.Controls.Add(Me.Label59)
        Me.Controls.Add(Me.Label60)
        Me.Controls.Add(Me.Label61)
        Me.Controls.Add(Me.PictureBox128)
        Me.Controls.Add(Me.PictureBox129)
        Me.Controls.Add(Me.PictureBox130)
        Me.Controls.Add(Me.PictureBox133)
        Me.Controls.Add(Me.PictureBox136)
        Me.Controls.Add(Me.PictureBox135)
        Me.Controls.Add(Me.SelBSlider)
        Me.Controls.Add(Me.SelBDown)
        Me.Controls.Add(Me.SelBUP)
        Me.Controls.Add(Me.SelBBack)
        Me.Controls.Add(Me.PictureBox127)
        Me.Controls.Add(Me.PictureBox134)
        Me.Controls.Add(Me.PictureBox126)
        Me.Controls.Add(Me.PictureBox112)
        Me.Controls.Add(Me.Label49)
        Me.Controls.Add(Me.Label48)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.PictureBox125)
        Me.Controls.Add(Me.PictureBox88)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.PictureBox124)
        Me.Controls.Add(Me.PictureBox121)
        Me.Controls.Add(Me.Monibarra2)
        Me.Controls.Add(Me.PictureBox120)
        Me.Controls.Add(Me.monibarra1)
        Me.Controls.Add(Me.PictureBox117)
        Me.Controls.Add(Me.Label29)
        Me.Controls.Add(Me.PictureBox122)
        Me.Controls.Add(Me.Label30)
        Me.Controls.Add(Me.PictureBox119)
        Me.Controls.Add(Me.PictureBox43)
        Me.Controls.Add(Me.PictureBox118)
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.PictureBox123)
        Me.Controls.Add(Me.MoniSliderback)
        Me.Controls.Add(Me.PictureBox131)
        Me.Controls.Add(Me.PictureBox132)
        Me.Controls.Add(Me.PictureBox100)
        Me.Controls.Add(Me.PictureBox101)
        Me.Controls.Add(Me.PictureBox102)
        Me.Controls.Add(Me.PictureBox103)
        Me.Controls.Add(Me.PictureBox96)
        Me.Controls.Add(Me.PictureBox97)
        Me.Controls.Add(Me.PictureBox94)
        Me.Controls.Add(Me.PictureBox95)
        Me.Controls.Add(Me.PictureBox93)
        Me.Controls.Add(Me.PictureBox92)
        Me.Controls.Add(Me.PictureBox91)
        Me.Controls.Add(Me.PictureBox98)
        Me.Controls.Add(Me.PictureBox99)
        Me.Controls.Add(Me.PictureBox104)
        Me.Controls.Add(Me.PictureBox105)
        Me.Controls.Add(Me.PictureBox106)
        Me.Controls.Add(Me.PictureBox107)
        Me.Controls.Add(Me.PictureBox108)
        Me.Controls.Add(Me.PictureBox109)
        Me.Controls.Add(Me.PictureBox110)
        Me.Controls.Add(Me.lblr)
        Me.Controls.Add(Me.Label47)
        Me.Controls.Add(Me.PictureBox111)
        Me.Controls.Add(Me.PictureBox87)
        Me.Controls.Add(Me.PictureBox84)
        Me.Controls.Add(Me.PictureBox81)
        Me.Controls.Add(Me.PictureBox50)
        Me.Controls.Add(Me.PictureBox61)
        Me.Controls.Add(Me.PictureBox74)
        Me.Controls.Add(Me.PictureBox78)
        Me.Controls.Add(Me.LabelTime)
        Me.Controls.Add(Me.rpbslider)
        Me.Controls.Add(Me.rpbabajo)
        Me.Controls.Add(Me.rpbarriba)
        Me.Controls.Add(Me.rpbfondo)
        Me.Controls.Add(Me.PictureBox90)
        Me.Controls.Add(Me.labelgenero)
        Me.Controls.Add(Me.PictureBox86)
        Me.Controls.Add(Me.PictureBox18)
        Me.Controls.Add(Me.rrbslider)
        Me.Controls.Add(Me.AxSlider1)
        Me.Controls.Add(Me.rrbabajo)
        Me.Controls.Add(Me.Label33)
        Me.Controls.Add(Me.Brrarriba)
        Me.Controls.Add(Me.PictureBox80)
        Me.Controls.Add(Me.PictureBox75)
        Me.Controls.Add(Me.PictureBox76)
        Me.Controls.Add(Me.PictureBox77)
        Me.Controls.Add(Me.PictureBox62)
        Me.Controls.Add(Me.PictureBox72)
        Me.Controls.Add(Me.PictureBox73)
        Me.Controls.Add(Me.PictureBox51)
        Me.Controls.Add(Me.PictureBox52)
        Me.Controls.Add(Me.PictureBox55)
        Me.Controls.Add(Me.PictureBox47)
        Me.Controls.Add(Me.PictureBox48)
        Me.Controls.Add(Me.PictureBox49)
        Me.Controls.Add(Me.Label32)
        Me.Controls.Add(Me.Label34)
        Me.Controls.Add(Me.Label35)
        Me.Controls.Add(Me.Label36)
        Me.Controls.Add(Me.Label37)
        Me.Controls.Add(Me.Label38)
        Me.Controls.Add(Me.Label39)
        Me.Controls.Add(Me.Label40)
        Me.Controls.Add(Me.Label41)
        Me.Controls.Add(Me.Label42)
        Me.Controls.Add(Me.Label43)
        Me.Controls.Add(Me.PictureBox56)
        Me.Controls.Add(Me.PictureBox58)
        Me.Controls.Add(Me.PictureBox60)
        Me.Controls.Add(Me.Label44)
        Me.Controls.Add(Me.PictureBox64)
        Me.Controls.Add(Me.Label45)
        Me.Controls.Add(Me.Label46)
        Me.Controls.Add(Me.PictureBox66)
        Me.Controls.Add(Me.PictureBox67)
        Me.Controls.Add(Me.PictureBox68)
        Me.Controls.Add(Me.PictureBox69)
        Me.Controls.Add(Me.PictureBox70)
        Me.Controls.Add(Me.PictureBox71)
        Me.Controls.Add(Me.PictureBox44)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.PictureBox41)
        Me.Controls.Add(Me.PictureBox42)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.Label28)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.PictureBox39)
        Me.Controls.Add(Me.PictureBox40)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.PictureBox37)
        Me.Controls.Add(Me.PictureBox38)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.PictureBox35)
        Me.Controls.Add(Me.PictureBox36)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.PictureBox33)
        Me.Controls.Add(Me.PictureBox34)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.PictureBox31)
        Me.Controls.Add(Me.PictureBox32)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.PictureBox30)
        Me.Controls.Add(Me.PictureBox28)
        Me.Controls.Add(Me.PictureBox26)
        Me.Controls.Add(Me.PictureBox24)
        Me.Controls.Add(Me.PictureBox22)
        Me.Controls.Add(Me.PictureBox20)
        Me.Controls.Add(Me.Lbltime1)
        Me.Controls.Add(Me.PictureBox17)
        Me.Controls.Add(Me.PictureBox16)
        Me.Controls.Add(Me.LblALista1)
        Me.Controls.Add(Me.LblCLista1)
        Me.Controls.Add(Me.PicFondoLista1)
        Me.Controls.Add(Me.PictureBox13)
        Me.Controls.Add(Me.PictureBox12)
        Me.Controls.Add(Me.PictureBox11)
        Me.Controls.Add(Me.PictureBox10)
        Me.Controls.Add(Me.PictureBox9)
        Me.Controls.Add(Me.PictureBox8)
        Me.Controls.Add(Me.PictureBox7)
        Me.Controls.Add(Me.PictureBox6)
        Me.Controls.Add(Me.FernderMaster)
        Me.Controls.Add(Me.Barra2)
        Me.Controls.Add(Me.Barra1)
        Me.Controls.Add(Me.PictureBox4)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Artista2)
        Me.Controls.Add(Me.Text6)
        Me.Controls.Add(Me.Command10)
        Me.Controls.Add(Me.Command19)
        Me.Controls.Add(Me.Banner)
        Me.Controls.Add(Me.duracion2)
        Me.Controls.Add(Me.PictureBox79)
        Me.Controls.Add(Me.rrbfondo)
        Me.Controls.Add(Me.Portadamarco)
        Me.Controls.Add(Me.Portadapadre)
        Me.Controls.Add(Me.Labelalbum)
        Me.Controls.Add(Me.cancion2)
        Me.Controls.Add(Me.moniartista)
        Me.Controls.Add(Me.monicancion)
        Me.Controls.Add(Me.FenderSimulacro)
        Me.Controls.Add(Me.FenderSimmulacro)
        Me.Controls.Add(Me.PictureBox57)
        Me.Controls.Add(Me.PictureBox59)
        Me.Controls.Add(Me.PictureBox63)
        Me.Controls.Add(Me.PictureBox65)
        Me.Controls.Add(Me.PictureBox27)
        Me.Controls.Add(Me.PictureBox25)
        Me.Controls.Add(Me.PictureBox23)
        Me.Controls.Add(Me.PictureBox29)
        Me.Controls.Add(Me.PictureBox21)
        Me.Controls.Add(Me.PictureBox19)
        Me.Controls.Add(Me.PictureBox15)
        Me.Controls.Add(Me.PictureBox14)
        Me.Controls.Add(Me.PictureBox151)
        Me.Controls.Add(Me.Label56)
        Me.Controls.Add(Me.Label63)
        Me.Controls.Add(Me.Label65)
        Me.Controls.Add(Me.LbelHora)
        Me.Controls.Add(Me.PictureBox83)
        Me.Controls.Add(Me.PictureBox82)
        Me.Controls.Add(Me.Label66)

    End Sub

End Class
