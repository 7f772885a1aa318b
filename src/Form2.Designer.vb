<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form2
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
        Me.components = New System.ComponentModel.Container()
        Me.TabConfiguraciones = New System.Windows.Forms.TabControl()
        Me.TabGeneral = New System.Windows.Forms.TabPage()
        Me.TabSonido = New System.Windows.Forms.TabPage()
        Me.TabBiblioteca = New System.Windows.Forms.TabPage()
        Me.TabSellos = New System.Windows.Forms.TabPage()
        Me.TabAutomatico = New System.Windows.Forms.TabPage()
        Me.TabTransmision = New System.Windows.Forms.TabPage()
        Me.TabEditores = New System.Windows.Forms.TabPage()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ComboBase = New System.Windows.Forms.ComboBox()
        Me.FrameHora = New System.Windows.Forms.GroupBox()
        Me.Option4 = New System.Windows.Forms.RadioButton()
        Me.Option5 = New System.Windows.Forms.RadioButton()
        Me.FrameCorte = New System.Windows.Forms.GroupBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TCorte = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TCorte2 = New System.Windows.Forms.TextBox()
        Me.FrameLicencia = New System.Windows.Forms.GroupBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TarjetaMadre = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TarjetaMonitor = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TextBox13 = New System.Windows.Forms.TextBox()
        Me.BuscarRadio = New System.Windows.Forms.Button()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.OrigenMusica = New System.Windows.Forms.ListBox()
        Me.AgregarOrigen = New System.Windows.Forms.Button()
        Me.QuitarOrigen = New System.Windows.Forms.Button()
        Me.CheckBox21 = New System.Windows.Forms.CheckBox()
        Me.ActualizarCarpetas = New System.Windows.Forms.Button()
        Me.ActualizarMusica = New System.Windows.Forms.Button()
        Me.ActualizarRadio = New System.Windows.Forms.Button()
        Me.FrameTipoSello = New System.Windows.Forms.GroupBox()
        Me.TipoSello1 = New System.Windows.Forms.RadioButton()
        Me.TipoSello2 = New System.Windows.Forms.RadioButton()
        Me.FramePuntos = New System.Windows.Forms.GroupBox()
        Me.ChkSello0 = New System.Windows.Forms.CheckBox()
        Me.BarraSello0 = New System.Windows.Forms.HScrollBar()
        Me.Text4 = New System.Windows.Forms.TextBox()
        Me.ChkSello1 = New System.Windows.Forms.CheckBox()
        Me.BarraSello1 = New System.Windows.Forms.HScrollBar()
        Me.Text5 = New System.Windows.Forms.TextBox()
        Me.ChkSello2 = New System.Windows.Forms.CheckBox()
        Me.BarraSello2 = New System.Windows.Forms.HScrollBar()
        Me.Text6 = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Text1 = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.FrameFuente = New System.Windows.Forms.GroupBox()
        Me.Option1 = New System.Windows.Forms.RadioButton()
        Me.Option3 = New System.Windows.Forms.RadioButton()
        Me.Option2 = New System.Windows.Forms.RadioButton()
        Me.FrameModo = New System.Windows.Forms.GroupBox()
        Me.Option6 = New System.Windows.Forms.RadioButton()
        Me.Option7 = New System.Windows.Forms.RadioButton()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Text3 = New System.Windows.Forms.NumericUpDown()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.CantidadC = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.TxtServidor = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Puerto = New System.Windows.Forms.NumericUpDown()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.TxtMontaje = New System.Windows.Forms.TextBox()
        Me.FrameServidor = New System.Windows.Forms.GroupBox()
        Me.RadioIcecast = New System.Windows.Forms.RadioButton()
        Me.RadioShoutCast = New System.Windows.Forms.RadioButton()
        Me.FrameFormato = New System.Windows.Forms.GroupBox()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.Radioaac = New System.Windows.Forms.RadioButton()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.AbrirSellosFijos = New System.Windows.Forms.Button()
        Me.AbrirSellosProgramados = New System.Windows.Forms.Button()
        Me.AbrirMods = New System.Windows.Forms.Button()
        Me.AbrirListas = New System.Windows.Forms.Button()
        Me.AbrirTandas = New System.Windows.Forms.Button()
        Me.AbrirInforme = New System.Windows.Forms.Button()
        Me.Guardar = New System.Windows.Forms.Button()
        Me.Cerrar = New System.Windows.Forms.Button()
        Me.CarpetaDialogo = New System.Windows.Forms.FolderBrowserDialog()
        Me.TabConfiguraciones.SuspendLayout()
        Me.TabGeneral.SuspendLayout()
        Me.TabSonido.SuspendLayout()
        Me.TabBiblioteca.SuspendLayout()
        Me.TabSellos.SuspendLayout()
        Me.TabAutomatico.SuspendLayout()
        Me.TabTransmision.SuspendLayout()
        Me.TabEditores.SuspendLayout()
        Me.FrameHora.SuspendLayout()
        Me.FrameCorte.SuspendLayout()
        Me.FrameLicencia.SuspendLayout()
        Me.FrameTipoSello.SuspendLayout()
        Me.FramePuntos.SuspendLayout()
        Me.FrameFuente.SuspendLayout()
        Me.FrameModo.SuspendLayout()
        Me.FrameServidor.SuspendLayout()
        Me.FrameFormato.SuspendLayout()
        CType(Me.Text3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Puerto, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabConfiguraciones
        '
        Me.TabConfiguraciones.Controls.Add(Me.TabGeneral)
        Me.TabConfiguraciones.Controls.Add(Me.TabSonido)
        Me.TabConfiguraciones.Controls.Add(Me.TabBiblioteca)
        Me.TabConfiguraciones.Controls.Add(Me.TabSellos)
        Me.TabConfiguraciones.Controls.Add(Me.TabAutomatico)
        Me.TabConfiguraciones.Controls.Add(Me.TabTransmision)
        Me.TabConfiguraciones.Controls.Add(Me.TabEditores)
        Me.TabConfiguraciones.Location = New System.Drawing.Point(8, 8)
        Me.TabConfiguraciones.Name = "TabConfiguraciones"
        Me.TabConfiguraciones.Size = New System.Drawing.Size(544, 362)
        Me.TabConfiguraciones.SelectedIndex = 0
        Me.TabConfiguraciones.TabIndex = 0
        '
        'TabGeneral
        '
        Me.TabGeneral.Controls.Add(Me.Label1)
        Me.TabGeneral.Controls.Add(Me.ComboBase)
        Me.TabGeneral.Controls.Add(Me.FrameHora)
        Me.TabGeneral.Controls.Add(Me.FrameCorte)
        Me.TabGeneral.Controls.Add(Me.FrameLicencia)
        Me.TabGeneral.Location = New System.Drawing.Point(4, 22)
        Me.TabGeneral.Name = "TabGeneral"
        Me.TabGeneral.Size = New System.Drawing.Size(536, 336)
        Me.TabGeneral.TabIndex = 1
        Me.TabGeneral.UseVisualStyleBackColor = True
        Me.TabGeneral.Text = "General"
        '
        'TabSonido
        '
        Me.TabSonido.Controls.Add(Me.Label6)
        Me.TabSonido.Controls.Add(Me.TarjetaMadre)
        Me.TabSonido.Controls.Add(Me.Label7)
        Me.TabSonido.Controls.Add(Me.TarjetaMonitor)
        Me.TabSonido.Controls.Add(Me.Label8)
        Me.TabSonido.Location = New System.Drawing.Point(4, 22)
        Me.TabSonido.Name = "TabSonido"
        Me.TabSonido.Size = New System.Drawing.Size(536, 336)
        Me.TabSonido.TabIndex = 2
        Me.TabSonido.UseVisualStyleBackColor = True
        Me.TabSonido.Text = "Tarjetas de sonido"
        '
        'TabBiblioteca
        '
        Me.TabBiblioteca.Controls.Add(Me.Label9)
        Me.TabBiblioteca.Controls.Add(Me.TextBox13)
        Me.TabBiblioteca.Controls.Add(Me.BuscarRadio)
        Me.TabBiblioteca.Controls.Add(Me.Label10)
        Me.TabBiblioteca.Controls.Add(Me.OrigenMusica)
        Me.TabBiblioteca.Controls.Add(Me.AgregarOrigen)
        Me.TabBiblioteca.Controls.Add(Me.QuitarOrigen)
        Me.TabBiblioteca.Controls.Add(Me.CheckBox21)
        Me.TabBiblioteca.Controls.Add(Me.ActualizarCarpetas)
        Me.TabBiblioteca.Controls.Add(Me.ActualizarMusica)
        Me.TabBiblioteca.Controls.Add(Me.ActualizarRadio)
        Me.TabBiblioteca.Location = New System.Drawing.Point(4, 22)
        Me.TabBiblioteca.Name = "TabBiblioteca"
        Me.TabBiblioteca.Size = New System.Drawing.Size(536, 336)
        Me.TabBiblioteca.TabIndex = 3
        Me.TabBiblioteca.UseVisualStyleBackColor = True
        Me.TabBiblioteca.Text = "Biblioteca"
        '
        'TabSellos
        '
        Me.TabSellos.Controls.Add(Me.FrameTipoSello)
        Me.TabSellos.Controls.Add(Me.FramePuntos)
        Me.TabSellos.Controls.Add(Me.Label11)
        Me.TabSellos.Controls.Add(Me.Text1)
        Me.TabSellos.Controls.Add(Me.Label25)
        Me.TabSellos.Location = New System.Drawing.Point(4, 22)
        Me.TabSellos.Name = "TabSellos"
        Me.TabSellos.Size = New System.Drawing.Size(536, 336)
        Me.TabSellos.TabIndex = 4
        Me.TabSellos.UseVisualStyleBackColor = True
        Me.TabSellos.Text = "Sellos"
        '
        'TabAutomatico
        '
        Me.TabAutomatico.Controls.Add(Me.FrameFuente)
        Me.TabAutomatico.Controls.Add(Me.FrameModo)
        Me.TabAutomatico.Controls.Add(Me.Label12)
        Me.TabAutomatico.Controls.Add(Me.Text3)
        Me.TabAutomatico.Controls.Add(Me.Label13)
        Me.TabAutomatico.Controls.Add(Me.CantidadC)
        Me.TabAutomatico.Location = New System.Drawing.Point(4, 22)
        Me.TabAutomatico.Name = "TabAutomatico"
        Me.TabAutomatico.Size = New System.Drawing.Size(536, 336)
        Me.TabAutomatico.TabIndex = 5
        Me.TabAutomatico.UseVisualStyleBackColor = True
        Me.TabAutomatico.Text = "Modo automático"
        '
        'TabTransmision
        '
        Me.TabTransmision.Controls.Add(Me.Label14)
        Me.TabTransmision.Controls.Add(Me.TxtServidor)
        Me.TabTransmision.Controls.Add(Me.Label15)
        Me.TabTransmision.Controls.Add(Me.Puerto)
        Me.TabTransmision.Controls.Add(Me.Label16)
        Me.TabTransmision.Controls.Add(Me.TextBox3)
        Me.TabTransmision.Controls.Add(Me.Label17)
        Me.TabTransmision.Controls.Add(Me.TxtMontaje)
        Me.TabTransmision.Controls.Add(Me.FrameServidor)
        Me.TabTransmision.Controls.Add(Me.FrameFormato)
        Me.TabTransmision.Controls.Add(Me.Label40)
        Me.TabTransmision.Controls.Add(Me.CheckBox2)
        Me.TabTransmision.Controls.Add(Me.Button1)
        Me.TabTransmision.Location = New System.Drawing.Point(4, 22)
        Me.TabTransmision.Name = "TabTransmision"
        Me.TabTransmision.Size = New System.Drawing.Size(536, 336)
        Me.TabTransmision.TabIndex = 6
        Me.TabTransmision.UseVisualStyleBackColor = True
        Me.TabTransmision.Text = "Transmisión"
        '
        'TabEditores
        '
        Me.TabEditores.Controls.Add(Me.AbrirSellosFijos)
        Me.TabEditores.Controls.Add(Me.AbrirSellosProgramados)
        Me.TabEditores.Controls.Add(Me.AbrirMods)
        Me.TabEditores.Controls.Add(Me.AbrirListas)
        Me.TabEditores.Controls.Add(Me.AbrirTandas)
        Me.TabEditores.Controls.Add(Me.AbrirInforme)
        Me.TabEditores.Location = New System.Drawing.Point(4, 22)
        Me.TabEditores.Name = "TabEditores"
        Me.TabEditores.Size = New System.Drawing.Size(536, 336)
        Me.TabEditores.TabIndex = 7
        Me.TabEditores.UseVisualStyleBackColor = True
        Me.TabEditores.Text = "Editores"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(110, 17)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "Al iniciar:"
        '
        'ComboBase
        '
        Me.ComboBase.Location = New System.Drawing.Point(130, 12)
        Me.ComboBase.Name = "ComboBase"
        Me.ComboBase.Size = New System.Drawing.Size(390, 21)
        Me.ComboBase.TabIndex = 9
        Me.ComboBase.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBase.Items.AddRange(New Object() {"Usar la base de datos existente", "Actualizar la base de datos al iniciar"})
        '
        'FrameHora
        '
        Me.FrameHora.Controls.Add(Me.Option4)
        Me.FrameHora.Controls.Add(Me.Option5)
        Me.FrameHora.Location = New System.Drawing.Point(12, 45)
        Me.FrameHora.Name = "FrameHora"
        Me.FrameHora.Size = New System.Drawing.Size(250, 75)
        Me.FrameHora.TabIndex = 10
        Me.FrameHora.Text = "Formato de hora"
        '
        'Option4
        '
        Me.Option4.Location = New System.Drawing.Point(12, 20)
        Me.Option4.Name = "Option4"
        Me.Option4.Size = New System.Drawing.Size(220, 20)
        Me.Option4.TabIndex = 11
        Me.Option4.UseVisualStyleBackColor = True
        Me.Option4.Text = "12 horas (AM/PM)"
        '
        'Option5
        '
        Me.Option5.Location = New System.Drawing.Point(12, 44)
        Me.Option5.Name = "Option5"
        Me.Option5.Size = New System.Drawing.Size(220, 20)
        Me.Option5.TabIndex = 12
        Me.Option5.UseVisualStyleBackColor = True
        Me.Option5.Text = "24 horas"
        '
        'FrameCorte
        '
        Me.FrameCorte.Controls.Add(Me.Label2)
        Me.FrameCorte.Controls.Add(Me.TCorte)
        Me.FrameCorte.Controls.Add(Me.Label3)
        Me.FrameCorte.Controls.Add(Me.TCorte2)
        Me.FrameCorte.Location = New System.Drawing.Point(275, 45)
        Me.FrameCorte.Name = "FrameCorte"
        Me.FrameCorte.Size = New System.Drawing.Size(250, 75)
        Me.FrameCorte.TabIndex = 13
        Me.FrameCorte.Text = "Tiempo de corte (segundos)"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(12, 23)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(120, 17)
        Me.Label2.TabIndex = 14
        Me.Label2.Text = "Música:"
        '
        'TCorte
        '
        Me.TCorte.Location = New System.Drawing.Point(140, 20)
        Me.TCorte.Name = "TCorte"
        Me.TCorte.Size = New System.Drawing.Size(60, 20)
        Me.TCorte.TabIndex = 15
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(12, 47)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(120, 17)
        Me.Label3.TabIndex = 16
        Me.Label3.Text = "Radio y publicidad:"
        '
        'TCorte2
        '
        Me.TCorte2.Location = New System.Drawing.Point(140, 44)
        Me.TCorte2.Name = "TCorte2"
        Me.TCorte2.Size = New System.Drawing.Size(60, 20)
        Me.TCorte2.TabIndex = 17
        '
        'FrameLicencia
        '
        Me.FrameLicencia.Controls.Add(Me.Label4)
        Me.FrameLicencia.Controls.Add(Me.TextBox5)
        Me.FrameLicencia.Controls.Add(Me.Label5)
        Me.FrameLicencia.Controls.Add(Me.TextBox4)
        Me.FrameLicencia.Location = New System.Drawing.Point(12, 130)
        Me.FrameLicencia.Name = "FrameLicencia"
        Me.FrameLicencia.Size = New System.Drawing.Size(513, 85)
        Me.FrameLicencia.TabIndex = 18
        Me.FrameLicencia.Text = "Licencia"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(12, 25)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(75, 17)
        Me.Label4.TabIndex = 19
        Me.Label4.Text = "Estación:"
        '
        'TextBox5
        '
        Me.TextBox5.Location = New System.Drawing.Point(90, 22)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(410, 20)
        Me.TextBox5.TabIndex = 20
        Me.TextBox5.ReadOnly = True
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(12, 53)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(75, 17)
        Me.Label5.TabIndex = 21
        Me.Label5.Text = "Correo:"
        '
        'TextBox4
        '
        Me.TextBox4.Location = New System.Drawing.Point(90, 50)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(410, 20)
        Me.TextBox4.TabIndex = 22
        Me.TextBox4.ReadOnly = True
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(12, 15)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(500, 17)
        Me.Label6.TabIndex = 23
        Me.Label6.Text = "Tarjeta principal (al aire):"
        '
        'TarjetaMadre
        '
        Me.TarjetaMadre.Location = New System.Drawing.Point(12, 33)
        Me.TarjetaMadre.Name = "TarjetaMadre"
        Me.TarjetaMadre.Size = New System.Drawing.Size(500, 21)
        Me.TarjetaMadre.TabIndex = 24
        Me.TarjetaMadre.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(12, 65)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(500, 17)
        Me.Label7.TabIndex = 25
        Me.Label7.Text = "Tarjeta de monitor (pre-escucha):"
        '
        'TarjetaMonitor
        '
        Me.TarjetaMonitor.Location = New System.Drawing.Point(12, 83)
        Me.TarjetaMonitor.Name = "TarjetaMonitor"
        Me.TarjetaMonitor.Size = New System.Drawing.Size(500, 21)
        Me.TarjetaMonitor.TabIndex = 26
        Me.TarjetaMonitor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(12, 120)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(500, 17)
        Me.Label8.TabIndex = 27
        Me.Label8.Text = "Los cambios de tarjeta se aplican al volver a iniciar el programa."
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(12, 12)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(420, 17)
        Me.Label9.TabIndex = 28
        Me.Label9.Text = "Carpeta de radio (una subcarpeta por categoría):"
        '
        'TextBox13
        '
        Me.TextBox13.Location = New System.Drawing.Point(12, 30)
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.Size = New System.Drawing.Size(420, 20)
        Me.TextBox13.TabIndex = 29
        '
        'BuscarRadio
        '
        Me.BuscarRadio.Location = New System.Drawing.Point(440, 28)
        Me.BuscarRadio.Name = "BuscarRadio"
        Me.BuscarRadio.Size = New System.Drawing.Size(85, 24)
        Me.BuscarRadio.TabIndex = 30
        Me.BuscarRadio.UseVisualStyleBackColor = True
        Me.BuscarRadio.Text = "Buscar..."
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(12, 62)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(420, 17)
        Me.Label10.TabIndex = 31
        Me.Label10.Text = "Carpetas de música:"
        '
        'OrigenMusica
        '
        Me.OrigenMusica.Location = New System.Drawing.Point(12, 80)
        Me.OrigenMusica.Name = "OrigenMusica"
        Me.OrigenMusica.Size = New System.Drawing.Size(420, 121)
        Me.OrigenMusica.TabIndex = 32
        '
        'AgregarOrigen
        '
        Me.AgregarOrigen.Location = New System.Drawing.Point(440, 80)
        Me.AgregarOrigen.Name = "AgregarOrigen"
        Me.AgregarOrigen.Size = New System.Drawing.Size(85, 24)
        Me.AgregarOrigen.TabIndex = 33
        Me.AgregarOrigen.UseVisualStyleBackColor = True
        Me.AgregarOrigen.Text = "Agregar..."
        '
        'QuitarOrigen
        '
        Me.QuitarOrigen.Location = New System.Drawing.Point(440, 110)
        Me.QuitarOrigen.Name = "QuitarOrigen"
        Me.QuitarOrigen.Size = New System.Drawing.Size(85, 24)
        Me.QuitarOrigen.TabIndex = 34
        Me.QuitarOrigen.UseVisualStyleBackColor = True
        Me.QuitarOrigen.Text = "Quitar"
        '
        'CheckBox21
        '
        Me.CheckBox21.Location = New System.Drawing.Point(12, 208)
        Me.CheckBox21.Name = "CheckBox21"
        Me.CheckBox21.Size = New System.Drawing.Size(500, 20)
        Me.CheckBox21.TabIndex = 35
        Me.CheckBox21.UseVisualStyleBackColor = True
        Me.CheckBox21.Text = "Incluir la carpeta \musica\ de cada disco"
        '
        'ActualizarCarpetas
        '
        Me.ActualizarCarpetas.Location = New System.Drawing.Point(12, 240)
        Me.ActualizarCarpetas.Name = "ActualizarCarpetas"
        Me.ActualizarCarpetas.Size = New System.Drawing.Size(160, 30)
        Me.ActualizarCarpetas.TabIndex = 36
        Me.ActualizarCarpetas.UseVisualStyleBackColor = True
        Me.ActualizarCarpetas.Text = "Actualizar carpetas"
        '
        'ActualizarMusica
        '
        Me.ActualizarMusica.Location = New System.Drawing.Point(184, 240)
        Me.ActualizarMusica.Name = "ActualizarMusica"
        Me.ActualizarMusica.Size = New System.Drawing.Size(160, 30)
        Me.ActualizarMusica.TabIndex = 37
        Me.ActualizarMusica.UseVisualStyleBackColor = True
        Me.ActualizarMusica.Text = "Actualizar música"
        '
        'ActualizarRadio
        '
        Me.ActualizarRadio.Location = New System.Drawing.Point(356, 240)
        Me.ActualizarRadio.Name = "ActualizarRadio"
        Me.ActualizarRadio.Size = New System.Drawing.Size(160, 30)
        Me.ActualizarRadio.TabIndex = 38
        Me.ActualizarRadio.UseVisualStyleBackColor = True
        Me.ActualizarRadio.Text = "Actualizar radio"
        '
        'FrameTipoSello
        '
        Me.FrameTipoSello.Controls.Add(Me.TipoSello1)
        Me.FrameTipoSello.Controls.Add(Me.TipoSello2)
        Me.FrameTipoSello.Location = New System.Drawing.Point(12, 10)
        Me.FrameTipoSello.Name = "FrameTipoSello"
        Me.FrameTipoSello.Size = New System.Drawing.Size(513, 72)
        Me.FrameTipoSello.TabIndex = 39
        Me.FrameTipoSello.Text = "Modo de sellos"
        '
        'TipoSello1
        '
        Me.TipoSello1.Location = New System.Drawing.Point(12, 20)
        Me.TipoSello1.Name = "TipoSello1"
        Me.TipoSello1.Size = New System.Drawing.Size(480, 20)
        Me.TipoSello1.TabIndex = 40
        Me.TipoSello1.UseVisualStyleBackColor = True
        Me.TipoSello1.Text = "Lista fija, en puntos de cada canción"
        '
        'TipoSello2
        '
        Me.TipoSello2.Location = New System.Drawing.Point(12, 44)
        Me.TipoSello2.Name = "TipoSello2"
        Me.TipoSello2.Size = New System.Drawing.Size(480, 20)
        Me.TipoSello2.TabIndex = 41
        Me.TipoSello2.UseVisualStyleBackColor = True
        Me.TipoSello2.Text = "Programación semanal"
        '
        'FramePuntos
        '
        Me.FramePuntos.Controls.Add(Me.ChkSello0)
        Me.FramePuntos.Controls.Add(Me.BarraSello0)
        Me.FramePuntos.Controls.Add(Me.Text4)
        Me.FramePuntos.Controls.Add(Me.ChkSello1)
        Me.FramePuntos.Controls.Add(Me.BarraSello1)
        Me.FramePuntos.Controls.Add(Me.Text5)
        Me.FramePuntos.Controls.Add(Me.ChkSello2)
        Me.FramePuntos.Controls.Add(Me.BarraSello2)
        Me.FramePuntos.Controls.Add(Me.Text6)
        Me.FramePuntos.Location = New System.Drawing.Point(12, 90)
        Me.FramePuntos.Name = "FramePuntos"
        Me.FramePuntos.Size = New System.Drawing.Size(513, 110)
        Me.FramePuntos.TabIndex = 42
        Me.FramePuntos.Text = "Puntos de la lista fija (% de la canción)"
        '
        'ChkSello0
        '
        Me.ChkSello0.Location = New System.Drawing.Point(12, 22)
        Me.ChkSello0.Name = "ChkSello0"
        Me.ChkSello0.Size = New System.Drawing.Size(80, 20)
        Me.ChkSello0.TabIndex = 43
        Me.ChkSello0.UseVisualStyleBackColor = True
        Me.ChkSello0.Text = "Sello 1"
        '
        'BarraSello0
        '
        Me.BarraSello0.Location = New System.Drawing.Point(100, 24)
        Me.BarraSello0.Name = "BarraSello0"
        Me.BarraSello0.Size = New System.Drawing.Size(330, 17)
        Me.BarraSello0.TabIndex = 44
        Me.BarraSello0.Maximum = 109
        Me.BarraSello0.LargeChange = 10
        '
        'Text4
        '
        Me.Text4.Location = New System.Drawing.Point(440, 22)
        Me.Text4.Name = "Text4"
        Me.Text4.Size = New System.Drawing.Size(50, 20)
        Me.Text4.TabIndex = 45
        '
        'ChkSello1
        '
        Me.ChkSello1.Location = New System.Drawing.Point(12, 50)
        Me.ChkSello1.Name = "ChkSello1"
        Me.ChkSello1.Size = New System.Drawing.Size(80, 20)
        Me.ChkSello1.TabIndex = 46
        Me.ChkSello1.UseVisualStyleBackColor = True
        Me.ChkSello1.Text = "Sello 2"
        '
        'BarraSello1
        '
        Me.BarraSello1.Location = New System.Drawing.Point(100, 52)
        Me.BarraSello1.Name = "BarraSello1"
        Me.BarraSello1.Size = New System.Drawing.Size(330, 17)
        Me.BarraSello1.TabIndex = 47
        Me.BarraSello1.Maximum = 109
        Me.BarraSello1.LargeChange = 10
        '
        'Text5
        '
        Me.Text5.Location = New System.Drawing.Point(440, 50)
        Me.Text5.Name = "Text5"
        Me.Text5.Size = New System.Drawing.Size(50, 20)
        Me.Text5.TabIndex = 48
        '
        'ChkSello2
        '
        Me.ChkSello2.Location = New System.Drawing.Point(12, 78)
        Me.ChkSello2.Name = "ChkSello2"
        Me.ChkSello2.Size = New System.Drawing.Size(80, 20)
        Me.ChkSello2.TabIndex = 49
        Me.ChkSello2.UseVisualStyleBackColor = True
        Me.ChkSello2.Text = "Sello 3"
        '
        'BarraSello2
        '
        Me.BarraSello2.Location = New System.Drawing.Point(100, 80)
        Me.BarraSello2.Name = "BarraSello2"
        Me.BarraSello2.Size = New System.Drawing.Size(330, 17)
        Me.BarraSello2.TabIndex = 50
        Me.BarraSello2.Maximum = 109
        Me.BarraSello2.LargeChange = 10
        '
        'Text6
        '
        Me.Text6.Location = New System.Drawing.Point(440, 78)
        Me.Text6.Name = "Text6"
        Me.Text6.Size = New System.Drawing.Size(50, 20)
        Me.Text6.TabIndex = 51
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(12, 212)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(330, 17)
        Me.Label11.TabIndex = 52
        Me.Label11.Text = "Volumen de la música bajo un sello o efecto (%):"
        '
        'Text1
        '
        Me.Text1.Location = New System.Drawing.Point(350, 209)
        Me.Text1.Name = "Text1"
        Me.Text1.Size = New System.Drawing.Size(50, 20)
        Me.Text1.TabIndex = 53
        '
        'Label25
        '
        Me.Label25.Location = New System.Drawing.Point(12, 245)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(500, 17)
        Me.Label25.TabIndex = 54
        Me.Label25.ForeColor = System.Drawing.Color.Red
        Me.Label25.Visible = False
        Me.Label25.Text = "Versión no registrada: el sello base usa sólo su primer punto."
        '
        'FrameFuente
        '
        Me.FrameFuente.Controls.Add(Me.Option1)
        Me.FrameFuente.Controls.Add(Me.Option3)
        Me.FrameFuente.Controls.Add(Me.Option2)
        Me.FrameFuente.Location = New System.Drawing.Point(12, 10)
        Me.FrameFuente.Name = "FrameFuente"
        Me.FrameFuente.Size = New System.Drawing.Size(250, 100)
        Me.FrameFuente.TabIndex = 55
        Me.FrameFuente.Text = "Origen"
        '
        'Option1
        '
        Me.Option1.Location = New System.Drawing.Point(12, 20)
        Me.Option1.Name = "Option1"
        Me.Option1.Size = New System.Drawing.Size(225, 20)
        Me.Option1.TabIndex = 56
        Me.Option1.UseVisualStyleBackColor = True
        Me.Option1.Text = "Toda la música"
        '
        'Option3
        '
        Me.Option3.Location = New System.Drawing.Point(12, 44)
        Me.Option3.Name = "Option3"
        Me.Option3.Size = New System.Drawing.Size(225, 20)
        Me.Option3.TabIndex = 57
        Me.Option3.UseVisualStyleBackColor = True
        Me.Option3.Text = "Carpetas en rotación"
        '
        'Option2
        '
        Me.Option2.Location = New System.Drawing.Point(12, 68)
        Me.Option2.Name = "Option2"
        Me.Option2.Size = New System.Drawing.Size(225, 20)
        Me.Option2.TabIndex = 58
        Me.Option2.UseVisualStyleBackColor = True
        Me.Option2.Text = "Módulos por hora"
        '
        'FrameModo
        '
        Me.FrameModo.Controls.Add(Me.Option6)
        Me.FrameModo.Controls.Add(Me.Option7)
        Me.FrameModo.Location = New System.Drawing.Point(275, 10)
        Me.FrameModo.Name = "FrameModo"
        Me.FrameModo.Size = New System.Drawing.Size(250, 100)
        Me.FrameModo.TabIndex = 59
        Me.FrameModo.Text = "Selección"
        '
        'Option6
        '
        Me.Option6.Location = New System.Drawing.Point(12, 20)
        Me.Option6.Name = "Option6"
        Me.Option6.Size = New System.Drawing.Size(225, 20)
        Me.Option6.TabIndex = 60
        Me.Option6.UseVisualStyleBackColor = True
        Me.Option6.Text = "Sin repetir"
        '
        'Option7
        '
        Me.Option7.Location = New System.Drawing.Point(12, 44)
        Me.Option7.Name = "Option7"
        Me.Option7.Size = New System.Drawing.Size(225, 20)
        Me.Option7.TabIndex = 61
        Me.Option7.UseVisualStyleBackColor = True
        Me.Option7.Text = "Normal"
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(12, 127)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(300, 17)
        Me.Label12.TabIndex = 62
        Me.Label12.Text = "Segundos sin actividad antes de entrar:"
        '
        'Text3
        '
        Me.Text3.Location = New System.Drawing.Point(320, 124)
        Me.Text3.Name = "Text3"
        Me.Text3.Size = New System.Drawing.Size(70, 20)
        Me.Text3.TabIndex = 63
        Me.Text3.Maximum = New Decimal(New Integer() {3600, 0, 0, 0})
        Me.Text3.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.Text3.Value = New Decimal(New Integer() {60, 0, 0, 0})
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(12, 157)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(300, 17)
        Me.Label13.TabIndex = 64
        Me.Label13.Text = "Elementos mínimos en la lista:"
        '
        'CantidadC
        '
        Me.CantidadC.Location = New System.Drawing.Point(320, 154)
        Me.CantidadC.Name = "CantidadC"
        Me.CantidadC.Size = New System.Drawing.Size(70, 20)
        Me.CantidadC.TabIndex = 65
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(12, 15)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(95, 17)
        Me.Label14.TabIndex = 66
        Me.Label14.Text = "Servidor:"
        '
        'TxtServidor
        '
        Me.TxtServidor.Location = New System.Drawing.Point(110, 12)
        Me.TxtServidor.Name = "TxtServidor"
        Me.TxtServidor.Size = New System.Drawing.Size(250, 20)
        Me.TxtServidor.TabIndex = 67
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(375, 15)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(50, 17)
        Me.Label15.TabIndex = 68
        Me.Label15.Text = "Puerto:"
        '
        'Puerto
        '
        Me.Puerto.Location = New System.Drawing.Point(430, 12)
        Me.Puerto.Name = "Puerto"
        Me.Puerto.Size = New System.Drawing.Size(90, 20)
        Me.Puerto.TabIndex = 69
        Me.Puerto.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.Puerto.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.Puerto.Value = New Decimal(New Integer() {8000, 0, 0, 0})
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(12, 43)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(95, 17)
        Me.Label16.TabIndex = 70
        Me.Label16.Text = "Contraseña:"
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(110, 40)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(250, 20)
        Me.TextBox3.TabIndex = 71
        Me.TextBox3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(12, 71)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(95, 17)
        Me.Label17.TabIndex = 72
        Me.Label17.Text = "Montaje:"
        '
        'TxtMontaje
        '
        Me.TxtMontaje.Location = New System.Drawing.Point(110, 68)
        Me.TxtMontaje.Name = "TxtMontaje"
        Me.TxtMontaje.Size = New System.Drawing.Size(250, 20)
        Me.TxtMontaje.TabIndex = 73
        '
        'FrameServidor
        '
        Me.FrameServidor.Controls.Add(Me.RadioIcecast)
        Me.FrameServidor.Controls.Add(Me.RadioShoutCast)
        Me.FrameServidor.Location = New System.Drawing.Point(12, 100)
        Me.FrameServidor.Name = "FrameServidor"
        Me.FrameServidor.Size = New System.Drawing.Size(250, 72)
        Me.FrameServidor.TabIndex = 74
        Me.FrameServidor.Text = "Tipo de servidor"
        '
        'RadioIcecast
        '
        Me.RadioIcecast.Location = New System.Drawing.Point(12, 20)
        Me.RadioIcecast.Name = "RadioIcecast"
        Me.RadioIcecast.Size = New System.Drawing.Size(225, 20)
        Me.RadioIcecast.TabIndex = 75
        Me.RadioIcecast.UseVisualStyleBackColor = True
        Me.RadioIcecast.Text = "Icecast"
        '
        'RadioShoutCast
        '
        Me.RadioShoutCast.Location = New System.Drawing.Point(12, 44)
        Me.RadioShoutCast.Name = "RadioShoutCast"
        Me.RadioShoutCast.Size = New System.Drawing.Size(225, 20)
        Me.RadioShoutCast.TabIndex = 76
        Me.RadioShoutCast.UseVisualStyleBackColor = True
        Me.RadioShoutCast.Text = "SHOUTcast"
        '
        'FrameFormato
        '
        Me.FrameFormato.Controls.Add(Me.RadioButton2)
        Me.FrameFormato.Controls.Add(Me.Radioaac)
        Me.FrameFormato.Location = New System.Drawing.Point(275, 100)
        Me.FrameFormato.Name = "FrameFormato"
        Me.FrameFormato.Size = New System.Drawing.Size(250, 72)
        Me.FrameFormato.TabIndex = 77
        Me.FrameFormato.Text = "Formato"
        '
        'RadioButton2
        '
        Me.RadioButton2.Location = New System.Drawing.Point(12, 20)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(225, 20)
        Me.RadioButton2.TabIndex = 78
        Me.RadioButton2.UseVisualStyleBackColor = True
        Me.RadioButton2.Text = "MP3"
        '
        'Radioaac
        '
        Me.Radioaac.Location = New System.Drawing.Point(12, 44)
        Me.Radioaac.Name = "Radioaac"
        Me.Radioaac.Size = New System.Drawing.Size(225, 20)
        Me.Radioaac.TabIndex = 79
        Me.Radioaac.UseVisualStyleBackColor = True
        Me.Radioaac.Text = "AAC"
        '
        'Label40
        '
        Me.Label40.Location = New System.Drawing.Point(12, 180)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(500, 17)
        Me.Label40.TabIndex = 80
        Me.Label40.ForeColor = System.Drawing.Color.Red
        Me.Label40.Visible = False
        Me.Label40.Text = "Versión no registrada: transmisión sólo en MP3."
        '
        'CheckBox2
        '
        Me.CheckBox2.Location = New System.Drawing.Point(12, 205)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(400, 20)
        Me.CheckBox2.TabIndex = 81
        Me.CheckBox2.UseVisualStyleBackColor = True
        Me.CheckBox2.Text = "Conectar al iniciar el programa"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(12, 235)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(120, 30)
        Me.Button1.TabIndex = 82
        Me.Button1.UseVisualStyleBackColor = True
        Me.Button1.Text = "Conectar"
        '
        'AbrirSellosFijos
        '
        Me.AbrirSellosFijos.Location = New System.Drawing.Point(12, 15)
        Me.AbrirSellosFijos.Name = "AbrirSellosFijos"
        Me.AbrirSellosFijos.Size = New System.Drawing.Size(245, 30)
        Me.AbrirSellosFijos.TabIndex = 83
        Me.AbrirSellosFijos.UseVisualStyleBackColor = True
        Me.AbrirSellosFijos.Text = "Lista fija de sellos"
        '
        'AbrirSellosProgramados
        '
        Me.AbrirSellosProgramados.Location = New System.Drawing.Point(12, 55)
        Me.AbrirSellosProgramados.Name = "AbrirSellosProgramados"
        Me.AbrirSellosProgramados.Size = New System.Drawing.Size(245, 30)
        Me.AbrirSellosProgramados.TabIndex = 84
        Me.AbrirSellosProgramados.UseVisualStyleBackColor = True
        Me.AbrirSellosProgramados.Text = "Programación de sellos"
        '
        'AbrirMods
        '
        Me.AbrirMods.Location = New System.Drawing.Point(12, 95)
        Me.AbrirMods.Name = "AbrirMods"
        Me.AbrirMods.Size = New System.Drawing.Size(245, 30)
        Me.AbrirMods.TabIndex = 85
        Me.AbrirMods.UseVisualStyleBackColor = True
        Me.AbrirMods.Text = "Mods de radio"
        '
        'AbrirListas
        '
        Me.AbrirListas.Location = New System.Drawing.Point(270, 15)
        Me.AbrirListas.Name = "AbrirListas"
        Me.AbrirListas.Size = New System.Drawing.Size(245, 30)
        Me.AbrirListas.TabIndex = 86
        Me.AbrirListas.UseVisualStyleBackColor = True
        Me.AbrirListas.Text = "Listas de reproducción"
        '
        'AbrirTandas
        '
        Me.AbrirTandas.Location = New System.Drawing.Point(270, 55)
        Me.AbrirTandas.Name = "AbrirTandas"
        Me.AbrirTandas.Size = New System.Drawing.Size(245, 30)
        Me.AbrirTandas.TabIndex = 87
        Me.AbrirTandas.UseVisualStyleBackColor = True
        Me.AbrirTandas.Text = "Pautas de publicidad (tandas)"
        '
        'AbrirInforme
        '
        Me.AbrirInforme.Location = New System.Drawing.Point(270, 95)
        Me.AbrirInforme.Name = "AbrirInforme"
        Me.AbrirInforme.Size = New System.Drawing.Size(245, 30)
        Me.AbrirInforme.TabIndex = 88
        Me.AbrirInforme.UseVisualStyleBackColor = True
        Me.AbrirInforme.Text = "Informe de publicidad"
        '
        'Guardar
        '
        Me.Guardar.Location = New System.Drawing.Point(356, 378)
        Me.Guardar.Name = "Guardar"
        Me.Guardar.Size = New System.Drawing.Size(94, 30)
        Me.Guardar.TabIndex = 89
        Me.Guardar.UseVisualStyleBackColor = True
        Me.Guardar.Text = "Guardar"
        '
        'Cerrar
        '
        Me.Cerrar.Location = New System.Drawing.Point(458, 378)
        Me.Cerrar.Name = "Cerrar"
        Me.Cerrar.Size = New System.Drawing.Size(94, 30)
        Me.Cerrar.TabIndex = 90
        Me.Cerrar.UseVisualStyleBackColor = True
        Me.Cerrar.Text = "Cerrar"
        '
        'CarpetaDialogo
        '
        Me.CarpetaDialogo.Description = "Seleccione una carpeta"
        '
        'Form2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(560, 416)
        Me.Controls.Add(Me.Cerrar)
        Me.Controls.Add(Me.Guardar)
        Me.Controls.Add(Me.TabConfiguraciones)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Name = "Form2"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Configuraciones de Midelia Radio"
        Me.TabConfiguraciones.ResumeLayout(False)
        Me.TabGeneral.ResumeLayout(False)
        Me.TabGeneral.PerformLayout()
        Me.TabSonido.ResumeLayout(False)
        Me.TabSonido.PerformLayout()
        Me.TabBiblioteca.ResumeLayout(False)
        Me.TabBiblioteca.PerformLayout()
        Me.TabSellos.ResumeLayout(False)
        Me.TabSellos.PerformLayout()
        Me.TabAutomatico.ResumeLayout(False)
        Me.TabAutomatico.PerformLayout()
        Me.TabTransmision.ResumeLayout(False)
        Me.TabTransmision.PerformLayout()
        Me.TabEditores.ResumeLayout(False)
        Me.TabEditores.PerformLayout()
        Me.FrameHora.ResumeLayout(False)
        Me.FrameHora.PerformLayout()
        Me.FrameCorte.ResumeLayout(False)
        Me.FrameCorte.PerformLayout()
        Me.FrameLicencia.ResumeLayout(False)
        Me.FrameLicencia.PerformLayout()
        Me.FrameTipoSello.ResumeLayout(False)
        Me.FrameTipoSello.PerformLayout()
        Me.FramePuntos.ResumeLayout(False)
        Me.FramePuntos.PerformLayout()
        Me.FrameFuente.ResumeLayout(False)
        Me.FrameFuente.PerformLayout()
        Me.FrameModo.ResumeLayout(False)
        Me.FrameModo.PerformLayout()
        Me.FrameServidor.ResumeLayout(False)
        Me.FrameServidor.PerformLayout()
        Me.FrameFormato.ResumeLayout(False)
        Me.FrameFormato.PerformLayout()
        CType(Me.Text3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Puerto, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabConfiguraciones As System.Windows.Forms.TabControl
    Friend WithEvents TabGeneral As System.Windows.Forms.TabPage
    Friend WithEvents TabSonido As System.Windows.Forms.TabPage
    Friend WithEvents TabBiblioteca As System.Windows.Forms.TabPage
    Friend WithEvents TabSellos As System.Windows.Forms.TabPage
    Friend WithEvents TabAutomatico As System.Windows.Forms.TabPage
    Friend WithEvents TabTransmision As System.Windows.Forms.TabPage
    Friend WithEvents TabEditores As System.Windows.Forms.TabPage
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ComboBase As System.Windows.Forms.ComboBox
    Friend WithEvents FrameHora As System.Windows.Forms.GroupBox
    Friend WithEvents Option4 As System.Windows.Forms.RadioButton
    Friend WithEvents Option5 As System.Windows.Forms.RadioButton
    Friend WithEvents FrameCorte As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TCorte As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TCorte2 As System.Windows.Forms.TextBox
    Friend WithEvents FrameLicencia As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TarjetaMadre As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TarjetaMonitor As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TextBox13 As System.Windows.Forms.TextBox
    Friend WithEvents BuscarRadio As System.Windows.Forms.Button
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents OrigenMusica As System.Windows.Forms.ListBox
    Friend WithEvents AgregarOrigen As System.Windows.Forms.Button
    Friend WithEvents QuitarOrigen As System.Windows.Forms.Button
    Friend WithEvents CheckBox21 As System.Windows.Forms.CheckBox
    Friend WithEvents ActualizarCarpetas As System.Windows.Forms.Button
    Friend WithEvents ActualizarMusica As System.Windows.Forms.Button
    Friend WithEvents ActualizarRadio As System.Windows.Forms.Button
    Friend WithEvents FrameTipoSello As System.Windows.Forms.GroupBox
    Friend WithEvents TipoSello1 As System.Windows.Forms.RadioButton
    Friend WithEvents TipoSello2 As System.Windows.Forms.RadioButton
    Friend WithEvents FramePuntos As System.Windows.Forms.GroupBox
    Friend WithEvents ChkSello0 As System.Windows.Forms.CheckBox
    Friend WithEvents BarraSello0 As System.Windows.Forms.HScrollBar
    Friend WithEvents Text4 As System.Windows.Forms.TextBox
    Friend WithEvents ChkSello1 As System.Windows.Forms.CheckBox
    Friend WithEvents BarraSello1 As System.Windows.Forms.HScrollBar
    Friend WithEvents Text5 As System.Windows.Forms.TextBox
    Friend WithEvents ChkSello2 As System.Windows.Forms.CheckBox
    Friend WithEvents BarraSello2 As System.Windows.Forms.HScrollBar
    Friend WithEvents Text6 As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Text1 As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents FrameFuente As System.Windows.Forms.GroupBox
    Friend WithEvents Option1 As System.Windows.Forms.RadioButton
    Friend WithEvents Option3 As System.Windows.Forms.RadioButton
    Friend WithEvents Option2 As System.Windows.Forms.RadioButton
    Friend WithEvents FrameModo As System.Windows.Forms.GroupBox
    Friend WithEvents Option6 As System.Windows.Forms.RadioButton
    Friend WithEvents Option7 As System.Windows.Forms.RadioButton
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Text3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents CantidadC As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents TxtServidor As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Puerto As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents TxtMontaje As System.Windows.Forms.TextBox
    Friend WithEvents FrameServidor As System.Windows.Forms.GroupBox
    Friend WithEvents RadioIcecast As System.Windows.Forms.RadioButton
    Friend WithEvents RadioShoutCast As System.Windows.Forms.RadioButton
    Friend WithEvents FrameFormato As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents Radioaac As System.Windows.Forms.RadioButton
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents AbrirSellosFijos As System.Windows.Forms.Button
    Friend WithEvents AbrirSellosProgramados As System.Windows.Forms.Button
    Friend WithEvents AbrirMods As System.Windows.Forms.Button
    Friend WithEvents AbrirListas As System.Windows.Forms.Button
    Friend WithEvents AbrirTandas As System.Windows.Forms.Button
    Friend WithEvents AbrirInforme As System.Windows.Forms.Button
    Friend WithEvents Guardar As System.Windows.Forms.Button
    Friend WithEvents Cerrar As System.Windows.Forms.Button
    Friend WithEvents CarpetaDialogo As System.Windows.Forms.FolderBrowserDialog
End Class
