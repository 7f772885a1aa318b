' Fills Form1.rrLista automatically, adding at most one song per timer tick whenever the list
' holds fewer rows than the number typed in Form2.CantidadC. AvtivadorA reads Form2's option
' buttons and switches on the matching fill timers: the A1 timers draw from the whole Musica
' table, the A2 timers step through the folder list in Piloto1, and the A3 timers and TandaEx look
' up a module for the current hour and weekday in Piloto2 and step through that module's folders
' in Piloto2Carpetas. The handlers share form-level recordsets and quote-escaped strings: rsC
' holds the current folder row, rsAA the candidate songs, and Agregar_Item turns rsAA's current
' row into a list entry, so each handler positions both before calling it. Repeats are held off
' through the ModExtremo table or through each song's Intro column, and ItemA2's text keeps the
' round-robin folder index between ticks. Option Strict Off lets that text be compared with and
' assigned from numbers directly.
Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic.Compatibility
Friend Class Form11
	Inherits System.Windows.Forms.Form
    Private NV As Short
	''' <summary>
	''' Recordset over ModExtremo, where songs already queued from a folder are recorded. A Delete
	''' statement run through Open returns no rows and leaves the recordset closed, which is why
	''' later code checks State = 1 before each Close.
	''' </summary>
	Dim rsE As New ADODB.Recordset
    Private CancionI As Short
    ''' <summary>
    ''' Song value with every single quote doubled, ready to sit inside a quoted SQL literal; filled
    ''' by Cambiar_Cancion and by the A1 Ex handlers.
    ''' </summary>
    Private cancionS As String
    Private carpetaI As Short
    ''' <summary>
    ''' Current folder name from the folder row with its quotes doubled, set by Cambiar_Carpeta or
    ''' CargarTop; every later media query filters on it, so it must be set before rsAA is opened.
    ''' </summary>
    Private carpetaS As String
    ''' <summary>
    ''' Current folder row from Piloto1 or Piloto2Carpetas. Its Tipo column names the media table
    ''' that rsAA is opened on, its Es column selects sequential (zero or more) or random (below
    ''' zero) picking, and Agregar_Item reads Tipo from it while it is open.
    ''' </summary>
    Dim rsC As New ADODB.Recordset
    ''' <summary>
    ''' Number of ModExtremo rows for the current folder, compared with the folder's song count to
    ''' decide when that folder's record is cleared.
    ''' </summary>
    Dim conterE As Short
    ''' <summary>
    ''' Piloto2 row for the current hour; Cambiar_Mod reads the module name from column d of it.
    ''' </summary>
    Dim rsH As New ADODB.Recordset
    Private ModI As Short
    ''' <summary>
    ''' Module name taken from the hour row with quotes doubled; it selects the folders in
    ''' Piloto2Carpetas and is compared with PurasVariables.ModActual to spot a module change.
    ''' </summary>
    Private Mods As String
    ''' <summary>
    ''' Column index into rsH's row, derived from today's weekday by each handler before Cambiar_Mod
    ''' is called.
    ''' </summary>
    Private d As Short
    ''' <summary>
    ''' Candidate songs of the chosen folder or table. Agregar_Item reads and updates its current
    ''' row, so handlers move it onto the chosen song before calling.
    ''' </summary>
    Dim rsAA As New ADODB.Recordset
	''' <summary>
	''' Copies rsC's Carpetas value into carpetaS, doubling single quotes so the value can be
	''' wrapped in '...': Rock'n Roll becomes Rock''n Roll. At EOF carpetaS keeps whatever an
	''' earlier call left in it.
	''' </summary>
	Private Sub Cambiar_Carpeta()
        If Not rsC.EOF Then
            carpetaI = InStr(rsC.Fields("Carpetas").Value, "'")
            If carpetaI = 0 Then
                carpetaS = rsC.Fields("Carpetas").Value
            Else
                carpetaS = Replace(rsC.Fields("Carpetas").Value, "'", "''")
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same quote doubling as Cambiar_Carpeta but for any string, returning the result instead of
    ''' setting a field; string_carpetas applies it to every subfolder path it builds.
    ''' </summary>
    Private Function NuevoCambiar_Carpeta(ByVal nString As String) As String
        Dim nCadena As String = ""
        nCadena = nString.Replace("'", "''")
        Return nCadena
    End Function
    ''' <summary>
    ''' Reads column d of the current Piloto2 row into Mods with quotes doubled, so d must be set
    ''' first. At EOF, for example when Move(g) ran past the last row, Mods keeps its previous value
    ''' and the previous module is used again.
    ''' </summary>
    Private Sub Cambiar_Mod()
        If Not rsH.EOF Then
            ModI = InStr(rsH.Fields(d).Value, "'")
            If ModI = 0 Then
                Mods = rsH.Fields(d).Value
            Else
                Mods = Replace(rsH.Fields(d).Value, "'", "''")
            End If
        End If
    End Sub
    ''' <summary>
    ''' Takes the Path of rsAA's current row with quotes doubled, so the ModExtremo lookup by
    ''' Canciones can compare against it. At EOF cancionS is left unchanged.
    ''' </summary>
    Private Sub Cambiar_Cancion()
        If Not rsAA.EOF Then
            cancionS = rsAA.Fields("Path").Value.ToString.Replace("'", "''")
        End If
    End Sub
    ''' <summary>
    ''' Turns the choice on Form2 into running timers: Option1, Option2 and Option3 pick the A1, A3
    ''' or A2 family, and within it Option6 starts the Ex timer while Option7 starts the plain one.
    ''' It only enables timers; turning them off is left to Command1.
    ''' </summary>
    Private Sub AvtivadorA_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles AvtivadorA.Tick
        If Form2.Option1.Checked = True Then
            If Form2.Option6.Checked = True Then
                TimerA1Ex.Enabled = True
            End If
            If Form2.Option7.Checked = True Then
                TimerA1.Enabled = True
            End If
        End If
        If Form2.Option2.Checked = True Then
            If Form2.Option6.Checked = True Then
                TimerA3Ex.Enabled = True
            End If
            If Form2.Option7.Checked = True Then
                TimerA3.Enabled = True
            End If
        End If
        If Form2.Option3.Checked = True Then
            If Form2.Option6.Checked = True Then
                TimerA2Ex.Enabled = True
            End If
            If Form2.Option7.Checked = True Then
                TimerA2.Enabled = True
            End If
        End If
        ' Form1.Modo is set on every tick, not just the first, so it reads Automático for as long
        ' as AvtivadorA runs.
        Form1.Modo = "Automático"
    End Sub
    ''' <summary>
    ''' Leaves automatic mode. The watcher is stopped along with the six fill timers, because a
    ''' running AvtivadorA would switch them straight back on at its next tick; control then passes
    ''' to Form1.ActivadorTimers and the form is hidden.
    ''' </summary>
    Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
        TimerA1.Enabled = False
        TimerA2.Enabled = False
        TimerA3.Enabled = False
        TimerA1Ex.Enabled = False
        TimerA2Ex.Enabled = False
        TimerA3Ex.Enabled = False
        AvtivadorA.Enabled = False
        Form1.Modo = "Manual"
        Form1.ActivadorTimers.Enabled = True
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Same fill steps as TandaEx_Tick: hour row, module, next folder in rotation, then one song
    ''' chosen in sequence or at random, with ModExtremo guarding random picks against repeats.
    ''' </summary>
    Private Sub Command2_Click()
        ' VB6.Format with hh gives the hour as two digits from 00 to 23, so g is 0 at midnight and
        ' 23 in the last hour of the day.
        Dim g As Short = CShort(VB6.Format(TimeOfDay, "hh"))
        d = CShort(VB6.Format(Weekday(Now, vbSunday), CStr(vbMonday)))
        ' Adds nothing once rrLista already holds as many rows as Form2.CantidadC asks for;
        ' CantidadC must hold a number for CDbl to convert.
        If Form1.rrLista.Items.Count < CDbl(Form2.CantidadC.Text) Then
            Dim I As Short
            rsC = New ADODB.Recordset
            rsH = New ADODB.Recordset
            Dim r As Short = 0
            rsH.Open("Select * from Piloto2", ConexioN, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockOptimistic)
            rsH.MoveFirst()
            ' MoveFirst then Move(g) skips g rows, so Piloto2's rows are read as hours in stored
            ' order: at 14:30 g is 14 and the fifteenth row supplies the module.
            rsH.Move(g)
            Cambiar_Mod()
            If rsC.State = 1 Then
                rsC.Close()
            End If
            rsC.Open("Select * from Piloto2Carpetas where Modulo='" & Mods & "'", ConexioN, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockOptimistic)
            If Not rsC.EOF Then
                rsC.MoveFirst()
                r = 0
                While Not rsC.EOF
                    r = r + 1
                    rsC.MoveNext()
                End While
                ' Round-robin over the module's folders, kept in ItemA2's text between ticks. With
                ' r = 3 and ItemA2 at 2, row index 2 is used and the text becomes 3; on the next
                ' tick 3 >= 3 resets it to 0 and the first folder comes round again.
                If ItemA2.Text >= r Then
                    ItemA2.Text = "0"
                End If
                rsC.MoveFirst()
                rsC.Move(ItemA2.Text)
                Dim o As Short = ItemA2.Text + 1
                ItemA2.Text = o
                Cambiar_Carpeta()
            End If
            If rsAA.State = 1 Then
                rsAA.Close()
            End If
            Dim n As Short = 0
            ' The media table is not fixed: its name comes from the folder row's Tipo column, and
            ' its songs are filtered by the escaped folder name.
            rsAA.Open("Select * from " & (rsC.Fields("Tipo").Value) & " where carpeta='" & carpetaS & "'", ConexioN, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockOptimistic)
            If Not rsAA.EOF Then
                rsAA.MoveFirst()
                While Not rsAA.EOF
                    n = n + 1
                    rsAA.MoveNext()
                End While
                If rsE.State = 1 Then rsE.Close()
                ' Counts how many songs of this folder ModExtremo already records, walking the
                ' rows.
                rsE.Open("Select * from ModExtremo where carpeta='" & carpetaS & "'", ConexioN, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                If Not rsE.EOF Then
                    conterE = 0
                    rsE.MoveFirst()
                    While Not rsE.EOF
                        conterE = conterE + 1
                        rsE.MoveNext()
                    End While
                End If
                rsE.Close()
                ' Starts a new cycle for the folder once every song is recorded (n <= conterE) or
                ' when the folder has a single song, so the redraw loop below can find an
                ' unrecorded song. Example: 4 songs with 4 recorded deletes the folder's
                ' ModExtremo rows.
                If n <= conterE Or n = 1 Then
                    rsE.Open("Delete * from ModExtremo where carpeta='" & carpetaS & "'", ConexioN, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                End If
                MsgBox("Contere " & conterE)
                MsgBox("Conter = " & n)
                If n > 0 Then
BBC:
                    ' Es of zero or more means sequential play: the row after position Es is taken
                    ' and Es advances. With Es = 2 and four songs, Move(3) lands on the fourth row
                    ' and Es becomes 3; next time Move(4) reaches EOF, so the first row is queued
                    ' and Es is reset to 0.
                    If rsC.Fields("Es").Value > -1 Then
                        rsAA.MoveFirst()
                        I = rsC.Fields("Es").Value + 1
                        rsAA.Move(I)
                        If Not rsAA.EOF Then
                            Agregar_Item()
                            rsC.Fields("Es").Value = rsC.Fields("Es").Value + 1
                            rsC.Update()
                        Else
                            rsAA.MoveFirst()
                            If Not rsAA.EOF Then
                                Agregar_Item()
                                rsC.Fields("Es").Value = "0"
                                rsC.Update()
                            End If
                        End If
                        ' Sequential mode returns here, skipping the ModExtremo bookkeeping and
                        ' the closing of rsAA; the next tick's State check closes rsAA before
                        ' reopening it.
                        Exit Sub
                    Else
                        ' Random mode: Int(Rnd() * n + 1) falls in 1..n and Move(I - 1) in 0..n-1.
                        ' With n = 5 and Rnd() = 0.73, I = Int(4.65) = 4 and the fourth row is
                        ' chosen.
                        I = Int(Rnd() * n + 1)
                        MsgBox("aleatorio = " & I)
                        rsAA.MoveFirst()
                        rsAA.Move(I - 1)
                        Cambiar_Cancion()
                        If rsE.State = 1 Then rsE.Close()
                        rsE.Open("Select * from ModExtremo where Canciones='" & cancionS & "'", ConexioN, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                        ' EOF and BOF both true means the query matched nothing, so the song has
                        ' not been queued from this folder yet; it is recorded first and then
                        ' added.
                        If rsE.EOF And rsE.BOF Then
                            rsE.AddNew()
                            ' Columns are copied by position, so ModExtremo's columns 1 and 2 must
                            ' be laid out like those of the media table.
                            rsE.Fields(2).Value = rsAA.Fields(2).Value
                            rsE.Fields(1).Value = rsAA.Fields(1).Value
                            rsE.Update()
                            rsE.Close()
NCAI:
                            Agregar_Item()
                        Else
                            rsE.Close()
                            ' Song already recorded: jump back and draw again. Es is still below
                            ' zero, so the jump lands in the random branch; the clearing step
                            ' above is what leaves an unrecorded song when all were recorded.
                            GoTo BBC
                        End If
                    End If
                End If
            End If
            rsAA.Close()
        End If
        Application.DoEvents()
    End Sub
    ''' <summary>
    ''' The designer creates every timer disabled. The six fill timers are kept off here so that
    ''' only AvtivadorA, following the Form2 options, decides which of them runs.
    ''' </summary>
    Private Sub Form11_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        TimerA1Ex.Enabled = False
        TimerA1.Enabled = False
        TimerA2.Enabled = False
        TimerA2Ex.Enabled = False
        TimerA3.Enabled = False
        TimerA3Ex.Enabled = False
        ' AvtivadorA starts as soon as the form loads, so the chosen fill timer comes on at the
        ' watcher's first tick.
        AvtivadorA.Enabled = True
        Label11.Text = Form2.TextBox5.Text
        Me.BackColor = color_stacion(Nstacion)
    End Sub

    ''' <summary>
    ''' Fill handler with the same steps as Command2_Click, plus the Sunday column remap and
    ''' mirroring of Form1's window state.
    ''' </summary>
    Private Sub TandaEx_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TandaEx.Tick
        Dim g As Short = CShort(VB6.Format(TimeOfDay, "hh"))
        ' Weekday(Now, vbSunday) counts Sunday as 1 through Saturday as 7; with an empty format
        ' the number passes through unchanged, and Sunday is then moved to 8. So Monday reads
        ' column 2 of the hour row, Saturday column 7 and Sunday column 8.
        d = CShort(VB6.Format(Weekday(Now, vbSunday), "", vbMonday))
        If d = 1 Then
            d = 8
        End If
        ' Keeps this form minimized whenever Form1 is and restores it otherwise, checked again on
        ' every tick.
        If Form1.WindowState = System.Windows.Forms.FormWindowState.Minimized Then
            Me.WindowState = System.Windows.Forms.FormWindowState.Minimized
        Else
            Me.WindowState = System.Windows.Forms.FormWindowState.Normal
        End If
        If Form1.rrLista.Items.Count < CDbl(Form2.CantidadC.Text) Then
            Dim I As Short
            rsC = New ADODB.Recordset
            rsH = New ADODB.Recordset
            Dim r As Short = 0
            rsH.Open("Select * from Piloto2", ConexioN, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockOptimistic)
            rsH.MoveFirst()
            rsH.Move(g)
            Cambiar_Mod()
            If rsC.State = 1 Then
                rsC.Close()
            End If
            rsC.Open("Select * from Piloto2Carpetas where Modulo='" & Mods & "'", ConexioN, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockOptimistic)
            If Not rsC.EOF Then
                ' RecordCount is -1 on a forward-only cursor, so the rows are
                ' counted by walking them.
                rsC.MoveFirst()
                r = 0
                While Not rsC.EOF
                    r = r + 1
                    rsC.MoveNext()
                End While
                If ItemA2.Text >= r Then
                    ItemA2.Text = "0"
                End If
                rsC.MoveFirst()
                rsC.Move(ItemA2.Text)
                Dim o As Short = ItemA2.Text + 1
                ItemA2.Text = o
                Cambiar_Carpeta()
            End If
            If rsAA.State = 1 Then
                rsAA.Close()
            End If
            Dim n As Short = 0
            rsAA.Open("Select * from " & (rsC.Fields("Tipo").Value) & " where carpeta='" & carpetaS & "'", ConexioN, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockOptimistic)
            If Not rsAA.EOF Then
                rsAA.MoveFirst()
                While Not rsAA.EOF
                    n = n + 1
                    rsAA.MoveNext()
                End While
                If rsE.State = 1 Then rsE.Close()
                rsE.Open("Select * from ModExtremo where carpeta='" & carpetaS & "'", ConexioN, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                If Not rsE.EOF Then
                    conterE = 0
                    rsE.MoveFirst()
                    While Not rsE.EOF
                        conterE = conterE + 1
                        rsE.MoveNext()
                    End While
                End If
                rsE.Close()
                ' Same reset rule as in Command2_Click: the folder's ModExtremo rows go when all n
                ' songs are recorded or the folder holds only one song.
                If n <= conterE Or n = 1 Then
                    rsE.Open("Delete * from ModExtremo where carpeta='" & carpetaS & "'", ConexioN, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                End If
                If n > 0 Then
BBC:
                    If rsC.Fields("Es").Value > -1 Then
                        rsAA.MoveFirst()
                        I = rsC.Fields("Es").Value + 1
                        rsAA.Move(I)
                        If Not rsAA.EOF Then
                            Agregar_Item()
                            rsC.Fields("Es").Value = rsC.Fields("Es").Value + 1
                            rsC.Update()
                        Else
                            rsAA.MoveFirst()
                            If Not rsAA.EOF Then
                                Agregar_Item()
                                rsC.Fields("Es").Value = "0"
                                rsC.Update()
                            End If
                        End If
                        Exit Sub
                    Else
                        ' Random pick in 0..n-1 as in Command2_Click; the ModExtremo lookup below
                        ' decides whether this pick is kept.
                        I = Int(Rnd() * n + 1)
                        rsAA.MoveFirst()
                        rsAA.Move(I - 1)
                        Cambiar_Cancion()
                        If rsE.State = 1 Then rsE.Close()
                        rsE.Open("Select * from ModExtremo where Canciones='" & cancionS & "'", ConexioN, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                        If rsE.EOF And rsE.BOF Then
                            rsE.AddNew()
                            rsE.Fields(2).Value = rsAA.Fields(2).Value
                            rsE.Fields(1).Value = rsAA.Fields(1).Value
                            rsE.Update()
                            rsE.Close()
NCAI:
                            Agregar_Item()
                        Else
                            rsE.Close()
                            ' Already recorded: redraw through the BBC label, which with Es below
                            ' zero comes back to this random branch.
                            GoTo BBC
                        End If
                    End If
                End If
            End If
            rsAA.Close()
        End If
        Application.DoEvents()
    End Sub
    ''' <summary>
    ''' Simplest mode: one song at random from the whole Musica table with no memory of earlier
    ''' picks, so the same song can be drawn on consecutive ticks.
    ''' </summary>
    Private Sub TimerA1_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TimerA1.Tick
        If Form1.WindowState = System.Windows.Forms.FormWindowState.Minimized Then
            Me.WindowState = System.Windows.Forms.FormWindowState.Minimized
        Else
            Me.WindowState = System.Windows.Forms.FormWindowState.Normal
        End If
        Me.Text = "Piloto Automático AG"
        If Form1.rrLista.Items.Count < CDbl(Form2.CantidadC.Text) Then
            If rsAA.State = 1 Then rsAA.Close()
            Dim n As Short = 0
            rsAA.Open("Select * from Musica", ConexioN, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockOptimistic)
            If Not rsAA.EOF Then
                rsAA.MoveFirst()
                While Not rsAA.EOF
                    n = n + 1
                    rsAA.MoveNext()
                End While
                Dim I As Short = Int(Rnd() * n + 1)
                rsAA.MoveFirst()
                rsAA.Move(I - 1)
                ' This handler never opens rsC, so the new row's type column shows Música unless
                ' another handler left rsC open.
                Agregar_Item()
            End If
            rsAA.Close()
        End If
    End Sub
    ''' <summary>
    ''' Appends the current rsAA row to Form1.rrLista and marks that song as played. The six columns
    ''' are artist, title, duration, path, type and the tag automático that borrarlista later
    ''' matches. When rsAA is closed nothing happens; at EOF nothing is added but CargarNuevaListaRp
    ''' is still called.
    ''' </summary>
    Private Sub Agregar_Item()
        If rsAA.State <> 0 Then
            If Not rsAA.EOF Then
                ' ItemS is the index the new row will get, read before Add so the subitem calls
                ' can address it.
                Dim ItemS As Short = Form1.rrLista.Items.Count
                With Form1.rrLista
                    .Items.Add(rsAA.Fields("Artista").Value)
                    .Items(ItemS).SubItems.Add(rsAA.Fields("Cancion").Value)
                    .Items(ItemS).SubItems.Add(rsAA.Fields("Duracion").Value)
                    .Items(ItemS).SubItems.Add(rsAA.Fields("Path").Value)
                    ' The type column comes from rsC's Tipo when rsC is open, otherwise it
                    ' defaults to Música.
                    If rsC.State = 1 Then
                        .Items(ItemS).SubItems.Add(rsC.Fields("Tipo").Value)
                    Else
                        .Items(ItemS).SubItems.Add("Música")
                    End If
                    .Items(ItemS).SubItems.Add("automático")
                End With
                ' Marks the song as played by setting Intro to Sí, which the Intro='No' queries of
                ' the Ex handlers filter on. If writing the named field raises an error, the
                ' handler writes the same value to field index 8 instead; either way Update then
                ' saves the row.
                On Error GoTo waina
                rsAA.Fields("Intro").Value = "Sí"
                GoTo waina2

waina:          rsAA.Fields(8).Value = "Sí"
waina2:
                rsAA.Update()
            End If
            ' The list is then passed on through Form1.CargarNuevaListaRp with Form1.crp.
            Form1.CargarNuevaListaRp(Form1.crp)
        End If
    End Sub
    ''' <summary>
    ''' Variant of Agregar_Item for rows labelled Ambiente; it neither reads rsC nor marks Intro. A
    ''' ListViewItem created from text has one subitem, the text itself, so each column from 1 to 5
    ''' is inserted at its index when missing and overwritten when present.
    ''' </summary>
    Private Sub Agregar_itemAmbiente()
        If rsAA.EOF = False Then
            Dim ItemS As Short = Form1.rrLista.Items.Count
            Form1.rrLista.Items.Add(rsAA.Fields("Artista").Value)
            If Form1.rrLista.Items(ItemS).SubItems.Count > 1 Then
                Form1.rrLista.Items(ItemS).SubItems(1).Text = rsAA.Fields("Cancion").Value
            Else
                Form1.rrLista.Items(ItemS).SubItems.Insert(1, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, rsAA.Fields("Cancion").Value))
            End If

            If Form1.rrLista.Items(ItemS).SubItems.Count > 2 Then
                Form1.rrLista.Items(ItemS).SubItems(2).Text = rsAA.Fields("Duracion").Value
            Else
                Form1.rrLista.Items(ItemS).SubItems.Insert(2, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, rsAA.Fields("Duracion").Value))
            End If

            If Form1.rrLista.Items(ItemS).SubItems.Count > 3 Then
                Form1.rrLista.Items(ItemS).SubItems(3).Text = rsAA.Fields("Path").Value
            Else
                Form1.rrLista.Items(ItemS).SubItems.Insert(3, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, rsAA.Fields("Path").Value))
            End If
            If Form1.rrLista.Items(ItemS).SubItems.Count > 4 Then
                Form1.rrLista.Items(ItemS).SubItems(4).Text = "Ambiente"
            Else
                Form1.rrLista.Items(ItemS).SubItems.Insert(4, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, "Ambiente"))
            End If

            If Form1.rrLista.Items(ItemS).SubItems.Count > 5 Then
                Form1.rrLista.Items(ItemS).SubItems(5).Text = "automático"
            Else
                Form1.rrLista.Items(ItemS).SubItems.Insert(5, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, "automático"))
            End If
        End If
    End Sub

    ''' <summary>
    ''' Fill handler with a play-once rotation over Musica: only songs whose Intro is No are drawn,
    ''' Agregar_Item flips the drawn song to Sí, and once none are left every song is reset to No.
    ''' The reset tick adds nothing; the next tick draws from the refreshed set.
    ''' </summary>
    Private Sub TimerA1Ex_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TimerA1Ex.Tick
        ' On Error Resume Next skips any failing statement in this handler, so execution carries
        ' on to its end.
        On Error Resume Next
        rsE = New ADODB.Recordset
Fkr0:
        Me.Text = "Piloto Automático AG"
        Dim I As Short
        Dim n As Short
        If Form1.WindowState = System.Windows.Forms.FormWindowState.Minimized Then
            Me.WindowState = System.Windows.Forms.FormWindowState.Minimized
        Else
            Me.WindowState = System.Windows.Forms.FormWindowState.Normal
        End If
        If Form1.rrLista.Items.Count < CDbl(Form2.CantidadC.Text) Then
            If rsAA.State = 1 Then rsAA.Close()
            n = 0
            rsAA.Open("Select * from Musica where Intro='No'", ConexioN, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockOptimistic)
            ' No song left with Intro = No: reopen just the Intro column of every song and set
            ' each back to No, walking the cursor through the NVC loop.
            If rsAA.EOF Then
                If rsAA.State = 1 Then rsAA.Close()
                n = 0
                rsAA.Open("Select Intro from Musica", ConexioN, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockOptimistic)
                If Not rsAA.EOF Then
NVC:
                    rsAA.Fields("Intro").Value = "No"
                    rsAA.Update()
                    rsAA.MoveNext()
                    If rsAA.EOF = False Then
                        GoTo NVC
                    End If
                    Exit Sub
                End If
            End If
            If Not rsAA.EOF Then
                rsAA.MoveFirst()
                n = 0
                While Not rsAA.EOF
                    n = n + 1
                    rsAA.MoveNext()
                End While
NV:
                ' Random row in 0..n-1 of the unplayed songs; the EOF check draws again if the
                ' move runs off the end.
                I = Int(Rnd() * n + 1)
                rsAA.MoveFirst() : rsAA.Move(I - 1)
                If rsAA.EOF = True Then GoTo NV
                ' cancionS is filled from column 2 here, not from Path as in Cambiar_Cancion.
                CancionI = InStr(rsAA.Fields(2).Value, "'")
                If CancionI = 0 Then
                    cancionS = rsAA.Fields(2).Value
                Else
                    cancionS = Replace(rsAA.Fields(2).Value, "'", "''")
                End If
                If rsE.State = 1 Then rsE.Close()
                Agregar_Item()
            End If
            If rsAA.State = 1 Then
            End If
            If rsE.State = 1 Then
            End If

        End If
    End Sub
    ''' <summary>
    ''' Same play-once selection as TimerA1Ex_Tick but without resetting Intro values, so when no
    ''' song has Intro = No nothing is added. The ModExtremo row of the chosen song is opened before
    ''' adding.
    ''' </summary>
    Private Sub backA1EX()
        rsE = New ADODB.Recordset
        Me.Text = "Piloto Automático AG"

        Dim I As Short
Fkr0:
        Dim n As Short
        If Form1.rrLista.Items.Count < CDbl(Form2.CantidadC.Text) Then
            If rsAA.State = 1 Then rsAA.Close()
            n = 0
            rsAA.Open("Select * from Musica where Intro='No'", ConexioN, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockOptimistic)
            If Not rsAA.EOF Then
                rsAA.MoveFirst()
                n = 0
                While Not rsAA.EOF
                    n = n + 1
                    rsAA.MoveNext()
                End While
NV:
                I = Int(Rnd() * n + 1)
                rsAA.MoveFirst() : rsAA.Move(I - 1)
                If rsAA.EOF = True Then GoTo NV
                CancionI = InStr(rsAA.Fields(2).Value, "'")
                If CancionI = 0 Then
                    cancionS = rsAA.Fields(2).Value
                Else
                    cancionS = Replace(rsAA.Fields(2).Value, "'", "''")
                End If

                If rsE.State = 1 Then rsE.Close()
                rsE.Open("Select * from ModExtremo where Canciones='" & cancionS & "'", ConexioN, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                Agregar_Item()
            End If
            If rsAA.State = 1 Then

            End If
            If rsE.State = 1 Then

            End If

        End If
    End Sub
    ''' <summary>
    ''' Fill handler over a fixed folder list: Piloto1 rows are taken in turn through ItemA2, and a
    ''' random song of the current folder is queued with no repeat tracking. rsC is closed at the
    ''' end of each tick.
    ''' </summary>
    Private Sub TimerA2_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TimerA2.Tick
        If Form1.WindowState = System.Windows.Forms.FormWindowState.Minimized Then
            Me.WindowState = System.Windows.Forms.FormWindowState.Minimized
        Else
            Me.WindowState = System.Windows.Forms.FormWindowState.Normal
        End If
        If Form1.rrLista.Items.Count < CDbl(Form2.CantidadC.Text) Then
            rsC = New ADODB.Recordset
            Dim I As Short
            Dim n As Short
            Dim r As Short = 0
            rsC.Open("Select * from Piloto1", ConexioN, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockOptimistic)
            If Not rsC.EOF Then
                rsC.MoveFirst()
                r = 0
                While Not rsC.EOF
                    r = r + 1
                    rsC.MoveNext()
                End While
                ' Same round-robin as the module handlers, but across all Piloto1 rows rather than
                ' one module's folders.
                If ItemA2.Text >= r Then
                    ItemA2.Text = "0"
                End If
                rsC.MoveFirst()
                rsC.Move(ItemA2.Text)
                Dim o As Short = ItemA2.Text + 1
                ItemA2.Text = o
                Cambiar_Carpeta()
            If rsAA.State = 1 Then rsAA.Close()
            n = 0
            rsAA.Open("Select * from " & (rsC.Fields("Tipo").Value) & " where carpeta='" & carpetaS & "'", ConexioN, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockOptimistic)
            If Not rsAA.EOF Then
                rsAA.MoveFirst()
                While Not rsAA.EOF
                    n = n + 1
                    rsAA.MoveNext()
                End While
NV:
                I = Int(Rnd() * n + 1)
                rsAA.MoveFirst()
                rsAA.Move(I - 1)
                Agregar_Item()
            End If
            rsAA.Close()
            End If
            rsC.Close()
        End If
    End Sub
    ''' <summary>
    ''' Piloto1 rotation like TimerA2_Tick, with ModExtremo keeping songs from repeating within a
    ''' folder until its record is cleared.
    ''' </summary>
    Private Sub TimerA2Ex_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TimerA2Ex.Tick
        If Form1.WindowState = System.Windows.Forms.FormWindowState.Minimized Then
            Me.WindowState = System.Windows.Forms.FormWindowState.Minimized
        Else
            Me.WindowState = System.Windows.Forms.FormWindowState.Normal
        End If
        If Form1.rrLista.Items.Count < CDbl(Form2.CantidadC.Text) Then
            rsC = New ADODB.Recordset
            Dim I As Short
            Dim n As Short
            Dim r As Short = 0
            rsC.Open("Select * from Piloto1", ConexioN, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockOptimistic)
            If Not rsC.EOF Then
                rsC.MoveFirst()
                r = 0
                While Not rsC.EOF
                    r = r + 1
                    rsC.MoveNext()
                End While
                If ItemA2.Text >= r Then
                    ItemA2.Text = "0"
                End If
                rsC.MoveFirst()
                rsC.Move(ItemA2.Text)
                ' ItemA2.Text + 1 converts the text to a number under Option Strict Off, adds one
                ' and stores the result back as text.
                ItemA2.Text = ItemA2.Text + 1
                Cambiar_Carpeta()
                If rsAA.State = 1 Then rsAA.Close()
                n = 0
                rsAA.Open("Select * from " & (rsC.Fields("Tipo").Value) & " where carpeta='" & carpetaS & "'", ConexioN, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockOptimistic)
                If Not rsAA.EOF Then
                    rsAA.MoveFirst()
                    n = 0
                    While Not rsAA.EOF
                        n = n + 1
                        rsAA.MoveNext()
                    End While
                    If rsE.State = 1 Then rsE.Close()
                    rsE.Open("Select * from ModExtremo where carpeta='" & carpetaS & "'", ConexioN, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockOptimistic)
                    If Not rsE.EOF Then
                        rsE.MoveFirst()
                        conterE = 0
                        While Not rsE.EOF
                            conterE = conterE + 1
                            rsE.MoveNext()
                        End While
                    End If
                    ' The folder's record is cleared when every song is recorded or only one is
                    ' left unrecorded. Example: n = 6 and conterE = 5 clears it, so this tick's
                    ' draw starts from an empty record instead of being forced onto the one
                    ' remaining song.
                    If n <= conterE Or conterE + 1 = n Then
                        rsE.Close()
                        rsE.Open("Delete * from ModExtremo where carpeta='" & carpetaS & "'", ConexioN, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                    End If
                End If
                If n > 0 Then
NV:
                    I = Int(Rnd() * n + 1)
                    rsAA.MoveFirst() : rsAA.Move(I - 1)
                    Cambiar_Cancion()
                    If rsE.State = 1 Then rsE.Close()
                    rsE.Open("Select * from ModExtremo where Canciones='" & cancionS & "'", ConexioN, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                    ' No match means the song is new to this folder's record: record it, then
                    ' queue it; otherwise GoTo NV draws again.
                    If rsE.EOF And rsE.BOF Then
                        rsE.AddNew()
                        rsE.Fields(2).Value = rsAA.Fields(2).Value
                        rsE.Fields(1).Value = rsAA.Fields(1).Value
                        rsE.Update()
                        rsE.Close()
NCAI:
                        Agregar_Item()
                    Else
                        rsE.Close()
                        GoTo NV
                    End If
                End If
            End If
            If rsAA.State = 1 Then rsAA.Close()
            rsC.Close()
        End If
    End Sub
    ''' <summary>
    ''' Module-driven fill: the hour row of Piloto2 and today's column give the module, a change of
    ''' module empties the automatic part of the list, and then one song of the module's next folder
    ''' is queued. Sequential mode follows Es; random mode takes any row, with no ModExtremo or
    ''' Intro check.
    ''' </summary>
    Private Sub TimerA3_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TimerA3.Tick
        ' On Error Resume Next skips every failing statement, so execution carries on to the end
        ' of the handler.
        On Error Resume Next
        Dim g As Short = CShort(VB6.Format(TimeOfDay, "hh"))
        d = CShort(VB6.Format(Weekday(Now, vbSunday), "", vbMonday))
        If d = 1 Then
            d = 8
        End If
        If Form1.WindowState = System.Windows.Forms.FormWindowState.Minimized Then
            Me.WindowState = System.Windows.Forms.FormWindowState.Minimized
        Else
            Me.WindowState = System.Windows.Forms.FormWindowState.Normal
        End If
        Dim I As Short
        rsC = New ADODB.Recordset
        rsH = New ADODB.Recordset
        Dim r As Short = 0
        rsH.Open("Select * from Piloto2", ConexioN, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockOptimistic)
        rsH.MoveFirst()
        rsH.Move(g)
        Cambiar_Mod()
        If rsC.State = 1 Then
            rsC.Close()
        End If
        Dim dFAS As Short
        Dim PronosticoS As Boolean
        ' Module changed since the last tick: the folder rotation restarts at 0 and borrarlista
        ' removes the rows tagged automático. If the change is seen in minute 0 while
        ' Form1.tipoRepro is automático, PronosticoS makes the end of the handler call
        ' Form1.Comando_Siguiente and set Form1.nextpr.
        If PurasVariables.ModActual = Mods Then
        Else
            ItemA2.Text = "0"
            borrarlista()
            ' Horas holds the minute of the current time, not the hour.
            Dim Horas As Integer = My.Computer.Clock.LocalTime.Minute
            If Form1.tipoRepro = "automático" And Horas = 0 Then
                PronosticoS = True
            End If
        End If
        ' Stored on every tick so the next tick compares with the module in force now.
        PurasVariables.ModActual = Mods
        Me.Text = "Piloto Automático APH MOD:" & PurasVariables.ModActual
        ' The module check above runs even when the list is full; only the adding part is skipped.
        If Form1.rrLista.Items.Count >= CDbl(Form2.CantidadC.Text) Then
        Else
            rsC.Open("Select * from Piloto2Carpetas where Modulo='" & Mods & "'", ConexioN, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockOptimistic)
            If Not rsC.EOF Then
                rsC.MoveFirst()
                r = 0
                While Not rsC.EOF
                    r = r + 1
                    rsC.MoveNext()
                End While
                If ItemA2.Text >= r Then
                    ItemA2.Text = "0"
                End If
                rsC.MoveFirst()
                rsC.Move(ItemA2.Text)
                dFAS = ItemA2.Text + 1
                ItemA2.Text = dFAS
                Cambiar_Carpeta()
            End If
            If rsAA.State = 1 Then rsAA.Close()
            Dim n As Short
            n = 0
            Dim IntroS As Boolean = False
            rsAA.Open("Select * from " & rsC.Fields("Tipo").Value & " where carpeta='" & carpetaS & "'", ConexioN, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockOptimistic)
            ' No songs in a folder of that name: the entry is tried as a single song title
            ' instead, and if found it is queued directly at interro without counting or
            ' selection.
            If rsAA.EOF Then
                If rsAA.State = 1 Then rsAA.Close()
                rsAA.Open("Select * from " & rsC.Fields("Tipo").Value & " where Cancion='" & carpetaS & "'", ConexioN, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockOptimistic)
                IntroS = True
            End If
            If IntroS = True Then
                GoTo interro

            End If
            If rsAA.EOF = False Then
                rsAA.MoveFirst()
                n = 0
                While Not rsAA.EOF
                    n = n + 1
                    rsAA.MoveNext()
                End While
                ' Sequential mode with the same wrap rule as Command2_Click; GoTo NCAI skips
                ' interro so the song is not added a second time.
                If rsC.Fields("Es").Value > -1 Then
                    rsAA.MoveFirst()
                    I = rsC.Fields("Es").Value + 1
                    rsAA.Move(I)
                    If Not rsAA.EOF Then
                        Agregar_Item()
                        rsC.Fields("Es").Value = rsC.Fields("Es").Value + 1
                        rsC.Update()
                    Else
                        rsAA.MoveFirst()
                        If Not rsAA.EOF Then
                            Agregar_Item()
                            rsC.Fields("Es").Value = "0"
                            rsC.Update()
                        End If
                    End If
                    GoTo NCAI
                Else
                    ' Random mode falls through to interro, where the chosen row is added.
                    I = Int(Rnd() * n + 1)
                    rsAA.MoveFirst()
                    rsAA.Move(I - 1)
                End If
            Else
                GoTo NCAI
            End If
interro:
            Agregar_Item()
            Application.DoEvents()
' Common exit: rsAA is closed and, when PronosticoS was set by a module change at minute 0,
' Form1.Comando_Siguiente is called and Form1.nextpr set.
NCAI:
            If rsAA.State = 1 Then rsAA.Close()
            If PronosticoS = True Then
                Form1.Comando_Siguiente()
                Form1.nextpr = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Builds the body of a SQL IN list holding a folder and all its subfolders. Level 1 starts
    ''' with the folder itself; each 325Carpetas2 row whose Direccion equals the folder adds
    ''' Direccion/Carpeta, quote-doubled, followed by the result of recursing into that path.
    ''' Example: for Rock with one child 80s that has none, the result is 'Rock', 'Rock/80s'.
    ''' </summary>
    Private Function string_carpetas(ByVal carpeta As String, ByVal nivel As Integer) As String
        If nivel = 1 Then
            ' Only the top call writes the leading element; deeper calls start from an empty
            ' result and return only the ", '...'" pieces that their caller appends.
            string_carpetas = " '" & carpeta & "'"
        End If
        nivel = nivel + 1
        Dim rs1 As New ADODB.Recordset
        rs1.Open("Select * from 325Carpetas2 where Direccion='" & carpeta & "'", ConexioN, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        While Not rs1.EOF
            ' Without arguments string_carpetas is the return value being built; with arguments it
            ' is the recursive call, which appends that subfolder's own descendants right after
            ' it.
            string_carpetas &= ", '" & NuevoCambiar_Carpeta(rs1.Fields("Direccion").Value.ToString & "/" & rs1.Fields("Carpeta").Value.ToString) & "'" & string_carpetas(NuevoCambiar_Carpeta(rs1.Fields("Direccion").Value.ToString & "/" & rs1.Fields("Carpeta").Value.ToString), nivel)
            rs1.MoveNext()
        End While
    End Function
    ''' <summary>
    ''' Module-driven fill over a folder tree with a play-once rotation. The module and folder are
    ''' chosen as in TimerA3_Tick; songs come from the folder and every subfolder, limited to Intro
    ''' = No when funcionepro.exitcampo returns True for that query. When no playable song remains,
    ''' the Intro values are reset, the folder pointer steps back so the same folder is retried, and
    ''' the tick ends without adding.
    ''' </summary>
    Private Sub TimerA3Ex_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TimerA3Ex.Tick
        Dim rs1 As New ADODB.Recordset
        Dim dFAS As Short
        If Form1.WindowState = System.Windows.Forms.FormWindowState.Minimized Then
            Me.WindowState = System.Windows.Forms.FormWindowState.Minimized
        Else
            Me.WindowState = System.Windows.Forms.FormWindowState.Normal
        End If
        Dim g As Short = CShort(VB6.Format(TimeOfDay, "hh"))
        d = CShort(VB6.Format(Weekday(Now, vbSunday), "", vbMonday))
        If d = 1 Then
            d = 8
        End If

        Dim I As Short
        rsC = New ADODB.Recordset
        rsH = New ADODB.Recordset
        Dim r As Short = 0
        rsH.Open("Select * from Piloto2", ConexioN, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockOptimistic)

        rsH.MoveFirst()
        rsH.Move(g)
        Cambiar_Mod()
        If rsC.State = 1 Then
            rsC.Close()
        End If
        Dim PronosticoS As Boolean
        If PurasVariables.ModActual = Mods Then

        Else
            ItemA2.Text = "0"
            borrarlista()
            Dim Horas As Integer = My.Computer.Clock.LocalTime.Minute
            If Form1.tipoRepro = "automático" And Horas = 0 Then
                PronosticoS = True
            End If
        End If

        PurasVariables.ModActual = Mods

        Me.Text = "Piloto Automático APH MOD:" & PurasVariables.ModActual
        ' The module-change step above has already run by the time a full list ends the tick here.
        If Form1.rrLista.Items.Count >= CDbl(Form2.CantidadC.Text) Then
            Exit Sub
        End If
        rsC.Open("Select * from Piloto2Carpetas where Modulo='" & Mods & "'", ConexioN, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockOptimistic)
        If Not rsC.EOF Then
            rsC.MoveFirst()
            r = 0
            While Not rsC.EOF
                r = r + 1
                rsC.MoveNext()
            End While
            If ItemA2.Text >= r Then
                ItemA2.Text = "0"
            End If
            rsC.MoveFirst()
            rsC.Move(ItemA2.Text)
            dFAS = ItemA2.Text + 1
            ItemA2.Text = dFAS
            Cambiar_Carpeta()
        End If
        If rsAA.State = 1 Then rsAA.Close()
        Dim n As Short
        n = 0
        If Not rsC.EOF Then
            Dim TV As Boolean = False
            If rsAA.State = 1 Then rsAA.Close()
            ' exitcampo's answer decides between the unplayed subset of the folder tree and the
            ' whole tree.
            If funcionepro.exitcampo("Select * from " & rsC.Fields("Tipo").Value & " where Carpeta In (" & string_carpetas(carpetaS, 1) & ") and Intro='No'") Then
                rsAA.Open("Select * from " & rsC.Fields("Tipo").Value & " where Carpeta In (" & string_carpetas(carpetaS, 1) & ") and Intro='No'", ConexioN, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockOptimistic)
            Else
                rsAA.Open("Select * from " & rsC.Fields("Tipo").Value & " where Carpeta In (" & string_carpetas(carpetaS, 1) & ")", ConexioN, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockOptimistic)
            End If
            ' Nothing found in the tree: the entry may name a single song, so it is looked up by
            ' Cancion and TV records that this fallback was used.
            If rsAA.EOF Then
                If rsAA.State = 1 Then rsAA.Close()
                rsAA.Open("Select * from " & rsC.Fields("Tipo").Value & " where Cancion='" & carpetaS & "'", ConexioN, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockOptimistic)
                TV = True
            End If
            ' A single song found through the fallback skips the checks below and is queued at XC.
            If rsAA.EOF = False And TV = True Then
            Else
                ' Still nothing to play: reopen only the Intro column of the tree and set every
                ' value back to No. If the tree itself is empty, the same is done for the song of
                ' that name; if that is missing too, valeva finds EOF and the tick ends at NCAI.
                If rsAA.EOF Then
                    If rsAA.State = 1 Then rsAA.Close()
                    rsAA.Open("Select Intro from " & rsC.Fields("Tipo").Value & " where  Carpeta In (" & string_carpetas(carpetaS, 1) & ")", ConexioN, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockOptimistic)
                    If rsAA.EOF Then
                        If rsAA.State = 1 Then rsAA.Close()
                        rsAA.Open("Select Intro from " & rsC.Fields("Tipo").Value & " where Cancion='" & carpetaS & "'", ConexioN, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockOptimistic)
                        If rsAA.EOF Then
                            GoTo valeva
                        End If
NVC:
                        rsAA.Fields("Intro").Value = "No"
                        rsAA.Update()
                        rsAA.MoveNext()
                        Application.DoEvents()
                        If rsAA.EOF = False Then
                            GoTo NVC
                        End If
                        If rsC.Fields("Es").Value > -1 Then
                            rsC.Fields("Es").Value = 0
                        End If
                        ' Stepping ItemA2 back by one undoes this tick's advance, so the next tick
                        ' returns to the same folder and draws from its refreshed songs; Es is
                        ' reset so sequential mode starts over too.
                        If CInt(ItemA2.Text) > 0 Then
                            ItemA2.Text = CInt(ItemA2.Text) - 1
                        End If
                        Exit Sub
                    End If
                    While Not rsAA.EOF
                        rsAA.Fields("Intro").Value = "No"
                        rsAA.Update()
                        rsAA.MoveNext()
                    End While
                    If CInt(ItemA2.Text) > 0 Then
                        ItemA2.Text = CInt(ItemA2.Text) - 1
                    End If
                    If rsC.Fields("Es").Value > -1 Then
                        rsC.Fields("Es").Value = 0
                        rsC.Update()
                    End If
                    Exit Sub
                End If

valeva:         If rsAA.EOF = False Then
                    rsAA.MoveFirst()
                    n = 0
                    While Not rsAA.EOF
                        n = n + 1
                        rsAA.MoveNext()
                    End While
                    ' Sequential mode takes the first row, I = 1: when the set is filtered on
                    ' Intro = No it holds only unplayed songs, and Agregar_Item marks the chosen
                    ' one as played. Es is still advanced and saved.
                    If rsC.Fields("Es").Value > -1 Then
                        I = 1
                        rsC.Fields("Es").Value = CInt(rsC.Fields("Es").Value) + 1
                        rsC.Update()
                    Else
                        ' Random mode draws from 1 to the number CountCanciones returns for the
                        ' tree and type, then Move(I - 1) positions rsAA.
                        I = Int(Rnd() * CountCanciones(string_carpetas(carpetaS, 1), rsC.Fields("Tipo").Value) + 1)
                    End If
                    rsAA.MoveFirst() : rsAA.Move(I - 1)
                    Cambiar_Cancion()
                Else
                    GoTo NCAI
                End If
            End If
XC:
            Agregar_Item()
            Application.DoEvents()
NCAI:
            If rsAA.State = 1 Then rsAA.Close()
            If PronosticoS = True Then
                Form1.Comando_Siguiente()
                Form1.nextpr = True
            End If
            Application.DoEvents()
        End If
    End Sub

    ''' <summary>
    ''' Single-folder form of TimerA3Ex_Tick: its selection queries filter on carpeta equal to the
    ''' folder instead of the folder tree, with the same Intro rotation, fallbacks and exits.
    ''' </summary>
    Private Sub TimerA3Ex_Tickcopia(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        Dim rs1 As New ADODB.Recordset
        Dim dFAS As Short
        If Form1.WindowState = System.Windows.Forms.FormWindowState.Minimized Then
            Me.WindowState = System.Windows.Forms.FormWindowState.Minimized
        Else
            Me.WindowState = System.Windows.Forms.FormWindowState.Normal
        End If
        Dim g As Short = CShort(VB6.Format(TimeOfDay, "hh"))
        d = CShort(VB6.Format(Weekday(Now, vbSunday), "", vbMonday))
        If d = 1 Then
            d = 8
        End If

        Dim I As Short
        rsC = New ADODB.Recordset
        rsH = New ADODB.Recordset
        Dim r As Short = 0
        rsH.Open("Select * from Piloto2", ConexioN, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockOptimistic)

        rsH.MoveFirst()
        rsH.Move(g)
        Cambiar_Mod()
        If rsC.State = 1 Then
            rsC.Close()
        End If
        Dim PronosticoS As Boolean = False
        If PurasVariables.ModActual = Mods Then

        Else
            ItemA2.Text = "0"
            borrarlista()
            Dim Horas As Integer = My.Computer.Clock.LocalTime.Minute
            If Form1.tipoRepro = "automático" And Horas = 0 Then
                PronosticoS = True
            End If
        End If
        PurasVariables.ModActual = Mods
        Me.Text = "Piloto Automático APH MOD:" & PurasVariables.ModActual
        If Form1.rrLista.Items.Count >= CDbl(Form2.CantidadC.Text) Then
            Exit Sub
        End If
        rsC.Open("Select * from Piloto2Carpetas where Modulo='" & Mods & "'", ConexioN, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockOptimistic)
        If Not rsC.EOF Then
            rsC.MoveFirst()
            r = 0
            While Not rsC.EOF
                r = r + 1
                rsC.MoveNext()
            End While
            If ItemA2.Text >= r Then
                ItemA2.Text = "0"
            End If
            rsC.MoveFirst()
            rsC.Move(ItemA2.Text)
            dFAS = ItemA2.Text + 1
            ItemA2.Text = dFAS
            Cambiar_Carpeta()
        End If
        If rsAA.State = 1 Then rsAA.Close()
        Dim n As Short
        n = 0
        If Not rsC.EOF Then
            Dim TV As Boolean = False
            If rsAA.State = 1 Then rsAA.Close()
            If funcionepro.exitcampo("Select * from " & rsC.Fields("Tipo").Value & " where carpeta='" & carpetaS & "' and Intro='No'") Then
                rsAA.Open("Select * from " & rsC.Fields("Tipo").Value & " where carpeta='" & carpetaS & "' and Intro='No'", ConexioN, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockOptimistic)
            Else
                rsAA.Open("Select * from " & rsC.Fields("Tipo").Value & " where carpeta='" & carpetaS & "'", ConexioN, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockOptimistic)
            End If
            If rsAA.EOF Then
                If rsAA.State = 1 Then rsAA.Close()
                rsAA.Open("Select * from " & rsC.Fields("Tipo").Value & " where Cancion='" & carpetaS & "'", ConexioN, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockOptimistic)
                TV = True
            End If
            If rsAA.EOF = False And TV = True Then
            Else
                If rsAA.EOF Then
                    If rsAA.State = 1 Then rsAA.Close()
                    rsAA.Open("Select Intro from " & rsC.Fields("Tipo").Value & " where carpeta='" & carpetaS & "'", ConexioN, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockOptimistic)
                    If rsAA.EOF Then
                        If rsAA.State = 1 Then rsAA.Close()
                        rsAA.Open("Select Intro from " & rsC.Fields("Tipo").Value & " where Cancion='" & carpetaS & "'", ConexioN, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockOptimistic)
                        If rsAA.EOF Then
                            GoTo valeva
                        End If
NVC:
                        rsAA.Fields("Intro").Value = "No"
                        rsAA.Update()
                        rsAA.MoveNext()
                        Application.DoEvents()
                        If rsAA.EOF = False Then
                            GoTo NVC
                        End If
                        If rsC.Fields("Es").Value > -1 Then
                            rsC.Fields("Es").Value = 0
                        End If
                        If CInt(ItemA2.Text) > 0 Then
                            ItemA2.Text = CInt(ItemA2.Text) - 1
                        End If
                        Exit Sub
                    End If
                    While Not rsAA.EOF
                        rsAA.Fields("Intro").Value = "No"
                        rsAA.Update()
                        rsAA.MoveNext()
                    End While
                    If CInt(ItemA2.Text) > 0 Then
                        ItemA2.Text = CInt(ItemA2.Text) - 1
                    End If
                    If rsC.Fields("Es").Value > -1 Then
                        rsC.Fields("Es").Value = 0
                        rsC.Update()
                    End If
                    Exit Sub
                End If

valeva:         If rsAA.EOF = False Then
                    rsAA.MoveFirst()
                    n = 0
                    While Not rsAA.EOF
                        n = n + 1
                        rsAA.MoveNext()
                    End While
                    If rsC.Fields("Es").Value > -1 Then
                        I = 1
                        rsC.Fields("Es").Value = CInt(rsC.Fields("Es").Value) + 1
                        rsC.Update()
                    Else
                        I = Int(Rnd() * CountCanciones(string_carpetas(carpetaS, 1), rsC.Fields("Tipo").Value) + 1)
                    End If
                    rsAA.MoveFirst() : rsAA.Move(I - 1)
                    Cambiar_Cancion()
                Else
                    GoTo NCAI
                End If
            End If
XC:
            Agregar_Item()
            Application.DoEvents()
NCAI:
            If rsAA.State = 1 Then rsAA.Close()
            If PronosticoS Then
                Form1.Comando_Siguiente()
                Form1.nextpr = True
            End If
            Application.DoEvents()
        End If
    End Sub

    ''' <summary>
    ''' Module-driven fill that combines the folder rotation with ModExtremo repeat control:
    ''' sequential mode follows Es as elsewhere, and random mode redraws until a song not yet
    ''' recorded for the folder comes up. A folder entry that is really a song title is queued
    ''' directly through intro2.
    ''' </summary>
    Private Sub backA3EX()
        Dim rs1 As New ADODB.Recordset
        Dim g As Short = CShort(VB6.Format(TimeOfDay, "hh"))
        d = CShort(VB6.Format(Weekday(Now, vbSunday), "", vbMonday))
        If d = 1 Then
            d = 8
        End If
        Dim I As Short
        rsC = New ADODB.Recordset
        rsH = New ADODB.Recordset
        Dim r As Short = 0
        rsH.Open("Select * from Piloto2", ConexioN, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockOptimistic)
        rsH.MoveFirst()
        rsH.Move(g)
        Cambiar_Mod()
        If rsC.State = 1 Then
            rsC.Close()
        End If
        Dim dFAS As Short
        Dim PronosticoS As Boolean
        If PurasVariables.ModActual = Mods Then
        Else
            ItemA2.Text = "0"
            borrarlista()
            Dim Horas As Integer = My.Computer.Clock.LocalTime.Minute
            If Form1.tipoRepro = "automático" And Horas = 0 Then
                PronosticoS = True
            End If
        End If
        PurasVariables.ModActual = Mods
        Me.Text = "Piloto Automático APH MOD:" & PurasVariables.ModActual
        If Form1.rrLista.Items.Count >= CDbl(Form2.CantidadC.Text) Then
            Exit Sub
        End If
        rsC.Open("Select * from Piloto2Carpetas where Modulo='" & Mods & "'", ConexioN, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockOptimistic)
        If Not rsC.EOF Then
            rsC.MoveFirst()
            r = 0
            While Not rsC.EOF
                r = r + 1
                rsC.MoveNext()
            End While
            If ItemA2.Text >= r Then
                ItemA2.Text = "0"
            End If
            rsC.MoveFirst()
            rsC.Move(ItemA2.Text)
            dFAS = ItemA2.Text + 1
            ItemA2.Text = dFAS
            Cambiar_Carpeta()
        End If
        If rsAA.State = 1 Then rsAA.Close()
        Dim n As Short
        n = 0
        If Not rsC.EOF Then
            Dim IntroS As Boolean = False
            rsAA.Open("Select * from " & rsC.Fields("Tipo").Value & " where carpeta='" & carpetaS & "'", ConexioN, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockOptimistic)
            If rsAA.EOF Then
                If rsAA.State = 1 Then rsAA.Close()
                rsAA.Open("Select * from " & rsC.Fields("Tipo").Value & " where Cancion='" & carpetaS & "'", ConexioN, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockOptimistic)
                IntroS = True
            End If
            If IntroS = True Then
                GoTo intro2
            End If
            If rsAA.EOF = True Then GoTo NCAI
            rsAA.MoveFirst()
            n = 0
            While Not rsAA.EOF
                n = n + 1
                rsAA.MoveNext()
            End While
            ' rs1 is a local recordset over ModExtremo here, leaving rsE untouched.
            rs1.Open("Select * from ModExtremo where carpeta='" & carpetaS & "'", ConexioN, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            conterE = 0
            If Not rs1.EOF Then
                conterE = 0
                rs1.MoveFirst()
                While Not rs1.EOF
                    conterE = conterE + 1
                    rs1.MoveNext()
                End While
            End If
            Dim rs As New ADODB.Recordset
            ' Clears the folder's record when every song is recorded, when one is left unrecorded,
            ' or when the folder has a single song. Example: n = 8 and conterE = 7 clears it.
            If n <= conterE Or conterE + 1 = n Or n = 1 Then

                rs.Open("Delete * from ModExtremo where carpeta='" & carpetaS & "'", ConexioN, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            End If
            If n <= 0 Then GoTo NCAI
coin:
            If rsC.Fields("Es").Value > -1 Then

                rsAA.MoveFirst()
                I = rsC.Fields("Es").Value + 1
                rsAA.Move(I)
                If Not rsAA.EOF Then
                    Agregar_Item()
                    rsC.Fields("Es").Value = rsC.Fields("Es").Value + 1
                    rsC.Update()
                    Exit Sub
                Else
                    rsAA.MoveFirst()
' Reached both from the sequential wrap and from the single-song fallback at the top; either way
' the current row is queued and Es is set to 0.
intro2:
                    If Not rsAA.EOF Then
                        Agregar_Item()
                        rsC.Fields("Es").Value = "0"
                        rsC.Update()
                    End If
                    Exit Sub
                End If
            Else
                I = Int(Rnd() * n + 1)
                rsAA.MoveFirst()
                rsAA.Move(I - 1)
                Cambiar_Cancion()
                If rs1.State = 1 Then rs1.Close()
                rs1.Open("Select * from ModExtremo where Canciones='" & cancionS & "'", ConexioN, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                ' EOF alone marks the song as unrecorded here; it is written to ModExtremo and
                ' then queued below.
                If rs1.EOF Then
                    rs1.AddNew()
                    rs1.Fields(2).Value = rsAA.Fields(2).Value
                    rs1.Fields(1).Value = rsAA.Fields(1).Value
                    rs1.Update()
                    rs1.Close()
                    Application.DoEvents()
                Else
                    rs1.Close()
                    GoTo coin
                End If
            End If
            Application.DoEvents()
            Agregar_Item()
            Application.DoEvents()
NCAI:
            If rsAA.State = 1 Then rsAA.Close()
            If PronosticoS Then
                Form1.Comando_Siguiente()
                Form1.nextpr = True
            End If
            Application.DoEvents()
        End If
    End Sub

    ''' <summary>
    ''' Removes every rrLista row whose column 5 is not tanda. Walking from the last index down
    ''' keeps the indexes of rows not yet visited stable as rows go, and every row needs at least
    ''' six columns for SubItems(5).
    ''' </summary>
    Public Sub limpiarlistal()
        Dim I As Integer
        For I = Form1.rrLista.Items.Count - 1 To 0 Step -1
            If Form1.rrLista.Items.Count = 0 Then Exit For
            If Not Form1.rrLista.Items(I).SubItems(5).Text = "tanda" Then
                Form1.rrLista.Items.RemoveAt(I)
            End If
        Next
    End Sub
    Public Sub borrarlista()
        Dim I As Integer
        For I = 0 To Form1.rrLista.Items.Count - 1
            If I >= Form1.rrLista.Items.Count Then Exit For
            If Not Form1.rrLista.Items(I).SubItems(5).Text = "automático" Then
            Else
                Form1.rrLista.Items(I).Remove()
                I = I - 1
            End If
        Next
    End Sub
    ''' <summary>
    ''' Replaces the automatic rows with one entry per TOP2Carpetas row of the module NombreTop.
    ''' Each row's Carpetas value is a song title looked up by Cancion in the table named by Tipo;
    ''' entries are tagged Top, and Form1.CargarNuevaListaRp is called once after the loop.
    ''' </summary>
    Public Sub CargarTop(ByVal NombreTop As String, ByVal Top As Integer)
        borrarlista()
        Dim I As Short
        Dim rs1 As New ADODB.Recordset
        Dim rs2 As New ADODB.Recordset
        If rs1.State = 1 Then rsC.Close()
        rs1.Open("Select * from TOP2Carpetas where Modulo='" & Replace(NombreTop, "'", "''") & "'", ConexioN, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockOptimistic)

        While Not rs1.EOF
            If Not rs1.EOF Then
                carpetaI = Microsoft.VisualBasic.InStr(rs1.Fields("Carpetas").Value, "'")
                If carpetaI = 0 Then
                    carpetaS = rs1.Fields("Carpetas").Value
                Else
                    carpetaS = Microsoft.VisualBasic.Replace(rs1.Fields("Carpetas").Value, "'", "''")
                End If
            End If
            If rs2.State = 1 Then rs2.Close()
            Dim Tipo2S As String = rs1.Fields("Tipo").Value
            rs2.Open("Select * from " & Tipo2S & " where Cancion='" & carpetaS & "'", ConexioN, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If Not rs2.EOF() Then
                ' Es of zero or more advances the position as in the fill handlers and the row at
                ' Es + 1 is shown, wrapping to the first row with Es reset to 0; otherwise the
                ' first matching row is shown.
                If rs1.Fields("Es").Value > -1 Then
                    rs2.MoveFirst()
                    I = rs1.Fields("Es").Value + 1
                    rs2.Move(I)
                    If Not rs2.EOF Then
                        rs1.Fields("Es").Value = rs1.Fields("Es").Value + 1
                        rs1.Update()
                    Else
                        rs2.MoveFirst()
                        If Not rs2.EOF Then
                            rs1.Fields("Es").Value = "0"
                            rs1.Update()
                        End If
                    End If
                Else
                    rs2.MoveFirst()
                End If
                If rs2.State <> 0 Then
                    If Not rs2.EOF Then
                        Dim ItemS As Short = Form1.rrLista.Items.Count
                        With Form1.rrLista
                            ' An artist value containing a dash is shown split: the second
                            ' dash-separated part plus Agregado becomes the item text, and the
                            ' first part is appended to the title with Posición removed. Artista
                            ' 3-Band and Cancion Posición Hit give the title " Hit 3".
                            Dim Otros() As String = CStr(rs2.Fields("Artista").Value).Split("-")
                            If UBound(Otros) > 0 Then
                                .Items.Add(Otros(1) & " " & rs2.Fields("Agregado").Value)
                                .Items(ItemS).SubItems.Add(CStr(rs2.Fields("Cancion").Value).Replace("Posición", "") & " " & Otros(0))
                            Else
                                .Items.Add(rs2.Fields("Artista").Value & rs2.Fields("Agregado").Value)
                                .Items(ItemS).SubItems.Add(rs2.Fields("Cancion").Value)
                            End If
                            .Items(ItemS).SubItems.Add(rs2.Fields("Duracion").Value)
                            .Items(ItemS).SubItems.Add(rs2.Fields("Path").Value)
                            If rs1.State = 1 Then
                                .Items(ItemS).SubItems.Add(rs1.Fields("Tipo").Value)
                            Else
                                .Items(ItemS).SubItems.Add("Música")
                            End If
                            ' Tagged Top rather than automático, so borrarlista leaves these rows
                            ' in place while limpiarlistal removes them.
                            .Items(ItemS).SubItems.Add("Top")
                        End With
                    End If
                End If
            End If
            rs2.Close()
            rs1.MoveNext()
        End While
        Form1.CargarNuevaListaRp(Form1.crp)
NCAI:
    End Sub
End Class
