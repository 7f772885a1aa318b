' Runs the folder browser and playlist panels of the main form. It fills the folder list rLista
' from ADODB queries: music folders come from the Musica and 325Carpetas2 tables, radio folders
' from Radio. It scrolls rLista and the playlist rrLista with scrollbars built from picture boxes.
' Each scrollbar keeps a first-visible-row offset (Crr or crrm for rLista, crp for rrLista),
' changes it on arrow, track or slider events, then redraws with
' CargarNuevaListaR/CargarNuevaListaRp and moves the slider with Barra/BarraRP. Both scrollbars
' share the flag mdrr, ylistas and cursorcarpeta; the file also reads tags with BASS, reorders
' playlist rows and drives three ten-step level meters.
Imports ADODB
Imports System.Windows.Forms
Imports System.Data.SqlClient
Imports System.IO
Imports Un4seen.Bass
Imports Un4seen.Bass.AddOn.Tags
Imports WebKit
Imports MideliaDataBase.BaseDeDatos
Partial Friend Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds rLista with the subfolders recorded in 325Carpetas2 under the given Direccion, then
    ''' resets both scroll offsets and shows the first page. Each row gets the text "N archivos, M
    ''' carpetas", the folder name in column 1, a blank column 2 and "Carpeta" in columns 3 and 4;
    ''' the scroll handlers test column 4 for "Carpeta" to choose Crr over crrm.
    ''' </summary>
    Private Sub EnlistarCarpetas(ByVal pathstring As String)
        rLista.Items.Clear()
        Dim Enlista As New Recordset
        ' Single quotes are doubled because the path is spliced into a quoted SQL literal, and
        ' Carpeta_Carga below receives this already-escaped string.
        pathstring = pathstring.Replace("'", "''")
        Dim img2 = pathstring.Replace("'", "''")
        Enlista.Open("Select * from 325Carpetas2 where Direccion='" & img2 & "'", ConexioN, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        Do Until Enlista.EOF
            rLista.Items.Add(Enlista.Fields("Archivos").Value & " archivos, " & Enlista.Fields("Carpetas").Value & " carpetas")
            Dim i As Integer = rLista.Items.Count - 1
            ' A new ListViewItem holds only its own text as sub-item 0, so each column is inserted
            ' the first time and only overwritten if it already exists.
            If rLista.Items(i).SubItems.Count > 1 Then
                rLista.Items(i).SubItems(1).Text = Enlista.Fields("Carpeta").Value
            Else
                rLista.Items(i).SubItems.Insert(1, New ListViewItem.ListViewSubItem(Nothing, Enlista.Fields("Carpeta").Value))
            End If
            If rLista.Items(i).SubItems.Count > 2 Then
                rLista.Items(i).SubItems(2).Text = " "
            Else
                rLista.Items(i).SubItems.Insert(2, New ListViewItem.ListViewSubItem(Nothing, " "))
            End If
            If rLista.Items(i).SubItems.Count > 3 Then
                rLista.Items(i).SubItems(3).Text = "Carpeta"
            Else
                rLista.Items(i).SubItems.Insert(3, New ListViewItem.ListViewSubItem(Nothing, "Carpeta"))
            End If
            If rLista.Items(i).SubItems.Count > 4 Then
                rLista.Items(i).SubItems(4).Text = "Carpeta"
            Else
                rLista.Items(i).SubItems.Insert(4, New ListViewItem.ListViewSubItem(Nothing, "Carpeta"))
            End If
            Enlista.MoveNext()
        Loop
        Carpeta_Carga(pathstring)
        crrm = 0
        Crr = 0
        ' With both offsets at zero the view starts at the first row, and BarraDespla gets the
        ' same zero so the slider agrees with it.
        CargarNuevaListaR(Crr)
        BarraDespla(Crr)
        ' cursorcarpeta is written by the slider drag handlers, so a slider position saved while
        ' dragging is put back after the list reloads.
        If cursorcarpeta <> Nothing Then
            rrbslider.Top = cursorcarpeta
        End If
    End Sub

    ''' <summary>
    ''' Builds the top-level music folder list: it counts the songs per folder in Musica into
    ''' listCarpetas, then loads the top level of the folder tree into rLista and marks the view as
    ''' music with tipocarp = True.
    ''' </summary>
    Public Sub CargarPrimerascarpetas()
        Dim Carpetas As New Recordset
        Carpetas.Open("Select Carpeta, Intro from Musica order by carpeta", ConexioN, 2, 4)
        ' From here on a failing statement is skipped and the loop carries on, so a bad row leaves
        ' its count or column unchanged rather than stopping the load.
        On Error Resume Next
        listCarpetas.Items.Clear()
        Dim q As Integer
        Dim carpetaActual As String
        Dim j As Integer
        Do Until Carpetas.EOF
            ' The query is ordered by folder, so each folder's rows are contiguous, and only a
            ' comparison with the previous folder name is needed to count them. Rows A, A, B give
            ' "2 archivos" for A and "1 archivo" for B.
            If carpetaActual = Carpetas.Fields("carpeta").Value Then
                q = q + 1
                If listCarpetas.Items(j).SubItems.Count > 0 Then
                    ' Sub-item 0 is the item's own text, so this rewrites the count shown for the
                    ' current folder row j.
                    listCarpetas.Items(j).SubItems(0).Text = q & " archivos"
                Else
                    listCarpetas.Items(j).SubItems.Insert(0, New ListViewItem.ListViewSubItem(Nothing, carpetaActual & " archivos"))
                End If
            Else
                ' A new folder starts: the counter restarts at 1 and j moves to the row just
                ' added, which later rows of the same folder update.
                q = 1
                listCarpetas.Items.Add("1 archivo")
                j = listCarpetas.Items.Count - 1
                If listCarpetas.Items(j).SubItems.Count > 1 Then
                    listCarpetas.Items(j).SubItems(1).Text = Carpetas.Fields("Carpeta").Value
                Else
                    listCarpetas.Items(j).SubItems.Insert(1, New ListViewItem.ListViewSubItem(Nothing, Carpetas.Fields("Carpeta").Value))
                End If
                If listCarpetas.Items(j).SubItems.Count > 2 Then
                    listCarpetas.Items(j).SubItems(2).Text = " "
                Else
                    listCarpetas.Items(j).SubItems.Insert(2, New ListViewItem.ListViewSubItem(Nothing, " "))
                End If
                If listCarpetas.Items(j).SubItems.Count > 3 Then
                    listCarpetas.Items(j).SubItems(3).Text = " "
                Else
                    listCarpetas.Items(j).SubItems.Insert(3, New ListViewItem.ListViewSubItem(Nothing, " "))
                End If
                If listCarpetas.Items(j).SubItems.Count > 4 Then
                    listCarpetas.Items(j).SubItems(4).Text = "Carpeta"
                Else
                    listCarpetas.Items(j).SubItems.Insert(4, New ListViewItem.ListViewSubItem(Nothing, "Carpeta"))
                End If
                ' Remembered after the columns are filled so the next record can tell whether it
                ' still belongs to this folder.
                carpetaActual = Carpetas.Fields("Carpeta").Value
            End If
            Carpetas.MoveNext()
        Loop
        ' Direccion '' selects the top level of the folder tree, which is where the user now is.
        Direccion_string = ""
        EnlistarCarpetas("")
        tipocarp = True
    End Sub

    ''' <summary>
    ''' Scrolls rLista down one row. Eight rows are visible (offset to offset+7), so the offset only
    ''' grows while offset+7 &lt; Count-1. For 20 items it stops at 12, which shows rows 12 to 19.
    ''' Lists of 8 items or fewer are pinned at offset 0.
    ''' </summary>
    Private Sub PictureBox82_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Folder rows carry "Carpeta" in column 4 and use Crr; any other content, such as radio
        ' folders marked "Carpeta Radio", scrolls with crrm.
        If rLista.Items.Count > 0 And rLista.Items(0).SubItems(4).Text = "Carpeta" Then
            If rLista.Items.Count < 9 Then
                Crr = 0
            ElseIf Crr + 7 < rLista.Items.Count - 1 Then
                Crr = Crr + 1
            End If
            CargarNuevaListaR(Crr)
        Else
            If rLista.Items.Count < 9 Then
                crrm = 0
            ElseIf crrm + 7 < rLista.Items.Count - 1 Then
                crrm = crrm + 1
            End If
            CargarNuevaListaR(crrm)
        End If

    End Sub

    ''' <summary>
    ''' Up arrow of the rLista scrollbar: steps the active offset back one row, redraws, and moves
    ''' the slider with Barra. It does nothing on an empty list, when the slider already sits at the
    ''' top of its track, or when the offset is already 0.
    ''' </summary>
    Private Sub PictureBox81_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Brrarriba.Click
        If rLista.Items.Count = 0 Then Exit Sub
        If rrbslider.Top = rrbfondo.Top Then Exit Sub
        If rLista.Items(0).SubItems(4).Text = "Carpeta" Then
            If Crr = 0 Then
            Else
                Crr = Crr - 1
                CargarNuevaListaR(Crr)
                Barra(Crr)
            End If

        Else
            If crrm = 0 Then
            Else
                crrm = crrm - 1
                CargarNuevaListaR(crrm)
                Barra(crrm)
            End If

        End If
    End Sub

    ''' <summary>
    ''' Down arrow of the rLista scrollbar: same limit as the one-row scroll above (the offset stops
    ''' at Count-8). Barra runs only when the offset actually changes, while the list is redrawn in
    ''' every case.
    ''' </summary>
    Private Sub PictureBox84_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rrbabajo.Click
        If rLista.Items.Count = 0 Then Exit Sub
        If rLista.Items.Count > 0 And rLista.Items(0).SubItems(4).Text = "Carpeta" Then
            If rLista.Items.Count >= 9 Then
                If Crr + 7 < rLista.Items.Count - 1 Then
                    Crr = Crr + 1
                    Barra(Crr)
                End If

            End If
            CargarNuevaListaR(Crr)
        Else
            If rLista.Items.Count >= 9 Then
                If crrm + 7 < rLista.Items.Count - 1 Then
                    crrm = crrm + 1
                    Barra(crrm)
                End If

            End If
            CargarNuevaListaR(crrm)
        End If
    End Sub

    Private Sub Brrarriba_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Brrarriba.MouseDoubleClick

    End Sub

    Private Sub PictureBox81_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Brrarriba.MouseDown
        ' Pressed-button image while the mouse is down; MouseUp puts the normal image back.
        Brrarriba.Image = My.Resources._2___copia
    End Sub

    Private Sub PictureBox81_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Brrarriba.MouseUp
        Brrarriba.Image = My.Resources._2
    End Sub

    Private Sub PictureBox84_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles rrbabajo.MouseDown
        rrbabajo.Image = My.Resources._3___copia
    End Sub

    Private Sub PictureBox84_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles rrbabajo.MouseUp
        rrbabajo.Image = My.Resources._32
    End Sub

    Private Sub PictureBox87_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rrbslider.Click

    End Sub

    Private Sub PictureBox87_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles rrbslider.MouseDown
        ' Starts a drag; the MouseMove handler below only acts while mdrr is True. The same flag
        ' is set and cleared by the track and playlist handlers too.
        mdrr = True

    End Sub

    ''' <summary>
    ''' Drags the rLista slider and maps its position to a first visible row. The cursor's Y in the
    ''' parent is e.Y + rrbslider.Top, and the slider jumps there only if it stays between the up
    ''' arrow's bottom and the down arrow's top.
    ''' </summary>
    Private Sub PictureBox87_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles rrbslider.MouseMove
        If mdrr = False Then Exit Sub
        Dim Inicio As Integer
        Dim maxlista As Double = rLista.Items.Count - 8
        If e.Y + rrbslider.Top >= Brrarriba.Top + Brrarriba.Height Then
            If e.Y + rrbslider.Top + rrbslider.Height <= rrbabajo.Top Then
                ' Turns pixels into rows. With a 200 px track, a 40 px slider and 40 items, subs =
                ' 160/40 = 4 px per row. A slider 100 px below the track top gives y = 100-40 = 60
                ' and n = 15, so rows 15 to 22 are shown.
                Dim altosubs = rrbfondo.Height - rrbslider.Height
                Dim totalh As Integer = rLista.Items.Count
                Dim subs = altosubs / totalh
                rrbslider.Top = e.Y + rrbslider.Top
                ' Saved so EnlistarCarpetas can put the slider back here after reloading the
                ' folder list.
                cursorcarpeta = rrbslider.Top
                Dim y As Double = rrbslider.Top - rrbfondo.Top - rrbslider.Height
                Dim fin As Integer = y + Inicio
                Dim n As Int16 = y / subs
                ' Accepts n only if a full page of eight rows still fits below it; otherwise the
                ' view stays where it was.
                If n + 7 <= rLista.Items.Count - 1 Then
                    If rLista.Items(0).SubItems(4).Text = "Carpeta" Then
                        Crr = n
                    Else
                        crrm = n
                    End If
                    ' Both offsets are floored at 0 after the assignment, whichever of them was
                    ' set.
                    If Crr < 1 Then Crr = 0
                    If crrm < 1 Then crrm = 0
                    CargarNuevaListaR(n)
                End If
            End If
        End If
    End Sub

    Private Sub PictureBox87_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles rrbslider.MouseUp
        mdrr = False
    End Sub

    Private Sub PictureBox18_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox18.Click
    End Sub

    Private Sub Button1_Click_3(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim stream As Integer = Bass.BASS_StreamCreateFile(Ultimarola, 0, 0, BASSFlag.BASS_DEFAULT)
        Dim ti As TAG_INFO = New TAG_INFO(Ultimarola)
        If (BassTags.BASS_TAG_GetFromFile(stream, ti)) Then
            Portadapadre.Image = ti.PictureGetImage(0)
        End If

        Labelalbum.Text = ti.album
        labelgenero.Text = ti.genre
    End Sub

    ''' <summary>
    ''' Shows the cover, album and genre of the playing file and passes the genre and title to
    ''' Form2.ActualizarDatoserver. The tags are read from the BASS channel stored in chan at index
    ''' TextRpmain, and the file name Ultimarola is given to TAG_INFO.
    ''' </summary>
    Private Sub Cargartags()
        Dim ti As TAG_INFO = New TAG_INFO(Ultimarola)
        If (BassTags.BASS_TAG_GetFromFile(chan(TextRpmain), ti)) Then
            Portadapadre.Image = ti.PictureGetImage(0)
        Else
            Portadapadre.Image = My.Resources.album
        End If

        Labelalbum.Text = ti.album
        labelgenero.Text = ti.genre
        Form2.ActualizarDatoserver("Midelia.com", ti.genre, cancion2.Text & " - " & Artista2.Text, "Nada", CancionActual)
        ' When the song and artist labels hold the same text, a second update is sent with the
        ' title alone, after the "song - artist" form above.
        If cancion2.Text = Artista2.Text Then
            Form2.ActualizarDatoserver("Midelia.com", ti.genre, cancion2.Text, "Nada", CancionActual)
        End If
    End Sub

    Private Sub Label4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label4.Click

    End Sub
    Private Sub Label4_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label4.MouseWheel

    End Sub
    Private Sub Button1_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)

    End Sub

    Private Sub Text6_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Text6.MouseEnter
    End Sub

    Private Sub Text6_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Text6.MouseMove
    End Sub
    Private Sub Text6_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Text6.MouseHover
        ' Gives Text6 keyboard focus as soon as the pointer rests on it, so it takes input without
        ' a click.
        Text6.Focus()
    End Sub

    ''' <summary>
    ''' Click on the rLista track pages by eight rows, toward the side of the slider that was
    ''' clicked. ylistas is the last mouse Y over the track from its MouseMove handler, so
    ''' rrbfondo.Top + ylistas is the click position in the parent.
    ''' </summary>
    Private Sub PictureBox85_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rrbfondo.Click
        If rLista.Items.Count = 0 Then Exit Sub
        If rrbfondo.Top + ylistas < rrbslider.Top Then
            If rLista.Items(0).SubItems(4).Text = "Carpeta" Then
                ' Paging up stops at 0: from offset 5, 5-8 <= 0 gives 0; from 12 it gives 4.
                If Crr - 8 <= 0 Then
                    Crr = 0
                Else
                    Crr = Crr - 8
                End If
                If Crr < 1 Then Crr = 0
                CargarNuevaListaR(Crr)
                Barra(Crr)
            Else
                If crrm - 8 <= 0 Then
                    crrm = 0
                Else
                    crrm = crrm - 8
                End If
                If crrm < 1 Then Crr = 0
                Barra(crrm)
                CargarNuevaListaR(crrm)
            End If

        Else
            If rLista.Items(0).SubItems(4).Text = "Carpeta" Then
                ' Paging down snaps to the last full page (Count-8) once within range. With 20
                ' items, offset 3 gives 3+8 >= 11, so it becomes 12; offset 2 gives 10.
                If Crr + 8 >= rLista.Items.Count - 9 Then
                    Crr = rLista.Items.Count - 8
                Else
                    Crr = Crr + 8
                End If
                If Crr < 1 Then Crr = 0
                Barra(Crr)
                CargarNuevaListaR(Crr)
            Else
                If crrm + 8 >= rLista.Items.Count - 9 Then
                    crrm = rLista.Items.Count - 8
                Else
                    crrm = crrm + 8
                End If
                If crrm < 1 Then crrm = 0
                Barra(crrm)
                CargarNuevaListaR(crrm)
            End If

        End If
    End Sub

    Private Sub PictureBox85_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles rrbfondo.MouseDown
        mdrr = True


    End Sub

    Private Sub PictureBox85_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles rrbfondo.MouseMove
        ' Records the pointer's Y inside the track for the click handler above, because Click
        ' carries no coordinates.
        ylistas = e.Y
    End Sub
    Private Sub PictureBox85_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles rrbfondo.MouseUp
        mdrr = False
    End Sub

    Private Sub Command8_Click_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles Command8.Click
        Form2.Visible = True

    End Sub
    Private Sub Portadamarco_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Portadamarco.Click
        ' Spaces become "+" for the query string, then the Explorer form searches Spanish
        ' Wikipedia for the current song title.
        Dim cadena = Me.cancion2.Text.Replace(" ", "+")
        Explorer.Show()
        Explorer.Navegador.Navigate("es.wikipedia.org/w/index.php?search=" & cadena & "&title=Especial%3ABuscar&go=Ir")

    End Sub

    Private Sub Button1_Click_4(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    ''' <summary>
    ''' Up arrow of the playlist scrollbar: steps crp back one row, redraws the five-row playlist
    ''' view, and repositions its slider with BarraRP.
    ''' </summary>
    Private Sub PictureBox85_Click_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles rpbarriba.Click

        If rrLista.Items.Count = 0 Then Exit Sub
        If rpbslider.Top = rrbfondo.Top Then Exit Sub
        If crp = 0 Then Exit Sub
        crp = crp - 1
        CargarNuevaListaRp(crp)
        BarraRP(crp)

    End Sub

    Private Sub rpbarriba_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles rpbarriba.MouseDown
        rpbarriba.Image = My.Resources._2___copia
    End Sub

    Private Sub rpbarriba_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles rpbarriba.MouseUp
        rpbarriba.Image = My.Resources._2
    End Sub

    ''' <summary>
    ''' Click on the playlist track pages by five rows, using ylistas the same way as the rLista
    ''' track. Paging down snaps to Count-5: with 20 items, crp 9 gives 14 &gt;= 14, so it becomes
    ''' 15 and shows rows 15 to 19.
    ''' </summary>
    Private Sub rpbfondo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rpbfondo.Click
        If rpbfondo.Top + ylistas < rpbslider.Top Then
            If crp - 5 <= 0 Then
                crp = 0
            Else
                crp = crp - 5
            End If
            BarraRP(crp)
            CargarNuevaListaRp(crp)
        Else

            If crp + 5 >= rrLista.Items.Count - 6 Then
                crp = rrLista.Items.Count - 5
            Else
                crp = crp + 5
            End If
            BarraRP(crp)
            CargarNuevaListaRp(crp)
        End If
    End Sub

    Private Sub rpbfondo_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles rpbfondo.MouseDown
        mdrr = True
    End Sub

    Private Sub rpbfondo_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles rpbfondo.MouseMove
        ylistas = e.Y
    End Sub

    Private Sub rpbfondo_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles rpbfondo.MouseUp
        mdrr = False
    End Sub

    Private Sub rpbslider_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rpbslider.Click

    End Sub

    Private Sub rpbslider_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles rpbslider.MouseDown
        mdrr = True
    End Sub

    ''' <summary>
    ''' Slider drag for the playlist; the pixel-to-row math is the same as the rLista slider, but
    ''' the page is five rows, so n is accepted while n+4 &lt;= Count-1.
    ''' </summary>
    Private Sub rpbslider_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles rpbslider.MouseMove
        If mdrr = False Then Exit Sub
        Dim Inicio As Integer
        Dim maxlista As Double = rrLista.Items.Count - 5
        If e.Y + rpbslider.Top >= rpbarriba.Top + rpbarriba.Height Then
            If e.Y + rpbslider.Top + rpbslider.Height <= rpbabajo.Top Then
                Dim altosubs = rpbfondo.Height - rpbslider.Height
                Dim totalh As Integer = rrLista.Items.Count
                Dim subs = altosubs / totalh
                rpbslider.Top = e.Y + rpbslider.Top
                ' Shares cursorcarpeta with the rLista slider, so the last slider dragged, of
                ' either list, sets the position that EnlistarCarpetas restores.
                cursorcarpeta = rpbslider.Top
                Dim y As Double = rpbslider.Top - rpbfondo.Top - rpbslider.Height
                Dim fin As Integer = y + Inicio
                Dim n As Int16 = y / subs
                If n + 4 <= rrLista.Items.Count - 1 Then
                    crp = n
                    CargarNuevaListaRp(crp)
                End If
            End If
        End If
    End Sub

    Private Sub rpbslider_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles rpbslider.MouseUp
        mdrr = False
    End Sub

    ''' <summary>
    ''' Down arrow of the playlist scrollbar. Both branches act alike whatever column 4 holds: crp
    ''' grows while crp+4 &lt; Count-1, so it stops at Count-5. Lists of fewer than 6 items do not
    ''' scroll.
    ''' </summary>
    Private Sub rpbabajo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rpbabajo.Click
        If rrLista.Items.Count = 0 Then Exit Sub
        If rrLista.Items.Count > 0 And rrLista.Items(0).SubItems(4).Text = "Carpeta" Then
            If rrLista.Items.Count >= 6 Then
                If crp + 4 < rrLista.Items.Count - 1 Then
                    crp = crp + 1
                    BarraRP(crp)
                End If

            End If
            CargarNuevaListaRp(crp)
        Else
            If rrLista.Items.Count >= 6 Then
                If crp + 4 < rrLista.Items.Count - 1 Then
                    crp = crp + 1
                    BarraRP(crp)
                End If

            End If
            CargarNuevaListaRp(crp)


        End If
    End Sub

    Private Sub rpbabajo_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles rpbabajo.MouseDown
        rpbabajo.Image = My.Resources._3___copia
    End Sub

    Private Sub rpbabajo_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles rpbabajo.MouseUp
        rpbabajo.Image = My.Resources._32
    End Sub

    Private Sub rpbabajo_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles rpbabajo.MouseWheel

    End Sub

    Private Sub BotonesRp(ByVal x As Integer, ByVal y As Integer, ByVal n As Integer, ByVal lista As String)

    End Sub

    Private Sub PictureBox54_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox54.Click

    End Sub

    Private Sub PictureBox61_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox61.Click

    End Sub

    Private Sub PictureBox74_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox74.Click

    End Sub

    Private Sub PictureBox78_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox78.Click

    End Sub

    Private Sub PictureBox66_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox66.Click

    End Sub

    Private Sub Backfondorr_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ' Position of the pressed control in the rrback array; -1 when the sender is not in it.
        Dim i As Integer = Array.IndexOf(rrback, sender)
        MsgBox("Hola")
        BotonesRp(e.X, e.Y, i + Crr, "rr")


    End Sub

    ''' <summary>
    ''' Finds which visible playlist row was pressed by searching the song, artist, background, logo
    ''' and duration control arrays in turn. Adding crp turns the row's screen position into its
    ''' index in rrLista, which is kept in de; the index is -1 plus crp if the sender is in none of
    ''' them.
    ''' </summary>
    Private Sub Backfondo_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Dim i As Integer = Array.IndexOf(rpback, sender)
        i = Array.IndexOf(rpcancion, sender)
        If i = -1 Then
            i = Array.IndexOf(rpArtista, sender)
        End If
        If i = -1 Then
            i = Array.IndexOf(rpback, sender)
        End If
        If i = -1 Then
            i = Array.IndexOf(rplogo, sender)
        End If
        If i = -1 Then
            i = Array.IndexOf(rpduracion, sender)
        End If
        BotonesRp(e.X, e.Y, i + crp, "Rp")
        de = i + crp
        mdrr = True

    End Sub

    ''' <summary>
    ''' Moves playlist entries in two steps. A right-button release marks the row under the pointer
    ''' in moveIndex. A later left-button release on another row removes the marked item and
    ''' reinserts it at the new index, then clears the mark to -1.
    ''' </summary>
    Private Sub Rp_Mouseup(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Dim i As Integer = Array.IndexOf(rpcancion, sender)
        If i = -1 Then
            i = Array.IndexOf(rpArtista, sender)
        End If
        If i = -1 Then
            i = Array.IndexOf(rpback, sender)
        End If
        If i = -1 Then
            i = Array.IndexOf(rpduracion, sender)
        End If
        If i = -1 Then
            i = Array.IndexOf(rplogo, sender)
        End If
        ' The target index is taken before the removal, so later items have already shifted by
        ' one. Marking item 3 and releasing on index 6 leaves the old item 3 just after the old
        ' item 6.
        moveinIndex = i + crp
        If e.Button = System.Windows.Forms.MouseButtons.Left Then
            If moveIndex > -1 Then
                Dim l As ListViewItem = rrLista.Items(moveIndex)
                rrLista.Items(moveIndex).Remove()
                rrLista.Items.Insert(moveinIndex, l)
                moveIndex = -1
                CargarNuevaListaRp(crp)
                BarraRP(crp)
            End If

        End If
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            moveIndex = moveinIndex
            CargarNuevaListaRp(crp)
            BarraRP(crp)
        End If
    End Sub

    Private Sub PictureBox64_Click(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub PictureBox64_Click_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox64.Click

    End Sub

    Private Sub PictureBox80_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox80.Click
        ' Back from the radio folders (or a search) to the top of the music folders.
        Direccion_string = ""
        CargarPrimerascarpetas()
    End Sub

    ''' <summary>
    ''' Fills rLista with radio folders: one row per distinct Carpeta in Radio, marked "Carpeta
    ''' Radio" in column 4, with a count of the rows added automatically to that folder's own table.
    ''' It then resets the offsets, shows the first page and sets tipocarp = False.
    ''' </summary>
    Private Sub PictureBox81_Click_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox81.Click
        Dim Rradio As New Recordset
        ' An error anywhere in the loop jumps to L1, which records the folder name and moves on,
        ' so the row of a folder whose table fails to open keeps the text "0 archivo".
        On Error GoTo L1
        rLista.Items.Clear()

        Dim i As Integer
        Dim Radios As New Recordset
        Radios.Open("Select Carpeta From Radio order by Carpeta", ConexioN, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        Dim Carpetaadd As String = ""
        Do Until Radios.EOF

            ' Radio is ordered by Carpeta, so comparing with the previous name creates one row per
            ' folder even when the folder repeats.
            If Carpetaadd <> Radios.Fields("Carpeta").Value Then

                rLista.Items.Add("0 archivo")
                Dim pad As Integer = rLista.Items.Count - 1
                If rLista.Items(pad).SubItems.Count > 1 Then
                    rLista.Items(pad).SubItems(1).Text = Radios.Fields("Carpeta").Value
                Else
                    rLista.Items(pad).SubItems.Insert(1, New ListViewItem.ListViewSubItem(Nothing, Radios.Fields("Carpeta").Value))
                End If
                i = 0
                If rLista.Items(pad).SubItems.Count > 2 Then
                    rLista.Items(pad).SubItems(2).Text = " "
                Else
                    rLista.Items(pad).SubItems.Insert(2, New ListViewItem.ListViewSubItem(Nothing, " "))
                End If
                If rLista.Items(pad).SubItems.Count > 3 Then
                    rLista.Items(pad).SubItems(3).Text = " "
                Else
                    rLista.Items(pad).SubItems.Insert(3, New ListViewItem.ListViewSubItem(Nothing, " "))
                End If
                If rLista.Items(pad).SubItems.Count > 4 Then
                    rLista.Items(pad).SubItems(4).Text = "Carpeta Radio"
                Else
                    rLista.Items(pad).SubItems.Insert(4, New ListViewItem.ListViewSubItem(Nothing, "Carpeta Radio"))
                End If
                ' Each folder name is also a table name. It is wrapped in brackets with any "]"
                ' removed, so a name with spaces still forms a valid table reference.
                Rradio.Open("Select * from [" & Replace(CStr(Radios.Fields("Carpeta").Value), "]", "") & "] where Agregado='Automático' order by Cancion", ConexioN, 2, 4)
                ' Counted by stepping through the recordset rather than read from RecordCount.
                Do Until Rradio.EOF

                    i = i + 1
                    Rradio.MoveNext()

                Loop
                If rLista.Items(pad).SubItems.Count > 0 Then
                    rLista.Items(pad).SubItems(0).Text = i & " archivos"
                Else
                    rLista.Items(pad).SubItems.Insert(0, New ListViewItem.ListViewSubItem(Nothing, i & " archivos"))
                End If
                Rradio.Close()

            End If
L1:         Carpetaadd = Radios.Fields("Carpeta").Value
            Radios.MoveNext()
        Loop
        crrm = 0
        Crr = 0
        CargarNuevaListaR(0)
        BarraDespla(0)
        tipocarp = False

    End Sub

    ''' <summary>
    ''' After a Yes confirmation, empties the playlist and resets both its slider and its view to
    ''' offset 0.
    ''' </summary>
    Private Sub PictureBox84_Click_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox84.Click
        Dim b = MsgBox("Desea eliminar la actual lista de reproducción??.", MsgBoxStyle.YesNo)
        If b = MsgBoxResult.Yes Then
            rrLista.Items.Clear()
            BarraRP(0)
            CargarNuevaListaRp(0)
        End If
    End Sub
    ''' <summary>
    ''' Fills the three ten-element LED arrays used by LedLeft, ledRith and ledMm; those methods
    ''' index every element, so this must run first. The order of the array indexes, not the control
    ''' numbers, decides which LED lights for each level.
    ''' </summary>
    Private Sub crearvolumenes()
        ledsleft(0) = PictureBox92
        ledsleft(1) = PictureBox93
        ledsleft(2) = PictureBox95
        ledsleft(3) = PictureBox94
        ledsleft(4) = PictureBox97
        ledsleft(5) = PictureBox96
        ledsleft(6) = PictureBox103
        ledsleft(7) = PictureBox102
        ledsleft(8) = PictureBox101
        ledsleft(9) = PictureBox100

        ledsright(0) = PictureBox110
        ledsright(1) = PictureBox109
        ledsright(2) = PictureBox108
        ledsright(3) = PictureBox107
        ledsright(4) = PictureBox106
        ledsright(5) = PictureBox105
        ledsright(6) = PictureBox104
        ledsright(7) = PictureBox99
        ledsright(8) = PictureBox98
        ledsright(9) = PictureBox91

        ledMonoMixer(0) = PictureBox148
        ledMonoMixer(1) = PictureBox147
        ledMonoMixer(2) = PictureBox146
        ledMonoMixer(3) = PictureBox145
        ledMonoMixer(4) = PictureBox144
        ledMonoMixer(5) = PictureBox143
        ledMonoMixer(6) = PictureBox142
        ledMonoMixer(7) = PictureBox141
        ledMonoMixer(8) = PictureBox140
        ledMonoMixer(9) = PictureBox139

    End Sub

    Private Sub mainleds()

    End Sub


    ''' <summary>
    ''' Lights LEDs 0 to Valor and hides the rest: Valor 3 shows four LEDs, a negative value hides
    ''' all ten, and 9 or more shows them all. Valor has no declared type, so the comparison is made
    ''' at run time.
    ''' </summary>
    Private Sub LedLeft(ByVal Valor)

        For i = 0 To 9
            If i <= Valor Then
                ledsleft(i).Visible = True
            Else
                ledsleft(i).Visible = False
            End If
        Next
    End Sub
    ''' <summary>
    ''' Same level display for the mixer meter, with an Integer level.
    ''' </summary>
    Private Sub ledMm(ByVal Valor As Integer)

        For i = 0 To 9
            If i <= Valor Then
                ledMonoMixer(i).Visible = True
            Else
                ledMonoMixer(i).Visible = False
            End If
        Next
    End Sub

    ''' <summary>
    ''' Same level display for the right meter; like LedLeft, it takes an untyped value.
    ''' </summary>
    Private Sub ledRith(ByVal Valor)

        For i = 0 To 9
            If i <= Valor Then
                ledsright(i).Visible = True
            Else
                ledsright(i).Visible = False
            End If
        Next
    End Sub
End Class
