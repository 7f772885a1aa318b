' Drives the main playout window's deck seek bar, its talk/wait toggle, the shutdown path, track
' loading and play logging, and the announcer console. Both deck loaders take their track from row
' 0 of rrLista. The file path in column 3 is opened as a decoding stream in chan(TextRpmain),
' given the other deck's volume, added to the Mezclador mixer stream and then logged to TopMusic
' and ActivityLog. The console plays rrrLista items one after another through Mixer, stepped by
' TimerNextMix with the index ac, while ContadorA refreshes the time labels and sliders of Monitor
' and Mixer. The MUd flag is shared: Barra2's mouse down sets it, its mouse up clears it, and
' while it is set ContadorA leaves the monitor and console knobs in place.
Imports System.Management
Imports WebKitBrowser
Imports Un4seen.Bass.Utils
Imports Un4seen.Bass
Imports Un4seen.Bass.Bass
Imports Un4seen.Bass.AddOn.Aac
Imports Un4seen.Bass.AddOn.Aac.BassAac
Imports Un4seen.Bass.AddOn.Mix
Imports Un4seen.Bass.AddOn.Mix.BassMix
Imports System.Threading
Imports System.IO

Imports ADODB
Imports Rs = ADODB.Recordset
Imports MideliaDataBase.BaseDeDatos
Imports MideliaDataBase
Imports System.Drawing.Drawing2D

Imports System.Data.Odbc
Imports System.Drawing.Printing
Imports System.Drawing.Icon
Imports Microsoft.Reporting.WinForms
Imports Microsoft.VisualBasic.Compatibility.VB6
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Imports System.Net.Mail

Partial Class Form1
	Inherits System.Windows.Forms.Form
    Private Sub Barra_Scroll(ByVal newScrollValue As Integer)
        ' Takes whole seconds, turns them into a byte offset of the deck in use and seeks through
        ' the mixer call, so the source's position inside Mezclador moves and the deck plays on
        ' from there.
        BASS_Mixer_ChannelSetPosition(chan(TextRpmain), BASS_ChannelSeconds2Bytes(chan(TextRpmain), newScrollValue), BASSMode.BASS_POS_BYTES)
    End Sub

    Private Sub Barra2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Barra2.Click

    End Sub

    Private Sub Barra2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Barra2.MouseDown
        ' While MUd is set, Timer7 leaves the knob to the mouse.
        MUd = True
    End Sub

    Private Sub Barra2_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Barra2.MouseMove
        If MUd = True Then
            ' A length of 0, or -1 when BASS fails, means there is nothing to seek in; the knob
            ' then does not follow the mouse at all.
            If BASS_ChannelGetLength(chan(TextRpmain), BASSMode.BASS_POS_BYTES) <= 0 Then Exit Sub
            ' The knob stays on the track Timer7 moves it on: from Barra1.Left, 76% of the form
            ' width plus 2% of that.
            Dim pista As Double = (Me.Width * 76) / 100 * 1.02
            ' e.X is measured from the knob's own left edge, so adding Barra2.Left gives the
            ' pointer in form coordinates. With Barra1.Left at 20 and a form 1000 wide, pista is
            ' 775.2 and the knob is held between 20 and about 795.
            Dim nuevo As Integer = Barra2.Left + e.X
            If nuevo < Barra1.Left Then nuevo = Barra1.Left
            If nuevo > Barra1.Left + pista Then nuevo = Barra1.Left + pista
            Barra2.Left = nuevo
            ' The filled bar ends at the middle of the knob. For example, a knob at 120 with
            ' Barra1.Left at 20 and a knob width of 10 gives 100 + 5 = 105.
            Barra1.Width = (Barra2.Left - Barra1.Left) + (Barra2.Width * 50) / 100
        End If
    End Sub

    Private Sub Barra2_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Barra2.MouseUp
        If MUd = True Then
            ' The deck seeks once, on release, to the second under the knob, at Timer7's pixels
            ' per second.
            Dim total As Integer = BASS_ChannelBytes2Seconds(chan(TextRpmain), BASS_ChannelGetLength(chan(TextRpmain), BASSMode.BASS_POS_BYTES))
            ' total is in whole seconds and is 0 when the deck has no length, in which case no
            ' seek is made.
            If total > 0 Then
                ' For example, a form 1000 wide and a 200 second track give 775.2 / 200 = 3.876
                ' pixels per second. A knob 387 pixels right of Barra1.Left then seeks to 387 /
                ' 3.876 = 99.8, which becomes 100 seconds when passed as an Integer.
                Dim guard As Double = ((Me.Width * 76) / 100 * 1.02) / total
                Barra_Scroll((Barra2.Left - Barra1.Left) / guard)
            End If
        End If
        ' MUd is cleared on every release, even one without a drag, so the ContadorA knobs resume
        ' moving.
        MUd = False
    End Sub
    ''' <summary>
    ''' Btbajar and BtSubir swap visibility so only one shows at a time. The pair either sets VolT
    ''' to Fondo with the label Hablando, or sets it back to Nada with Esperando.
    ''' </summary>
    Private Sub Btbajar_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Btbajar.Click
        Label14.Text = "Hablando"
        BtSubir.Visible = True
        Btbajar.Visible = False
        VolT = "Fondo"
    End Sub
    Private Sub BtSubir_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BtSubir.Click
        VolT = "Nada"
        Label14.Text = "Esperando"

        BtSubir.Visible = False
        Btbajar.Visible = True
    End Sub
    ''' <summary>
    ''' Minimizes only this form.
    ''' </summary>
    Private Sub Minimizar_Todas()
        WindowState = FormWindowState.Minimized

    End Sub
    Private Sub Command10_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command10.Click

        Minimizar_Todas()
    End Sub
    ''' <summary>
    ''' Disables the list, command and talk controls. Command13 re-enables exactly the same set, so
    ''' a control added to one list belongs in the other too.
    ''' </summary>
    Private Sub Command11_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        rrLista.Enabled = False
        rLista.Enabled = False
        rrrrlista.Enabled = False
        Command8.Enabled = False
        Command9.Enabled = False
        Command15.Enabled = False
        Command1.Enabled = False
        Command34.Enabled = False
        Command35.Enabled = False
        Command28.Enabled = False
        Command31.Enabled = False
        Command32.Enabled = False
        Command33.Enabled = False
        rrrLista.Enabled = False
        Command22.Enabled = False
        Command25.Enabled = False
        Btbajar.Enabled = False
        BtSubir.Enabled = False

    End Sub
    Private Sub Command12_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command12.Click
        vSellos.Show()
    End Sub
    Private Sub Command13_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        rrLista.Enabled = True
        rLista.Enabled = True
        rrrrlista.Enabled = True
        Command8.Enabled = True
        Command9.Enabled = True

        Command15.Enabled = True
        Command1.Enabled = True
        Command34.Enabled = True
        Command35.Enabled = True
        Command28.Enabled = True
        Command31.Enabled = True
        Command32.Enabled = True
        Command33.Enabled = True
        rrrLista.Enabled = True
        Command22.Enabled = True
        Command25.Enabled = True
        Btbajar.Enabled = True
        BtSubir.Enabled = True

    End Sub

    ''' <summary>
    ''' The form is shown first, then its AvtivadorA is switched on.
    ''' </summary>
    Private Sub Command15_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command15.Click

        Form11.Show()
        Form11.AvtivadorA.Enabled = True
    End Sub
    Private Sub carp3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)


    End Sub
    Private Sub carp4_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)

    End Sub

    Private Sub carp5_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)

    End Sub

    Private Sub carp6_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)

    End Sub

    Private Sub carp7_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)

    End Sub

    Private Sub carp8_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)

    End Sub
    Private Sub carp9_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)

    End Sub





    Private Sub Command18_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)

    End Sub
    Private Sub Command19_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command19.Click

        ' Any runtime error from here on jumps to Snotaza1, so the process still ends even if
        ' saving the volume or freeing BASS fails.
        On Error GoTo Snotaza1
        Form2.Hide()

        Dim K As Short
        ' Only a Yes answer continues. Any other answer reaches the end of the method and the
        ' program keeps running, with Form2 already hidden.
        K = MsgBox("Esta acción cerrará el sistema de Midelia Radio. ¿Desea continuar??", vbQuestion + vbYesNo, "Midelia Radio")
        If K = vbYes Then


            Dim rs As New Rs

            ' Updates the configuration row keyed volmaster with the current MasterVol. If that
            ' row is missing, writing Config raises an error and control goes to Snotaza1.
            rs.Open("Select * from Tbconfiguraciones where campos='volmaster'", BaseDeDatos.ConexioN, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            rs!Config = MasterVol
            rs.Update()
            rs.Close()
            ' The shared connection is closed here, after the last database write of the shutdown.
            ConexioN.Close()


            ' BASS_SetDevice changes which output device the following calls on this thread apply
            ' to, and outdev(1) is the one current when BASS_Free runs.
            BASS_SetDevice(outdev(0))

            BASS_SetDevice(outdev(1))


            'Cerrar Bass
            BASS_ChannelStop(rchan)
            ' The recording channel rchan is stopped before the recording device is freed, and
            ' only then is the output side freed.
            BASS_RecordFree()
            BASS_Free()
            TimerMix2.Enabled = False
' End stops the process at once, without raising the form closing events. The form is disposed
' first, so the finalizers that End runs do not lay it out again after its fonts are gone.
Snotaza1:
            Me.Dispose()
            End

        End If
Snotaza2:

    End Sub

    ''' <summary>
    ''' Lets PReproductor.reproductir open row 0's file into the deck in use. When it returns False,
    ''' only a message is shown; unlike ReproducirMain, this method does not switch TextRpmain back.
    ''' </summary>
    Private Sub ReproducirMainmodificando()
        If PReproductor.reproductir(rrLista.Items.Item(0).SubItems(3).Text, chan(TextRpmain)) = False Then
            CMsg.PantallaMSG("No se puede reproducir el archivo..", rrLista.Items.Item(0).SubItems(3).Text, "Error de archivo")
            Exit Sub
        End If
        Dim VArriba As Object
        Dim VAbajo As Short
        ' VArriba is the deck being loaded and VAbajo is the other one.
        If TextRpmain = 0 Then
            VArriba = 0 : VAbajo = 1
        Else : VArriba = 1 : VAbajo = 0
 
        End If
        ' The new deck takes the other deck's volume, so the level carries over. With TextRpmain
        ' at 1 and VolRpmain(0) at 80, deck 1 gets 80 and a BASS volume of 0.8, since BASS volume
        ' runs from 0 to 1.
        VolRpmain(VArriba) = VolRpmain(VAbajo)
        BASS_ChannelSetAttribute(chan(TextRpmain), BASSAttribute.BASS_ATTRIB_VOL, VolRpmain(TextRpmain) / 100)
        ' With BASS_POS_DECODETO the source is decoded forward to byte 10 instead of seeking
        ' there.
        BASS_Mixer_ChannelSetPosition(chan(TextRpmain), 10, BASSMode.BASS_POS_BYTES Or BASSMode.BASS_POS_DECODETO)
        ' BASS_MIXER_BUFFER keeps a buffer of the source so its data and level can be read while
        ' it is mixed. The success result is kept in ok for this deck.
        ok(TextRpmain) = BASS_Mixer_StreamAddChannel(Mezclador, chan(TextRpmain), BASSFlag.BASS_MIXER_BUFFER)

        ' The mixer output is started only when it is not already playing, and without a restart,
        ' so a new deck joins a running mix.
        If BASS_Mixer_ChannelIsActive(Mezclador) <> BASSActive.BASS_ACTIVE_PLAYING Then

            BASS_ChannelPlay(Mezclador, False)
        End If
        ' Ultimarola and tipoRepro record column 3 and column 5 of the item just started, before
        ' the play is logged.
        Ultimarola = rrLista.Items.Item(0).SubItems(3).Text
        tipoRepro = rrLista.Items.Item(0).SubItems(5).Text
        GuargarLog()
    End Sub

    Private Sub ReproducirMain()

        ' The deck's previous stream is freed first, so each deck holds at most one stream.
        BASS_StreamFree(chan(TextRpmain))
        ' Decode-only streams can feed the mixer but cannot play on their own, and their samples
        ' are floating point. The plain BASS loader is tried first, then the AAC add-on, then its
        ' MP4 loader, each only if the one before returned 0.
        chan(TextRpmain) = BASS_StreamCreateFile(rrLista.Items.Item(0).SubItems(3).Text, 0, 0, BASSFlag.BASS_SAMPLE_FLOAT Or BASSFlag.BASS_STREAM_DECODE)
        If chan(TextRpmain) = 0 Then
            chan(TextRpmain) = BASS_AAC_StreamCreateFile(rrLista.Items.Item(0).SubItems(3).Text, 0, 0, BASSFlag.BASS_SAMPLE_FLOAT Or BASSFlag.BASS_STREAM_DECODE)
        End If

        If chan(TextRpmain) = 0 Then
            chan(TextRpmain) = BASS_MP4_StreamCreateFile(rrLista.Items.Item(0).SubItems(3).Text, 0, 0, BASSFlag.BASS_SAMPLE_FLOAT Or BASSFlag.BASS_STREAM_DECODE)
        End If
        ' All three loaders failed. The deck handle stays 0, nothing is logged and the deck in use
        ' goes back to the one that plays.
        If chan(TextRpmain) = 0 Then
            CMsg.PantallaMSG("No se puede reproducir el archivo..", rrLista.Items.Item(0).SubItems(3).Text, "Error de archivo")
            TextRpmain = If(TextRpmain = 1, 0, 1)
            Exit Sub
        End If
        Dim VArriba As Object
        Dim VAbajo As Short
        If TextRpmain = 0 Then
            VArriba = 0 : VAbajo = 1
        Else : VArriba = 1 : VAbajo = 0
        End If
        ' As in ReproducirMainmodificando, the loaded deck inherits the other deck's volume.
        VolRpmain(VArriba) = VolRpmain(VAbajo)
        BASS_ChannelSetAttribute(chan(TextRpmain), BASSAttribute.BASS_ATTRIB_VOL, VolRpmain(TextRpmain) / 100)

        BASS_Mixer_ChannelSetPosition(chan(TextRpmain), 10, BASSMode.BASS_POS_BYTES Or BASSMode.BASS_POS_DECODETO)
        ok(TextRpmain) = BASS_Mixer_StreamAddChannel(Mezclador, chan(TextRpmain), BASSFlag.BASS_MIXER_BUFFER)
        If BASS_Mixer_ChannelIsActive(Mezclador) <> BASSActive.BASS_ACTIVE_PLAYING Then

            BASS_ChannelPlay(Mezclador, False)
        End If
        Ultimarola = rrLista.Items.Item(0).SubItems(3).Text
        tipoRepro = rrLista.Items.Item(0).SubItems(5).Text
        GuargarLog()
    End Sub
    ''' <summary>
    ''' Logs the track in row 0 of rrLista, so it has to run while that row is still the track just
    ''' started.
    ''' </summary>
    Private Sub GuargarLog()
        Dim Fecha As String
        ' Fecha is built as dd/MM/yyyy by zero-padding the day and month. Day 5 of month 3 gives
        ' 05/03/ followed by the four-digit year.
        If My.Computer.Clock.LocalTime.Day < 10 Then
            Fecha = "0" & My.Computer.Clock.LocalTime.Day
        Else
            Fecha = My.Computer.Clock.LocalTime.Day
        End If

        If My.Computer.Clock.LocalTime.Month < 10 Then

            Fecha = Fecha & "/0" & My.Computer.Clock.LocalTime.Month
        Else : Fecha = Fecha & "/" & My.Computer.Clock.LocalTime.Month

        End If

        Fecha = Fecha & "/" & My.Computer.Clock.LocalTime.Year

        Dim rs As New Rs
        ' Opens the whole TopMusic table only to append one row per play.
        rs.Open("Select * From TopMusic", BaseDeDatos.ConexioN, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        rs.AddNew()
        rs!path = rrLista.Items.Item(0).SubItems(3).Text
        rs!Fecha = Fecha
        rs!Hora = My.Computer.Clock.LocalTime.ToShortTimeString
        rs!Modo = Modo
        rs!Tipo = rrLista.Items.Item(0).SubItems(4).Text
        ' Nombre is column 0 alone when columns 0 and 1 match; otherwise it is both joined by a
        ' hyphen, as in A-B.
        If rrLista.Items.Item(0).SubItems(0).Text = rrLista.Items.Item(0).SubItems(1).Text Then

            rs!Nombre = rrLista.Items.Item(0).SubItems(0).Text
        Else
            rs!Nombre = rrLista.Items.Item(0).SubItems(0).Text & "-" & rrLista.Items.Item(0).SubItems(1).Text
        End If
        rs.Update()
        rs.Close()
        ' Each play is logged twice: once in the TopMusic row above and once as an ActivityLog
        ' entry with the path and Modo.
        Dim Actividad As New ActivityLog
        Actividad.RegisteLog(rrLista.Items.Item(0).SubItems(3).Text, Modo)

    End Sub
    Private Sub Command20_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)

    End Sub

    Private Sub Command21_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)


    End Sub

    Private Sub Command22_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command22.Click
        ' Does nothing when rrrLista is empty. LabelMix's text doubles as the console state, since
        ' TimerNextMix acts only while it reads Reproduciendo. Command22 and Command25 swap
        ' visibility as start and stop.
        If rrrLista.Items.Count > 0 Then
            LabelMix.Text = "Reproduciendo"

            TimerNextMix.Enabled = True
            Command25.Visible = True
            Command22.Visible = False
        End If
    End Sub

    Private Sub ReproducirMixer(ByVal URL As String)

        ' The console's previous stream is freed before the new file is opened in its place.
        BASS_StreamFree(Mixer)
        Mixer = BASS_StreamCreateFile(URL, 0, 0, BASSFlag.BASS_SAMPLE_FLOAT Or BASSFlag.BASS_STREAM_DECODE)

        ' When the stream fails, Mixer stays 0 and AgregarCanal is not called; the console passes
        ' over the item as if it had ended.
        If Mixer = 0 Then

            CMsg.PantallaMSG("No se puede reproducir el archivo en la consola del locutor", URL, "Error archivo")
            ac += 1
            Exit Sub
        End If

        AgregarCanal(Mixer)

    End Sub

    ''' <summary>
    ''' While the background track is on: when its item ends, the same item starts again if
    ''' ChkRepetir is ticked, else the next one of rrrLista; after the last one the console stops
    ''' and the choice goes back to the first item.
    ''' </summary>
    Private Sub TimerNextMix_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TimerNextMix.Tick
        If LabelMix.Text <> "Reproduciendo" Then Exit Sub
        ' There is nothing to do while the current item is still playing.
        If BASS_ChannelIsActive(Mixer) = BASSActive.BASS_ACTIVE_PLAYING Then Exit Sub
        ' Command22 turns the console on with nothing loaded yet (Mixer 0); the chosen item
        ' starts then.
        If Mixer <> 0 And ChkRepetir.Checked = False Then ac += 1
        ' For example, with repeat off and three items, when item 2 ends ac becomes 3. That is
        ' past the last index, 2, so the console stops and ac is 0 again.
        If ac > rrrLista.Items.Count - 1 Then
            ac = 0
            LabelMix.Text = "Parado"
            TimerNextMix.Enabled = False
            Command25.Visible = False
            Command22.Visible = True
        Else
            ReproducirMixer(rrrLista.Items.Item(ac).SubItems(3).Text)
        End If
        ' Moves the highlight to the item now chosen.
        If listadjac Then CargarNuevaListaSel(csel)
    End Sub
    Private Sub Command23_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
    End Sub

    Private Sub Command24_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
    End Sub

    ''' <summary>
    ''' Stops only the stepping: the label and buttons change, but the console stream that is
    ''' playing is neither stopped nor freed here.
    ''' </summary>
    Private Sub Command25_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command25.Click
        LabelMix.Text = "Parado"
        TimerNextMix.Enabled = False
        Command25.Visible = False
        Command22.Visible = True

    End Sub

    ''' <summary>
    ''' Shows Intro and Out for index 0 and for index 1 in two message boxes.
    ''' </summary>
    Private Sub Command26_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        MsgBox("Intro " & CStr(Intro(0)) & "Out " & CStr(Out(0)))
        MsgBox("nextIntro " & CStr(Intro(1)) & "nextOut " & CStr(Out(1)))
    End Sub
    ''' <summary>
    ''' Seeks the deck in use to Intro(0) seconds. It uses the plain channel seek, not the mixer
    ''' seek that Barra_Scroll uses.
    ''' </summary>
    Private Sub Command27_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        BASS_ChannelSetPosition(chan(TextRpmain), BASS_ChannelSeconds2Bytes(chan(TextRpmain), Intro(0)), BASSMode.BASS_POS_BYTES)


    End Sub


    Private Sub Command28_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command28.Click
    End Sub

    Private Sub Command29_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)

        ' Seeks to one second before Out(0), using the same plain channel seek.
        BASS_ChannelSetPosition(chan(TextRpmain), BASS_ChannelSeconds2Bytes(chan(TextRpmain), Out(0) - 1), BASSMode.BASS_POS_BYTES)
    End Sub

    Private Sub Command3_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs)
        ' MouseButtons.Left is &H100000, Right &H200000 and Middle &H400000, so integer division
        ' gives the VB6 codes 1, 2 and 4. In the same way, Shift, Control and Alt (&H10000,
        ' &H20000 and &H40000) become 1, 2 and 4.
        Dim Button As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        ' Pixels are converted to twips, the unit VB6 mouse events used.
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)

    End Sub
    Private Sub Command31_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command31.Click
    End Sub
    Private Sub Command32_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command32.Click
        ' Each list edit here and below is followed by Colorear_rrLista, so the colouring is
        ' redone after rows move or disappear.
        Bajar_item()
        Colorear_rrLista()
    End Sub
    Private Sub Command33_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command33.Click
        Bajar_Todo()
        Colorear_rrLista()
    End Sub
    Private Sub Command34_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command34.Click
        Borrar_Item()
        Colorear_rrLista()
    End Sub
    Private Sub Command35_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command35.Click
        Limpiar_rrLista()
        Colorear_rrLista()
    End Sub
    Private Sub Command36_Click()
    End Sub
    Private Sub Command4_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PictureBox4.Click
        Comando_Siguiente()
    End Sub
    ''' <summary>
    ''' Public entry point for the next-track command; with an empty rrLista nothing changes. Text4
    ''' and TextComandos are set before Siguiente_Cancion runs.
    ''' </summary>
    Public Sub Comando_Siguiente()

        If rrLista.Items.Count > 0 Then
            Text4 = "Reproduciendo"
            TextComandos = "Siguiente"
            Siguiente_Cancion(600)
        End If

    End Sub
    Private Sub Command5_Cl()

    End Sub
    Private Sub Command5_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)


    End Sub
    Private Sub Command6_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)

        ' After the search, the whole query in Text6 is selected, so typing replaces it.
        Buscar_Musica2()
        Text6.Focus()
        Text6.SelectionStart = 0
        Text6.SelectionLength = Len(Text6.Text)


    End Sub
    Private Sub Command7_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)

    End Sub
    Private Sub Ajustar_Resolucion()
        Cargar_encabezados()

    End Sub
    Private Sub Command8_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
    End Sub
    Private Sub Command9_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        Form4.Show()
    End Sub

    Private Sub ContadorA_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ContadorA.Tick
        Dim CurrentLength, CurrentPosition As Integer
        Dim lengthmix, totalmixer, Posiciomixer As Integer

        ' Any failing statement below is skipped and the next one runs, so a bad handle or a bad
        ' division does not stop the timer's updates.
        On Error Resume Next
        CurrentLength = BASS_ChannelGetLength(chan(TextRpmain), BASSMode.BASS_POS_BYTES)
        totalmixer = BASS_ChannelBytes2Seconds(chan(TextRpmain), CurrentLength)
        lengthmix = BASS_ChannelBytes2Seconds(chan(TextRpmain), CurrentLength)
        Posiciomixer = BASS_ChannelBytes2Seconds(chan(TextRpmain), BASS_ChannelGetPosition(chan(TextRpmain), BASSMode.BASS_POS_BYTES))
        '========MONITOR
        Dim SegundosTotales As Integer
        Dim HorasTotales As Single
        Dim SegundosRestantes As Single
        Dim MinutosRestantes As Single


        ' The monitor's label and slider update only while it plays; otherwise they keep their
        ' last values.
        If BASS_ChannelIsActive(Monitor) = BASSActive.BASS_ACTIVE_PLAYING Then
            CurrentLength = BASS_ChannelGetLength(Monitor, BASSMode.BASS_POS_BYTES)
            totalmixer = BASS_ChannelBytes2Seconds(Monitor, CurrentLength)
            CurrentPosition = BASS_ChannelBytes2Seconds(Monitor, BASS_ChannelGetPosition(Monitor, BASSMode.BASS_POS_BYTES))
            Dim CadTiempoActual As String
            Dim CadPosicion As String
            SegundosTotales = CurrentPosition
            ' Splits the position into hours, minutes and seconds. For example, 3725 seconds gives
            ' Int(1.03) = 1 hour, (3725 Mod 3600) \ 60 = 2 minutes and 5 seconds, shown as
            ' 01:02:05. Under an hour, 125 seconds shows as 02:05.
            HorasTotales = SegundosTotales / 60 / 60
            SegundosRestantes = SegundosTotales Mod 60
            MinutosRestantes = (SegundosTotales Mod 3600) \ 60
            If CurrentPosition >= 3600 Then
                CadTiempoActual = Format(Int(HorasTotales), "00") & ":" & Format(Int(MinutosRestantes), "00") & ":" & Format(Int(SegundosRestantes), "00")
            Else
                CadTiempoActual = Format(Int(MinutosRestantes), "00") & ":" & Format(Int(SegundosRestantes), "00")
            End If

            CadPosicion = CadTiempoActual
            ' The same split is applied to the total length, so the label reads position/total.
            SegundosTotales = totalmixer

            HorasTotales = SegundosTotales / 60 / 60
            SegundosRestantes = SegundosTotales Mod 60
            MinutosRestantes = (SegundosTotales Mod 3600) \ 60

            If Int(totalmixer) >= 3600 Then
                CadTiempoActual = Format(Int(HorasTotales), "00") & ":" & Format(Int(MinutosRestantes), "00") & ":" & Format(Int(SegundosRestantes), "00")

            Else
                CadTiempoActual = Format(Int(MinutosRestantes), "00") & ":" & Format(Int(SegundosRestantes), "00")
            End If
            MoniTime.Text = CadPosicion & "/" & CadTiempoActual
            '============================S2
            SegundosTotales = totalmixer
            Dim posA, posOA As Double
            ' MUd is the same flag Barra2 sets, so dragging the main knob also freezes this knob.
            If MUd = False Then
                posA = CurrentPosition
                ' Works out pixels per second along the slider. A back 300 wide, a knob 10 wide
                ' and a 145 second track give 2, so at 50 seconds the knob sits 100 pixels right
                ' of monibarra1.Left. A total of 0 gives an infinite rate; the Integer assignment
                ' then fails and is skipped under On Error Resume Next.
                posOA = ((MoniSliderback.Width - Monibarra2.Width) / SegundosTotales)
                Monibarra2.Left = (posOA * posA) + monibarra1.Left
                monibarra1.Width = (Monibarra2.Left - monibarra1.Left) + (Monibarra2.Width * 50 / 100)
            End If
        End If
        'end MONITOR==================================================
        If BASS_ChannelIsActive(Mixer) = BASSActive.BASS_ACTIVE_PLAYING Then
            ' Same as the monitor block, but for the console stream Mixer; the results go to
            ' LblTimeMix and the bdj slider.
            CurrentLength = BASS_ChannelGetLength(Mixer, BASSMode.BASS_POS_BYTES)
            totalmixer = BASS_ChannelBytes2Seconds(Mixer, CurrentLength)
            Posiciomixer = BASS_ChannelBytes2Seconds(Mixer, BASS_ChannelGetPosition(Mixer, BASSMode.BASS_POS_BYTES))
            Dim CadTiempoActual As String
            Dim CadPosicion As String
            SegundosTotales = Posiciomixer
            HorasTotales = SegundosTotales / 60 / 60
            SegundosRestantes = SegundosTotales Mod 60
            MinutosRestantes = (SegundosTotales Mod 3600) \ 60
            If Posiciomixer >= 3600 Then
                CadTiempoActual = Format(Int(HorasTotales), "00") & ":" & Format(Int(MinutosRestantes), "00") & ":" & Format(Int(SegundosRestantes), "00")
            Else
                CadTiempoActual = Format(Int(MinutosRestantes), "00") & ":" & Format(Int(SegundosRestantes), "00")
            End If

            CadPosicion = CadTiempoActual
            SegundosTotales = totalmixer

            HorasTotales = SegundosTotales / 60 / 60
            SegundosRestantes = SegundosTotales Mod 60
            MinutosRestantes = (SegundosTotales Mod 3600) \ 60

            If Int(totalmixer) >= 3600 Then
                CadTiempoActual = Format(Int(HorasTotales), "00") & ":" & Format(Int(MinutosRestantes), "00") & ":" & Format(Int(SegundosRestantes), "00")

            Else
                CadTiempoActual = Format(Int(MinutosRestantes), "00") & ":" & Format(Int(SegundosRestantes), "00")
            End If

            LblTimeMix.Text = CadPosicion & "/" & CadTiempoActual
            '============================S2
            SegundosTotales = totalmixer
            Dim posA, posOA As Double
            If MUd = False Then
                posA = Posiciomixer
                ' bdjprogreso.Left is the zero point of the console knob, as monibarra1.Left is
                ' for the monitor.
                posOA = ((bdjback.Width - bdjcursor.Width) / SegundosTotales)
                bdjcursor.Left = (posOA * posA) + bdjprogreso.Left
                bdjprogreso.Width = (bdjcursor.Left - bdjprogreso.Left) + (bdjcursor.Width * 50 / 100)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Sets TipoLogo from a type name; Fondo and any unlisted name leave it unchanged. Música is
    ''' accepted with or without the accent.
    ''' </summary>
    Private Sub TipoCancion(ByVal SEntrad As String)

        Select Case SEntrad
            Case "Fondo"

            Case "Publicidad"

                TipoLogo = My.Resources.Logo_3
            Case "Ambientes"

                TipoLogo = My.Resources.Logo_2
            Case "Cortinas"

                TipoLogo = My.Resources.Logo_5
            Case "Otros"

                TipoLogo = My.Resources.Logo_6

            Case "Carpeta"


                TipoLogo = My.Resources.Logo_4
            Case "Carpeta Radio"


                TipoLogo = My.Resources.Boton_1_Carpeta_Con_Fondo_Azul

            Case "Sellos"
                TipoLogo = My.Resources.LogoSellosO
            Case "Musica", "Música"
                TipoLogo = My.Resources.Logo_1
            Case "No leído"
                TipoLogo = My.Resources.MensajesVisibles
        End Select
    End Sub


End Class
