' The ad-mention report, the registration window, the SMS list and the exit, each through the
' controls the program joins.
<Collection("Programa")>
Public Class MiscTests

    Private Shared ReadOnly Property Base As String
        Get
            Return Path.Combine(App.Dir, "MideliaRadioDataBase.accdb")
        End Get
    End Property

    ' Waits for the program's message box (a Mono form), gives its text, clicks the button with
    ' the given text and waits for the rest of the click to run.
    Private Shared Function Responder(pulsado As IAsyncResult, boton As String) As String
        Dim texto As String = Nothing
        Assert.True(Esperar(10, Function()
                                    Dim caja = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.GetType().Name = "MessageBoxForm" AndAlso f.Visible)
                                    If caja Is Nothing Then Return False
                                    texto = CStr(caja.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(caja))
                                    caja.Controls.OfType(Of Button)().First(Function(b) b.Text = boton).PerformClick()
                                    Return True
                                End Function), "no apareció el mensaje")
        Assert.True(pulsado.AsyncWaitHandle.WaitOne(10000))
        Return texto
    End Function

    ' Closes the registration window and shows a new one, which reads the stored values again.
    Private Shared Function NuevoRegistro() As Midelia.Form10
        Return Ui(Function()
                      Midelia.My.MyProject.Forms.Form10.Close()
                      Midelia.My.MyProject.Forms.Form10.Show()
                      Return Midelia.My.MyProject.Forms.Form10
                  End Function)
    End Function

    ' Posts a user's click, which may stop at a message box.
    Private Shared Function Clic(c As Control) As IAsyncResult
        Return Main.BeginInvoke(New Action(Sub() GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {EventArgs.Empty})))
    End Function

    ' The settings form opens the report form; the report keeps the advert's airings inside the
    ' chosen days (both ends included) and shows them in the viewer, and a second run replaces
    ' the first.
    <Fact>
    Public Sub ElInformeMuestraLasEmisionesDelRango()
        App.Start()
        Dim dia = Function(d As Integer) Date.Today.AddDays(d).ToString("dd'/'MM'/'yyyy")
        Ejecutar(Base, "INSERT INTO Radio (Carpeta, Artista, Cancion) VALUES ('Publicidad', 'Anuncio Prueba', 'Anuncio Prueba');" &
                 "INSERT INTO TopMusic (Fecha, Hora, Tipo, Nombre) VALUES (@p0, '10:15', 'Publicidad', 'Anuncio Prueba'), (@p1, '11:30', 'Publicidad', 'Anuncio Prueba'), " &
                 "(@p2, '09:00', 'Publicidad', 'Anuncio Prueba'), (@p0, '12:00', 'Publicidad', 'Otro Anuncio');", dia(-3), dia(0), dia(-31))
        Try
            Evento(Main.PictureBox152, "OnClick")
            Dim ajustes = Ui(Function() Midelia.My.MyProject.Forms.Form2)
            Evento(ajustes.AbrirInforme, "OnClick")
            Dim informe = Ui(Function() Midelia.My.MyProject.Forms.InfoEco)
            Assert.True(Ui(Function() informe.Visible AndAlso informe.ComboBox1.Items.Contains("Anuncio Prueba")))
            Ui(Sub() informe.ComboBox1.Text = "Anuncio Prueba")
            Evento(informe.Button1, "OnClick")
            Evento(informe.Button1, "OnClick")
            Dim vista = Ui(Function() Midelia.My.MyProject.Forms.infopreviwe)
            Dim filas = Ui(Function() vista.ReportViewer1.Controls.OfType(Of TabControl)().First().TabPages(0).Controls.OfType(Of DataGridView)().First().Rows.Cast(Of DataGridViewRow)().Select(Function(r) r.Cells("Fecha").Value & " " & r.Cells("Hora").Value).ToList())
            Assert.True(Ui(Function() vista.Visible))
            Assert.Equal({dia(-3) & " 10:15", dia(0) & " 11:30"}, filas)
        Finally
            Ui(Sub()
                   Midelia.My.MyProject.Forms.infopreviwe.Close()
                   Midelia.My.MyProject.Forms.InfoEco.Close()
                   Midelia.My.MyProject.Forms.Form2.Hide()
               End Sub)
            Ejecutar(Base, "DELETE FROM TopMusic WHERE Nombre IN ('Anuncio Prueba', 'Otro Anuncio'); DELETE FROM Radio WHERE Artista = 'Anuncio Prueba';")
        End Try
    End Sub

    ' Form10 shows the stored station, serial and e-mail and saves what is entered, answering
    ' No to the restart it offers.
    <Fact>
    Public Sub ElRegistroGuardaLosTresValores()
        App.Start()
        Dim antes = {"Serial", "Radioestacion", "Cemail"}.Select(Function(c) Filas("Select Config from Tbconfiguraciones where campos=@p0", c)(0)).ToArray()
        Dim registro = NuevoRegistro()
        Try
            Assert.Equal(antes, Ui(Function() {registro.TextBox1.Text, registro.TextBox2.Text, registro.TextBox3.Text}))
            Ui(Sub()
                   registro.TextBox1.Text = "AAAA-BBBBB-CCCC"
                   registro.TextBox2.Text = "Radio O'Prueba"
                   registro.TextBox3.Text = "prueba@localhost"
               End Sub)
            Dim pulsado = Clic(registro.Button1)
            Assert.StartsWith("Se han guardado los cambios", Responder(pulsado, "No"))
            Assert.Equal({"AAAA-BBBBB-CCCC", "Radio O'Prueba", "prueba@localhost"}, {"Serial", "Radioestacion", "Cemail"}.Select(Function(c) Filas("Select Config from Tbconfiguraciones where campos=@p0", c)(0)).ToArray())
        Finally
            Ui(Sub()
                   Dim guardada As New Midelia.Licence(antes(0), antes(1), antes(2))
                   guardada.SaveChanges()
               End Sub)
            NuevoRegistro()
        End Try
    End Sub

    ' An empty station name is refused with the format message, the serial box is reset and
    ' nothing is written.
    <Fact>
    Public Sub ElRegistroRechazaUnaEstacionVacia()
        App.Start()
        Dim registro = NuevoRegistro()
        Ui(Sub()
               registro.TextBox1.Text = "AAAA-BBBBB-CCCC"
               registro.TextBox2.Text = ""
           End Sub)
        Dim pulsado = Clic(registro.Button1)
        Assert.Equal("la clave de activación debe respectar el formato ####-#####-####", Responder(pulsado, "OK"))
        Assert.Equal("0000000-000000-00000", Ui(Function() registro.TextBox1.Text))
        Assert.NotEqual("AAAA-BBBBB-CCCC", Filas("Select Config from Tbconfiguraciones where campos='Serial'")(0))
        NuevoRegistro()
    End Sub

    ' The SMS button lists the stored messages in the pads; releasing the click on an unread one
    ' shows its text and marks it read, in the list and in the table.
    <Fact>
    Public Sub LaListaDeSMSMuestraLosMensajesYMarcaUnoLeido()
        App.Start()
        Ejecutar(Base, "INSERT INTO SMS (emisor, TextMSG, Estado) VALUES ('5550001', 'Saludos a la radio', 'No leído'), ('5550002', 'Otra vez', 'Leído');")
        Try
            Evento(Main.PictureBox114, "OnClick")
            Dim texto = CType(Campo(Main, "seltexto"), Label())
            Dim tiempo = CType(Campo(Main, "seltiempo"), Label())
            Dim logo = CType(Campo(Main, "sellogo"), PictureBox())
            Assert.Equal({"5550001", "5550002"}, Ui(Function() {texto(0).Text, texto(1).Text}))
            Assert.Equal({"No leído", "Leído"}, Ui(Function() {tiempo(0).Text, tiempo(1).Text}))
            Assert.Equal({True, False}, Ui(Function() {logo(0).Visible, logo(1).Visible}))
            Assert.True(Ui(Function() Main.GrupSMS.Visible AndAlso Not Main.TxtNota.Visible))
            Evento(texto(0), "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
            Assert.Equal("Saludos a la radio", Ui(Function() Main.LblSMS.Text))
            Assert.Equal("Leído", Ui(Function() Main.Listasellos.Items(0).SubItems(2).Text))
            Assert.Equal({"Leído"}, Filas("Select Estado from SMS where emisor='5550001'"))
            Llamar(Main, "CargarNuevaListaSel", 0)
            Assert.False(Ui(Function() logo(0).Visible))
        Finally
            Ejecutar(Base, "DELETE FROM SMS WHERE emisor IN ('5550001', '5550002');")
            Evento(Main.PictureBox88, "OnClick")
        End Try
    End Sub

    ' Framed by Button2 and dragged smaller, the window scales its controls from the size it
    ' opened at (after the font scaling), so the close button stays inside it. The layout scales
    ' by the outer size, so the frame's border still covers a few pixels of it, as when framed.
    <Fact>
    Public Sub AlAchicarLaVentanaLosControlesQuedanDentro()
        App.Start()
        Evento(Main.Button2, "OnClick")
        Dim antes = Ui(Function() Main.Size)
        Dim ancho = Ui(Function() Main.PictureBox5.Width)
        Try
            Ui(Sub() Main.Size = New Drawing.Size(antes.Width - 95, antes.Height - 27))
            Assert.InRange(Ui(Function() Main.Command19.Right), 0, antes.Width - 95)
            Assert.InRange(Ui(Function() Main.PictureBox5.Width), ancho * (antes.Width - 95) / antes.Width - 2, ancho * (antes.Width - 95) / antes.Width + 2)
        Finally
            Ui(Sub() Main.Size = antes)
            Evento(Main.Button2, "OnClick")
        End Try
    End Sub

    ' The news window (Label63) shows the items of newsupdate.txt; a wheel notch scrolls one item,
    ' a click opens the link of the item in the row, and the rows grow with the window.
    <Fact>
    Public Sub LasNoticiasSeRecorrenYAbrenSuEnlace()
        App.Start()
        Dim archivo = Path.Combine(App.Bin, "newsupdate.txt")
        Dim antes = IO.File.ReadAllText(archivo)
        Try
            IO.File.WriteAllLines(archivo, Enumerable.Range(1, 10).Select(Function(n) "Nota " & n & "&Radio&&nota" & n & ".example.com&"))
            Evento(Main.Label63, "OnClick")
            Dim f = Ui(Function() Midelia.My.MyProject.Forms.newsform)
            Dim cancion As Label() = Campo(f, "rrcancion"), fondo As PictureBox() = Campo(f, "rrback")
            Assert.Equal("Nota 1", Ui(Function() cancion(0).Text))
            Evento(fondo(0), "OnMouseWheel", New MouseEventArgs(MouseButtons.None, 0, 2, 2, -120))
            Assert.Equal("Nota 2", Ui(Function() cancion(0).Text))
            Evento(cancion(0), "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 1, 1, 0))
            Assert.Equal("http://nota2.example.com/", Ui(Function() f.navegator.Url.ToString()))

            Dim ventana = Ui(Function() f.Size), ancho = Ui(Function() f.navegator.Width)
            For paso = 1 To 20
                Ui(Sub() f.Width += 3)
            Next
            Assert.InRange(Ui(Function() f.navegator.Width), ancho * (ventana.Width + 60) / ventana.Width - 3, ancho * (ventana.Width + 60) / ventana.Width + 3)
        Finally
            IO.File.WriteAllText(archivo, antes)
            Ui(Sub() Midelia.My.MyProject.Forms.newsform.Close())
        End Try
    End Sub

    ' Answering No to the exit question leaves the program running and saves nothing.
    <Fact>
    Public Sub SalirConNoSigueAbierto()
        App.Start()
        Dim antes = Filas("Select Config from Tbconfiguraciones where campos='volmaster'")
        Dim volumen = Ui(Function() Main.MasterVol)
        Ui(Sub() Main.MasterVol = 7)
        Try
            Dim pulsado = Clic(Main.Command19)
            Assert.Equal("Esta acción cerrará el sistema de Midelia Radio. ¿Desea continuar??", Responder(pulsado, "No"))
            Assert.True(Ui(Function() Main.Visible))
            Assert.Equal(antes, Filas("Select Config from Tbconfiguraciones where campos='volmaster'"))
        Finally
            Ui(Sub() Main.MasterVol = volumen)
        End Try
    End Sub

    ' Answering Yes saves the master volume in volmaster and ends the program (End). That ends
    ' the process, so this test runs itself, alone, in a second process on a copy of the
    ' program's folder, and reads the copy's database once that process has ended.
    <Fact>
    Public Sub SalirGuardaElVolumenMaestro()
        If Environment.GetEnvironmentVariable("MIDELIA_SALIR") = "1" Then
            App.Start()
            Esperar(1)
            Ui(Sub() Main.MasterVol = 73)
            Dim pulsado = Clic(Main.Command19)
            Responder(pulsado, "Yes")
            Esperar(30)
            Return
        End If
        Dim raiz = Path.Combine(Path.GetTempPath(), "midelia-salir-" & Guid.NewGuid().ToString("N"))
        Dim bin = Path.Combine(raiz, "tests", "bin")
        Copiar(App.Bin, bin)
        Copiar(Path.GetFullPath(Path.Combine(App.Bin, "..", "..", "src", "Data")), Path.Combine(raiz, "src", "Data"))
        Dim inicio As New ProcessStartInfo("mono", """" & Path.Combine(bin, "xunit.console.exe") & """ """ & Path.Combine(bin, "Midelia.Tests.dll") & """ -noshadow -appdomains denied -method Midelia.Tests.MiscTests.SalirGuardaElVolumenMaestro") With {.UseShellExecute = False, .RedirectStandardOutput = True}
        inicio.EnvironmentVariables("MIDELIA_SALIR") = "1"
        Try
            Dim hijo = Process.Start(inicio)
            Dim salida = hijo.StandardOutput.ReadToEnd()
            Assert.True(hijo.WaitForExit(60000))
            ' The program ends the process before the runner can sum up the run.
            Assert.DoesNotContain("Total:", salida)
            Assert.Equal(0, hijo.ExitCode)
            Dim db = IO.File.ReadAllText(Path.Combine(bin, "Midelia.ini")).Trim().Substring("AccesFile=".Length)
            Dim leer = Process.Start(New ProcessStartInfo("sqlite3", """" & db & """ ""Select Config from Tbconfiguraciones where campos='volmaster'""") With {.UseShellExecute = False, .RedirectStandardOutput = True})
            Assert.Equal("73", leer.StandardOutput.ReadToEnd().Trim())
            IO.Directory.Delete(Path.GetDirectoryName(db), True)
        Finally
            IO.Directory.Delete(raiz, True)
        End Try
    End Sub

    Private Shared Sub Copiar(origen As String, destino As String)
        IO.Directory.CreateDirectory(destino)
        For Each f In IO.Directory.GetFiles(origen)
            IO.File.Copy(f, Path.Combine(destino, Path.GetFileName(f)))
        Next
    End Sub
End Class
