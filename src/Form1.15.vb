' Drives the form's audio display and controls on top of BASS and its mixer add-on. A timer turns
' mixer levels into two LED meters and redraws an FFT spectrum bitmap, and drag handlers turn knob
' pixels into seek positions on the Monitor and Mixer channels or into the Mixer volume. The pads
' list Listasellos is filled from the Radio table filtered by folder, from the SMS table or from a
' copy of rrrLista, and csel holds the index of its first visible row; the up, down, page and
' slider handlers move csel, then call CargarNuevaListaSel and BarraSel. Drag state lives in two
' shared flags: MUd is raised by both seek knobs and mdrr by both the list slider and the volume
' knob, each set on MouseDown and cleared on MouseUp. A microphone button starts or stops BASS
' recording, and the remaining handlers swap button images for press, hover and leave.
Imports Un4seen.Bass
Imports Un4seen.Bass.AddOn.Mix
Imports ADODB
Imports MideliaDataBase.Interfaz
Imports System.Threading.Thread
Partial Friend Class Form1
    Inherits System.Windows.Forms.Form
    
    ''' <summary>
    ''' The meters update only while chan(0) or chan(1) is playing, but crearspectrum is called on
    ''' every tick and decides for itself whether to draw.
    ''' </summary>
    Private Sub Aspectru_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Aspectru.Tick
        If BassMix.BASS_Mixer_ChannelIsActive(chan(0)) = BASSActive.BASS_ACTIVE_PLAYING Or BassMix.BASS_Mixer_ChannelIsActive(chan(1)) = BASSActive.BASS_ACTIVE_PLAYING Then
            ' The level word holds the left peak in its low 16 bits and the right peak in its high
            ' 16 bits, each from 0 to 32767, read from the deck selected by TextRpmain.
            Dim res As Integer = BassMix.BASS_Mixer_ChannelGetLevel(chan(TextRpmain))
            Dim l As Integer = Utils.LowWord(res)
            Dim r As Integer = Utils.HighWord(res)
            ' Scales a 0 to 32767 peak to a 0 to 10 LED count; the division is floating point and
            ' the store back into an Integer rounds, so 32767 gives 10, 16384 gives 5.0002 and so
            ' 5, and 1638 gives 0.4999 and so 0.
            l = l / 32767 * 10
            r = r / 32767 * 10
            LedLeft(l)
            ledRith(r)
        End If
        crearspectrum()
    End Sub
    
    ''' <summary>
    ''' Finds the peak of the last 20 ms of the deck chosen by TextRpmain by scanning raw float
    ''' samples, then returns both peaks through the ByRef arguments on the same 16-bit scale as
    ''' BASS_Mixer_ChannelGetLevel. The channel argument is overwritten with chan(TextRpmain) before
    ''' use, so the caller's value has no effect.
    ''' </summary>
    Private Sub GetLevel(ByVal channel As Integer, ByRef peakL As Integer, ByRef peakR As Integer)
        'This is the left and right peaklevel
        Dim left As Single = 0
        Dim right As Single = 0

        'getting the level
        channel = chan(TextRpmain)
        ' Converts the 20 ms window into a byte count for this channel's format; for 44100 Hz
        ' stereo float data that is 882 frames × 2 channels × 4 bytes = 7056 bytes, which the next
        ' line sizes as 1764 Singles.
        Dim len As Integer = Bass.BASS_ChannelSeconds2Bytes(chan(TextRpmain), 0.02) '20ms window
        Dim b(CInt(len / 4) - 1) As Single ' four bytes per float
        ' The loop bound comes from the bytes actually returned, not from len, so a shorter read
        ' only scans the samples it filled. Samples are interleaved, so even indexes belong to the
        ' left channel and odd ones to the right.
        For b0 As Integer = 0 To CInt(Bass.BASS_ChannelGetData(chan(TextRpmain), b, len) / 4) - 1
            Dim f As Single = Math.Abs(b(b0))
            If b0 Mod 2 = 0 Then
                If f > left Then
                    left = f
                End If
            Else
                If f > right Then
                    right = f
                End If
            End If
        Next

        ' Scales the 0.0 to 1.0 float peak to 0 to 32767 and keeps the low 16 bits; 0.5 gives
        ' 16383.5, which rounds to the even 16384. A sample above 1.0 is not capped but wraps, so
        ' 2.5 gives 81918 And 65535 = 16382.
        peakL = CType((32767 * left), Integer) And 65535
        peakR = CType((32767 * right), Integer) And 65535
        MsgBox(peakL)
        MsgBox(peakR)
    End Sub
    ''' <summary>
    ''' Draws the same spectrum as crearspectrum, but always with turquoise pens.
    ''' </summary>
    Private Sub crearspectrumcopia()
        Dim bm As New Bitmap(picspectrum.Width, picspectrum.Height)
        Dim grafico As Graphics = Graphics.FromImage(bm)
        Dim redPen As New Pen(Color.Turquoise, 0.5!)
        Dim Pen As New Pen(Color.Turquoise, 0.5!)
        Dim FFTBufferLeft(1023) As Single
        grafico.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
        If (BassMix.BASS_Mixer_ChannelIsActive(chan(TextRpmain)) <> BASSActive.BASS_ACTIVE_STOPPED) Then
            BassMix.BASS_Mixer_ChannelGetData(chan(TextRpmain), FFTBufferLeft, &H80000002) ' mono FFT
            For MyX = 0 To picspectrum.Width
                Dim YA = FFTBufferLeft(MyX + 1)
                Y = Sqrt(YA) * 3 * picspectrum.Height
                If Y > picspectrum.Height Then Y = picspectrum.Height ' don't go higher than the spectrum picspectrum height
                grafico.DrawLine(redPen, MyX + 2, picspectrum.Height, MyX + 2, picspectrum.Height - Y)
                grafico.DrawLine(Pen, MyX + 2, picspectrum.Height - Y, MyX + 2, picspectrum.Height - Y - 2)
            Next MyX
            picspectrum.Image = bm
            Try
                FFTBufferLeft = Nothing
                redPen.Dispose()
                Pen.Dispose()
                grafico.Dispose()
            Catch ex2 As Exception
            Finally
                redPen = Nothing
                Pen = Nothing
                bm = Nothing
                grafico = Nothing
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Draws one spectrum frame into a new bitmap sized to picspectrum and swaps it in. The pens
    ''' take the station colour color_stacion(Nstacion), and an Nstacion of zero or less falls back
    ''' to thin turquoise pens. When the deck is stopped no frame is drawn and the previous image
    ''' stays on screen.
    ''' </summary>
    Private Sub crearspectrum()
        Dim bm As New Bitmap(picspectrum.Width, picspectrum.Height)
        Dim grafico As Graphics = Graphics.FromImage(bm)
        Dim redPen As New Pen(color_stacion(Nstacion))
        Dim Pen As New Pen(color_stacion(Nstacion))
        If Nstacion <= 0 Then
            redPen = New Pen(Color.Turquoise, 0.5!)
            Pen = New Pen(Color.Turquoise, 0.5!)
        End If
        Dim FFTBufferLeft(1023) As Single
        grafico.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
        If (BassMix.BASS_Mixer_ChannelIsActive(chan(TextRpmain)) <> BASSActive.BASS_ACTIVE_STOPPED) Then
            ' Fills the buffer with FFT magnitudes; bin 0, the DC term, is skipped below by
            ' reading MyX + 1.
            BassMix.BASS_Mixer_ChannelGetData(chan(TextRpmain), FFTBufferLeft, &H80000002) ' mono FFT
            ' Draws one column per pixel, Width included, and each column reads bin MyX + 1, so
            ' picspectrum.Width must stay at or below 1022 to keep the index inside FFTBufferLeft.
            ' Each bar is shifted 2 px to the right.
            For MyX = 0 To picspectrum.Width
                Dim YA = FFTBufferLeft(MyX + 1)
                ' The square root lifts quiet bins so they stay visible. In a 100 px box a
                ' magnitude of 0.01 gives 0.1 × 3 × 100 = 30 px, while 0.25 gives 150 px and is
                ' clipped to 100.
                Y = Sqrt(YA) * 3 * picspectrum.Height
                If Y > picspectrum.Height Then Y = picspectrum.Height ' don't go higher than the spectrum picspectrum height
                ' The first line is the bar, drawn from the bottom edge up to its height; the
                ' second is a 2 px cap just above it, drawn with the second pen.
                grafico.DrawLine(redPen, MyX + 2, picspectrum.Height, MyX + 2, picspectrum.Height - Y)
                grafico.DrawLine(Pen, MyX + 2, picspectrum.Height - Y, MyX + 2, picspectrum.Height - Y - 2)
            Next MyX
            If picspectrum.Image IsNot Nothing Then picspectrum.Image.Dispose()
            picspectrum.Image = bm
            ' bm is not disposed here because picspectrum now displays it. The frame it replaces
            ' is disposed just before.
            Try
                FFTBufferLeft = Nothing
                redPen.Dispose()
                Pen.Dispose()
                grafico.Dispose()
            Catch ex2 As Exception
            Finally
                redPen = Nothing
                Pen = Nothing
                bm = Nothing
                grafico = Nothing
            End Try
        Else
            ' Nothing was drawn, so the drawing objects are released at once.
            redPen.Dispose()
            Pen.Dispose()
            grafico.Dispose()
            bm.Dispose()
        End If
    End Sub
    
    Private Sub Monibarra2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Monibarra2.Click
        
    End Sub
    
    ''' <summary>
    ''' MUd is shared with bdjcursor's handlers: whichever knob is pressed sets it, and either
    ''' MouseUp clears it.
    ''' </summary>
    Private Sub Monibarra2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Monibarra2.MouseDown
        MUd = True
    End Sub
    
    ''' <summary>
    ''' While MUd is set, moves the monitor seek knob by the mouse offset and seeks Monitor to
    ''' match. Ancho is pixels per second of track: a 300 px back and a 20 px knob leave 280 px,
    ''' which over 140 s is 2 px/s, so a knob 100 px right of monibarra1.Left seeks to 50 s.
    ''' </summary>
    Private Sub Monibarra2_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Monibarra2.MouseMove
        If MUd = True Then
            Dim len2 As Integer = Bass.BASS_ChannelGetLength(Monitor, BASSMode.BASS_POS_BYTE)
            ' The seconds are stored in an Integer, so the length is rounded, and 140.6 s becomes
            ' 141.
            Dim totaltime2 As Integer = Bass.BASS_ChannelBytes2Seconds(Monitor, len2)
            Dim Ancho As Double = (MoniSliderback.Width - Monibarra2.Width) / totaltime2
            ' e.X is relative to the knob, so e.X + Left is the pointer's X on the form. The knob
            ' moves only while the pointer is not left of the progress bar's start and the knob's
            ' right edge is still inside the back.
            If e.X + Monibarra2.Left >= monibarra1.Left Then
                If MoniSliderback.Width + MoniSliderback.Left > Monibarra2.Left + Monibarra2.Width Then
                    Monibarra2.Left = e.X + Monibarra2.Left
                    Dim segundos As Integer = (Monibarra2.Left - monibarra1.Left) / Ancho
                    Bass.BASS_ChannelSetPosition(Monitor, Bass.BASS_ChannelSeconds2Bytes(Monitor, segundos), BASSMode.BASS_POS_BYTE)
                    ' Stretches the progress bar to the knob's centre: its width is the knob's
                    ' offset plus half the knob's width.
                    monibarra1.Width = Monibarra2.Left - monibarra1.Left + ((Monibarra2.Width * 50) / 100)
                End If
            End If
        End If
    End Sub
    
    Private Sub Monibarra2_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Monibarra2.MouseUp
        MUd = False
    End Sub
    
    ''' <summary>
    ''' BASS_ChannelPlay with restart False resumes from the current position, so stopping and then
    ''' playing works as pause and resume.
    ''' </summary>
    Private Sub PictureBox89_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox89.Click
        If Bass.BASS_ChannelIsActive(Monitor) = BASSActive.BASS_ACTIVE_PLAYING Then
            Bass.BASS_ChannelStop(Monitor)
        Else
            Bass.BASS_ChannelPlay(Monitor, False)
        End If
    End Sub
    
    ''' <summary>
    ''' Shows the Sellos folder in the pads list and the FX folder in ListaFX, each scrolled back to
    ''' its first row, and hides the DJ panel, the note box and the SMS group. listadjac is cleared
    ''' because the pads list no longer holds the copy of rrrLista.
    ''' </summary>
    Private Sub PictureBox88_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox88.Click
        Button4.Visible = False
        Button1.Visible = False
        CargarListaSellos("Sellos", Listasellos)
        csel = 0
        CargarNuevaListaSel(0)
        BarraSel(0)
        CargarListaSellos("FX", ListaFX)
        cfx = 0
        CargarNuevaListaFX(0)
        listadjac = False
        Panelcj.Visible = False
        TxtNota.Visible = False
        GrupSMS.Visible = False
    End Sub
    ''' <summary>
    ''' Replaces the contents of lista with every Radio row whose carpeta equals Tipos, one item per
    ''' row: Artista is the item text, then Cancion, Duracion, Path and Tipos fill sub-items 1 to 4.
    ''' Doubling the single quotes keeps a folder such as Rock'n roll inside the SQL literal as
    ''' 'Rock''n roll'.
    ''' </summary>
    Private Sub CargarListaSellos(ByVal Tipos As String, ByVal lista As ListView)
        lista.Items.Clear()
        Dim Rsd As New Recordset
        Rsd.Open("Select * from Radio where carpeta='" & Replace(Tipos, "'", "''") & "'", ConexioN, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        Do While Not Rsd.EOF
            Dim Rcent As Integer
            lista.Items.Add(Rsd.Fields("Artista").Value)
            Rcent = lista.Items.Count - 1
            ' A freshly added item holds only its text sub-item, so this Count test and the ones
            ' below all fail and the Insert branch runs each time, appending columns 1, 2, 3 and 4
            ' in order.
            If lista.Items(Rcent).SubItems.Count > 1 Then
                lista.Items(Rcent).SubItems(1).Text = Rsd.Fields("Cancion").Value
            Else
                lista.Items(Rcent).SubItems.Insert(1, New ListViewItem.ListViewSubItem(Nothing, Rsd.Fields("Cancion").Value))
            End If
            If lista.Items(Rcent).SubItems.Count > 2 Then
                lista.Items(Rcent).SubItems(2).Text = Rsd.Fields("Duracion").Value
            Else
                lista.Items(Rcent).SubItems.Insert(2, New ListViewItem.ListViewSubItem(Nothing, Rsd.Fields("Duracion").Value))
            End If
            If lista.Items(Rcent).SubItems.Count > 3 Then
                lista.Items(Rcent).SubItems(3).Text = Rsd.Fields("Path").Value
            Else
                lista.Items(Rcent).SubItems.Insert(3, New ListViewItem.ListViewSubItem(Nothing, Rsd.Fields("Path").Value))
            End If
            If lista.Items(Rcent).SubItems.Count > 4 Then
                ' Column 4 stores the folder name; SelBDown_Click compares this column with
                ' "Carpeta".
                lista.Items(Rcent).SubItems(4).Text = Tipos
            Else
                lista.Items(Rcent).SubItems.Insert(4, New ListViewItem.ListViewSubItem(Nothing, Tipos))
            End If
            Rsd.MoveNext()
            ' Pumps the message loop after every row so the window keeps painting while a large
            ' folder loads.
            Application.DoEvents()
        Loop
    End Sub
    
    Private Sub bdjcursor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bdjcursor.Click
        
    End Sub
    
    ''' <summary>
    ''' Sets the same shared MUd flag as Monibarra2.
    ''' </summary>
    Private Sub bdjcursor_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles bdjcursor.MouseDown
        MUd = True
    End Sub
    
    ''' <summary>
    ''' Seek drag for the DJ mixer, with the same arithmetic as Monibarra2_MouseMove but on the
    ''' Mixer channel, with bdjback as the track and bdjprogreso as the progress bar.
    ''' </summary>
    Private Sub bdjcursor_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles bdjcursor.MouseMove
        If MUd = True Then
            Dim len2 As Integer = Bass.BASS_ChannelGetLength(Mixer, BASSMode.BASS_POS_BYTE)
            Dim totaltime2 As Integer = Bass.BASS_ChannelBytes2Seconds(Mixer, len2)
            Dim Ancho As Double = (bdjback.Width - bdjcursor.Width) / totaltime2
            If e.X + bdjcursor.Left >= bdjprogreso.Left Then
                If bdjback.Width + bdjback.Left > bdjcursor.Left + bdjcursor.Width Then
                    bdjcursor.Left = e.X + bdjcursor.Left
                    Dim segundos As Integer = (bdjcursor.Left - bdjprogreso.Left) / Ancho
                    Bass.BASS_ChannelSetPosition(Mixer, Bass.BASS_ChannelSeconds2Bytes(Mixer, segundos), BASSMode.BASS_POS_BYTE)
                    bdjprogreso.Width = bdjcursor.Left - bdjprogreso.Left + ((bdjcursor.Width * 50) / 100)
                End If
            End If
        End If
    End Sub
    
    Private Sub bdjcursor_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles bdjcursor.MouseUp
        MUd = False
    End Sub
    
    
    Private Sub PictureBox112_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        
    End Sub
    
    Private Sub PictureBox112_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox112.Click
        cargardjlista()
    End Sub
    ''' <summary>
    ''' Rebuilds the pads list from rrrLista and marks it as the DJ list (listadjac True) with
    ''' Panelcj shown. Each item is cloned because a ListViewItem can belong to only one ListView,
    ''' so adding the original would throw; the clone also leaves rrrLista untouched when the pads
    ''' list changes.
    ''' </summary>
    Private Sub cargardjlista()
        Button4.Visible = False
        Button1.Visible = False
        csel = 0
        Listasellos.Items.Clear()
        Dim n As Integer
        Dim bd As ListViewItem
        For n = 0 To rrrLista.Items.Count - 1
            bd = rrrLista.Items(n).Clone()
            Listasellos.Items.Add(bd)
        Next
        CargarNuevaListaSel(0)
        listadjac = True
        Panelcj.Visible = True
        TxtNota.Visible = False
        GrupSMS.Visible = False
    End Sub
    
    ''' <summary>
    ''' Scrolls the pads list up one row. It does nothing on an empty list, when the slider already
    ''' sits at the top of its track, or when csel is 0.
    ''' </summary>
    Private Sub SelBUP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelBUP.Click
        If Listasellos.Items.Count = 0 Then Exit Sub
        If SelBSlider.Top = SelBBack.Top Then Exit Sub
        If csel = 0 Then Exit Sub
        csel = csel - 1
        CargarNuevaListaSel(csel)
        BarraSel(csel)
    End Sub
    
    Private Sub PictureBox130_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        
    End Sub
    
    ''' <summary>
    ''' Shows the pressed image while the button is held; MouseUp restores the normal one.
    ''' </summary>
    Private Sub SelBUP_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles SelBUP.MouseDown
        SelBUP.Image = My.Resources._2___copia
    End Sub
    
    Private Sub SelBUP_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles SelBUP.MouseUp
        SelBUP.Image = My.Resources._2
    End Sub
    
    ''' <summary>
    ''' Pages the pads list by five rows. ylistas, the last pointer Y over SelBBack, picks the
    ''' direction: a click above the slider pages up, any other click pages down. Paging up from
    ''' csel 3 gives -2, which is clamped to 0. Paging down with 20 items moves csel 8 to 13, but
    ''' from csel 10 the sum 15 &gt;= 14, so csel is pinned at 20 - 5 = 15 and the last five rows
    ''' show.
    ''' </summary>
    Private Sub SelBBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelBBack.Click
        If SelBBack.Top + ylistas < SelBSlider.Top Then
            If csel - 5 <= 0 Then
                csel = 0
            Else
                csel -= 5
            End If
            BarraSel(csel)
            CargarNuevaListaSel(csel)
        Else
            If csel + 5 >= Listasellos.Items.Count - 6 Then
                csel = Listasellos.Items.Count - 5
            Else
                csel = csel + 5
            End If
            BarraSel(csel)
            CargarNuevaListaSel(csel)
        End If
    End Sub
    
    ''' <summary>
    ''' Scrolls down one row while the five-row window csel..csel+4 has not reached the last item.
    ''' With 10 items csel 4 moves to 5, but at csel 5 the test 9 &gt;= 9 holds and the list is only
    ''' reloaded. With fewer than six items csel never changes, though the list is still redrawn.
    ''' </summary>
    Private Sub SelBDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelBDown.Click
        If Listasellos.Items.Count = 0 Then Exit Sub
        If Listasellos.Items.Count > 0 And Listasellos.Items(0).SubItems(4).Text = "Carpeta" Then
            If Listasellos.Items.Count >= 6 Then
                If csel + 4 >= Listasellos.Items.Count - 1 Then
                    CargarNuevaListaSel(csel)
                    Exit Sub
                End If
                csel = csel + 1
                BarraSel(csel)
            End If
            CargarNuevaListaSel(csel)
            Exit Sub
        Else
            If Listasellos.Items.Count >= 6 Then
                If csel + 4 >= Listasellos.Items.Count - 1 Then
                    CargarNuevaListaSel(csel)
                    Exit Sub
                End If
                csel = csel + 1
                BarraSel(csel)
            End If
            CargarNuevaListaSel(csel)
            Exit Sub
        End If
    End Sub
    
    Private Sub SelBDown_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles SelBDown.MouseDown
        SelBDown.Image = My.Resources._3___copia
    End Sub
    
    Private Sub SelBDown_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles SelBDown.MouseUp
        SelBDown.Image = My.Resources._32
    End Sub
    
    Private Sub SelBSlider_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelBSlider.Click
        
    End Sub
    
    ''' <summary>
    ''' mdrr is shared with the volume knob PictureBox90: each MouseDown sets it and either MouseUp
    ''' clears it.
    ''' </summary>
    Private Sub SelBSlider_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles SelBSlider.MouseDown
        mdrr = True
    End Sub
    
    ''' <summary>
    ''' While the slider is dragged it moves only if it stays between the bottom of SelBUP and the
    ''' top of SelBDown, and the row under it then becomes csel. Elmove is track pixels per item: a
    ''' 200 px back, a 20 px slider and 36 items give 5, so a slider Top 100 px below SelBBack.Top
    ''' gives (100 - 20) / 5 = 16, which is accepted because 16 + 4 &lt;= 35.
    ''' </summary>
    Private Sub SelBSlider_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles SelBSlider.MouseMove
        If mdrr = True Then
            Dim totalCanciones As Double = (Listasellos.Items.Count - 5)
            If e.Y + SelBSlider.Top >= SelBUP.Top + SelBUP.Height Then
                If e.Y + SelBSlider.Top + SelBSlider.Height <= SelBDown.Top Then
                    Dim Laesteala As Double = SelBBack.Height - SelBSlider.Height
                    Dim sel_carpeta As Integer = Listasellos.Items.Count
                    Dim Elmove As Double = Laesteala / sel_carpeta
                    SelBSlider.Top = e.Y + SelBSlider.Top
                    cursorcarpeta = SelBSlider.Top
                    ' The store into Int16 rounds the quotient. A row that would leave fewer than
                    ' five rows visible is ignored and csel keeps its value. BarraSel is not
                    ' called because the mouse has already placed the slider.
                    Dim sel_cancion As Int16 = (SelBSlider.Top - SelBBack.Top - SelBSlider.Height) / Elmove
                    If sel_cancion + 4 <= Listasellos.Items.Count - 1 Then
                        csel = sel_cancion
                        CargarNuevaListaSel(csel)
                    End If
                End If
            End If
            
        End If
    End Sub
    
    Private Sub SelBSlider_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles SelBSlider.MouseUp
        mdrr = False
    End Sub
    
    Private Sub SelBBack_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles SelBBack.MouseHover
        
    End Sub
    
    ''' <summary>
    ''' Keeps the pointer's Y, relative to SelBBack, for SelBBack_Click, whose event arguments carry
    ''' no coordinates.
    ''' </summary>
    Private Sub SelBBack_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles SelBBack.MouseMove
        ylistas = e.Y
    End Sub
    Private Sub Label60_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label60.Click
        
    End Sub
    
    ''' <summary>
    ''' Hover highlight: the label turns dark blue while the pointer moves over it and transparent
    ''' when the pointer leaves.
    ''' </summary>
    Private Sub Label60_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label60.MouseLeave
        Label60.BackColor = Color.Transparent
    End Sub
    
    Private Sub Label60_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label60.MouseMove
        Label60.BackColor = Color.DarkBlue
    End Sub
    
    ''' <summary>
    ''' Play and stop for the DJ mixer, bound to two picture boxes. Stopping fades attribute 2 to 0
    ''' over 300 ms and blocks for that time, so BASS_ChannelStop comes only after the fade ends. It
    ''' then writes back the value read before the fade, so the next play starts at the earlier
    ''' level.
    ''' </summary>
    Private Sub PictureBox137_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox137.Click, PictureBox138.Click
        If Bass.BASS_ChannelIsActive(Mixer) = BASSActive.BASS_ACTIVE_PLAYING Then
            LabelMix.Text = "Parado"
            TimerNextMix.Enabled = False
            Command25.Visible = False
            Command22.Visible = True
            Dim volani As Single
            Bass.BASS_ChannelGetAttribute(Mixer, BASSAttribute.BASS_ATTRIB_VOL, volani)
            Bass.BASS_ChannelSlideAttribute(Mixer, 2, 0, 300)
            Sleep(300)
            Bass.BASS_ChannelStop(Mixer)
            Application.DoEvents()
            Bass.BASS_ChannelSetAttribute(Mixer, 2, volani)
        Else
            ' Starting needs a non-empty rrrLista and plays the Path column (sub-item 3) of row
            ' ac, so ac must be a valid row index. TimerNextMix runs only while the mixer plays.
            If rrrLista.Items.Count > 0 Then
                ReproducirMixer(rrrLista.Items.Item(ac).SubItems(3).Text)
                LabelMix.Text = "Reproduciendo"
                TimerNextMix.Enabled = True
                Command25.Visible = True
                Command22.Visible = False
            End If
        End If
    End Sub
    
    Private Sub Button2_Click_4(ByVal sender As System.Object, ByVal e As System.EventArgs)
        
    End Sub
    
    ''' <summary>
    ''' These handlers give the Sellos button separate pictures for pressed, hover, leave and
    ''' release; PictureBox112, 113 and 114 follow the same pattern below.
    ''' </summary>
    Private Sub PictureBox88_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox88.MouseDown
        PictureBox88.Image = My.Resources.sellosClick
    End Sub
    
    Private Sub PictureBox88_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox88.MouseEnter
        
    End Sub
    
    Private Sub PictureBox88_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox88.MouseHover
        PictureBox88.Image = My.Resources.sellosVisible
    End Sub
    
    Private Sub PictureBox88_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox88.MouseLeave
        PictureBox88.Image = My.Resources.sellosInvisible
    End Sub
    
    Private Sub PictureBox88_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox88.MouseMove
        
    End Sub
    
    Private Sub PictureBox88_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox88.MouseUp
        PictureBox88.Image = My.Resources.sellosVisible
    End Sub
    Private Sub PictureBox112_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox112.MouseDown
        PictureBox112.Image = My.Resources.CDJClic
    End Sub
    
    Private Sub PictureBox112_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox112.MouseHover
        PictureBox112.Image = My.Resources.CDJvisible
    End Sub
    
    Private Sub PictureBox112_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox112.MouseLeave
        PictureBox112.Image = My.Resources.CDjInvible
    End Sub
    
    Private Sub PictureBox112_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox112.MouseUp
        PictureBox112.Image = My.Resources.CDJvisible
    End Sub
    Private Sub Command5_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        
    End Sub
    
    ''' <summary>
    ''' Record callback that pushes each captured block into the chan(0) stream. BASS reads a
    ''' non-zero return as an order to keep recording, so -1 never ends the capture.
    ''' </summary>
    Public Function RecordingCallback(ByVal handle As Long, ByVal buffer As Long, ByVal length As Long, ByVal user As Long) As Long
        Bass.BASS_StreamPutData(chan(0), buffer, CInt(length))
        Return -1
    End Function
    
    Private Sub PictureBox113_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        
    End Sub
    
    Private Sub PictureBox113_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        
    End Sub
    
    Private Sub PictureBox113_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs)
        
    End Sub
    
    Private Sub PictureBox113_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
        
    End Sub
    
    Private Sub PictureBox113_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        
    End Sub
    
    Private Sub PictureBox114_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        
    End Sub
    
    Private Sub PictureBox114_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        
    End Sub
    
    Private Sub PictureBox114_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        
    End Sub
    
    Private Sub PictureBox114_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs)
        
    End Sub
    
    Private Sub PictureBox114_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
        
    End Sub
    
    Private Sub PictureBox114_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        
    End Sub
    
    ''' <summary>
    ''' Switches the side panel to the note box and clears listadjac, hiding the SMS group and both
    ''' buttons.
    ''' </summary>
    Private Sub PictureBox113_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox113.Click
        Button4.Visible = False
        TxtNota.Visible = True
        GrupSMS.Visible = False
        Button1.Visible = False
        listadjac = False
    End Sub
    
    Private Sub Label56_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        
    End Sub
    
    ''' <summary>
    ''' segundo is passed with BASS_POS_BYTE, so the deck's decode position is set to byte 14, not
    ''' to second 14.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim segundo As Long = 14
        BassMix.BASS_Mixer_ChannelSetPosition(ModSonido.chan(TextRpmain), segundo, BASSMode.BASS_POS_BYTE Or BASSMode.BASS_POS_DECODE)
    End Sub
    Private Sub CheckSMS()
        
    End Sub
    Private Sub DecodeMSG(ByVal ToEncode As String)
        
    End Sub
    
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        
    End Sub
    
    Private Sub PictureBox114_Click_2(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox114.Click
        ' The messages of the SMS table fill the pads list as Sel_MouseUp reads them: sender in
        ' columns 0 and 1, state in 2, text in 3, and the state again in 4 as the row's type
        ' ("No leído" shows the message logo).
        Listasellos.Items.Clear()
        Dim RsS As New Recordset
        RsS.Open("Select * from SMS", ConexioN, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockReadOnly)
        Do While Not RsS.EOF
            ' Concatenating with "" turns a DBNull field into an empty string, so rows with empty
            ' columns still load.
            Dim itm As ListViewItem = Listasellos.Items.Add(RsS.Fields("emisor").Value & "")
            itm.SubItems.Add(RsS.Fields("emisor").Value & "")
            itm.SubItems.Add(RsS.Fields("Estado").Value & "")
            itm.SubItems.Add(RsS.Fields("TextMSG").Value & "")
            itm.SubItems.Add(RsS.Fields("Estado").Value & "")
            RsS.MoveNext()
        Loop
        RsS.Close()
        ' Unlike the other list sources, the SMS view shows Button1 and LblSMS; LblSMS is cleared
        ' for the new view.
        csel = 0
        CargarNuevaListaSel(0)
        BarraSel(0)
        listadjac = False
        Panelcj.Visible = False
        TxtNota.Visible = False
        LblSMS.Text = ""
        LblSMS.Visible = True
        GrupSMS.Visible = True
        Button1.Visible = True
    End Sub
    
    Private Sub Label63_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        
    End Sub
    
    Private Sub PictureBox115_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Explorer.Show()
    End Sub
    
    Private Sub PictureBox113_MouseDown1(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox113.MouseDown
        PictureBox113.Image = My.Resources.Notaclick
    End Sub
    
    Private Sub PictureBox113_MouseHover1(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox113.MouseHover
        PictureBox113.Image = My.Resources.NotaVisible
    End Sub
    
    Private Sub PictureBox113_MouseLeave1(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox113.MouseLeave
        PictureBox113.Image = My.Resources.NotaInvisible
    End Sub
    
    Private Sub PictureBox113_MouseUp1(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox113.MouseUp
        PictureBox113.Image = My.Resources.NotaVisible
    End Sub
    
    Private Sub PictureBox114_MouseDown1(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox114.MouseDown
        PictureBox114.Image = My.Resources.MensajesClick
    End Sub
    
    Private Sub PictureBox114_MouseHover1(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox114.MouseHover
        PictureBox114.Image = My.Resources.MensajesVisibles
    End Sub
    
    Private Sub PictureBox114_MouseLeave1(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox114.MouseLeave
        PictureBox114.Image = My.Resources.MensajesInvisible
    End Sub
    
    Private Sub PictureBox114_MouseUp1(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox114.MouseUp
        PictureBox114.Image = My.Resources.MensajesVisibles
    End Sub
    
    Private Sub PictureBox90_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox90.Click
        
        
    End Sub
    
    ''' <summary>
    ''' Sets the same mdrr flag as the list slider.
    ''' </summary>
    Private Sub PictureBox90_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox90.MouseDown
        mdrr = True
    End Sub
    
    ''' <summary>
    ''' Volume fader drag. The knob follows the pointer only while the pointer stays within
    ''' FenderSimulacro; outside it the handler returns without moving the knob. Elmove is pixels
    ''' per percent and nuevoTop is the percent from the top: a 200 px fader gives an Elmove of 2,
    ''' and a knob 50 px down gives a nuevoTop of 25, a TextBase of 75 and a volume of 0.75.
    ''' </summary>
    Private Sub PictureBox90_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox90.MouseMove
        If mdrr = True Then
            Dim nuevoTop As Short
            If PictureBox90.Top + e.Y < FenderSimulacro.Top Then
                nuevoTop = 0
                Exit Sub
            ElseIf PictureBox90.Top + e.Y > FenderSimulacro.Top + FenderSimulacro.Height Then
                nuevoTop = 100
                Exit Sub
            Else
                Dim Elmove As Double = FenderSimulacro.Height / 100
                PictureBox90.Top = e.Y + PictureBox90.Top
                Dim Yeye As Integer
                Dim PX As Integer = PictureBox90.Top - FenderSimulacro.Top + Yeye
                nuevoTop = PX / Elmove
                Dim Volum As Double = (100 - nuevoTop) / 100
                TextBase.Value = 100 - nuevoTop
                ' With OR2 checked, only TextBase follows the knob and the Mixer volume keeps its
                ' value.
                If OR2.Checked = False Then
                    Bass.BASS_ChannelSetAttribute(Mixer, 2, Volum)
                End If
            End If
        End If
    End Sub
    
    Private Sub PictureBox90_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox90.MouseUp
        mdrr = False
    End Sub

    ''' <summary>
    ''' Puts the background-track knob where PictureBox90_MouseMove would leave it for this volume:
    ''' the top of the fader is 100 and the bottom 0. While the knob is dragged it is left to the mouse.
    ''' </summary>
    Private Sub Fenderixer(ByVal vol As Short)
        ' The list slider also raises mdrr, so the knob is not moved while that slider is held
        ' either.
        If mdrr Then Exit Sub
        If vol < 0 Then vol = 0
        If vol > 100 Then vol = 100
        ' This is the drag in reverse. Volume 75 on a 200 px fader puts the Top (100 - 75) × 200 /
        ' 100 = 50 px below the fader's top, the point where a drag reads a nuevoTop of 25.
        ' Out-of-range volumes are clamped first.
        PictureBox90.Top = FenderSimulacro.Top + (100 - vol) * FenderSimulacro.Height / 100
    End Sub
    
    ''' <summary>
    ''' Bound to Label63. A minimized news window is restored maximized; otherwise the window is
    ''' shown.
    ''' </summary>
    Private Sub PictureBox116_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label63.Click
        If newsform.WindowState = FormWindowState.Minimized Then
            newsform.WindowState = FormWindowState.Maximized
        Else
            newsform.Show()
        End If
    End Sub
    
    ''' <summary>
    ''' Microphone toggle. With MoManAct set, it only flips the label and MicroIsActive and leaves
    ''' the recording alone. Otherwise it either starts a 44100 Hz mono float capture, plus a stereo
    ''' one fed into Mezclador when CheckBox1 is checked, or stops and frees the capture when
    ''' MicroIsActive is already set.
    ''' </summary>
    Private Sub PictureBox150_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox150.Click
        If MoManAct = True Then
            If Label14.Text = "Hablando" Then
                Label14.Text = "Parado"
                MicroIsActive = False
            Else
                Label14.Text = "Hablando"
                MicroIsActive = True
            End If
        Else
            If MicroIsActive = False Then
                ' No callback is passed. The handle returned here is the one played, stopped and
                ' freed below.
                rchan = Bass.BASS_RecordStart(44100, 1, BASSFlag.BASS_SAMPLE_FLOAT, Nothing, 0)
                If CheckBox1.Checked = True Then
                    rChanC = Bass.BASS_RecordStart(44100, 2, BASSFlag.BASS_SAMPLE_FLOAT, Nothing, 0)
                End If
                ' An rchan of 0 means the capture could not start; MicroIsActive stays False, so
                ' the next click tries again.
                If rchan = 0 Then
                    CMsg.PantallaMSG("Error al intentar el incio de la captura de audio. Por favor, verifique la configuración.", "", "Error entrada de audio")
                Else
                    Bass.BASS_ChannelPlay(rchan, False)
                    If CheckBox1.Checked = True Then
                        BassMix.BASS_Mixer_StreamAddChannel(Mezclador, rChanC, BASSFlag.BASS_STREAM_DECODE)
                    End If
                    ' TimerMix2 runs only while the microphone is live. VolT is "Fondo" during
                    ' that time and becomes "Nada" after stopping.
                    TimerMix2.Enabled = True
                    Application.DoEvents()
                    VolT = "Fondo"
                    MicroIsActive = True
                End If
            Else
                TimerMix2.Enabled = False
                Label14.Text = "Esperando"
                Application.DoEvents()
                VolT = "Nada"
                Bass.BASS_ChannelStop(rchan)
                Bass.BASS_ChannelStop(rChanC)
                Bass.BASS_StreamFree(rchan)
                MicroIsActive = False
            End If
        End If
    End Sub
    
    ''' <summary>
    ''' The image follows only the pointer: pressed, hover and leave each set their own picture,
    ''' whatever the state of the microphone.
    ''' </summary>
    Private Sub PictureBox150_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox150.MouseDown
        PictureBox150.Image = My.Resources.MicroActivado
    End Sub
    
    Private Sub PictureBox150_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox150.MouseHover
        PictureBox150.Image = My.Resources.MicroDesactivado
    End Sub
    
    Private Sub PictureBox150_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox150.MouseLeave
        PictureBox150.Image = My.Resources.MicroInvisible
    End Sub
    
End Class
