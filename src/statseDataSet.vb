''' <summary>
''' The statistics data set of the ad report (infopreviwe): the tables reproducciones, Datos and
''' eproducciones2 of statse.accdb, filled by the TableAdapters below.
''' </summary>
Public Class statseDataSet
    Inherits System.Data.DataSet

    Public ReadOnly reproducciones As New DataTable("reproducciones")
    Public ReadOnly Datos As New DataTable("Datos")
    Public ReadOnly eproducciones2 As New DataTable("eproducciones2")

    Public Sub New()
        Tables.Add(reproducciones)
        Tables.Add(Datos)
        Tables.Add(eproducciones2)
    End Sub
End Class

Namespace statseDataSetTableAdapters

    ''' <summary>
    ''' Fills a table of the data set from the table of the same name in statse.accdb, next to the
    ''' program, with the columns the adapter names (added to the table when it lacks them).
    ''' </summary>
    Public Class statseTableAdapter
        Public ClearBeforeFill As Boolean = True
        Private ReadOnly Tabla As String
        Private ReadOnly Columnas As String()

        Protected Sub New(ByVal tabla As String, ByVal ParamArray columnas As String())
            Me.Tabla = tabla
            Me.Columnas = columnas
        End Sub

        ''' <summary>
        ''' Returns the number of rows read.
        ''' </summary>
        Public Function Fill(ByVal dataTable As DataTable) As Integer
            If ClearBeforeFill Then dataTable.Clear()
            For Each columna As String In Columnas
                If Not dataTable.Columns.Contains(columna) Then dataTable.Columns.Add(columna)
            Next
            Dim conexion As New ADODB.Connection
            conexion.ConnectionString = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & System.IO.Path.Combine(My.Application.Info.DirectoryPath, "statse.accdb") & ";" & "Persist Security Info=False"
            conexion.Open()
            Dim rs As New ADODB.Recordset
            rs.Open("Select * from " & Tabla, conexion, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly)
            Dim filas As Integer = 0
            Do Until rs.EOF
                Dim fila As DataRow = dataTable.NewRow()
                For Each columna As String In Columnas
                    fila(columna) = rs.Fields(columna).Value
                Next
                dataTable.Rows.Add(fila)
                filas += 1
                rs.MoveNext()
            Loop
            rs.Close()
            conexion.Close()
            Return filas
        End Function
    End Class

    Public Class reproduccionesTableAdapter
        Inherits statseTableAdapter
        Public Sub New()
            MyBase.New("reproducciones", "ID", "Fecha", "Hora", "Total Menciones")
        End Sub
    End Class

    Public Class DatosTableAdapter
        Inherits statseTableAdapter
        Public Sub New()
            MyBase.New("Datos", "ID", "Nombre")
        End Sub
    End Class

    Public Class eproducciones2TableAdapter
        Inherits statseTableAdapter
        Public Sub New()
            MyBase.New("eproducciones2", "ID", "Fecha2", "Hora2", "Total Menciones2")
        End Sub
    End Class
End Namespace
