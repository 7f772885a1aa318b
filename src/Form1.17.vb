' Handlers and helpers on the main form that read playlist and folder tables through the shared
' ADODB connection in BaseDeDatos.ConexioN and push results into controls. BuscarListas takes an
' hour and minute, finds today's scheduled list in NlistasProgr, copies that list's rows from
' Nlistas into rrLista and then calls CargarNuevaListaRp. The folder helpers treat paths as
' "/"-separated strings. PictureBox154 moves Direccion_string up one level before re-listing, and
' string_carpetas walks 325Carpetas2 recursively to build a SQL IN list. One button toggles the
' window border.
Imports System.Data.OleDb
Imports System.Timers
Imports System.IO
Imports Un4seen.Bass
Imports Microsoft.Win32
Imports Un4seen.Bass.AddOn.Fx
Imports Un4seen.Bass.AddOn.Mix
Imports ADODB
Imports MideliaDataBase
Imports MideliaDataBase.BaseDeDatos
Partial Friend Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The key is built without zero padding, so h=9 and m=5 match hora '9:5'; the date is likewise
    ''' day/month/year from the local clock.
    ''' </summary>
    Private Sub BuscarListas(ByVal h As Integer, ByVal m As Integer)
        ' Under Resume Next a failed query or missing field skips silently, so the explicit Err
        ' checks below are the only places that leave early.
        On Error Resume Next
        Dim rs1 As New ADODB.Recordset
        Dim rs As New ADODB.Recordset

        rs1.Open("Select * from NlistasProgr where hora='" & h & ":" & m & "' and fecha='" & My.Computer.Clock.LocalTime.Day & "/" & My.Computer.Clock.LocalTime.Month & "/" & My.Computer.Clock.LocalTime.Year & "'", BaseDeDatos.ConexioN, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        ' Only the first matching schedule row is used; with none, nothing is loaded and both
        ' recordsets are just closed.
        If Not rs1.EOF Then
            Err.Clear()
            rs.Open("Select * from Nlistas where lista='" & Replace(rs1("Lista").Value.ToString, "'", "''") & "'", BaseDeDatos.ConexioN, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If Err.Number <> 0 Then GoTo Cerrar
            Form11.borrarlista()
            Do While Not rs.EOF
                Dim a As Integer
                ' The index is taken before Add so the new row can be addressed afterwards.
                a = rrLista.Items.Count
                With rrLista.Items
                    .Add(CStr(rs("Artista").Value), 0)
                End With
                ' A freshly added item has only its main text, so the Insert branches normally
                ' run, filling columns 1 to 5 with Cancion, Duracion, Path, Tipo and the marker
                ' "lista".
                If rrLista.Items(a).SubItems.Count > 1 Then
                    rrLista.Items(a).SubItems(1).Text = rs("Cancion").Value
                Else
                    rrLista.Items(a).SubItems.Insert(1, New ListViewItem.ListViewSubItem(Nothing, rs("Cancion").Value))
                End If
                If rrLista.Items(a).SubItems.Count > 2 Then
                    rrLista.Items(a).SubItems(2).Text = rs("Duracion").Value
                Else
                    rrLista.Items(a).SubItems.Insert(2, New ListViewItem.ListViewSubItem(Nothing, rs("Duracion").Value))
                End If
                If rrLista.Items(a).SubItems.Count > 3 Then
                    rrLista.Items(a).SubItems(3).Text = rs("Path").Value
                Else
                    rrLista.Items(a).SubItems.Insert(3, New ListViewItem.ListViewSubItem(Nothing, rs("Path").Value))
                End If
                If rrLista.Items(a).SubItems.Count > 4 Then
                    rrLista.Items(a).SubItems(4).Text = rs("Tipo").Value
                Else
                    rrLista.Items(a).SubItems.Insert(4, New ListViewItem.ListViewSubItem(Nothing, rs("Tipo").Value))
                End If
                If rrLista.Items(a).SubItems.Count > 5 Then
                    rrLista.Items(a).SubItems(5).Text = "lista"
                Else
                    rrLista.Items(a).SubItems.Insert(5, New ListViewItem.ListViewSubItem(Nothing, "lista"))
                End If
                Err.Clear()
                rs.MoveNext()
                If Err.Number <> 0 Then Exit Do
            Loop
            CargarNuevaListaRp(crp)
        End If
' Reached on normal exit as well as on error; closing a recordset that never opened raises an
' error that Resume Next ignores.
Cerrar:
        rs.Close()
        rs1.Close()
    End Sub

    Private Sub PictureBox154_Click(sender As System.Object, e As System.EventArgs) Handles PictureBox154.Click
        Dim s() As String
        ' Drops the last segment, so "Musica/Rock/80s" becomes "Musica/Rock" and a path without
        ' "/" becomes empty.
        s = Direccion_string.Split("/"c)
        If UBound(s) < 1 Then
            Direccion_string = ""
        Else
            Direccion_string = ""
            For i = 0 To (UBound(s) - 1)
                If Direccion_string = "" Then
                    Direccion_string = s(i)
                Else
                    Direccion_string = Direccion_string & "/" & s(i)
                End If
            Next
        End If
        EnlistarCarpetas(Direccion_string)
    End Sub

    Private Sub Button2_Click_12(sender As System.Object, e As System.EventArgs)
    End Sub

    Private Sub Button2_Click_13(sender As System.Object, e As System.EventArgs)

    End Sub

    Private Sub Button3_Click_1(sender As System.Object, e As System.EventArgs)
    End Sub

    Private Sub Button2_Click_14(sender As System.Object, e As System.EventArgs)
        Dim rss As New ADODB.Recordset
        ' No Handles clause; it shows one message box per Musica row whose Carpeta is "Musica2" or
        ' any folder below it and whose Intro is 'No'.
        rss.Open("Select * from Musica where Carpeta In (" & string_carpetas("Musica2", 1) & ") and Intro='No'", BaseDeDatos.ConexioN, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockOptimistic)
        While Not rss.EOF
            MsgBox(rss("Carpeta").Value)
            rss.MoveNext()
        End While
    End Sub

    Private Function string_carpetas(ByVal carpeta As String, ByVal nivel As Integer) As String
        ' Only the top call adds the root itself; deeper calls return just their descendants, each
        ' prefixed with ", ".
        If nivel = 1 Then
            string_carpetas = " '" & Replace(carpeta, "'", "''") & "'"
        End If
        nivel = nivel + 1
        Dim rs As New Recordset
        rs.Open("Select * from 325Carpetas2 where Direccion='" & Replace(carpeta, "'", "''") & "'", BaseDeDatos.ConexioN, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        While Not rs.EOF
            Dim ruta As String = rs("Direccion").Value.ToString & "/" & rs("Carpeta").Value.ToString
            ' Depth first: for Musica2 with child Rock containing 80s, the result is " 'Musica2',
            ' 'Musica2/Rock', 'Musica2/Rock/80s'", quotes doubled for SQL.
            string_carpetas = string_carpetas & ", '" & Replace(ruta, "'", "''") & "'" & string_carpetas(ruta, nivel)
            rs.MoveNext()
        End While
        rs.Close()
    End Function

    Private Sub Button2_Click_15(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        If Me.FormBorderStyle = Windows.Forms.FormBorderStyle.Sizable Then
            Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
            Me.ControlBox = False
        Else
            Me.FormBorderStyle = Windows.Forms.FormBorderStyle.Sizable
            Me.ControlBox = True
        End If
    End Sub

    Private Sub Button3_Click_2(sender As System.Object, e As System.EventArgs)
    End Sub

End Class
