' Handles mouse and wheel events for list rows built from parallel arrays of controls. These rows
' draw visible windows over rLista (eight rows) and over rrLista, Listasellos and ListaFX (five
' rows each). Each handler finds the row from the sender's position in one of its arrays, then
' adds the list's scroll offset (Crr or crrm, crp, csel, cfx) to reach the ListView item. Hover
' handlers set the shared BackPress flag so a highlight is applied once, and the leave handlers
' clear it. Wheel handlers move an offset by one row, redraw through the CargarNuevaLista routines
' and place the slider with the Barra routines. Clicks open folders, queue items, send them to the
' monitor, play effects or mark messages read in the database.
Imports ADODB
Imports Un4seen.Bass
Imports AxSHDocVw
Imports System.Management
Imports System.Data.OleDb
Imports Microsoft.Reporting.WinForms
Imports WebKitBrowser
Imports System.Threading.Timer

Partial Friend Class Form1
    Inherits System.Windows.Forms.Form







    ''' <summary>
    ''' Mouse-down on an rLista row: finds the row from whichever label, background or logo array
    ''' holds the sender, then tints the song, artist and duration labels light blue as pressed
    ''' feedback; RR_Marriba turns them white again on release.
    ''' </summary>
    Private Sub RR_Mabajo(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Dim numero As Integer
        numero = Array.IndexOf(rrcancion, sender)
        If numero = -1 Then
            numero = Array.IndexOf(rrArtista, sender)
        End If
        If numero = -1 Then
            numero = Array.IndexOf(rrback, sender)

        End If
        If numero = -1 Then
            numero = Array.IndexOf(rrduracion, sender)
        End If
        If numero = -1 Then
            numero = Array.IndexOf(rrlogo, sender)

        End If
        rrArtista(numero).ForeColor = Color.LightBlue
        rrcancion(numero).ForeColor = Color.LightBlue
        rrduracion(numero).ForeColor = Color.LightBlue
    End Sub

    ''' <summary>
    ''' Mouse-up on an rLista row: restores white labels, then acts on the item by its type column,
    ''' SubItems(4). With On Error Resume Next, a failing step, such as reading a row past the end
    ''' of the list, is skipped and the handler carries on.
    ''' </summary>
    Private Sub RR_Marriba(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)

        On Error Resume Next
        Dim numero As Integer
        numero = Array.IndexOf(rrcancion, sender)
        If numero = -1 Then
            numero = Array.IndexOf(rrback, sender)

        End If
        If numero = -1 Then
            numero = Array.IndexOf(rrduracion, sender)
        End If
        If numero = -1 Then
            numero = Array.IndexOf(rrlogo, sender)

        End If
        If numero = -1 Then
            numero = Array.IndexOf(rrArtista, sender)
        End If
        rrArtista(numero).ForeColor = Color.White
        rrcancion(numero).ForeColor = Color.White
        rrduracion(numero).ForeColor = Color.White


        ' A folder row descends into that folder. Its name, SubItems(1), is joined onto
        ' Direccion_string with a slash: "" plus "Rock" gives "Rock", and a further "80s" gives
        ' "Rock/80s". The folder is then listed and both offsets are reset so the new listing
        ' draws from its top.
        If rLista.Items(numero + Crr).SubItems(4).Text = "Carpeta" Then

            If Direccion_string = "" Then
                Direccion_string = rLista.Items(numero + Crr).SubItems(1).Text
            Else
                Direccion_string = Direccion_string + "/" + rLista.Items(numero + Crr).SubItems(1).Text
            End If


            EnlistarCarpetas(Direccion_string)


            crrm = 0
            Crr = 0
            CargarNuevaListaR(crrm)
            Barra(crrm)
        ElseIf rLista.Items(0).SubItems(4).Text = "Carpeta Radio" Then

            ' When the list's first item is a radio folder, the clicked item's name is loaded as a
            ' radio folder and the view returns to the top.
            CarpetaR_Cargar(rLista.Items(numero + crrm).SubItems(1).Text)
            crrm = 0
            CargarNuevaListaR(crrm)
            Barra(crrm)
        Else

            ' A list that starts with folders scrolls by Crr (the arrows and the track), any other
            ' by crrm, as CargarNuevaListaR draws them.
            Agregar_RRLista(numero + If(rLista.Items(0).SubItems(4).Text = "Carpeta", Crr, crrm))
            ' Redraws the playlist window at its current offset so the added item appears if it
            ' falls within view.
            CargarNuevaListaRp(crp)
        End If

    End Sub
    ''' <summary>
    ''' Mouse-down on a Listasellos row tints its text and time labels light blue; any error jumps
    ''' to label l and leaves the colours unchanged.
    ''' </summary>
    Private Sub Sel_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Dim x As Integer
        On Error GoTo l
        x = Array.IndexOf(selBack, sender)
        If x = -1 Then
            x = Array.IndexOf(seltexto, sender)
        End If
        If x = -1 Then
            x = Array.IndexOf(seltiempo, sender)
        End If
        If x = -1 Then
            x = Array.IndexOf(selmoni, sender)
        End If
        If x = -1 Then
            x = Array.IndexOf(selmoni, sender)
        End If
        seltexto(x).ForeColor = Color.LightBlue
        seltiempo(x).ForeColor = Color.LightBlue
l:

    End Sub
    ''' <summary>
    ''' Mouse-up on a Listasellos row: restores black text, then either sends the item to the
    ''' monitor, when released over the row's monitor button, or acts on the item's kind.
    ''' </summary>
    Private Sub Sel_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Dim x As Integer
        x = Array.IndexOf(selBack, sender)
        If x = -1 Then
            x = Array.IndexOf(seltexto, sender)
        End If
        If x = -1 Then
            x = Array.IndexOf(seltiempo, sender)
        End If
        If x = -1 Then
            x = Array.IndexOf(selmoni, sender)
        End If
        If x = -1 Then
            x = Array.IndexOf(selmoni, sender)
        End If
        seltiempo(x).ForeColor = Color.Black
        seltexto(x).ForeColor = Color.Black

        ' e holds coordinates relative to the sender, and adding selBack(x).Left and Top brings
        ' them into the space where selmoni(x) sits. The test needs X inside the button's width
        ' and Y above its bottom edge, with no check on the top edge.
        If e.X + selBack(x).Left > selmoni(x).Left And e.X + selBack(x).Left < selmoni(x).Left + selmoni(x).Width And e.Y + selBack(x).Top < selmoni(x).Height + selmoni(x).Top Then
            mandarmonitor(Listasellos.Items(x + csel).SubItems(3).Text, Listasellos.Items(x + csel).SubItems(0).Text, Listasellos.Items(x + csel).SubItems(1).Text)
        Else
            ' Music items: the right button deletes the entry from Listasellos and from rrrLista
            ' at the same index, which keeps the two lists aligned position by position; the left
            ' button stores the absolute index in ac. Either way the window is redrawn at csel.
            If Listasellos.Items(x + csel).SubItems(4).Text = "Música" Then
                If e.Button = Windows.Forms.MouseButtons.Right Then
                    Listasellos.Items(x + csel).Remove()
                    rrrLista.Items(x + csel).Remove()
                Else
                    ac = x + csel
                End If
                CargarNuevaListaSel(csel)

            Else
                ' A status of "No leído" or "Leído" marks a text message, whose body in
                ' SubItems(3) is shown in LblSMS.
                If Listasellos.Items(x + csel).SubItems(2).Text = "No leído" Or Listasellos.Items(x + csel).SubItems(2).Text = "Leído" Then
                    Dim men As String = Listasellos.Items(x + csel).SubItems(3).Text
                    LblSMS.Text = men

                    If Listasellos.Items(x + csel).SubItems(2).Text = "No leído" Then
                        Dim reg As Recordset = New Recordset
                        ' Finds the stored message by sender and text. Single quotes are doubled
                        ' so the values stay inside the SQL literals, so it's becomes it''s. The
                        ' dynamic, optimistic-locked recordset lets the Estado field be written
                        ' back with Update.
                        reg.Open("Select * From SMS where emisor='" + Replace(Listasellos.Items(x + csel).SubItems(0).Text, "'", "''") + "' and TextMSG='" + Replace(Listasellos.Items(x + csel).SubItems(3).Text, "'", "''") + "'", BaseDeDatos.ConexioN, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                        If reg.EOF = False Then
                            reg.Fields("Estado").Value = "Leído"
                            reg.Update()
                            reg.Close()
                        End If
                        ' Both the status and type columns become "Leído". A second click then
                        ' only shows the text, and Sel_MouseLeave no longer shows the unread logo.
                        Listasellos.Items(x + csel).SubItems(2).Text = "Leído"
                        Listasellos.Items(x + csel).SubItems(4).Text = "Leído"
                    End If

                Else
                    ' Any other item is treated as a sound and played from the path in
                    ' SubItems(3).
                    Tocar_FX(Listasellos.Items(x + csel).SubItems(3).Text)


                End If
            End If

        End If
    End Sub
    ''' <summary>
    ''' Wheel scrolling of rLista, one row per notch: a positive Delta moves the offset up by one,
    ''' anything else moves it down by one. The offset stays within 0 to Count - 8 because eight
    ''' rows are visible; with 20 items the largest offset is 12, and a step past either end is
    ''' ignored.
    ''' </summary>
    Private Sub RR_ruedita(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Dim g As Integer
        g = e.Delta
        If g > 0 Then
            g = -1
        Else
            g = 1
        End If
        If rLista.Items(0).SubItems(4).Text = "Carpeta" Then


            If g + Crr < 0 Or g + Crr > rLista.Items.Count - 8 Then Exit Sub

            Crr = Crr + g
            ' Crr and crrm are kept equal here, so whichever counter a later handler reads points
            ' at the same first visible row.
            crrm = Crr
            CargarNuevaListaR(Crr)
            Barra(Crr)
        Else
            If g + crrm < 0 Or g + crrm > rLista.Items.Count - 8 Then Exit Sub

            crrm = crrm + g
            Crr = crrm
            CargarNuevaListaR(crrm)
            Barra(crrm)
        End If

    End Sub
    ''' <summary>
    ''' Wheel scrolling for the five-row playlist window: crp stays between 0 and
    ''' rrLista.Items.Count - 5, then the rows are redrawn and the slider repositioned.
    ''' </summary>
    Private Sub rp_ruedita(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Dim g As Integer
        g = e.Delta
        If g > 0 Then
            g = -1
        Else
            g = 1
        End If
        If g + crp < 0 Or g + crp > rrLista.Items.Count - 5 Then Exit Sub

        crp = crp + g
        CargarNuevaListaRp(crp)
        BarraRP(crp)
    End Sub
    ''' <summary>
    ''' The same one-row wheel stepping for Listasellos, bounded by Count - 5 for its five visible
    ''' rows.
    ''' </summary>
    Private Sub Sel_ruedita(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Dim g As Integer
        g = e.Delta
        If g > 0 Then
            g = -1
        Else
            g = 1
        End If
        If g + csel < 0 Or g + csel > Listasellos.Items.Count - 5 Then Exit Sub

        csel = csel + g
        CargarNuevaListaSel(csel)
        BarraSel(csel)
    End Sub

    Private Sub RR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub
    ''' <summary>
    ''' Places rrbslider from a per-item step. The step is the gap between the up arrow's bottom and
    ''' the down arrow's top, less the slider height, divided by the item count, plus 3; the
    ''' division binds before the addition. For a 200-pixel gap, a 20-pixel slider and 60 items the
    ''' step is 3 + 3 = 6, so position 10 sits 60 pixels below the arrow. The position is applied
    ''' only when items exist.
    ''' </summary>
    Private Sub BarraDespla(ByVal hubicacion As Double)
        Dim totaldespla As Double

        totaldespla = (rrbabajo.Top - (Brrarriba.Top + Brrarriba.Height) - rrbslider.Height) / rLista.Items.Count + 3
        If rLista.Items.Count <> 0 Then
            rrbslider.Top = Brrarriba.Top + Brrarriba.Height + (totaldespla * hubicacion)
        End If
    End Sub

    ''' <summary>
    ''' Positions rrbslider for numero, the first visible row of rLista. The free travel (track
    ''' height minus slider height) is split over Count - 8 offsets: a 200-pixel track, a 20-pixel
    ''' slider and 26 items give 180 / 18 = 10 pixels per row, so offset 5 sits 50 pixels below the
    ''' up arrow. On Error Resume Next skips a failing step, such as the Top assignment when exactly
    ''' eight items leave a divisor of zero, and the slider stays put.
    ''' </summary>
    Private Sub Barra(ByVal numero As Integer)
        On Error Resume Next
        Dim tamaño As Double
        Dim divisoin As Integer
        Dim valor As Double

        tamaño = rrbfondo.Height - rrbslider.Height

        divisoin = rLista.Items.Count - 8

        valor = (tamaño) / divisoin
        rrbslider.Top = (valor * numero) + Brrarriba.Top + Brrarriba.Height
    End Sub
    ''' <summary>
    ''' Positions the playlist slider for offset numero over Count - 5 offsets; a 120-pixel free
    ''' travel and 9 items give 30 pixels per row. Offsets below 1 are treated as 0 and reset crp,
    ''' which also pulls back the negative offset Rp_opciones sets after moving an item to the end
    ''' of a short list. With five items or fewer nothing scrolls, so the step is 0, crp is reset
    ''' and the slider rests at the top.
    ''' </summary>
    Private Sub BarraRP(ByVal numero As Integer)
        If numero < 1 Then
            numero = 0
            crp = 0
        End If
        Dim tamaño As Double
        Dim divisoin As Integer
        Dim valor As Double

        tamaño = rpbfondo.Height - rpbslider.Height

        divisoin = rrLista.Items.Count - 5
        If divisoin > 0 Then
            valor = (tamaño) / divisoin
        Else
            valor = 0
            crp = 0

        End If
        rpbslider.Top = (valor * numero) + rpbarriba.Top + rpbarriba.Height
    End Sub
    ''' <summary>
    ''' The same placement for the Listasellos slider: csel is reset when the offset is below 1 or
    ''' the list has five items or fewer.
    ''' </summary>
    Private Sub BarraSel(ByVal numero As Integer)
        If numero < 1 Then
            numero = 0
            csel = 0
        End If
        Dim tamaño As Double
        Dim divisoin As Integer
        Dim valor As Double

        tamaño = SelBBack.Height - SelBSlider.Height

        divisoin = Listasellos.Items.Count - 5
        If divisoin > 0 Then
            valor = (tamaño) / divisoin
        Else
            valor = 0
            csel = 0

        End If
        SelBSlider.Top = (valor * numero) + SelBUP.Top + SelBUP.Height
    End Sub
    ''' <summary>
    ''' Undoes RR_mousemove's highlight for an rLista row: finds the row among all its controls,
    ''' restores the plain background, hides the monitor and DJ buttons and clears BackPress so
    ''' another row can be highlighted.
    ''' </summary>
    Private Sub RR_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim x As Integer
        x = Array.IndexOf(rrcancion, sender)
        If x = -1 Then
            x = Array.IndexOf(rrArtista, sender)
        End If
        If x = -1 Then
            x = Array.IndexOf(rrback, sender)
        End If
        If x = -1 Then
            x = Array.IndexOf(rrduracion, sender)
        End If
        If x = -1 Then
            x = Array.IndexOf(rrlogo, sender)
        End If
        If x = -1 Then
            x = Array.IndexOf(rrmoni, sender)

        End If
        If x = -1 Then
            x = Array.IndexOf(rrdj, sender)

        End If
        rrback(x).Image = My.Resources.backnoselected
        rrmoni(x).Visible = False
        rrdj(x).Visible = False

        BackPress = False

    End Sub
    ''' <summary>
    ''' Undoes Sel_MouseMove's highlight for a Listasellos row, keeping the logo visible only while
    ''' the item is unread. Any error, such as an index past the list's end, jumps to l and skips
    ''' the reset.
    ''' </summary>
    Private Sub Sel_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim x As Integer
        On Error GoTo l
        x = Array.IndexOf(selBack, sender)
        If x = -1 Then
            x = Array.IndexOf(seltexto, sender)
        End If
        If x = -1 Then
            x = Array.IndexOf(seltiempo, sender)
        End If
        If x = -1 Then
            x = Array.IndexOf(selmoni, sender)
        End If
        Dim w As Boolean = Button1.Visible
        If Listasellos.Items(x + csel).SubItems(2).Text = "No leído" Then
            sellogo(x).Visible = True
        Else
            sellogo(x).Visible = False

        End If
        selBack(x).Image = My.Resources.backnoselected
        selmoni(x).Visible = False

        BackPress = False
        Exit Sub
l:


    End Sub


    ''' <summary>
    ''' Hover highlight for an rLista row. While BackPress is set the handler returns at once, so
    ''' repeated move events do not redo the work until a leave handler clears it. Focusing the song
    ''' label moves input focus onto this row.
    ''' </summary>
    Private Sub RR_mousemove(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If BackPress = True Then Exit Sub
        Dim x As Integer
        x = Array.IndexOf(rrcancion, sender)
        If x = -1 Then
            x = Array.IndexOf(rrArtista, sender)
        End If
        If x = -1 Then
            x = Array.IndexOf(rrback, sender)
        End If
        If x = -1 Then
            x = Array.IndexOf(rrduracion, sender)
        End If
        If x = -1 Then
            x = Array.IndexOf(rrlogo, sender)
        End If
        If x = -1 Then
            x = Array.IndexOf(rrmoni, sender)

        End If
        If x = -1 Then
            x = Array.IndexOf(rrdj, sender)

        End If
        rrback(x).Image = My.Resources.backlistaselected
        rrmoni(x).Visible = True
        rrdj(x).Visible = True

        BackPress = True
        rrcancion(x).Focus()

    End Sub

    ''' <summary>
    ''' Monitor button of a Listasellos row: passes columns 3, 0 and 1 of the item to mandarmonitor
    ''' unless the item is an SMS. Errors, including a sender not found in selmoni, are swallowed.
    ''' </summary>
    Private Sub Sel_opciones(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Dim x As Integer
            x = Array.IndexOf(selmoni, sender)
            If Listasellos.Items(x + csel).SubItems(4).Text <> "SMS" Then
                mandarmonitor(Listasellos.Items(x + csel).SubItems(3).Text, Listasellos.Items(x + csel).SubItems(0).Text, Listasellos.Items(x + csel).SubItems(1).Text)
            End If


        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Hover highlight for a Listasellos row, guarded by BackPress like RR_mousemove. The logo is
    ''' shown while hovering, and Sel_MouseLeave decides whether it stays.
    ''' </summary>
    Private Sub Sel_MouseMove(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If BackPress = True Then Exit Sub
        Dim x As Integer
        x = Array.IndexOf(selBack, sender)
        If x = -1 Then
            x = Array.IndexOf(seltexto, sender)
        End If
        If x = -1 Then
            x = Array.IndexOf(seltiempo, sender)
        End If
        If x = -1 Then
            x = Array.IndexOf(selmoni, sender)
        End If
        If x = -1 Then
            x = Array.IndexOf(sellogo, sender)
        End If

        selBack(x).Image = My.Resources.backlistaselected
        selmoni(x).Visible = True
        sellogo(x).Visible = True


        BackPress = True
        seltexto(x).Focus()

    End Sub
    ''' <summary>
    ''' Press feedback for an effect label; FX_MouseUP restores the colour.
    ''' </summary>
    Private Sub FX_MouseDowm(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim s As Integer
        s = Array.IndexOf(FXtexto, sender)
        FXtexto(s).ForeColor = Color.Turquoise
    End Sub

    Private Sub FX_MouseMove(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim s As Integer
        s = Array.IndexOf(FXtexto, sender)
        FXtexto(s).BackColor = Color.DodgerBlue
        FXtexto(s).Focus()
    End Sub
    ''' <summary>
    ''' Release plays the effect whose path is in SubItems(3) of ListaFX item s + cfx, where cfx is
    ''' the first visible row.
    ''' </summary>
    Private Sub FX_MouseUP(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim s As Integer
        s = Array.IndexOf(FXtexto, sender)
        FXtexto(s).ForeColor = Color.Black
        Tocar_FX(ListaFX.Items(s + cfx).SubItems(3).Text)
    End Sub
    Private Sub FX_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim s As Integer
        s = Array.IndexOf(FXtexto, sender)
        FXtexto(s).BackColor = Color.Transparent
    End Sub
    ''' <summary>
    ''' Wheel stepping for the effects list, bounded by Count - 5; only the rows are redrawn, since
    ''' no slider is positioned here.
    ''' </summary>
    Private Sub Fx_ruedita(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Dim g As Integer
        g = e.Delta
        If g > 0 Then
            g = -1
        Else
            g = 1
        End If
        If g + cfx < 0 Or g + cfx > ListaFX.Items.Count - 5 Then Exit Sub

        cfx = cfx + g
        CargarNuevaListaFX(cfx)
    End Sub
    Private Sub Rp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    ''' <summary>
    ''' Row buttons of rLista: the monitor button sends the item at x + crrm to mandarmonitor and
    ''' returns. Otherwise the sender is looked up among the DJ buttons and, if found, the item is
    ''' appended to the DJ list and that list is redrawn.
    ''' </summary>
    Private Sub RR_opciones(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim x As Integer
        x = Array.IndexOf(rrmoni, sender)
        If x = -1 Then
            x = Array.IndexOf(rrdj, sender)
        Else
            mandarmonitor(rLista.Items(x + crrm).SubItems(3).Text, rLista.Items(x + crrm).SubItems(0).Text, rLista.Items(x + crrm).SubItems(1).Text)
            Exit Sub
        End If
        If x <> -1 Then
            Agregar_RRRLista(x + crrm)
            cargardjlista()
        End If


    End Sub
    ''' <summary>
    ''' Row buttons of the playlist. Each lookup's Else branch handles the array matched by the
    ''' previous lookup: rpx deletes the item, rpbt moves it to the end, rpst moves it to the start
    ''' and rpmoni sends it to the monitor. On Error Resume Next skips failing steps.
    ''' </summary>
    Private Sub Rp_opciones(ByVal sender As System.Object, ByVal e As System.EventArgs)
        On Error Resume Next
        Dim itm As ListViewItem
        Dim x As Integer
        x = Array.IndexOf(rpx, sender)
        If x = -1 Then
            x = Array.IndexOf(rpbt, sender)
        Else
            rrLista.Items(crp + x).Remove()
            CargarNuevaListaRp(crp)
            BarraRP(crp)
            Exit Sub
        End If
        If x = -1 Then
            x = Array.IndexOf(rpst, sender)
        Else
            ' Moving to the end: the item is held, removed and re-added last, then the view
            ' scrolls so the last five rows show; with 9 items crp becomes 4.
            itm = rrLista.Items(crp + x)
            rrLista.Items(crp + x).Remove()
            rrLista.Items.Add(itm)
            crp = rrLista.Items.Count - 5
            CargarNuevaListaRp(crp)
            BarraRP(crp)
            Exit Sub
        End If
        If x = -1 Then
            x = Array.IndexOf(rpmoni, sender)
        Else
            ' Moving to the start: the item is reinserted at index 0 and the view returns to the
            ' top.
            itm = rrLista.Items(crp + x)
            rrLista.Items(crp + x).Remove()
            rrLista.Items.Insert(0, itm)
            crp = 0
            CargarNuevaListaRp(crp)
            BarraRP(crp)
            Exit Sub
        End If
        If x = -1 Then Exit Sub

        mandarmonitor(rrLista.Items(crp + x).SubItems(3).Text, rrLista.Items(crp + x).SubItems(0).Text, rrLista.Items(crp + x).SubItems(1).Text)
    End Sub
    ''' <summary>
    ''' Undoes Rp_mousemove's highlight: the nested lookups find the row from any of its control
    ''' arrays, then the background is restored, the row buttons hidden and BackPress cleared.
    ''' Errors jump to l.
    ''' </summary>
    Private Sub Rp_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim x As Integer
        On Error GoTo l
        x = Array.IndexOf(rpcancion, sender)
        If x = -1 Then
            x = Array.IndexOf(rpArtista, sender)
            If x = -1 Then
                x = Array.IndexOf(rpback, sender)
                If x = -1 Then
                    x = Array.IndexOf(rpduracion, sender)
                    If x = -1 Then
                        x = Array.IndexOf(rplogo, sender)
                        If x = -1 Then
                            x = Array.IndexOf(rpx, sender)
                            If x = -1 Then
                                x = Array.IndexOf(rpst, sender)
                                If x = -1 Then
                                    x = Array.IndexOf(rpbt, sender)
                                    If x = -1 Then
                                        x = Array.IndexOf(rpmoni, sender)
                                    End If

                                    If x = -1 Then
                                        x = Array.IndexOf(rpx, sender)
                                    End If
                                End If
                            End If
                        End If
                    End If

                End If
            End If
        End If

        rpback(x).Image = My.Resources.backnoselected
        rpmoni(x).Visible = False
        rpx(x).Visible = False
        rpst(x).Visible = False
        rpbt(x).Visible = False

        BackPress = False
l:

    End Sub
    ''' <summary>
    ''' Drag reorder of the playlist: the item at index de is removed and reinserted at ha. Because
    ''' removal comes first, the item ends exactly at index ha; moving from 2 to 5 shifts items 3 to
    ''' 5 up by one and places the moved item at 5.
    ''' </summary>
    Private Sub arrastarrp()
        Dim itm As ListViewItem

        itm = rrLista.Items(de)
        rrLista.Items(de).Remove()
        rrLista.Items.Insert(ha, itm)
        CargarNuevaListaRp(crp)
        BarraRP(crp)

    End Sub


    ''' <summary>
    ''' Hover highlight for a playlist row, skipped entirely while mdrr is True. It shows the
    ''' background and the four row buttons, and any error jumps to l.
    ''' </summary>
    Private Sub Rp_mousemove(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If mdrr = True Then Exit Sub
        Dim x As Integer
        On Error GoTo l
        x = Array.IndexOf(rpcancion, sender)
        If x = -1 Then
            x = Array.IndexOf(rpArtista, sender)
        End If
        If x = -1 Then
            x = Array.IndexOf(rpback, sender)
        End If
        If x = -1 Then
            x = Array.IndexOf(rpduracion, sender)
        End If
        If x = -1 Then
            x = Array.IndexOf(rplogo, sender)
        End If
        If x = -1 Then
            x = Array.IndexOf(rpx, sender)
        End If

        rpback(x).Image = My.Resources.backlistaselected
        rpmoni(x).Visible = True
        rpx(x).Visible = True
        rpst(x).Visible = True
        rpbt(x).Visible = True

        BackPress = True
        rpcancion(x).Focus()
        ' Records the hovered row as the drop target, offset by crp to a playlist index.
        ha = x + crp
        Exit Sub
l:

    End Sub

    ''' <summary>
    ''' Has no body, so an event routed here does nothing; the same holds for the NuevaListaR
    ''' handlers below and for RR_Click and Rp_Click.
    ''' </summary>
    Private Sub NuevaListaR_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
    End Sub
    Private Sub NuevaListaR_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
    End Sub

    Private Sub NuevaListaR_MouseLeave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
    End Sub

    Private Sub NuevaListaR_Amonitor(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
    End Sub

    Private Sub NuevaListaR_ADj(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
    End Sub


End Class
