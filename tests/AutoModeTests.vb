' Playlists (form_CrearLista), mods (Form8) and the automatic mode (Form11), opened and driven as
' the user does from the settings window (Form2) and the main window's idle count.
<Collection("Programa")>
Public Class AutoModeTests

    Private Shared ReadOnly Property Ajustes As Midelia.Form2
        Get
            Return Ui(Function() Midelia.My.MyProject.Forms.Form2)
        End Get
    End Property

    ' Runs SQL that gives no rows on the program's main connection.
    Private Shared Sub Sql(orden As String)
        Ui(Sub()
               Dim rs As New ADODB.Recordset
               rs.Open(orden, Midelia.BaseDeDatos.ConexioN, 2, 3)
           End Sub)
    End Sub

    ' A click that opens a message box: the click runs on the UI thread and the box is answered.
    Private Shared Sub ClickConMensaje(boton As Control, Optional respuesta As DialogResult = DialogResult.OK)
        Dim clic = Main.BeginInvoke(New Action(Sub() GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(boton, {EventArgs.Empty})))
        Dim caja As Form = Nothing
        Assert.True(Esperar(10, Function()
                                    caja = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.GetType().Name.Contains("MessageBox") AndAlso f.Visible)
                                    Return caja IsNot Nothing
                                End Function), "no apareció el mensaje")
        Ui(Sub() caja.DialogResult = respuesta)
        Assert.True(clic.AsyncWaitHandle.WaitOne(10000))
        Main.EndInvoke(clic)
    End Sub

    Private Shared Sub Soltar(lista As Control, e As MouseButtons)
        Evento(lista, "OnMouseUp", New MouseEventArgs(e, 1, 0, 0, 0))
    End Sub

    Private Shared Sub Elegir(lista As ListView, i As Integer)
        Ui(Sub()
               lista.SelectedItems.Clear()
               lista.Items(i).Selected = True
               lista.Items(i).Focused = True
           End Sub)
    End Sub

    <Fact>
    Public Sub ListaGuardadaSeLeeEnOrden()
        App.Start()
        Dim clip = Wav(Path.Combine(App.Dir, "Listas", "Sello - Uno.wav"), 2)
        Dim suelto = Wav(Path.Combine(App.Dir, "Listas", "Tres - Tercera.wav"), 4)
        Ejecutar(Base, "INSERT INTO Radio (Carpeta, Path, Artista, Cancion, Duracion) VALUES ('Sellos', @p0, 'Sello', 'Uno', '00:02')", clip)
        Ejecutar(Base, "INSERT INTO Sellos (Carpeta, Path, Artista, Cancion, Duracion, Tipo, Agregado) VALUES ('Sellos', @p0, 'Sello', 'Uno', '00:02', 'Sellos', 'Automático')", clip)
        Ejecutar(Base, "INSERT INTO Nlistas (lista, artista, cancion, duracion, path, Tipo) VALUES ('Larga', 'A', 'B', '05:00:00', @p0, 'Música'), ('Larga', 'C', 'D', '05:01:00', @p0, 'Música')", clip)
        Try
            Evento(Ajustes.AbrirListas, "OnClick")
            Dim f = Ui(Function() Midelia.My.MyProject.Forms.form_CrearLista)
            Assert.True(Ui(Function() f.Visible))
            ' From a music folder: Dos - Segunda, Uno - Primera.
            Ui(Sub() f.ComboBox1.SelectedIndex = f.ComboBox1.Items.IndexOf("Inicio"))
            Elegir(f.rLista, 0) : Soltar(f.rLista, MouseButtons.Left)
            ' From a search.
            Ui(Sub() f.Text6.Text = "primera")
            Evento(f.Button3, "OnClick")
            Assert.Equal(1, Ui(Function() f.rLista.Items.Count))
            Elegir(f.rLista, 0) : Soltar(f.rLista, MouseButtons.Left)
            ' From a radio folder.
            Ui(Sub() f.ComboBox3.SelectedIndex = f.ComboBox3.Items.IndexOf("Sellos"))
            Elegir(f.ListView2, 0) : Soltar(f.ListView2, MouseButtons.Left)
            ' A file dropped from the desktop.
            Evento(f.ListView1, "OnDragDrop", New DragEventArgs(New DataObject(DataFormats.FileDrop, New String() {suelto}), 0, 0, 0, DragDropEffects.Copy, DragDropEffects.Copy))
            ' Move the dropped file to the top: right-click marks it, left-click on the first drops it.
            Elegir(f.ListView1, 3) : Soltar(f.ListView1, MouseButtons.Right)
            Elegir(f.ListView1, 0) : Soltar(f.ListView1, MouseButtons.Left)
            Dim orden = {suelto, Path.Combine(App.Dir, "Musica", "Inicio", "Dos - Segunda.wav"), Path.Combine(App.Dir, "Musica", "Inicio", "Uno - Primera.wav"), clip}
            Assert.Equal(orden, Ui(Function() f.ListView1.Items.Cast(Of ListViewItem)().Select(Function(i) i.SubItems(3).Text).ToArray()))
            Assert.Equal("00:12", Ui(Function() f.labelDuration.Text.Trim()))

            Ui(Sub() f.ComboBox2.Text = "Prueba auto")
            ClickConMensaje(f.Button1)
            Ui(Sub() f.ListView1.Items.Clear())
            Ui(Sub() f.ComboBox2.SelectedIndex = f.ComboBox2.Items.IndexOf("Prueba auto"))
            Assert.Equal(orden, Ui(Function() f.ListView1.Items.Cast(Of ListViewItem)().Select(Function(i) i.SubItems(3).Text).ToArray()))
            Assert.Equal({"Tres", "Dos", "Uno", "Sello"}, Filas("SELECT artista FROM Nlistas WHERE lista='Prueba auto' ORDER BY ID").ToArray())

            ClickConMensaje(f.Button2, DialogResult.Yes)
            Assert.Empty(Filas("SELECT artista FROM Nlistas WHERE lista='Prueba auto'"))
            ' Rows of five hours and of five hours and a minute total ten hours and a minute.
            Ui(Sub() f.ComboBox2.SelectedIndex = f.ComboBox2.Items.IndexOf("Larga"))
            Assert.Equal("10:01:00", Ui(Function() f.labelDuration.Text.Trim()))
            Ui(Sub() f.Close())
        Finally
            Sql("DELETE FROM Nlistas WHERE lista='Prueba auto' OR lista='Larga'")
            Ejecutar(Base, "DELETE FROM Radio WHERE Path=@p0", clip)
            Ejecutar(Base, "DELETE FROM Sellos WHERE Path=@p0", clip)
            IO.Directory.Delete(Path.Combine(App.Dir, "Listas"), True)
        End Try
    End Sub

    <Fact>
    Public Sub ModGuardadoEstaEnSuCategoria()
        App.Start()
        Dim a = Wav(Path.Combine(App.Dir, "Mods", "Cortina - A.wav"), 1)
        Dim b = Wav(Path.Combine(App.Dir, "Mods", "Cortina - B.wav"), 1)
        Ejecutar(Base, "INSERT INTO Radio (Carpeta, Path, Artista, Cancion, Duracion) VALUES ('Cortinas', @p0, 'Cortina', 'A', '00:01'), ('Cortinas', @p1, 'Cortina', 'B', '00:01')", a, b)
        Try
            Evento(Ajustes.AbrirMods, "OnClick")
            Dim f = Ui(Function() Midelia.My.MyProject.Forms.Form8)
            Assert.True(Ui(Function() f.Visible))
            Ui(Sub() f.ComboBox1.SelectedIndex = f.ComboBox1.Items.IndexOf("Cortinas"))
            Elegir(f.rLista, 0) : Soltar(f.rLista, MouseButtons.Left)
            Elegir(f.rLista, 1) : Soltar(f.rLista, MouseButtons.Left)
            ' B goes up above A.
            Elegir(f.rrLista, 1) : Evento(f.Command5, "OnClick")
            ' With no row focused, up and a click on the library list change nothing.
            Ui(Sub() f.rrLista.FocusedItem.Focused = False) : Evento(f.Command5, "OnClick")
            Ui(Sub() f.rLista.FocusedItem.Focused = False) : Soltar(f.rLista, MouseButtons.Right)
            Ui(Sub() f.Combo1.Text = "Mod prueba")
            ClickConMensaje(f.Command2)
            Assert.Equal({b, a}, Filas("SELECT Path FROM Cortinas WHERE Carpeta='Mod prueba' AND Tipo='Cortinas' AND Agregado='Manual' ORDER BY ID").ToArray())
            Assert.Contains("Mod prueba", Ui(Function() f.Combo1.Items.Cast(Of Object)().Select(Function(o) CStr(o)).ToList()))
            Ui(Sub() f.Close())
        Finally
            Sql("DELETE FROM Cortinas WHERE Carpeta='Mod prueba'")
            Ejecutar(Base, "DELETE FROM Radio WHERE Path IN (@p0, @p1)", a, b)
            IO.Directory.Delete(Path.Combine(App.Dir, "Mods"), True)
        End Try
    End Sub

    ' With no radio folder scanned yet, the mods editor still opens (it used to throw in its Load).
    <Fact>
    Public Sub ModsAbreSinCarpetasDeRadio()
        App.Start()
        Assert.Empty(Filas("SELECT Path FROM Radio"))
        Evento(Ajustes.AbrirMods, "OnClick")
        Dim f = Ui(Function() Midelia.My.MyProject.Forms.Form8)
        Assert.True(Ui(Function() f.Visible))
        Assert.Equal(0, Ui(Function() f.rLista.Items.Count))
        Ui(Sub() f.Close())
    End Sub

    ' Four 12-second songs in each of the folders AutoA and AutoB, as a scan leaves them.
    Private Shared Sub Canciones()
        For Each carpeta In {"AutoA", "AutoB"}
            For k = 1 To 4
                Dim w = Wav(Path.Combine(App.Dir, "Auto", carpeta, carpeta & " - " & k & ".wav"), 12)
                Ejecutar(Base, "INSERT INTO Musica (Carpeta, Path, Artista, Cancion, Duracion) VALUES (@p0, @p1, @p0, @p2, '00:12')", carpeta, w, CStr(k))
            Next
        Next
        Sql("UPDATE Musica SET Intro='No'")
    End Sub

    ' Leaves the queue empty and the decks silent, so the idle count can run.
    Private Shared Sub Silencio()
        Ui(Sub()
               Main.rrLista.Items.Clear()
               Un4seen.Bass.Bass.BASS_ChannelStop(Midelia.ModSonido.chan(0))
               Un4seen.Bass.Bass.BASS_ChannelStop(Midelia.ModSonido.chan(1))
           End Sub)
    End Sub

    ' Chooses the source and "Sin repetir" (or "Normal"), a 2-second idle time and a queue of 3;
    ' waits for the automatic mode and a queue of the given length; gives the paths queued and the
    ' one on air. Then "Salir".
    Private Shared Function Automatico(fuente As Func(Of Midelia.Form2, RadioButton), Optional normal As Boolean = False, Optional llena As Integer = 3) As List(Of String)
        Dim f2 = Ajustes
        Dim f11 = Ui(Function() Midelia.My.MyProject.Forms.Form11)
        Dim espera = Ui(Function() f2.Text3.Value)
        Dim cantidad = Ui(Function() f2.CantidadC.Text)
        Dim elegida = Ui(Function() {f2.Option1, f2.Option2, f2.Option3}.First(Function(o) o.Checked))
        Dim variante = Ui(Function() If(f2.Option6.Checked, f2.Option6, f2.Option7))
        If Ui(Function() f11.Visible) Then Evento(f11.Command1, "OnClick")
        Silencio()
        Try
            Ui(Sub()
                   f2.Text3.Value = 2
                   f2.CantidadC.Text = "3"
                   fuente(f2).Checked = True
                   f2.Option6.Checked = Not normal
                   f2.Option7.Checked = normal
               End Sub)
            Assert.True(Esperar(10, Function() f11.Visible AndAlso Main.Modo = "Automático"), "no entró el modo automático")
            Assert.True(Esperar(15, Function() Main.rrLista.Items.Count = llena), "la cola no llegó a " & llena)
            Esperar(1.5)
            Assert.Equal(llena, Ui(Function() Main.rrLista.Items.Count))
            Assert.Equal("Automático", Ui(Function() Main.Modo))
            Return Ui(Function() Main.rrLista.Items.Cast(Of ListViewItem)().Select(Function(i) i.SubItems(3).Text).Concat({Main.Ultimarola}).ToList())
        Finally
            Evento(f11.Command1, "OnClick")
            Ui(Sub()
                   f2.Text3.Value = espera
                   f2.CantidadC.Text = cantidad
                   elegida.Checked = True
                   variante.Checked = True
               End Sub)
            Assert.False(Ui(Function() f11.Visible))
            Assert.Equal("Manual", Ui(Function() Main.Modo))
            Silencio()
        End Try
    End Function

    Private Shared Sub Limpiar()
        Sql("DELETE FROM ModExtremo WHERE Carpeta IN ('AutoA', 'AutoB')")
        Sql("DELETE FROM Musica WHERE Carpeta IN ('AutoA', 'AutoB')")
        Sql("UPDATE Musica SET Intro='No'")
        IO.Directory.Delete(Path.Combine(App.Dir, "Auto"), True)
    End Sub

    <Fact>
    Public Sub AutomaticoLlenaDeTodaLaMusicaSinRepetir()
        App.Start()
        Canciones()
        Try
            Dim l = Automatico(Function(f2) f2.Option1)
            Assert.Equal(4, l.Distinct().Count())
        Finally
            Limpiar()
        End Try
    End Sub

    <Fact>
    Public Sub AutomaticoLlenaDeCarpetasEnRotacionSinRepetir()
        App.Start()
        Canciones()
        Sql("INSERT INTO Piloto1 (Carpetas, Tipo) VALUES ('AutoA', 'Musica'), ('AutoB', 'Musica')")
        Try
            Dim l = Automatico(Function(f2) f2.Option3)
            Assert.Equal(4, l.Distinct().Count())
            Assert.Equal(2, l.Where(Function(p) p.Contains("AutoA")).Count())
            Assert.Equal(2, l.Where(Function(p) p.Contains("AutoB")).Count())
        Finally
            Sql("DELETE FROM Piloto1 WHERE Carpetas IN ('AutoA', 'AutoB')")
            Limpiar()
        End Try
    End Sub

    ' "Carpetas en rotación" with no rotation folder set (Piloto1 empty, as shipped): both
    ' variants run and queue nothing, and the program keeps running.
    <Fact>
    Public Sub RotacionSinCarpetasNoEncolaYSigue()
        App.Start()
        Assert.Empty(Filas("SELECT Carpetas FROM Piloto1"))
        Automatico(Function(f2) f2.Option3, False, 0)
        Automatico(Function(f2) f2.Option3, True, 0)
        Assert.True(Ui(Function() Main.Visible))
    End Sub

    <Fact>
    Public Sub AutomaticoLlenaDelModuloDeLaHoraSinRepetir()
        App.Start()
        Canciones()
        Sql("UPDATE Piloto2 SET Lunes='ModAuto', Martes='ModAuto', ""Miércoles""='ModAuto', Jueves='ModAuto', Viernes='ModAuto', ""Sábado""='ModAuto', Domingo='ModAuto'")
        Sql("INSERT INTO Piloto2Carpetas (Modulo, Carpetas, Tipo, Es) VALUES ('ModAuto', 'AutoB', 'Musica', -1)")
        Try
            Dim l = Automatico(Function(f2) f2.Option2)
            Assert.Equal(4, l.Distinct().Count())
            Assert.All(l, Sub(p) Assert.Contains("AutoB", p))
            ' "Normal" plays the folder in order; after its last song (Es = 3) it starts again.
            Sql("UPDATE Piloto2Carpetas SET Es=3 WHERE Modulo='ModAuto'")
            l = Automatico(Function(f2) f2.Option2, True)
            Assert.Contains(Path.Combine(App.Dir, "Auto", "AutoB", "AutoB - 1.wav"), l)
        Finally
            Sql("UPDATE Piloto2 SET Lunes='', Martes='', ""Miércoles""='', Jueves='', Viernes='', ""Sábado""='', Domingo=''")
            Sql("DELETE FROM Piloto2Carpetas WHERE Modulo='ModAuto'")
            Limpiar()
        End Try
    End Sub
End Class
