' Jingles over music (fixed list and schedule), the Sellos pads, the time announcement and the
' microphone talk-over, through the controls and timers the program joins.
<Collection("Programa")>
Public Class JinglesTests

    Private Shared ReadOnly Property Ajustes As Midelia.Form2
        Get
            Return Ui(Function() Midelia.My.MyProject.Forms.Form2)
        End Get
    End Property

    Private Shared Sub Sql(orden As String)
        Ui(Sub()
               Dim rs As New ADODB.Recordset
               rs.Open(orden, Midelia.BaseDeDatos.ConexioN, 2, 3)
           End Sub)
    End Sub

    ' Airs a song from the head of the queue as the program moves to the next item.
    Private Shared Sub Airear(archivo As String)
        Ui(Sub()
               Main.rrLista.Items.Insert(0, New ListViewItem({"Prueba", Path.GetFileNameWithoutExtension(archivo), "00:08", archivo, "Música", "Manual"}))
               Main.Comando_Siguiente()
           End Sub)
    End Sub

    Private Shared Sub Parar()
        Ui(Sub()
               Un4seen.Bass.Bass.BASS_StreamFree(Midelia.chan(0))
               Un4seen.Bass.Bass.BASS_StreamFree(Midelia.chan(1))
           End Sub)
        Esperar(10, Function() Not Sonando())
    End Sub

    ' Whether a Seller slot holds a clip that moves in the mixer (a decoding channel only
    ' advances there).
    Private Shared Function Sonando() As Boolean
        Return Ui(Function() Midelia.Seller.Any(Function(s) Un4seen.Bass.Bass.BASS_ChannelIsActive(s) = Un4seen.Bass.BASSActive.BASS_ACTIVE_PLAYING AndAlso Un4seen.Bass.Bass.BASS_ChannelGetPosition(s, 0) > 0))
    End Function

    Private Shared Function Segundos(canal As Integer) As Double
        Return Ui(Function() Un4seen.Bass.Bass.BASS_ChannelBytes2Seconds(canal, Un4seen.Bass.Bass.BASS_ChannelGetLength(canal, 0)))
    End Function

    Private Shared Function Volumen() As Single
        Dim v As Single
        Ui(Sub() Un4seen.Bass.Bass.BASS_ChannelGetAttribute(Midelia.chan(Main.TextRpmain), Un4seen.Bass.BASSAttribute.BASS_ATTRIB_VOL, v))
        Return v
    End Function

    ' A song of 8 s plays; at the point (25 % = second 2) the jingle enters the mixer, and the
    ' deck goes down to Form2.Text1 % of the master volume while it sounds.
    Private Shared Sub SuenaEnElPuntoYBajaLaMusica()
        Dim cancion = Wav(Path.Combine(App.Dir, "Jingles", "Cancion sellada.wav"), 8)
        Assert.True(Esperar(10, Function() Not Sonando()))
        Airear(cancion)
        Assert.Equal("Música", CStr(Campo(Main, "CancionActual")))
        Assert.True(Esperar(6, AddressOf Sonando), "el sello no entró en el mezclador")
        Dim posicion = Ui(Function() Un4seen.Bass.Bass.BASS_ChannelBytes2Seconds(Midelia.chan(Main.TextRpmain), Un4seen.Bass.Bass.BASS_ChannelGetPosition(Midelia.chan(Main.TextRpmain), 0)))
        Assert.InRange(posicion, 1.4, 3.6)
        Dim piso = Ui(Function() CInt(Main.MasterVol * CInt(Ajustes.Text1.Text) / 100))
        Assert.True(Esperar(2, Function() Volumen() <= piso / 100 + 0.001), "la música no bajó: " & Volumen())
    End Sub

    ' Fixed mode as the user sets it: Form2 (fixed list, first point at 25 %), Form3 opened from
    ' Form2, a jingle picked from Carpetas\Sellos, saved and the window closed.
    <Fact>
    Public Sub SelloFijoSuenaEnSuPuntoYBajaLaMusica()
        App.Start()
        Dim carpeta = Path.Combine(App.Bin, "Carpetas", "Sellos")
        Dim sello = Wav(Path.Combine(carpeta, "Sello fijo.mp3"), 2)
        IO.File.WriteAllText(Path.Combine(App.Bin, "configuraciones", "sellos.txt"), "")
        IO.File.WriteAllText(Path.Combine(App.Bin, "configuraciones", "sellosURL.txt"), "")
        Dim antes = Ui(Function() New Object() {Ajustes.TipoSello1.Checked, Ajustes.Text4.Text, Ajustes.ChkSello0.Checked, Ajustes.ChkSello1.Checked, Ajustes.ChkSello2.Checked, Ajustes.Text5.Text})
        Try
            ' A song has aired in schedule mode before the switch to the fixed list.
            Ui(Sub() Ajustes.TipoSello2.Checked = True)
            Airear(Wav(Path.Combine(App.Dir, "Jingles", "Antes del fijo.wav"), 3))
            Esperar(1.5)
            Parar()
            Ui(Sub()
                   Ajustes.TipoSello1.Checked = True
                   Ajustes.Text4.Text = "25"
                   Ajustes.Text5.Text = "25"
                   Ajustes.ChkSello0.Checked = True
                   Ajustes.ChkSello1.Checked = True
                   Ajustes.ChkSello2.Checked = False
               End Sub)
            Evento(Ajustes.AbrirSellosFijos, "OnClick")
            Dim f3 = Ui(Function() Midelia.My.MyProject.Forms.Form3)
            Ui(Sub() f3.File1.SelectedIndex = f3.File1.Items.IndexOf("Sello fijo.mp3"))
            Evento(f3.Command2, "OnClick")
            Ui(Sub() f3.Close())
            Assert.Equal({"Sello fijo.mp3"}, IO.File.ReadAllLines(Path.Combine(App.Bin, "configuraciones", "sellos.txt")))
            Dim movil = Campo(Main, "SelloCarpeta")
            SuenaEnElPuntoYBajaLaMusica()
            ' The schedule's jingle folders are not used in fixed mode.
            Assert.Equal(movil, Campo(Main, "SelloCarpeta"))
        Finally
            Parar()
            Ui(Sub()
                   Ajustes.TipoSello1.Checked = CBool(antes(0))
                   Ajustes.TipoSello2.Checked = Not CBool(antes(0))
                   Ajustes.Text4.Text = CStr(antes(1))
                   Ajustes.ChkSello0.Checked = CBool(antes(2))
                   Ajustes.ChkSello1.Checked = CBool(antes(3))
                   Ajustes.ChkSello2.Checked = CBool(antes(4))
                   Ajustes.Text5.Text = CStr(antes(5))
               End Sub)
            IO.File.WriteAllText(Path.Combine(App.Bin, "configuraciones", "sellos.txt"), "")
            IO.File.WriteAllText(Path.Combine(App.Bin, "configuraciones", "sellosURL.txt"), "")
            Ui(Sub() Midelia.My.MyProject.Forms.Form3.Close())
            IO.File.Delete(sello)
        End Try
    End Sub

    ' Schedule mode: this hour of today's row in FormSellos.List2 names a folder of the Sellos
    ' table at 25 %; Sellar picks the folder's jingle.
    <Fact>
    Public Sub SelloProgramadoSuenaEnSuHora()
        App.Start()
        Dim sello = Wav(Path.Combine(App.Dir, "Jingles", "Sello programado.wav"), 2)
        Ejecutar(Base, "INSERT INTO Sellos (Carpeta, Path, Artista, Cancion, Duracion) VALUES ('Jingles prueba', @p0, 'Sello', 'Programado', '00:02')", sello)
        Dim lista = Ui(Function() Midelia.My.MyProject.Forms.FormSellos.List2)
        Dim n = (Weekday(Now, FirstDayOfWeek.Monday) - 1) * 144 + Now.Hour * 6
        Dim antes = Ui(Function() lista.Items.Cast(Of Object)().Skip(n).Take(6).ToArray())
        Dim tipo = Ui(Function() Ajustes.TipoSello1.Checked)
        Try
            Ui(Sub()
                   Ajustes.TipoSello2.Checked = True
                   lista.Items(n) = "Jingles prueba"
                   lista.Items(n + 3) = "25"
               End Sub)
            SuenaEnElPuntoYBajaLaMusica()
        Finally
            Parar()
            Ui(Sub()
                   For i = 0 To 5
                       lista.Items(n + i) = antes(i)
                   Next
                   Ajustes.TipoSello1.Checked = tipo
                   Ajustes.TipoSello2.Checked = Not tipo
               End Sub)
            Sql("DELETE FROM Sellos WHERE Carpeta = 'Jingles prueba'")
        End Try
    End Sub

    ' The pads panel (PictureBox88) lists the Sellos and FX folders; a click on a pad of either
    ' airs its clip.
    <Fact>
    Public Sub ClicEnUnPadSuenaSuClip()
        App.Start()
        Dim clip = Wav(Path.Combine(App.Dir, "Jingles", "Pads", "Pad prueba.wav"), 1.5)
        Dim fx = Wav(Path.Combine(App.Dir, "Jingles", "Pads", "FX prueba.wav"), 2.5)
        Ejecutar(Base, "INSERT INTO Radio (Carpeta, Path, Artista, Cancion, Duracion) VALUES ('Sellos', @p0, 'Pad', 'Prueba', '00:01'), ('FX', @p1, 'FX', 'Prueba', '00:02')", clip, fx)
        Try
            Assert.True(Esperar(10, Function() Not Sonando()))
            Evento(Main.PictureBox88, "OnClick")
            Dim k = Ui(Function() Main.Listasellos.Items.Cast(Of ListViewItem)().ToList().FindIndex(Function(i) i.SubItems(3).Text = clip))
            Dim j = Ui(Function() Main.ListaFX.Items.Cast(Of ListViewItem)().ToList().FindIndex(Function(i) i.SubItems(3).Text = fx))
            Assert.InRange(k, 0, 4)
            Assert.InRange(j, 0, 4)
            Dim texto = CType(Campo(Main, "seltexto"), Label())(k)
            Dim textoFx = CType(Campo(Main, "FXtexto"), Label())(j)
            Assert.Equal("Pad Prueba", Ui(Function() texto.Text))
            Assert.Equal("FX Prueba", Ui(Function() textoFx.Text))
            Evento(texto, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 1, 1, 0))
            Evento(textoFx, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 1, 1, 0))
            Assert.True(Esperar(2, AddressOf Sonando))
            Dim largos = Midelia.Seller.Select(Function(s) Segundos(s)).ToList()
            Assert.Contains(1.5, largos)
            Assert.Contains(2.5, largos)
        Finally
            Esperar(5, Function() Not Sonando())
            Ejecutar(Base, "DELETE FROM Radio WHERE Path IN (@p0, @p1)", clip, fx)
        End Try
    End Sub

    ' Clips of the voice that HoraLoc gives (Voz1), under <TextBox13>\Hora; h of 1 s, m of 1.5 s.
    Private Shared Function Relojes() As String
        Dim raiz = Path.Combine(App.Dir, "Jingles", "Locutor")
        If Now.Second >= 57 Then Threading.Thread.Sleep(4000)
        For Each t In {Now, Now.AddMinutes(1)}
            Wav(Path.Combine(raiz, "Hora", "Voz1", "h" & t.Hour & ".mp3"), 1)
            Wav(Path.Combine(raiz, "Hora", "Voz1", "m" & t.Minute & ".mp3"), 1.5)
        Next
        Return raiz
    End Function

    ' The hour clip airs first, then TimerListS airs the minute clip when it ends.
    Private Shared Sub DiceHoraYMinuto()
        Dim hm = Function() Midelia.Seller(CShort(Campo(Main, "HM")))
        Assert.True(Esperar(2, Function() Un4seen.Bass.Bass.BASS_ChannelIsActive(hm()) = Un4seen.Bass.BASSActive.BASS_ACTIVE_PLAYING))
        Assert.Equal(1.0, Segundos(hm()))
        Assert.Matches("[\\/]Hora[\\/]Voz1[\\/]m\d+\.mp3$", Ui(Function() CStr(Main.listS.Items(0))))
        Assert.True(Esperar(3, Function() Segundos(hm()) = 1.5), "no sonó el minuto")
        Assert.True(Esperar(3, Function() Main.listS.Items.Count = 0))
    End Sub

    ' A left click on the clock icon announces the time now.
    <Fact>
    Public Sub ElRelojDiceLaHora()
        App.Start()
        Dim radio = Ui(Function() Ajustes.TextBox13.Text)
        Try
            Ui(Sub() Ajustes.TextBox13.Text = Relojes())
            Evento(Main.PictureBox85, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 1, 1, 0))
            DiceHoraYMinuto()
        Finally
            Esperar(5, Function() Not Sonando())
            Ui(Sub() Ajustes.TextBox13.Text = radio)
        End Try
    End Sub

    ' A right click queues a "Hora" item, shown in the queue; when it reaches the head the time is
    ' announced and the item leaves the queue.
    <Fact>
    Public Sub LaHoraEnColaSeDiceAlLlegar()
        App.Start()
        Dim radio = Ui(Function() Ajustes.TextBox13.Text)
        Try
            Ui(Sub() Ajustes.TextBox13.Text = Relojes())
            Assert.Equal(0, Ui(Function() Main.rrLista.Items.Count))
            ' Stopped, so the queue waits for Next.
            Evento(Main.PictureBox1, "OnClick")
            Assert.True(Esperar(3, Function() CStr(Campo(Main, "TextComandos")) = "Nada"))
            Evento(Main.PictureBox85, "OnMouseUp", New MouseEventArgs(MouseButtons.Right, 1, 1, 1, 0))
            Assert.Equal("Hora", Ui(Function() Main.rrLista.Items(0).SubItems(4).Text))
            ' The queue's first slot shows it at once.
            Dim slot = CType(Campo(Main, "rpcancion"), Label())(0)
            Assert.True(Ui(Function() slot.Visible AndAlso slot.Text = "Hora"))
            Assert.Equal(0, Ui(Function() Main.listS.Items.Count))
            Ui(Sub() Main.Comando_Siguiente())
            Assert.Equal(0, Ui(Function() Main.rrLista.Items.Count))
            DiceHoraYMinuto()
        Finally
            Esperar(5, Function() Not Sonando())
            Ui(Sub() Main.rrLista.Items.Clear())
            Ui(Sub() Ajustes.TextBox13.Text = radio)
        End Try
    End Sub

    ' The mic button starts the capture of the card vSellos started; speech turns Label14 to
    ' "Hablando" and the deck goes down to TextBase; the second click stops it.
    <Fact>
    Public Sub HablarAlMicrofonoBajaLaMusica()
        App.Start()
        Dim cancion = Wav(Path.Combine(App.Dir, "Jingles", "Cancion hablada.wav"), 8)
        Try
            Airear(cancion)
            MotorAudio.EntradaSimulada.Nivel = 0.8
            Evento(Main.PictureBox150, "OnClick")
            Assert.True(Esperar(2, Function() Main.Label14.Text = "Hablando"))
            Dim piso = Ui(Function() CInt(Main.TextBase.Value))
            Assert.True(Esperar(3, Function() Volumen() <= piso / 100 + 0.001), "la música no bajó: " & Volumen())
            MotorAudio.EntradaSimulada.Nivel = 0
            Evento(Main.PictureBox150, "OnClick")
            Assert.Equal("Esperando", Ui(Function() Main.Label14.Text))
        Finally
            MotorAudio.EntradaSimulada.Nivel = 0
            Parar()
        End Try
    End Sub

    ' Picking the card shows its input's volume on the mic slider (0 to 10): 0.5 gives 5.
    <Fact>
    Public Sub LaTarjetaMuestraElVolumenDeSuEntrada()
        App.Start()
        Dim v = Ui(Function() Midelia.My.MyProject.Forms.vSellos)
        Try
            Ui(Sub()
                   Un4seen.Bass.Bass.BASS_RecordSetInput(0, Un4seen.Bass.BASSInput.BASS_INPUT_ON, 0.5)
                   v.TarjetaInPut.SelectedIndex = -1
                   v.TarjetaInPut.SelectedIndex = 0
               End Sub)
            Assert.Equal("Micrófono", Ui(Function() v.ComboEntrada.Text))
            Assert.Equal(5, Ui(Function() Main.TrackBar1.Value))
        Finally
            Ui(Sub() Un4seen.Bass.Bass.BASS_RecordSetInput(0, Un4seen.Bass.BASSInput.BASS_INPUT_ON, 0.1))
        End Try
    End Sub
End Class
