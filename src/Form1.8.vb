' Picks, queues and plays the radio items: scheduled blocks drawn from database folders, random
' jingles mixed on top, a text search of the music library, and the timers that move playback from
' one list entry to the next. sTanda_Normal runs when the clock matches a Tandas row and hands
' rows from each listed folder to Agregar_Item. AutoNex watches the position of chan(TextRpmain)
' and calls Siguiente_Cancion near the end of the track; that method plays or handles the head of
' rrLista and drops it through Eliminar1RRlista. The shared recordset Rs is used by sTanda_Normal,
' Cambiar_Cancion and Sellar, which close it before reopening it. The status string Text4
' ("Siguiente", "Reproduciendo", "Parado") is how the timers and Siguiente_Cancion signal each
' other.
Imports System.IO
Imports Un4seen.Bass
Imports Un4seen.Bass.AddOn.Fx
Imports Un4seen.Bass.AddOn.Mix
Imports Un4seen.Bass.Misc
Imports Microsoft.Win32
Imports VB = Microsoft.VisualBasic
Imports tagLib
Imports System.Net.Mail
Imports ADODB
Imports System.Drawing.Imaging
Imports Microsoft.VisualBasic.Compatibility
Imports Midelia.BaseDeDatos
Partial Friend Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills a scheduled block: each folder of the current module adds one row, either in rotation
    ''' (the Es column of Piloto2Carpetas keeps the last index played) or at random when Es is below
    ''' zero.
    ''' </summary>
    Private Sub sTanda_Normal()

        Dim horaA As Short = VB6.Format(TimeOfDay, "hh")
        ' The two formatted strings are converted to numbers when subtracted: at 14:35, "1435" -
        ' "1400" gives 35.
        Dim minutoact As Short = VB6.Format(TimeOfDay, "hhmm") - VB6.Format(TimeOfDay, "hh00")
        rsC = New ADODB.Recordset
        rsH = New ADODB.Recordset
        Dim Monst As Short
        Dim sitandap As Short

        ' Hour and minute must match exactly, so a call at any minute without a Tandas row does
        ' nothing.
        rsH.Open("Select * from Tandas where Hora='" & horaA & "' and Minutos='" & minutoact & "'", conexion, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockOptimistic)
        If Not rsH.EOF Then
            Cambiar_Mod()
            If rsC.State = 1 Then rsC.Close()
            rsC.Open("Select * from Piloto2Carpetas where Modulo='" & Mods & "'", conexion, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockOptimistic)
            If Not rsC.EOF Then
                rsC.MoveFirst()
                Monst = 0
                Do While Not rsC.EOF
                    Monst = Monst + 1
                    rsC.MoveNext()
                Loop
                ' Folders are visited from the last row back to the first, ending when
                ' MovePrevious reaches BOF.
                rsC.MoveLast()
                Do While Not rsC.BOF
                    Cambiar_Carpeta()
                    If Rs.State = 1 Then Rs.Close()
                    sitandap = 0

                    ' The table to read is named by the folder's Tipo column.
                    Rs.Open("Select * from " & rsC("Tipo").Value & " where carpeta='" & carpetaS & "'", BaseDeDatos.conexion, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockOptimistic)
                    If Not Rs.EOF Then
                        Rs.MoveFirst()
                        Do While Not Rs.EOF
                            sitandap = sitandap + 1
                            Rs.MoveNext()
                        Loop
                        Dim randitar As Short
                        ' Rotation example with 5 rows: Es = 2 moves 3 rows from the first and
                        ' plays the fourth, then stores 3; Es = 4 moves past the end, so the first
                        ' row plays and Es becomes 0.
                        If rsC("Es").Value > -1 Then
                            Rs.MoveFirst()
                            randitar = rsC("Es").Value + 1

                            Rs.Move(randitar)
                            If Not Rs.EOF Then
                                Agregar_Item()

                                rsC("Es").Value += 1
                                rsC.Update()
                                ' Exit Sub ends the whole procedure, so later folders and the
                                ' Prioridad check are skipped once a rotating folder has added its
                                ' item.
                                Exit Sub
                            Else
                                Rs.MoveFirst()
                                If Not Rs.EOF Then
                                    Agregar_Item()

                                    rsC("Es").Value = "0"
                                    rsC.Update()
                                    Exit Sub
                                End If
                                Exit Sub
                            End If

                        Else

                            ' Int(Rnd() * n) gives a value from 0 to n - 1; with 5 rows it gives 0
                            ' to 4, the moves that reach each row.
                            randitar = Int(Rnd() * sitandap)

                            Rs.MoveFirst()
                            Rs.Move(randitar)
                            ' The random branch goes on to the next folder, so each random folder
                            ' adds one row.
                            Agregar_Item()
                        End If
                    End If
                    Rs.Close()
                    rsC.MovePrevious()
                Loop
                ' Reached only when no folder took the rotation branch.
                If rsH("Prioridad").Value = 0 Then Comando_Siguiente()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Copies the current row's path into cancionS with each single quote doubled for use inside an
    ''' SQL literal, e.g. D'Angelo.mp3 becomes D''Angelo.mp3; at EOF cancionS is left unchanged.
    ''' </summary>
    Private Sub Cambiar_Cancion()
        If Rs.EOF = False Then
            CancionI = InStr(Rs.Fields("path").Value, "'")
            If CancionI = 0 Then
                cancionS = Rs.Fields("path").Value
            Else
                cancionS = Replace(Rs.Fields("path").Value, "'", "''")
            End If
        End If
    End Sub


    ''' <summary>
    ''' In automatic mode, clears music and ambience entries from the queue once; later calls do
    ''' nothing while ModoCm stays "Ya".
    ''' </summary>
    Private Sub Reiniciar_rrLista()
        If Modo = "Automático" Then
            If ModoCm = "Ya" Then
            Else
                Dim n As Short
                ' Runs backwards so RemoveAt does not shift entries still to be checked, and stops
                ' at index 1 so the head entry is kept.
                For n = rrLista.Items.Count - 1 To 1 Step -1
                    If rrLista.Items(n).SubItems(4).Text = "Música" Or rrLista.Items(n).SubItems(4).Text = "Música" Or rrLista.Items(n).SubItems(4).Text = "Ambientes" Then
                        rrLista.Items.RemoveAt(n)
                    End If

                Next

                ModoCm = "Ya"

            End If
        Else
        End If
    End Sub

    Private Sub CArgar_Labels()
        ' Needs at least one entry in rrLista; on an empty list Item(0) throws.
        cancion2.Text = rrLista.Items.Item(0).Text
        Artista2.Text = rrLista.Items.Item(0).SubItems(1).Text
        Dim CH As Short
        CH = transmiendo
    End Sub


    ''' <summary>
    ''' Adds a source to the mixer, keeping the result in ok(TextRpmain), and starts the mixer when
    ''' it does not report playing (1).
    ''' </summary>
    Private Sub AgregarChannel(ByVal Canal As Integer)
        ok(TextRpmain) = BassMix.BASS_Mixer_StreamAddChannel(Mezclador, Canal, BASSFlag.BASS_MIXER_BUFFER)
        If BassMix.BASS_Mixer_ChannelIsActive(Mezclador) <> 1 Then
            Bass.BASS_ChannelPlay(Mezclador, 0)
        End If
    End Sub
    Private Sub AgregarCanal(ByVal canal As Integer)
        okchanel = BassMix.BASS_Mixer_StreamAddChannel(Mezclador, canal, BASSFlag.BASS_MIXER_BUFFER)
        If BassMix.BASS_Mixer_ChannelIsActive(Mezclador) <> 1 Then
            Bass.BASS_ChannelPlay(Mezclador, 0)
        End If
    End Sub

    ''' <summary>
    ''' Plays one jingle chosen at random from the Sellos rows of SelloCarpeta, mixed through one of
    ''' 11 rotating stream slots.
    ''' </summary>
    Private Sub Sellar()

        If Rs.State = 1 Then Rs.Close()
        Rs.Open("Select * from Sellos where carpeta='" & SelloCarpeta & "'", conexion, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockOptimistic)
        Dim nsell As Short
        Dim SP As String
        If Not Rs.EOF Then
            Rs.MoveFirst()
            Do While Not Rs.EOF
                nsell = nsell + 1
                Rs.MoveNext()
            Loop

            If nsell > 0 Then
                ' Rnd() is below 1, so with 3 rows the index is 0, 1 or 2.
                Dim nSellorandom As Short = Int(Rnd() * nsell + 0)
                Rs.MoveFirst()
                Rs.Move(nSellorandom)
                If Not Rs.EOF Then
                    SP = Rs.Fields("Path").Value
                End If

            End If

        End If
        Rs.Close()
        ' Freeing the slot's previous stream first means up to 11 jingles can overlap; a twelfth
        ' reuses slot 0.
        Bass.BASS_StreamFree(Seller(sXF))
        ' The mixer can only take decoding streams, hence BASS_STREAM_DECODE; if no row was found
        ' SP is Nothing and creation fails.
        Seller(sXF) = Bass.BASS_StreamCreateFile(SP, 0, 0, BASSFlag.BASS_STREAM_DECODE Or BASSFlag.BASS_SAMPLE_FLOAT)
        ' MasterVol is a percentage: 80 gives a volume of 0.8.
        Bass.BASS_ChannelSetAttribute(Seller(sXF), BASSAttribute.BASS_ATTRIB_VOL, MasterVol / 100)
        ' On failure the slot index is not advanced, so the same slot is tried next time.
        If Seller(sXF) = 0 Then
            CMsg.PantallaMSG("No se puede reproductir el sello", SP, "error de archivo")
            Exit Sub
        End If
        AgregarCanal(Seller(sXF))

        sXF += 1
        If sXF = 11 Then sXF = 0

    End Sub

    ''' <summary>
    ''' Advances the queue: handles the head entry of rrLista by its type column and removes it;
    ''' timerof ends up in TimerOff. It does nothing while listS has items.
    ''' </summary>
    Private Sub Siguiente_Cancion(timerof As Integer)
        If listS.Items.Count > 0 Then
        Else
            If CancionSiguiente = "Fondo" Then

            End If
            If rrLista.Items.Item(0).SubItems(4).Text = "Hora" Then
            Else
                ' Alternates TextRpmain between 0 and 1, the index used for chan() and ok() in
                ' this file.
                TextRpmain = If(TextRpmain = 1, 0, 1)

                nextpr = False
            End If
            ' Time announcements are handled and removed at once, then the next entry is started
            ' with 600 if any remain.
            If rrLista.Items.Item(0).SubItems(4).Text = "Hora" Then
                Dar_Hora()
                Eliminar1RRlista()
                If rrLista.Items.Count > 0 Then
                    Siguiente_Cancion(600)
                    Exit Sub
                Else

                End If
            Else

                ' A "Fondo" item is left to its own branch below, the background track.
                If rrLista.Items.Item(0).SubItems(4).Text <> "Música" And rrLista.Items.Item(0).SubItems(4).Text <> "Musica" And rrLista.Items.Item(0).SubItems(4).Text <> "Fondo" Then
                    If rrLista.Items.Item(0).SubItems(4).Text = "Publicidad" Then
                        CancionActual = "Publicidad"
                    ElseIf rrLista.Items.Item(0).SubItems(4).Text = "TopM" Then
                        CancionActual = "TopM"
                    Else
                        CancionActual = "Radio"
                    End If
                    TimerOff = timerof
                    CArgar_Labels()
                    ReproducirMain()
                    Eliminar1RRlista()

                    Text4 = "Siguiente"

                ElseIf rrLista.Items.Item(0).SubItems(4).Text = "Fondo" Then
                    If rrrLista.Items.Count > 0 Then


                        ' A background track replaces whatever stream Mixer held; if the file
                        ' cannot be opened the method returns and the entry stays queued.
                        Bass.BASS_StreamFree(Mixer)
                        Mixer = Bass.BASS_StreamCreateFile(rrLista.Items.Item(0).SubItems(3).Text, 0, 0, BASSFlag.BASS_DEFAULT)
                        If Mixer = 0 Then
                            Exit Sub
                        End If

                        Bass.BASS_ChannelPlay(Mixer, False) ' Reproducir
                        Text4 = "Parado"
                        TimerOff = timerof
                        LabelMix.Text = "Reproduciendo"
                        TimerNextMix.Enabled = True
                        Command25.Visible = True
                        Command22.Visible = False

                    End If
                    Eliminar1RRlista()
                    If crp + 1 > rrLista.Items.Count - 1 Then
                        crp -= 5
                    End If
                    BarraRP(crp)
                    CargarNuevaListaRp(crp)
                Else
                    TimerOff = timerof
                    CArgar_Labels()
                    ReproducirMain()
                    Eliminar1RRlista()

                    Text4 = "Siguiente"
                    CancionActual = "Música"
                End If


                ' Only reached for entries other than "Hora".
                Cargartags()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Drops the head entry and repositions crp: with 6 entries left the last index is 5, so crp =
    ''' 5 becomes 0 while crp = 4 is kept.
    ''' </summary>
    Public Sub Eliminar1RRlista()

        rrLista.Items.RemoveAt(0)

        If crp + 1 > rrLista.Items.Count - 1 Then
            crp -= 5
        End If
        BarraRP(crp)
        CargarNuevaListaRp(crp)
    End Sub
    ''' <summary>
    ''' Cover of a list slot: for music, the first picture embedded in the file (read with TagLib) or
    ''' the default album image; for other items, the logo of their type (TipoCancion), or the album
    ''' image when the type has none.
    ''' </summary>
    Private Function SacarPortada(ByVal ruta As String, ByVal tipo As String) As System.Drawing.Image
        If tipo = "Música" Or tipo = "Musica" Or tipo = "TopM" Then
            If My.Computer.FileSystem.FileExists(ruta) Then
                Try
                    Using archivo As TagLib.File = TagLib.File.Create(ruta)
                        If archivo.Tag.Pictures.Length > 0 Then
                            ' The MemoryStream is not disposed because GDI+ needs the stream open
                            ' for as long as the image is used.
                            Return System.Drawing.Image.FromStream(New MemoryStream(archivo.Tag.Pictures(0).Data.Data))
                        End If
                    End Using
                Catch ex As Exception
                    ' A file TagLib cannot read has no cover.
                End Try
            End If
            Return My.Resources.album
        End If
        ' TipoCancion leaves TipoLogo as it was for a type it does not know; the value is kept for
        ' its other callers.
        Dim anterior As Bitmap = TipoLogo
        ' Clearing it first lets an unknown type leave Nothing, which falls back to the album
        ' image.
        TipoLogo = Nothing
        TipoCancion(tipo)
        Dim logo As System.Drawing.Image = TipoLogo
        TipoLogo = anterior
        If logo Is Nothing Then Return My.Resources.album
        Return logo
    End Function
    ''' <summary>
    ''' Upper case without accents, so that the search finds "canción" when "CANCION" is typed.
    ''' </summary>
    Private Function Convertir_Mayus_SinAcentento(ByVal texto As String) As String
        ' Upper-casing first means only capital accented letters need replacing; Ñ is kept as it
        ' is.
        texto = UCase(texto)
        texto = Replace(texto, "Á", "A")
        texto = Replace(texto, "É", "E")
        texto = Replace(texto, "Í", "I")
        texto = Replace(texto, "Ó", "O")
        texto = Replace(texto, "Ú", "U")
        texto = Replace(texto, "Ü", "U")
        texto = Replace(texto, "À", "A")
        texto = Replace(texto, "È", "E")
        texto = Replace(texto, "Ì", "I")
        texto = Replace(texto, "Ò", "O")
        texto = Replace(texto, "Ù", "U")
        Return texto
    End Function
    ''' <summary>
    ''' Lists in rLista every row of Musica (tipocarp True) or Radio whose columns 3 and 4 contain
    ''' all the words typed in Text6, ignoring case and accents.
    ''' </summary>
    Private Sub Buscar_Musica2()
        ' Errors are skipped statement by statement, e.g. MoveFirst on an empty table.
        On Error Resume Next
        Dim rsBusca, rss As ADODB.Recordset
        rsBusca = New ADODB.Recordset
        rss = New ADODB.Recordset
        Dim n, n2, i As Short
        Dim palabras() As String

        If Text6.Text = "" Or Text6.Text = "Buscar..." Then Exit Sub
        rsBusca = New ADODB.Recordset
        If tipocarp = True Then
            rsBusca.Open("SELECT * FROM Musica", conexion, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        Else
            rsBusca.Open("SELECT * FROM Radio", conexion, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        End If
        rsBusca.MoveFirst()

        ' Counts the rows into i; the search loop then runs i + 1 times and its last pass finds
        ' EOF and does nothing.
        Do While Not rsBusca.EOF
            rsBusca.MoveNext()
            i = i + 1
        Loop

        rsBusca.MoveFirst()

        Dim Word As String = Convertir_Mayus_SinAcentento(Text6.Text)
        palabras = Split(Word, " ")

        Dim xx As String
        Dim n3, rSII As Short
        rLista.Items.Clear()

        For n = 0 To i


            n2 = 0
            If Not rsBusca.EOF Then

                xx = Convertir_Mayus_SinAcentento(rsBusca.Fields(3).Value & " " & rsBusca.Fields(4).Value)

                For n3 = LBound(palabras) To UBound(palabras)
                    If InStr(1, xx, palabras(n3), vbTextCompare) <> 0 Then
                        ' Each match removes only the first occurrence, so "AMOR AMOR" needs the
                        ' word twice; an empty word from a double space always counts, since InStr
                        ' returns the start position for an empty search string.
                        xx = Replace(xx, palabras(n3), "", 1, 1, vbTextCompare)
                        n2 += 1
                    End If

                Next n3

                ' A row matches when every word was found: two words need n2 = 2.
                If (UBound(palabras)) + 1 = n2 Then

                    ' A new item holds only its text, so the Insert branches fill columns 1 to 4;
                    ' rSII is the index of the item just added.
                    rLista.Items.Add(rsBusca.Fields(3).Value)


                    If rLista.Items(rSII).SubItems.Count > 1 Then
                        rLista.Items(rSII).SubItems(1).Text = rsBusca.Fields(4).Value
                    Else
                        rLista.Items(rSII).SubItems.Insert(1, New ListViewItem.ListViewSubItem(Nothing, rsBusca.Fields(4).Value))

                    End If
                    If rLista.Items(rSII).SubItems.Count > 2 Then
                        rLista.Items(rSII).SubItems(2).Text = rsBusca.Fields(5).Value
                    Else
                        rLista.Items(rSII).SubItems.Insert(2, New ListViewItem.ListViewSubItem(Nothing, rsBusca.Fields(5).Value))

                    End If
                    If rLista.Items(rSII).SubItems.Count > 3 Then
                        rLista.Items(rSII).SubItems(3).Text = rsBusca.Fields(2).Value
                    Else
                        rLista.Items(rSII).SubItems.Insert(3, New ListViewItem.ListViewSubItem(Nothing, rsBusca.Fields(2).Value))

                    End If

                    If tipocarp = True Then
                        If rLista.Items(rSII).SubItems.Count > 4 Then
                            rLista.Items(rSII).SubItems(4).Text = "Música"

                        Else
                            rLista.Items(rSII).SubItems.Insert(4, New ListViewItem.ListViewSubItem(Nothing, "Música"))

                        End If
                        rSII += 1
                    Else
                        If rLista.Items(rSII).SubItems.Count > 4 Then
                            rLista.Items(rSII).SubItems(4).Text = rsBusca.Fields("Carpeta").Value

                        Else
                            rLista.Items(rSII).SubItems.Insert(4, New ListViewItem.ListViewSubItem(Nothing, rsBusca.Fields("Carpeta").Value))

                        End If
                        rSII += 1
                    End If
                End If
                rsBusca.MoveNext()
            End If
        Next
        If rsBusca.State = 1 Then
            rsBusca.Close()
        End If
    End Sub

    ''' <summary>
    ''' When neither option is checked the previous speeds stay.
    ''' </summary>
    Private Sub Velocidades()
        If vSellos.OpVelocidad2.Checked = True Then
            TextVelocidad = 16
            TextVelocidad2 = 8

        End If
        If vSellos.OpVelocidad3.Checked = True Then
            TextVelocidad = 12
            TextVelocidad2 = 3
        End If
    End Sub


    ''' <summary>
    ''' Starts playback once the queue has entries, then switches itself off.
    ''' </summary>
    Private Sub activ2_Tick(eventSender As System.Object, eventArgs As System.EventArgs) Handles activ2.Tick
        If rrLista.Items.Count > 0 Then
            Text4 = "Reproduciendo"
            TextComandos = "Siguiente"
            Siguiente_Cancion(600)
            activ2.Enabled = False
        End If


    End Sub

    Private Sub ActivadorC_Tick(eventSender As System.Object, eventArgs As System.EventArgs)

    End Sub
    ''' <summary>
    ''' While the status says playing, the queue is empty and the main channel is stopped (0),
    ''' counts ticks in a and opens Form11 when the count reaches Form2.Text3.
    ''' </summary>
    Private Sub ActivadorTimers_Tick(eventSender As System.Object, eventArgs As System.EventArgs) Handles ActivadorTimers.Tick
        If Text4 = "Reproduciendo" And rrLista.Items.Count = 0 Then

            If Bass.BASS_ChannelIsActive(chan(TextRpmain)) = 0 Then
                a += 1

                CMsg.PantallaMSG("El sistema entrará en modo automático en: " & Form2.Text3.Value - a, " ", "Modo automático en camino")
                ' With Text3 = 5 the message counts 4, 3, 2, 1, 0 and Form11 opens on the fifth
                ' tick; a is reset only here, so ticks from separate silences add up.
                If a > Convert.ToInt32(Form2.Text3.Value) - 1 Then
                    Form11.Show()

                    ' The twip round trip leaves pixel values unchanged: Form11 is placed at this
                    ' form's width and height minus its own.
                    Form11.Left = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(Me.Width) - VB6.PixelsToTwipsX(Form11.Width))
                    Form11.Top = VB6.TwipsToPixelsY(VB6.PixelsToTwipsY(Me.Height) - VB6.PixelsToTwipsY(Form11.Height))
                    Form11.AvtivadorA.Enabled = True

                    a = 0
                    ActivadorTimers.Enabled = False

                End If
            End If
        End If

    End Sub

    Private Sub Arista1_Click()


    End Sub

    ''' <summary>
    ''' Each tick checks whether the main channel is close enough to its end to start the next entry
    ''' early.
    ''' </summary>
    Private Sub AutoNex_Tick(eventSender As System.Object, eventArgs As System.EventArgs) Handles AutoNex.Tick
        Dim length, Lenght_Sec, pos_sec As Integer
        Dim pos As Long
        Dim LEs As Short

        ' Byte length and position are turned into whole seconds by assigning to Integer.
        length = Bass.BASS_ChannelGetLength(chan(TextRpmain), BASSMode.BASS_POS_BYTES) ' Obtienes el Largo en bytes
        Lenght_Sec = Bass.BASS_ChannelBytes2Seconds(chan(TextRpmain), length)  ' Bytes a segundos
        pos = Bass.BASS_ChannelGetPosition(chan(TextRpmain), BASSMode.BASS_POS_BYTES) ' Obtiene la posición en bytes
        pos_sec = Bass.BASS_ChannelBytes2Seconds(chan(TextRpmain), pos) ' Bytes a segundos

        LEs = VB6.Format(TimeOfDay, "hhmm") - VB6.Format(TimeOfDay, "hh00")

        ' The tick right after a change only sets the status back to playing, so the new track is
        ' not checked before it starts.
        If Text4 = "Siguiente" Then
            Text4 = "Reproduciendo"
            Exit Sub
        End If


        If rrLista.Items.Count > 0 Then

            If rrLista.Items.Item(0).SubItems(4).Text = "Publicidad" Then
                CancionSiguiente = "Publicidad"


            ElseIf rrLista.Items.Item(0).SubItems(4).Text = "Música" Or rrLista.Items.Item(0).SubItems(4).Text = "Musica" Then
                CancionSiguiente = "Música"

            ElseIf rrLista.Items.Item(0).SubItems(4).Text = "Fondo" Then
                CancionSiguiente = "Fondo"

            ElseIf rrLista.Items.Item(0).SubItems(4).Text = "TopM" Then
                CancionSiguiente = "TopM"
            Else
                CancionSiguiente = "Radio"
            End If

            Dim ActualAuto As Short

            ActualAuto = pos_sec

            Dim TimerActuall As Short
            ' And binds tighter than Or, so only "TopM" is paired with the next type; the later
            ' Radio and Publicidad checks override this value.
            If CancionActual = "Música" Or CancionActual = "Musica" Or CancionActual = "Fondo" Or CancionActual = "TopM" And CancionSiguiente = "Musica" Or CancionSiguiente = "Música" Or CancionSiguiente = "Fondo" Or CancionSiguiente = "TopM" Then

                ' The lead time is read from text; a non-numeric value raises a conversion error.
                TimerActuall = Form2.TCorte.Text

            End If
            If CancionActual = "Radio" Or CancionSiguiente = "Radio" Then

                TimerActuall = Form2.TCorte2.Text

            End If
            If CancionActual = "Publicidad" Or CancionSiguiente = "Publicidad" Then

                TimerActuall = Form2.TCorte2.Text

            End If
            Dim length2 As Short
            length2 = Lenght_Sec

            ' Example: a 200-second track with a lead of 5 seconds moves on at position 195,
            ' passing 5000 to Siguiente_Cancion.
            If Bass.BASS_ChannelIsActive(chan(TextRpmain)) = 0 Or ActualAuto + TimerActuall >= length2 Then
                If Text4 = "Reproduciendo" Then
                    Siguiente_Cancion(TimerActuall * 1000)
                End If
            End If
        Else
        End If


    End Sub

    Private Sub bajar_Click()
        TimerMix3.Enabled = True
        Label14.Text = "Hablando"
    End Sub

End Class
