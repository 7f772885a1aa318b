''' <summary>
''' The settings of Midelia Radio. The default instance lives hidden while the program runs:
''' Form4 creates it at start (SelectDevice and Carga_Setting) and the other forms read its
''' controls. Each setting is a Tbconfiguraciones row (campos, Config).
''' </summary>
Public Class Form2

    Public Sub New()
        InitializeComponent()
        ' The PurasVariables arrays point at this window's controls (Timer6 reads them even when
        ' the window was never shown).
        ChkSello(0) = ChkSello0 : ChkSello(1) = ChkSello1 : ChkSello(2) = ChkSello2
        BarraSello(0) = BarraSello0 : BarraSello(1) = BarraSello1 : BarraSello(2) = BarraSello2
    End Sub

    ''' <summary>
    ''' Lists the output cards the audio library reports. Item i is device i + 1, as CargarSonido
    ''' uses it (device 0 is "no sound").
    ''' </summary>
    Public Sub SelectDevice()
        ' Each call rebuilds both lists from the audio library, so both card lists always hold the
        ' same names in the same order.
        Dim info As New Un4seen.Bass.BASS_DEVICEINFO
        ' Starting at 1 skips device 0. The loop stops at the first number the library reports no
        ' device for: with two cards it reads 1 and 2 and stops at 3, giving items 0 and 1.
        Dim n As Integer = 1
        TarjetaMadre.Items.Clear()
        TarjetaMonitor.Items.Clear()
        Do While Un4seen.Bass.Bass.BASS_GetDeviceInfo(n, info)
            TarjetaMadre.Items.Add(info.name)
            TarjetaMonitor.Items.Add(info.name)
            n += 1
        Loop
        ' With no cards both lists stay empty and keep SelectedIndex -1, so Carga_Setting cannot
        ' choose a saved card either.
        If TarjetaMadre.Items.Count > 0 Then
            TarjetaMadre.SelectedIndex = 0
            TarjetaMonitor.SelectedIndex = 0
        End If
    End Sub

    ''' <summary>
    ''' Gives the value (Config) of the row campos = campo, or defecto when the row is missing.
    ''' </summary>
    Private Function LeerConfig(ByVal campo As String, ByVal defecto As String) As String
        Dim TbConfiguraciones As New ADODB.Recordset
        ' Each read opens its own recordset on the whole table through the program's shared
        ' connection and closes it before returning, so no cursor is left open between settings.
        TbConfiguraciones.Open("Select * from Tbconfiguraciones", ConexioN, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        LeerConfig = defecto
        ' BuscarCampo leaves the cursor on the matching row, so Fields("Config") reads that row's
        ' value. When no row matches, the default set just above stays.
        If BuscarCampo(TbConfiguraciones, campo) Then LeerConfig = CStr(TbConfiguraciones.Fields("Config").Value)
        TbConfiguraciones.Close()
    End Function

    Private Sub GuardarConfig(ByVal campo As String, ByVal valor As String)
        Dim TbConfiguraciones As New ADODB.Recordset
        TbConfiguraciones.Open("Select * from Tbconfiguraciones", ConexioN, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        ' A missing key gets a new row with campos filled in. An existing key is edited in place,
        ' so saving never duplicates a key that BuscarCampo can find.
        If Not BuscarCampo(TbConfiguraciones, campo) Then
            TbConfiguraciones.AddNew()
            TbConfiguraciones.Fields("campos").Value = campo
        End If
        TbConfiguraciones.Fields("Config").Value = valor
        ' Update commits either the new row or the edited one.
        TbConfiguraciones.Update()
        TbConfiguraciones.Close()
    End Sub

    ''' <summary>
    ''' Leaves the recordset on the row campos = campo (without case); False when it is missing.
    ''' </summary>
    Private Function BuscarCampo(ByVal TbConfiguraciones As ADODB.Recordset, ByVal campo As String) As Boolean
        ' The scan starts at the current row, which is the first one only because each caller
        ' passes a freshly opened recordset. With duplicate keys the first match wins.
        Do Until TbConfiguraciones.EOF
            If String.Equals(CStr(TbConfiguraciones.Fields("campos").Value), campo, StringComparison.OrdinalIgnoreCase) Then Return True
            TbConfiguraciones.MoveNext()
        Loop
        Return False
    End Function

    Private Sub ElegirIndice(ByVal combo As ComboBox, ByVal valor As String)
        ' Out-of-range or non-numeric values are ignored and the current selection stays. For
        ' example, "3" on a combo with two items leaves index 0 from SelectDevice, and a saved -1
        ' (nothing chosen) is ignored too.
        If IsNumeric(valor) AndAlso CInt(valor) >= 0 AndAlso CInt(valor) < combo.Items.Count Then combo.SelectedIndex = CInt(valor)
    End Sub

    ''' <summary>
    ''' Loads the saved settings into the controls. SelectDevice must have listed the cards first,
    ''' so that the saved one can be chosen.
    ''' </summary>
    Public Sub Carga_Setting()
        ElegirIndice(TarjetaMadre, LeerConfig("TarjetaMadre", "0"))
        ElegirIndice(TarjetaMonitor, LeerConfig("TarjetaMonitor", "0"))
        ElegirIndice(ComboBase, LeerConfig("ComboBase", "0"))
        ' The licence data is written by the registration (Form10); here it is only shown.
        TextBox5.Text = LeerConfig("Radioestacion", "")
        TextBox4.Text = LeerConfig("Cemail", "")
        ' The volume is set on Form1, not on a control of this window. It defaults to 50 when the
        ' row is missing.
        Form1.MasterVol = CInt(LeerConfig("volmaster", "50"))
        ' Any saved value other than "12" gives the 24-hour format.
        If LeerConfig("FormatoHora", "24") = "12" Then Option4.Checked = True Else Option5.Checked = True
        TCorte.Text = LeerConfig("TCorte", "5")
        TCorte2.Text = LeerConfig("TCorte2", "1")

        TextBox13.Text = LeerConfig("CarpetaRadio", "")
        ' An empty saved folder falls back to the Carpetas folder under the program folder.
        If TextBox13.Text = "" Then TextBox13.Text = My.Application.Info.DirectoryPath & "\Carpetas"
        ' Only the exact text "1" ticks a box; a missing row or any other value leaves it
        ' unticked, here and in the jingle checkboxes below.
        CheckBox21.Checked = LeerConfig("BuscarDiscos", "0") = "1"
        Cargar_OrigenMusica()

        If LeerConfig("TipoSello", "2") = "1" Then TipoSello1.Checked = True Else TipoSello2.Checked = True
        Text4.Text = LeerConfig("Sello1", "25")
        Text5.Text = LeerConfig("Sello2", "50")
        Text6.Text = LeerConfig("Sello3", "75")
        ' The control indexes are 0-based but the keys are 1-based: ChkSello0 reads ChkSello1, and
        ' so on. Guardar_Setting uses the same pairing.
        ChkSello0.Checked = LeerConfig("ChkSello1", "1") = "1"
        ChkSello1.Checked = LeerConfig("ChkSello2", "0") = "1"
        ChkSello2.Checked = LeerConfig("ChkSello3", "1") = "1"
        Text1.Text = LeerConfig("Atenuacion", "30")

        Select Case LeerConfig("PilotoFuente", "1")
            Case "2" : Option2.Checked = True
            Case "3" : Option3.Checked = True
            Case Else : Option1.Checked = True
        End Select
        If LeerConfig("PilotoModo", "1") = "2" Then Option7.Checked = True Else Option6.Checked = True
        ' The saved number is clamped into the control's range, because setting Value outside
        ' Minimum..Maximum would throw. A saved value above Maximum loads as Maximum.
        Text3.Value = Math.Min(Math.Max(CDec(LeerConfig("PilotoEspera", "60")), Text3.Minimum), Text3.Maximum)
        CantidadC.Text = LeerConfig("PilotoCantidad", "5")

        TxtServidor.Text = LeerConfig("StreamServidor", "localhost")
        ' Same clamping as for the wait time. A port outside the control's range loads as its
        ' nearest limit.
        Puerto.Value = Math.Min(Math.Max(CDec(LeerConfig("StreamPuerto", "8000")), Puerto.Minimum), Puerto.Maximum)
        TextBox3.Text = LeerConfig("StreamClave", "")
        TxtMontaje.Text = LeerConfig("StreamMontaje", "/midelia")
        If LeerConfig("StreamTipo", "Icecast") = "ShoutCast" Then RadioShoutCast.Checked = True Else RadioIcecast.Checked = True
        If LeerConfig("StreamFormato", "MP3") = "AAC" Then Radioaac.Checked = True Else RadioButton2.Checked = True
        ' The unregistered edition streams in MP3 only, as Form1's Timer6 sets it.
        Datacenter()
        ' When Bool() does not return the text "True", the MP3 option is forced whatever was
        ' saved, after the saved format has already been applied above.
        If Bool() <> "True" Then RadioButton2.Checked = True
        CheckBox2.Checked = LeerConfig("StreamInicio", "0") = "1"
        ' The shared flag follows the loaded server type. conectarBrou sets it again from the
        ' control before connecting.
        TipoShoutCast = RadioShoutCast.Checked
    End Sub

    Private Sub Guardar_Setting()
        ' SelectedIndex is written as text, -1 when nothing is chosen, which ElegirIndice skips on
        ' the next load.
        GuardarConfig("TarjetaMadre", TarjetaMadre.SelectedIndex)
        GuardarConfig("TarjetaMonitor", TarjetaMonitor.SelectedIndex)
        GuardarConfig("ComboBase", ComboBase.SelectedIndex)
        GuardarConfig("FormatoHora", If(Option4.Checked, "12", "24"))
        GuardarConfig("TCorte", TCorte.Text)
        GuardarConfig("TCorte2", TCorte2.Text)

        GuardarConfig("CarpetaRadio", TextBox13.Text)
        GuardarConfig("BuscarDiscos", If(CheckBox21.Checked, "1", "0"))

        GuardarConfig("TipoSello", If(TipoSello1.Checked, "1", "2"))
        GuardarConfig("Sello1", Text4.Text)
        GuardarConfig("Sello2", Text5.Text)
        GuardarConfig("Sello3", Text6.Text)
        GuardarConfig("ChkSello1", If(ChkSello0.Checked, "1", "0"))
        GuardarConfig("ChkSello2", If(ChkSello1.Checked, "1", "0"))
        GuardarConfig("ChkSello3", If(ChkSello2.Checked, "1", "0"))
        GuardarConfig("Atenuacion", Text1.Text)

        ' Option2 saves "2", Option3 saves "3", and anything else saves "1", matching the Select
        ' Case in Carga_Setting.
        GuardarConfig("PilotoFuente", If(Option2.Checked, "2", If(Option3.Checked, "3", "1")))
        GuardarConfig("PilotoModo", If(Option7.Checked, "2", "1"))
        ' The decimal value is stored as text and read back with CDec on load.
        GuardarConfig("PilotoEspera", Text3.Value)
        GuardarConfig("PilotoCantidad", CantidadC.Text)

        GuardarConfig("StreamServidor", TxtServidor.Text)
        GuardarConfig("StreamPuerto", Puerto.Value)
        GuardarConfig("StreamClave", TextBox3.Text)
        GuardarConfig("StreamMontaje", TxtMontaje.Text)
        GuardarConfig("StreamTipo", If(RadioShoutCast.Checked, "ShoutCast", "Icecast"))
        GuardarConfig("StreamFormato", If(Radioaac.Checked, "AAC", "MP3"))
        GuardarConfig("StreamInicio", If(CheckBox2.Checked, "1", "0"))
    End Sub

    Private Sub Guardar_Click(sender As Object, e As EventArgs) Handles Guardar.Click
        Guardar_Setting()
        CMsg.PantallaMSG("Se han guardado las configuraciones.", "", "Configuraciones")
        Hide()
    End Sub

    Private Sub Cerrar_Click(sender As Object, e As EventArgs) Handles Cerrar.Click
        Hide()
    End Sub

    ''' <summary>
    ''' Closing the window only hides it: the instance and its values stay in use.
    ''' </summary>
    Private Sub Form2_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Only a close by the user is cancelled. Other reasons, such as the application exiting,
        ' let the window close.
        If e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
            Hide()
        End If
    End Sub

    '---------------- Internet streaming

    ''' <summary>
    ''' Connects the mixer's output to the configured streaming server.
    ''' </summary>
    Public Sub conectarBrou()
        TipoShoutCast = RadioShoutCast.Checked
        Datacenter()
        If Bool() <> "True" Then RadioButton2.Checked = True
        ' A live connection is dropped before a new object replaces it, so two connections never
        ' stay open at once from this method.
        If _broadCast IsNot Nothing AndAlso _broadCast.IsConnected Then _broadCast.Disconnect()
        ' The last argument is True only when AAC is still chosen after the check just above may
        ' have switched back to MP3.
        _broadCast = New Un4seen.Bass.Misc.BroadCast(Mezclador, TipoShoutCast, TxtServidor.Text, CInt(Puerto.Value), TextBox3.Text, TxtMontaje.Text, Radioaac.Checked)
        _broadCast.AutoConnect()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If _broadCast IsNot Nothing AndAlso _broadCast.IsConnected Then
            _broadCast.Disconnect()
            Button1.Text = "Conectar"
        Else
            conectarBrou()
            ' The caption changes only when the new connection is up; on failure the button keeps
            ' offering Conectar.
            If _broadCast.IsConnected Then Button1.Text = "Desconectar"
        End If
        ' cseg shows the state and the listeners in the main window.
        Form1.cseg.Enabled = True
    End Sub

    ''' <summary>
    ''' Sends the server the title of what goes on air. Only songs (type Música or TopM) change
    ''' the title; ads and radio pieces don't.
    ''' </summary>
    Public Sub ActualizarDatoserver(ByVal url As String, ByVal genero As String, ByVal titulo As String, ByVal extra As String, ByVal tipo As String)
        If _broadCast Is Nothing OrElse Not _broadCast.IsConnected Then Exit Sub
        ' Both spellings of the song type are accepted; any other type leaves the server's title
        ' as it was.
        If tipo = "Música" Or tipo = "Musica" Or tipo = "TopM" Then _broadCast.UpdateTitle(titulo, url)
    End Sub

    '---------------- Fixed jingles

    Private Sub BarraSello_Scroll(sender As Object, e As ScrollEventArgs) Handles BarraSello0.Scroll, BarraSello1.Scroll, BarraSello2.Scroll
        ' Moving a bar copies its value into the matching text box. That fires
        ' TextSello_TextChanged, which sets the same value back; setting Value in code does not
        ' raise Scroll, so the two handlers do not loop.
        If sender Is BarraSello0 Then Text4.Text = e.NewValue
        If sender Is BarraSello1 Then Text5.Text = e.NewValue
        If sender Is BarraSello2 Then Text6.Text = e.NewValue
    End Sub

    Private Sub TextSello_TextChanged(sender As Object, e As EventArgs) Handles Text4.TextChanged, Text5.TextChanged, Text6.TextChanged
        Dim barra As HScrollBar = BarraSello0
        If sender Is Text5 Then barra = BarraSello1
        If sender Is Text6 Then barra = BarraSello2
        ' Text below the bar's Minimum, above 100 or not numeric leaves the bar where it is. For
        ' example, "120" is kept in the box but the bar does not move.
        If IsNumeric(sender.Text) AndAlso CInt(sender.Text) >= barra.Minimum AndAlso CInt(sender.Text) <= 100 Then barra.Value = CInt(sender.Text)
    End Sub

    '---------------- Library

    Private Sub Cargar_OrigenMusica()
        Dim rsO As New ADODB.Recordset
        rsO.Open("Select * from OrigenMusica", ConexioN, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockReadOnly)
        OrigenMusica.Items.Clear()
        Do Until rsO.EOF
            ' The list shows the folders in the order the table returns them.
            OrigenMusica.Items.Add(rsO.Fields("Origen").Value.ToString)
            rsO.MoveNext()
        Loop
        rsO.Close()
    End Sub

    ''' <summary>
    ''' Rewrites the OrigenMusica table with the list's folders, which CargarCarpetasraiz reads.
    ''' </summary>
    Private Sub Guardar_OrigenMusica()
        Dim rsO As New ADODB.Recordset
        ' A delete statement leaves the recordset closed, so the same object can be opened again
        ' for the select on the now empty table.
        rsO.Open("Delete * from OrigenMusica", ConexioN, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        rsO.Open("Select * from OrigenMusica", ConexioN, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        ' One row per list item, in list order, so the table always mirrors the list after any add
        ' or remove.
        For Each carpeta As String In OrigenMusica.Items
            rsO.AddNew()
            rsO.Fields("Origen").Value = carpeta
            rsO.Update()
        Next
        rsO.Close()
    End Sub

    Private Sub AgregarOrigen_Click(sender As Object, e As EventArgs) Handles AgregarOrigen.Click
        ' Cancelling the dialog, or accepting it with no folder, adds nothing and leaves the table
        ' as it was.
        If CarpetaDialogo.ShowDialog() = DialogResult.OK And CarpetaDialogo.SelectedPath <> "" Then
            OrigenMusica.Items.Add(CarpetaDialogo.SelectedPath)
            Guardar_OrigenMusica()
        End If
    End Sub

    Private Sub QuitarOrigen_Click(sender As Object, e As EventArgs) Handles QuitarOrigen.Click
        If OrigenMusica.SelectedIndex = -1 Then Exit Sub
        OrigenMusica.Items.RemoveAt(OrigenMusica.SelectedIndex)
        Guardar_OrigenMusica()
    End Sub

    Private Sub BuscarRadio_Click(sender As Object, e As EventArgs) Handles BuscarRadio.Click
        ' The dialog opens on the current radio folder. This folder is saved only by Guardar,
        ' unlike the music origins, which are saved at once.
        CarpetaDialogo.SelectedPath = TextBox13.Text
        If CarpetaDialogo.ShowDialog() = DialogResult.OK Then TextBox13.Text = CarpetaDialogo.SelectedPath
    End Sub

    Private Sub ActualizarCarpetas_Click(sender As Object, e As EventArgs) Handles ActualizarCarpetas.Click
        ' The music origins are already in OrigenMusica, because every add or remove rewrites the
        ' table, so no Guardar click is needed before refreshing.
        BaseDeDatos.CargarCarpetasraiz()
        Call New Tools().contabilizar_canciones()
        Form1.CargarPrimerascarpetas()
    End Sub

    Private Sub ActualizarMusica_Click(sender As Object, e As EventArgs) Handles ActualizarMusica.Click
        BaseDeDatos.Actualizar_Musica()
    End Sub

    Private Sub ActualizarRadio_Click(sender As Object, e As EventArgs) Handles ActualizarRadio.Click
        BaseDeDatos.actualizaradio(False)
    End Sub

    '---------------- Editors

    Private Sub AbrirSellosFijos_Click(sender As Object, e As EventArgs) Handles AbrirSellosFijos.Click
        Form3.Show()
    End Sub

    Private Sub AbrirSellosProgramados_Click(sender As Object, e As EventArgs) Handles AbrirSellosProgramados.Click
        ' The folder menus are rebuilt from the Sellos table before showing, so folders added
        ' since FormSellos last loaded appear in its lists.
        FormSellos.cargar_menu()
        FormSellos.Show()
    End Sub

    Private Sub AbrirMods_Click(sender As Object, e As EventArgs) Handles AbrirMods.Click
        Form8.Show()
    End Sub

    Private Sub AbrirListas_Click(sender As Object, e As EventArgs) Handles AbrirListas.Click
        form_CrearLista.Show()
    End Sub

    Private Sub AbrirTandas_Click(sender As Object, e As EventArgs) Handles AbrirTandas.Click
        Form6.Show()
    End Sub

    Private Sub AbrirInforme_Click(sender As Object, e As EventArgs) Handles AbrirInforme.Click
        InfoEco.Show()
    End Sub
End Class
