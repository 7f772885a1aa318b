' Once a minute, runs the radio automation's scheduled events from the current weekday, hour and
' minute. TmrTandas_Tick turns that minute into an "H:M" key and calls Tanda_Extremo, then
' BuscarListas, once per minute. Tanda_Extremo starts the first matching satellite relay, then the
' first matching chart countdown. It then walks the Tandas rows for this minute and queues each
' one whose date range holds today at the top of rrLista. The recordsets rsC, rsH and Rs, the Top*
' fields and the queue are form-level state that these steps share with the Cambiar_*,
' Agregar_Item and CargarNuevaListaRp routines they call.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Imports MideliaDataBase.Funcionepro
Imports ADODB
Imports BaseDeDatos
Imports System.Management
Partial Friend Class Form1
	Inherits System.Windows.Forms.Form
	
	'-----------------------VARIABLES----------------------------
	Dim a As Short
	Dim f As Short
    ''' <summary>
    ''' Last "H:M" key handled by the timer, so later ticks in the same minute do nothing.
    ''' </summary>
    Dim UltimaTanda As String
    ''' <summary>
    ''' True while a pass runs, so ticks that arrive during the DoEvents calls inside it return at
    ''' once.
    ''' </summary>
    Dim EnTanda As Boolean

    ''' <summary>
    ''' The per-minute pass: once in each "H:M" (unpadded, as the schedules store it) it runs the
    ''' relays, charts and breaks of that minute, then its scheduled playlists. Tanda_Extremo lets
    ''' other events run, so no second pass starts while one runs.
    ''' </summary>
    Private Sub TmrTandas_Tick(sender As Object, e As EventArgs) Handles TmrTandas.Tick
        Dim ahora As Date = My.Computer.Clock.LocalTime
        ' Or evaluates both sides. Either a pass in progress or a key equal to the last one (for
        ' example "14:5" at 14:05) ends the tick.
        If EnTanda Or UltimaTanda = ahora.Hour & ":" & ahora.Minute Then Exit Sub
        EnTanda = True
        ' The key is recorded before the work starts, so a pass that fails still counts as done
        ' for this minute.
        UltimaTanda = ahora.Hour & ":" & ahora.Minute
        Try
            Tanda_Extremo()
            BuscarListas(ahora.Hour, ahora.Minute)
        Finally
            ' Clears the guard even when Tanda_Extremo or BuscarListas throws, so the next minute
            ' can run.
            EnTanda = False
        End Try
    End Sub

    ''' <summary>
    ''' Starts at most one relay and one chart, then queues the breaks for this minute. The Tandas
    ''' rows are visited from the last back to the first, so under the ascending Prioridad order the
    ''' highest Prioridad is inserted first. Each later insert goes above it at index 0.
    ''' </summary>
    Private Sub Tanda_Extremo()
        Dim dia As String
        Dim fsd As Boolean
        ' With Resume Next active, a failed query, a null field or a bad conversion does not end
        ' the pass. Execution continues at the following statement.
        On Error Resume Next
        Dim repo As Boolean = False
        Dim mensaje As Boolean = False
        Dim arraydate(2) As String
        arraydate(0) = My.Computer.Clock.GmtTime.Year
        arraydate(1) = My.Computer.Clock.GmtTime.Month
        arraydate(2) = My.Computer.Clock.GmtTime.Day
        On Error Resume Next
        Dim i As Integer
        For i = 0 To 2
            If CType(arraydate(i), Integer) < 10 Then arraydate(i) = "0" & CType(arraydate(i), Integer)
        Next

        Dim fechaR As String
        fechaR = arraydate(0) & arraydate(1) & arraydate(2)


        Dim diaI As Short

        ' Weekday with vbSunday numbers Sunday as 1 through Saturday as 7. This is the same
        ' numbering FilSatDias uses as a 1-based index.
        diaI = CType(VB6.Format(Weekday(Now, vbSunday), "", vbSunday, FirstWeekOfYear.Jan1), Short)
        If diaI = 1 Then
            ' The day name is used below as a column name in the Tandas query. The row must have
            ' '1' in the column for today.
            dia = "Domingo"
        End If
        If diaI = 2 Then
            dia = "Lunes"
        End If
        If diaI = 3 Then
            dia = "Martes"
        End If
        If diaI = 4 Then
            dia = "Miércoles"
        End If
        If diaI = 5 Then
            dia = "Jueves"
        End If
        If diaI = 6 Then
            dia = "Viernes"
        End If
        If diaI = 7 Then
            dia = "Sábado"
        End If
        '--------------------------------------------------
        Dim Hora, Minut As Short
        Hora = CType(My.Computer.Clock.LocalTime.Hour.ToString, Short)
        Minut = CType(My.Computer.Clock.LocalTime.Minute.ToString, Short)
        ' rsC and rsH are shared with other code. An open one (State 1) is closed before it is
        ' replaced.
        If rsC IsNot Nothing AndAlso rsC.State = 1 Then rsC.Close()
        If rsH IsNot Nothing AndAlso rsH.State = 1 Then rsH.Close()
        rsC = New ADODB.Recordset
        rsH = New ADODB.Recordset
        Dim itmfr As ListViewItem
        Dim rsSat As New Recordset
        Dim diaSat As Integer = CType(VB6.Format(Weekday(Now, vbSunday), "", vbSunday, FirstWeekOfYear.Jan1), Short)
        ' Relay times are matched on the unpadded "H:M" text, for example "9:5" at 09:05.
        rsSat.Open("Select * from Satelites where horai='" & Hora & ":" & Minut & "'", BaseDeDatos.ConexioN, CursorTypeEnum.adOpenForwardOnly, LockTypeEnum.adLockOptimistic)
        Do While rsSat.EOF = False
            Dim dh As String = rsSat.Fields("dias").Value
            ' The row's dias list is checked for today. Only the first row that passes both checks
            ' is started, because of the Exit Do.
            If FilSatDias(dh, diaSat) = True Then
                If Bool() = "True" Then
                    ActivarSat(rsSat.Fields("horai").Value, rsSat.Fields("horaf").Value, rsSat.Fields("nombre").Value, rsSat.Fields("URL").Value, rsSat.Fields("preguntar").Value)
                    Exit Do
                End If
            End If
            rsSat.MoveNext()
        Loop
        rsSat.Close()
        Dim rsT As New Recordset
        Dim dd As String = "Select * from TopProgramated where Hora='" & Hora & ":" & Minut & "'"
        rsT.Open(dd, BaseDeDatos.ConexioN, CursorTypeEnum.adOpenForwardOnly, LockTypeEnum.adLockOptimistic)
        Do While rsT.EOF = False
            Dim dh As String = rsT.Fields("dias").Value
            If FilSatDias(dh, diaSat) = True Then
                If Bool() = "True" Then
                    ' Top starts the countdown. The Pisador and Pisa values of the same row are
                    ' then stored in the shared Top* fields for the code that uses them later.
                    Top(rsT.Fields("Conteo").Value, rsT.Fields("Nombre").Value)
                    TopPisador1 = rsT.Fields("Pisador1").Value
                    TopPisador2 = rsT.Fields("Pisador2").Value
                    TopPisador3 = rsT.Fields("Pisador3").Value
                    TopPisa1 = rsT.Fields("Pisa1").Value
                    TopPisa2 = rsT.Fields("Pisa2").Value
                    TopPisa3 = rsT.Fields("Pisa3").Value
                    Application.DoEvents()
                    Exit Do
                End If
            End If
            rsT.MoveNext()
        Loop
        rsT.Close()
        With rsH
            ' Unlike the relay and chart tables, Tandas stores the hour and minute in separate
            ' text columns, each unpadded.
            .Open("Select * from Tandas where Hora='" & Hora & "' and Minutos='" & Minut & "' and " & dia & "='1' order by Prioridad", ConexioN, CursorTypeEnum.adOpenForwardOnly, LockTypeEnum.adLockOptimistic)
            ' With no break for this minute the method returns here, so the repo check at its end
            ' is skipped.
            If .EOF Then Exit Sub
            .MoveLast()
            Do Until .BOF
                If .EOF = True Or .BOF = True Then Exit Sub
                Dim DbFh As String
                Dim ra() As String
                Dim FechaIni As Integer = 0
                Dim FechaFin As Integer = Integer.MaxValue
                Dim FechaAct As Integer
                Dim fc As String
                Dim arraydate1(2) As String
                ' Local date, as the dates of the row (and its hour and minute) are written.
                arraydate1(0) = My.Computer.Clock.LocalTime.Year
                arraydate1(1) = My.Computer.Clock.LocalTime.Month
                arraydate1(2) = My.Computer.Clock.LocalTime.Day
                For i = 0 To 2
                    If CType(arraydate1(i), Integer) < 10 Then arraydate1(i) = "0" & CType(arraydate1(i), Integer)
                Next

                Dim fechaR1 As String
                fechaR1 = arraydate1(0) & arraydate1(1) & arraydate1(2)
                ' Today as a yyyymmdd integer, so the inclusive range test below can compare dates
                ' as plain numbers.
                FechaAct = CType(fechaR1, Integer)
                DbFh = .Fields("Fechai").Value
                ra = Split(DbFh, "/")
                ' Without a '/' the start date is not parsed. FechaIni stays 0, because its
                ' declaration gives it that value again on each pass.
                If UBound(ra) = 0 Then
                    GoTo lsjf0
                End If
                Dim itl As Integer
                For itl = 0 To 2
                    If CType(ra(itl), Integer) < 10 Then ra(itl) = "0" & CType(ra(itl), Integer)
                Next
                ' Fechai is stored as day/month/year. Padding the day and month to two digits and
                ' reversing the parts gives the same yyyymmdd form as FechaAct.
                fc = ra(2) & ra(1) & ra(0)
                FechaIni = CType(fc, Integer)
lsjf0:
                DbFh = .Fields("Fechaf").Value
                ra = Split(DbFh, "/")
                If UBound(ra) = 0 Then
                    GoTo lsjf
                End If
                Dim itk As Integer
                For itk = 0 To 2
                    If CType(ra(itk), Integer) < 10 Then ra(itk) = "0" & CType(ra(itk), Integer)
                Next
                fc = ra(2) & ra(1) & ra(0)
                ' FechaFin keeps Integer.MaxValue when Fechaf has no '/', so such a row has no end
                ' date.
                FechaFin = CType(fc, Integer)
lsjf:
                Dim Syslogx As New SystemLog
                ' A row outside its date range is skipped, but the loop still moves on to the
                ' previous row.
                If FechaAct >= FechaIni And FechaAct <= FechaFin Then
                    Syslogx.SysLog(.Fields("Tanda").Value)
                    ' A "Tanda" row is a block built from the folders of the current module. Any
                    ' other Tipo names one item in the table that Tipo names.
                    If .Fields("Tipo").Value = "Tanda" Then
                        If Bool() = "True" Then
                        Else
                            CMsg.PantallaMSG("Las tandas no estás habilitadas para la versión gratuita.", "Para poder pautar tandas, por favor, actualice su versión a la de pago.", "Opción deshabilitada")
                            ' Exit Sub ends the whole pass, so rows not yet visited are not queued
                            ' either.
                            Exit Sub
                        End If
                        Cambiar_Mod()
                        If rsC.State = 1 Then rsC.Close()
                        ' Mods is escaped by doubling quotes. rsC then holds the Piloto2Carpetas
                        ' rows of that module, walked backwards like rsH.
                        rsC.Open("Select * from Piloto2Carpetas where Modulo='" & Replace(Mods, "'", "''") & "'", BaseDeDatos.ConexioN, CursorTypeEnum.adOpenForwardOnly, LockTypeEnum.adLockOptimistic)
                        If rsC.EOF = False Then
                            rsC.MoveLast()
                            Do Until rsC.BOF
                                Cambiar_Carpeta()
                                fsd = False
                                ' Quotes in the folder name are doubled before it goes into the
                                ' SQL text.
                                Dim carpetaQ As String = Replace(carpetaS, "'", "''")
                                Rs = New ADODB.Recordset
lan01:
                                If Rs.State = 1 Then Rs.Close()
                                ' Items whose Intro is 'No' are preferred when any exist.
                                ' Otherwise every item in the folder is a candidate.
                                If exitcampo("Select * from " & rsC.Fields("Tipo").Value & " where carpeta='" & carpetaQ & "' and Intro='No'") Then
                                    Rs.Open("Select * from " & rsC.Fields("Tipo").Value & " where carpeta='" & carpetaQ & "' and Intro='No'", BaseDeDatos.ConexioN, CursorTypeEnum.adOpenForwardOnly, LockTypeEnum.adLockOptimistic)
                                Else
                                    Rs.Open("Select * from " & rsC.Fields("Tipo").Value & " where carpeta='" & carpetaQ & "'", BaseDeDatos.ConexioN, CursorTypeEnum.adOpenForwardOnly, LockTypeEnum.adLockOptimistic)
                                End If
                                If Rs.EOF = True Then
                                    If Rs.State = 1 Then Rs.Close()
                                    ' With nothing found under the folder, carpetaS is tried as
                                    ' the name of one item. fsd marks that case, and lan4 then
                                    ' queues the item directly.
                                    Rs.Open("Select * from " & rsC.Fields("Tipo").Value & " where Cancion='" & carpetaQ & "'", BaseDeDatos.ConexioN, CursorTypeEnum.adOpenForwardOnly, LockTypeEnum.adLockOptimistic)
                                    fsd = True
                                End If
                                On Error Resume Next
                                ' When the direct lookup by name found the item, selection by
                                ' rotation is skipped.
                                If Rs.EOF = False And fsd = True Then GoTo lan4
                                If Rs.EOF = True Then
                                    If Rs.State = 1 Then Rs.Close()
                                    Rs.Open("Select Intro from " & rsC.Fields("Tipo").Value & " where carpeta='" & carpetaQ & "'", BaseDeDatos.ConexioN, CursorTypeEnum.adOpenForwardOnly, LockTypeEnum.adLockOptimistic)
                                    If Rs.EOF Then
                                        If Rs.State = 1 Then Rs.Close()
                                        Rs.Open("Select Intro from " & rsC.Fields("Tipo").Value & " where Cancion='" & carpetaQ & "'", BaseDeDatos.ConexioN, CursorTypeEnum.adOpenForwardOnly, LockTypeEnum.adLockOptimistic)
                                        If Rs.EOF Then GoTo jkl
                                    Else
                                        GoTo lan33
                                    End If
                                Else
                                    GoTo jkl
                                End If
lan22:
                                ' Clears Intro on every row found and resets the module's counter
                                ' Es to 0 (unless it is negative), then retries the lookup from
                                ' lan01.
                                Rs.Fields("Intro").Value = "No"
                                Rs.Update()
                                Rs.MoveNext()
                                If Rs.EOF = False Then GoTo lan22
                                If rsC.Fields("Es").Value > -1 Then
                                    rsC.Fields("Es").Value = 0
                                End If
                                GoTo lan01
lan0:
                                Rs.Fields("Intro").Value = "No"
                                Rs.Update()
                                Rs.MoveNext()
lan33:
                                If Rs.EOF = False Then GoTo lan0
                                If rsC.Fields("Es").Value > -1 Then
                                    rsC.Fields("Es").Value = 0
                                    rsC.Update()
                                End If
                                GoTo lan01
jkl:
                                If Rs.EOF = False Then
                                    Dim siguiente As Short
                                    Dim lll As Short
                                    Rs.MoveFirst()
                                    lll = 0
                                    Do Until Rs.EOF
                                        ' Counts the rows, but the count does not affect which row
                                        ' is picked.
                                        lll += 1
                                        Rs.MoveNext()
                                    Loop
                                    ' A negative Es marks random choice. Otherwise the first
                                    ' candidate row is taken and Es is incremented.
                                    If rsC.Fields("Es").Value > -1 Then
                                        siguiente = 1
                                        rsC.Fields("Es").Value = CType(rsC.Fields("Es").Value, Integer) + 1
                                        rsC.Update()
                                    Else
                                        ' Int(Rnd() * N + 1) gives a position from 1 to N, where N
                                        ' is the count CountCanciones returns. Rs.Move(siguiente -
                                        ' 1) then steps that far from the first row.
                                        siguiente = CType(Int(Rnd() * CountCanciones(string_carpetas(carpetaS, 1), rsC.Fields("Tipo").Value) + 1), Short)
                                    End If
                                    Rs.MoveFirst()
                                    Rs.Move(siguiente - 1)
                                    Cambiar_Cancion()
                                    Application.DoEvents()
                                Else
                                    GoTo lsk
                                End If
lan4:
                                ' The item just appended is moved from the end of rrLista to index
                                ' 0, so the latest insert in this pass sits at the top of the
                                ' queue.
                                Agregar_Item()
                                itmfr = rrLista.Items(rrLista.Items.Count - 1)
                                rrLista.Items(rrLista.Items.Count - 1).Remove()
                                rrLista.Items.Insert(0, itmfr)
                                CargarNuevaListaRp(crp)
                                Application.DoEvents()
lsk:
                                ' Reached directly when no candidate exists, so that folder adds
                                ' nothing to the queue.
                                If Rs.State = 1 Then Rs.Close()
                                rsC.MovePrevious()
                            Loop
                            ' A repo value of 0 on any queued row asks for the music change at the
                            ' end of the pass. A value of 1 only sets mensaje.
                            If rsH.Fields("repo").Value = 0 Then repo = True
                            If rsH.Fields("repo").Value = 1 Then mensaje = True
                            rsC.Close()
                        End If
                    Else
                        If Rs.State = 1 Then Rs.Close()
                        ' A non-block row looks up the item named in Tanda, with quotes doubled,
                        ' in the table named by its Tipo. Nothing is queued when it is absent.
                        Rs.Open("Select * from " & rsH.Fields("Tipo").Value & " where cancion='" & Replace(rsH.Fields("Tanda").Value & "", "'", "''") & "'", BaseDeDatos.ConexioN, CursorTypeEnum.adOpenForwardOnly, LockTypeEnum.adLockOptimistic)
                        If Rs.EOF = False Then
                            If rsC.State = 1 Then rsC.Close()
                            rsC.Open("Select * from Piloto2Carpetas where Modulo='" & Replace(Mods, "'", "''") & "'", BaseDeDatos.ConexioN, CursorTypeEnum.adOpenForwardOnly, LockTypeEnum.adLockOptimistic)
                            ' STipo is set before Agregar_Item, so the appended item comes from
                            ' this row's table.
                            STipo = rsH.Fields("Tipo").Value
                            Agregar_Item()
                            itmfr = rrLista.Items(rrLista.Items.Count - 1)
                            rrLista.Items(rrLista.Items.Count - 1).Remove()
                            rrLista.Items.Insert(0, itmfr)
                            CargarNuevaListaRp(crp)
                            If rsH.Fields("repo").Value = 0 Then repo = True
                            If rsH.Fields("repo").Value = 1 Then mensaje = True
                            Rs.Close()
                        End If
                    End If
                End If
                ' Moves back towards BOF, which ends the loop once the first row has been visited.
                .MovePrevious()
            Loop
        End With
        Application.DoEvents()
        If repo = True Then
            ' Comando_Siguiente is called only when some queued row set repo and the current item
            ' is music, so a break never triggers it over another break.
            If CancionActual = "Musica" Or CancionActual = "Música" Then
                Comando_Siguiente()
            End If
        End If
    End Sub
	''' <summary>
	''' dias is a comma list of seven "True"/"False" entries starting with Sunday. With diaA = 2
	''' (Monday), spl(1) is read. Only the exact text "True" matches.
	''' </summary>
	Private Function FilSatDias(ByVal DBase As String, ByVal diaA As Integer) As Boolean
		Dim spl() As String = DBase.Split(",")
		If spl(diaA - 1) = "True" Then
			FilSatDias = True
		Else
			FilSatDias = False
		End If
	End Function
End Class
