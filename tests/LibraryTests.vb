' Music library: folders set in the settings window are scanned into Musica, Radio and the
' folder tree; the main window browses them eight rows at a time and its search box finds songs.
<Collection("Programa")>
Public Class LibraryTests

    Private ReadOnly Property Ajustes As Midelia.Form2
        Get
            Return Ui(Function() Midelia.My.MyProject.Forms.Form2)
        End Get
    End Property

    ' The eight library slots as the user reads them: artist | song | duration.
    Private Function Filas_Vista() As List(Of String)
        Dim artista As Label() = Campo(Main, "rrArtista"), cancion As Label() = Campo(Main, "rrcancion"), duracion As Label() = Campo(Main, "rrduracion")
        Return Ui(Function() Enumerable.Range(0, 8).Where(Function(i) artista(i).Visible).Select(Function(i) artista(i).Text & "|" & cancion(i).Text & "|" & duracion(i).Text).ToList())
    End Function

    ' A click (button up) on the slot showing the given song or folder name.
    Private Sub Clic_Fila(nombre As String)
        Dim cancion As Label() = Campo(Main, "rrcancion")
        Dim fila = Ui(Function() cancion.First(Function(c) c.Visible AndAlso c.Text = nombre))
        Evento(fila, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 1, 1, 0))
    End Sub

    ' Presses OK on the folder dialog that the next click opens.
    Private Sub Aceptar_Dialogo()
        Ui(Sub()
               Dim t As New Timer With {.Interval = 200}
               AddHandler t.Tick, Sub()
                                      Dim d = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.Modal AndAlso f.AcceptButton IsNot Nothing)
                                      If d Is Nothing Then Exit Sub
                                      t.Stop()
                                      d.AcceptButton.PerformClick()
                                  End Sub
               t.Start()
           End Sub)
    End Sub

    ' Keeps the folder tree as it was, since a scan rebuilds it from the settings' folders.
    Private Function Guardar_Arbol() As List(Of Object())
        Return Ui(Function()
                      Dim l As New List(Of Object())
                      Dim rs As New ADODB.Recordset
                      rs.Open("Select Carpeta, Direccion, Archivos, Carpetas, Nivel from 325Carpetas2", Midelia.BaseDeDatos.ConexioN, 2, 3)
                      Do While Not rs.EOF
                          l.Add({rs.Fields(0).Value, rs.Fields(1).Value, rs.Fields(2).Value, rs.Fields(3).Value, rs.Fields(4).Value})
                          rs.MoveNext()
                      Loop
                      rs.Close()
                      Return l
                  End Function)
    End Function

    Private Sub Sql(ParamArray sentencias() As String)
        Ui(Sub()
               Dim rs As New ADODB.Recordset
               For Each s In sentencias
                   rs.Open(s, Midelia.BaseDeDatos.ConexioN, 2, 3)
               Next
           End Sub)
    End Sub

    Private Sub Restaurar(arbol As List(Of Object()), borrar As String)
        Sql(borrar, "Delete * from 325Carpetas2")
        Ui(Sub()
               Dim rs As New ADODB.Recordset
               rs.Open("Select * from 325Carpetas2", Midelia.BaseDeDatos.ConexioN, 2, 3)
               For Each f In arbol
                   rs.AddNew()
                   For c = 0 To 4
                       rs.Fields({"Carpeta", "Direccion", "Archivos", "Carpetas", "Nivel"}(c)).Value = f(c)
                   Next
                   rs.Update()
               Next
               rs.Close()
           End Sub)
        Evento(Ui(Function() Main.PictureBox80), "OnClick")
    End Sub

    ' The user adds a music folder in the settings and presses "scan music": its WAV files land
    ' in Musica with artist, title and duration from their names and lengths, the folder tree
    ' shows it with its counts (from the top, wherever the user was), and the user goes into it,
    ' into a sub-folder and back.
    <Fact>
    Public Sub UnaCarpetaEscaneadaDesdeAjustesSeVeEnLaBiblioteca()
        App.Start()
        Dim raiz = Path.Combine(App.Dir, "Libreria")
        Wav(Path.Combine(raiz, "Rock", "Los Rios - Cancion del Mar.wav"), 61)
        Wav(Path.Combine(raiz, "Rock", "Luna - Nueva - En Vivo.wav"), 2)
        Wav(Path.Combine(raiz, "Rock", "Bajo-Cero.wav"), 1)
        Wav(Path.Combine(raiz, "Solo.wav"), 1)
        Dim arbol = Guardar_Arbol()
        Try
            Ui(Sub() Ajustes.Show())
            Ui(Sub() Ajustes.CarpetaDialogo.SelectedPath = raiz)
            Aceptar_Dialogo()
            Evento(Ajustes.AgregarOrigen, "OnClick")
            Assert.Equal({raiz}, Filas("Select Origen from OrigenMusica"))
            Clic_Fila("Inicio")
            Evento(Ajustes.ActualizarMusica, "OnClick")

            ' Carpeta is the folder's library path: the origin's last segment, then "/" per level.
            Assert.Equal({"Libreria|Solo|Solo|     00:01", "Libreria/Rock|Bajo|Cero|     00:01",
                          "Libreria/Rock|Los Rios|Cancion del Mar|     01:01", "Libreria/Rock|Luna|Nueva - En Vivo|     00:02"},
                         Filas("Select Carpeta || '|' || Artista || '|' || Cancion || '|' || Duracion from Musica where Path like '%Libreria%' order by Carpeta, Artista"))

            ' The top of the tree lists the origin with its counts; into it, then into Rock.
            Assert.Equal({"1 archivos, 1 carpetas|Libreria| "}, Filas_Vista())
            Clic_Fila("Libreria")
            Assert.Equal({"3 archivos, 0 carpetas|Rock| ", "Solo|Solo|     00:01"}, Filas_Vista())
            Clic_Fila("Rock")
            Assert.Equal({"Bajo|Cero|     00:01", "Los Rios|Cancion del Mar|     01:01", "Luna|Nueva - En Vivo|     00:02"}, Filas_Vista())
            Evento(Ui(Function() Main.PictureBox154), "OnClick")
            Assert.Equal("Libreria", Campo(Main, "Direccion_string"))
            Assert.Equal(2, Filas_Vista().Count)
        Finally
            Ui(Sub() Ajustes.OrigenMusica.SelectedIndex = Ajustes.OrigenMusica.Items.IndexOf(raiz))
            Evento(Ajustes.QuitarOrigen, "OnClick")
            Evento(Ajustes.Cerrar, "OnClick")
            Restaurar(arbol, "Delete * from Musica where Path like '%Libreria%'")
        End Try
    End Sub

    ' Radio folders: the scan from the settings fills Radio even when an earlier category folder
    ' is missing; the radio button lists the categories, a click opens one, and "Mostrar carpetas
    ' musicales" goes back to the music folders.
    <Fact>
    Public Sub LasCarpetasDeRadioSeEscaneanYSeRecorren()
        App.Start()
        Dim raiz = Path.Combine(App.Dir, "RadioBiblioteca")
        ' This edition takes the fixed categories; "Ambientes", before "Publicidad", is absent.
        Wav(Path.Combine(raiz, "Publicidad", "Tienda - Oferta.wav"), 2)
        Wav(Path.Combine(raiz, "Cortinas", "Cortina-Uno.wav"), 1)
        Dim antes = Ui(Function() Ajustes.TextBox13.Text)
        Try
            Ui(Sub() Ajustes.TextBox13.Text = raiz)
            Evento(Ajustes.ActualizarRadio, "OnClick")
            Assert.Equal({"Cortinas|Cortina|Uno|     00:01", "Publicidad|Tienda|Oferta|     00:02"},
                         Filas("Select Carpeta || '|' || Artista || '|' || Cancion || '|' || Duracion from Radio order by Carpeta"))

            Evento(Ui(Function() Main.PictureBox81), "OnClick")
            Assert.Equal({"1 archivos|Cortinas| ", "1 archivos|Publicidad| "}, Filas_Vista())
            Clic_Fila("Publicidad")
            Assert.Equal({"Tienda|Oferta|     00:02"}, Filas_Vista())

            Evento(Ui(Function() Main.PictureBox80), "OnClick")
            Assert.Equal("", Campo(Main, "Direccion_string"))
            Assert.True(CBool(Campo(Main, "tipocarp")))
            Assert.Contains("Inicio", Ui(Function() Main.rLista.Items.Cast(Of ListViewItem)().Select(Function(i) i.SubItems(1).Text).ToList()))
        Finally
            Ui(Sub() Ajustes.TextBox13.Text = antes)
            Sql("Delete * from Radio", "Delete * from Publicidad where Agregado='Automático'", "Delete * from Cortinas where Agregado='Automático'")
        End Try
    End Sub

    ' A folder of ten folders shows eight; a click on the track below the slider pages down to
    ' the last eight, and a click on a row then opens the folder that row shows.
    <Fact>
    Public Sub PaginarCarpetasConLaPistaAbreLaCarpetaVista()
        App.Start()
        Sql("Insert into 325Carpetas2 (Carpeta, Direccion, Archivos, Carpetas) values ('Pila', '', 0, 10)")
        For n = 1 To 10
            Ejecutar(Base, "Insert into ""325Carpetas2"" (Carpeta, Direccion) values (@p0, 'Pila')", "C" & n.ToString("00"))
        Next
        Try
            Evento(Ui(Function() Main.PictureBox80), "OnClick")
            Clic_Fila("Pila")
            Assert.Equal(8, Filas_Vista().Count)
            ' One wheel notch over a row's background scrolls one row.
            Evento(CType(Campo(Main, "rrback"), PictureBox())(0), "OnMouseWheel", New MouseEventArgs(MouseButtons.None, 0, 2, 2, -120))
            Assert.Equal("0 archivos, 0 carpetas|C02| ", Filas_Vista().First())
            Dim fondo = Ui(Function() Main.rrbfondo)
            Evento(fondo, "OnMouseMove", New MouseEventArgs(MouseButtons.None, 0, 2, Ui(Function() fondo.Height - 2), 0))
            Evento(fondo, "OnClick")
            Assert.Equal("0 archivos, 0 carpetas|C10| ", Filas_Vista().Last())
            Clic_Fila("C10")
            Assert.Equal("Pila/C10", Campo(Main, "Direccion_string"))
        Finally
            Sql("Delete * from 325Carpetas2 where Carpeta='Pila' or Direccion='Pila'")
            Evento(Ui(Function() Main.PictureBox80), "OnClick")
        End Try
    End Sub

    ' After scrolling a music folder list, the radio folders button lists the radio folders and
    ' a click on one opens that radio folder.
    <Fact>
    Public Sub TrasDesplazarUnaCarpetaMusicalSeAbreLaCarpetaDeRadio()
        App.Start()
        Sql("Insert into 325Carpetas2 (Carpeta, Direccion, Archivos, Carpetas) values ('Pila', '', 0, 10)")
        For n = 1 To 10
            Ejecutar(Base, "Insert into ""325Carpetas2"" (Carpeta, Direccion) values (@p0, 'Pila')", "C" & n.ToString("00"))
        Next
        Ejecutar(Base, "Insert into Radio (Carpeta, Path, Artista, Cancion, Duracion) values ('Publicidad', @p0, 'Tienda', 'Oferta', '     00:02')", Path.Combine(App.Dir, "Tienda - Oferta.wav"))
        Try
            Evento(Ui(Function() Main.PictureBox80), "OnClick")
            Clic_Fila("Pila")
            Evento(Main.rrbabajo, "OnClick")
            Evento(Main.rrbabajo, "OnClick")
            Assert.Equal("0 archivos, 0 carpetas|C10| ", Filas_Vista().Last())
            Evento(Ui(Function() Main.PictureBox81), "OnClick")
            Clic_Fila("Publicidad")
            Assert.Equal({"Tienda|Oferta|     00:02"}, Filas_Vista())
        Finally
            Sql("Delete * from 325Carpetas2 where Carpeta='Pila' or Direccion='Pila'", "Delete * from Radio")
            Evento(Ui(Function() Main.PictureBox80), "OnClick")
        End Try
    End Sub

    ' The search box finds a song by a word of its title, typed with or without accents, and
    ' needs every word typed.
    <Fact>
    Public Sub LaBusquedaEncuentraUnaCancionConYSinAcentos()
        App.Start()
        Dim cancion = Wav(Path.Combine(App.Dir, "Busqueda", "Ñandú - Canción Única.wav"), 1)
        Ejecutar(Base, "Insert into Musica (Carpeta, Path, Artista, Cancion, Duracion) values ('Busqueda', @p0, 'Ñandú', 'Canción Única', '     00:01')", cancion)
        Try
            Evento(Ui(Function() Main.PictureBox80), "OnClick")
            For Each texto In {"cancion", "CANCIÓN", "única ñandú"}
                Ui(Sub() Main.Text6.Text = texto)
                Evento(Ui(Function() Main.Text6), "OnKeyPress", New KeyPressEventArgs(ChrW(13)))
                Assert.Equal({"Ñandú|Canción Única|     00:01"}, Filas_Vista())
            Next
            Ui(Sub() Main.Text6.Text = "cancion rock")
            Evento(Ui(Function() Main.Text6), "OnKeyPress", New KeyPressEventArgs(ChrW(13)))
            Assert.Empty(Filas_Vista())
        Finally
            Sql("Delete * from Musica where Carpeta='Busqueda'")
            Ui(Sub() Main.Text6.Text = "")
            Evento(Ui(Function() Main.PictureBox80), "OnClick")
        End Try
    End Sub
End Class
