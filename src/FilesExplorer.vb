''' <summary>
''' Explorador de archivos: lists the folders (ending in "\") and files of the folder in Ruta. A double
''' click on a folder, or on "..", opens it; Enter in Ruta opens the folder typed.
''' </summary>
Public Class FilesExplorer

    Private Sub FilesExplorer_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Listar(My.Application.Info.DirectoryPath)
    End Sub

    Private Sub Listar(ByVal carpeta As String)
        If Not My.Computer.FileSystem.DirectoryExists(carpeta) Then Exit Sub
        Ruta.Text = carpeta
        ListaArchivos.Items.Clear()
        If System.IO.Directory.GetParent(carpeta) IsNot Nothing Then ListaArchivos.Items.Add("..")
        For Each d As String In My.Computer.FileSystem.GetDirectories(carpeta)
            ListaArchivos.Items.Add(System.IO.Path.GetFileName(d) & "\")
        Next
        For Each f As String In My.Computer.FileSystem.GetFiles(carpeta)
            ListaArchivos.Items.Add(System.IO.Path.GetFileName(f))
        Next
    End Sub

    Private Sub ListaArchivos_DoubleClick(sender As Object, e As EventArgs) Handles ListaArchivos.DoubleClick
        Dim elegido As String = ListaArchivos.Text
        If elegido = ".." Then
            Listar(System.IO.Directory.GetParent(Ruta.Text).FullName)
        ElseIf elegido.EndsWith("\") Then
            Listar(System.IO.Path.Combine(Ruta.Text, elegido.TrimEnd("\"c)))
        End If
    End Sub

    Private Sub Ruta_KeyDown(sender As Object, e As KeyEventArgs) Handles Ruta.KeyDown
        If e.KeyCode = Keys.Enter Then Listar(Ruta.Text)
    End Sub
End Class
