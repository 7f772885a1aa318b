' Resizes the form's controls in proportion to the window, plays a spoken time announcement, and
' ducks the main playback channel while other sounds play. It also tracks list clicks that feed a
' preview player and a queue. myresize scales each control by the ratio of the new size to the
' stored base size (ancho, alto), then makes the new size the base. Dar_Hora finds the
' announcement folder for the current hour and weekday in the HoraLoc table and loads the hour
' file into the ring of eleven Seller streams. MartiguadorTMr polls that ring each tick and lowers
' or restores the main channel volume. Each list's MouseDown stores its name in ArrV, and
' SliderMonitor_OLEDragDrop reads it to pick which list's focused row to preview.
Imports Un4seen.Bass
Imports AxComctlLib
Imports Microsoft.VisualBasic.Compatibility

Partial Friend Class Form1
	Inherits System.Windows.Forms.Form

#Region "Overrides dims"

    ''' <summary>
    ''' The ducking timer reads this label's text: "Hablando" forces the volume down and "Esperando"
    ''' lets it rise, but only while OR1 is checked.
    ''' </summary>
    Public WithEvents Label14 As Label

#End Region

#Region "Resize"

    ''' <summary>
    ''' Does nothing until nocargado is set. The first call after that only sets primero and
    ''' returns, so the layout is never scaled against base sizes that are not yet valid.
    ''' </summary>
    Private Sub myresize()
        If nocargado Then
            If WindowState <> FormWindowState.Minimized Then
                If primero = False Then
                    primero = True
                    Exit Sub
                End If
                Dim MUp As Integer
                ' FormatNumber returns text with two decimals, and assigning it to an Integer
                ' rounds it to a whole percent. For example, a width of 1200 against ancho 1000
                ' gives 120, so every left and width below is multiplied by 1.2.
                MUp = FormatNumber(Me.Width * 100 / ancho, 2)
                Dim hop As Integer
                hop = FormatNumber(Me.Height * 100 / alto, 2)
                For Each c As Control In Me.Controls
                    c.Top = CType(Math.Round(c.Top * hop / 100.0), Integer)
                    c.Left = CType(Math.Round(c.Left * MUp / 100.0), Integer)
                    c.Width = CType(Math.Round(c.Width * MUp / 100.0), Integer)
                    c.Height = CType(Math.Round(c.Height * hop / 100.0), Integer)
                Next

                ' Child positions are relative to their container, so the controls inside each
                ' rpback, rrback and selBack container and inside Panel1 are scaled in separate
                ' loops. The loop bounds must match the number of containers in each array.
                Dim d As Integer
                For d = 0 To 4
                    For Each c As Control In rpback(d).Controls
                        c.Top = CType(Math.Round(c.Top * hop / 100.0), Integer)
                        c.Left = CType(Math.Round(c.Left * MUp / 100.0), Integer)
                        c.Width = CType(Math.Round(c.Width * MUp / 100.0), Integer)
                        c.Height = CType(Math.Round(c.Height * hop / 100.0), Integer)
                    Next
                Next

                For d = 0 To 7
                    For Each c As Control In rrback(d).Controls
                        c.Top = CType(Math.Round(c.Top * hop / 100.0), Integer)
                        c.Left = CType(Math.Round(c.Left * MUp / 100.0), Integer)
                        c.Width = CType(Math.Round(c.Width * MUp / 100.0), Integer)
                        c.Height = CType(Math.Round(c.Height * hop / 100.0), Integer)
                    Next
                Next

                For d = 0 To 4
                    For Each c As Control In selBack(d).Controls

                        c.Top = CType(Math.Round(c.Top * hop / 100.0), Integer)
                        c.Left = CType(Math.Round(c.Left * MUp / 100.0), Integer)
                        c.Width = CType(Math.Round(c.Width * MUp / 100.0), Integer)
                        c.Height = CType(Math.Round(c.Height * hop / 100.0), Integer)
                    Next
                Next

                For Each c As Control In Panel1.Controls
                    c.Top = CType(Math.Round(c.Top * hop / 100.0), Integer)
                    c.Left = CType(Math.Round(c.Left * MUp / 100.0), Integer)
                    c.Width = CType(Math.Round(c.Width * MUp / 100.0), Integer)
                    c.Height = CType(Math.Round(c.Height * hop / 100.0), Integer)
                Next
                ' The new size becomes the base once its ratio moved off 100, so the next resize
                ' scales relative to this one and not to the original layout.
                If MUp <> 100 Then ancho = Me.Width
                If hop <> 100 Then alto = Me.Height
                ' Set after scaling, so the cover frame and the message label exactly fill their
                ' parents instead of carrying their own rounded sizes.
                Portadamarco.Width = Portadapadre.Width
                Portadamarco.Height = Portadapadre.Height
                LblSMS.Width = GrupSMS.Width
                LblSMS.Height = GrupSMS.Height
            End If
        End If
    End Sub

    Private Sub Form1_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Resize
        myresize()
        ' Runs after myresize, so the message bar always spans the full form width and ignores its
        ' scaled width.
        CMsg.Width = Me.Width
    End Sub
#End Region

    Private Sub Dar_Hora()
        Dim Cn As New ADODB.Connection
        Dim Rs As New ADODB.Recordset
        Dim dia As Short
        Dim hora As Short
        Dim Ta As Short
        ' Ta is the minutes. "Hhmm" and "HH00" both format as numbers, and subtracting them
        ' removes the hour: at 14:37, 1437 - 1400 gives 37. Weekday with Monday as the first day
        ' returns 1 to 7.
        hora = CType(VB6.Format(TimeOfDay, "HH"), Short)
        Ta = VB6.Format(TimeOfDay, "Hhmm") - VB6.Format(TimeOfDay, "HH00")
        dia = Weekday(Now, 2)

        Rs = New ADODB.Recordset

        ' One row per hour. Field dia + 1 holds that weekday's folder name, so Monday reads field
        ' 2 and Sunday reads field 8.
        Rs.Open("SELECT * FROM HoraLoc where Hora=" & CStr(hora), BaseDeDatos.ConexioN, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        ' listS holds the hour file, the minute file and the "Nada" marker, in that order. At
        ' 14:37 with folder F, the entries are <base>\Hora\F\h14.mp3 and <base>\Hora\F\m37.mp3.
        listS.Items.Clear()
        listS.Items.Add(Form2.TextBox13.Text & "\Hora\" & Rs.Fields(dia + 1).Value & "\" & "h" & hora & ".mp3")
        listS.Items.Add(Form2.TextBox13.Text & "\Hora\" & Rs.Fields(dia + 1).Value & "\" & "m" & Ta & ".mp3")
        listS.Items.Add("Nada")
        ' Frees whatever stream the slot held from its last use before the slot gets a new handle.
        Bass.BASS_StreamFree(Seller(sXF))
        ' A decoding float stream, so it produces data only through the channel it is added to,
        ' not by itself.
        Seller(sXF) = Bass.BASS_StreamCreateFile(VB6.GetItemString(listS, 0), 0, 0, BASSFlag.BASS_STREAM_DECODE Or BASSFlag.BASS_SAMPLE_FLOAT)
        ' After the Clear, the top visible entry is the hour file. Removing it leaves the minute
        ' file as item 0, followed by "Nada".
        listS.Items.RemoveAt(listS.TopIndex)
        Bass.BASS_ChannelSetAttribute(Seller(sXF), BASSAttribute.BASS_ATTRIB_VOL, MasterVol / 100)
        ' A zero handle means the file could not be opened. In that case the slot index does not
        ' advance, and the next call reuses the same slot.
        If Seller(sXF) = 0 Then
            CMsg.PantallaMSG("No se puede reproducir el el archivo de hora ", Rs.Fields(dia + 1).Value, "Error de archivo de hora")
            Rs.Close()
        Else

            ' When nextpr is set, the main channel fades to silence over 300 ms so the
            ' announcement is heard alone.
            If nextpr Then Bass.BASS_ChannelSlideAttribute(chan(TextRpmain), BASSAttribute.BASS_ATTRIB_VOL, 0, 300)

            AgregarCanal(Seller(sXF))
            ' HM keeps the slot that holds the announcement. sXF then wraps from 10 back to 0,
            ' which gives the same 11 slots that the ducking timer scans.
            HM = sXF
            sXF = sXF + 1
            If sXF = 11 Then
                sXF = 0
            End If
            Rs.Close()

        End If


    End Sub

    Private Sub Horaboton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        Dar_Hora()
    End Sub

    Private Sub Horaboton_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs)
        ' The WinForms button flags divided by &H100000 give the VB6 button codes. Left (&H100000)
        ' becomes 1 and Right (&H200000) becomes 2.
        Dim Button As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
        If Button = VB6.MouseButtonConstants.RightButton Then
            Agregar_Hora()
        End If

    End Sub

    ''' <summary>
    ''' Appends a time-announcement row to the queue. A fresh ListViewItem has only its text
    ''' subitem, so each column test takes the Insert branch and fills columns 1 to 5 in order.
    ''' Subir_TodoAgregado then runs with the new row present.
    ''' </summary>
    Private Sub Agregar_Hora()
       Dim num As Short
       num = rrLista.Items.Count
       rrLista.Items.Add("Hora")
       If rrLista.Items(num).SubItems.Count > 1 Then
            rrLista.Items(num).SubItems(1).Text = "Hora"
        Else
            rrLista.Items(num).SubItems.Insert(1, New ListViewItem.ListViewSubItem(Nothing, "Hora"))
        End If
        If rrLista.Items(num).SubItems.Count > 2 Then
            rrLista.Items(num).SubItems(2).Text = "--:--"
        Else
            rrLista.Items(num).SubItems.Insert(2, New ListViewItem.ListViewSubItem(Nothing, "--:--"))
        End If
        If rrLista.Items(num).SubItems.Count > 3 Then
            rrLista.Items(num).SubItems(3).Text = "Hora"
        Else
            rrLista.Items(num).SubItems.Insert(3, New ListViewItem.ListViewSubItem(Nothing, "Hora"))
        End If
        If rrLista.Items(num).SubItems.Count > 4 Then
            rrLista.Items(num).SubItems(4).Text = "Hora"
        Else
            rrLista.Items(num).SubItems.Insert(4, New ListViewItem.ListViewSubItem(Nothing, "Hora"))
        End If
        If rrLista.Items(num).SubItems.Count > 5 Then
            rrLista.Items(num).SubItems(5).Text = "automático"
        Else
            rrLista.Items(num).SubItems.Insert(5, New ListViewItem.ListViewSubItem(Nothing, "automático"))
        End If
        Subir_TodoAgregado()

    End Sub

    Private Sub HScroll1X_Change()


    End Sub

    Private Sub HScroll1_ClickEvent(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles HScroll1.ClickEvent


    End Sub

    Private Sub checarIntro()

    End Sub

    Private Sub Label18_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PictureBox2.Click
        ' Any value other than "Reproduciendo", including an empty one, switches to
        ' "Reproduciendo".
        If Text4 = "Reproduciendo" Then

            Text4 = "Pausado"
        Else
            Text4 = "Reproduciendo"
        End If

    End Sub

    Private Sub ListMixer1_Click()

    End Sub

    Private Sub OpVelocidad2_Click()
        ' TextVelocidad is the drop per tick and TextVelocidad2 the rise per tick in
        ' MartiguadorTMr. This setting fades down faster and up more slowly than OpVelocidad3.
        TextVelocidad = "16"
        TextVelocidad2 = "8"
    End Sub

    Private Sub OpVelocidad3_Click()
        TextVelocidad = "12"
        TextVelocidad2 = "3"
    End Sub


    Private Sub WindowsMediaPlayer1_OpenStateChange(ByVal NewState As Integer)

    End Sub

    Private Sub Text6_presskey(ByRef KeyAscii As Short)

    End Sub

    Private Sub S_Click()


    End Sub

    ''' <summary>
    ''' Ocultar_BB and Mostrar_BB show or hide the same six buttons together. Hovering over rrLista
    ''' shows them and hovering over rrrrlista hides them.
    ''' </summary>
    Private Sub Ocultar_BB()

        Command34.Visible = False
        Command35.Visible = False
        Command28.Visible = False
        Command31.Visible = False
        Command32.Visible = False
        Command33.Visible = False
    End Sub

    Private Sub Mostrar_BB()

        Command34.Visible = True
        Command35.Visible = True
        Command28.Visible = True
        Command31.Visible = True
        Command32.Visible = True
        Command33.Visible = True

    End Sub

    ''' <summary>
    ''' Runs the ducking on each tick. Volumes are kept as 0 to 100 in VolRpmain and divided by 100
    ''' for BASS, which takes 0 to 1.
    ''' </summary>
    Private Sub MartiguadorTMr_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MartiguadorTMr.Tick
        Dim Z As Short

        Dim sten As Short
        Dim Hj As Short
        FenderMaster(VolRpmain(TextRpmain))
        ' Hj becomes 1 as soon as any of the 11 Seller slots is playing. It stays 0 when none is
        ' playing.
        For sten = 0 To 10
            If Bass.BASS_ChannelIsActive(Seller(sten)) = BASSActive.BASS_ACTIVE_PLAYING Then
                Hj = 1
                Exit For
            Else
                Hj = 0
            End If
        Next

        ' The first test fails only when Hj is 0, so the ElseIf below is true whenever it is
        ' reached. Both branches change nothing unless TextComandos is "Nada".
        If Hj = 1 Or ((Label14.Text = "Hablando") And OR1.CheckState = CheckState.Checked) Then
            If TextComandos = "Nada" Then

                TextBajarMaster = VolRpmain(TextRpmain)
                TextBajarMaster = TextBajarMaster - TextVelocidad
                ' The floor Z is a percentage of MasterVol taken from Form2.Text1. "Hablando"
                ' replaces it with TextBase. For example, MasterVol 80 and Text1 "30" give a floor
                ' of 24. With a step of 16, a volume of 50 becomes 34, and the next tick's 18 is
                ' raised to 24.
                If Hj = 1 Then Z = CShort(MasterVol * (CType(Form2.Text1.Text, Short) / 100.0))

                If Label14.Text = "Hablando" Then Z = System.Convert.ToInt16(TextBase.Value)
                If TextBajarMaster < Z Then TextBajarMaster = Z


                Call Bass.BASS_ChannelSetAttribute(chan(TextRpmain), BASSAttribute.BASS_ATTRIB_VOL, TextBajarMaster / 100)
                VolRpmain(TextRpmain) = TextBajarMaster
                TextOtro = "Sellado"
            End If
        ElseIf Hj = 0 Or ((Label14.Text = "Esperando") And OR1.CheckState = CheckState.Checked) Then
            If TextComandos = "Nada" Then

                TextBajarMaster = VolRpmain(TextRpmain)
                ' Rises by TextVelocidad2 per tick up to MasterVol. For example, from 24 with a
                ' step of 8 it reaches 80 after seven ticks, and TextOtro returns to "Nada" when
                ' it reaches the cap.
                TextBajarMaster = TextBajarMaster + TextVelocidad2
                If TextBajarMaster > MasterVol Then
                    TextBajarMaster = MasterVol
                    TextOtro = "Nada"

                End If
                Call Bass.BASS_ChannelSetAttribute(chan(TextRpmain), BASSAttribute.BASS_ATTRIB_VOL, TextBajarMaster / 100)
                VolRpmain(TextRpmain) = TextBajarMaster
            End If
        End If

    End Sub

    Private Sub CargarIntro()


    End Sub

    Private Sub PantallaSonido_MouseUp(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs)
        Dim Button As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
        If Button = VB6.MouseButtonConstants.LeftButton Then
            ' Each left click steps specmode through 0, 1, 2 and 3 and back to 0, and allocates a
            ' new 28281-byte specbuf.
            specmode = (specmode + 1) Mod 4
            specbuf = New Byte(28280) {}
        End If
    End Sub

    Private Sub rLista_ControlAdded(ByVal sender As Object, ByVal e As System.Windows.Forms.ControlEventArgs) Handles rLista.ControlAdded

    End Sub

    ''' <summary>
    ''' A row chosen in the library list makes it the list the monitor reads from, as a press on
    ''' it does. It queues nothing: the library slots queue through RR_Marriba.
    ''' </summary>
    Private Sub rLista_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rLista.SelectedIndexChanged
        ' Setting ArrV here as well as on MouseDown keeps it correct when the row changes from the
        ' keyboard.
        ArrV = "rLista"
    End Sub

    Private Sub rLista_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles rLista.MouseDown

        Dim Button As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
        ' ArrV records the list last pressed. SliderMonitor_OLEDragDrop compares it
        ' case-sensitively, so each list's spelling here must match the one tested there.
        ArrV = "rLista"

    End Sub

    Private Sub rLista_MouseUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles rLista.MouseUp

    End Sub

    Private Sub RRlista_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles rrLista.Click
        Dim v As Short
        If Me.rrLista.Items.Count > 0 Then
            ' Marks the focused row as selected and bold, then Colorear_rrLista recolors the list.
            Me.rrLista.FocusedItem.Selected = True
            Me.rrLista.FocusedItem.Font = VB6.FontChangeBold(Me.rrLista.FocusedItem.Font, True)
            For v = 1 To 4

            Next v
            Colorear_rrLista()
        End If
    End Sub

    Private Sub rrLista_DragOver(ByRef Source As System.Windows.Forms.Control, ByRef X As Single, ByRef Y As Single, ByRef State As Short)

        If ArrV = "rLista" Then

        End If

    End Sub

    Private Sub rrLista_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles rrLista.MouseDown
        Dim Button As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)


        ArrV = "rrLista"
    End Sub

    Private Sub rrLista_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles rrLista.MouseMove
        Dim Button As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)


        Call Mostrar_BB()
    End Sub

    ''' <summary>
    ''' Copies the focused library row's text and columns 1 to 3 into a new queue row, with column 4
    ''' set to "Fondo". The focused row needs at least four subitems.
    ''' </summary>
    Private Sub rrrLista_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles rrrLista.DoubleClick
        Dim num As Short

        num = rrLista.Items.Count
        rrLista.Items.Add(rrrLista.FocusedItem.Text)
        If rrLista.Items(num).SubItems.Count > 1 Then
            rrLista.Items(num).SubItems(1).Text = rrrLista.FocusedItem.SubItems(1).Text
        Else
            rrLista.Items(num).SubItems.Insert(1, New ListViewItem.ListViewSubItem(Nothing, rrrLista.FocusedItem.SubItems(1).Text))
        End If
        If rrLista.Items(num).SubItems.Count > 2 Then
            rrLista.Items(num).SubItems(2).Text = rrrLista.FocusedItem.SubItems(2).Text
        Else
            rrLista.Items(num).SubItems.Insert(2, New ListViewItem.ListViewSubItem(Nothing, rrrLista.FocusedItem.SubItems(2).Text))
        End If
        If rrLista.Items(num).SubItems.Count > 3 Then
            rrLista.Items(num).SubItems(3).Text = rrrLista.FocusedItem.SubItems(3).Text
        Else
            rrLista.Items(num).SubItems.Insert(3, New ListViewItem.ListViewSubItem(Nothing, rrrLista.FocusedItem.SubItems(3).Text))
        End If
        If rrLista.Items(num).SubItems.Count > 4 Then
            rrLista.Items(num).SubItems(4).Text = "Fondo"
        Else
            rrLista.Items(num).SubItems.Insert(4, New ListViewItem.ListViewSubItem(Nothing, "Fondo"))
        End If
    End Sub

    Private Sub rrrLista_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles rrrLista.MouseDown
        Dim Button As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)

        ArrV = "rrrLista"
    End Sub

    Private Sub rrrrlista_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles rrrrlista.Click
        Dim i As Boolean
        Dim e As Boolean
        ' i is true for IndexR 0 to 4 and e is true for 5 to 9.
        i = (IndexR = 0) Or (IndexR = 1) Or (IndexR = 2) Or (IndexR = 3) Or (IndexR = 4)
        e = (IndexR = 5) Or (IndexR = 6) Or (IndexR = 7) Or (IndexR = 8) Or (IndexR = 9)

    End Sub

    ''' <summary>
    ''' A radio element chosen in the list goes to the end of the queue, typed with its category
    ''' (column 4). The event also comes when the old row loses the selection; that one queues
    ''' nothing.
    ''' </summary>
    Private Sub rrrrlista_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rrrrlista.SelectedIndexChanged
        If rrrrlista.SelectedItems.Count > 0 AndAlso rrrrlista.FocusedItem IsNot Nothing Then
            Agregar_RadioLista(rrrrlista.FocusedItem.SubItems(4).Text)
            CargarNuevaListaRp(crp)
        End If
    End Sub

    Private Sub rrrrlista_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles rrrrlista.MouseDown
        Dim Button As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)

        ArrV = "rrrrLista"
    End Sub

    Private Sub rrrrlista_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles rrrrlista.MouseMove
        Dim Button As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)


        Call Ocultar_BB()
    End Sub

    Private Sub Slider1_Scroll(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)


    End Sub

    Private Sub Slider2_Click()


    End Sub

    Private Sub SliderMix_Scroll(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SliderMix.Scroll


    End Sub

    ''' <summary>
    ''' The background-track volume. The slider stands upright with its minimum at the top, as
    ''' HScroll1 does, so the value is turned over: the top is silence and the bottom full volume.
    ''' </summary>
    Private Sub VolMix_Scroll(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles VolMix.Scroll
        ' For example, a slider value of 30 gives VolMixer 70, which reaches BASS as 0.7. The same
        ' value goes to TextMus and to the Fenderixer display.
        VolMixer = 100 - VolMix.Value
        TextMus = VolMixer
        Bass.BASS_ChannelSetAttribute(Mixer, BASSAttribute.BASS_ATTRIB_VOL, VolMixer / 100)
        Fenderixer(VolMixer)
    End Sub

    Private Sub SliderMonitor_MouseUpEvent(ByVal eventSender As System.Object, ByVal eventArgs As AxComctlLib.ISliderEvents_MouseUpEvent)

        ' Button 2 is the right button in the ActiveX slider's codes. It stops the preview without
        ' freeing it.
        If eventArgs.button = 2 Then
            Bass.BASS_ChannelStop(Monitor)
        End If
    End Sub

    Private Sub SliderMonitor_OLEDragDrop(ByVal eventSender As System.Object, ByVal eventArgs As AxComctlLib.ISliderEvents_OLEDragDropEvent)
        ' Frees the previous preview before a new one replaces it. Column 3 of the focused row in
        ' the list named by ArrV is the file path. The stream is opened without the decode flag,
        ' so it can play directly.
        Bass.BASS_StreamFree(Monitor)

        If ArrV = "rLista" Then
            Monitor = Bass.BASS_StreamCreateFile(rLista.FocusedItem.SubItems(3).Text, 0, 0, BASSFlag.BASS_DEFAULT)
        Else
            If ArrV = "rrLista" Then
                Monitor = Bass.BASS_StreamCreateFile(rrLista.FocusedItem.SubItems(3).Text, 0, 0, BASSFlag.BASS_DEFAULT)
            Else
                If ArrV = "rrrLista" Then

                    Monitor = Bass.BASS_StreamCreateFile(rrrLista.FocusedItem.SubItems(3).Text, 0, 0, BASSFlag.BASS_DEFAULT)
                Else
                    If ArrV = "rrrrLista" Then
                        Monitor = Bass.BASS_StreamCreateFile(rrrrlista.FocusedItem.SubItems(3).Text, 0, 0, BASSFlag.BASS_DEFAULT)
                    Else
                        Exit Sub
                    End If
                End If
            End If

        End If
        ' A nonzero handle converts to True. A zero handle, where the file could not be opened,
        ' plays nothing.
        If Monitor Then
            Bass.BASS_ChannelPlay(Monitor, False)
        End If

    End Sub

    Private Sub Text6_Click(sender As Object, e As EventArgs) Handles Text6.Click

    End Sub

    Private Sub Text6_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Text6.TextChanged
    End Sub

    Private Sub Text6_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Text6.Enter
        ' Selects all the text on focus, so typing replaces the previous search.
        Text6.SelectionStart = 0
        Text6.SelectionLength = Text6.Text.Length
    End Sub

    Private Sub Text6_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Text6.KeyPress
        ' Any error in the search or list load below is skipped silently and execution continues
        ' with the next statement.
        On Error Resume Next
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        ' Enter runs the search. Handled stops the key from reaching the box. The whole text is
        ' selected again, and crrm and Crr are reset to 0, so the results load from the beginning.
        If KeyAscii = 13 Then
            eventArgs.Handled = True
            Buscar_Musica2()
            Text6.SelectionStart = 0
            Text6.SelectionLength = Text6.Text.Length
            crrm = 0
            Crr = 0
            CargarNuevaListaR(crrm)

        End If


    End Sub

    Private Sub Timer12_Timer()

    End Sub

    Private Sub Timer2_Timer()


    End Sub

    Private Sub contador_timer()
    End Sub

    Private Sub Timer4_Timer()


    End Sub

    Private Sub Timer5_Timer()
    End Sub

    Private Sub TextBase_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs)
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)

        Select Case KeyAscii
            ' Digits, Delete (&H7F) and Backspace (&H8) pass unchanged. Any other key resets
            ' TextBase to "15". Neither case changes KeyAscii, so the character is written back as
            ' typed, and the Handled test only fires for a NUL key.
            Case Asc("0") To Asc("9"), &H7F, &H8

            Case Else
                TextBase.Value = "15"


        End Select
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    Private Sub Timer1_Timer(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer1.Tick

    End Sub
End Class
