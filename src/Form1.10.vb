' Fills fixed rows of on-screen slots from ListView data, sets up the main form when it loads,
' turns the transport buttons into command strings, and reorders the queue list rrLista. Every
' slot loader shows row i + VaComienzo in slot i and reads the same column layout: 0 artist, 1
' song, 2 duration, 3 path, 4 type. The loaders also use shared form state: moveIndex, ac, crp,
' csel and cfx. The Play, Stop and Pause handlers only write TextComandos and Text4; they do not
' act on the BASS channel themselves. The reorder routines swap cell texts between neighbouring
' rows instead of moving ListViewItem objects, then move the focus so a repeated call keeps
' following the same entry.
Imports Un4seen.Bass
Partial Friend Class Form1
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Banner's text is copied from Form2.TextBox5 during Form1_Load.
    ''' </summary>
    Public WithEvents Banner As System.Windows.Forms.Label
    Public WithEvents Label15 As System.Windows.Forms.Label
    ''' <summary>
    ''' Control array of folder buttons. CR_Click finds which button was pressed from the event
    ''' sender.
    ''' </summary>
    Public WithEvents CR As Microsoft.VisualBasic.Compatibility.VB6.ButtonArray
    ''' <summary>
    ''' Used as the parent of Label65 on load, so that label's transparent background shows this
    ''' label's background behind it.
    ''' </summary>
    Public WithEvents LbelHora As System.Windows.Forms.Label
    ''' <summary>
    ''' Fills the eight rLista slots (indexes 0 to 7), so one screen shows rows VaComienzo to
    ''' VaComienzo + 7. Example: with 10 rows and VaComienzo 5, slots 0 to 4 show rows 5 to 9 and
    ''' slots 5 to 7 are hidden.
    ''' </summary>
    Private Sub CargarNuevaListaR(ByVal VaComienzo As Integer)
        Dim i As Integer
        ' Any start below 1 becomes 0, so a start of 0 or a negative start both show the list from
        ' its first row.
        If VaComienzo < 1 Then
            VaComienzo = 0
        End If
        If VaComienzo < 0 Then
            VaComienzo = 0
        End If
        For i = 0 To 7
            ' Slot i has a row only if index i + VaComienzo is within Count - 1. With an empty
            ' list, Count - 1 is -1, so all eight slots take the hiding branch.
            If (rLista.Items.Count - 1) >= i + VaComienzo Then
                ' The cover image comes from SacarPortada, which gets the path (column 3) and the
                ' type (column 4) of the row.
                rrlogo(i).Image = SacarPortada(rLista.Items(i + VaComienzo).SubItems(3).Text, rLista.Items(i + VaComienzo).SubItems(4).Text)
                rrlogo(i).SizeMode = PictureBoxSizeMode.StretchImage
                rrcancion(i).Text = rLista.Items(i + VaComienzo).SubItems(1).Text 'CANCION
                rrduracion(i).Text = rLista.Items(i + VaComienzo).SubItems(2).Text 'DURACION
                rrArtista(i).Text = rLista.Items(i + VaComienzo).SubItems(0).Text 'ARTISTA
                rrlogo(i).Visible = True
                rrback(i).Visible = True
                rrback2(i).Visible = True
                rrcancion(i).Visible = True
                rrArtista(i).Visible = True
                rrduracion(i).Visible = True
                ' The rrmoni and rrdj markers are hidden in both branches, so this loader never
                ' shows them.
                rrmoni(i).Visible = False
                rrdj(i).Visible = False
            Else
                rrcancion(i).Visible = False
                rrArtista(i).Visible = False
                rrduracion(i).Visible = False
                rrlogo(i).Visible = False
                rrback(i).Visible = False
                rrback2(i).Visible = False
                rrmoni(i).Visible = False
                rrdj(i).Visible = False
            End If
        Next i
    End Sub
    ''' <summary>
    ''' Fills the five queue slots from rrLista. A negative start also resets crp to 0, so the
    ''' shared queue offset matches what is drawn.
    ''' </summary>
    Public Sub CargarNuevaListaRp(ByVal VaComienzo As Integer)
        Dim i As Integer
        If VaComienzo < 0 Then
            VaComienzo = 0
            crp = 0
        End If
        For i = 0 To 4
            If (rrLista.Items.Count - 1) >= i + VaComienzo Then
                rplogo(i).Image = SacarPortada(rrLista.Items(i + VaComienzo).SubItems(3).Text, rrLista.Items(i + VaComienzo).SubItems(4).Text)
                rplogo(i).SizeMode = PictureBoxSizeMode.StretchImage
                rpcancion(i).Text = rrLista.Items(i + VaComienzo).SubItems(1).Text 'CANCION
                rpduracion(i).Text = rrLista.Items(i + VaComienzo).SubItems(2).Text 'DURACION
                rpArtista(i).Text = rrLista.Items(i + VaComienzo).SubItems(0).Text 'ARTISTA
                rplogo(i).Visible = True
                rpback(i).Visible = True
                rpback2(i).Visible = True
                rpcancion(i).Visible = True
                rpArtista(i).Visible = True
                rpduracion(i).Visible = True
                ' moveIndex is an absolute row index, so the black highlight stays with the row as
                ' the window scrolls. Example: moveIndex 6 with VaComienzo 4 turns slot 2 black
                ' and leaves the other slots white.
                If i + VaComienzo = moveIndex Then
                    rpcancion(i).ForeColor = Color.Black
                    rpArtista(i).ForeColor = Color.Black
                    rpduracion(i).ForeColor = Color.Black
                Else
                    rpcancion(i).ForeColor = Color.White
                    rpArtista(i).ForeColor = Color.White
                    rpduracion(i).ForeColor = Color.White
                End If
                ' DoEvents processes pending window messages after each slot. The form repaints as
                ' it goes, and other event handlers can run partway through the loop.
                Application.DoEvents()
            Else
                rplogo(i).Visible = False
                rpback(i).Visible = False
                rpback2(i).Visible = False
                rpcancion(i).Visible = False
                rpArtista(i).Visible = False
                rpduracion(i).Visible = False
                ' rpmoni is only ever hidden here. A filled slot leaves it as it was.
                rpmoni(i).Visible = False
                Application.DoEvents()
            End If
            Application.DoEvents()
        Next
    End Sub
    ''' <summary>
    ''' Fills the five sellos slots from Listasellos. A negative start resets csel to 0, the same
    ''' way the queue loader resets crp.
    ''' </summary>
    Public Sub CargarNuevaListaSel(ByVal VaComienzo As Integer)
        Dim i As Integer
        Dim Nx As String
        Dim Tx As String
        If VaComienzo < 0 Then
            VaComienzo = 0
            csel = 0
        End If
        For i = 0 To 4
            If (Listasellos.Items.Count - 1) >= i + VaComienzo Then
                ' TipoCancion is given the type column and sets TipoLogo, which the next line
                ' reads. The call must therefore come before the image is assigned.
                TipoCancion(Listasellos.Items(i + VaComienzo).SubItems(4).Text)
                sellogo(i).Image = TipoLogo
                sellogo(i).SizeMode = PictureBoxSizeMode.StretchImage
                ' When columns 0 and 1 hold the same text, that text is shown once; otherwise the
                ' two are joined by a space. Example: "Jingle"/"Jingle" shows "Jingle", and
                ' "A"/"B" shows "A B".
                If Listasellos.Items(i + VaComienzo).SubItems(1).Text = Listasellos.Items(i + VaComienzo).SubItems(0).Text Then
                    seltexto(i).Text = Listasellos.Items(i + VaComienzo).SubItems(1).Text
                Else
                    seltexto(i).Text = Listasellos.Items(i + VaComienzo).SubItems(0).Text & " " & Listasellos.Items(i + VaComienzo).SubItems(1).Text
                End If
                seltiempo(i).Text = Listasellos.Items(i + VaComienzo).SubItems(2).Text
                ' The blue background needs two conditions: the row is the one indexed by ac, and
                ' its type is "Música". Any other row gets a transparent background.
                If i + VaComienzo = ac And Listasellos.Items(i + VaComienzo).SubItems(4).Text = "Música" Then
                    seltexto(i).BackColor = System.Drawing.Color.DodgerBlue
                Else
                    seltexto(i).BackColor = System.Drawing.Color.Transparent
                End If
                If Listasellos.Items(i + VaComienzo).SubItems(4).Text = "Música" Then
                    ' Only "Música" rows get the right-click tooltip. Other types get an empty
                    ' tooltip, which replaces whatever text an earlier row left on the reused
                    ' slot.
                    Call ToolTip2.SetToolTip(seltexto(i), "Clic derecho para eliminar de esta lista")
                Else
                    Call ToolTip2.SetToolTip(seltexto(i), "")
                End If
                ' The type logo is shown only for rows typed "No leído". For any other type the
                ' picture is loaded but stays hidden.
                If Listasellos.Items(i + VaComienzo).SubItems(4).Text = "No leído" Then
                    sellogo(i).Visible = True
                Else
                    sellogo(i).Visible = False
                End If
                selBack(i).Visible = True
                seltexto(i).Visible = True
                seltiempo(i).Visible = True
                ' The time label is brought in front so it stays visible where it overlaps the
                ' text label.
                seltiempo(i).BringToFront()
                Application.DoEvents()
            Else
                sellogo(i).Visible = False
                selBack(i).Visible = False
                seltexto(i).Visible = False
                seltiempo(i).Visible = False
                Application.DoEvents()
            End If
        Next i
        Application.DoEvents()
    End Sub
    'Listasellos
    Public Sub CargarNuevaListaFX(ByVal VaComienzo As Integer)
        ' Fills the five FX pads from ListaFX, using the same single or joined artist/song text as
        ' the sellos slots. A negative start resets cfx to 0.
        Dim i As Integer
        Dim Nx As String
        Dim Tx As String
        If VaComienzo < 0 Then
            VaComienzo = 0
            cfx = 0
        End If
        ' With an empty ListaFX, the pads are hidden without reading any row.
        If Not ListaFX.Items.Count = 0 Then
            For i = 0 To 4
                If (ListaFX.Items.Count - 1) >= i + VaComienzo Then
                    ' TipoLogo is set from the FX row's type and then assigned to the sellogo
                    ' slot.
                    TipoCancion(ListaFX.Items(i + VaComienzo).SubItems(4).Text)
                    sellogo(i).Image = TipoLogo
                    sellogo(i).SizeMode = PictureBoxSizeMode.StretchImage
                    If ListaFX.Items(i + VaComienzo).SubItems(1).Text = ListaFX.Items(i + VaComienzo).SubItems(0).Text Then
                        FXtexto(i).Text = ListaFX.Items(i + VaComienzo).SubItems(1).Text
                    Else
                        FXtexto(i).Text = ListaFX.Items(i + VaComienzo).SubItems(0).Text & " " & ListaFX.Items(i + VaComienzo).SubItems(1).Text
                    End If
                    FxBack(i).Visible = True
                    FXtexto(i).Visible = True
                Else
                    ' The FX pads have no time labels (FXtiempo stays empty), so only the back and
                    ' the text are hidden.
                    FxBack(i).Visible = False
                    FXtexto(i).Visible = False
                End If
            Next i
        Else
            For i = 0 To 4
                FxBack(i).Visible = False
                FXtexto(i).Visible = False
            Next i
        End If
    End Sub
    Private Sub FlatScrollBar1_Change()
    End Sub
    Private Sub FlatScrollBar1_Scroll()
    End Sub
    ''' <summary>
    ''' Stores the pressed button's index in IndexR before the folder loads, so it is already set
    ''' while CarpetaR_Cargar runs. The button's caption is passed to CarpetaR_Cargar.
    ''' </summary>
    Private Sub CR_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CR.Click
        Dim Index As Short = CR.GetIndex(eventSender)
        IndexR = Index
        Call CarpetaR_Cargar(CR(Index).Text)
    End Sub
    Private Sub Form_Initialize()
    End Sub
    Private Sub Form1_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' The base layout size is the window's own once the font scaling is done, before myresize runs.
        ancho = Me.Width
        ' ancho and alto hold the form's size at load time.
        alto = Me.Height
        ' Double buffering cuts flicker when the form repaints.
        Me.DoubleBuffered = True
        ' In WinForms a transparent BackColor shows the parent's background, so the frame is moved
        ' into Portadapadre. Its location is converted through screen coordinates so it stays in
        ' the same place on screen.
        Portadamarco.Parent = Portadapadre
        Portadamarco.BackColor = Color.Transparent
        Portadamarco.Location = Portadapadre.PointToClient(Me.PointToScreen(Portadamarco.Location))
        Portadamarco.BringToFront()
        ' Same reparenting as the cover frame: Label65 goes inside LbelHora and keeps its screen
        ' position.
        Label65.Parent = LbelHora
        Label65.BackColor = Color.Transparent
        Label65.Location = LbelHora.PointToClient(Me.PointToScreen(Label65.Location))
        Label65.BringToFront()
        ' The application's assembly version is shown in Label66 and repeated in its tooltip.
        Label66.Text = My.Application.Info.Version.ToString
        ToolTip1.SetToolTip(Label66, "Versión de Midelia Radio: " & My.Application.Info.Version.ToString)

        ' These steps run in order: start-up data and sellos first, then the list and volume
        ' controls are built before the layout pass.
        CargarDAtosInicio()
        Call FormSellos.Cargar_Sellos()
        Call Crearlista()
        Call crearvolumenes()
        ' Turns off the WinForms check that throws when a control is touched from a thread other
        ' than the one that created it.
        CheckForIllegalCrossThreadCalls = False
        LedLeft(0)
        ledRith(0)
        ' The banner text is copied from a text box on Form2.
        Banner.Text = Form2.TextBox5.Text
        nocargado = True
        Call myresize()
        LedLeft(-1)
        ledRith(-1)
        ledMm(-1)
        ' The window is shown at opacity 0 and then hidden. Its handle and child controls get
        ' created without the user seeing it flash, and the opacity is then set for later
        ' displays.
        vSellos.Opacity = 0
        vSellos.Show()
        vSellos.Hide()
        vSellos.Opacity = 80
        Dim ano As String
        Dim mes As String
        Dim jm As String
        Dim dia As String
        Dim rjs As String
        ' Builds a year-month-day number with two-digit month and day. Example: month 3 and day 7
        ' become "03" and "07" after the year. The number is then doubled and compared with
        ' josq().
        ano = My.Computer.Clock.LocalTime.Year
        mes = My.Computer.Clock.LocalTime.Month
        ' mes is a String, but VB converts it to a number for this comparison, so only one-digit
        ' months get the leading zero.
        If mes < 10 Then
            mes = "0" & mes
        End If
        jm = ano & mes
        dia = My.Computer.Clock.LocalTime.Day
        If dia < 10 Then
            dia = "0" & dia
        End If
        ' The joined string is converted to a number, multiplied by 2, and stored back as text in
        ' rjs.
        rjs = (jm & dia) * 2
        ' The two comparisons are complementary, so exactly one runs: a greater value shows
        ' Form10, otherwise myhsfot2 is set to True.
        If rjs > josq() Then
            Form10.Show()
        End If
        If rjs <= josq() Then
            myhsfot2 = True
        End If
        ' Puts Form10 at the left edge. Its top is the form height minus Form10's own height minus
        ' CMsg's height.
        Form10.Top = Me.Height - Form10.Height - CMsg.Height
        Form10.Left = 0
        ' The waiting message is shown before CargarPrimerascarpetas starts, so it is visible
        ' while the folders load.
        CMsg.PantallaMSG("Cargando las carpetas", "Por Favor, espere. Esto se realizará sólo una vez", "Cargando Carpetas")
        Call CargarPrimerascarpetas()
    End Sub
    ''' <summary>
    ''' Creates the folders table only when Tablaexiste reports that it does not exist, so calling
    ''' this again does nothing once the table is there.
    ''' </summary>
    Private Sub CheckTablas()
        Dim pruebax As Boolean
        pruebax = Tablaexiste("325Carpetas2")
        If pruebax = False Then
            Call Crear_Tabla_Carpetas()
        End If
    End Sub
    ''' <summary>
    ''' Returns today's date as year, two-digit month and two-digit day, built the same way as in
    ''' Form1_Load but not doubled. Example: month 11 stays "11" and day 5 becomes "05".
    ''' </summary>
    Private Function FechaactualTranformada() As String
        Dim ano As String
        Dim mes As String
        Dim jm As String
        Dim dia As String
        Dim rjs As String
        ano = My.Computer.Clock.LocalTime.Year
        mes = My.Computer.Clock.LocalTime.Month
        If mes < 10 Then
            mes = "0" & mes
        End If
        jm = ano & mes
        dia = My.Computer.Clock.LocalTime.Day
        If dia < 10 Then
            dia = "0" & dia
        End If
        rjs = jm & dia
        FechaactualTranformada = rjs
    End Function
    ''' <summary>
    ''' Column headers of the lists behind the slots: 0 artist, 1 song, 2 duration, 3 path, 4 type,
    ''' and in the queue 5 the module that added the item.
    ''' </summary>
    Private Sub Cargar_encabezados()
        ' Columns are cleared first so a repeated call does not add a second set. The width
        ' fractions 1/4, 1/4, 1/8, 1/4 and 1/8 add up to the full width: a list 800 pixels wide
        ' gets 200, 200, 100, 200 and 100.
        For Each lista As ListView In New ListView() {rLista, rrLista, rrrLista, rrrrlista}
            lista.Columns.Clear()
            lista.Columns.Add("Artista", CInt(lista.Width / 4))
            lista.Columns.Add("Canción", CInt(lista.Width / 4))
            lista.Columns.Add("Duración", CInt(lista.Width / 8))
            lista.Columns.Add("Path", CInt(lista.Width / 4))
            lista.Columns.Add("Tipo", CInt(lista.Width / 8))
        Next
        ' Only the queue list gets the extra sixth column, so its columns total 9/8 of its width.
        rrLista.Columns.Add("Módulo", CInt(rrLista.Width / 8))
    End Sub
    ''' <summary>
    ''' Resets the playback command state to its defaults and builds the list headers. The database
    ''' is loaded only when ConexioN is closed (State 0), so a second call reuses an open
    ''' connection.
    ''' </summary>
    Public Sub Loader()
        If ConexioN.State = 0 Then
            Call Cargar_DB()
        End If
        ' "Nada" is the idle value of VolT and TextComandos. Deck 0 is selected, and both entries
        ' of VolRpmain start at 100.
        VolT = "Nada"
        TextRpmain = 0
        TextComandos = "Nada"
        Text4 = "Reproduciendo"
        NSello = 0
        TextBajarMaster = 100
        Modo = "Manual"
        Cargar_encabezados()
        VolRpmain(0) = 100
        VolRpmain(1) = 100
        vSellos.OpVelocidad2.Checked = True
        vSellos.OpBase.Checked = True
        TimerMix2.Enabled = False
        HScroll1._Value = 80
        Label15.Visible = False
        xpp = 0
        ' alto2 and ancho2 record the TabControl's size at this point.
        alto2 = TabControl1.Height
        ancho2 = TabControl1.Width
    End Sub
    Private Sub CargarAspectro()
    End Sub
    ''' <summary>
    ''' Play writes "Play" to TextComandos only when BASS already reports the current deck's channel
    ''' as playing. In every case the status text becomes "Reproduciendo".
    ''' </summary>
    Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PictureBox5.Click
        If Bass.BASS_ChannelIsActive(chan(TextRpmain)) = BASSActive.BASS_ACTIVE_PLAYING Then
            TextComandos = "Play"
            Text4 = "Reproduciendo"
        End If
        Text4 = "Reproduciendo"
    End Sub
    ''' <summary>
    ''' Stop always writes "Parar" and sets the status to "Parado", whatever state the channel is
    ''' in.
    ''' </summary>
    Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PictureBox1.Click
        TextComandos = "Parar"
        Text4 = "Parado"
    End Sub
    Private Sub Command3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PictureBox3.Click
        ' The deck is a source of the mixer and is paused there, so its state is read from the
        ' mixer: the channel itself reads as playing while paused.
        If Un4seen.Bass.AddOn.Mix.BassMix.BASS_Mixer_ChannelIsActive(chan(TextRpmain)) = BASSActive.BASS_ACTIVE_PLAYING Then
            TextComandos = "Pausa"
        End If
        ' A playing deck writes "Pausa" and a paused deck writes "Pausa2". Any other mixer state
        ' leaves TextComandos unchanged.
        If Un4seen.Bass.AddOn.Mix.BassMix.BASS_Mixer_ChannelIsActive(chan(TextRpmain)) = BASSActive.BASS_ACTIVE_PAUSED Then
            TextComandos = "Pausa2"
        End If
    End Sub
    ' The transport buttons light up under the mouse and turn green while pressed, as the other
    ' image buttons do; on leaving they take back the image the designer gave them.
    Private Sub PictureBox1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseDown
        PictureBox1.Image = My.Resources.Parar_Verde
    End Sub
    Private Sub PictureBox1_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox1.MouseHover
        PictureBox1.Image = My.Resources.Parar_Con_Difuminado
    End Sub
    Private Sub PictureBox1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox1.MouseLeave
        ' Reloads the image stored for this control under the resource key "PictureBox1.Image",
        ' restoring the button's resting look.
        PictureBox1.Image = CType(New System.ComponentModel.ComponentResourceManager(GetType(Form1)).GetObject("PictureBox1.Image"), System.Drawing.Image)
    End Sub
    Private Sub PictureBox1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseMove
    End Sub
    Private Sub PictureBox1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseUp
        ' Releasing the button goes back to the hover image, not the resting one, because the
        ' pointer is still over the button.
        PictureBox1.Image = My.Resources.Parar_Con_Difuminado
    End Sub
    Private Sub PictureBox2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox2.MouseDown
        PictureBox2.Image = My.Resources.Parar_Siguiente_Verde
    End Sub
    Private Sub PictureBox2_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox2.MouseHover
        PictureBox2.Image = My.Resources.Parar_Siguiente
    End Sub
    Private Sub PictureBox2_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox2.MouseLeave
        PictureBox2.Image = CType(New System.ComponentModel.ComponentResourceManager(GetType(Form1)).GetObject("PictureBox2.Image"), System.Drawing.Image)
    End Sub
    Private Sub PictureBox2_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox2.MouseMove
    End Sub
    Private Sub PictureBox2_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox2.MouseUp
        PictureBox2.Image = My.Resources.Parar_Siguiente
    End Sub
    Private Sub PictureBox3_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox3.MouseDown
        PictureBox3.Image = My.Resources.Pause_Verde
    End Sub
    Private Sub PictureBox3_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox3.MouseHover
        PictureBox3.Image = My.Resources.Pause_Con_Difuminado
    End Sub
    Private Sub PictureBox3_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox3.MouseLeave
        PictureBox3.Image = CType(New System.ComponentModel.ComponentResourceManager(GetType(Form1)).GetObject("PictureBox3.Image"), System.Drawing.Image)
    End Sub
    Private Sub PictureBox3_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox3.MouseMove
    End Sub
    Private Sub PictureBox3_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox3.MouseUp
        PictureBox3.Image = My.Resources.Pause_Con_Difuminado
    End Sub
    Private Sub PictureBox4_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox4.MouseDown
        PictureBox4.Image = My.Resources.Siguiente_Encendido_Mas_Brillante
    End Sub
    Private Sub PictureBox4_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox4.MouseHover
        PictureBox4.Image = My.Resources.Siguiente_Encendido
    End Sub
    Private Sub PictureBox4_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox4.MouseLeave
        PictureBox4.Image = CType(New System.ComponentModel.ComponentResourceManager(GetType(Form1)).GetObject("PictureBox4.Image"), System.Drawing.Image)
    End Sub
    Private Sub PictureBox4_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox4.MouseMove
    End Sub
    Private Sub PictureBox4_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox4.MouseUp
        PictureBox4.Image = My.Resources.Siguiente_Encendido
    End Sub
    Private Sub PictureBox5_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox5.MouseDown
        PictureBox5.Image = My.Resources.Play_Verde
    End Sub
    Private Sub PictureBox5_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox5.MouseLeave
        PictureBox5.Image = CType(New System.ComponentModel.ComponentResourceManager(GetType(Form1)).GetObject("PictureBox5.Image"), System.Drawing.Image)
    End Sub
    Private Sub PictureBox5_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox5.MouseMove
        ' This button has no hover image change of its own: it lights up here, while no button is
        ' pressed.
        If e.Button = Windows.Forms.MouseButtons.None Then PictureBox5.Image = My.Resources.Play_Difuminado
    End Sub
    Private Sub PictureBox5_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox5.MouseUp
        ' After a click the pointer is still over Play, so the hover image is shown again.
        PictureBox5.Image = My.Resources.Play_Difuminado
    End Sub
    ''' <summary>
    ''' Removes the focused row of the queue. Nothing happens if the list is empty or no row has
    ''' focus.
    ''' </summary>
    Private Sub Borrar_Item()
        If rrLista.Items.Count > 0 AndAlso rrLista.FocusedItem IsNot Nothing Then
            Dim Index As Short = rrLista.FocusedItem.Index
            rrLista.Items.RemoveAt(Index)
        End If
    End Sub
    Private Sub Limpiar_rrLista()
        ' Empties the queue. It does not change crp or moveIndex.
        rrLista.Items.Clear()
    End Sub
    'Subir
    Private Sub Subir_itemll()
        ' Moves the focused queue row up one place by swapping the texts of columns 0 to 4 with
        ' the row above; column 5 stays with its position. Example: with rows A, B, C and C
        ' focused, the list becomes A, C, B with focus on index 1.
        Dim indice As Integer
        Dim hh As String
        Dim ctiempo As String
        Dim cartista As String
        Dim Portada As String
        Dim categoria As String
        indice = rrLista.Items.Count
        If indice >= 1 Then
            ' A focused row is expected whenever the list is not empty, because FocusedItem is
            ' read without a check here.
            indice = rrLista.FocusedItem.Index
            If indice < 1 Then
                indice = 0
            End If
            ' The top row cannot move up, so index 0 leaves the list unchanged.
            If indice = 0 Then
            Else
                hh = rrLista.Items.Item(indice).Text
                cartista = rrLista.Items(indice).SubItems(1).Text
                ctiempo = rrLista.Items(indice).SubItems(2).Text
                Portada = rrLista.Items(indice).SubItems(3).Text
                categoria = rrLista.Items(indice).SubItems(4).Text
                rrLista.Items.Item(indice).Text = rrLista.Items.Item(indice - 1).Text
                ' A row with fewer subitems gets the missing ones inserted instead of written, so
                ' after the swap both rows have at least columns 0 to 4.
                If rrLista.Items.Item(indice).SubItems.Count > 1 Then
                    rrLista.Items(indice).SubItems(1).Text = rrLista.Items(indice - 1).SubItems(1).Text
                Else
                    rrLista.Items(indice).SubItems.Insert(1, New ListViewItem.ListViewSubItem(Nothing, rrLista.Items(indice - 1).SubItems(1).Text))
                End If
                If rrLista.Items.Item(indice).SubItems.Count > 2 Then
                    rrLista.Items(indice).SubItems(2).Text = rrLista.Items(indice - 1).SubItems(2).Text
                Else
                    rrLista.Items(indice).SubItems.Insert(2, New ListViewItem.ListViewSubItem(Nothing, rrLista.Items(indice - 1).SubItems(2).Text))
                End If
                If rrLista.Items.Item(indice).SubItems.Count > 3 Then
                    rrLista.Items(indice).SubItems(3).Text = rrLista.Items(indice - 1).SubItems(3).Text
                Else
                    rrLista.Items(indice).SubItems.Insert(3, New ListViewItem.ListViewSubItem(Nothing, rrLista.Items(indice - 1).SubItems(3).Text))
                End If
                If rrLista.Items.Item(indice).SubItems.Count > 4 Then
                    rrLista.Items(indice).SubItems(4).Text = rrLista.Items(indice - 1).SubItems(4).Text
                Else
                    rrLista.Items(indice).SubItems.Insert(4, New ListViewItem.ListViewSubItem(Nothing, rrLista.Items(indice - 1).SubItems(4).Text))
                End If
                rrLista.Items.Item(indice - 1).Text = hh
                If rrLista.Items.Item(indice - 1).SubItems.Count > 1 Then
                    rrLista.Items(indice - 1).SubItems(1).Text = cartista
                Else
                    rrLista.Items(indice - 1).SubItems.Insert(1, New ListViewItem.ListViewSubItem(Nothing, cartista))
                End If
                If rrLista.Items.Item(indice - 1).SubItems.Count > 2 Then
                    rrLista.Items(indice - 1).SubItems(2).Text = ctiempo
                Else
                    rrLista.Items(indice - 1).SubItems.Insert(2, New ListViewItem.ListViewSubItem(Nothing, ctiempo))
                End If
                If rrLista.Items.Item(indice - 1).SubItems.Count > 3 Then
                    rrLista.Items(indice - 1).SubItems(3).Text = Portada
                Else
                    rrLista.Items(indice - 1).SubItems.Insert(3, New ListViewItem.ListViewSubItem(Nothing, Portada))
                End If
                If rrLista.Items.Item(indice - 1).SubItems.Count > 4 Then
                    rrLista.Items(indice - 1).SubItems(4).Text = categoria
                Else
                    rrLista.Items(indice - 1).SubItems.Insert(4, New ListViewItem.ListViewSubItem(Nothing, categoria))
                End If
                ' Selection and focus move to the upper row, so the moved entry stays focused and
                ' a repeated call moves it again.
                rrLista.Items.Item(indice - 1).Selected = True
                rrLista.Items.Item(indice - 1).Focused = True
                rrLista.Focus()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Moves the focused row to the top by repeating the one-step swap. Each pass moves the focus
    ''' up, and the loop ends when the focused index reaches 0. Example: a row at index 3 takes
    ''' three swaps (3↔2, 2↔1, 1↔0).
    ''' </summary>
    Private Sub Subir_Todoll()
        Dim indice As Integer
        Dim hh As String
        Dim ctiempo As String
        Dim cartista As String
        Dim Portada As String
        Dim categoria As String
        indice = rrLista.Items.Count
        If indice < 1 Then
            Exit Sub
        End If
        Do
            ' The index is read again on every pass. The focus set at the end of the previous pass
            ' is what moves the loop forward; without it the same pair would swap forever.
            indice = rrLista.FocusedItem.Index
            If indice < 1 Then
                indice = 0
            End If
            If indice = 0 Then
                Exit Do
            End If
            hh = rrLista.Items.Item(indice).Text
            cartista = rrLista.Items(indice).SubItems(1).Text
            ctiempo = rrLista.Items(indice).SubItems(2).Text
            Portada = rrLista.Items(indice).SubItems(3).Text
            categoria = rrLista.Items(indice).SubItems(4).Text
            rrLista.Items.Item(indice).Text = rrLista.Items.Item(indice - 1).Text
            If rrLista.Items.Item(indice).SubItems.Count > 1 Then
                rrLista.Items(indice).SubItems(1).Text = rrLista.Items(indice - 1).SubItems(1).Text
            Else
                rrLista.Items(indice).SubItems.Insert(1, New ListViewItem.ListViewSubItem(Nothing, rrLista.Items(indice - 1).SubItems(1).Text))
            End If
            If rrLista.Items.Item(indice).SubItems.Count > 2 Then
                rrLista.Items(indice).SubItems(2).Text = rrLista.Items(indice - 1).SubItems(2).Text
            Else
                rrLista.Items(indice).SubItems.Insert(2, New ListViewItem.ListViewSubItem(Nothing, rrLista.Items(indice - 1).SubItems(2).Text))
            End If
            If rrLista.Items.Item(indice).SubItems.Count > 3 Then
                rrLista.Items(indice).SubItems(3).Text = rrLista.Items(indice - 1).SubItems(3).Text
            Else
                rrLista.Items(indice).SubItems.Insert(3, New ListViewItem.ListViewSubItem(Nothing, rrLista.Items(indice - 1).SubItems(3).Text))
            End If
            If rrLista.Items.Item(indice).SubItems.Count > 4 Then
                rrLista.Items(indice).SubItems(4).Text = rrLista.Items(indice - 1).SubItems(4).Text
            Else
                rrLista.Items(indice).SubItems.Insert(4, New ListViewItem.ListViewSubItem(Nothing, rrLista.Items(indice - 1).SubItems(4).Text))
            End If

            rrLista.Items.Item(indice - 1).Text = hh
            If rrLista.Items.Item(indice - 1).SubItems.Count > 1 Then
                rrLista.Items(indice - 1).SubItems(1).Text = cartista
            Else
                rrLista.Items(indice - 1).SubItems.Insert(1, New ListViewItem.ListViewSubItem(Nothing, cartista))
            End If
            If rrLista.Items.Item(indice - 1).SubItems.Count > 2 Then
                rrLista.Items(indice - 1).SubItems(2).Text = ctiempo
            Else
                rrLista.Items(indice - 1).SubItems.Insert(2, New ListViewItem.ListViewSubItem(Nothing, ctiempo))
            End If
            If rrLista.Items.Item(indice - 1).SubItems.Count > 3 Then
                rrLista.Items(indice - 1).SubItems(3).Text = Portada
            Else
                rrLista.Items(indice - 1).SubItems.Insert(3, New ListViewItem.ListViewSubItem(Nothing, Portada))
            End If
            If rrLista.Items.Item(indice - 1).SubItems.Count > 4 Then
                rrLista.Items(indice - 1).SubItems(4).Text = categoria
            Else
                rrLista.Items(indice - 1).SubItems.Insert(4, New ListViewItem.ListViewSubItem(Nothing, categoria))
            End If

            rrLista.Items.Item(indice - 1).Selected = True
            rrLista.Items.Item(indice - 1).Focused = True
            rrLista.Focus()
        Loop
    End Sub
    Private Sub Subir_TodoAgregado()
        ' Adds one to the shared counter aG.
        aG = aG + 1 'My canciones en tabpage.count
    End Sub
    'Bajar
    Private Sub Bajar_item()
        ' Moves the focused row down one place by swapping columns 0 to 4 with the row below.
        ' Example: with rows A, B, C and A focused, the list becomes B, A, C with focus on index
        ' 1.
        Dim indice As Integer
        Dim hh As String
        Dim ctiempo As String
        Dim cartista As String
        Dim Portada As String
        Dim categoria As String
        indice = rrLista.Items.Count - 1
        ' The last row has index Count - 1, so it fails this test and does not move. With no
        ' focused row, nothing happens.
        If rrLista.FocusedItem IsNot Nothing AndAlso indice <> rrLista.FocusedItem.Index Then
            indice = rrLista.FocusedItem.Index
            hh = rrLista.Items.Item(indice).Text
            cartista = rrLista.Items(indice).SubItems(1).Text
            ctiempo = rrLista.Items(indice).SubItems(2).Text
            Portada = rrLista.Items(indice).SubItems(3).Text
            categoria = rrLista.Items(indice).SubItems(4).Text
            rrLista.Items.Item(indice).Text = rrLista.Items.Item(indice + 1).Text
            If rrLista.Items.Item(indice).SubItems.Count > 1 Then
                rrLista.Items(indice).SubItems(1).Text = rrLista.Items(indice + 1).SubItems(1).Text
            Else
                rrLista.Items(indice).SubItems.Insert(1, New ListViewItem.ListViewSubItem(Nothing, rrLista.Items(indice + 1).SubItems(1).Text))
            End If
            If rrLista.Items.Item(indice).SubItems.Count > 2 Then
                rrLista.Items(indice).SubItems(2).Text = rrLista.Items(indice + 1).SubItems(2).Text
            Else
                rrLista.Items(indice).SubItems.Insert(2, New ListViewItem.ListViewSubItem(Nothing, rrLista.Items(indice + 1).SubItems(2).Text))
            End If
            If rrLista.Items.Item(indice).SubItems.Count > 3 Then
                rrLista.Items(indice).SubItems(3).Text = rrLista.Items(indice + 1).SubItems(3).Text
            Else
                rrLista.Items(indice).SubItems.Insert(3, New ListViewItem.ListViewSubItem(Nothing, rrLista.Items(indice + 1).SubItems(3).Text))
            End If
            If rrLista.Items.Item(indice).SubItems.Count > 4 Then
                rrLista.Items(indice).SubItems(4).Text = rrLista.Items(indice + 1).SubItems(4).Text
            Else
                rrLista.Items(indice).SubItems.Insert(4, New ListViewItem.ListViewSubItem(Nothing, rrLista.Items(indice + 1).SubItems(4).Text))
            End If
            rrLista.Items.Item(indice + 1).Text = hh
            If rrLista.Items.Item(indice + 1).SubItems.Count > 1 Then
                rrLista.Items(indice + 1).SubItems(1).Text = cartista
            Else
                rrLista.Items(indice + 1).SubItems.Insert(1, New ListViewItem.ListViewSubItem(Nothing, cartista))
            End If
            If rrLista.Items.Item(indice + 1).SubItems.Count > 2 Then
                rrLista.Items(indice + 1).SubItems(2).Text = ctiempo
            Else
                rrLista.Items(indice + 1).SubItems.Insert(2, New ListViewItem.ListViewSubItem(Nothing, ctiempo))
            End If
            If rrLista.Items.Item(indice + 1).SubItems.Count > 3 Then
                rrLista.Items(indice + 1).SubItems(3).Text = Portada
            Else
                rrLista.Items(indice + 1).SubItems.Insert(3, New ListViewItem.ListViewSubItem(Nothing, Portada))
            End If
            If rrLista.Items.Item(indice + 1).SubItems.Count > 4 Then
                rrLista.Items(indice + 1).SubItems(4).Text = categoria
            Else
                rrLista.Items(indice + 1).SubItems.Insert(4, New ListViewItem.ListViewSubItem(Nothing, categoria))
            End If
            ' Focus follows the moved entry downward. Unlike the upward moves, this routine does
            ' not call rrLista.Focus().
            rrLista.Items.Item(indice + 1).Selected = True
            rrLista.Items.Item(indice + 1).Focused = True
        End If
    End Sub
    ''' <summary>
    ''' Moves the focused row to the end by removing it and inserting a new row after the last one.
    ''' Columns 0 to 4 are copied onto the new row; column 5 is not carried over.
    ''' </summary>
    Private Sub Bajar_Todo()
        Dim indice As Integer
        Dim hh As String
        Dim ctiempo As String
        Dim cartista As String
        Dim Portada As String
        Dim categoria As String
        indice = rrLista.Items.Count
        ' A focused index is always less than Count, so any focused row passes. A row that is
        ' already last is removed and put back in the same place.
        If rrLista.FocusedItem IsNot Nothing AndAlso indice <> rrLista.FocusedItem.Index Then
            indice = rrLista.FocusedItem.Index
            hh = rrLista.Items.Item(indice).Text
            cartista = rrLista.Items(indice).SubItems(1).Text
            ctiempo = rrLista.Items(indice).SubItems(2).Text
            Portada = rrLista.Items(indice).SubItems(3).Text
            categoria = rrLista.Items(indice).SubItems(4).Text
            rrLista.Items.RemoveAt(indice)
            indice = rrLista.Items.Count - 1
            ' Insert returns the new ListViewItem, which has only its main text. For that reason
            ' the Insert branches below add subitems 1 to 4.
            rrLista.Items.Insert(indice + 1, "").Text = hh
            If rrLista.Items.Item(indice + 1).SubItems.Count > 1 Then
                rrLista.Items(indice + 1).SubItems(1).Text = cartista
            Else
                rrLista.Items(indice + 1).SubItems.Insert(1, New ListViewItem.ListViewSubItem(Nothing, cartista))
            End If
            If rrLista.Items.Item(indice + 1).SubItems.Count > 2 Then
                rrLista.Items(indice + 1).SubItems(2).Text = ctiempo
            Else
                rrLista.Items(indice + 1).SubItems.Insert(2, New ListViewItem.ListViewSubItem(Nothing, ctiempo))
            End If
            If rrLista.Items.Item(indice + 1).SubItems.Count > 3 Then
                rrLista.Items(indice + 1).SubItems(3).Text = Portada
            Else
                rrLista.Items(indice + 1).SubItems.Insert(3, New ListViewItem.ListViewSubItem(Nothing, Portada))
            End If
            If rrLista.Items.Item(indice + 1).SubItems.Count > 4 Then
                rrLista.Items(indice + 1).SubItems(4).Text = categoria
            Else
                rrLista.Items(indice + 1).SubItems.Insert(4, New ListViewItem.ListViewSubItem(Nothing, categoria))
            End If
            rrLista.Focus()
            rrLista.Items.Item(indice + 1).Selected = True
            rrLista.Items.Item(indice + 1).Focused = True
        End If
    End Sub
    Private Sub Colorear_rrLista()
    End Sub
    ''' <summary>
    ''' Stores PorCiento percent of the given height and width in PorceAlto and PorceAncho. The
    ''' division is done in floating point and rounded half-to-even when stored in an Integer.
    ''' Example: 10 percent of 405 is 40.5, stored as 40, and 10 percent of 1015 is 101.5, stored as
    ''' 102.
    ''' </summary>
    Private Sub xSacarPorcentaje(ByVal PorCiento As Integer, ByVal VAlto As Integer, ByVal VAncho As Integer)
        Dim Total As Integer
        Total = (VAlto * PorCiento) / 100
        PorceAlto = Total
        Total = (VAncho * PorCiento) / 100
        PorceAncho = Total
    End Sub
    Private Sub Form1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
    End Sub
    Private Sub Form1_RegionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.RegionChanged
    End Sub
End Class
