''' <summary>
''' Pautador: editor of the Tandas rows that Form1.Tanda_Extremo reads each minute. A row holds the
''' hour and minute (text, not zero-padded), '1' or '0' per weekday column, Prioridad, the date range
''' Fechai-Fechaf as d/m/yyyy, Tipo ("Tanda" for a module of Piloto2Carpetas, otherwise the table of
''' the single item), Tanda (the module name or the item's Cancion) and repo (0 cuts the song on air,
''' 1 does not). The hours come from ListaPersonalizada, which Form13 fills: hour, minute and "X" under
''' each chosen day, Monday first.
''' </summary>
Public Class Form6
    Private ReadOnly dias() As String = {"Lunes", "Martes", "Miércoles", "Jueves", "Viernes", "Sábado", "Domingo"}

    Private Sub Form6_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        FechaFin.Value = Today.AddYears(1)
        ComboTipo.SelectedIndex = 0
        Cargar_Tandas()
    End Sub

    ''' <summary>
    ''' Lists the rows of Tandas; each item keeps the row's ID in its Tag.
    ''' </summary>
    Private Sub Cargar_Tandas()
        Dim rsT As New ADODB.Recordset
        Dim itm As ListViewItem
        Dim d As Integer
        ListaTandas.Items.Clear()
        rsT.Open("Select * from Tandas", BaseDeDatos.ConexioN, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly)
        Do While Not rsT.EOF
            itm = ListaTandas.Items.Add(rsT.Fields("Tanda").Value & "")
            itm.Tag = rsT.Fields("ID").Value
            itm.SubItems.Add(rsT.Fields("Tipo").Value & "")
            itm.SubItems.Add(rsT.Fields("Hora").Value & ":" & Format(Val(rsT.Fields("Minutos").Value & ""), "00"))
            For d = 0 To 6
                itm.SubItems.Add(IIf(rsT.Fields(dias(d)).Value & "" = "1", "X", ""))
            Next
            itm.SubItems.Add(rsT.Fields("Prioridad").Value & "")
            itm.SubItems.Add(rsT.Fields("Fechai").Value & "")
            itm.SubItems.Add(rsT.Fields("Fechaf").Value & "")
            itm.SubItems.Add(IIf(Val(rsT.Fields("repo").Value & "") = 0, "Sí", "No"))
            rsT.MoveNext()
        Loop
        rsT.Close()
    End Sub

    ''' <summary>
    ''' A "Tanda" is one of the modules of Piloto2Carpetas; any other type offers the items of its
    ''' table.
    ''' </summary>
    Private Sub ComboTipo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboTipo.SelectedIndexChanged
        Dim rsN As New ADODB.Recordset
        Dim nombre As String
        ComboTanda.Items.Clear()
        ComboTanda.Text = ""
        If ComboTipo.Text = "Tanda" Then
            rsN.Open("Select Modulo from Piloto2Carpetas order by Modulo", BaseDeDatos.ConexioN, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly)
        Else
            rsN.Open("Select Cancion from " & ComboTipo.Text & " order by Cancion", BaseDeDatos.ConexioN, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly)
        End If
        Do While Not rsN.EOF
            nombre = rsN.Fields(0).Value & ""
            If nombre <> "" And Not ComboTanda.Items.Contains(nombre) Then ComboTanda.Items.Add(nombre)
            rsN.MoveNext()
        Loop
        rsN.Close()
    End Sub

    Private Sub Command1_Click(sender As Object, e As EventArgs) Handles Command1.Click
        Form13.Show()
    End Sub

    Private Sub Command2_Click(sender As Object, e As EventArgs) Handles Command2.Click
        If ListaPersonalizada.SelectedItems.Count > 0 Then ListaPersonalizada.SelectedItems(0).Remove()
    End Sub

    ''' <summary>
    ''' Writes one Tandas row per hour of ListaPersonalizada, then empties that list.
    ''' </summary>
    Private Sub Command3_Click(sender As Object, e As EventArgs) Handles Command3.Click
        Dim d As Integer
        If ComboTanda.Text = "" Then
            MsgBox("Elija la tanda o el anuncio que debe salir")
            Exit Sub
        End If
        If ListaPersonalizada.Items.Count = 0 Then
            MsgBox("Agregue al menos una hora con el botón Agregar hora")
            Exit Sub
        End If
        Dim rsT As New ADODB.Recordset
        rsT.Open("Select * from Tandas", BaseDeDatos.ConexioN, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        For Each itm As ListViewItem In ListaPersonalizada.Items
            rsT.AddNew()
            rsT.Fields("Hora").Value = CStr(CInt(itm.Text))
            rsT.Fields("Minutos").Value = CStr(CInt(itm.SubItems(1).Text))
            For d = 0 To 6
                rsT.Fields(dias(d)).Value = IIf(itm.SubItems(d + 2).Text = "X", "1", "0")
            Next
            rsT.Fields("Prioridad").Value = CInt(Prioridad.Value)
            rsT.Fields("Fechai").Value = FechaIni.Value.Day & "/" & FechaIni.Value.Month & "/" & FechaIni.Value.Year
            rsT.Fields("Fechaf").Value = FechaFin.Value.Day & "/" & FechaFin.Value.Month & "/" & FechaFin.Value.Year
            rsT.Fields("Tipo").Value = ComboTipo.Text
            rsT.Fields("Tanda").Value = ComboTanda.Text
            rsT.Fields("repo").Value = IIf(CheckCortar.Checked, 0, 1)
            rsT.Update()
        Next
        rsT.Close()
        ListaPersonalizada.Items.Clear()
        Cargar_Tandas()
        MsgBox("La tanda ha sido pautada")
    End Sub

    Private Sub Command4_Click(sender As Object, e As EventArgs) Handles Command4.Click
        If ListaTandas.SelectedItems.Count = 0 Then Exit Sub
        If MsgBox("¿Desea eliminar la tanda seleccionada?", vbYesNo) = vbYes Then
            Dim rsD As New ADODB.Recordset
            rsD.Open("Select * from Tandas", BaseDeDatos.ConexioN, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            Do Until rsD.EOF
                If CLng(rsD.Fields("ID").Value) = CLng(ListaTandas.SelectedItems(0).Tag) Then rsD.Delete()
                rsD.MoveNext()
            Loop
            rsD.Close()
            Cargar_Tandas()
        End If
    End Sub

    Private Sub Command5_Click(sender As Object, e As EventArgs) Handles Command5.Click
        Close()
    End Sub
End Class
