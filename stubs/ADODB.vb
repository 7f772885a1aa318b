' Stand-in for ADODB (Microsoft ActiveX Data Objects, the OLE DB interop the program reaches Access
' with). Here the database files named by "Data Source=" are SQLite files, reached through Mono's
' Mono.Data.Sqlite. Only the members the program calls. The few Access-only SQL forms it writes
' (DELETE * FROM, [name], names that start with a digit, Counter, TOP n) are adapted before SQLite
' runs them; text compares without case through the COLLATE NOCASE columns of src/Data/*.sql.
Namespace ADODB

    ' CursorTypeEnum and LockTypeEnum are classes of constants, not Enums: BaseDeDatos.vb imports
    ' both types, and an imported Enum brings the shared System.Enum.Format into that file ahead of
    ' Strings.Format (its Format(Asc(...), "") call would not compile).
    Public NotInheritable Class CursorTypeEnum
        Public Const adOpenForwardOnly As Integer = 0
        Public Const adOpenDynamic As Integer = 2
        Public Const adOpenStatic As Integer = 3
        Private Sub New()
        End Sub
    End Class

    Public NotInheritable Class LockTypeEnum
        Public Const adLockReadOnly As Integer = 1
        Public Const adLockOptimistic As Integer = 3
        Private Sub New()
        End Sub
    End Class

    Public Class Connection
        Private _conexion As Mono.Data.Sqlite.SqliteConnection

        Public Property ConnectionString As String = ""

        ''' <summary>0 closed, 1 open, as ADO's adStateClosed / adStateOpen.</summary>
        Public ReadOnly Property State As Integer
            Get
                Return If(_conexion Is Nothing, 0, 1)
            End Get
        End Property

        ''' <summary>
        ''' Opens the file named by "Data Source=" (backslashes taken as '/'); Provider, password and
        ''' the other parts are ignored. A missing file raises, as the Access provider does.
        ''' </summary>
        Public Sub Open()
            If _conexion IsNot Nothing Then Throw Fallo(3705, "La conexión ya está abierta.")
            Dim archivo As String = ""
            For Each parte In ConnectionString.Split(";"c)
                Dim i = parte.IndexOf("="c)
                If i > 0 AndAlso String.Equals(parte.Substring(0, i).Trim(), "Data Source", StringComparison.OrdinalIgnoreCase) Then
                    archivo = parte.Substring(i + 1).Trim().Replace("\"c, "/"c)
                End If
            Next
            If archivo = "" OrElse Not File.Exists(archivo) Then Throw Fallo(3024, "No se encuentra el archivo '" & archivo & "'.")
            Dim cn As New Mono.Data.Sqlite.SqliteConnection("Data Source=" & archivo)
            cn.Open()
            _conexion = cn
        End Sub

        Public Sub Close()
            If _conexion Is Nothing Then Throw Fallo(3704, "La conexión está cerrada.")
            _conexion.Close()
            _conexion = Nothing
        End Sub

        Friend ReadOnly Property Sqlite As Mono.Data.Sqlite.SqliteConnection
            Get
                If _conexion Is Nothing Then Throw Fallo(3704, "La conexión está cerrada.")
                Return _conexion
            End Get
        End Property

        ''' <summary>An ADO error: a COMException whose code carries the ADO number, as the interop raises.</summary>
        Friend Shared Function Fallo(numero As Integer, texto As String) As Exception
            Return New System.Runtime.InteropServices.COMException(texto, &H800A0000 Or numero)
        End Function

        Friend Shared Function Cita(nombre As String) As String
            Return """" & nombre.Replace("""", """""") & """"
        End Function

        ''' <summary>Rewrites the Access-only forms the program writes into SQLite's.</summary>
        Friend Shared Function Traducir(sql As String) As String
            Dim sb As New System.Text.StringBuilder()
            Dim i = 0
            While i < sql.Length
                Dim c = sql(i)
                Dim j = i + 1
                If c = "'"c OrElse c = """"c Then
                    ' A literal or a quoted name goes as it is ('' and "" stay inside it).
                    While j < sql.Length AndAlso Not (sql(j) = c AndAlso (j + 1 = sql.Length OrElse sql(j + 1) <> c))
                        j += If(sql(j) = c, 2, 1)
                    End While
                    j = Math.Min(j + 1, sql.Length)
                    sb.Append(sql, i, j - i)
                ElseIf c = "["c Then
                    ' [name], with ]] for a ] inside it, becomes "name".
                    Dim nombre As New System.Text.StringBuilder()
                    While j < sql.Length AndAlso Not (sql(j) = "]"c AndAlso (j + 1 = sql.Length OrElse sql(j + 1) <> "]"c))
                        nombre.Append(sql(j))
                        j += If(sql(j) = "]"c, 2, 1)
                    End While
                    sb.Append(Cita(nombre.ToString()))
                    j += 1
                ElseIf Char.IsLetterOrDigit(c) OrElse c = "_"c Then
                    ' A bare name that starts with a digit (325Carpetas2) must be quoted for SQLite.
                    While j < sql.Length AndAlso (Char.IsLetterOrDigit(sql(j)) OrElse sql(j) = "_"c)
                        j += 1
                    End While
                    Dim palabra = sql.Substring(i, j - i)
                    sb.Append(If(Char.IsDigit(c) AndAlso palabra.Any(AddressOf Char.IsLetter), Cita(palabra), palabra))
                Else
                    sb.Append(c)
                End If
                i = j
            End While
            Dim r = sb.ToString()
            Const Ic = System.Text.RegularExpressions.RegexOptions.IgnoreCase Or System.Text.RegularExpressions.RegexOptions.Singleline
            r = System.Text.RegularExpressions.Regex.Replace(r, "^\s*delete\s+\*\s+from\b", "DELETE FROM", Ic)
            r = System.Text.RegularExpressions.Regex.Replace(r, "^\s*select\s+top\s+(\d+)\s+(.*)$", "SELECT $2 LIMIT $1", Ic)
            If System.Text.RegularExpressions.Regex.IsMatch(r, "^\s*create\s+table\b", Ic) Then
                r = System.Text.RegularExpressions.Regex.Replace(r, "\bcounter\b", "INTEGER PRIMARY KEY AUTOINCREMENT", Ic)
                r = System.Text.RegularExpressions.Regex.Replace(r, "\bvarchar\s*\(\s*\d+\s*\)", "TEXT COLLATE NOCASE", Ic)
            End If
            Return r
        End Function
    End Class

    ''' <summary>
    ''' Every cursor type behaves as a static snapshot that scrolls both ways. The rows are read on
    ''' first need, so Open then AddNew never reads a large table. Each row keeps the SQLite rowid of
    ''' its table, hidden from Fields, which is where Update writes back.
    ''' </summary>
    Public Class Recordset
        Private _cn As Mono.Data.Sqlite.SqliteConnection
        Private _sql As String
        Private _tabla As String            ' the single table of the SELECT; Nothing when not updatable
        Private _columnas As List(Of String) ' Nothing while closed
        Private _filas As List(Of Object())  ' element 0 is the rowid; Nothing until first needed
        Private _pos As Integer
        Private _actual As Object()          ' a row outside _filas: the one being added, or added before reading
        Private _nueva As Boolean
        Private ReadOnly _cambiadas As New List(Of Integer)
        Private _fields As Fields

        Public ReadOnly Property State As Integer
            Get
                Return If(_columnas Is Nothing, 0, 1)
            End Get
        End Property

        ''' <summary>
        ''' A SELECT opens the recordset; any other statement (DELETE, UPDATE, INSERT, CREATE) runs and
        ''' leaves it closed. Cursor and lock types are accepted and ignored.
        ''' </summary>
        Public Sub Open(Source As Object, Optional ActiveConnection As Connection = Nothing, Optional CursorType As Integer = -1, Optional LockType As Integer = -1, Optional Options As Integer = -1)
            If State = 1 Then Throw Connection.Fallo(3705, "El objeto ya está abierto.")
            If ActiveConnection Is Nothing Then Throw Connection.Fallo(3709, "No hay conexión para esta operación.")
            Dim cn = ActiveConnection.Sqlite
            Dim sql = Connection.Traducir(CStr(Source))
            Const Ic = System.Text.RegularExpressions.RegexOptions.IgnoreCase Or System.Text.RegularExpressions.RegexOptions.Singleline
            If Not System.Text.RegularExpressions.Regex.IsMatch(sql, "^\s*select\b", Ic) Then
                Using cmd As New Mono.Data.Sqlite.SqliteCommand(sql, cn)
                    cmd.ExecuteNonQuery()
                End Using
                Return
            End If
            Dim tabla As String = Nothing
            Dim m = System.Text.RegularExpressions.Regex.Match(sql, "^\s*select\s+(.*?)\s+from\s+(""(?:[^""]|"""")+""|\w+)(.*)$", Ic)
            If m.Success AndAlso Not System.Text.RegularExpressions.Regex.IsMatch(m.Groups(3).Value, "^\s*,|\bjoin\b", Ic) Then
                tabla = m.Groups(2).Value
                sql = "SELECT rowid AS __rowid__, " & m.Groups(1).Value & " FROM " & tabla & m.Groups(3).Value
            Else
                sql = System.Text.RegularExpressions.Regex.Replace(sql, "^\s*select\s", "SELECT NULL AS __rowid__, ", Ic)
            End If
            Dim columnas As New List(Of String)
            Using cmd As New Mono.Data.Sqlite.SqliteCommand(sql, cn), r = cmd.ExecuteReader(CommandBehavior.SchemaOnly)
                For k = 1 To r.FieldCount - 1
                    columnas.Add(r.GetName(k))
                Next
            End Using
            _cn = cn
            _sql = sql
            _tabla = tabla
            _columnas = columnas
            _filas = Nothing
            _actual = Nothing
            _nueva = False
            _cambiadas.Clear()
        End Sub

        Public Sub Close()
            Abierto()
            _columnas = Nothing
            _filas = Nothing
            _actual = Nothing
            _nueva = False
            _cambiadas.Clear()
        End Sub

        Public ReadOnly Property Fields As Fields
            Get
                If _fields Is Nothing Then _fields = New Fields(Me)
                Return _fields
            End Get
        End Property

        ''' <summary>rs("name") gives the Field; rs!name = value sets its Value.</summary>
        Default Public Property Item(Index As Object) As Object
            Get
                Return Fields(Index)
            End Get
            Set(value As Object)
                Fields(Index).Value = value
            End Set
        End Property

        Public ReadOnly Property EOF As Boolean
            Get
                Abierto()
                If _actual IsNot Nothing Then Return False
                Cargar()
                Return _pos >= _filas.Count
            End Get
        End Property

        Public ReadOnly Property BOF As Boolean
            Get
                Abierto()
                If _actual IsNot Nothing Then Return False
                Cargar()
                Return _pos < 0 OrElse _filas.Count = 0
            End Get
        End Property

        Public Sub MoveFirst()
            Preparar()
            If _filas.Count = 0 Then Throw SinFila()
            _pos = 0
        End Sub

        Public Sub MoveLast()
            Preparar()
            If _filas.Count = 0 Then Throw SinFila()
            _pos = _filas.Count - 1
        End Sub

        Public Sub MoveNext()
            Preparar()
            If _pos >= _filas.Count Then Throw SinFila()
            _pos += 1
        End Sub

        Public Sub MovePrevious()
            Preparar()
            If _pos < 0 OrElse _filas.Count = 0 Then Throw SinFila()
            _pos -= 1
        End Sub

        ''' <summary>Moves relative to the current row; past either end it stops at EOF or BOF.</summary>
        Public Sub Move(NumRecords As Integer)
            Preparar()
            Dim fuera = _pos < 0 OrElse _pos >= _filas.Count
            If _filas.Count = 0 OrElse (NumRecords = 0 AndAlso fuera) OrElse (NumRecords > 0 AndAlso _pos >= _filas.Count) OrElse (NumRecords < 0 AndAlso _pos < 0) Then Throw SinFila()
            _pos = Math.Max(-1, Math.Min(_filas.Count, _pos + NumRecords))
        End Sub

        Public Sub AddNew()
            Abierto()
            If _nueva OrElse _cambiadas.Count > 0 Then Update()
            _actual = Enumerable.Repeat(Of Object)(DBNull.Value, _columnas.Count + 1).ToArray()
            _nueva = True
        End Sub

        ''' <summary>
        ''' Writes the pending row: an INSERT of the fields set after AddNew, or an UPDATE of the fields
        ''' changed, by rowid. Values go as parameters. With nothing pending it does nothing.
        ''' </summary>
        Public Sub Update()
            Abierto()
            If Not _nueva AndAlso _cambiadas.Count = 0 Then Return
            If _tabla Is Nothing Then Throw Connection.Fallo(3251, "El conjunto de registros no se puede actualizar.")
            Dim fila = Actual()
            Using cmd As New Mono.Data.Sqlite.SqliteCommand(_cn)
                Dim nombres As New List(Of String)
                For k = 0 To _cambiadas.Count - 1
                    nombres.Add(Connection.Cita(_columnas(_cambiadas(k))))
                    cmd.Parameters.AddWithValue("@p" & k, fila(_cambiadas(k) + 1))
                Next
                If _nueva Then
                    If nombres.Count = 0 Then
                        cmd.CommandText = "INSERT INTO " & _tabla & " DEFAULT VALUES"
                    Else
                        cmd.CommandText = "INSERT INTO " & _tabla & " (" & String.Join(", ", nombres) & ") VALUES (" & String.Join(", ", nombres.Select(Function(n, k) "@p" & k)) & ")"
                    End If
                    cmd.ExecuteNonQuery()
                    cmd.CommandText = "SELECT last_insert_rowid()"
                    fila(0) = cmd.ExecuteScalar()
                    _nueva = False
                    If _filas IsNot Nothing Then
                        _filas.Add(fila)
                        _pos = _filas.Count - 1
                        _actual = Nothing
                    End If
                Else
                    cmd.CommandText = "UPDATE " & _tabla & " SET " & String.Join(", ", nombres.Select(Function(n, k) n & " = @p" & k)) & " WHERE rowid = @rowid"
                    cmd.Parameters.AddWithValue("@rowid", fila(0))
                    cmd.ExecuteNonQuery()
                End If
            End Using
            _cambiadas.Clear()
        End Sub

        ''' <summary>Deletes the current row, by rowid.</summary>
        Public Sub Delete()
            If _tabla Is Nothing Then Throw Connection.Fallo(3251, "El conjunto de registros no se puede actualizar.")
            Using cmd As New Mono.Data.Sqlite.SqliteCommand("DELETE FROM " & _tabla & " WHERE rowid = @rowid", _cn)
                cmd.Parameters.AddWithValue("@rowid", Actual()(0))
                cmd.ExecuteNonQuery()
            End Using
        End Sub

        Friend Function Indice(Index As Object) As Integer
            Abierto()
            If TypeOf Index Is String Then
                Dim i = _columnas.FindIndex(Function(c) String.Equals(c, CStr(Index), StringComparison.OrdinalIgnoreCase))
                If i < 0 Then Throw Connection.Fallo(3265, "No se encuentra el elemento '" & CStr(Index) & "' en la colección.")
                Return i
            End If
            Dim n = CInt(Index)
            If n < 0 OrElse n >= _columnas.Count Then Throw Connection.Fallo(3265, "No se encuentra el elemento " & n & " en la colección.")
            Return n
        End Function

        ''' <summary>NULL comes back as DBNull; a whole number that fits comes back as Integer.</summary>
        Friend Function Leer(i As Integer) As Object
            Dim v = Actual()(i + 1)
            If v Is Nothing Then Return DBNull.Value
            If TypeOf v Is Long AndAlso CLng(v) >= Integer.MinValue AndAlso CLng(v) <= Integer.MaxValue Then Return CInt(v)
            Return v
        End Function

        Friend Sub Escribir(i As Integer, valor As Object)
            Actual()(i + 1) = If(valor, DBNull.Value)
            If Not _cambiadas.Contains(i) Then _cambiadas.Add(i)
        End Sub

        Private Function Actual() As Object()
            Abierto()
            If _actual IsNot Nothing Then Return _actual
            Cargar()
            If _pos < 0 OrElse _pos >= _filas.Count Then Throw SinFila()
            Return _filas(_pos)
        End Function

        Private Sub Abierto()
            If _columnas Is Nothing Then Throw Connection.Fallo(3704, "La operación no se permite si el objeto está cerrado.")
        End Sub

        ''' <summary>Before a move: a pending edit is saved, as ADO does, and the rows are read.</summary>
        Private Sub Preparar()
            Abierto()
            If _nueva OrElse _cambiadas.Count > 0 Then Update()
            _actual = Nothing
            Cargar()
        End Sub

        Private Sub Cargar()
            If _filas IsNot Nothing Then Return
            Dim filas As New List(Of Object())
            Using cmd As New Mono.Data.Sqlite.SqliteCommand(_sql, _cn), r = cmd.ExecuteReader()
                While r.Read()
                    Dim fila(_columnas.Count) As Object
                    r.GetValues(fila)
                    filas.Add(fila)
                End While
            End Using
            _filas = filas
            _pos = 0
        End Sub

        Private Shared Function SinFila() As Exception
            Return Connection.Fallo(3021, "BOF o EOF es True, o el registro actual se eliminó.")
        End Function
    End Class

    Public Class RecordsetClass
        Inherits Recordset
    End Class

    Public Class Fields
        Private ReadOnly _rs As Recordset

        Friend Sub New(rs As Recordset)
            _rs = rs
        End Sub

        ''' <summary>By name, without case, or by position (the hidden rowid not counted).</summary>
        Default Public ReadOnly Property Item(Index As Object) As Field
            Get
                Return New Field(_rs, _rs.Indice(Index))
            End Get
        End Property
    End Class

    Public Class Field
        Private ReadOnly _rs As Recordset
        Private ReadOnly _i As Integer

        Friend Sub New(rs As Recordset, i As Integer)
            _rs = rs
            _i = i
        End Sub

        Public Property Value As Object
            Get
                Return _rs.Leer(_i)
            End Get
            Set(value As Object)
                _rs.Escribir(_i, value)
            End Set
        End Property
    End Class

End Namespace
