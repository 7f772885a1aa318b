Option Strict Off
Option Explicit On
''' <summary>
''' Programación de sellos ("sello móvil"). List2 holds the week in the layout that Form1.Timer6 reads:
''' each weekday, Monday first, owns 144 items, 6 per hour: items 0-2 are three folders of the Sellos
''' table and items 3-5 their points in percent of the song. Items 1008-1010 are the folders of the
''' Base row, used when an hour has none, and 1011-1013 its percentages. A single space marks an
''' empty folder. List2 is kept in configuraciones\sellosmovil.txt, one item per line.
''' </summary>
Friend Class FormSellos
    Inherits System.Windows.Forms.Form
    Const Ninguno As String = "(Ninguno)"
    Dim cargando As Boolean

    Private Function Archivo() As String
        Return My.Application.Info.DirectoryPath & "\configuraciones\sellosmovil.txt"
    End Function

    ''' <summary>
    ''' First List2 item of a row of ListaHoras: rows 0-23 are the hours of the day chosen in
    ''' ComboDia, row 24 is the Base row.
    ''' </summary>
    Private Function Inicio(ByVal fila As Integer) As Integer
        If fila = 24 Then Return 1008
        Return ComboDia.SelectedIndex * 144 + fila * 6
    End Function

    ''' <summary>
    ''' Loads the saved week into List2. Items the file lacks are empty cells; the Base percentages
    ''' get "0", because Timer6 divides them without checking.
    ''' </summary>
    Public Sub Cargar_Sellos()
        Dim i As Integer
        List2.Items.Clear()
        If My.Computer.FileSystem.FileExists(Archivo()) Then
            For Each linea As String In System.IO.File.ReadAllLines(Archivo())
                If List2.Items.Count < 1014 Then List2.Items.Add(linea)
            Next
        End If
        For i = List2.Items.Count To 1013
            If i >= 1011 Then
                List2.Items.Add("0")
            Else
                List2.Items.Add(" ")
            End If
        Next
        cargar_menu()
        ComboDia.SelectedIndex = Weekday(Now, FirstDayOfWeek.Monday) - 1
        Mostrar_Dia()
    End Sub

    ''' <summary>
    ''' Fills the three folder menus with the folders of the Sellos table: the scanned folder and the
    ''' mods made in Form8.
    ''' </summary>
    Public Sub cargar_menu()
        Dim rsM As New ADODB.Recordset
        Dim carpeta As String
        cargando = True
        Combo1.Items.Clear()
        Combo2.Items.Clear()
        Combo3.Items.Clear()
        Combo1.Items.Add(Ninguno)
        Combo2.Items.Add(Ninguno)
        Combo3.Items.Add(Ninguno)
        rsM.Open("Select Carpeta from Sellos order by Carpeta", BaseDeDatos.ConexioN, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly)
        Do While Not rsM.EOF
            carpeta = rsM.Fields("Carpeta").Value & ""
            If carpeta <> "" And Not Combo1.Items.Contains(carpeta) Then
                Combo1.Items.Add(carpeta)
                Combo2.Items.Add(carpeta)
                Combo3.Items.Add(carpeta)
            End If
            rsM.MoveNext()
        Loop
        rsM.Close()
        cargando = False
        Mostrar_Fila()
    End Sub

    ''' <summary>
    ''' Shows the 24 hours of the chosen day and the Base row.
    ''' </summary>
    Private Sub Mostrar_Dia()
        Dim fila, k, idx As Integer
        If ComboDia.SelectedIndex < 0 Or List2.Items.Count < 1014 Then Exit Sub
        If ListaHoras.Items.Count = 0 Then
            For fila = 0 To 24
                If fila = 24 Then
                    ListaHoras.Items.Add("Base")
                Else
                    ListaHoras.Items.Add(Format(fila, "00"))
                End If
                For k = 1 To 6
                    ListaHoras.Items(fila).SubItems.Add("")
                Next
            Next
        End If
        For fila = 0 To 24
            idx = Inicio(fila)
            For k = 0 To 2
                ListaHoras.Items(fila).SubItems(1 + 2 * k).Text = Trim(List2.Items(idx + k))
                ListaHoras.Items(fila).SubItems(2 + 2 * k).Text = Trim(List2.Items(idx + 3 + k))
            Next
        Next
    End Sub

    ''' <summary>
    ''' Puts the folders and percentages of the selected row into the editor.
    ''' </summary>
    Private Sub Mostrar_Fila()
        If ListaHoras.SelectedIndices.Count = 0 Or List2.Items.Count < 1014 Then Exit Sub
        Dim idx As Integer = Inicio(ListaHoras.SelectedIndices(0))
        cargando = True
        Elegir(Combo1, List2.Items(idx))
        Elegir(Combo2, List2.Items(idx + 1))
        Elegir(Combo3, List2.Items(idx + 2))
        Por1.Value = Val(List2.Items(idx + 3))
        Por2.Value = Val(List2.Items(idx + 4))
        Por3.Value = Val(List2.Items(idx + 5))
        cargando = False
        Mostrar_Carpeta(Combo1.Text)
    End Sub

    Private Sub Elegir(ByVal Combo As ComboBox, ByVal carpeta As String)
        If Trim(carpeta) = "" Then
            Combo.SelectedIndex = 0
        Else
            If Not Combo.Items.Contains(carpeta) Then Combo.Items.Add(carpeta)
            Combo.SelectedItem = carpeta
        End If
    End Sub

    ''' <summary>
    ''' Lists in ListSellos the jingles of a folder of the Sellos table.
    ''' </summary>
    Private Sub Mostrar_Carpeta(ByVal carpeta As String)
        ListSellos.Items.Clear()
        If carpeta = Ninguno Or carpeta = "" Then Exit Sub
        Dim rsS As New ADODB.Recordset
        rsS.Open("Select * from Sellos", BaseDeDatos.ConexioN, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly)
        Do While Not rsS.EOF
            If String.Compare(rsS.Fields("Carpeta").Value & "", carpeta, True) = 0 Then ListSellos.Items.Add(rsS.Fields("Cancion").Value & "")
            rsS.MoveNext()
        Loop
        rsS.Close()
    End Sub

    ''' <summary>
    ''' Writes the editor into List2 for the selected row: a folder or " ", and the percentage.
    ''' </summary>
    Private Sub Guardar_Fila()
        If ListaHoras.SelectedIndices.Count = 0 Then Exit Sub
        Dim idx As Integer = Inicio(ListaHoras.SelectedIndices(0))
        List2.Items(idx) = IIf(Combo1.SelectedIndex > 0, Combo1.Text, " ")
        List2.Items(idx + 1) = IIf(Combo2.SelectedIndex > 0, Combo2.Text, " ")
        List2.Items(idx + 2) = IIf(Combo3.SelectedIndex > 0, Combo3.Text, " ")
        List2.Items(idx + 3) = CStr(Por1.Value)
        List2.Items(idx + 4) = CStr(Por2.Value)
        List2.Items(idx + 5) = CStr(Por3.Value)
        Mostrar_Dia()
    End Sub

    Private Sub FormSellos_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        If List2.Items.Count < 1014 Then Cargar_Sellos()
    End Sub

    Private Sub ComboDia_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ComboDia.SelectedIndexChanged
        Mostrar_Dia()
        Mostrar_Fila()
    End Sub

    Private Sub ListaHoras_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ListaHoras.SelectedIndexChanged
        Mostrar_Fila()
    End Sub

    Private Sub Sello_Changed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Combo1.SelectedIndexChanged, Combo2.SelectedIndexChanged, Combo3.SelectedIndexChanged, Por1.ValueChanged, Por2.ValueChanged, Por3.ValueChanged
        If cargando Then Exit Sub
        Guardar_Fila()
        If TypeOf eventSender Is ComboBox Then Mostrar_Carpeta(eventSender.Text)
    End Sub

    ''' <summary>
    ''' Saves the whole week, one List2 item per line.
    ''' </summary>
    Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
        Dim lineas(List2.Items.Count - 1) As String
        Dim i As Integer
        For i = 0 To List2.Items.Count - 1
            lineas(i) = List2.Items(i)
        Next
        My.Computer.FileSystem.CreateDirectory(My.Application.Info.DirectoryPath & "\configuraciones")
        System.IO.File.WriteAllLines(Archivo(), lineas)
        MsgBox("La programación de sellos ha sido guardada")
    End Sub

    Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command2.Click
        Hide()
    End Sub

    ''' <summary>
    ''' Timer6 reads List2 all the time, so the form is only hidden, never closed by the user.
    ''' </summary>
    Private Sub FormSellos_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If eventArgs.CloseReason = CloseReason.UserClosing Then
            eventArgs.Cancel = True
            Hide()
        End If
    End Sub
End Class
