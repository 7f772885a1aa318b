''' <summary>
''' Direct connection ("cloud directo") of the program to its database. No remote address is set
''' anywhere, so the database it connects to is the one the config names.
''' </summary>
Module dbcloud

    ''' <summary>
    ''' Opens the main connection when it is closed.
    ''' </summary>
    Public Sub conectarCloud()
        If BaseDeDatos.ConexioN.State = 0 Then
            BaseDeDatos.Cargar_DB()
        End If
    End Sub
End Module
