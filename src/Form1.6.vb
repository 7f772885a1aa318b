' Inserts the scheduled blocks ("tandas") due at the current local hour and minute into the play
' list rrLista, after first firing at most one matching Satelites entry and at most one
' TopProgramated entry. Tanda_Extremobackup drives the work through the form-level recordsets Rs,
' rsC, rsH and rsE, which the helpers read as they stand. Cambiar_Mod must run with rsH on a row,
' Cambiar_Carpeta with rsC on a row, and Agregar_Item with Rs on the chosen song. Each chosen song
' is added at the end by Agregar_Item, moved to the top, and then CargarNuevaListaRp(crp) is
' called.
Option Explicit On

Imports ADODB
Imports Microsoft.VisualBasic.Compatibility
Imports PurasVariables
Imports BaseDeDatos


Partial Class Form1
    Inherits System.Windows.Forms.Form

    '--------------Agrear item en la necesidad de llenado extremo----------------------
    Private Sub Agregar_Item()
        ' Appends the current Rs row as a list item with columns Artista, Cancion, Duracion, Path,
        ' type and the fixed module text "tanda". When Rs is at EOF nothing is added and nothing
        ' is written back. A freshly added item has only its first subitem, so the Insert branches
        ' are the ones normally taken.
        Dim i As Short
        If Not Rs.EOF Then 'Agrega un item a la lista
            i = rrLista.Items.Count
            rrLista.Items.Add(Rs.Fields("Artista").Value)
            'Agregando Cancion
            If rrLista.Items(i).SubItems.Count > 1 Then
                rrLista.Items(i).SubItems(1).Text = Rs.Fields("Cancion").Value
            Else
                rrLista.Items(i).SubItems.Insert(1, New ListViewItem.ListViewSubItem(Nothing, Rs.Fields("Cancion").Value))
            End If
            'Agregando Duracion
            If rrLista.Items(i).SubItems.Count > 2 Then
                rrLista.Items(i).SubItems(2).Text = Rs.Fields("Duracion").Value
            Else
                rrLista.Items(i).SubItems.Insert(2, New ListViewItem.ListViewSubItem(Nothing, Rs.Fields("Duracion").Value))
            End If
            'Agregando Carpeta
            If rrLista.Items(i).SubItems.Count > 3 Then
                rrLista.Items(i).SubItems(3).Text = Rs.Fields("Path").Value
            Else
                rrLista.Items(i).SubItems.Insert(3, New ListViewItem.ListViewSubItem(Nothing, Rs.Fields("Path").Value))
            End If
            'Agregando Tipo de Cancion
            If STipo = "" Then
                If rsC.State = 1 Then
                    If rrLista.Items(i).SubItems.Count > 4 Then
                        rrLista.Items(i).SubItems(4).Text = rsC.Fields("Tipo").Value
                    Else
                        rrLista.Items(i).SubItems.Insert(4, New ListViewItem.ListViewSubItem(Nothing, rsC.Fields("Tipo").Value))
                    End If
                Else
                    If rrLista.Items(i).SubItems.Count > 4 Then
                        rrLista.Items(i).SubItems(4).Text = "Música"
                    Else
                        rrLista.Items(i).SubItems.Insert(4, New ListViewItem.ListViewSubItem(Nothing, "Música"))
                    End If
                End If
            Else
                'Agregando Tipo de Cancion
                If rrLista.Items(i).SubItems.Count > 4 Then
                    rrLista.Items(i).SubItems(4).Text = STipo
                Else
                    rrLista.Items(i).SubItems.Insert(4, New ListViewItem.ListViewSubItem(Nothing, STipo))
                End If
                STipo = ""
            End If
            'Agregando Modulo
            If rrLista.Items(i).SubItems.Count > 5 Then
                rrLista.Items(i).SubItems(5).Text = "tanda"
            Else
                rrLista.Items(i).SubItems.Insert(5, New ListViewItem.ListViewSubItem(Nothing, "tanda"))
            End If
            '----------------------------------------------------
            Rs.Fields("Intro").Value = "Sí"
            Rs.Update()
        End If
    End Sub
    ''' <summary>
    ''' Copies the current rsC Carpetas value into carpetaS with each single quote doubled, so it
    ''' can sit inside a quoted SQL literal; for example Rock'n becomes Rock''n. If rsC has no
    ''' current row, carpetaS keeps its previous value.
    ''' </summary>
    Private Sub Cambiar_Carpeta()
        If rsC.EOF = False And rsC.BOF = False Then
            ' InStr gives the 1-based position of the first quote, or 0 when there is none.
            carpetaI = InStr(rsC.Fields("Carpetas").Value, "'")
            If carpetaI = 0 Then
                carpetaS = rsC.Fields("Carpetas").Value
            Else
                carpetaS = Replace(rsC.Fields("Carpetas").Value, "'", "''")
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same quote doubling as Cambiar_Carpeta, taking the rsH Tanda value into Mods. Only EOF is
    ''' checked here, so rsH must not be before its first row.
    ''' </summary>
    Private Sub Cambiar_Mod()
        If rsH.EOF = False Then
            ModI = InStr(rsH.Fields("Tanda").Value, "'")
            If ModI = 0 Then
                Mods = rsH.Fields("Tanda").Value
            Else
                Mods = Replace(rsH.Fields("Tanda").Value, "'", "''")
            End If
        End If
    End Sub
    Private Sub Tanda_Extremobackup()
        Dim i As String
        Dim j As Integer
        Dim l As Short
        Dim m As Short
        Dim n As Boolean = False
        Dim p As Boolean = False
        Dim o(2) As String
        Dim SatTime As String
        Dim q As Integer
        'Estableciendo servidor-----------------------------------------
        o(0) = My.Computer.Clock.GmtTime.Year
        o(1) = My.Computer.Clock.GmtTime.Month
        o(2) = My.Computer.Clock.GmtTime.Day
        For q = 0 To 2
            If CInt(o(q)) < 10 Then
                o(q) = "0" & CInt(o(q))
            End If
        Next
        SatTime = o(0) & o(1) & o(2)
        '---------------------------------------------------------------
        Dim SatDias As Short
        ' Weekday with vbSunday gives 1 for Sunday through 7 for Saturday. The Spanish day name
        ' chosen below is used as a column name in the Tandas query, where that column must equal
        ' '1'.
        SatDias = VB6.Format(Weekday(Now, vbSunday), "", vbSunday)
        If SatDias = 1 Then
            i = "Domingo"
        End If
        If SatDias = 2 Then
            i = "Lunes"
        End If
        If SatDias = 3 Then
            i = "Martes"
        End If
        If SatDias = 4 Then
            i = "Miércoles"
        End If
        If SatDias = 5 Then
            i = "Jueves"
        End If
        If SatDias = 6 Then
            i = "Viernes"
        End If
        If SatDias = 7 Then
            i = "Sábado"
        End If
        ' Hour and minute are stored as Short, so they carry no leading zero: 9:05 gives l=9 and
        ' m=5. The time filters below therefore match text like '9:5', and stored values must use
        ' that unpadded form.
        l = My.Computer.Clock.LocalTime.Hour.ToString
        m = My.Computer.Clock.LocalTime.Minute.ToString
        ' Any recordsets left open from an earlier run are closed and replaced, so each run starts
        ' from fresh cursors.
        If rsC IsNot Nothing AndAlso rsC.State = 1 Then
            rsC.Close()
        End If
        If rsH IsNot Nothing AndAlso rsH.State = 1 Then
            rsH.Close()
        End If
        rsC = New RecordsetClass
        rsH = New RecordsetClass
        Dim rsS As Recordset = New RecordsetClass
        Dim SatDias2 As Short
        SatDias2 = VB6.Format(Weekday(Now, vbSunday), "", vbSunday)
        ' For the first satellite row at this time whose dias include today (FilSatDias) and when
        ' Bool() returns "True", ActivarSat is called and the loop stops, so at most one satellite
        ' is started per run.
        rsS.Open("Select * from Satelites where horai='" & l & ":" & m & "'", ConexioN, CursorTypeEnum.adOpenForwardOnly, LockTypeEnum.adLockOptimistic)
        While Not rsS.EOF
            If FilSatDias(rsS.Fields("dias").Value, SatDias2) Then
                If Bool() = "True" Then
                    ActivarSat(rsS.Fields("horai").Value, rsS.Fields("horaf").Value, rsS.Fields("nombre").Value, rsS.Fields("URL").Value, rsS.Fields("preguntar").Value)
                    Exit While
                End If
            End If
            rsS.MoveNext()
        End While
        rsS.Close()
        Dim rsS2 As Recordset = New RecordsetClass
        ' Same pattern for programmed countdowns: Top is called for the first matching row, its
        ' Pisador and Pisa settings are copied into form-level fields, and the loop stops.
        rsS2.Open("Select * from TopProgramated where Hora='" & l & ":" & m & "'", ConexioN, CursorTypeEnum.adOpenForwardOnly, LockTypeEnum.adLockOptimistic)
        While Not rsS2.EOF
            If FilSatDias(rsS2.Fields("dias").Value, SatDias2) Then
                If Bool() = "True" Then
                    Top(rsS2.Fields("Conteo").Value, rsS2.Fields("Nombre").Value)
                    TopPisador1 = rsS2.Fields("Pisador1").Value
                    TopPisador2 = rsS2.Fields("Pisador2").Value
                    TopPisador3 = rsS2.Fields("Pisador3").Value
                    TopPisa1 = rsS2.Fields("Pisa1").Value
                    TopPisa2 = rsS2.Fields("Pisa2").Value
                    TopPisa3 = rsS2.Fields("Pisa3").Value
                    Application.DoEvents()
                    Exit While
                End If
            End If
            rsS2.MoveNext()
        End While
        rsS2.Close()
        'Tandas
        rsH.Open("Select * from Tandas where Hora='" & l & "' and Minutos='" & m & "' and " & i & "='1' order by Prioridad", ConexioN, CursorTypeEnum.adOpenForwardOnly, LockTypeEnum.adLockOptimistic)
        If rsH.EOF = False Then
            ' Walking from the last row back with MovePrevious handles the highest Prioridad value
            ' first. Each tanda then moves its songs to the list top, so the last one handled ends
            ' up first.
            rsH.MoveLast()
            While Not rsH.BOF
                If rsH.EOF = True Or rsH.BOF = True Then
                    Exit Sub
                Else
                    Dim Myweb(2) As String
                    Dim Fechas() As String
                    Dim FechasAct As Integer
                    Dim FechaI As Integer = 0
                    Dim FechaF As Integer = Integer.MaxValue
                    '----------------Obtiene_Fecha_Servidor------------------
                    Myweb(0) = My.Computer.Clock.GmtTime.Year
                    Myweb(1) = My.Computer.Clock.GmtTime.Month
                    Myweb(2) = My.Computer.Clock.GmtTime.Day
                    For q = 0 To 2
                        If CInt(Myweb(q)) < 10 Then
                            Myweb(q) = "0" & CInt(Myweb(q))
                        End If
                    Next
                    FechasAct = Myweb(0) & Myweb(1) & Myweb(2)
                    '--------------------------------------------------------
                    '-------Buscando_Las_Fechas------------
                    '_______Fecha_Inicio______________
                    Fechas = Split(rsH.Fields("Fechai").Value, "/")
                    ' A value with no "/" gives UBound 0, leaving FechaI at 0, so there is no
                    ' lower bound. Likewise FechaF stays at Integer.MaxValue, giving no upper
                    ' bound. Both ends of the range are inclusive.
                    If Not UBound(Fechas) = 0 Then
                        For q = 0 To 2
                            If CInt(Fechas(q)) < 10 Then
                                Fechas(q) = "0" & CInt(Fechas(q))
                            End If
                        Next
                        FechaI = Fechas(2) & Fechas(1) & Fechas(0)
                    End If
                    '_______Fecha_Fin______________
                    Fechas = Split(rsH.Fields("Fechaf").Value, "/")
                    If Not UBound(Fechas) = 0 Then
                        For q = 0 To 2
                            If CInt(Fechas(q)) < 10 Then
                                Fechas(q) = "0" & CInt(Fechas(q))
                            End If
                        Next
                        FechaF = Fechas(2) & Fechas(1) & Fechas(0)
                    End If
                    '------------Verificando_Si_Se_Encuentra_En_Fechas------------
                    If FechasAct >= FechaI And FechasAct <= FechaF Then
                        ' Type "Tanda" is a module made of several folders and needs Bool() to
                        ' return "True". Otherwise a message is shown and the whole method
                        ' returns, skipping any remaining tandas.
                        If rsH.Fields("Tipo").Value = "Tanda" Then
                            If Bool() <> "True" Then
                                CMsg.PantallaMSG("Las tandas no estás habilitadas para la versión gratuita.", "Para poder pautar tandas, por favor, actualice su versión a la de pago.", "Opción deshabilitada")
                                Exit Sub
                            Else
                                Cambiar_Mod()
                                If rsC.State = 1 Then
                                    rsC.Close()
                                End If
                                ' The module's folders come from Piloto2Carpetas and are walked
                                ' from last to first, one song being taken from each.
                                rsC.Open("Select * from Piloto2Carpetas where Modulo='" & Mods & "'", ConexioN, CursorTypeEnum.adOpenForwardOnly, LockTypeEnum.adLockOptimistic)
                                If Not rsC.EOF Then
                                    rsC.MoveLast()
                                    While Not rsC.BOF
                                        Cambiar_Carpeta()
                                        If Rs.State = 1 Then
                                            Rs.Close()
                                        End If
                                        ' j counts the available songs of the current folder and
                                        ' is reset for each folder.
                                        j = 0
                                        '--------------para la topper-----------------
                                        Dim rrs As New RecordsetClass
                                        '-----------------------------------------
                                        If rsC.Fields("Tipo").Value = "Musica" Then
                                            Rs.Open("Select * from " & rsC.Fields("Tipo").Value & " where carpeta='" & carpetaS & "' and Intro='No'", ConexioN, CursorTypeEnum.adOpenForwardOnly, LockTypeEnum.adLockOptimistic)
                                        Else
                                            Rs.Open("Select * from " & rsC.Fields("Tipo").Value & " where cancion='" & carpetaS & "' and Intro='No'", ConexioN, CursorTypeEnum.adOpenForwardOnly, LockTypeEnum.adLockOptimistic)
                                            ' The single item is added if found. When the list
                                            ' holds more than 9 items, the new last item is moved
                                            ' to the top; the jump skips the Close at Omitir3's
                                            ' predecessor, and the Rs.Close at the start of the
                                            ' next folder closes Rs instead.
                                            Agregar_Item()
                                            If Rs.EOF = False And rrLista.Items.Count > 9 Then
                                                Dim objListItem As ListViewItem = rrLista.Items(rrLista.Items.Count - 1)
                                                rrLista.Items(rrLista.Items.Count - 1).Remove()
                                                rrLista.Items.Insert(0, objListItem)
                                            End If
                                            CargarNuevaListaRp(crp)
                                            GoTo Omitir3
                                        End If
                                        If Rs.EOF = False Then
                                            Rs.MoveFirst()
                                            ' Rows are counted by walking because a forward-only
                                            ' ADO cursor gives no usable RecordCount.
                                            While Rs.EOF = False
                                                j = j + 1
                                                Rs.MoveNext()
                                            End While
                                            If rsE.State = 1 Then
                                                rsE.Close()
                                            End If
                                            ' Counts how many songs of this folder are already
                                            ' recorded in ModExtremo, the no-repeat history.
                                            rsE.Open("Select * from ModExtremo where carpeta='" & carpetaS & "'", ConexioN, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                                            If rsE.EOF = False Then
                                                conterE = 0
                                                rsE.MoveFirst()
                                                While Not rsE.EOF
                                                    conterE = conterE + 1
                                                    rsE.MoveNext()
                                                End While
                                            End If
                                            rsE.Close()
                                            ' When the history holds at least as many entries as
                                            ' the folder has songs, or the folder has a single
                                            ' song, the folder's history is deleted so its songs
                                            ' can be chosen again. Opening a Delete statement
                                            ' through Recordset.Open runs it.
                                            If j <= conterE Or j = 1 Then
                                                rsE.Open("Delete * from ModExtremo where carpeta='" & carpetaS & "'", ConexioN, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                                            End If
                                            Dim cancionint As Short
                                            If j > 0 Then
                                                While True
                                                    ' A non-negative Es selects sequential play, with Es
                                                    ' as the offset of the last played row. For Es=2 the
                                                    ' cursor moves to offset 3, that song is added, and
                                                    ' Es becomes 3.
                                                    If rsC.Fields("Es").Value > -1 Then
                                                        Rs.MoveFirst()
                                                        cancionint = rsC.Fields("Es").Value + 1
                                                        Rs.Move(cancionint)
                                                        If Rs.EOF = False Then
                                                            Agregar_Item()
                                                            Dim objListItem3 As ListViewItem = rrLista.Items(rrLista.Items.Count - 1)
                                                            rrLista.Items(rrLista.Items.Count - 1).Remove()
                                                            rrLista.Items.Insert(0, objListItem3)
                                                            CargarNuevaListaRp(crp)
                                                            rsC.Fields("Es").Value = rsC.Fields("Es").Value + 1
                                                            rsC.Update()
                                                            Rs.Close()
                                                            GoTo Omitir3
                                                        Else
                                                            ' Past the end the order wraps to the first row, and
                                                            ' Es is reset to 0. Every sequential path leaves
                                                            ' through Omitir3 with Rs closed.
                                                            Rs.MoveFirst()
                                                            If Rs.EOF = False Then
                                                                Agregar_Item()
                                                                Dim objListItem As ListViewItem = rrLista.Items(rrLista.Items.Count - 1)
                                                                rrLista.Items(rrLista.Items.Count - 1).Remove()
                                                                rrLista.Items.Insert(0, objListItem)
                                                                CargarNuevaListaRp(crp)
                                                                rsC.Fields("Es").Value = "0"
                                                                rsC.Update()
                                                                Rs.Close()
                                                                GoTo Omitir3
                                                            Else
                                                                Rs.Close()
                                                                GoTo Omitir3
                                                            End If
                                                        End If
                                                    Else
                                                        ' A negative Es selects random play. Int(Rnd() * j +
                                                        ' 1) lies in 1..j; with j=5 it is 1 to 5, and the
                                                        ' following Move(cancionint - 1) reaches offsets 0
                                                        ' to 4.
                                                        cancionint = Int(Rnd() * j + 1)
                                                    End If
                                                    Rs.MoveFirst()
                                                    Rs.Move(cancionint - 1)
                                                    Cambiar_Cancion()
                                                    If rsE.State = 1 Then
                                                        rsE.Close()
                                                    End If
                                                    ' With Form2.Option6 checked, a drawn song already
                                                    ' in ModExtremo (keyed by cancionS) is rejected and
                                                    ' another draw is made. A new song is recorded,
                                                    ' copying fields 1 and 2 by position from Rs, and
                                                    ' accepted. With Option6 unchecked the first draw is
                                                    ' accepted.
                                                    If Form2.Option6.Checked = True Then
                                                        rsE.Open("Select * from ModExtremo where Canciones='" & cancionS & "'", ConexioN, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                                                        If rsE.EOF = True And rsE.BOF = True Then
                                                            rsE.AddNew()
                                                            rsE.Fields(2).Value = Rs.Fields(2).Value
                                                            rsE.Fields(1).Value = Rs.Fields(1).Value
                                                            rsE.Update()
                                                            rsE.Close()
                                                            Exit While
                                                        Else
                                                            rsE.Close()
                                                        End If
                                                    Else
                                                        Exit While
                                                    End If
                                                End While
                                                ' Adds the accepted random song and moves it to the
                                                ' top of the list.
                                                Agregar_Item()
                                                Dim objListItem2 As ListViewItem = rrLista.Items(rrLista.Items.Count - 1)
                                                rrLista.Items(rrLista.Items.Count - 1).Remove()
                                                rrLista.Items.Insert(0, objListItem2)
                                                CargarNuevaListaRp(crp)
                                            End If
                                        End If
                                        Rs.Close()
Omitir3:
                                        ' Moves back to the previous folder of the module.
                                        rsC.MovePrevious()
                                    End While
                                    ' A repo value of 0 on any processed tanda sets n, which
                                    ' decides the skip to the next song at the end of the run.
                                    If rsH.Fields("repo").Value = 0 Then
                                        n = True
                                    Else
                                        If rsH.Fields("repo").Value = 1 Then
                                            p = True
                                        End If
                                    End If
                                    rsC.Close()
                                End If
                            End If
                        Else
                            If Rs.State = 1 Then
                                Rs.Close()
                            End If
                            ' A non-module tanda names one item: Tanda is looked up by cancion in
                            ' the table named by Tipo, with quotes doubled.
                            Rs.Open("Select * from " & rsH.Fields("Tipo").Value & " where cancion='" & Replace(CStr(rsH.Fields("Tanda").Value), "'", "''") & "'", ConexioN, CursorTypeEnum.adOpenForwardOnly, LockTypeEnum.adLockOptimistic)
                            If Rs.EOF = False Then
                                If rsC.State = 1 Then
                                    rsC.Close()
                                End If
                                rsC.Open("Select * from Piloto2Carpetas where Modulo='" & Mods & "'", ConexioN, CursorTypeEnum.adOpenForwardOnly, LockTypeEnum.adLockOptimistic)
                                ' STipo makes Agregar_Item write this tanda's Tipo in the type
                                ' column instead of reading rsC.
                                STipo = rsH.Fields("Tipo").Value
                                Agregar_Item()
                                Dim objListItem As ListViewItem = rrLista.Items(rrLista.Items.Count - 1)
                                rrLista.Items(rrLista.Items.Count - 1).Remove()
                                rrLista.Items.Insert(0, objListItem)
                                CargarNuevaListaRp(crp)
                                If rsH.Fields("repo").Value = 0 Then
                                    n = True
                                Else
                                    If rsH.Fields("repo").Value = 1 Then
                                        p = True
                                    End If
                                End If
                                Rs.Close()
                            End If
                        End If
                    End If
                End If
                ' Moves on to the next tanda in descending Prioridad.
                rsH.MovePrevious()
            End While
            Application.DoEvents()
            ' And binds tighter than Or, so this reads as n together with a current song of
            ' "Musica" or "Música". Only then is the playing song cut by Comando_Siguiente, so
            ' that the inserted tandas start.
            If n = True And CancionActual = "Musica" Or n = True And CancionActual = "Música" Then
                Comando_Siguiente()
            Else
                Exit Sub
            End If
        End If
    End Sub
End Class
