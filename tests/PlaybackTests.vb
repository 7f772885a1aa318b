' On-air playback (the queue that plays by itself, the transport buttons, the seek knob), the
' monitor and the background-track console, through Form1's own controls and timers, on short WAV
' files that each test writes into a library folder of its own.
<Collection("Programa")>
Public Class PlaybackTests

    ' Writes a song and its Musica row in the given folder, as a scan leaves it.
    Private Shared Function Cancion(carpeta As String, nombre As String, segundos As Double) As String
        Dim archivo = Wav(Path.Combine(App.Dir, carpeta, nombre & ".wav"), segundos)
        Dim partes = nombre.Split("-"c)
        App.Ejecutar(Path.Combine(App.Dir, "MideliaRadioDataBase.accdb"), "INSERT INTO Musica (Carpeta, Path, Artista, Cancion, Duracion) VALUES (@p0, @p1, @p2, @p3, @p4);", carpeta, archivo, partes(0).Trim(), partes(1).Trim(), "00:" & CInt(segundos).ToString("00"))
        Return archivo
    End Function

    ' Opens the folder in the library slots, as a click on its slot does.
    Private Shared Sub Mostrar(carpeta As String)
        Llamar(Main, "EnlistarCarpetas", carpeta)
    End Sub

    Private Shared Function Slot(arreglo As String, i As Integer) As Control
        Return CType(Campo(Main, arreglo), Control())(i)
    End Function

    Private Shared Sub Soltar(c As Control, Optional boton As MouseButtons = MouseButtons.Left, Optional x As Integer = 5, Optional y As Integer = 5)
        Evento(c, "OnMouseUp", New MouseEventArgs(boton, 1, x, y, 0))
    End Sub

    Private Shared Function Aireada(archivo As String) As Boolean
        Return Filas("SELECT Path FROM TopMusic WHERE Path=@p0", archivo).Count > 0
    End Function

    Private Shared Function Deck() As Integer
        Return Ui(Function() Midelia.ModSonido.chan(Main.TextRpmain))
    End Function

    Private Shared Function Segundos(canal As Integer) As Double
        Return Un4seen.Bass.Bass.BASS_ChannelBytes2Seconds(canal, Un4seen.Bass.Bass.BASS_ChannelGetPosition(canal, Un4seen.Bass.BASSMode.BASS_POS_BYTES))
    End Function

    ' Leaves the desk as it was: the queue empty, the deck stopped by its button and play mode back
    ' on, the cut time restored and the folder gone from the library.
    Private Shared Sub Dejar(carpeta As String, corte As String)
        Ui(Sub()
               Main.rrLista.Items.Clear()
               Main.CargarNuevaListaRp(0)
           End Sub)
        Evento(Main.PictureBox1, "OnClick")
        Esperar(3, Function() CStr(Campo(Main, "TextComandos")) = "Nada")
        Evento(Main.PictureBox5, "OnClick")
        Ui(Sub() Midelia.My.MyProject.Forms.Form2.TCorte.Text = corte)
        App.Ejecutar(Path.Combine(App.Dir, "MideliaRadioDataBase.accdb"), "DELETE FROM Musica WHERE Carpeta=@p0;", carpeta)
        Mostrar("")
    End Sub

    ' Two songs queued from the library slots play one after the other by themselves: the second
    ' starts the cut time (Form2.TCorte) before the first ends, and each gets its play log row and
    ' its line in the activity log. Each new spectrum frame frees the one it replaces.
    <Fact>
    Public Sub LaColaPasaSolaALaSiguienteYLaRegistra()
        App.Start()
        Dim carpeta = "PlayCola"
        Dim a = Cancion(carpeta, "Ana - Primera", 3)
        Dim b = Cancion(carpeta, "Beto - Segunda", 3)
        Dim corte = Ui(Function() Midelia.My.MyProject.Forms.Form2.TCorte.Text)
        Try
            Ui(Sub() Midelia.My.MyProject.Forms.Form2.TCorte.Text = "1")
            Mostrar(carpeta)
            Soltar(Slot("rrback", 0))
            Soltar(Slot("rrback", 1))
            Assert.True(Esperar(5, Function() Aireada(a)))
            Assert.True(Esperar(2, Function() Ui(Function() Main.picspectrum.Image IsNot Nothing)))
            Dim cuadro = Ui(Function() Main.picspectrum.Image)
            Assert.True(Esperar(2, Function() Ui(Function() Main.picspectrum.Image IsNot cuadro)))
            Assert.Throws(Of ArgumentException)(Function() cuadro.Width)
            Dim inicio = DateTime.Now
            Assert.False(Aireada(b))
            Assert.True(Esperar(5, Function() Aireada(b)))
            Dim espera = (DateTime.Now - inicio).TotalSeconds
            Assert.InRange(espera, 1.0, 2.8)
            Assert.Equal(b, Ui(Function() Main.Ultimarola))
            Assert.Equal(0, Ui(Function() Main.rrLista.Items.Count))
            Dim diario = IO.File.ReadAllText(Path.Combine(App.Bin, "ActivityLog.txt"))
            Assert.Contains(a, diario)
            Assert.Contains(b, diario)
        Finally
            Dejar(carpeta, corte)
        End Try
    End Sub
    ' In a folder that holds sub-folders and songs, the arrow scrolls the slots; a click on a song
    ' then queues the song that slot shows.
    <Fact>
    Public Sub EnUnaCarpetaConSubcarpetasElClicEncolaLaCancionVista()
        App.Start()
        Dim carpeta = "Mixta", corte = Ui(Function() Midelia.My.MyProject.Forms.Form2.TCorte.Text)
        Dim alfa = Cancion(carpeta, "Uno - Alfa", 1)
        Cancion(carpeta, "Dos - Beta", 1)
        For n = 1 To 8
            App.Ejecutar(App.Base, "INSERT INTO ""325Carpetas2"" (Carpeta, Direccion) VALUES (@p0, @p1);", "M" & n, carpeta)
        Next
        Try
            Mostrar(carpeta)
            Evento(Main.rrbabajo, "OnClick")
            Evento(Main.rrbabajo, "OnClick")
            Soltar(Slot("rrcancion", 7))
            Assert.True(Esperar(4, Function() Aireada(alfa)))
        Finally
            App.Ejecutar(App.Base, "DELETE FROM ""325Carpetas2"" WHERE Direccion=@p0;", carpeta)
            Dejar(carpeta, corte)
        End Try
    End Sub
    ' A queued song whose file is gone is passed over: the song on air is not cut (its deck still
    ' plays when the next one goes on air) and the following song plays.
    <Fact>
    Public Sub UnaCancionQueFaltaEnLaColaNoCortaLaQueSuena()
        App.Start()
        Dim carpeta = "PlayFalta"
        Dim a = Cancion(carpeta, "Ana - Primera", 4)
        Dim m = Cancion(carpeta, "Beto - Perdida", 4)
        Dim b = Cancion(carpeta, "Carla - Tercera", 3)
        Dim corte = Ui(Function() Midelia.My.MyProject.Forms.Form2.TCorte.Text)
        Try
            Ui(Sub() Midelia.My.MyProject.Forms.Form2.TCorte.Text = "1")
            Mostrar(carpeta)
            Soltar(Slot("rrback", 0))
            Soltar(Slot("rrback", 1))
            Soltar(Slot("rrback", 2))
            IO.File.Delete(m)
            Assert.True(Esperar(5, Function() Aireada(a)))
            Dim primero = Deck()
            Assert.True(Esperar(6, Function() Aireada(b)))
            Assert.Equal(Un4seen.Bass.BASSActive.BASS_ACTIVE_PLAYING, Un4seen.Bass.Bass.BASS_ChannelIsActive(primero))
            Assert.False(Aireada(m))
            Assert.Equal(b, Ui(Function() Main.Ultimarola))
        Finally
            Dejar(carpeta, corte)
        End Try
    End Sub
    ' Next (PictureBox4) puts the following song on air at once and fades the one that played;
    ' Stop (PictureBox1) fades and stops the deck, and the queue no longer moves on. Down and
    ' to-bottom (Command32, Command33) leave an empty queue as it is.
    <Fact>
    Public Sub SiguienteYPararDesdeSusBotones()
        App.Start()
        Dim carpeta = "PlayBotones"
        Dim a = Cancion(carpeta, "Ana - Primera", 6)
        Dim b = Cancion(carpeta, "Beto - Segunda", 6)
        Dim c = Cancion(carpeta, "Carla - Tercera", 6)
        Dim corte = Ui(Function() Midelia.My.MyProject.Forms.Form2.TCorte.Text)
        Try
            Ui(Sub() Main.rrLista.Items.Clear())
            Evento(Main.Command32, "OnClick")
            Evento(Main.Command33, "OnClick")
            Ui(Sub() Midelia.My.MyProject.Forms.Form2.TCorte.Text = "1")
            Mostrar(carpeta)
            Soltar(Slot("rrback", 0))
            Soltar(Slot("rrback", 1))
            Soltar(Slot("rrback", 2))
            Assert.True(Esperar(5, Function() Aireada(a)))
            Dim primero = Deck()
            Evento(Main.PictureBox4, "OnClick")
            Assert.True(Aireada(b))
            Assert.True(Esperar(2, Function() Un4seen.Bass.Bass.BASS_ChannelIsActive(primero) = Un4seen.Bass.BASSActive.BASS_ACTIVE_STOPPED))
            Dim segundo = Deck()
            Assert.Equal(Un4seen.Bass.BASSActive.BASS_ACTIVE_PLAYING, Un4seen.Bass.Bass.BASS_ChannelIsActive(segundo))
            Evento(Main.PictureBox1, "OnClick")
            Assert.True(Esperar(3, Function() Un4seen.Bass.Bass.BASS_ChannelIsActive(segundo) = Un4seen.Bass.BASSActive.BASS_ACTIVE_STOPPED))
            Esperar(1)
            Assert.Equal("Parado", CStr(Campo(Main, "Text4")))
            Assert.False(Aireada(c))
            Assert.Equal(1, Ui(Function() Main.rrLista.Items.Count))
        Finally
            Dejar(carpeta, corte)
        End Try
    End Sub
    ' The monitor icon of a library slot plays the song on the monitor card; dragging the monitor
    ' knob seeks it to the second under the knob; its play/stop button stops it.
    <Fact>
    Public Sub ElMonitorSuenaYBusca()
        App.Start()
        Dim carpeta = "PlayMonitor"
        Dim a = Cancion(carpeta, "Ana - Previa", 20)
        Dim corte = Ui(Function() Midelia.My.MyProject.Forms.Form2.TCorte.Text)
        Try
            Mostrar(carpeta)
            Evento(Slot("rrmoni", 0), "OnClick")
            Dim monitor = Ui(Function() Midelia.PurasVariables.Monitor)
            Assert.Equal(Un4seen.Bass.BASSActive.BASS_ACTIVE_PLAYING, Un4seen.Bass.Bass.BASS_ChannelIsActive(monitor))
            Assert.Equal("Ana", Ui(Function() Main.moniartista.Text))
            Evento(Main.Monibarra2, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
            Dim dx = Ui(Function() (Main.MoniSliderback.Width - Main.Monibarra2.Width) \ 2)
            Evento(Main.Monibarra2, "OnMouseMove", New MouseEventArgs(MouseButtons.Left, 0, dx, 0, 0))
            Evento(Main.Monibarra2, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, dx, 0, 0))
            Dim esperado = Ui(Function() (Main.Monibarra2.Left - Main.monibarra1.Left) / ((Main.MoniSliderback.Width - Main.Monibarra2.Width) / 20))
            Assert.InRange(Segundos(monitor), esperado - 1, esperado + 1)
            Assert.True(esperado > 5)
            Evento(Main.PictureBox89, "OnClick")
            Assert.Equal(Un4seen.Bass.BASSActive.BASS_ACTIVE_STOPPED, Un4seen.Bass.Bass.BASS_ChannelIsActive(monitor))
        Finally
            Dejar(carpeta, corte)
        End Try
    End Sub
    ' The background-track console: two beds added with the DJ icon of their library slots; with
    ' "Repetir Individual" unticked, the first one ends and the next one of the list starts by
    ' itself, and after the last one the console stops.
    <Fact>
    Public Sub ElFondoPasaASuSiguiente()
        App.Start()
        Dim carpeta = "PlayFondo"
        Cancion(carpeta, "Ana - Cama", 2)
        Cancion(carpeta, "Beto - Fondo", 3)
        Dim corte = Ui(Function() Midelia.My.MyProject.Forms.Form2.TCorte.Text)
        Try
            Mostrar(carpeta)
            Evento(Slot("rrdj", 0), "OnClick")
            Evento(Slot("rrdj", 1), "OnClick")
            Assert.Equal(2, Ui(Function() Main.rrrLista.Items.Count))
            Evento(Main.ChkRepetir, "OnClick")
            Assert.False(Ui(Function() Main.ChkRepetir.Checked))
            Soltar(Slot("seltexto", 0))
            Evento(Main.PictureBox137, "OnClick")
            Assert.Equal("Reproduciendo", Ui(Function() Main.LabelMix.Text))
            Dim primero = Ui(Function() Midelia.ModSonido.Mixer)
            Assert.True(Esperar(4, Function() CInt(Campo(Main, "ac")) = 1))
            Dim segundo = Ui(Function() Midelia.ModSonido.Mixer)
            Assert.NotEqual(primero, segundo)
            Assert.Equal(Un4seen.Bass.BASSActive.BASS_ACTIVE_PLAYING, Un4seen.Bass.Bass.BASS_ChannelIsActive(segundo))
            Assert.Equal(3, Un4seen.Bass.Bass.BASS_ChannelBytes2Seconds(segundo, Un4seen.Bass.Bass.BASS_ChannelGetLength(segundo, Un4seen.Bass.BASSMode.BASS_POS_BYTES)), 1)
            Assert.True(Esperar(5, Function() Main.LabelMix.Text = "Parado"))
            Assert.False(Ui(Function() Main.TimerNextMix.Enabled))
        Finally
            Ui(Sub()
                   Main.ChkRepetir.Checked = True
                   Main.rrrLista.Items.Clear()
                   Main.Listasellos.Items.Clear()
                   Main.CargarNuevaListaSel(0)
               End Sub)
            Dejar(carpeta, corte)
        End Try
    End Sub

    ' A bed whose file is gone is passed over: the console plays the next one of its list and
    ' stops after it.
    <Fact>
    Public Sub ElFondoPasaPorEncimaDeUnArchivoQueFalta()
        App.Start()
        Dim carpeta = "PlayFondoFalta"
        Dim perdida = Cancion(carpeta, "Ana - Perdida", 2)
        Cancion(carpeta, "Beto - Fondo", 2)
        Dim corte = Ui(Function() Midelia.My.MyProject.Forms.Form2.TCorte.Text)
        Try
            Mostrar(carpeta)
            Evento(Slot("rrdj", 0), "OnClick")
            Evento(Slot("rrdj", 1), "OnClick")
            IO.File.Delete(perdida)
            Ui(Sub() Main.ChkRepetir.Checked = False)
            Soltar(Slot("seltexto", 0))
            Evento(Main.PictureBox137, "OnClick")
            Assert.True(Esperar(2, Function() CInt(Campo(Main, "ac")) = 1 AndAlso Un4seen.Bass.Bass.BASS_ChannelIsActive(Midelia.ModSonido.Mixer) = Un4seen.Bass.BASSActive.BASS_ACTIVE_PLAYING))
            Assert.True(Esperar(4, Function() Main.LabelMix.Text = "Parado"))
        Finally
            Ui(Sub()
                   Main.ChkRepetir.Checked = True
                   Main.rrrLista.Items.Clear()
                   Main.Listasellos.Items.Clear()
                   Main.CargarNuevaListaSel(0)
               End Sub)
            Dejar(carpeta, corte)
        End Try
    End Sub

    ' Pause (PictureBox3) fades the song out and holds it where it is; a second press resumes it.
    <Fact>
    Public Sub LaPausaSeReanudaConElMismoBoton()
        App.Start()
        Dim carpeta = "PlayPausa"
        Dim a = Cancion(carpeta, "Ana - Pausada", 8)
        Dim corte = Ui(Function() Midelia.My.MyProject.Forms.Form2.TCorte.Text)
        Try
            Ui(Sub() Midelia.My.MyProject.Forms.Form2.TCorte.Text = "1")
            Mostrar(carpeta)
            Soltar(Slot("rrback", 0))
            Assert.True(Esperar(5, Function() Aireada(a)))
            Dim canal = Deck()
            Evento(Main.PictureBox3, "OnClick")
            Assert.True(Esperar(3, Function() Un4seen.Bass.AddOn.Mix.BassMix.BASS_Mixer_ChannelIsActive(canal) = Un4seen.Bass.BASSActive.BASS_ACTIVE_PAUSED))
            Dim detenida = Segundos(canal)
            Esperar(0.5)
            Assert.Equal(detenida, Segundos(canal))
            Evento(Main.PictureBox3, "OnClick")
            Assert.True(Esperar(2, Function() Un4seen.Bass.AddOn.Mix.BassMix.BASS_Mixer_ChannelIsActive(canal) = Un4seen.Bass.BASSActive.BASS_ACTIVE_PLAYING))
            Esperar(0.5)
            Assert.True(Segundos(canal) > detenida)
        Finally
            Dejar(carpeta, corte)
        End Try
    End Sub

    ' The knob of the on-air progress bar, dragged and let go, seeks the song to the second under
    ' it (Timer7's pixels per second).
    <Fact>
    Public Sub ElMandoDeLaBarraBuscaEnLaCancion()
        App.Start()
        Dim carpeta = "PlayBarra"
        Dim a = Cancion(carpeta, "Ana - Larga", 30)
        Dim corte = Ui(Function() Midelia.My.MyProject.Forms.Form2.TCorte.Text)
        Try
            Ui(Sub() Midelia.My.MyProject.Forms.Form2.TCorte.Text = "1")
            Mostrar(carpeta)
            Soltar(Slot("rrback", 0))
            Assert.True(Esperar(5, Function() Aireada(a)))
            Dim canal = Deck()
            Evento(Main.Barra2, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
            Dim pista = Ui(Function() Main.Width * 0.76 * 1.02)
            Dim dx = CInt(pista / 2) - Ui(Function() Main.Barra2.Left - Main.Barra1.Left)
            Evento(Main.Barra2, "OnMouseMove", New MouseEventArgs(MouseButtons.Left, 0, dx, 0, 0))
            Evento(Main.Barra2, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, dx, 0, 0))
            Assert.InRange(Segundos(canal), 14, 16.5)
            Assert.False(CBool(Campo(Main, "MUd")))
        Finally
            Dejar(carpeta, corte)
        End Try
    End Sub
    ' A background bed put in the queue ("Fondo", by a double click on the console's list) plays
    ' on the background track when it reaches the head of the queue.
    <Fact>
    Public Sub UnFondoEnLaColaSuenaEnLaConsola()
        App.Start()
        Dim carpeta = "PlayCama"
        Cancion(carpeta, "Ana - Cama", 4)
        Dim corte = Ui(Function() Midelia.My.MyProject.Forms.Form2.TCorte.Text)
        Try
            Mostrar(carpeta)
            Evento(Slot("rrdj", 0), "OnClick")
            Ui(Sub() Main.rrrLista.Items(0).Focused = True)
            Evento(Main.rrrLista, "OnDoubleClick")
            Assert.True(Esperar(3, Function() Main.LabelMix.Text = "Reproduciendo"))
            Dim cama = Ui(Function() Midelia.ModSonido.Mixer)
            Assert.Equal(Un4seen.Bass.BASSActive.BASS_ACTIVE_PLAYING, Un4seen.Bass.Bass.BASS_ChannelIsActive(cama))
            Assert.Equal(4, Un4seen.Bass.Bass.BASS_ChannelBytes2Seconds(cama, Un4seen.Bass.Bass.BASS_ChannelGetLength(cama, Un4seen.Bass.BASSMode.BASS_POS_BYTES)), 1)
            Assert.Equal(0, Ui(Function() Main.rrLista.Items.Count))
            ' Stopping the console keeps the bed's volume for its next play.
            Dim volumen, despues As Single
            Un4seen.Bass.Bass.BASS_ChannelGetAttribute(cama, Un4seen.Bass.BASSAttribute.BASS_ATTRIB_VOL, volumen)
            Evento(Main.PictureBox137, "OnClick")
            Assert.Equal("Parado", Ui(Function() Main.LabelMix.Text))
            Un4seen.Bass.Bass.BASS_ChannelGetAttribute(cama, Un4seen.Bass.BASSAttribute.BASS_ATTRIB_VOL, despues)
            Assert.Equal(volumen, despues)
        Finally
            If Ui(Function() Main.LabelMix.Text) = "Reproduciendo" Then Evento(Main.PictureBox137, "OnClick")
            Ui(Sub()
                   Main.rrrLista.Items.Clear()
                   Main.Listasellos.Items.Clear()
                   Main.CargarNuevaListaSel(0)
               End Sub)
            Dejar(carpeta, corte)
        End Try
    End Sub
End Class
