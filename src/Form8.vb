' Builds and edits named mods, which are ordered lists of audio entries, on a Windows Form backed
' by an ADO connection. Carpeta holds the current folder name. It filters the Radio table to fill
' rLista with that folder's entries. It is also the name of the table where the folder's mods are
' stored, one row per entry, marked Agregado='Manual'. Choosing a folder runs Cargar_Carpeta,
' Cargar_Mods and Cargar_Elementos in that order, and Cargar_Mods' selection of the first mod
' re-enters Cargar_Elementos through Combo1's event. Entries are copied from rLista into rrLista
' by left click, reordered or removed there, and saved under the name typed in Combo1.
Option Strict Off
Option Explicit On
Imports ADODB
Imports Microsoft.VisualBasic.Compatibility
Friend Class Form8
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Current folder name, used both as the filter value on Radio and, through NombreTabla, as the
    ''' table that stores the folder's mods; every loader reads it, so it must be set before they
    ''' run.
    ''' </summary>
    Dim Carpeta As String
    ''' <summary>
    ''' Turns Carpeta into a bracket-quoted table identifier, doubling any closing bracket so it
    ''' cannot end the name early: Mis]Mods becomes [Mis]]Mods].
    ''' </summary>
    Private Function NombreTabla() As String
        Return "[" & Replace(Carpeta, "]", "]]") & "]"
    End Function
    ''' <summary>
    ''' Fills rrLista with the entries of the mod named in Combo1, read from the current folder's
    ''' table in row order; Combo1's SelectedIndexChanged handler and the folder loaders call it.
    ''' </summary>
    Private Sub Cargar_Elementos()

        Rs = New Recordset
        If Rs.State = 1 Then Rs.Close()

        ' Single quotes in the mod name are doubled for the SQL literal, so D'Arco is sent as
        ' 'D''Arco'.
        Rs.Open("Select * from " & NombreTabla() & " where carpeta='" & Replace(Combo1.Text, "'", "''") & "'", ConexioN, CursorTypeEnum.adOpenForwardOnly, LockTypeEnum.adLockOptimistic, -1)

        ' The list is cleared only when the mod has rows, so callers clear rrLista themselves
        ' before loading a mod that may be empty.
        If Not (Rs.EOF) And Not (Rs.BOF) Then
            Rs.MoveFirst()
            Dim itmx As Short
            rrLista.Items.Clear()
            Do While Not Rs.EOF
                itmx = rrLista.Items.Count
                rrLista.Items.Add(Rs.Fields("Artista").Value)
                ' A newly added ListViewItem has one subitem (its own text), so for new rows the
                ' Else branch runs and the three Inserts append Cancion, Duracion and Path as
                ' subitems 1 to 3 in that order.
                If rrLista.Items(itmx).SubItems.Count > 1 Then
                    rrLista.Items(itmx).SubItems(1).Text = Rs.Fields("Cancion").Value
                Else
                    rrLista.Items(itmx).SubItems.Insert(1, New ListViewItem.ListViewSubItem(Nothing, Rs.Fields("Cancion").Value))
                End If

                If rrLista.Items(itmx).SubItems.Count > 2 Then
                    rrLista.Items(itmx).SubItems(2).Text = Rs.Fields("Duracion").Value
                Else
                    rrLista.Items(itmx).SubItems.Insert(2, New ListViewItem.ListViewSubItem(Nothing, Rs.Fields("Duracion").Value))
                End If

                If rrLista.Items(itmx).SubItems.Count > 3 Then
                    rrLista.Items(itmx).SubItems(3).Text = Rs.Fields("Path").Value
                Else
                    rrLista.Items(itmx).SubItems.Insert(3, New ListViewItem.ListViewSubItem(Nothing, Rs.Fields("Path").Value))
                End If

                Rs.MoveNext()
            Loop
        End If
        Rs.Close()
    End Sub
    ''' <summary>
    ''' Appends a copy of rLista's focused entry to the end of rrLista, carrying its four columns
    ''' (artist text, title, duration and the hidden path); callers check for duplicates first.
    ''' </summary>
    Private Sub Agregar_Item()

        Dim itmx As Short
        itmx = rrLista.Items.Count
        rrLista.Items.Add((rLista.FocusedItem.Text))

        If rrLista.Items(itmx).SubItems.Count > 1 Then
            rrLista.Items(itmx).SubItems(1).Text = rLista.FocusedItem.SubItems(1).Text
        Else
            rrLista.Items(itmx).SubItems.Insert(1, New ListViewItem.ListViewSubItem(Nothing, rLista.FocusedItem.SubItems(1).Text))
        End If

        If rrLista.Items(itmx).SubItems.Count > 2 Then
            rrLista.Items(itmx).SubItems(2).Text = rLista.FocusedItem.SubItems(2).Text
        Else
            rrLista.Items(itmx).SubItems.Insert(2, New ListViewItem.ListViewSubItem(Nothing, rLista.FocusedItem.SubItems(2).Text))
        End If

        If rrLista.Items(itmx).SubItems.Count > 3 Then
            rrLista.Items(itmx).SubItems(3).Text = rLista.FocusedItem.SubItems(3).Text
        Else
            rrLista.Items(itmx).SubItems.Insert(3, New ListViewItem.ListViewSubItem(Nothing, rLista.FocusedItem.SubItems(3).Text))
        End If

    End Sub

    ''' <summary>
    ''' Lists the distinct mod names of the current folder in Combo1, taken from the second column
    ''' of rows marked Agregado='Manual'.
    ''' </summary>
    Private Sub Cargar_Mods()
        If Rs.State = 1 Then Rs.Close()
        Combo1.Items.Clear()
        Rs.Open("Select * from " & NombreTabla() & " where Agregado='Manual'", ConexioN, CursorTypeEnum.adOpenForwardOnly, LockTypeEnum.adLockOptimistic, -1)

        If Not (Rs.EOF) And Not (Rs.BOF) Then
            Rs.MoveFirst()
            Do While Not Rs.EOF
                If Rs.Fields(1).Value <> "" Then
                    ' Only a name equal to the one added last is skipped, so this dedupes runs of
                    ' rows belonging to the same mod as they come back from the query.
                    If Combo1.Items.Count = 0 OrElse Rs.Fields(1).Value <> VB6.GetItemString(Combo1, Combo1.Items.Count - 1) Then
                        Combo1.Items.Add((Rs.Fields(1).Value))
                    End If
                End If
                Rs.MoveNext()
            Loop
        End If

        ' With no mods the placeholder Ninguno keeps index 0 valid for the selection below.
        If Combo1.Items.Count = 0 Then
            Combo1.Items.Add("Ninguno")
        End If
        Rs.Close()
        ' Clearing the items reset the selection, so this assignment raises SelectedIndexChanged
        ' and loads the first mod's entries into rrLista.
        Combo1.SelectedIndex = 0
    End Sub
    ''' <summary>
    ''' Fills rLista with the folder's entries from Radio. Columns 3, 4 and 5 of the row become the
    ''' visible text, title and duration, and column 2 becomes the hidden path used for duplicate
    ''' checks and for saving.
    ''' </summary>
    Private Sub Cargar_Carpeta()
        ' These locals shadow the form-level Rs, so loading a folder leaves the shared recordset
        ' untouched.
        Dim Rs As New Recordset, Rt As Recordset
        Rt = New Recordset
        Rs = New Recordset
        Rs.Open("SELECT * FROM Radio where Carpeta='" & Replace(Carpeta, "'", "''") & "'", ConexioN, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

        rLista.Items.Clear()
        Dim io As Short
        io = 0
        Do While Not Rs.EOF
            rLista.Items.Add(Rs.Fields(3).Value)
            If rLista.Items(io).SubItems.Count > 1 Then
                rLista.Items(io).SubItems(1).Text = Rs.Fields(4).Value
            Else
                rLista.Items(io).SubItems.Insert(1, New ListViewItem.ListViewSubItem(Nothing, Rs.Fields(4).Value))
            End If

            If rLista.Items(io).SubItems.Count > 2 Then
                rLista.Items(io).SubItems(2).Text = Rs.Fields(5).Value
            Else
                rLista.Items(io).SubItems.Insert(2, New ListViewItem.ListViewSubItem(Nothing, Rs.Fields(5).Value))
            End If

            If rLista.Items(io).SubItems.Count > 3 Then
                rLista.Items(io).SubItems(3).Text = Rs.Fields(2).Value
            Else
                rLista.Items(io).SubItems.Insert(3, New ListViewItem.ListViewSubItem(Nothing, Rs.Fields(2).Value))
            End If
            io = io + 1
            Rs.MoveNext()
        Loop
        Rs.Close()
    End Sub

    Private Sub Combo1_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Combo1.SelectedIndexChanged
        Cargar_Elementos()
    End Sub
    ''' <summary>
    ''' Switches to a fixed folder and reloads source list, mod names and mod entries in the same
    ''' order as the ComboBox1 handler; Command10, Command4, Command8 and Command9 do the same for
    ''' their own folder names.
    ''' </summary>
    Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        rrLista.Items.Clear()
        Carpeta = "Ambientes"
        Cargar_Carpeta()
        Cargar_Mods()
        Cargar_Elementos()
    End Sub
    Private Sub Command10_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        rrLista.Items.Clear()
        Carpeta = "Publicidad"
        Cargar_Carpeta()
        Cargar_Mods()
        Cargar_Elementos()
    End Sub
    ''' <summary>
    ''' Saves rrLista as a mod named by Combo1's text under the current folder, then reloads the
    ''' folder and leaves an empty editor.
    ''' </summary>
    Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command2.Click
        If Combo1.Text = "" Or Combo1.Text = " " Then
            MsgBox("Debe ingresar un nombre para el nuevo mod")
            Exit Sub
        End If
        If Rs.State = 1 Then Rs.Close()

        ' Removing every row of that name first makes saving under an existing name replace the
        ' mod instead of appending a second copy of its entries.
        Rs.Open("Delete * from " & NombreTabla() & " where carpeta='" & Replace(Combo1.Text, "'", "''") & "'", ConexioN, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic, -1)

        Rs.Open("Select * from " & NombreTabla(), ConexioN, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic, -1)

        Dim f As Short

        ' Rows are written in list order, so the order set with the move buttons is the order
        ' Cargar_Elementos reads back. Tipo records the folder and Agregado='Manual' is what
        ' Cargar_Mods filters on.
        For f = 0 To rrLista.Items.Count - 1
            Rs.AddNew()
            Rs.Fields("Carpeta").Value = Combo1.Text
            Rs.Fields("Path").Value = rrLista.Items(f).SubItems(3).Text
            Rs.Fields("Artista").Value = rrLista.Items(f).Text
            Rs.Fields("Cancion").Value = rrLista.Items(f).SubItems(1).Text
            Rs.Fields("Duracion").Value = rrLista.Items(f).SubItems(2).Text
            Rs.Fields("Tipo").Value = Carpeta
            Rs.Fields("Agregado").Value = "Manual"

            Rs.Update()
        Next f

        Rs.Close()

        ' Called only after every row is written and the recordset is closed.
        FormSellos.cargar_menu()

        MsgBox("El Mod ha sido creado")


        rrLista.Items.Clear()

        ' The folder is taken again from ComboBox1 before reloading, so Carpeta matches the folder
        ' shown there.
        Carpeta = ComboBox1.Text

        Cargar_Carpeta()
        Cargar_Mods()
        Cargar_Elementos()

        ' Cargar_Mods' selection has reloaded the first mod into rrLista; clearing it and the name
        ' here leaves the editor blank for the next mod.
        rrLista.Items.Clear()
        Combo1.Text = ""
    End Sub
    ''' <summary>
    ''' Removes rrLista's focused entry; On Error Resume Next makes the click do nothing when no
    ''' item has focus.
    ''' </summary>
    Private Sub Command3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command3.Click
        On Error Resume Next
        If rrLista.Items.Count > 0 Then
            Dim itr As Short
            itr = rrLista.FocusedItem.Index
            rrLista.Items.RemoveAt(itr)
        End If
    End Sub
    Private Sub Command4_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        rrLista.Items.Clear()
        Carpeta = "Sellos"
        Cargar_Carpeta()
        Cargar_Mods()
        Cargar_Elementos()

    End Sub
    ''' <summary>
    ''' Moves rrLista's focused entry up one place by swapping all four column texts with the entry
    ''' above. With focus on item 2, item 2 is saved, item 1 is copied into 2, the saved values go
    ''' to 1, and item 1 is selected. Index 0 has no entry above and exits early.
    ''' </summary>
    Private Sub Command5_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command5.Click
        On Error Resume Next
        Dim cant As Integer
        cant = rrLista.Items.Count
        If cant < 1 Then
            Exit Sub
        End If
        If rrLista.FocusedItem Is Nothing Then Exit Sub
        cant = rrLista.FocusedItem.Index
        If cant < 1 Then
            Exit Sub
        End If

        Dim Locutor, Cancion, Duracion, path As String
        Locutor = rrLista.Items(cant).Text
        Cancion = rrLista.Items(cant).SubItems(1).Text
        Duracion = rrLista.Items(cant).SubItems(2).Text
        path = rrLista.Items(cant).SubItems(3).Text

        ' Existing rows already hold four subitems, so the If branches below overwrite texts; the
        ' Else branches only matter for rows with fewer columns.
        rrLista.Items(cant).Text = rrLista.Items(cant - 1).Text

        If rrLista.Items(cant).SubItems.Count > 1 Then
            rrLista.Items(cant).SubItems(1).Text = rrLista.Items(cant - 1).SubItems(1).Text
        Else
            rrLista.Items(cant).SubItems.Insert(1, New ListViewItem.ListViewSubItem(Nothing, rrLista.Items(cant - 1).SubItems(1).Text))
        End If

        If rrLista.Items(cant).SubItems.Count > 2 Then
            rrLista.Items(cant).SubItems(2).Text = rrLista.Items(cant - 1).SubItems(2).Text
        Else
            rrLista.Items(cant).SubItems.Insert(2, New ListViewItem.ListViewSubItem(Nothing, rrLista.Items(cant - 1).SubItems(2).Text))
        End If

        If rrLista.Items(cant).SubItems.Count > 3 Then
            rrLista.Items(cant).SubItems(3).Text = rrLista.Items(cant - 1).SubItems(3).Text
        Else
            rrLista.Items(cant).SubItems.Insert(3, New ListViewItem.ListViewSubItem(Nothing, rrLista.Items(cant - 1).SubItems(3).Text))
        End If

        rrLista.Items(cant - 1).Text = Locutor

        If rrLista.Items(cant - 1).SubItems.Count > 1 Then
            rrLista.Items(cant - 1).SubItems(1).Text = Cancion
        Else
            rrLista.Items(cant - 1).SubItems.Insert(1, New ListViewItem.ListViewSubItem(Nothing, Cancion))
        End If

        If rrLista.Items(cant - 1).SubItems.Count > 2 Then
            rrLista.Items(cant - 1).SubItems(2).Text = Duracion
        Else
            rrLista.Items(cant - 1).SubItems.Insert(2, New ListViewItem.ListViewSubItem(Nothing, Duracion))
        End If

        If rrLista.Items(cant - 1).SubItems.Count > 3 Then
            rrLista.Items(cant - 1).SubItems(3).Text = path
        Else
            rrLista.Items(cant - 1).SubItems.Insert(3, New ListViewItem.ListViewSubItem(Nothing, path))
        End If

        rrLista.Items(cant - 1).Selected = True
    End Sub
    ''' <summary>
    ''' Moves rrLista's focused entry down one place by the same swap with the entry below: with
    ''' focus on item 0 of three, items 0 and 1 trade texts and item 1 is selected.
    ''' </summary>
    Private Sub Command6_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command6.Click
        On Error Resume Next
        Dim cant As Integer
        Dim Locutor As String
        Dim Cancion As String
        Dim duracion As String
        Dim path As String

        cant = rrLista.Items.Count
        If cant = rrLista.FocusedItem.Index Then
            Exit Sub
        End If
        cant = rrLista.FocusedItem.Index

        Locutor = rrLista.Items(cant).Text
        Cancion = rrLista.Items(cant).SubItems(1).Text
        duracion = rrLista.Items(cant).SubItems(2).Text
        path = rrLista.Items(cant).SubItems(3).Text

        rrLista.Items(cant).Text = rrLista.Items(cant + 1).Text
        If rrLista.Items(cant).SubItems.Count > 1 Then
            rrLista.Items(cant).SubItems(1).Text = rrLista.Items(cant + 1).SubItems(1).Text
        Else
            rrLista.Items(cant).SubItems.Insert(1, New ListViewItem.ListViewSubItem(Nothing, rrLista.Items(cant + 1).SubItems(1).Text))
        End If

        If rrLista.Items(cant).SubItems.Count > 2 Then
            rrLista.Items(cant).SubItems(2).Text = rrLista.Items(cant + 1).SubItems(2).Text
        Else
            rrLista.Items(cant).SubItems.Insert(2, New ListViewItem.ListViewSubItem(Nothing, rrLista.Items(cant + 1).SubItems(2).Text))
        End If

        If rrLista.Items(cant).SubItems.Count > 3 Then
            rrLista.Items(cant).SubItems(3).Text = rrLista.Items(cant + 1).SubItems(3).Text
        Else
            rrLista.Items(cant).SubItems.Insert(3, New ListViewItem.ListViewSubItem(Nothing, rrLista.Items(cant + 1).SubItems(3).Text))
        End If

        rrLista.Items(cant + 1).Text = Locutor

        If rrLista.Items(cant + 1).SubItems.Count > 1 Then
            rrLista.Items(cant + 1).SubItems(1).Text = Cancion
        Else
            rrLista.Items(cant + 1).SubItems.Insert(1, New ListViewItem.ListViewSubItem(Nothing, Cancion))
        End If

        If rrLista.Items(cant + 1).SubItems.Count > 2 Then
            rrLista.Items(cant + 1).SubItems(2).Text = duracion
        Else
            rrLista.Items(cant + 1).SubItems.Insert(2, New ListViewItem.ListViewSubItem(Nothing, duracion))
        End If

        If rrLista.Items(cant + 1).SubItems.Count > 3 Then
            rrLista.Items(cant + 1).SubItems(3).Text = path
        Else
            rrLista.Items(cant + 1).SubItems.Insert(3, New ListViewItem.ListViewSubItem(Nothing, path))
        End If

        rrLista.Items(cant + 1).Selected = True
    End Sub
    Private Sub Command7_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command7.Click
        rrLista.Items.Clear()
    End Sub
    Private Sub Command8_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        rrLista.Items.Clear()
        Carpeta = "Cortinas"
        Cargar_Carpeta()
        Cargar_Mods()
        Cargar_Elementos()
    End Sub
    Private Sub Command9_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        rrLista.Items.Clear()
        Carpeta = "Otros"
        Cargar_Carpeta()
        Cargar_Mods()
        Cargar_Elementos()
    End Sub

    ''' <summary>
    ''' Fills ComboBox1 with each folder name found in Radio. The query is sorted by Carpeta, so
    ''' equal names arrive together and comparing with the previous name in a is enough to list each
    ''' once.
    ''' </summary>
    Private Sub CargarRadios()
        Dim Rs As New Recordset
        Dim Rt As Recordset
        ComboBox1.Items.Clear()
        Rt = New Recordset
        Rt.Open("Select Carpeta From Radio order by Carpeta", ConexioN, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        Dim a As String


        a = ""
        Do While Not Rt.EOF
            If a <> Rt.Fields("Carpeta").Value Then
                ComboBox1.Items.Add(Rt.Fields("Carpeta").Value)
            End If
            a = Rt.Fields("Carpeta").Value
            Rt.MoveNext()

        Loop

        ' This raises ComboBox1_SelectedIndexChanged, which loads the first folder. With no rows
        ' in Radio there is no index 0, so nothing is selected.
        If ComboBox1.Items.Count > 0 Then ComboBox1.SelectedIndex = 0
    End Sub
    ''' <summary>
    ''' Sets up both lists with the same four columns and loads the initial state. Widths are
    ''' fractions of rLista's width; for 540 pixels they are about 200, 216 and 90. The Path column
    ''' gets width 0, so it holds data without being shown.
    ''' </summary>
    Private Sub Form8_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        rLista.Columns.Clear()
        rLista.Columns.Add("", "Locutor", CInt(VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(rLista.Width) / 2.7)))
        rLista.Columns.Add("", "Título", CInt(VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(rLista.Width) / 2.5)))
        rLista.Columns.Add("", "Duración", CInt(VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(rLista.Width) / 6)))
        rLista.Columns.Add("", "Path", CInt(VB6.TwipsToPixelsX(0)))

        rrLista.Columns.Clear()
        rrLista.Columns.Add("", "Locutor", CInt(VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(rLista.Width) / 2.7)))
        rrLista.Columns.Add("", "Título", CInt(VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(rLista.Width) / 2.5)))
        rrLista.Columns.Add("", "Duración", CInt(VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(rLista.Width) / 6)))
        rrLista.Columns.Add("", "Path", CInt(VB6.TwipsToPixelsX(0)))
        ' Cargar_Mods reads the table named by Carpeta, so a folder must be set before it runs;
        ' CargarRadios then selects the first Radio folder, which replaces this value through
        ' ComboBox1's event.
        Carpeta = "Ambientes"

        Cargar_Mods()
        CargarRadios()
    End Sub

    ''' <summary>
    ''' Click-time version of the add-with-duplicate-check logic in rLista_MouseUp; entries are
    ''' compared by their hidden path, so the same file cannot appear twice in a mod.
    ''' </summary>
    Private Sub rLista_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        Dim f As Short
        For f = 0 To rrLista.Items.Count - 1
            If rrLista.Items(f).SubItems(3).Text = rLista.FocusedItem.SubItems(3).Text Then
                MsgBox("Ya ha agregado este item a la lista. No lo puede agregar más de una vez")
                Exit Sub
            End If
        Next f

        If rLista.Items.Count > 0 Then
            Agregar_Item()
        End If
    End Sub

    Private Sub rLista_Click1(sender As Object, e As EventArgs) Handles rLista.Click

    End Sub

    ''' <summary>
    ''' A left click copies the focused source entry into rrLista unless its path is already there;
    ''' any other button passes its path, text and title to Form1.mandarmonitor.
    ''' </summary>
    Private Sub rLista_MouseUp(sender As Object, e As MouseEventArgs) Handles rLista.MouseUp
        If rLista.FocusedItem Is Nothing Then Exit Sub

        If e.Button = Windows.Forms.MouseButtons.Left Then
            Dim f As Short
            For f = 0 To rrLista.Items.Count - 1
                If rrLista.Items(f).SubItems(3).Text = rLista.FocusedItem.SubItems(3).Text Then
                    MsgBox("Ya ha agregado este item a la lista. No lo puede agregar más de una vez")
                    Exit Sub
                End If

            Next f

            If rLista.Items.Count > 0 Then
                Agregar_Item()
            End If
        Else
            Form1.mandarmonitor(rLista.FocusedItem.SubItems(3).Text, rLista.FocusedItem.Text, rLista.FocusedItem.SubItems(1).Text)

        End If

    End Sub

    ''' <summary>
    ''' Deletes every row of the mod named in Combo1 from the current folder's table, then empties
    ''' the editor and reloads the mod names.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        Rs.Open("Delete * from " & NombreTabla() & " where carpeta='" & Replace(Combo1.Text, "'", "''") & "'", ConexioN, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic, -1)

        rrLista.Items.Clear()
        Combo1.Text = ""
        Cargar_Mods()
    End Sub


    ''' <summary>
    ''' Discards the entries and name being edited without touching the database.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        rrLista.Items.Clear()
        Combo1.Text = ""
    End Sub

    ''' <summary>
    ''' Switching folders empties the editor and reloads everything for the new Carpeta. Cargar_Mods
    ''' already loads the first mod through Combo1's event; the explicit Cargar_Elementos call
    ''' clears and reloads the same entries.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged
        rrLista.Items.Clear()

        Carpeta = ComboBox1.Text

        Cargar_Carpeta()
        Cargar_Mods()
        Cargar_Elementos()
    End Sub


    Private Sub rLista_SelectedIndexChanged(sender As Object, e As EventArgs) Handles rLista.SelectedIndexChanged

    End Sub
End Class
