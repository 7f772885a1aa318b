<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class newsform
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(newsform))
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.rrbslider = New System.Windows.Forms.PictureBox()
        Me.rrbabajo = New System.Windows.Forms.PictureBox()
        Me.Brrarriba = New System.Windows.Forms.PictureBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.PictureBox30 = New System.Windows.Forms.PictureBox()
        Me.PictureBox28 = New System.Windows.Forms.PictureBox()
        Me.PictureBox26 = New System.Windows.Forms.PictureBox()
        Me.PictureBox24 = New System.Windows.Forms.PictureBox()
        Me.PictureBox22 = New System.Windows.Forms.PictureBox()
        Me.PictureBox20 = New System.Windows.Forms.PictureBox()
        Me.Lbltime1 = New System.Windows.Forms.Label()
        Me.PictureBox16 = New System.Windows.Forms.PictureBox()
        Me.LblALista1 = New System.Windows.Forms.Label()
        Me.LblCLista1 = New System.Windows.Forms.Label()
        Me.PicFondoLista1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox13 = New System.Windows.Forms.PictureBox()
        Me.PictureBox12 = New System.Windows.Forms.PictureBox()
        Me.PictureBox11 = New System.Windows.Forms.PictureBox()
        Me.PictureBox10 = New System.Windows.Forms.PictureBox()
        Me.PictureBox9 = New System.Windows.Forms.PictureBox()
        Me.PictureBox8 = New System.Windows.Forms.PictureBox()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.rrbfondo = New System.Windows.Forms.PictureBox()
        Me.PictureBox27 = New System.Windows.Forms.PictureBox()
        Me.PictureBox25 = New System.Windows.Forms.PictureBox()
        Me.PictureBox23 = New System.Windows.Forms.PictureBox()
        Me.PictureBox29 = New System.Windows.Forms.PictureBox()
        Me.PictureBox21 = New System.Windows.Forms.PictureBox()
        Me.PictureBox19 = New System.Windows.Forms.PictureBox()
        Me.PictureBox15 = New System.Windows.Forms.PictureBox()
        Me.PictureBox14 = New System.Windows.Forms.PictureBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.rlista = New System.Windows.Forms.ListView()
        Me.navegator = New WebKit.WebKitBrowser()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.WebKitBrowser1 = New WebKit.WebKitBrowser()
        CType(Me.rrbslider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rrbabajo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Brrarriba, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicFondoLista1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rrbfondo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox14, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label29
        '
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.White
        Me.Label29.Location = New System.Drawing.Point(355, 525)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(76, 26)
        Me.Label29.TabIndex = 376
        Me.Label29.Text = "01:20:21"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label29.Visible = False
        '
        'Label30
        '
        Me.Label30.AutoEllipsis = True
        Me.Label30.BackColor = System.Drawing.Color.Transparent
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.White
        Me.Label30.Location = New System.Drawing.Point(84, 533)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(287, 19)
        Me.Label30.TabIndex = 382
        Me.Label30.Text = "Hillsong United"
        Me.Label30.Visible = False
        '
        'Label31
        '
        Me.Label31.AutoEllipsis = True
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.White
        Me.Label31.Location = New System.Drawing.Point(84, 504)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(347, 30)
        Me.Label31.TabIndex = 381
        Me.Label31.Text = "Canción del desierto gato"
        Me.Label31.Visible = False
        '
        'rrbslider
        '
        Me.rrbslider.BackgroundImage = CType(resources.GetObject("rrbslider.BackgroundImage"), System.Drawing.Image)
        Me.rrbslider.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.rrbslider.Location = New System.Drawing.Point(448, 145)
        Me.rrbslider.Name = "rrbslider"
        Me.rrbslider.Size = New System.Drawing.Size(11, 36)
        Me.rrbslider.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.rrbslider.TabIndex = 380
        Me.rrbslider.TabStop = False
        Me.rrbslider.Visible = False
        '
        'rrbabajo
        '
        Me.rrbabajo.BackgroundImage = CType(resources.GetObject("rrbabajo.BackgroundImage"), System.Drawing.Image)
        Me.rrbabajo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.rrbabajo.Location = New System.Drawing.Point(448, 514)
        Me.rrbabajo.Name = "rrbabajo"
        Me.rrbabajo.Size = New System.Drawing.Size(13, 14)
        Me.rrbabajo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.rrbabajo.TabIndex = 378
        Me.rrbabajo.TabStop = False
        Me.rrbabajo.Visible = False
        '
        'Brrarriba
        '
        Me.Brrarriba.BackgroundImage = CType(resources.GetObject("Brrarriba.BackgroundImage"), System.Drawing.Image)
        Me.Brrarriba.Image = CType(resources.GetObject("Brrarriba.Image"), System.Drawing.Image)
        Me.Brrarriba.Location = New System.Drawing.Point(448, 93)
        Me.Brrarriba.Name = "Brrarriba"
        Me.Brrarriba.Size = New System.Drawing.Size(13, 14)
        Me.Brrarriba.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Brrarriba.TabIndex = 377
        Me.Brrarriba.TabStop = False
        Me.Brrarriba.Visible = False
        '
        'Label26
        '
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.White
        Me.Label26.Location = New System.Drawing.Point(336, 470)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(73, 25)
        Me.Label26.TabIndex = 373
        Me.Label26.Text = "01:20:21"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label26.Visible = False
        '
        'Label27
        '
        Me.Label27.AutoEllipsis = True
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.White
        Me.Label27.Location = New System.Drawing.Point(62, 476)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(287, 19)
        Me.Label27.TabIndex = 370
        Me.Label27.Text = "Hillsong United"
        Me.Label27.Visible = False
        '
        'Label28
        '
        Me.Label28.AutoEllipsis = True
        Me.Label28.BackColor = System.Drawing.Color.Transparent
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.White
        Me.Label28.Location = New System.Drawing.Point(62, 446)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(347, 30)
        Me.Label28.TabIndex = 369
        Me.Label28.Text = "Canción del desierto gato"
        Me.Label28.Visible = False
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.White
        Me.Label23.Location = New System.Drawing.Point(352, 410)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(75, 25)
        Me.Label23.TabIndex = 368
        Me.Label23.Text = "01:20:21"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label23.Visible = False
        '
        'Label24
        '
        Me.Label24.AutoEllipsis = True
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.White
        Me.Label24.Location = New System.Drawing.Point(80, 417)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(287, 19)
        Me.Label24.TabIndex = 365
        Me.Label24.Text = "Hillsong United"
        Me.Label24.Visible = False
        '
        'Label25
        '
        Me.Label25.AutoEllipsis = True
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.White
        Me.Label25.Location = New System.Drawing.Point(80, 387)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(347, 30)
        Me.Label25.TabIndex = 364
        Me.Label25.Text = "Canción del desierto gato"
        Me.Label25.Visible = False
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.White
        Me.Label20.Location = New System.Drawing.Point(336, 356)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(73, 23)
        Me.Label20.TabIndex = 363
        Me.Label20.Text = "01:20:21"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label20.Visible = False
        '
        'Label21
        '
        Me.Label21.AutoEllipsis = True
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.White
        Me.Label21.Location = New System.Drawing.Point(62, 360)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(287, 19)
        Me.Label21.TabIndex = 360
        Me.Label21.Text = "Hillsong United"
        Me.Label21.Visible = False
        '
        'Label22
        '
        Me.Label22.AutoEllipsis = True
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.White
        Me.Label22.Location = New System.Drawing.Point(62, 332)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(347, 30)
        Me.Label22.TabIndex = 359
        Me.Label22.Text = "Canción del desierto gato"
        Me.Label22.Visible = False
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.White
        Me.Label17.Location = New System.Drawing.Point(349, 294)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(74, 23)
        Me.Label17.TabIndex = 358
        Me.Label17.Text = "01:20:21"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label17.Visible = False
        '
        'Label18
        '
        Me.Label18.AutoEllipsis = True
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.White
        Me.Label18.Location = New System.Drawing.Point(76, 298)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(287, 19)
        Me.Label18.TabIndex = 355
        Me.Label18.Text = "Hillsong United"
        Me.Label18.Visible = False
        '
        'Label19
        '
        Me.Label19.AutoEllipsis = True
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.White
        Me.Label19.Location = New System.Drawing.Point(76, 269)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(347, 30)
        Me.Label19.TabIndex = 354
        Me.Label19.Text = "Canción del desierto gato"
        Me.Label19.Visible = False
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(336, 235)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(73, 24)
        Me.Label6.TabIndex = 353
        Me.Label6.Text = "01:20:21"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label6.Visible = False
        '
        'Label10
        '
        Me.Label10.AutoEllipsis = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.White
        Me.Label10.Location = New System.Drawing.Point(62, 240)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(287, 19)
        Me.Label10.TabIndex = 350
        Me.Label10.Text = "Hillsong United"
        Me.Label10.Visible = False
        '
        'Label16
        '
        Me.Label16.AutoEllipsis = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.White
        Me.Label16.Location = New System.Drawing.Point(62, 211)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(347, 30)
        Me.Label16.TabIndex = 349
        Me.Label16.Text = "Canción del desierto gato"
        Me.Label16.Visible = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(346, 175)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(74, 25)
        Me.Label1.TabIndex = 348
        Me.Label1.Text = "01:20:21"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label1.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoEllipsis = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(73, 181)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(287, 19)
        Me.Label2.TabIndex = 345
        Me.Label2.Text = "Hillsong United"
        Me.Label2.Visible = False
        '
        'Label4
        '
        Me.Label4.AutoEllipsis = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(73, 152)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(347, 30)
        Me.Label4.TabIndex = 344
        Me.Label4.Text = "Canción del desierto gato"
        Me.Label4.Visible = False
        '
        'PictureBox30
        '
        Me.PictureBox30.BackgroundImage = CType(resources.GetObject("PictureBox30.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox30.Location = New System.Drawing.Point(78, 505)
        Me.PictureBox30.Name = "PictureBox30"
        Me.PictureBox30.Size = New System.Drawing.Size(360, 48)
        Me.PictureBox30.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox30.TabIndex = 342
        Me.PictureBox30.TabStop = False
        Me.PictureBox30.Visible = False
        '
        'PictureBox28
        '
        Me.PictureBox28.BackgroundImage = CType(resources.GetObject("PictureBox28.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox28.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox28.Location = New System.Drawing.Point(56, 447)
        Me.PictureBox28.Name = "PictureBox28"
        Me.PictureBox28.Size = New System.Drawing.Size(360, 48)
        Me.PictureBox28.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox28.TabIndex = 340
        Me.PictureBox28.TabStop = False
        Me.PictureBox28.Visible = False
        '
        'PictureBox26
        '
        Me.PictureBox26.BackgroundImage = CType(resources.GetObject("PictureBox26.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox26.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox26.Location = New System.Drawing.Point(74, 388)
        Me.PictureBox26.Name = "PictureBox26"
        Me.PictureBox26.Size = New System.Drawing.Size(360, 48)
        Me.PictureBox26.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox26.TabIndex = 338
        Me.PictureBox26.TabStop = False
        Me.PictureBox26.Visible = False
        '
        'PictureBox24
        '
        Me.PictureBox24.BackgroundImage = CType(resources.GetObject("PictureBox24.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox24.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox24.Location = New System.Drawing.Point(56, 331)
        Me.PictureBox24.Name = "PictureBox24"
        Me.PictureBox24.Size = New System.Drawing.Size(360, 48)
        Me.PictureBox24.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox24.TabIndex = 336
        Me.PictureBox24.TabStop = False
        Me.PictureBox24.Visible = False
        '
        'PictureBox22
        '
        Me.PictureBox22.BackgroundImage = CType(resources.GetObject("PictureBox22.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox22.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox22.Location = New System.Drawing.Point(70, 269)
        Me.PictureBox22.Name = "PictureBox22"
        Me.PictureBox22.Size = New System.Drawing.Size(360, 48)
        Me.PictureBox22.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox22.TabIndex = 334
        Me.PictureBox22.TabStop = False
        Me.PictureBox22.Visible = False
        '
        'PictureBox20
        '
        Me.PictureBox20.BackgroundImage = CType(resources.GetObject("PictureBox20.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox20.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox20.Location = New System.Drawing.Point(56, 211)
        Me.PictureBox20.Name = "PictureBox20"
        Me.PictureBox20.Size = New System.Drawing.Size(360, 48)
        Me.PictureBox20.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox20.TabIndex = 332
        Me.PictureBox20.TabStop = False
        Me.PictureBox20.Visible = False
        '
        'Lbltime1
        '
        Me.Lbltime1.BackColor = System.Drawing.Color.Transparent
        Me.Lbltime1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbltime1.ForeColor = System.Drawing.Color.White
        Me.Lbltime1.Location = New System.Drawing.Point(333, 116)
        Me.Lbltime1.Name = "Lbltime1"
        Me.Lbltime1.Size = New System.Drawing.Size(76, 27)
        Me.Lbltime1.TabIndex = 331
        Me.Lbltime1.Text = "01:20:21"
        Me.Lbltime1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Lbltime1.Visible = False
        '
        'PictureBox16
        '
        Me.PictureBox16.BackgroundImage = CType(resources.GetObject("PictureBox16.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox16.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox16.Location = New System.Drawing.Point(67, 152)
        Me.PictureBox16.Name = "PictureBox16"
        Me.PictureBox16.Size = New System.Drawing.Size(360, 48)
        Me.PictureBox16.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox16.TabIndex = 327
        Me.PictureBox16.TabStop = False
        Me.PictureBox16.Visible = False
        '
        'LblALista1
        '
        Me.LblALista1.AutoEllipsis = True
        Me.LblALista1.BackColor = System.Drawing.Color.Transparent
        Me.LblALista1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblALista1.ForeColor = System.Drawing.Color.White
        Me.LblALista1.Location = New System.Drawing.Point(63, 124)
        Me.LblALista1.Name = "LblALista1"
        Me.LblALista1.Size = New System.Drawing.Size(286, 19)
        Me.LblALista1.TabIndex = 325
        Me.LblALista1.Text = "Hillsong United"
        Me.LblALista1.Visible = False
        '
        'LblCLista1
        '
        Me.LblCLista1.AutoEllipsis = True
        Me.LblCLista1.BackColor = System.Drawing.Color.Transparent
        Me.LblCLista1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCLista1.ForeColor = System.Drawing.Color.White
        Me.LblCLista1.Location = New System.Drawing.Point(63, 95)
        Me.LblCLista1.Name = "LblCLista1"
        Me.LblCLista1.Size = New System.Drawing.Size(347, 30)
        Me.LblCLista1.TabIndex = 324
        Me.LblCLista1.Text = "Canción del desierto gato"
        Me.LblCLista1.Visible = False
        '
        'PicFondoLista1
        '
        Me.PicFondoLista1.BackgroundImage = CType(resources.GetObject("PicFondoLista1.BackgroundImage"), System.Drawing.Image)
        Me.PicFondoLista1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PicFondoLista1.Location = New System.Drawing.Point(56, 95)
        Me.PicFondoLista1.Name = "PicFondoLista1"
        Me.PicFondoLista1.Size = New System.Drawing.Size(360, 48)
        Me.PicFondoLista1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicFondoLista1.TabIndex = 323
        Me.PicFondoLista1.TabStop = False
        Me.PicFondoLista1.Visible = False
        '
        'PictureBox13
        '
        Me.PictureBox13.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox13.Location = New System.Drawing.Point(27, 505)
        Me.PictureBox13.Name = "PictureBox13"
        Me.PictureBox13.Size = New System.Drawing.Size(58, 64)
        Me.PictureBox13.TabIndex = 322
        Me.PictureBox13.TabStop = False
        Me.PictureBox13.Visible = False
        '
        'PictureBox12
        '
        Me.PictureBox12.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox12.Location = New System.Drawing.Point(5, 447)
        Me.PictureBox12.Name = "PictureBox12"
        Me.PictureBox12.Size = New System.Drawing.Size(58, 54)
        Me.PictureBox12.TabIndex = 321
        Me.PictureBox12.TabStop = False
        Me.PictureBox12.Visible = False
        '
        'PictureBox11
        '
        Me.PictureBox11.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox11.Location = New System.Drawing.Point(23, 388)
        Me.PictureBox11.Name = "PictureBox11"
        Me.PictureBox11.Size = New System.Drawing.Size(56, 54)
        Me.PictureBox11.TabIndex = 320
        Me.PictureBox11.TabStop = False
        Me.PictureBox11.Visible = False
        '
        'PictureBox10
        '
        Me.PictureBox10.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox10.Location = New System.Drawing.Point(5, 331)
        Me.PictureBox10.Name = "PictureBox10"
        Me.PictureBox10.Size = New System.Drawing.Size(58, 54)
        Me.PictureBox10.TabIndex = 319
        Me.PictureBox10.TabStop = False
        Me.PictureBox10.Visible = False
        '
        'PictureBox9
        '
        Me.PictureBox9.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox9.Location = New System.Drawing.Point(19, 269)
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.Size = New System.Drawing.Size(56, 55)
        Me.PictureBox9.TabIndex = 318
        Me.PictureBox9.TabStop = False
        Me.PictureBox9.Visible = False
        '
        'PictureBox8
        '
        Me.PictureBox8.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox8.Location = New System.Drawing.Point(5, 211)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(59, 54)
        Me.PictureBox8.TabIndex = 317
        Me.PictureBox8.TabStop = False
        Me.PictureBox8.Visible = False
        '
        'PictureBox7
        '
        Me.PictureBox7.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox7.Location = New System.Drawing.Point(16, 152)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(55, 56)
        Me.PictureBox7.TabIndex = 316
        Me.PictureBox7.TabStop = False
        Me.PictureBox7.Visible = False
        '
        'PictureBox6
        '
        Me.PictureBox6.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox6.Image = My.Resources.Resources.album
        Me.PictureBox6.Location = New System.Drawing.Point(5, 95)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(56, 55)
        Me.PictureBox6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox6.TabIndex = 315
        Me.PictureBox6.TabStop = False
        Me.PictureBox6.Visible = False
        '
        'rrbfondo
        '
        Me.rrbfondo.BackColor = System.Drawing.Color.Transparent
        Me.rrbfondo.BackgroundImage = CType(resources.GetObject("rrbfondo.BackgroundImage"), System.Drawing.Image)
        Me.rrbfondo.Image = CType(resources.GetObject("rrbfondo.Image"), System.Drawing.Image)
        Me.rrbfondo.Location = New System.Drawing.Point(448, 109)
        Me.rrbfondo.Name = "rrbfondo"
        Me.rrbfondo.Size = New System.Drawing.Size(12, 411)
        Me.rrbfondo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.rrbfondo.TabIndex = 379
        Me.rrbfondo.TabStop = False
        Me.rrbfondo.Visible = False
        '
        'PictureBox27
        '
        Me.PictureBox27.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.PictureBox27.BackgroundImage = CType(resources.GetObject("PictureBox27.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox27.Location = New System.Drawing.Point(55, 491)
        Me.PictureBox27.Name = "PictureBox27"
        Me.PictureBox27.Size = New System.Drawing.Size(360, 10)
        Me.PictureBox27.TabIndex = 341
        Me.PictureBox27.TabStop = False
        Me.PictureBox27.Visible = False
        '
        'PictureBox25
        '
        Me.PictureBox25.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.PictureBox25.BackgroundImage = CType(resources.GetObject("PictureBox25.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox25.Location = New System.Drawing.Point(73, 432)
        Me.PictureBox25.Name = "PictureBox25"
        Me.PictureBox25.Size = New System.Drawing.Size(360, 10)
        Me.PictureBox25.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox25.TabIndex = 339
        Me.PictureBox25.TabStop = False
        Me.PictureBox25.Visible = False
        '
        'PictureBox23
        '
        Me.PictureBox23.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.PictureBox23.BackgroundImage = CType(resources.GetObject("PictureBox23.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox23.Location = New System.Drawing.Point(55, 375)
        Me.PictureBox23.Name = "PictureBox23"
        Me.PictureBox23.Size = New System.Drawing.Size(360, 10)
        Me.PictureBox23.TabIndex = 337
        Me.PictureBox23.TabStop = False
        Me.PictureBox23.Visible = False
        '
        'PictureBox29
        '
        Me.PictureBox29.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.PictureBox29.BackgroundImage = CType(resources.GetObject("PictureBox29.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox29.Location = New System.Drawing.Point(77, 544)
        Me.PictureBox29.Name = "PictureBox29"
        Me.PictureBox29.Size = New System.Drawing.Size(360, 13)
        Me.PictureBox29.TabIndex = 343
        Me.PictureBox29.TabStop = False
        Me.PictureBox29.Visible = False
        '
        'PictureBox21
        '
        Me.PictureBox21.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.PictureBox21.BackgroundImage = CType(resources.GetObject("PictureBox21.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox21.Location = New System.Drawing.Point(69, 314)
        Me.PictureBox21.Name = "PictureBox21"
        Me.PictureBox21.Size = New System.Drawing.Size(360, 10)
        Me.PictureBox21.TabIndex = 335
        Me.PictureBox21.TabStop = False
        Me.PictureBox21.Visible = False
        '
        'PictureBox19
        '
        Me.PictureBox19.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.PictureBox19.BackgroundImage = CType(resources.GetObject("PictureBox19.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox19.Location = New System.Drawing.Point(55, 255)
        Me.PictureBox19.Name = "PictureBox19"
        Me.PictureBox19.Size = New System.Drawing.Size(360, 10)
        Me.PictureBox19.TabIndex = 333
        Me.PictureBox19.TabStop = False
        Me.PictureBox19.Visible = False
        '
        'PictureBox15
        '
        Me.PictureBox15.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.PictureBox15.BackgroundImage = CType(resources.GetObject("PictureBox15.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox15.Location = New System.Drawing.Point(66, 198)
        Me.PictureBox15.Name = "PictureBox15"
        Me.PictureBox15.Size = New System.Drawing.Size(360, 10)
        Me.PictureBox15.TabIndex = 328
        Me.PictureBox15.TabStop = False
        Me.PictureBox15.Visible = False
        '
        'PictureBox14
        '
        Me.PictureBox14.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.PictureBox14.BackgroundImage = CType(resources.GetObject("PictureBox14.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox14.Location = New System.Drawing.Point(55, 140)
        Me.PictureBox14.Name = "PictureBox14"
        Me.PictureBox14.Size = New System.Drawing.Size(360, 10)
        Me.PictureBox14.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox14.TabIndex = 326
        Me.PictureBox14.TabStop = False
        Me.PictureBox14.Visible = False
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(4, 558)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 383
        Me.Button1.Text = "Actualizar"
        Me.Button1.UseVisualStyleBackColor = True
        Me.Button1.Visible = False
        '
        'ListBox1
        '
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.Location = New System.Drawing.Point(448, 504)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(415, 134)
        Me.ListBox1.TabIndex = 384
        Me.ListBox1.Visible = False
        '
        'rlista
        '
        Me.rlista.Location = New System.Drawing.Point(358, 587)
        Me.rlista.Name = "rlista"
        Me.rlista.Size = New System.Drawing.Size(146, 47)
        Me.rlista.TabIndex = 391
        Me.rlista.UseCompatibleStateImageBehavior = False
        Me.rlista.View = System.Windows.Forms.View.Details
        Me.rlista.Visible = False
        '
        'navegator
        '
        Me.navegator.BackColor = System.Drawing.Color.White
        Me.navegator.Location = New System.Drawing.Point(12, 34)
        Me.navegator.Name = "navegator"
        Me.navegator.Size = New System.Drawing.Size(600, 730)
        Me.navegator.TabIndex = 392
        Me.navegator.Url = Nothing
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Lucida Calligraphy", 50.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.Label3.Location = New System.Drawing.Point(697, 70)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(235, 87)
        Me.Label3.TabIndex = 393
        Me.Label3.Text = "News"
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.ForeColor = System.Drawing.SystemColors.Highlight
        Me.Button2.Location = New System.Drawing.Point(50, 1)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(32, 32)
        Me.Button2.TabIndex = 394
        Me.Button2.Text = ">"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Button3.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.ForeColor = System.Drawing.SystemColors.Highlight
        Me.Button3.Location = New System.Drawing.Point(17, 1)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(32, 32)
        Me.Button3.TabIndex = 395
        Me.Button3.Text = "<"
        Me.Button3.UseVisualStyleBackColor = False
        '
        'WebKitBrowser1
        '
        Me.WebKitBrowser1.BackColor = System.Drawing.Color.Black
        Me.WebKitBrowser1.Location = New System.Drawing.Point(16, 587)
        Me.WebKitBrowser1.Name = "WebKitBrowser1"
        Me.WebKitBrowser1.Size = New System.Drawing.Size(441, 141)
        Me.WebKitBrowser1.TabIndex = 396
        Me.WebKitBrowser1.Url = Nothing
        Me.WebKitBrowser1.Visible = False
        '
        'newsform
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.ClientSize = New System.Drawing.Size(626, 777)
        Me.Controls.Add(Me.WebKitBrowser1)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.navegator)
        Me.Controls.Add(Me.rlista)
        Me.Controls.Add(Me.ListBox1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label29)
        Me.Controls.Add(Me.Label30)
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.rrbslider)
        Me.Controls.Add(Me.rrbabajo)
        Me.Controls.Add(Me.Brrarriba)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.Label28)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.PictureBox30)
        Me.Controls.Add(Me.PictureBox28)
        Me.Controls.Add(Me.PictureBox26)
        Me.Controls.Add(Me.PictureBox24)
        Me.Controls.Add(Me.PictureBox22)
        Me.Controls.Add(Me.PictureBox20)
        Me.Controls.Add(Me.Lbltime1)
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
        Me.Controls.Add(Me.rrbfondo)
        Me.Controls.Add(Me.PictureBox27)
        Me.Controls.Add(Me.PictureBox25)
        Me.Controls.Add(Me.PictureBox23)
        Me.Controls.Add(Me.PictureBox29)
        Me.Controls.Add(Me.PictureBox21)
        Me.Controls.Add(Me.PictureBox19)
        Me.Controls.Add(Me.PictureBox15)
        Me.Controls.Add(Me.PictureBox14)
        Me.Name = "newsform"
        Me.Opacity = 0.85R
        Me.ShowInTaskbar = False
        Me.TopMost = True
        CType(Me.rrbslider, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rrbabajo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Brrarriba, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicFondoLista1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rrbfondo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox14, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label29 As Label
    Friend WithEvents Label30 As Label
    Friend WithEvents Label31 As Label
    Friend WithEvents rrbslider As PictureBox
    Friend WithEvents rrbabajo As PictureBox
    Friend WithEvents Brrarriba As PictureBox
    Friend WithEvents Label26 As Label
    Friend WithEvents Label27 As Label
    Friend WithEvents Label28 As Label
    Friend WithEvents Label23 As Label
    Friend WithEvents Label24 As Label
    Friend WithEvents Label25 As Label
    Friend WithEvents Label20 As Label
    Friend WithEvents Label21 As Label
    Friend WithEvents Label22 As Label
    Friend WithEvents Label17 As Label
    Friend WithEvents Label18 As Label
    Friend WithEvents Label19 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents Label16 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents PictureBox30 As PictureBox
    Friend WithEvents PictureBox28 As PictureBox
    Friend WithEvents PictureBox26 As PictureBox
    Friend WithEvents PictureBox24 As PictureBox
    Friend WithEvents PictureBox22 As PictureBox
    Friend WithEvents PictureBox20 As PictureBox
    Friend WithEvents Lbltime1 As Label
    Friend WithEvents PictureBox16 As PictureBox
    Friend WithEvents LblALista1 As Label
    Friend WithEvents LblCLista1 As Label
    Friend WithEvents PicFondoLista1 As PictureBox
    Friend WithEvents PictureBox13 As PictureBox
    Friend WithEvents PictureBox12 As PictureBox
    Friend WithEvents PictureBox11 As PictureBox
    Friend WithEvents PictureBox10 As PictureBox
    Friend WithEvents PictureBox9 As PictureBox
    Friend WithEvents PictureBox8 As PictureBox
    Friend WithEvents PictureBox7 As PictureBox
    Friend WithEvents PictureBox6 As PictureBox
    Friend WithEvents rrbfondo As PictureBox
    Friend WithEvents PictureBox27 As PictureBox
    Friend WithEvents PictureBox25 As PictureBox
    Friend WithEvents PictureBox23 As PictureBox
    Friend WithEvents PictureBox29 As PictureBox
    Friend WithEvents PictureBox21 As PictureBox
    Friend WithEvents PictureBox19 As PictureBox
    Friend WithEvents PictureBox15 As PictureBox
    Friend WithEvents PictureBox14 As PictureBox
    Friend WithEvents Button1 As Button
    Friend WithEvents ListBox1 As ListBox
    Friend WithEvents rlista As ListView
    Friend WithEvents navegator As WebKit.WebKitBrowser
    Friend WithEvents Label3 As Label
    Friend WithEvents Button2 As Button
    Friend WithEvents Button3 As Button
    Friend WithEvents WebKitBrowser1 As WebKit.WebKitBrowser
End Class
