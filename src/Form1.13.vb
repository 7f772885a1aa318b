' Runs a two-deck radio playout with BASS and its mixer add-on, and loads song lists into it. A
' 150 ms timer polls the command string TextComandos to fade, pause, resume, stop or crossfade
' between chan(0) and chan(1). TextRpmain names the live deck and VolRpmain holds each deck's
' volume as a 0–100 percent. A second timer plays queued files from listS one at a time through an
' 11-slot ring of Seller channels. Another timer turns the rchan input level into "Hablando" or
' "Esperando" on Label14, and a third reads that text to duck or restore the Mixer volume. ADO
' loaders fill rLista from the Musica and Radio tables, and the Agregar helpers copy rows into
' rrLista and rrrLista with the same column layout.
Imports Un4seen.Bass
Imports Un4seen.Bass.AddOn.Mix
Imports System.Threading
Imports System.IO
Imports Microsoft.VisualBasic.Compatibility.VB6
Partial Friend Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' TimerMix3 reads this label's text: "Reproduciendo" keeps the ducking logic running, and any
    ''' other value fades the mixer out.
    ''' </summary>
    Public WithEvents LabelMix As System.Windows.Forms.Label

    ''' <summary>
    ''' Each command runs over several ticks and ends by writing "Nada", which leaves every branch
    ''' idle. Volumes are kept as percents and divided by 100 before they reach BASS.
    ''' </summary>
    Private Sub TimerComandos_Tick(sender As Object, e As EventArgs) Handles TimerComandos.Tick
        ' Reset on every tick, so the per-tick volume steps below are always paced at 150 ms,
        ' whatever interval the timer started with.
        TimerComandos.Interval = 150
        Dim conteo As Short
        Dim vol As Double
        If TextComandos = "Siguiente" Then
            ' Picks the deck that is not live: TextRpmain "1" gives deck 0, and any other value
            ' gives deck 1.
            If TextRpmain = "1" Then conteo = 0 Else conteo = 1
            ' The 600 ms slide starts only while TxtBajar still holds a start value. From the next
            ' line on, TxtBajar holds the measured volume, so later ticks don't restart the slide;
            ' it finishes in about four ticks.
            If TxtBajar = MasterVol Or TxtBajar = TextBajarMaster Then Bass.BASS_ChannelSlideAttribute(chan(conteo), BASSAttribute.BASS_ATTRIB_VOL, 0, 600)
            Bass.BASS_ChannelGetAttribute(chan(conteo), BASSAttribute.BASS_ATTRIB_VOL, vol)
            TxtBajar = vol * 100
            ' Restoring TxtBajar and the deck volume to MasterVol lets the next "Siguiente" match
            ' the start test above again.
            If TxtBajar <= 0 Then
                Bass.BASS_ChannelStop(chan(conteo))
                TxtBajar = MasterVol
                TextComandos = "Nada"
                VolRpmain(conteo) = MasterVol

            End If
        End If
        If TextComandos = "Pausa" Then
            ' Steps down by a tenth of MasterVol per tick. With MasterVol 80 the deck goes 80, 72,
            ' 64 … 0, which takes about ten ticks, or roughly 1.5 s.
            TxtBajar = VolRpmain(TextRpmain) - (0.1 * MasterVol)
            Bass.BASS_ChannelSetAttribute(chan(TextRpmain), BASSAttribute.BASS_ATTRIB_VOL, TxtBajar / 100)
            VolRpmain(TextRpmain) = TxtBajar
            ' At zero the channel is paused rather than stopped, so its position is kept for
            ' "Pausa2".
            If TxtBajar <= 0 Then
                Bass.BASS_ChannelSetAttribute(chan(TextRpmain), BASSAttribute.BASS_ATTRIB_VOL, 0)
                BassMix.BASS_Mixer_ChannelPause(chan(TextRpmain))
                TxtBajar = "0"
                VolRpmain(TextRpmain) = 0
                TextComandos = "Nada"
            End If
        End If
        ' Resumes the paused deck through the mixer at volume 0. It exits at once, so the later
        ' branches are not tested on this tick.
        If TextComandos = "Pausa2" Then
            VolRpmain(TextRpmain) = 0
            Bass.BASS_ChannelSetAttribute(chan(TextRpmain), BASSAttribute.BASS_ATTRIB_VOL, 0)
            BassMix.BASS_Mixer_ChannelPlay(chan(TextRpmain))
            TextComandos = "Nada"
            Exit Sub
        End If
        If TextComandos = "Parar" Then
            ' Steps of 15% of MasterVol. With 80 the deck goes 80, 68 … 8, then -4, so the strict
            ' < 0 test ends it after seven ticks.
            TxtBajar = VolRpmain(TextRpmain) - (0.15 * MasterVol)
            Bass.BASS_ChannelSetAttribute(chan(TextRpmain), BASSAttribute.BASS_ATTRIB_VOL, TxtBajar / 100)
            VolRpmain(TextRpmain) = TxtBajar
            If TxtBajar < 0 Then
                Bass.BASS_ChannelSetAttribute(chan(TextRpmain), BASSAttribute.BASS_ATTRIB_VOL, 0)
                Bass.BASS_ChannelStop(chan(TextRpmain))
                ' The stream is freed, not only stopped, so this deck must be given a new stream
                ' before it can play again.
                Bass.BASS_StreamFree(chan(TextRpmain))
                Text4 = "Parado"
                TextComandos = "Nada"
                TxtBajar = MasterVol
                ' Both decks go back to MasterVol, so the next fade of either one starts from full
                ' level.
                VolRpmain(0) = MasterVol
                VolRpmain(1) = MasterVol


            End If
        End If
        ' Crossfade: TxtOtroR is the outgoing deck and TxtOtroR2 the incoming one. The outgoing
        ' deck drops 10 points per tick while the incoming song starts at MasterVol.
        If TextComandos = "Play" Then

            ' An empty TxtOtroR means no crossfade is in progress. The decks are chosen once from
            ' TextRpmain and kept until the fade ends.
            If TxtOtroR = "" Then
                If TextRpmain = "0" Then
                    TxtOtroR = 0
                    TxtOtroR2 = 1
                Else
                    TxtOtroR = 1
                    TxtOtroR2 = 0
                End If
            End If
            ' The outgoing deck loses 10 points each tick. From 80 it goes 70, 60 … 0, then -10,
            ' so it is stopped on the ninth tick.
            VolRpmain(TxtOtroR) = VolRpmain(TxtOtroR) - 10
            TxtBajar = VolRpmain(TxtOtroR)
            Bass.BASS_ChannelSetAttribute(chan(TxtOtroR), BASSAttribute.BASS_ATTRIB_VOL, TxtBajar / 100)
            VolRpmain(TxtOtroR) = TxtBajar
            ' The incoming song is loaded once, on the first tick where the outgoing volume is at
            ' or below TextBajarMaster - 10. With TextBajarMaster 80 and the deck at 80, that is
            ' the first tick, at 70.
            Select Case True
                Case TxtBajar <= TextBajarMaster - 10 AndAlso TextRpmain <> TxtOtroR2
                    ' The file in Ultimarola opens as a decode stream, which BASS can play only by
                    ' way of the mixer that AgregarCanal adds it to.
                    chan(TxtOtroR2) = Bass.BASS_StreamCreateFile(Ultimarola, 0, 0, BASSFlag.BASS_STREAM_DECODE)
                    Bass.BASS_ChannelSetAttribute(chan(TxtOtroR2), BASSAttribute.BASS_ATTRIB_VOL, MasterVol / 100)
                    AgregarCanal(chan(TxtOtroR2))
                    ' Moving TextRpmain to the incoming deck makes the guard above false, and it
                    ' makes later commands act on the new song.
                    TextRpmain = TxtOtroR2
                    VolRpmain(TxtOtroR2) = MasterVol

            End Select
            ' Clearing TxtOtroR and TxtOtroR2 makes the next "Play" pick its decks again from
            ' TextRpmain, which by now names the deck that just came in.
            If TxtBajar < 0 Then
                Bass.BASS_ChannelStop(chan(TxtOtroR))
                VolRpmain(0) = MasterVol
                VolRpmain(1) = MasterVol
                TxtBajar = MasterVol
                TxtOtroR = ""
                TxtOtroR2 = ""
                TextComandos = "Nada"

            End If


        End If

    End Sub

    ''' <summary>
    ''' Plays listS as a queue. A new file starts only after the channel in Seller(HM) has stopped,
    ''' so queued items play one after another and never overlap.
    ''' </summary>
    Private Sub TimerListS_Tick(sender As Object, e As EventArgs) Handles TimerListS.Tick
        Dim t As Short
        If Bass.BASS_ChannelIsActive(Seller(HM)) = BASSActive.BASS_ACTIVE_STOPPED And listS.Items.Count > 0 Then

            t = Form2.TarjetaMadre.SelectedIndex

            ' Slot sXF is freed before it is reused, because the ring of 11 slots wraps around
            ' onto old streams.
            Bass.BASS_StreamFree(Seller(sXF))
            Seller(sXF) = Bass.BASS_StreamCreateFile(GetItemString(listS, 0), 0, 0, BASSFlag.BASS_STREAM_DECODE Or BASSFlag.BASS_SAMPLE_FLOAT)
            Bass.BASS_ChannelSetAttribute(Seller(sXF), BASSAttribute.BASS_ATTRIB_VOL, MasterVol / 100)

            ' A handle of 0 means BASS could not open the entry. The "Nada" marker is recognised
            ' only on this path.
            If Seller(sXF) = 0 Then
                If GetItemString(listS, 0) = "Nada" Then
                    listS.Items.RemoveAt(0)
                    ' When nextpr is set, a "Nada" entry triggers Comando_Siguiente once, then the
                    ' flag is cleared.
                    If nextpr Then
                        Comando_Siguiente()
                        nextpr = False
                    End If

                Else
                    ' A file that will not open is reported and dropped, so it cannot block the
                    ' queue.
                    CMsg.PantallaMSG("No se puede reproducir el el archivo de hora", "", "Error archivo de hora")

                    listS.Items.RemoveAt(0)
                End If

            Else

                AgregarCanal(Seller(sXF))

                ' HM is set to the slot that just started, so the next tick waits for this file to
                ' stop.
                HM = sXF

                ' Advances through the slots 0–10 and wraps to 0 after 10.
                sXF = sXF + 1
                If sXF = 11 Then sXF = 0


                listS.Items.RemoveAt(0)


            End If
        End If
    End Sub

    Private Sub TimerMix1_Tick(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Meter for rchan. The high word of BASS_ChannelGetLevel is the right-channel peak, in the
    ''' range 0–32768.
    ''' </summary>
    Private Sub TimerMix2_Tick(sender As Object, e As EventArgs) Handles TimerMix2.Tick
        Dim level As Integer
        level = Utils.HighWord(Bass.BASS_ChannelGetLevel(rchan))
        ' Scales the peak to about 0–10 and rounds it on assignment to Integer. For example, 16384
        ' gives 5.
        level = (((level / 32767) * 10))
        ledMm(level)
        ' A scaled level under 2 (a raw peak below about 4915) counts as silence. TimerMix3 reads
        ' this label to decide whether to duck.
        If level < 2 Then
            Label14.Text = "Esperando"
        Else
            Label14.Text = "Hablando"
        End If
    End Sub

    Private Sub timermix3XX_Timer()

    End Sub

    ''' <summary>
    ''' Ducks the Mixer while Label14 says "Hablando" and raises it again afterwards, using the mode
    ''' chosen in vSellos. TextMus is the target and VolMixer the level last applied.
    ''' </summary>
    Private Sub TimerMix3_Tick(sender As Object, e As EventArgs) Handles TimerMix3.Tick

        ' Nothing happens here unless OR2 is checked.
        If OR2.CheckState = CheckState.Checked Then
            Dim vu As Short = TextVelocidad
            Dim fe As Short = TextLoc
            If LabelMix.Text = "Reproduciendo" Then

                ' Base mode: ramps down by TextVelocidad to a floor of TextBase and back up by
                ' TextVelocidad2 to a cap of MasterVol. For example, from 80 with a step of 5 and
                ' a base of 20, it reaches 20 after 12 ticks.
                If vSellos.OpBase.Checked = True Then

                    If Label14.Text = "Hablando" Then
                        ' In the talking case only the target changes here. The common block after
                        ' the modes applies it to the mixer.
                        TextMus = TextMus - TextVelocidad
                        If TextMus < TextBase.Value Then TextMus = TextBase.Value
                    Else
                        Dim ak As Short
                        ak = TextVelocidad2
                        TextMus = TextMus + ak
                        If TextMus > MasterVol Then TextMus = MasterVol
                        Bass.BASS_ChannelSetAttribute(Mixer, BASSAttribute.BASS_ATTRIB_VOL, TextMus / 100)
                        VolMixer = TextMus
                        If vSellos.OpManual.Checked = False Then
                            Fenderixer(VolMixer)
                        Else

                        End If
                        Application.DoEvents()
                    End If

                End If
                ' Extreme mode: while talking, the volume jumps straight to TextLoc - 10 (at least
                ' 3) instead of ramping. Afterwards it ramps back up like base mode.
                If vSellos.OpExtremo.Checked = True Then

                    If Label14.Text = "Hablando" Then
                        TextMus = TextLoc - 10
                        If TextMus < 2 Then TextMus = 3
                        Application.DoEvents()
                    Else
                        Dim ak As Short
                        ak = TextVelocidad2
                        TextMus = TextMus + ak
                        If TextMus > MasterVol Then TextMus = MasterVol
                    End If
                    Bass.BASS_ChannelSetAttribute(Mixer, BASSAttribute.BASS_ATTRIB_VOL, TextMus / 100)
                    VolMixer = TextMus

                    If vSellos.OpManual.Checked = False Then
                        Fenderixer(VolMixer)
                    Else

                    End If
                    Application.DoEvents()
                End If

                ' Manual mode uses a fixed step of 7 in both directions, with the same floor and
                ' cap. Fenderixer is called only on the way up.
                If vSellos.OpManual.Checked = True Then

                    If Label14.Text = "Hablando" Then

                        TextMus = TextMus - 7
                        If TextMus < TextBase.Value Then TextMus = TextBase.Value
                    Else
                        Dim ak As Short
                        ak = TextVelocidad2
                        TextMus = TextMus + 7
                        If TextMus > MasterVol Then TextMus = MasterVol
                        Application.DoEvents()
                        Bass.BASS_ChannelSetAttribute(Mixer, BASSAttribute.BASS_ATTRIB_VOL, TextMus / 100)
                        VolMixer = TextMus
                        Fenderixer(VolMixer)

                    End If
                End If
                ' Applied on every playing tick, whichever mode ran. This is the step that makes
                ' the talking targets take effect.
                Bass.BASS_ChannelSetAttribute(Mixer, BASSAttribute.BASS_ATTRIB_VOL, TextMus / 100)
                VolMixer = TextMus
                If vSellos.OpManual.Checked = False Then
                    Fenderixer(VolMixer)
                Else

                End If

            Else
                ' When not playing, the mixer fades out by 4 points per tick from the last applied
                ' level.
                TextMus = VolMixer - 4
                Bass.BASS_ChannelSetAttribute(Mixer, BASSAttribute.BASS_ATTRIB_VOL, TextMus / 100)
                VolMixer = TextMus
                If vSellos.OpManual.Checked = False Then
                    Fenderixer(VolMixer)
                End If

                ' Below 1 the mixer is paused and stopped.
                If TextMus < 1 Then

                    TextMus = 0

                    BassMix.BASS_Mixer_ChannelPause(Mixer)
                    Bass.BASS_ChannelStop(Mixer)

                End If

            End If

        End If
        ' Keeps VolMixer from going negative, so the fade-out can't push the next tick's start
        ' below zero.
        If VolMixer <= 0 Then VolMixer = 0

    End Sub

    ''' <summary>
    ''' Appends the songs of one folder from the Musica table to rLista, without clearing it first,
    ''' sorted by artist and then by song.
    ''' </summary>
    Private Sub Carpeta_Carga(ByVal Ncarpetas As String)
        '###################################################################################################Cargar por carpeta
        Dim rsC As ADODB.Recordset
        Dim rs_ As ADODB.Recordset
        Dim v, ultmitem As Short
        rsC = New ADODB.Recordset
        rs_ = New ADODB.Recordset
        rsC = New ADODB.Recordset
        parar = True
        ' Any error jumps to L0, which closes the recordset if it is still open and leaves the
        ' rows already added in place.
        On Error GoTo L0
        ' Single quotes in the folder name are doubled, so the name stays inside the SQL string
        ' literal.
        rsC.Open("SELECT * FROM Musica where Carpeta='" & Replace(Ncarpetas, "'", "''") & "' order by Artista, Cancion", ConexioN, ADODB.CursorTypeEnum.adOpenDynamic,
                    ADODB.LockTypeEnum.adLockOptimistic)
        crrm = 0
        ultmitem = 0
        While Not rsC.EOF


            rLista.Items.Add(rsC.Fields(3).Value)

            ' Taken from Count - 1 because rLista already holds earlier rows, so the new item's
            ' index isn't the row counter.
            ultmitem = rLista.Items.Count - 1

            ' A freshly added item has only its text subitem, so the Insert branches fill columns
            ' 1–4 in order. Each index equals the current count, which keeps the columns aligned.
            If rLista.Items(ultmitem).SubItems.Count > 1 Then
                rLista.Items(ultmitem).SubItems(1).Text = rsC.Fields(4).Value
            Else
                rLista.Items(ultmitem).SubItems.Insert(1, New ListViewItem.ListViewSubItem(Nothing, rsC.Fields(4).Value))
            End If
            If rLista.Items(ultmitem).SubItems.Count > 2 Then
                rLista.Items(ultmitem).SubItems(2).Text = rsC.Fields(5).Value
            Else
                rLista.Items(ultmitem).SubItems.Insert(2, New ListViewItem.ListViewSubItem(Nothing, rsC.Fields(5).Value))
            End If
            If rLista.Items(ultmitem).SubItems.Count > 3 Then
                rLista.Items(ultmitem).SubItems(3).Text = rsC.Fields(2).Value
            Else
                rLista.Items(ultmitem).SubItems.Insert(3, New ListViewItem.ListViewSubItem(Nothing, rsC.Fields(2).Value))
            End If
            If rLista.Items(ultmitem).SubItems.Count > 4 Then
                rLista.Items(ultmitem).SubItems(4).Text = "Música"
            Else
                rLista.Items(ultmitem).SubItems.Insert(4, New ListViewItem.ListViewSubItem(Nothing, "Música"))
            End If



            ultmitem = ultmitem + 1
            rsC.MoveNext()
            v = v + 1
            ' Calls CargarNuevaListaR with crrm 0 after every 25th row, then yields briefly so the
            ' form stays responsive during long loads.
            If v = 25 Then v = 0 : CargarNuevaListaR(crrm) : Application.DoEvents() : Thread.Sleep(10)
            Application.DoEvents()
        End While
        rsC.Close()
L0:
        ' A State of 1 means the recordset is open. It is closed only if the error came before the
        ' normal Close.
        If rsC.State = 1 Then rsC.Close()
    End Sub
    ''' <summary>
    ''' Replaces rLista's contents with the songs of one folder from the Radio table, sorted by
    ''' song. Column 4 holds the folder name instead of "Música".
    ''' </summary>
    Private Sub CarpetaR_Cargar(ByVal CarpetaR As String)
        '###################################################################################################Cargar por carpeta
        Dim rsC As ADODB.Recordset
        Dim rs_ As ADODB.Recordset
        Dim ultmitem As Short
        rsC = New ADODB.Recordset
        rs_ = New ADODB.Recordset
        rsC = New ADODB.Recordset

        rsC.Open("SELECT * FROM Radio where Carpeta='" & Replace(CarpetaR, "'", "''") & "' order by Cancion", ConexioN, ADODB.CursorTypeEnum.adOpenDynamic,
                    ADODB.LockTypeEnum.adLockOptimistic)
        ' Clearing first makes the row counter ultmitem equal each new item's index.
        rLista.Items.Clear()
        ultmitem = 0
        While Not rsC.EOF


            rLista.Items.Add(rsC.Fields(3).Value)

            If rLista.Items(ultmitem).SubItems.Count > 1 Then
                rLista.Items(ultmitem).SubItems(1).Text = rsC.Fields(4).Value
            Else
                rLista.Items(ultmitem).SubItems.Insert(1, New ListViewItem.ListViewSubItem(Nothing, rsC.Fields(4).Value))
            End If
            If rLista.Items(ultmitem).SubItems.Count > 2 Then
                rLista.Items(ultmitem).SubItems(2).Text = rsC.Fields(5).Value
            Else
                rLista.Items(ultmitem).SubItems.Insert(2, New ListViewItem.ListViewSubItem(Nothing, rsC.Fields(5).Value))
            End If
            If rLista.Items(ultmitem).SubItems.Count > 3 Then
                rLista.Items(ultmitem).SubItems(3).Text = rsC.Fields(2).Value

            Else
                rLista.Items(ultmitem).SubItems.Insert(3, New ListViewItem.ListViewSubItem(Nothing, rsC.Fields(2).Value))
            End If
            If rLista.Items(ultmitem).SubItems.Count > 4 Then
                rLista.Items(ultmitem).SubItems(4).Text = CarpetaR
            Else
                rLista.Items(ultmitem).SubItems.Insert(4, New ListViewItem.ListViewSubItem(Nothing, CarpetaR))
            End If

            ultmitem = ultmitem + 1
            rsC.MoveNext()
            Application.DoEvents()
        End While
        rsC.Close()
    End Sub
    ''' <summary>
    ''' Appends a "Publicidad" row to rrLista from the current record of rsCm, so rsCm must be on a
    ''' record and not at EOF.
    ''' </summary>
    Private Sub Agregar_Comercial()
        Dim n As Short
        ' The count before Add is the index of the item Add creates.
        n = rrLista.Items.Count
        rrLista.Items.Add("Publicidad")
        If rrLista.Items(n).SubItems.Count > 1 Then
            rrLista.Items(n).SubItems(1).Text = rsCm.Fields("Spot").Value
        Else
            rrLista.Items(n).SubItems.Insert(1, New ListViewItem.ListViewSubItem(Nothing, rsCm.Fields("Spot").Value))
        End If

        If rrLista.Items(n).SubItems.Count > 2 Then
            rrLista.Items(n).SubItems(2).Text = rsCm.Fields("Duracion").Value
        Else
            rrLista.Items(n).SubItems.Insert(2, New ListViewItem.ListViewSubItem(Nothing, rsCm.Fields("Duracion").Value))
        End If
        If rrLista.Items(n).SubItems.Count > 3 Then
            rrLista.Items(n).SubItems(3).Text = rsCm.Fields("Path").Value
        Else
            rrLista.Items(n).SubItems.Insert(3, New ListViewItem.ListViewSubItem(Nothing, rsCm.Fields("Path").Value))
        End If
        If rrLista.Items(n).SubItems.Count > 4 Then
            rrLista.Items(n).SubItems(4).Text = "Publidad"
        Else
            rrLista.Items(n).SubItems.Insert(4, New ListViewItem.ListViewSubItem(Nothing, "Publidad"))
        End If

    End Sub

    ''' <summary>
    ''' Copies rLista row foc, meaning its text and columns 1–4, to the end of rrLista and marks it
    ''' "Manual" in column 5. The source row needs at least five subitems, as the loaders above
    ''' create.
    ''' </summary>
    Private Sub Agregar_RRLista(ByVal foc As Integer)
        Dim n As Short
        ' Focusing the row makes FocusedItem, which every copy below reads, refer to foc.
        rLista.Items(foc).Focused = True
        n = rrLista.Items.Count
        rrLista.Items.Add(rLista.FocusedItem.Text)
        If rrLista.Items(n).SubItems.Count > 1 Then
            rrLista.Items(n).SubItems(1).Text = rLista.FocusedItem.SubItems(1).Text
        Else
            rrLista.Items(n).SubItems.Insert(1, New ListViewItem.ListViewSubItem(Nothing, rLista.FocusedItem.SubItems(1).Text))
        End If
        If rrLista.Items(n).SubItems.Count > 2 Then
            rrLista.Items(n).SubItems(2).Text = rLista.FocusedItem.SubItems(2).Text
        Else
            rrLista.Items(n).SubItems.Insert(2, New ListViewItem.ListViewSubItem(Nothing, rLista.FocusedItem.SubItems(2).Text))
        End If
        If rrLista.Items(n).SubItems.Count > 3 Then
            rrLista.Items(n).SubItems(3).Text = rLista.FocusedItem.SubItems(3).Text
        Else
            rrLista.Items(n).SubItems.Insert(3, New ListViewItem.ListViewSubItem(Nothing, rLista.FocusedItem.SubItems(3).Text))
        End If
        If rrLista.Items(n).SubItems.Count > 4 Then
            rrLista.Items(n).SubItems(4).Text = rLista.FocusedItem.SubItems(4).Text
        Else
            rrLista.Items(n).SubItems.Insert(4, New ListViewItem.ListViewSubItem(Nothing, rLista.FocusedItem.SubItems(4).Text))
        End If
        If rrLista.Items(n).SubItems.Count > 5 Then
            rrLista.Items(n).SubItems(5).Text = "Manual"
        Else
            rrLista.Items(n).SubItems.Insert(5, New ListViewItem.ListViewSubItem(Nothing, "Manual"))
        End If
        ' Called after each added row so that CargarNuevaListaRp receives the updated rrLista.
        CargarNuevaListaRp(crp)
    End Sub
    ''' <summary>
    ''' Copies the focused row of rrrrlista into rrLista and puts CarpetaR in column 4. A focused
    ''' item must exist, or FocusedItem is Nothing and the first read throws.
    ''' </summary>
    Private Sub Agregar_RadioLista(ByVal CarpetaR As String)
        Dim n As Short
        n = rrLista.Items.Count
        rrLista.Items.Add(rrrrlista.FocusedItem.Text)
        If rrLista.Items(n).SubItems.Count > 1 Then
            rrLista.Items(n).SubItems(1).Text = rrrrlista.FocusedItem.SubItems(1).Text
        Else
            rrLista.Items(n).SubItems.Insert(1, New ListViewItem.ListViewSubItem(Nothing, rrrrlista.FocusedItem.SubItems(1).Text))
        End If
        If rrLista.Items(n).SubItems.Count > 2 Then
            rrLista.Items(n).SubItems(2).Text = rrrrlista.FocusedItem.SubItems(2).Text
        Else
            rrLista.Items(n).SubItems.Insert(2, New ListViewItem.ListViewSubItem(Nothing, rrrrlista.FocusedItem.SubItems(2).Text))
        End If
        If rrLista.Items(n).SubItems.Count > 3 Then
            rrLista.Items(n).SubItems(3).Text = rrrrlista.FocusedItem.SubItems(3).Text
        Else
            rrLista.Items(n).SubItems.Insert(3, New ListViewItem.ListViewSubItem(Nothing, rrrrlista.FocusedItem.SubItems(3).Text))
        End If

        If rrLista.Items(n).SubItems.Count > 4 Then
            rrLista.Items(n).SubItems(4).Text = CarpetaR
        Else
            rrLista.Items(n).SubItems.Insert(4, New ListViewItem.ListViewSubItem(Nothing, CarpetaR))
        End If
        ' Column 5 is the origin, which ReproducirMain reads when the item airs.
        rrLista.Items(n).SubItems.Insert(5, New ListViewItem.ListViewSubItem(Nothing, "Manual"))
    End Sub
    ''' <summary>
    ''' Starts one file right away on the next Seller slot without waiting for the queue. HM is not
    ''' changed, so TimerListS keeps waiting on its own last channel.
    ''' </summary>
    Private Sub Tocar_FX(ByVal URL As String)
        Bass.BASS_StreamFree(Seller(sXF))
        Seller(sXF) = Bass.BASS_StreamCreateFile(URL, 0, 0, BASSFlag.BASS_STREAM_DECODE Or BASSFlag.BASS_SAMPLE_FLOAT)
        Bass.BASS_ChannelSetAttribute(Seller(sXF), BASSAttribute.BASS_ATTRIB_VOL, MasterVol / 100)
        ' On failure sXF doesn't advance, so the same slot is freed and reused next time.
        If Seller(sXF) = 0 Then
            CMsg.PantallaMSG("No se puede reproductir el sello", URL, "error de archivo")
        Else
            AgregarCanal(Seller(sXF))
            sXF = sXF + 1
            If sXF = 11 Then sXF = 0
        End If
    End Sub
    ''' <summary>
    ''' Copies rLista row n, meaning its text and columns 1–3, to the end of rrrLista.
    ''' </summary>
    Private Sub Agregar_RRRLista(ByVal n As Integer)
        Dim r As Short

        r = rrrLista.Items.Count
        rrrLista.Items.Add(rLista.Items(n).Text)
        If rrrLista.Items(r).SubItems.Count > 1 Then
            rrrLista.Items(r).SubItems(1).Text = rLista.Items(n).SubItems(1).Text
        Else

            rrrLista.Items(r).SubItems.Insert(1, New ListViewItem.ListViewSubItem(Nothing, rLista.Items(n).SubItems(1).Text))
        End If

        If rrrLista.Items(r).SubItems.Count > 2 Then
            rrrLista.Items(r).SubItems(2).Text = rLista.Items(n).SubItems(2).Text
        Else
            rrrLista.Items(r).SubItems.Insert(2, New ListViewItem.ListViewSubItem(Nothing, rLista.Items(n).SubItems(2).Text))
        End If
        If rrrLista.Items(r).SubItems.Count > 3 Then
            rrrLista.Items(r).SubItems(3).Text = rLista.Items(n).SubItems(3).Text
        Else
            rrrLista.Items(r).SubItems.Insert(3, New ListViewItem.ListViewSubItem(Nothing, rLista.Items(n).SubItems(3).Text))
        End If
        If rrrLista.Items(r).SubItems.Count > 4 Then
            ' Column 4 is always set to "Música", whatever the source row held in that column.
            rrrLista.Items(r).SubItems(4).Text = "Música"
        Else
            rrrLista.Items(r).SubItems.Insert(4, New ListViewItem.ListViewSubItem(Nothing, "Música"))
        End If
    End Sub
End Class
