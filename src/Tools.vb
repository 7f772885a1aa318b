''' <summary>
''' Keeps the music folder tree in 325Carpetas2: one row per folder, Carpeta its name and Direccion
''' the path of its parent in the library ("" at the top, then "Rock", "Rock/80s"). A folder's own
''' path, Direccion/Carpeta, is the Carpeta value its songs get in Musica, which is what
''' EnlistarCarpetas and Carpeta_Carga look up.
''' </summary>
Public Class Tools

    ''' <summary>
    ''' Lists the sub-folders of ruta, at any depth, under the library path direccion: each gets its
    ''' 325Carpetas2 row and is added to CMsg.List1 (its library path, the category the scan writes)
    ''' and CMsg.List2 (the folder on disk), so the music scan reads its files too. A folder that
    ''' does not exist lists nothing.
    ''' </summary>
    Public Sub Enlistar_Dirs(ByVal ruta As String, ByVal direccion As String, ByVal nivel As Integer)
        If Not System.IO.Directory.Exists(ruta) Then Exit Sub
        Dim carpetas As System.IO.DirectoryInfo() = New System.IO.DirectoryInfo(ruta).GetDirectories()
        Array.Sort(carpetas, Function(a, b) String.Compare(a.Name, b.Name, StringComparison.OrdinalIgnoreCase))
        For Each carpeta As System.IO.DirectoryInfo In carpetas
            Dim camino As String = Ruta_Carpeta(direccion, carpeta.Name)
            Seve_forder(carpeta.Name, direccion, 0, carpeta.GetDirectories().Length, nivel + 1)
            CMsg.List1.Items.Add(camino)
            CMsg.List2.Items.Add(carpeta.FullName & "\")
            Enlistar_Dirs(carpeta.FullName & "\", camino, nivel + 1)
        Next
    End Sub

    ''' <summary>
    ''' Adds one 325Carpetas2 row.
    ''' </summary>
    Public Sub Seve_forder(ByVal carpeta As String, ByVal direccion As String, ByVal archivos As Integer, ByVal carpetas As Integer, ByVal nivel As Integer)
        Dim rs As New ADODB.Recordset
        rs.Open("Select * from 325Carpetas2", ConexioN, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        rs.AddNew()
        rs.Fields("Carpeta").Value = carpeta
        rs.Fields("Direccion").Value = direccion
        rs.Fields("Archivos").Value = archivos
        rs.Fields("Carpetas").Value = carpetas
        rs.Fields("Nivel").Value = nivel
        rs.Update()
        rs.Close()
    End Sub

    ''' <summary>
    ''' Sets each 325Carpetas2 row's Archivos to the songs Musica holds in that folder, and its
    ''' Carpetas to the folders listed under it.
    ''' </summary>
    Public Sub contabilizar_canciones()
        Dim canciones As New Dictionary(Of String, Integer)(StringComparer.OrdinalIgnoreCase)
        Dim subcarpetas As New Dictionary(Of String, Integer)(StringComparer.OrdinalIgnoreCase)
        Dim rs As New ADODB.Recordset
        rs.Open("Select Carpeta from Musica", ConexioN, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly)
        Do Until rs.EOF
            Contar(canciones, rs.Fields("Carpeta").Value & "")
            rs.MoveNext()
        Loop
        rs.Close()
        rs.Open("Select Direccion from 325Carpetas2", ConexioN, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly)
        Do Until rs.EOF
            Contar(subcarpetas, rs.Fields("Direccion").Value & "")
            rs.MoveNext()
        Loop
        rs.Close()
        rs.Open("Select * from 325Carpetas2", ConexioN, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        Do Until rs.EOF
            Dim camino As String = Ruta_Carpeta(rs.Fields("Direccion").Value & "", rs.Fields("Carpeta").Value & "")
            rs.Fields("Archivos").Value = If(canciones.ContainsKey(camino), canciones(camino), 0)
            rs.Fields("Carpetas").Value = If(subcarpetas.ContainsKey(camino), subcarpetas(camino), 0)
            rs.Update()
            rs.MoveNext()
        Loop
        rs.Close()
    End Sub

    Private Sub Contar(ByVal cuenta As Dictionary(Of String, Integer), ByVal clave As String)
        If cuenta.ContainsKey(clave) Then cuenta(clave) += 1 Else cuenta(clave) = 1
    End Sub

    ''' <summary>
    ''' The library path of a folder, joined with "/" as Form1 builds Direccion_string.
    ''' </summary>
    Private Function Ruta_Carpeta(ByVal direccion As String, ByVal carpeta As String) As String
        If direccion = "" Then Return carpeta
        Return direccion & "/" & carpeta
    End Function
End Class
