' Streaming to a server (J19): the settings form connects the station's output to an Icecast
' server, the main window shows "Online... N oyentes", and each aired song's title goes to the
' server. The server is Debian's icecast2, started by each test on loopback with its own config.
<Collection("Programa")>
Public Class StreamingTests
    Private Const Clave = "fuente"

    ' Starts icecast2 on a free loopback port; its config and logs go under App.Dir. It refuses to
    ' run as root unless changeowner names a user, so it runs as nobody and its log folder is open.
    Private Shared Function Icecast(ByRef puerto As Integer) As Process
        Dim libre As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        libre.Start()
        puerto = CType(libre.LocalEndpoint, Net.IPEndPoint).Port
        libre.Stop()
        Dim carpeta = Path.Combine(App.Dir, "icecast" & puerto)
        IO.Directory.CreateDirectory(Path.Combine(carpeta, "log"))
        Process.Start("chmod", "777 """ & Path.Combine(carpeta, "log") & """").WaitForExit()
        Dim config = Path.Combine(carpeta, "icecast.xml")
        IO.File.WriteAllText(config,
            "<icecast><hostname>127.0.0.1</hostname><location>prueba</location><admin>prueba@localhost</admin>" &
            "<authentication><source-password>" & Clave & "</source-password><admin-user>admin</admin-user><admin-password>otra" & Clave & "</admin-password></authentication>" &
            "<listen-socket><port>" & puerto & "</port><bind-address>127.0.0.1</bind-address></listen-socket>" &
            "<paths><basedir>/usr/share/icecast2</basedir><logdir>" & Path.Combine(carpeta, "log") & "</logdir>" &
            "<webroot>/usr/share/icecast2/web</webroot><adminroot>/usr/share/icecast2/admin</adminroot></paths>" &
            "<logging><accesslog>access.log</accesslog><errorlog>error.log</errorlog></logging>" &
            "<security><chroot>0</chroot><changeowner><user>nobody</user><group>nogroup</group></changeowner></security></icecast>")
        Dim p = Process.Start(New ProcessStartInfo("/usr/bin/icecast2", "-c """ & config & """") With {.UseShellExecute = False})
        Dim p2 = puerto
        Assert.True(Esperar(10, Function() Estado(p2) IsNot Nothing), "icecast2 no arrancó")
        Return p
    End Function

    ' The server's public status (JSON), or Nothing while it does not answer.
    Private Shared Function Estado(puerto As Integer) As String
        Try
            Using w As New Net.WebClient With {.Encoding = Text.Encoding.UTF8}
                Return w.DownloadString("http://127.0.0.1:" & puerto & "/status-json.xsl")
            End Using
        Catch
            Return Nothing
        End Try
    End Function

    ' Points the settings form at the server as a user types it: loopback by name, Icecast, MP3.
    Private Shared Sub Configurar(f2 As Midelia.Form2, puerto As Integer, clave As String)
        Ui(Sub()
               f2.TxtServidor.Text = "localhost"
               f2.Puerto.Value = puerto
               f2.TextBox3.Text = clave
               f2.TxtMontaje.Text = "/midelia"
               f2.RadioIcecast.Checked = True
               f2.RadioButton2.Checked = True
           End Sub)
    End Sub

    ' Airs the queue's first item as the program moves to the next one.
    Private Shared Sub Airear(artista As String, titulo As String, tipo As String)
        Dim archivo = Wav(Path.Combine(App.Dir, "streaming", titulo & ".wav"), 60)
        Ui(Sub()
               Main.rrLista.Items.Insert(0, New ListViewItem({artista, titulo, "01:00", archivo, tipo, "Manual"}))
               Llamar(Main, "Siguiente_Cancion", 600)
           End Sub)
    End Sub

    ' Connect from the settings form; the status shows the server's listeners; a song's title
    ' reaches the server, an advert's does not; the same button disconnects.
    <Fact>
    Public Sub ConectarDesdeConfiguracionMuestraOyentesYEnviaElTitulo()
        App.Start()
        Dim f2 = Ui(Function() Midelia.My.MyProject.Forms.Form2)
        Dim puerto As Integer
        Dim servidor = Icecast(puerto)
        Dim oyente As New Net.Sockets.TcpClient
        Dim texto4 = Campo(Main, "Text4"), estado56 = Ui(Function() Main.Label56.Text)
        Try
            Configurar(f2, puerto, Clave)
            Evento(f2.Button1, "OnClick")
            Assert.True(Ui(Function() Midelia._broadCast.IsConnected))
            Assert.Equal("Desconectar", Ui(Function() f2.Button1.Text))
            Assert.True(Ui(Function() Main.cseg.Enabled))

            oyente.Connect("127.0.0.1", puerto)
            Dim pedido = Text.Encoding.ASCII.GetBytes("GET /midelia HTTP/1.0" & vbCrLf & vbCrLf)
            oyente.GetStream().Write(pedido, 0, pedido.Length)
            Assert.True(Esperar(5, Function() Estado(puerto).Contains("""listeners"":1")))
            Llamar(Main, "cseg_Tick", Nothing, EventArgs.Empty)
            Assert.Equal("Online... 1 oyentes", Ui(Function() Main.Label56.Text))

            Airear("Artista Stream", "Canción al aire", "Música")
            Dim enviado = Ui(Function() Main.cancion2.Text & " - " & Main.Artista2.Text)
            Assert.Contains("Canción al aire", enviado)
            Assert.True(Esperar(5, Function() Estado(puerto).Contains("""title"":""" & enviado & """")), Estado(puerto))
            Airear("Anunciante", "Aviso", "Publicidad")
            Assert.Contains("""title"":""" & enviado & """", Estado(puerto))

            Evento(f2.Button1, "OnClick")
            Assert.False(Ui(Function() Midelia._broadCast.IsConnected))
            Assert.Equal("Conectar", Ui(Function() f2.Button1.Text))
            Assert.True(Esperar(5, Function() Not Estado(puerto).Contains("""source""")))
        Finally
            oyente.Close()
            Ui(Sub()
                   Un4seen.Bass.Bass.BASS_StreamFree(Midelia.chan(0))
                   Un4seen.Bass.Bass.BASS_StreamFree(Midelia.chan(1))
                   GetType(Midelia.Form1).GetField("Text4", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).SetValue(Main, texto4)
                   If Midelia._broadCast IsNot Nothing Then Midelia._broadCast.Disconnect()
                   Main.cseg.Enabled = False
                   Main.Label56.Text = estado56
               End Sub)
            servidor.Kill()
            servidor.WaitForExit()
        End Try
    End Sub

    ' This unlicensed edition streams in MP3 only: with AAC ticked in the settings window, the
    ' connection is MP3.
    <Fact>
    Public Sub LaEdicionSinRegistroTransmiteEnMP3()
        App.Start()
        Dim f2 = Ui(Function() Midelia.My.MyProject.Forms.Form2)
        Dim puerto As Integer
        Dim servidor = Icecast(puerto)
        Try
            Configurar(f2, puerto, Clave)
            Ui(Sub() f2.Radioaac.Checked = True)
            Evento(f2.Button1, "OnClick")
            Assert.True(Esperar(5, Function() Estado(puerto).Contains("""server_type"":""audio/mpeg""")), Estado(puerto))
            Assert.False(Ui(Function() f2.Radioaac.Checked))
        Finally
            Ui(Sub()
                   If Midelia._broadCast IsNot Nothing Then Midelia._broadCast.Disconnect()
                   f2.Button1.Text = "Conectar"
                   Main.cseg.Enabled = False
               End Sub)
            servidor.Kill()
            servidor.WaitForExit()
        End Try
    End Sub

    ' "Conectar al iniciar el programa": on Timer3's 20th tick the program connects by itself.
    <Fact>
    Public Sub ConectarAlIniciarConectaEnElTick20()
        App.Start()
        Dim f2 = Ui(Function() Midelia.My.MyProject.Forms.Form2)
        Dim puerto As Integer
        Dim servidor = Icecast(puerto)
        Try
            Configurar(f2, puerto, Clave)
            Ui(Sub()
                   f2.CheckBox2.Checked = True
                   GetType(Midelia.Form1).GetField("g", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).SetValue(Main, 18)
                   Main.Timer3.Enabled = True
               End Sub)
            Assert.True(Esperar(5, Function() Not Main.Timer3.Enabled))
            Assert.True(Ui(Function() Midelia._broadCast.IsConnected AndAlso Main.cseg.Enabled))
        Finally
            Ui(Sub()
                   f2.CheckBox2.Checked = False
                   If Midelia._broadCast IsNot Nothing Then Midelia._broadCast.Disconnect()
                   Main.cseg.Enabled = False
               End Sub)
            servidor.Kill()
            servidor.WaitForExit()
        End Try
    End Sub

    ' A wrong password: the server refuses the source, the button stays "Conectar", the status
    ' says offline and no title is sent.
    <Fact>
    Public Sub ClaveErroneaQuedaFueraDeLinea()
        App.Start()
        Dim f2 = Ui(Function() Midelia.My.MyProject.Forms.Form2)
        Dim puerto As Integer
        Dim servidor = Icecast(puerto)
        Dim estado56 = Ui(Function() Main.Label56.Text)
        Try
            Configurar(f2, puerto, "mala")
            Evento(f2.Button1, "OnClick")
            Assert.False(Ui(Function() Midelia._broadCast.IsConnected))
            Assert.Equal("Conectar", Ui(Function() f2.Button1.Text))
            Llamar(Main, "cseg_Tick", Nothing, EventArgs.Empty)
            Assert.StartsWith("Fuera de línea", Ui(Function() Main.Label56.Text))
            Assert.DoesNotContain("""source""", Estado(puerto))
        Finally
            Ui(Sub()
                   Main.cseg.Enabled = False
                   Main.Label56.Text = estado56
               End Sub)
            servidor.Kill()
            servidor.WaitForExit()
        End Try
    End Sub
End Class
