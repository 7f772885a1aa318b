' Runs part of the main window: pressed, hover and released images for picture buttons, a
' broadcast status poll, a relay feed, a play-count ranking and the master fader. ActivarSat frees
' the old relay channel and opens either a URL stream or a recording device into
' funcionepro.ChanSAT. It then hands the channel to AgregarCanal and starts SatTimer. SatTimer
' fades the feed in or out, pauses or resumes the main deck through the TextComandos and Text4
' strings, reconnects after repeated failures and calls DesacivarSat at funcionepro.SathoraFin.
' Top fills Top2op from TopMusic, then fills TopM from Top2op and Musica, and so must clear and
' refill both tables in that order.
Imports System.IO
Imports Un4seen.Bass
Imports Un4seen.Bass.AddOn.Tags
Imports Un4seen.Bass.Utils
Imports Un4seen.Bass.AddOn.Fx
Imports Un4seen.Bass.AddOn.Mix
Imports Un4seen.Bass.AddOn.Aac
Imports Un4seen.BassWasapi
Imports System.Drawing.Drawing2D
Imports Un4seen.Bass.AddOn.Enc
Imports Un4seen.Bass.AddOn.EncOgg
Imports System.Threading
Imports Microsoft.Reporting.WinForms
Imports System.Data.OleDb
Imports System.Security.Permissions
Imports System.Threading.Thread
Imports System.Net.Mail
Imports System.Management
Partial Friend Class Form1
    Inherits System.Windows.Forms.Form


    Private Sub PictureBox150_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles PictureBox150.MouseUp
        PictureBox150.Image = My.Resources.MicroDesactivado
    End Sub

    ''' <summary>
    ''' Both boxes share this handler and the MouseUp one below, so pressing either one shows the
    ''' pressed image on both and keeps them in step.
    ''' </summary>
    Private Sub PictureBox137_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles PictureBox137.MouseDown, PictureBox138.MouseDown
        PictureBox138.Image = My.Resources.playpauseclick
        PictureBox137.Image = My.Resources.playpauseclick
    End Sub

    Private Sub PictureBox137_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles PictureBox137.MouseUp, PictureBox138.MouseUp
        PictureBox138.Image = My.Resources.pauseplay
        PictureBox137.Image = My.Resources.pauseplay

    End Sub

    Private Sub PictureBox138_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs)
        PictureBox138.Image = My.Resources.pauseplay
        PictureBox137.Image = My.Resources.pauseplay
    End Sub

    Private Sub PictureBox85_Click_2(sender As Object, e As System.EventArgs) Handles PictureBox85.Click

    End Sub

    Private Sub PictureBox152_Click(sender As Object, e As System.EventArgs) Handles PictureBox152.Click
        Form2.Visible = True
    End Sub

    Private Sub PictureBox152_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles PictureBox152.MouseDown
        PictureBox152.Image = My.Resources.configuracionesblanco2cickc
    End Sub

    Private Sub PictureBox152_MouseHover(sender As Object, e As System.EventArgs) Handles PictureBox152.MouseHover
        PictureBox152.Image = My.Resources.configuracionesblanco2move
    End Sub

    Private Sub PictureBox152_MouseLeave(sender As Object, e As System.EventArgs) Handles PictureBox152.MouseLeave
        PictureBox152.Image = My.Resources.configuracionesblanco2
    End Sub

    ''' <summary>
    ''' On release the pointer is still over the box, so the hover image comes back; only MouseLeave
    ''' restores the plain image.
    ''' </summary>
    Private Sub PictureBox152_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles PictureBox152.MouseUp
        PictureBox152.Image = My.Resources.configuracionesblanco2move
    End Sub

    Private Sub PictureBox153_Click(sender As Object, e As System.EventArgs) Handles PictureBox153.Click
        Form6.Show()
    End Sub

    Private Sub PictureBox153_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles PictureBox153.MouseDown
        PictureBox153.Image = My.Resources.tandaclick
    End Sub

    Private Sub PictureBox153_MouseHover(sender As Object, e As System.EventArgs) Handles PictureBox153.MouseHover
        PictureBox153.Image = My.Resources.tandamove
    End Sub

    Private Sub PictureBox153_MouseLeave(sender As Object, e As System.EventArgs) Handles PictureBox153.MouseLeave
        PictureBox153.Image = My.Resources.tanda
    End Sub

    Private Sub PictureBox153_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles PictureBox153.MouseUp
        PictureBox153.Image = My.Resources.tandamove
    End Sub

    Private Sub PictureBox89_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles PictureBox89.MouseDown
        PictureBox89.Image = My.Resources.playpauseclick
    End Sub

    Private Sub PictureBox89_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles PictureBox89.MouseUp
        PictureBox89.Image = My.Resources.pauseplay

    End Sub

    Private Sub Banner_Click(sender As Object, e As System.EventArgs) Handles Banner.Click
    End Sub

    Private Sub Button1_Click_5(sender As Object, e As System.EventArgs)
        Form11.limpiarlistal()
    End Sub

    Private Sub Label56_Click_1(sender As Object, e As System.EventArgs)

    End Sub

    Private Sub HScroll1_Scroll(sender As Object, e As System.EventArgs) Handles HScroll1.Scroll
    End Sub

    Private Sub TrackBar1_Scroll(sender As Object, e As System.EventArgs) Handles TrackBar1.Scroll
        ' The trackbar value is divided by 10 to give the channel volume, so a value of 7 gives
        ' 0.7 and 10 gives full volume.
        Bass.BASS_ChannelSetAttribute(rChanC, BASSAttribute.BASS_ATTRIB_VOL, TrackBar1.Value / 10)
    End Sub

    Private Sub timerpueba_Tick(sender As Object, e As System.EventArgs)

    End Sub

    Private Sub PictureBox47_Click(sender As Object, e As System.EventArgs) Handles PictureBox47.Click

    End Sub

    Private Sub Timer2_Tick(sender As Object, e As System.EventArgs) Handles Timer2.Tick
    End Sub
    'Timer3 cuando se inicie el programa se va a activar la transmision
    ''' <summary>
    ''' Counts ticks in g. On the 20th tick it tries the automatic connection once, only if
    ''' Form2.CheckBox2 is checked, then turns itself off either way.
    ''' </summary>
    Private Sub Timer3_Tick(sender As Object, e As System.EventArgs) Handles Timer3.Tick
        g = g + 1
        If g = 20 Then
            If Form2.CheckBox2.Checked Then
                Form2.conectarBrou()
                cseg.Enabled = True
            End If
            Timer3.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Tick counter for Timer3, starting at 0, so twenty ticks pass before the connection attempt.
    ''' </summary>
    Dim g As Integer
    ''' <summary>
    ''' Polls _broadCast on every tick. When connected it shows the listener count that GetListeners
    ''' returns for Form2.TextBox3.Text, and in both cases Form2's button is labelled with the
    ''' opposite action.
    ''' </summary>
    Private Sub cseg_Tick(sender As Object, e As System.EventArgs) Handles cseg.Tick
        If _broadCast.IsConnected Then
            Label56.Text = "Online... " & _broadCast.GetListeners(Form2.TextBox3.Text) & " oyentes"
            Form2.Button1.Text = "Desconectar"
            My.Application.DoEvents()
        Else
            Label56.Text = "Fuera de línea "
            Form2.Button1.Text = "Conectar"
            My.Application.DoEvents()
        End If
        My.Application.DoEvents()
    End Sub

    Private Sub Form1_ResizeBegin(sender As Object, e As System.EventArgs) Handles Me.ResizeBegin

    End Sub

    Private Sub Form1_ResizeEnd(sender As Object, e As System.EventArgs) Handles Me.ResizeEnd
    End Sub

    Private Sub Button1_Click_6(sender As Object, e As System.EventArgs)

    End Sub

    Private Sub Button2_Click_5(sender As Object, e As System.EventArgs)
        newsform.Show()
    End Sub

    Private Sub Label56_Click_2(sender As Object, e As System.EventArgs) Handles Label56.Click

    End Sub

    Private Sub Button1_Click_7(sender As Object, e As System.EventArgs)
        Form10.Show()
    End Sub

    Private Sub Button1_Click_8(sender As Object, e As System.EventArgs)
        Form10.Show()
    End Sub

    Private Sub Button2_Click_6(sender As Object, e As System.EventArgs)
        infopreviwe.Show()
    End Sub

    Private Sub Button1_Click_9(sender As Object, e As System.EventArgs)
    End Sub

    Private Sub Button1_Click_10(sender As Object, e As System.EventArgs)

    End Sub

    Private Sub LbelHora_Click(sender As Object, e As System.EventArgs) Handles LbelHora.Click

    End Sub

    Private Sub PictureBox115_Click_1(sender As Object, e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Form2 is hidden before the question is asked; the relay is stopped only on Yes.
    ''' </summary>
    Private Sub Label68_Click(sender As Object, e As System.EventArgs) Handles Label68.Click
        Form2.Hide()
        If MsgBox("¿Está seguro que desea desea terminar la transmición?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Midelia Radio") = MsgBoxResult.Yes Then
            DesacivarSat()
        End If
    End Sub

    ''' <summary>
    ''' The raised border marks the label as clickable while the pointer is over it, and MouseLeave
    ''' removes it.
    ''' </summary>
    Private Sub Label68_MouseEnter(sender As Object, e As System.EventArgs) Handles Label68.MouseEnter
        Label68.BorderStyle = BorderStyle.Fixed3D
    End Sub

    Private Sub Label68_MouseHover(sender As Object, e As System.EventArgs) Handles Label68.MouseHover

    End Sub

    Private Sub Label68_MouseLeave(sender As Object, e As System.EventArgs) Handles Label68.MouseLeave
        Label68.BorderStyle = BorderStyle.None
    End Sub

    Private Sub Label67_Click(sender As Object, e As System.EventArgs) Handles SatLbIndicador.Click

    End Sub

    Private Sub Button2_Click_7(sender As Object, e As System.EventArgs) 'claud directo
        dbcloud.conectarCloud()
    End Sub

    Private Sub Button2_Click_8(sender As Object, e As System.EventArgs)
    End Sub

    Private Sub Button2_Click_9(sender As Object, e As System.EventArgs)

    End Sub

    Private Sub Label3_Click(sender As Object, e As System.EventArgs) Handles Label3.Click

    End Sub

    Private Sub picspectrum_Click(sender As Object, e As System.EventArgs)

    End Sub

    Private Sub Button2_Click_10(sender As Object, e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Reads a 2048-point FFT of the main deck's mixer channel into fft. The value returned comes
    ''' only from the constants: at 44100 Hz each bin spans about 21.5 Hz, so 500 Hz gives index 23.
    ''' </summary>
    Private Function TDMFdescode() As Integer
        Dim c As Integer
        Dim fft(2047) As Integer
        BassMix.BASS_Mixer_ChannelGetData(chan(TextRpmain), fft, CInt(BASSData.BASS_DATA_FFT2048))
        c = FFTIndex2Frequency(46, BASSData.BASS_DATA_FFT2048, 44100)
        c = FFTFrequency2Index(500, BASSData.BASS_DATA_FFT2048, 44100)

        Return c

    End Function

    Private Sub dtmf_Tick(sender As Object, e As System.EventArgs) Handles dtmf.Tick


    End Sub

    Private Sub TrackBar2_ValueChanged(sender As Object, e As System.EventArgs) Handles TrackBar2.ValueChanged
        ' Same scale as SatTimer's cap: a value of 8 gives 0.8 here, and SatTimer caps SatVolume
        ' at 80, which it also sets as 80 / 100 = 0.8.
        Bass.BASS_ChannelSetAttribute(funcionepro.ChanSAT, BASSAttribute.BASS_ATTRIB_VOL, TrackBar2.Value / 10)
    End Sub

    Private Sub picspectrum_Click_1(sender As Object, e As System.EventArgs) Handles picspectrum.Click

    End Sub

    ''' <summary>
    ''' Frees any previous relay channel, stores the schedule and shows the panel. With preguntar
    ''' "Online", URL is a comma-separated list tried in order until one entry opens. Otherwise the
    ''' text before the first colon of URL picks a recording device. In both cases the new channel
    ''' starts muted, is passed to AgregarCanal and SatTimer is started.
    ''' </summary>
    Public Sub ActivarSat(HoraI As String, HoraF As String, Nombre As String, URL As String, preguntar As String)
        Bass.BASS_StreamFree(funcionepro.ChanSAT)
        funcionepro.SathoraFin = HoraF
        funcionepro.SathoraI = HoraI
        funcionepro.SatNombre = Nombre
        funcionepro.SatURL = URL

        Application.DoEvents()
        Panel1.Visible = True
        SatLbNombre.Text = funcionepro.SatNombre
        ' SatTimer raises or lowers SatVolume in steps of 20 from this starting value.
        SatVolume = MasterVol


        ' Minute 61 is never a real clock time, so "00:61" is used as the marker for a manual
        ' connection with no schedule.
        If funcionepro.SathoraI = "00:61" Then

            SatLbHora.Text = "Conexión manual"
        Else
            SatLbHora.Text = funcionepro.SathoraI + ":00" + " - " + HoraF + ":00 hrs"
        End If

        funcionepro.SatActive = True
        Application.DoEvents()

        Bass.BASS_StreamFree(funcionepro.ChanSAT)

        ' Removing spaces lets a list written as "a, b" split into clean entries.
        URL = URL.Replace(" ", "")

        Dim ArraUrl = URL.Split(",")
        If preguntar = "Online" Then
            For i As Integer = 0 To UBound(ArraUrl)
                If Not ArraUrl(i) = "" Then
                    Bass.BASS_StreamFree(funcionepro.ChanSAT)
                    ' Line feeds are removed from each entry, so lists typed one per line still
                    ' give clean URLs when separated by commas.
                    funcionepro.SatURL = Replace(ArraUrl(i), vbLf, "")

                    ' The decode flag means BASS does not play this stream on its own output; the
                    ' channel is played through AgregarCanal. Samples are float.
                    funcionepro.ChanSAT = Bass.BASS_StreamCreateURL(funcionepro.SatURL, 0, BASSFlag.BASS_STREAM_DECODE Or BASSFlag.BASS_SAMPLE_FLOAT, Nothing, CType(Nothing, IntPtr))

                    Application.DoEvents()
                    If funcionepro.ChanSAT = 0 Then

                        ' When the general stream creator returns 0, the AAC add-on is tried on
                        ' the same URL.
                        funcionepro.ChanSAT = BassAac.BASS_AAC_StreamCreateURL(funcionepro.SatURL, 0, BASSFlag.BASS_STREAM_DECODE Or BASSFlag.BASS_SAMPLE_FLOAT, Nothing, CType(Nothing, IntPtr))

                        Application.DoEvents()
                    End If

                    If Not funcionepro.ChanSAT = 0 Then
                        ' Leaves the loop at the first entry that opens. If none opens, the loop
                        ' ends and control still reaches Sat with ChanSAT at 0 and SatURL set to
                        ' the last entry tried.
                        GoTo Sat
                    End If
                End If
            Next
        Else
            Dim IpEntradaLista() As String
            ' For example, "1:Line In" gives device "1", which VB converts to 1 for the BASS
            ' calls. A first part that is not numeric makes that conversion throw.
            IpEntradaLista = URL.ToString.Split(":")
            Bass.BASS_RecordInit(IpEntradaLista(0))
            Bass.BASS_RecordSetDevice(IpEntradaLista(0))
            funcionepro.ChanSAT = Bass.BASS_RecordStart(44100, 2, BASSFlag.BASS_SAMPLE_FLOAT, Nothing, IntPtr.Zero)

            If funcionepro.ChanSAT = 0 Then

                CMsg.PantallaMSG("Error al intentar el incio de la captura de audio. Por favor, verifique la configuración.", "", "Error entrada de audio")
                ' Returns before playback starts and before SatTimer is enabled.
                Exit Sub

            End If

        End If

Sat:
        ' The feed starts silent; SatTimer raises it by 0.2 on each tick that finds it playing.
        Bass.BASS_ChannelSetAttribute(funcionepro.ChanSAT, BASSAttribute.BASS_ATTRIB_VOL, 0)

        Application.DoEvents()

        Bass.BASS_ChannelPlay(funcionepro.ChanSAT, False)
        AgregarCanal(funcionepro.ChanSAT)
        Application.DoEvents()
        SatTimer.Enabled = True
        Application.DoEvents()
        ' The status and command strings are set only after the channel has been added.
        Text4 = "Satelite"
        TextComandos = "Parar"
        Application.DoEvents()
        SatLbURL.Text = funcionepro.SatURL
    End Sub

    ''' <summary>
    ''' Stops the relay: hides the panel and stops SatTimer. It sends "Pausa2" if SatTimer had
    ''' paused the main deck, and "Siguiente" otherwise. It then fades the relay to silence over
    ''' 1500 ms. The channel is not freed here; the next ActivarSat frees it.
    ''' </summary>
    Public Sub DesacivarSat()
        Panel1.Visible = False

        funcionepro.SatActive = False
        SatTimer.Enabled = False

        If SatPausado Then

            TextComandos = "Pausa2"

        Else

            TextComandos = "Siguiente"
        End If

        Text4 = "Reproduciendo"
        Bass.BASS_ChannelSlideAttribute(funcionepro.ChanSAT, BASSAttribute.BASS_ATTRIB_VOL, 0, 1500)


    End Sub
    ''' <summary>
    ''' Runs while a relay is active. On playing ticks it counts successes and blinks the indicator
    ''' green, pauses the main deck once and fades the feed up. On other ticks it counts failures
    ''' and blinks red, resumes or advances the main deck, reopens the stream after nine failures
    ''' and fades down. On every tick it also checks the end time.
    ''' </summary>
    Private Sub SatTimer_Tick(sender As Object, e As System.EventArgs) Handles SatTimer.Tick

        Dim bstateSat As Integer

        bstateSat = Bass.BASS_ChannelIsActive(funcionepro.ChanSAT)

        If bstateSat = BASSActive.BASS_ACTIVE_PLAYING Then
            SatCouterA = SatCouterA + 1
            SatCouterD = 0
            SatLbIndicador.Text = "Conexión satélite andando..."
            ' Swapping the colour on each tick makes the indicator blink.
            If SatLbIndicador.ForeColor = Color.LightGreen Then
                SatLbIndicador.ForeColor = Color.Black
            Else
                SatLbIndicador.ForeColor = Color.LightGreen
            End If


            ' SatCouterA resets on any failed tick, so the main deck is paused only on the third
            ' playing tick in a row; a brief connection does not pause it.
            If Bass.BASS_ChannelIsActive(funcionepro.ChanSAT) = BASSActive.BASS_ACTIVE_PLAYING And SatCouterA > 2 Then
                ' Only a deck that plays in the mixer is paused; a stopped or paused one is left.
                If BassMix.BASS_Mixer_ChannelIsActive(chan(TextRpmain)) = BASSActive.BASS_ACTIVE_PLAYING Then
                    If Not SatPausado Then
                        TextComandos = "Pausa"
                        SatPausado = True
                    End If
                End If
            End If

            ' Example: with TrackBar2 at 8 the cap is 80. Starting from 0, the volume goes 20, 40,
            ' 60, 80, so the feed reaches 0.8 after four playing ticks.
            SatVolume = SatVolume + 20
            If SatVolume > TrackBar2.Value * 10 Then
                SatVolume = TrackBar2.Value * 10
            End If
            Bass.BASS_ChannelSetAttribute(funcionepro.ChanSAT, BASSAttribute.BASS_ATTRIB_VOL, (SatVolume / 100))


        Else
            SatLbIndicador.Text = "Conexión satélite error..."
            SatCouterD = SatCouterD + 1
            SatCouterA = 0
            If SatLbIndicador.ForeColor = Color.Red Then
                SatLbIndicador.ForeColor = Color.Black
            Else
                SatLbIndicador.ForeColor = Color.Red
            End If
            ' If the relay had paused the main deck, "Pausa2" is sent and the flag is cleared.
            If SatPausado Then
                TextComandos = "Pausa2"
                SatPausado = False
            Else
                Text4 = "Reproduciendo"

            End If
            ' The flag has just been cleared, so when the main deck is not playing this branch
            ' sets "Siguiente", replacing any "Pausa2" set just above.
            If Bass.BASS_ChannelIsActive(chan(TextRpmain)) <> BASSActive.BASS_ACTIVE_PLAYING Then
                If SatPausado Then
                    TextComandos = "Pausa2"
                    SatPausado = False
                Else
                    TextComandos = "Siguiente"

                End If
            End If

            ' SatCouterD resets on any playing tick, so the ninth failing tick in a row reopens
            ' SatURL, first through the general creator and then through the AAC one. Resetting
            ' the counter means the next attempt comes nine ticks later.
            If SatCouterD > 8 Then


                Bass.BASS_StreamFree(funcionepro.ChanSAT)
                funcionepro.ChanSAT = Bass.BASS_StreamCreateURL(funcionepro.SatURL.Replace(" ", ""), 0, BASSFlag.BASS_STREAM_DECODE Or BASSFlag.BASS_SAMPLE_FLOAT, Nothing, CType(Nothing, IntPtr))

                If funcionepro.ChanSAT = 0 Then

                    funcionepro.ChanSAT = BassAac.BASS_AAC_StreamCreateURL(funcionepro.SatURL.Replace(" ", ""), 0, BASSFlag.BASS_STREAM_DECODE Or BASSFlag.BASS_SAMPLE_FLOAT, Nothing, CType(Nothing, IntPtr))


                End If
                Application.DoEvents()
                Bass.BASS_ChannelPlay(funcionepro.ChanSAT, False)
                AgregarCanal(funcionepro.ChanSAT)
                Application.DoEvents()
                SatCouterD = 0

            End If

            ' The feed fades down by 0.2 per failing tick and stops at 0.
            SatVolume = SatVolume - 20
            If SatVolume < 0 Then
                SatVolume = 0
            End If
            Bass.BASS_ChannelSetAttribute(funcionepro.ChanSAT, BASSAttribute.BASS_ATTRIB_VOL, (SatVolume / 100))
        End If

        ' Hour and minute are not padded, so 9:05 gives "9:5"; SathoraFin must be in that form to
        ' match. The check runs only on ticks during that minute, and only when Bool() returns
        ' "True".
        If My.Computer.Clock.LocalTime.Hour.ToString & ":" & My.Computer.Clock.LocalTime.Minute.ToString = funcionepro.SathoraFin Then
            If Bool() = "True" Then
                DesacivarSat()
            End If
        End If

    End Sub

    Private Sub Button1_Click_11(sender As Object, e As System.EventArgs)
    End Sub

    Private Sub TrackBar2_Scroll_1(sender As Object, e As System.EventArgs) Handles TrackBar2.Scroll
        Bass.BASS_ChannelSetAttribute(funcionepro.ChanSAT, BASSAttribute.BASS_ATTRIB_VOL, TrackBar2.Value / 10)
    End Sub


    Private Sub Button1_Click_12(sender As Object, e As System.EventArgs)
        MsgBox(CancionActual)
        MsgBox(CancionSiguiente)
    End Sub

    ''' <summary>
    ''' Builds a ranking of manually played music over the last CantidadDias days. It counts runs of
    ''' equal Path in TopMusic, which is ordered by Path, and writes one count per song to Top2op.
    ''' It then reads Top2op by count, most first, looks each path up in Musica and writes up to 100
    ''' ranked rows to TopM. Finally it asks Form11 to load the ranking.
    ''' </summary>
    Private Sub Top(CantidadDias As Integer, nombreTop As String)
        Dim PathH As String
        Dim ContadorPath As Integer
        Dim NombreH As String

        Dim Fecha As Date = New Date(My.Computer.Clock.LocalTime.Year, My.Computer.Clock.LocalTime.Month, My.Computer.Clock.LocalTime.Day)
        ' Cutoff date: today at midnight minus the given number of days.
        Fecha = Fecha.AddDays(-CantidadDias)
        Dim FechaHoy As Date

        Dim Rs1 As ADODB.Recordset = New ADODB.Recordset
        Dim RsD As ADODB.Recordset = New ADODB.Recordset
        Dim RsH As ADODB.Recordset = New ADODB.Recordset

        ' Opened dynamic and optimistic, so Rs1 and RsM accept AddNew and Update.
        RsD.Open("Delete * from Top2op", ConexioN, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        Rs1.Open("Select * from Top2op", ConexioN, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        ' Both spellings of the type are accepted, and only rows with Modo 'Manual' are read.
        RsH.Open("Select Path, Nombre, Fecha from TopMusic where (Tipo='Música' or Tipo='Musica') and Modo='Manual' order by Path", ConexioN, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        ' The first row seeds the current group, so an empty table leaves ContadorPath at 0 and
        ' nothing is written.
        If Not RsH.EOF Then
            PathH = RsH.Fields("Path").Value
            NombreH = RsH.Fields("Nombre").Value

        End If
        While Not RsH.EOF

            ' Dividirfecha parts 3, 2 and 1 fill the year, month and day arguments of Date.
            FechaHoy = New Date(funcionepro.Dividirfecha(RsH.Fields("Fecha").Value, 3), funcionepro.Dividirfecha(RsH.Fields("Fecha").Value, 2), funcionepro.Dividirfecha(RsH.Fields("Fecha").Value, 1))

            ' Keeps rows dated on or after today minus CantidadDias. For example, with 7 days on
            ' the 20th, a play on the 13th gives 0 and is counted. A play on the 10th gives 3 and
            ' is skipped. Later dates give negative values and are counted.
            If CInt((Fecha - FechaHoy).TotalDays) <= 0 Then

                ' The first play counted starts its song's group, whatever row the loop began on.
                If PathH = RsH.Fields("Path").Value Or ContadorPath = 0 Then
                    ContadorPath = ContadorPath + 1
                Else
                    ' The path changed, so the finished song's count is written and a new group
                    ' starts at 1.
                    Rs1.AddNew()
                    Rs1.Fields("Path").Value = PathH
                    ' Padding to two digits keeps the Cantidad ordering right if Cantidad is
                    ' compared as text: "09" sorts below "10". Above 99 the text order no longer
                    ' matches the count.
                    If ContadorPath < 10 Then
                        Rs1.Fields("Cantidad").Value = "0" & ContadorPath
                    Else
                        Rs1.Fields("Cantidad").Value = ContadorPath
                    End If
                    Rs1.Fields("Nombre").Value = NombreH

                    Rs1.Update()
                    PathH = RsH.Fields("Path").Value
                    NombreH = RsH.Fields("Nombre").Value
                    ContadorPath = 1
                End If

                PathH = RsH.Fields("Path").Value
                NombreH = RsH.Fields("Nombre").Value

                Application.DoEvents()
            End If
            Application.DoEvents()
            RsH.MoveNext()
        End While
        ' The last song's plays are written here, as each earlier song's were when the next began.
        If ContadorPath > 0 Then
            Rs1.AddNew()
            Rs1.Fields("Path").Value = PathH
            Rs1.Fields("Cantidad").Value = Format(ContadorPath, "00")
            Rs1.Fields("Nombre").Value = NombreH
            Rs1.Update()
        End If


        Dim Rs As ADODB.Recordset = New ADODB.Recordset
        Dim RsM As ADODB.Recordset = New ADODB.Recordset

        Rs.Open("Select * from Top2op order by Cantidad DESC", ConexioN, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        RsD = New ADODB.Recordset

        RsD.Open("Delete * from TopM", ConexioN, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        RsM.Open("Select * from TopM", ConexioN, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        Dim RsMS As New ADODB.Recordset
        Dim PathSt As String
        Dim Posicion As Integer
        While Not Rs.EOF
            PathSt = Rs.Fields("Path").Value
            ' Quotes are doubled for the SQL literal, so a path with O'Neil becomes O''Neil.
            PathSt = PathSt.Replace("'", "''")
            RsMS.Open("Select * from Musica where Path='" & PathSt & "'", ConexioN, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

            If Not RsMS.EOF Then
                RsM.AddNew()
                RsM.Fields("Path").Value = RsMS.Fields("Path").Value
                ' "+" binds tighter than "&", so the number is added first; Posicion starts at 0,
                ' making the first row "Posición #1".
                RsM.Fields("Cancion").Value = "Posición #" & Posicion + 1
                RsM.Fields("Carpeta").Value = "TopM"
                RsM.Fields("Artista").Value = RsMS.Fields("Cancion").Value & " - " & RsMS.Fields("Artista").Value
                RsM.Fields("Duracion").Value = RsMS.Fields("Duracion").Value
                RsM.Fields("Tipo").Value = "TopM"
                ' For example, a count of 07 gives " (07 reproducciones)".
                RsM.Fields("Agregado").Value = " (" & Rs.Fields("Cantidad").Value & " reproducciones)"

                RsM.Update()
                Application.DoEvents()
                Posicion = Posicion + 1
            End If

            ' Closed on every pass so the same recordset can be opened again for the next path.
            RsMS.Close()

            Rs.MoveNext()

            ' Only paths found in Musica raise Posicion, so the list stops after 100 written rows,
            ' not after 100 rows read.
            If Posicion = 100 Then
                Exit While
            End If
            Application.DoEvents()
        End While

        Form11.CargarTop(nombreTop, 5)
    End Sub

    Private Sub FernderMaster_Click(sender As Object, e As System.EventArgs) Handles FernderMaster.Click

    End Sub
    Private Sub FernderMaster_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles FernderMaster.MouseDown
        ' masterMouseDown enables dragging in MouseMove, and FenderMaster leaves the knob alone
        ' while it is set.
        masterMouseDown = True
    End Sub

    ''' <summary>
    ''' e.Y is measured from the knob's top, so FernderMaster.Top + e.Y is the pointer's position in
    ''' the parent. Positions above or below the track return without moving the knob. Example:
    ''' track Top 50 and Height 200 give 2 px per percent; a knob moved to Top 100 gives 50 / 2 =
    ''' 25, so MasterVol becomes 75.
    ''' </summary>
    Private Sub FernderMaster_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles FernderMaster.MouseMove
        Dim Value As Short
        If masterMouseDown Then
            If FernderMaster.Top + e.Y < FenderSimmulacro.Top Then
                Value = 0
                Exit Sub
            ElseIf FernderMaster.Top + e.Y > FenderSimmulacro.Top + FenderSimmulacro.Height Then
                Value = 100
                Exit Sub
            End If

            Dim AnchoTrackMaster As Double
            AnchoTrackMaster = FenderSimmulacro.Height / 100
            FernderMaster.Top = e.Y + FernderMaster.Top
            Dim AnchoTrack As Double
            AnchoTrack = FernderMaster.Top - FenderSimmulacro.Top
            Dim TopEntreDos As Double
            TopEntreDos = AnchoTrack / AnchoTrackMaster
            Value = TopEntreDos
            MasterVol = 100 - Value

        End If

    End Sub

    Private Sub FernderMaster_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles FernderMaster.MouseUp
        masterMouseDown = False
    End Sub
    ''' <summary>
    ''' Puts the master knob where FernderMaster_MouseMove would leave it for this volume: the top of
    ''' the track is 100 and the bottom 0. While the knob is dragged it is left to the mouse.
    ''' </summary>
    Private Sub FenderMaster(ByVal vol As Short)
        If masterMouseDown Then Exit Sub
        If vol < 0 Then vol = 0
        If vol > 100 Then vol = 100
        ' Mirrors the drag example: vol 75 on a track with Top 50 and Height 200 gives 50 + 25 *
        ' 200 / 100 = 100.
        FernderMaster.Top = FenderSimmulacro.Top + (100 - vol) * FenderSimmulacro.Height / 100
    End Sub

    Private Sub Label65_Click(sender As Object, e As System.EventArgs) Handles Label65.Click

    End Sub
    Private Sub Label65_TextChanged(sender As Object, e As System.EventArgs) Handles Label65.TextChanged
    End Sub
    Private Sub LbelHora_TextChanged(sender As Object, e As System.EventArgs) Handles LbelHora.TextChanged
        ' Label65 always shows the same text as LbelHora.
        Label65.Text = LbelHora.Text
    End Sub

    Private Sub LabelTime_LocationChanged(sender As Object, e As System.EventArgs) Handles LabelTime.LocationChanged
    End Sub

    Private Sub LabelTime_TextChanged(sender As Object, e As System.EventArgs) Handles LabelTime.TextChanged
    End Sub

    Private Sub Banner_DoubleClick(sender As Object, e As System.EventArgs) Handles Banner.DoubleClick
        Banner.Text = Banner.Text.ToUpper()
    End Sub

    Private Sub Button1_Click_13(sender As Object, e As System.EventArgs) Handles Button1.Click
        GestorSMS.Show()
    End Sub

    Private Sub PictureBox85_MouseUp1(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles PictureBox85.MouseUp
        ' A left click clears nextpr before Dar_Hora. Any other button calls Agregar_Hora.
        If e.Button = Windows.Forms.MouseButtons.Left Then
            nextpr = False
            Dar_Hora()
        Else
            Agregar_Hora()
            ' After Agregar_Hora, the list for crp is reloaded.
            CargarNuevaListaRp(crp)
        End If
    End Sub

    Private Sub PictureBox85_MouseWheel(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles PictureBox85.MouseWheel

    End Sub

    Private Sub Button2_Click_11(sender As Object, e As System.EventArgs)
        FilesExplorer.Show()
    End Sub

End Class
