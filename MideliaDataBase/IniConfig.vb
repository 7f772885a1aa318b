''' <summary>
''' Where the main database is. The path is kept in Midelia.ini, in the program folder, as the
''' line AccesFile=&lt;path&gt;; a relative path is taken relative to the program folder.
''' </summary>
Public Class IniConfig
    Private ReadOnly Carpeta As String = System.AppDomain.CurrentDomain.BaseDirectory
    Private ReadOnly ArchivoIni As String = System.IO.Path.Combine(Carpeta, "Midelia.ini")
    Private Const Clave As String = "AccesFile="

    ''' <summary>
    ''' True when the config names a database file and that file exists.
    ''' </summary>
    Public Function AccesFileExist() As Boolean
        Dim ruta As String = GetAccesFilePath()
        Return ruta <> "" AndAlso System.IO.File.Exists(ruta)
    End Function

    ''' <summary>
    ''' The database path from the config, made absolute; "" when the config or its line is
    ''' missing.
    ''' </summary>
    Public Function GetAccesFilePath() As String
        If Not System.IO.File.Exists(ArchivoIni) Then Return ""
        For Each linea As String In System.IO.File.ReadAllLines(ArchivoIni)
            If linea.Trim.StartsWith(Clave, StringComparison.OrdinalIgnoreCase) Then
                Dim ruta As String = linea.Trim.Substring(Clave.Length).Trim
                If ruta = "" Then Return ""
                Return System.IO.Path.Combine(Carpeta, ruta)
            End If
        Next
        Return ""
    End Function

    ''' <summary>
    ''' Writes the path into the config, replacing its AccesFile line and keeping the other lines.
    ''' </summary>
    Public Sub SetAccesFilePath(ByVal ruta As String)
        Dim lineas As New System.Collections.Generic.List(Of String)
        If System.IO.File.Exists(ArchivoIni) Then lineas.AddRange(System.IO.File.ReadAllLines(ArchivoIni))
        lineas.RemoveAll(Function(linea) linea.Trim.StartsWith(Clave, StringComparison.OrdinalIgnoreCase))
        lineas.Add(Clave & ruta)
        System.IO.File.WriteAllLines(ArchivoIni, lineas)
    End Sub
End Class
