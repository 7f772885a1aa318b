' Lets the user build, save, load and delete named playlists, with ListView1 as the playlist being
' edited. Three combo boxes are filled at load. ComboBox1 takes folders from Form1.listCarpetas
' and fills rLista from Musica, ComboBox3 takes radio folders and fills ListView2, and ComboBox2
' takes saved list names from Nlistas. Clicking rows in rLista or ListView2, dropping files, or
' choosing a saved list puts rows into ListView1. All these ListView1 rows share one five-column
' layout (artist, song, duration, path, type), which Button1 writes to Nlistas and ComboBox2 reads
' back. Most edits to ListView1 end by recalculating the total time shown in labelDuration.
Imports Un4seen.Bass
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

Public Class form_CrearLista
    ''' <summary>
    ''' Index of the ListView1 row picked by a right click, which the next left click moves; -1
    ''' means no move is pending, and the handlers that clear or shrink ListView1 reset it so an old
    ''' index is not reused.
    ''' </summary>
    Dim selecteditem As Integer = -1

    Private Sub form_CrearLista_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cargar_carpetas()
        cargar_carpetasRadio()
        cargar_listas()
    End Sub

    ''' <summary>
    ''' Refills ComboBox2 with list names from Nlistas, adding a name only when it differs from the
    ''' previous row's, so repeated names are dropped only when rows of one list come back next to
    ''' each other.
    ''' </summary>
    Private Sub cargar_listas()
        Dim mrs As New ADODB.Recordset
        mrs.Open("Select lista from Nlistas", ConexioN, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        ComboBox2.Items.Clear()
        Dim lista As String
        Do While Not mrs.EOF
            If Not lista = mrs.Fields.Item("lista").Value Then
                ComboBox2.Items.Add(mrs.Fields.Item("lista").Value)
                lista = mrs.Fields.Item("lista").Value
            End If
            mrs.MoveNext()
        Loop
        mrs.Close()
    End Sub

    ''' <summary>
    ''' Word search over Musica into rLista. The text in Text6 is split on spaces, and a row is kept
    ''' only if every word is found, ignoring case, in artist plus song (fields 3 and 4). For
    ''' example "blue sky" against "Blue Sky": both words match, emparejado becomes 2, which equals
    ''' UBound + 1, so the row is added.
    ''' </summary>
    Private Sub Buscar_Musica2()
        ' With Resume Next, a failing field read or list call is skipped and the loop goes on to
        ' the next statement.
        On Error Resume Next
        Dim rsm As New ADODB.Recordset
        Dim rsm2 As New ADODB.Recordset
        Dim total As String
        Dim Nartistas As Int16
        Dim Nartistas2 As Int16
        Dim buscado As String()
        Dim cadena As String
        Dim c As Int16
        Dim b As Int16
        Dim e As Int16
        Dim a As Int16
        Dim f As Int16
        Dim emparejado As Int16
        Dim emparejado2 As Int16

        ' An empty box or the placeholder text "Buscar..." ends the search before rLista is
        ' cleared.
        If Text6.Text = ("") Or Text6.Text = ("Buscar...") Then Exit Sub
        ' ADO
        rsm = New ADODB.Recordset
        rsm.Open("SELECT * FROM Musica order by Artista, Cancion", ConexioN, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        rsm.MoveFirst()
DesIdentificar:
        ' This walk only counts the rows into Nartistas; the For loop below runs from 0 to that
        ' count, one pass more than there are rows, and its EOF test absorbs the extra pass.
        Do While Not rsm.EOF
            rsm.MoveNext()
            Nartistas = Nartistas + 1
        Loop

        rsm.MoveFirst()
        total = Text6.Text
        ' Y metemos ahí el grupo del que quieras buscar el disco       
        buscado = Split(total, " ")

        ' e is the index of the next rLista row, used to fill the columns of the item just added.
        e = 0
        rLista.Items.Clear()
        For a = Nartistas2 To Nartistas
            emparejado = 0
            If Not rsm.EOF Then
                ' Each matched word is removed from cadena before the next word is tested.
                cadena = rsm.Fields(3).Value & " " & rsm.Fields(4).Value
                For c = LBound(buscado) To UBound(buscado)
                    If InStr(1, cadena, buscado(c), vbTextCompare) Then
                        cadena = Replace(cadena, buscado(c), vbNullString)
                        emparejado = emparejado + 1
                    End If
                Next c
                If emparejado = UBound(buscado) + 1 Then
                    rLista.Items.Add(rsm.Fields(3).Value)
                    ' Items.Add(text) creates an item with only column 0, so the Else branches
                    ' insert columns 1 to 4. The columns take field 4, then field 5 (saved as
                    ' duracion), then field 2 (saved as path), then the type "Música", matching
                    ' the ListView1 layout.
                    If rLista.Items(e).SubItems.Count > 1 Then rLista.Items(e).SubItems(1).Text = rsm.Fields(4).Value Else rLista.Items(e).SubItems.Insert(1, New ListViewItem.ListViewSubItem(Nothing, rsm.Fields(4).Value))
                    If rLista.Items(e).SubItems.Count > 2 Then rLista.Items(e).SubItems(2).Text = rsm.Fields(5).Value Else rLista.Items(e).SubItems.Insert(2, New ListViewItem.ListViewSubItem(Nothing, rsm.Fields(5).Value))
                    If rLista.Items(e).SubItems.Count > 3 Then rLista.Items(e).SubItems(3).Text = rsm.Fields(2).Value Else rLista.Items(e).SubItems.Insert(3, New ListViewItem.ListViewSubItem(Nothing, rsm.Fields(2).Value))
                    If rLista.Items(e).SubItems.Count > 4 Then rLista.Items(e).SubItems(4).Text = ("Música") Else rLista.Items(e).SubItems.Insert(4, New ListViewItem.ListViewSubItem(Nothing, "Música"))
                    e = e + 1
                End If
                rsm.MoveNext()
            End If
        Next a

        ' State 1 is the ADO open state, so only an opened recordset is closed.
        If rsm.State = 1 Then rsm.Close()
    End Sub

    ''' <summary>
    ''' Copies column 1 of each Form1.listCarpetas row into ComboBox1; picking one loads that folder
    ''' through Carpeta_Carga.
    ''' </summary>
    Private Sub cargar_carpetas()
        ComboBox1.Items.Clear()
        Dim co As Integer

        For co = 0 To Form1.listCarpetas.Items.Count - 1
            ComboBox1.Items.Add(Form1.listCarpetas.Items(co).SubItems(1).Text)
        Next co
    End Sub

    ''' <summary>
    ''' Lists distinct Carpeta values from Radio. The ORDER BY puts equal names side by side, so
    ''' comparing with the previous row drops repeats.
    ''' </summary>
    Private Sub cargar_carpetasRadio()
        Dim mrs As New ADODB.Recordset
        ComboBox3.Items.Clear()

        Dim mrs2 As New ADODB.Recordset
        mrs2.Open("Select Carpeta From Radio order by Carpeta", ConexioN, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        Dim carpeta As String = ""
        Do While Not mrs2.EOF
            If carpeta <> mrs2.Fields.Item("Carpeta").Value Then ComboBox3.Items.Add(mrs2.Fields.Item("Carpeta").Value)
            carpeta = mrs2.Fields.Item("Carpeta").Value
            mrs2.MoveNext()
        Loop
        mrs2.Close()
        ' Selecting index 0 raises SelectedIndexChanged, so the first radio folder is loaded into
        ' ListView2 when the form opens.
        If ComboBox3.Items.Count > 0 Then
            ComboBox3.SelectedIndex = 0
        Else
            ComboBox3.Text = ""
        End If
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        Carpeta_Carga(ComboBox1.Text)
    End Sub

    ''' <summary>
    ''' Fills rLista with the Musica rows of one folder, using the same column layout as
    ''' Buscar_Musica2.
    ''' </summary>
    Private Sub Carpeta_Carga(ByVal Ncarpetas As String)
        Dim newsql As String
        Dim rsm As New ADODB.Recordset
        Dim rsm2 As New ADODB.Recordset
        rsm = New ADODB.Recordset
        ' Single quotes are doubled so that a name such as Rock'n stays inside the literal as
        ' 'Rock''n'.
        newsql = "SELECT * FROM Musica where Carpeta='" & Replace(Ncarpetas, "'", "''") & "' order by Artista, Cancion"
        ' Any later error jumps to the label at the end, ending the method quietly; rows already
        ' added stay in rLista.
        On Error GoTo carpeta_Carga_err
        rsm.Open(newsql, ConexioN, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        rLista.Items.Clear()
        Dim a As Int16 = 0
        Do While Not rsm.EOF
            rLista.Items.Add(rsm.Fields.Item(3).Value)
            If rLista.Items(a).SubItems.Count > 1 Then rLista.Items(a).SubItems(1).Text = rsm.Fields.Item(4).Value Else rLista.Items(a).SubItems.Insert(1, New ListViewItem.ListViewSubItem(Nothing, rsm.Fields.Item(4).Value))
            If rLista.Items(a).SubItems.Count > 2 Then rLista.Items(a).SubItems(2).Text = rsm.Fields.Item(5).Value Else rLista.Items(a).SubItems.Insert(2, New ListViewItem.ListViewSubItem(Nothing, rsm.Fields.Item(5).Value))
            If rLista.Items(a).SubItems.Count > 3 Then rLista.Items(a).SubItems(3).Text = rsm.Fields.Item(2).Value Else rLista.Items(a).SubItems.Insert(3, New ListViewItem.ListViewSubItem(Nothing, rsm.Fields.Item(2).Value))
            If rLista.Items(a).SubItems.Count > 4 Then rLista.Items(a).SubItems(4).Text = ("Música") Else rLista.Items(a).SubItems.Insert(4, New ListViewItem.ListViewSubItem(Nothing, "Música"))
            a = a + 1
            rsm.MoveNext()
        Loop
        rsm.Close()
carpeta_Carga_err:
    End Sub

    Private Sub ComboBox3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox3.SelectedIndexChanged
        CarpetaR_Cargar(ComboBox3.Text)
    End Sub

    ''' <summary>
    ''' Fills ListView2 from the table whose name is the chosen radio folder, keeping only rows
    ''' whose Agregado is 'Automático'.
    ''' </summary>
    Private Sub CarpetaR_Cargar(ByVal CarpetaR As String)
        Dim newsql As String
        Dim rsm As New ADODB.Recordset
        Dim rsm2 As New ADODB.Recordset
        rsm = New ADODB.Recordset
        newsql = "SELECT * FROM " & CarpetaR & " where Agregado='Automático' order by Agregado, Carpeta, Cancion"
        rsm.Open(newsql, ConexioN, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        ListView2.Items.Clear()
        Dim a As Int16 = 0

        Dim Ncarpeta As String
        Do While Not rsm.EOF
            If Not (Ncarpeta = rsm.Fields.Item("Carpeta").Value And rsm.Fields.Item("Agregado").Value = "Manual") Then
                ' a is read from Count before Add, so it is the index of the row about to be
                ' created.
                a = ListView2.Items.Count
                If rsm.Fields.Item("Agregado").Value = "Automático" Then
                    ' The text "Archivo" is replaced at once, because subitem 0 is the item's own
                    ' text and gets the Artista value.
                    ListView2.Items.Add("Archivo")
                    If ListView2.Items(a).SubItems.Count > 0 Then ListView2.Items(a).SubItems(0).Text = rsm.Fields.Item("Artista").Value Else ListView2.Items(a).SubItems.Insert(0, New ListViewItem.ListViewSubItem(Nothing, rsm.Fields.Item("Artista").Value))
                    If ListView2.Items(a).SubItems.Count > 1 Then ListView2.Items(a).SubItems(1).Text = (rsm.Fields.Item("Cancion").Value) Else ListView2.Items(a).SubItems.Insert(1, New ListViewItem.ListViewSubItem(Nothing, rsm.Fields.Item("Cancion").Value))
                    If ListView2.Items(a).SubItems.Count > 2 Then ListView2.Items(a).SubItems(2).Text = (rsm.Fields.Item("Duracion").Value) Else ListView2.Items(a).SubItems.Insert(2, New ListViewItem.ListViewSubItem(Nothing, rsm.Fields.Item("Duracion").Value))
                    If ListView2.Items(a).SubItems.Count > 3 Then ListView2.Items(a).SubItems(3).Text = (rsm.Fields.Item("Path").Value) Else ListView2.Items(a).SubItems.Insert(3, New ListViewItem.ListViewSubItem(Nothing, rsm.Fields.Item("Path").Value))
                    ' Column 4 holds the Carpeta value, which Button1 later saves as Tipo.
                    If ListView2.Items(a).SubItems.Count > 4 Then ListView2.Items(a).SubItems(4).Text = (rsm.Fields.Item("Carpeta").Value) Else ListView2.Items(a).SubItems.Insert(4, New ListViewItem.ListViewSubItem(Nothing, rsm.Fields.Item("Carpeta").Value))
                End If
                Ncarpeta = rsm.Fields.Item("Carpeta").Value
            End If
            rsm.MoveNext()
        Loop
        rsm.Close()
    End Sub

    ''' <summary>
    ''' Any mouse button on a selected row appends a clone of the focused item, so the row stays in
    ''' ListView2.
    ''' </summary>
    Private Sub ListView2_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListView2.MouseUp
        If ListView2.SelectedItems.Count > 0 Then
            ListView1.Items.Add(ListView2.FocusedItem.Clone)
            GetPlayListDuration()
        End If
    End Sub

    Private Sub ListView2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView2.SelectedIndexChanged
    End Sub

    ''' <summary>
    ''' A left click copies the focused row into the playlist. A right click sends its path (column
    ''' 3), artist and song to Form1.mandarmonitor without changing ListView1.
    ''' </summary>
    Private Sub rLista_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles rLista.MouseUp
        If rLista.SelectedItems.Count > 0 Then
            If e.Button = Windows.Forms.MouseButtons.Left Then
                ListView1.Items.Add(rLista.FocusedItem.Clone)
                GetPlayListDuration()
            End If
            If e.Button = Windows.Forms.MouseButtons.Right Then
                Form1.mandarmonitor(rLista.FocusedItem.SubItems(3).Text, rLista.FocusedItem.SubItems(0).Text, rLista.FocusedItem.SubItems(1).Text)
                GetPlayListDuration()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Adds up column 2 of every ListView1 row, read as h:mm:ss, mm:ss or plain seconds. For
    ''' example "     03:25" splits into "     03" and "25", which counts 3*60+25 = 205. Text such
    ''' as "--:--" fails IsNumeric and adds nothing.
    ''' </summary>
    Private Sub GetPlayListDuration()
        Dim loSec As Integer
        For Each Record As ListViewItem In ListView1.Items
            Dim tiempo() As String
            ' A conversion error is caught per row, so one bad duration does not stop the total,
            ' though parts already added for that row stay counted.
            Try
                tiempo = Record.SubItems(2).Text.Split(":")
                If tiempo.Length = 3 Then
                    loSec += tiempo(0) * 3600 'horas
                    loSec += tiempo(1) * 60 'minutos
                    loSec += tiempo(2) 'segundos
                End If
                If tiempo.Length = 2 AndAlso IsNumeric(tiempo(0)) AndAlso IsNumeric(tiempo(1)) Then
                    loSec += tiempo(0) * 60 'minutos
                    loSec += tiempo(1) 'segundos
                End If
                If tiempo.Length = 1 And IsNumeric(tiempo(0)) Then
                    loSec += tiempo(0)
                End If
            Catch Ex As Exception
            End Try
        Next Record
        labelDuration.Text = convertSecundsToString(loSec)
    End Sub

    Private Sub rLista_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rLista.SelectedIndexChanged
    End Sub

    ''' <summary>
    ''' For each file dropped from outside, the artist and song come from the file name, the
    ''' duration is read with BASS, the full path goes in column 3, and the type is "Música".
    ''' </summary>
    Private Sub ListView1_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles ListView1.DragDrop
        Dim Archivos() As String = e.Data.GetData(DataFormats.FileDrop)
        Dim det As Integer

        For Each item As String In Archivos
            ' det is taken before Add, so it indexes the new row.
            det = ListView1.Items.Count
            ListView1.Items.Add(dividir_string(System.IO.Path.GetFileName(item), "artista"))
            If ListView1.Items(det).SubItems.Count > 1 Then ListView1.Items(det).SubItems(1).Text = dividir_string(System.IO.Path.GetFileName(item), "cancion") Else ListView1.Items(det).SubItems.Insert(1, New ListViewItem.ListViewSubItem(Nothing, dividir_string(System.IO.Path.GetFileName(item), "cancion")))
            If ListView1.Items(det).SubItems.Count > 2 Then ListView1.Items(det).SubItems(2).Text = Obtener_Duracion(item) Else ListView1.Items(det).SubItems.Insert(2, New ListViewItem.ListViewSubItem(Nothing, Obtener_Duracion(item)))
            If ListView1.Items(det).SubItems.Count > 3 Then ListView1.Items(det).SubItems(3).Text = item Else ListView1.Items(det).SubItems.Insert(3, New ListViewItem.ListViewSubItem(Nothing, item))
            If ListView1.Items(det).SubItems.Count > 4 Then ListView1.Items(det).SubItems(4).Text = ("Música") Else ListView1.Items(det).SubItems.Insert(4, New ListViewItem.ListViewSubItem(Nothing, "Música"))
        Next
        GetPlayListDuration()
    End Sub

    Private Sub ListView1_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles ListView1.DragEnter
        ' Only file drops get the Copy effect; other data leaves the effect unchanged.
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        End If
    End Sub

    Private Sub ListView1_DragLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView1.DragLeave
    End Sub

    ''' <summary>
    ''' Gathers the selected rows into an array and starts a Move drag carrying them under the named
    ''' format.
    ''' </summary>
    Private Sub ListView1_ItemDrag(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemDragEventArgs) Handles ListView1.ItemDrag
        Dim i As ListViewItem
        Dim e1(sender.SelectedItems.Count - 1) As ListViewItem
        Dim idx As Integer = 0

        'FOR-EACH To fill the array
        For Each i In sender.SelectedItems
            e1(idx) = i
            idx = idx + 1
        Next i

        ' Then drag (assuming multiple dragdrops is allowed) 
        sender.DoDragDrop(New DataObject("System.Windows.Forms.ListViewItem()", e1), DragDropEffects.Move)
    End Sub

    ''' <summary>
    ''' Two-click move: a right click remembers the focused row, and the next left click removes it
    ''' and reinserts it at the row then focused.
    ''' </summary>
    Private Sub ListView1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListView1.MouseUp
        'Si se ha pulsado el botón derecho, y se esta pulsando el click izquierdo
        If e.Button = Windows.Forms.MouseButtons.Right AndAlso ListView1.FocusedItem IsNot Nothing Then
            selecteditem = ListView1.FocusedItem.Index
        End If

        If e.Button = Windows.Forms.MouseButtons.Left And selecteditem > -1 Then
            Dim newItemPosition As Integer
            ' The target index is read before removal. With rows A,B,C,D, moving B(1) to D(3)
            ' gives A,C,D,B, and moving D(3) to B(1) gives A,D,B,C.
            newItemPosition = ListView1.FocusedItem.Index

            'Remember the item to be moved
            Dim movedItem As ListViewItem
            movedItem = ListView1.Items(selecteditem)

            'Remove the item and Insert it in the new location
            ListView1.Items(selecteditem).Remove()
            ListView1.Items.Insert(newItemPosition, movedItem)
            selecteditem = -1
        End If
    End Sub

    Private Sub ListView1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView1.SelectedIndexChanged
    End Sub

    Private Sub Command5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim i As Integer = ListView1.FocusedItem.Index
        If i > 0 Then
            ListView1.Items.Insert(i - 1, ListView1.Items(i).Clone)
            ListView1.Items(i).Remove()
            ListView1.Items(i).Selected = True
        End If
    End Sub

    ''' <summary>
    ''' Saves ListView1 under the name typed in ComboBox2, writing one Nlistas row per playlist row.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim rsl As New ADODB.Recordset
        Dim rslo As New ADODB.Recordset

        rsl.Open("Select * from Nlistas where lista='" & Replace(ComboBox2.Text, "'", "''") & "'", ConexioN, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If rsl.EOF = False Then
            ' On Yes, all rows of the old list are deleted before the new ones are written.
            If MsgBox("Ya existe una lista con el mismo nombre ¿desea sustituirla?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Midelia Radio") = MsgBoxResult.No Then rsl.Close() : Exit Sub
            rsl.Close()
            ' Opening a recordset on a DELETE statement runs it, removing the old rows before the
            ' new ones are added.
            rsl.Open("Delete * from Nlistas where lista='" & Replace(ComboBox2.Text, "'", "''") & "'", ConexioN, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        End If
        If rsl.State = 1 Then rsl.Close()

        If ComboBox2.Text = "" Then
            MsgBox("Por favor, introduzca un nombre para la lista.")
            Exit Sub
        End If

        ' The whole table is opened only to append. Each AddNew and Update writes one row, with
        ' columns 1 to 4 mapped to cancion, duracion, path and Tipo.
        rslo.Open("Select * from Nlistas", ConexioN, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        Dim it As Integer
        For it = 0 To ListView1.Items.Count - 1
            rslo.AddNew()
            rslo.Fields.Item("lista").Value = ComboBox2.Text
            rslo.Fields.Item("artista").Value = ListView1.Items(it).Text
            rslo.Fields.Item("cancion").Value = ListView1.Items(it).SubItems(1).Text
            rslo.Fields.Item("duracion").Value = ListView1.Items(it).SubItems(2).Text
            rslo.Fields.Item("path").Value = ListView1.Items(it).SubItems(3).Text
            rslo.Fields.Item("Tipo").Value = ListView1.Items(it).SubItems(4).Text
            rslo.Update()
        Next
        rslo.Close()
        MsgBox("Se ha guardado la lista.")
        ' Reloading the names makes a newly saved list appear in ComboBox2.
        cargar_listas()
    End Sub

    ''' <summary>
    ''' After confirmation, deletes every Nlistas row with the chosen name and empties the playlist.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If MsgBox("¿Está seguro que desea borrar permanentemente la lista " & ComboBox2.Text & "?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Midelia Radio") = MsgBoxResult.No Then Exit Sub
        Dim rsl As New ADODB.Recordset
        rsl.Open("Delete * from Nlistas where lista='" & Replace(ComboBox2.Text, "'", "''") & "'", ConexioN, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        ListView1.Items.Clear()
        selecteditem = -1
        If ComboBox2.Items.Count > 0 Then ComboBox2.SelectedIndex = 0
        cargar_listas()
    End Sub

    ''' <summary>
    ''' Replaces ListView1 with the saved rows of the chosen list, using the same column mapping as
    ''' Button1, then recalculates the total.
    ''' </summary>
    Private Sub ComboBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox2.SelectedIndexChanged
        Dim rsl As New ADODB.Recordset
        Dim det As Integer
        rsl.Open("Select * from Nlistas where lista='" & Replace(ComboBox2.Text, "'", "''") & "'", ConexioN, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        ListView1.Items.Clear()
        selecteditem = -1
        Do While Not rsl.EOF
            det = ListView1.Items.Count
            ListView1.Items.Add(rsl.Fields.Item("artista").Value)
            If ListView1.Items(det).SubItems.Count > 1 Then ListView1.Items(det).SubItems(1).Text = rsl.Fields.Item("cancion").Value Else ListView1.Items(det).SubItems.Insert(1, New ListViewItem.ListViewSubItem(Nothing, rsl.Fields.Item("cancion").Value))
            If ListView1.Items(det).SubItems.Count > 2 Then ListView1.Items(det).SubItems(2).Text = rsl.Fields.Item("duracion").Value Else ListView1.Items(det).SubItems.Insert(2, New ListViewItem.ListViewSubItem(Nothing, rsl.Fields.Item("duracion").Value))
            If ListView1.Items(det).SubItems.Count > 3 Then ListView1.Items(det).SubItems(3).Text = rsl.Fields.Item("path").Value Else ListView1.Items(det).SubItems.Insert(3, New ListViewItem.ListViewSubItem(Nothing, rsl.Fields.Item("path").Value))
            If ListView1.Items(det).SubItems.Count > 4 Then ListView1.Items(det).SubItems(4).Text = rsl.Fields.Item("Tipo").Value Else ListView1.Items(det).SubItems.Insert(4, New ListViewItem.ListViewSubItem(Nothing, rsl.Fields.Item("Tipo").Value))
            rsl.MoveNext()
        Loop
        rsl.Close()
        GetPlayListDuration()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Buscar_Musica2()
    End Sub

    Private Sub Command7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Command7.Click
        ' Para limpiar la lista de reproducion
        ListView1.Items.Clear()
        selecteditem = -1
        GetPlayListDuration()
    End Sub

    Private Sub Command3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Command3.Click
        ' Para borrar un título de la lista de reproducción
        If ListView1.SelectedItems.Count > 0 Then
            ListView1.FocusedItem.Remove()
            selecteditem = -1
            GetPlayListDuration()
        End If
    End Sub

    Private Sub Text6_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Text6.KeyUp
        ' Enter runs the same search as Button3.
        If e.KeyCode = Keys.Enter Then Buscar_Musica2()
    End Sub

    Private Sub Text6_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Text6.TextChanged
    End Sub

    ''' <summary>
    ''' Opens a BASS stream on the file only to measure it. It returns "--:--" when no stream can be
    ''' created (handle 0), and otherwise the formatted length, after freeing the stream.
    ''' </summary>
    Private Function Obtener_Duracion(ByVal url As String)
        Bass.BASS_StreamFree(Seller(sXF))
        Seller(1) = Bass.BASS_StreamCreateFile(url, 0, 0, BASSFlag.BASS_DEFAULT)
        If Seller(1) = 0 Then
            Return "--:--"
        End If
        ' BASS gives the length in bytes, which is then turned into seconds; assigning that Double
        ' to the Int16 rounds it to whole seconds.
        Dim length As Integer = Bass.BASS_ChannelGetLength(Seller(1), BASSMode.BASS_POS_BYTES)
        ' iTotal holds whole seconds. 205 s gives iMins = 3 and iSecs = 25, so "     03:25".
        Dim iTotal As Int16 = Bass.BASS_ChannelBytes2Seconds(Seller(1), length)

        ' iHours is a fraction that Int truncates, so 3723 s gives 1.03, which becomes 1.
        Dim iHours As Single = (iTotal / 60) / 60
        Dim iSecs As Single = (iTotal Mod 60)

        Dim iMins As Single = (iTotal Mod 3600) \ 60

        Dim cadena As String
        If iTotal >= 3600 Then
            cadena = VB6.Format(Int(iHours), "00") & ":" & VB6.Format(Int(iMins), "00") & ":" & VB6.Format(Int(iSecs), "00")
        Else
            cadena = "     " & VB6.Format(Int(iMins), "00") & ":" & VB6.Format(Int(iSecs), "00")
        End If
        Bass.BASS_StreamFree(Seller(1))
        ' Lets the form handle pending messages between files of a large drop.
        Application.DoEvents()
        Return cadena
    End Function

    ''' <summary>
    ''' The value is held in an Integer, so long totals are shown in hours.
    ''' 3723 gives "01:02:03" and 205 gives "     03:25". Below one hour five spaces are prepended,
    ''' matching Obtener_Duracion.
    ''' </summary>
    Private Function convertSecundsToString(ByVal secunds As Integer)
        ' Same arithmetic as Obtener_Duracion. The "00" format is a minimum width, so 100 hours or
        ' more prints with three digits.
        Dim iHours As Single = (secunds / 60) / 60
        Dim iSecs As Single = (secunds Mod 60)
        Dim iMins As Single = (secunds Mod 3600) \ 60

        Dim cadena As String
        If secunds >= 3600 Then
            cadena = VB6.Format(Int(iHours), "00") & ":" & VB6.Format(Int(iMins), "00") & ":" & VB6.Format(Int(iSecs), "00")
        Else
            cadena = "     " & VB6.Format(Int(iMins), "00") & ":" & VB6.Format(Int(iSecs), "00")
        End If

        Return cadena
    End Function

    ''' <summary>
    ''' Splits a file name such as "Artist - Song.mp3" into artist or song; dato "artista" returns
    ''' the artist, and any other value returns the song.
    ''' </summary>
    Private Function dividir_string(ByVal file As String, ByVal dato As String)
        Dim a As Integer
        Dim cadena As String = ""
        Dim cadena2 As String = ""
        Dim separador As String = "."
        Dim artista As String
        Dim matriz() As String = Split(file, separador)

        ' With at most one dot the part before it is kept. With more dots, all parts but the last
        ' are joined with the dots removed, so "A.B - C.mp3" becomes "AB - C".
        If UBound(matriz) <= 1 Then cadena2 = matriz(0)
        If UBound(matriz) > 1 Then
            For a = 0 To UBound(matriz) - 1
                cadena2 = cadena2 + matriz(a)
            Next a
        End If
        separador = " - "
        matriz = Split(cadena2, separador)
        ' The text before the first " - " is the artist, and the rest is rejoined with " - " as
        ' the song.
        If UBound(matriz) >= 1 Then
            artista = matriz(0)
            For a = 1 To UBound(matriz)
                If cadena = "" Then cadena = matriz(a) Else cadena = cadena & " - " & matriz(a)
            Next
        Else
            ' Without " - ", a bare "-" is tried, so "Band-Live-Song" gives artist "Band" and song
            ' "Live-Song". With neither, both results are the whole name.
            separador = "-"
            matriz = Split(cadena2, separador)
            If UBound(matriz) >= 1 Then
                artista = matriz(0)
                For a = 1 To UBound(matriz)
                    If cadena = "" Then cadena = matriz(a) Else cadena = cadena & "-" & matriz(a)
                Next
            Else
                cadena = cadena2
                artista = cadena2
            End If
        End If
        If dato = "artista" Then Return artista Else Return cadena
    End Function

    ''' <summary>
    ''' Sends the focused playlist row's path, artist and song to Form1.mandarmonitor, as a right
    ''' click in rLista does.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        If ListView1.SelectedItems.Count > 0 Then
            Form1.mandarmonitor(ListView1.FocusedItem.SubItems(3).Text, ListView1.FocusedItem.SubItems(0).Text, ListView1.FocusedItem.SubItems(1).Text)
        End If
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        ' Stops the BASS channel held in Monitor.
        Bass.BASS_ChannelStop(Monitor)
    End Sub

End Class
