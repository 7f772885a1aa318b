' The per-minute scheduler (TmrTandas): ad breaks from Form6, relays, the Top chart and scheduled
' playlists. Rows are scheduled for the current minute; the pass of a minute runs once, so a test
' clears its mark (UltimaTanda) to let the timer run that minute again, as it would the next one.
<Collection("Programa")>
Public Class SchedulerTests

    Private Shared Function Base() As String
        Return Path.Combine(App.Dir, "MideliaRadioDataBase.accdb")
    End Function

    ' Hour and minute as the schedules store them: unpadded.
    Private Shared Function HM() As String
        Return Now.Hour & ":" & Now.Minute
    End Function

    ' Keeps a test inside one minute.
    Private Shared Sub MinutoEntero()
        If Now.Second >= 50 Then Threading.Thread.Sleep((61 - Now.Second) * 1000)
    End Sub

    Private Shared Sub Fijar(o As Object, nombre As String, valor As Object)
        Dim f = o.GetType().GetField(nombre, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance)
        Ui(Sub() f.SetValue(o, valor))
    End Sub

    ' Runs a user's step that ends in a message box, and answers the box.
    Private Shared Sub Responder(accion As Action, respuesta As DialogResult)
        Main.BeginInvoke(accion)
        Dim caja As Func(Of Form) = Function() Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.GetType().Name = "MessageBoxForm")
        Assert.True(Esperar(5, Function() caja() IsNot Nothing))
        Ui(Sub() caja().DialogResult = respuesta)
    End Sub

    Private Shared Function Cola() As List(Of String)
        Return Ui(Function() Main.rrLista.Items.Cast(Of ListViewItem)().Select(Function(i) i.SubItems(1).Text & "|" & i.SubItems(5).Text).ToList())
    End Function

    Private Shared Sub Encolar(cancion As String, segundos As Double, modulo As String)
        Dim ruta = Wav(Path.Combine(App.Dir, "Sched", cancion & ".wav"), segundos)
        Ui(Sub() Main.rrLista.Items.Add(New ListViewItem({"Prueba", cancion, "00:10", ruta, "Música", modulo})))
    End Sub

    ' Starts a song that plays through the test.
    Private Shared Sub Sonando()
        Encolar("Sonando", 30, "Manual")
        Assert.True(Esperar(3, Function() Cola().Count = 0))
    End Sub

    Private Shared Function Anuncio(nombre As String) As String
        Dim ruta = Wav(Path.Combine(App.Dir, "Sched", nombre & ".wav"), 2)
        Ejecutar(Base, "INSERT INTO Publicidad (Carpeta, Path, Artista, Cancion, Duracion) VALUES ('Sched', @p0, 'Anunciante', @p1, '00:02');", ruta, nombre)
        Return ruta
    End Function

    ' A Tandas row for this minute and today, as Form6 writes it.
    Private Shared Sub Tanda(nombre As String, desde As Date, hasta As Date, repo As Integer)
        Dim dia = {"Domingo", "Lunes", "Martes", "Miércoles", "Jueves", "Viernes", "Sábado"}(Now.DayOfWeek)
        Ejecutar(Base, "INSERT INTO Tandas (Hora, Minutos, """ & dia & """, Prioridad, Fechai, Fechaf, Tipo, Tanda, repo) VALUES (@p0, @p1, '1', 1, @p2, @p3, 'Publicidad', @p4, @p5);",
                 CStr(Now.Hour), CStr(Now.Minute), desde.Day & "/" & desde.Month & "/" & desde.Year, hasta.Day & "/" & hasta.Month & "/" & hasta.Year, nombre, repo)
    End Sub

    ' Leaves the desk as it was: the queue empty, the deck stopped by its button and play mode back
    ' on, and the test's rows gone.
    Private Shared Sub Dejar()
        Ui(Sub() Main.rrLista.Items.Clear())
        Evento(Main.PictureBox1, "OnClick")
        Esperar(3, Function() CStr(Campo(Main, "TextComandos")) = "Nada")
        Evento(Main.PictureBox5, "OnClick")
        Ejecutar(Base, "DELETE FROM Tandas WHERE Tipo = 'Publicidad' AND Tanda LIKE '% Sched'; DELETE FROM Publicidad WHERE Carpeta = 'Sched'; DELETE FROM Nlistas WHERE lista = 'Lista Sched'; DELETE FROM NlistasProgr WHERE Lista = 'Lista Sched';")
    End Sub

    ' Done when: an ad scheduled in Form6 (its hour added with Form13) for this minute goes to the
    ' top of the queue, ahead of what was queued, and plays when the current song ends.
    <Fact>
    Public Sub UnaTandaPautadaEnForm6VaArribaDeLaColaYSuena()
        App.Start()
        MinutoEntero()
        Dim f6 = Ui(Function() Midelia.My.MyProject.Forms.Form6)
        Try
            Dim ruta = Anuncio("Anuncio Sched")
            Encolar("Corta", 12, "Manual")
            Assert.True(Esperar(3, Function() Cola().Count = 0))
            Encolar("Despues", 2, "Manual")

            Evento(Main.PictureBox153, "OnClick")
            Evento(Ui(Function() f6.Command1), "OnClick")
            Dim f13 = Ui(Function() Midelia.My.MyProject.Forms.Form13)
            Dim dias = CType(Campo(f13, "checkdias"), CheckBox())
            Ui(Sub()
                   f13.TextBox1.Text = HM()
                   dias((CInt(Now.DayOfWeek) + 6) Mod 7).Checked = True
               End Sub)
            Evento(Ui(Function() f13.Button1), "OnClick")
            Ui(Sub()
                   dias((CInt(Now.DayOfWeek) + 6) Mod 7).Checked = False
                   f6.ComboTipo.SelectedItem = "Publicidad"
                   f6.ComboTanda.Text = "Anuncio Sched"
               End Sub)
            Responder(Sub() f6.Command3.PerformClick(), DialogResult.OK)
            Fijar(Main, "UltimaTanda", Nothing)

            Assert.True(Esperar(3, Function() Cola().Count = 2))
            Assert.Equal({"Anuncio Sched|tanda", "Despues|Manual"}, Cola())
            Assert.True(Esperar(14, Function() CStr(Campo(Main, "Ultimarola")) = ruta))
            Assert.Equal("Publicidad", CStr(Campo(Main, "CancionActual")))
        Finally
            Ui(Sub() f6.Close())
            Dejar()
        End Try
    End Sub

    ' A row that says to cut (repo 0) cuts the song on air: the ad plays at once.
    <Fact>
    Public Sub UnaTandaQueCortaSuenaEnElActo()
        App.Start()
        MinutoEntero()
        Try
            Dim ruta = Anuncio("Corte Sched")
            Tanda("Corte Sched", Today, Today, 0)
            Sonando()
            Fijar(Main, "UltimaTanda", Nothing)

            Assert.True(Esperar(3, Function() CStr(Campo(Main, "Ultimarola")) = ruta))
            Assert.Equal("Publicidad", CStr(Campo(Main, "CancionActual")))
        Finally
            Dejar()
        End Try
    End Sub

    ' A row whose date range ended yesterday stays out of the queue.
    <Fact>
    Public Sub UnaTandaVencidaNoSale()
        App.Start()
        MinutoEntero()
        Try
            Anuncio("Vencido Sched")
            Tanda("Vencido Sched", Today.AddDays(-30), Today.AddDays(-1), 1)
            Sonando()
            Fijar(Main, "UltimaTanda", Nothing)

            Assert.True(Esperar(3, Function() Campo(Main, "UltimaTanda") IsNot Nothing AndAlso Not CBool(Campo(Main, "EnTanda"))))
            Assert.Empty(Cola())
        Finally
            Dejar()
        End Try
    End Sub

    ' A relay of a stream the audio library can open: its panel shows its times and the running
    ' state. At its end time SatTimer ends it behind the edition check, so the test calls that
    ' step (DesacivarSat) itself, and the panel goes.
    <Fact>
    Public Sub UnSateliteMuestraSuPanelYTerminaASuHora()
        App.Start()
        Dim texto4 = CStr(Campo(Main, "Text4"))
        Dim url = Wav(Path.Combine(App.Dir, "Sched", "Enlace.wav"), 20)
        Dim hora = HM()
        Try
            Ui(Sub() Main.ActivarSat(hora, hora, "Enlace Sched", url, "Online"))

            Assert.True(Ui(Function() Main.Panel1.Visible))
            Assert.Equal(hora & ":00 - " & hora & ":00 hrs", Ui(Function() Main.SatLbHora.Text))
            Assert.True(Esperar(3, Function() Main.SatLbIndicador.Text = "Conexión satélite andando..."))
            Assert.Equal(url, Ui(Function() Main.SatLbURL.Text))

            Llamar(Main, "DesacivarSat")
            Assert.False(Ui(Function() Main.Panel1.Visible))
            Assert.False(Ui(Function() Main.SatTimer.Enabled))
            Assert.False(MideliaDataBase.Funcionepro.SatActive)
        Finally
            If Ui(Function() Main.Panel1.Visible) Then Llamar(Main, "DesacivarSat")
            Fijar(Main, "Text4", texto4)
        End Try
    End Sub

    ' A relay by hand of an address that can't be opened: the panel says so, the music is not
    ' held, and Label68 (answered Yes) ends it.
    <Fact>
    Public Sub UnSateliteCaidoAvisaYLabel68LoTermina()
        App.Start()
        Dim texto4 = CStr(Campo(Main, "Text4"))
        Fijar(Main, "Text4", "Reproduciendo")
        Try
            Ui(Sub() Main.ActivarSat("00:61", "", "Caido Sched", Path.Combine(App.Dir, "Sched", "NoEsta.mp3"), "Online"))

            Assert.Equal("Conexión manual", Ui(Function() Main.SatLbHora.Text))
            Assert.True(Esperar(3, Function() Main.SatLbIndicador.Text = "Conexión satélite error..."))
            ' With no music playing, the error ticks send the next-track command and leave the play
            ' state alone, so the idle count goes on.
            Assert.False(Esperar(2.5, Function() CStr(Campo(Main, "Text4")) <> "Reproduciendo"))

            Responder(Sub() Main.Label68.GetType().GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Main.Label68, {EventArgs.Empty}), DialogResult.Yes)
            Assert.True(Esperar(2, Function() Not Main.Panel1.Visible))
            Assert.False(Ui(Function() Main.SatTimer.Enabled))
        Finally
            If Ui(Function() Main.Panel1.Visible) Then Llamar(Main, "DesacivarSat")
            Fijar(Main, "Text4", texto4)
        End Try
    End Sub

    ' A list scheduled for this minute replaces the automatic items, after the rest of the queue.
    <Fact>
    Public Sub UnaListaProgramadaReemplazaLosAutomaticos()
        App.Start()
        MinutoEntero()
        Try
            Dim uno = Wav(Path.Combine(App.Dir, "Sched", "Lista1.wav"), 2)
            Dim dos = Wav(Path.Combine(App.Dir, "Sched", "Lista2.wav"), 2)
            Ejecutar(Base, "INSERT INTO Nlistas (lista, artista, cancion, duracion, path, Tipo) VALUES ('Lista Sched', 'A', 'Uno Lista', '00:02', @p0, 'Música'), ('Lista Sched', 'B', 'Dos Lista', '00:02', @p1, 'Música');" &
                     "INSERT INTO NlistasProgr (Lista, Fecha, Hora) VALUES ('Lista Sched', @p2, @p3);", uno, dos, Now.Day & "/" & Now.Month & "/" & Now.Year, HM())
            Sonando()
            Encolar("Auto", 2, "automático")
            Encolar("Pedida", 2, "Manual")
            Fijar(Main, "UltimaTanda", Nothing)

            Assert.True(Esperar(3, Function() Cola().Count = 3))
            Assert.Equal({"Pedida|Manual", "Uno Lista|lista", "Dos Lista|lista"}, Cola())
        Finally
            Dejar()
        End Try
    End Sub

    ' The chart of the last 7 days: plays of a song count under either spelling of music, plays
    ' older than the window don't, and every song is ranked, the last one by path too. Then the
    ' module's rows in TOP2Carpetas go to the queue as Top items, each row once: a chart position
    ' in order mode and a title that holds a quote and a dash.
    <Fact>
    Public Sub ElTopOrdenaLasReproduccionesEnTopM()
        App.Start()
        Dim d = Function(n As Integer) Today.AddDays(-n).ToString("dd\/MM\/yyyy")
        Dim a = Path.Combine(App.Dir, "Top", "a.wav"), b = Path.Combine(App.Dir, "Top", "b.wav"), c = Path.Combine(App.Dir, "Top", "c.wav")
        Try
            Ejecutar(Base, "INSERT INTO Musica (Carpeta, Path, Artista, Cancion, Duracion) VALUES ('Top', @p0, 'A', 'Alfa', '00:03'), ('Top', @p1, 'B', 'Beta', '00:03'), ('Top', @p2, 'C', 'Gama', '00:03');" &
                     "INSERT INTO TopMusic (Path, Fecha, Modo, Tipo, Nombre) VALUES " &
                     "(@p0, @p3, 'Manual', 'Música', 'A'), (@p0, @p4, 'Manual', 'Música', 'A'), (@p0, @p5, 'Manual', 'Musica', 'A'), " &
                     "(@p1, @p6, 'Manual', 'Música', 'B'), (@p1, @p7, 'Manual', 'Música', 'B'), " &
                     "(@p2, @p3, 'Manual', 'Música', 'C'), (@p2, @p8, 'Manual', 'Música', 'C');" &
                     "INSERT INTO Otros (Carpeta, Path, Artista, Cancion) VALUES ('Top', @p9, 'Banda', 'Rock ''n-Roll');" &
                     "INSERT INTO TOP2Carpetas (Modulo, Carpetas, Tipo, Es) VALUES ('Top Sched', 'Posición #2', 'TopM', 0), ('Top Sched', 'Rock ''n-Roll', 'Otros', -1);", a, b, c, d(0), d(1), d(2), d(10), d(7), d(3), "rock.wav")

            ' Behind the edition check of the per-minute pass (Bool()), the chart itself.
            Llamar(Main, "Top", 7, "Top Sched")

            Dim mios = Filas("SELECT Path || '|' || Agregado FROM TopM ORDER BY ID").Where(Function(r) r.StartsWith(Path.Combine(App.Dir, "Top"))).ToList()
            Assert.Equal({a & "| (03 reproducciones)", c & "| (02 reproducciones)", b & "| (01 reproducciones)"}, mios)
            Dim tops = Ui(Function() Main.rrLista.Items.Cast(Of ListViewItem)().Where(Function(i) i.SubItems(5).Text = "Top").Select(Function(i) i.SubItems(3).Text).ToList())
            Assert.Equal({c, "rock.wav"}, tops)
        Finally
            Ui(Sub() Main.rrLista.Items.Clear())
            Ejecutar(Base, "DELETE FROM TopMusic WHERE Path IN (@p0, @p1, @p2); DELETE FROM Musica WHERE Carpeta = 'Top'; DELETE FROM Otros WHERE Carpeta = 'Top'; DELETE FROM TOP2Carpetas WHERE Modulo = 'Top Sched'; DELETE FROM TopM; DELETE FROM Top2op;", a, b, c)
        End Try
    End Sub
End Class
