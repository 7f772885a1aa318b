Imports ADODB

''' <summary>
''' Holds shared UI, audio and list state, plus helpers over the shared ADODB connection ConexioN.
''' The SQL helpers build queries by concatenating their arguments as raw text. The existence checks
''' report True only when a query opens without error. The remaining helpers turn the GMT date into
''' a number, strip characters, fill day names and map station numbers to colors.
''' </summary>
Module PurasVariables
    Public combohora(23) As ComboBox
    Public p As Process, PO As Boolean, PReproductor As New PPlayer, nuevamix As Integer, pp As Boolean, Arribas(1) As Short, link As String
    Public _broadCast As Un4seen.Bass.Misc.BroadCast, duracion As String, maximo As Short, progresoM As Short, VolMeter(1000) As Integer, LabelH(14) As Label, Monitor As Integer
    Public ModActual As String, PromedioT As Integer, TipoShoutCast As Boolean
    Public ds(6) As String, dAs(6) As String
    Public ChkSello(2) As CheckBox, BarraSello(2) As HScrollBar
    Public MoManAct As Boolean

    ''' <summary>
    ''' First treats Carpeta as an IN list with Intro='No'. If that open fails, it retries with
    ''' Carpeta= and no Intro filter, then jumps back to count. Rows are counted by walking the
    ''' recordset to EOF.
    ''' </summary>
    Function CountCanciones(ByVal Carpeta As String, ByVal tipo As String) As Integer
        Dim rs1 As New ADODB.Recordset
        On Error GoTo l1
        rs1.Open("Select * from " & tipo & " where " & "Carpeta In (" & Carpeta & ")" & " and Intro='No'", ConexioN, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
l0:
        Dim t As Integer = 0
        Do Until rs1.EOF
            t += 1
            rs1.MoveNext()
        Loop
        rs1.Close()
        Return t

l1:
        rs1.Open("Select * from " & tipo & " where " & "Carpeta=" & Carpeta & "", ConexioN, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        GoTo l0
    End Function

    ''' <summary>
    ''' For a GMT date of 2024, 3, 5, valor is 20240305. The result is True when valor is at or
    ''' below one bound or its double is at or above another; otherwise it stays False by default.
    ''' </summary>
    Function ppp() As Boolean
        Dim Fec(2) As String
        Dim valor As String
        Fec(0) = My.Computer.Clock.GmtTime.Year
        Fec(1) = My.Computer.Clock.GmtTime.Month
        Fec(2) = My.Computer.Clock.GmtTime.Day
        Dim I As Integer
        For I = 0 To 2
            ' Pads month and day to two digits so the number keeps a fixed yyyymmdd form; the year
            ' is never padded.
            If CInt(Fec(I)) < 10 Then Fec(I) = "0" & CInt(Fec(I))
        Next
        valor = Fec(0) + Fec(1) + Fec(2)
        Dim LL As Boolean
        LL = CDbl(valor) * 2 >= 40320640
        Dim Forsupus As Boolean = CDbl(valor) <= 20151002
        If LL Or Forsupus = True Then
            ppp = True
        End If
    End Function

    ''' <summary>
    ''' Removes every copy of hlu's text from hsfot, which josq sets, then appends myhsfot2 as
    ''' "True" or "False". Any error, such as hsfot still being Nothing, yields a single space.
    ''' </summary>
    Function Bool() As String
        On Error GoTo ll
        Bool = hsfot.ToString.Replace(hlu.ToString, "").ToString & myhsfot2
        Exit Function
ll:     Bool = " "
    End Function

    ''' <summary>
    ''' For example, "12-3 'a" becomes "123a".
    ''' </summary>
    Public Function eliminarstpacios(ByVal straing As String) As String
        eliminarstpacios = straing.Replace("-", "")
        eliminarstpacios = eliminarstpacios.Replace("'", "")
        eliminarstpacios = eliminarstpacios.Replace(" ", "")
    End Function

    ''' <summary>
    ''' Any error gives False, not only a missing table.
    ''' </summary>
    Public Function Tablaexiste(ByVal Name As String) As Boolean
        Dim Recs As New ADODB.Recordset
        On Error GoTo l
        Recs.Open("Select * from " & Name, ConexioN, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        Recs.Close()
        Return True
l:      Return False
    End Function

    ''' <summary>
    ''' Uses the same test for one column via select top 1.
    ''' </summary>
    Public Function TableColumnExists(ColumnName As String, TableName As String) As Boolean
        Dim Recs As New ADODB.Recordset
        On Error GoTo l
        Recs.Open("Select top 1 " & ColumnName & " from " & TableName, ConexioN, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        Recs.Close()
        Return True
l:      Return False
    End Function

    ''' <summary>
    ''' There is no handler, so an existing table raises the error to the caller.
    ''' </summary>
    Public Sub CTableRadio(ByVal name As String)
        Dim rs2 As New ADODB.Recordset
        rs2.Open("CREATE TABLE " & name & " ( ID Counter,Carpeta varchar(225),Path varchar(225),Artista varchar(225), Cancion varchar(225)," & "Duracion varchar(225),Tipo varchar(225),Agregado varchar(225),Outro varchar(225),Intro varchar(225))", ConexioN, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

    End Sub

    ''' <summary>
    ''' Errors are ignored, so each CREATE runs on its own even when one of the tables already
    ''' exists.
    ''' </summary>
    Public Sub Crear_tabla_lista()
        On Error Resume Next
        Dim rs As New ADODB.Recordset
        rs.Open("CREATE TABLE Nlistas ( ID Counter,lista varchar(225),artista varchar(225),cancion varchar(225), duracion varchar(225),path varchar(225),Tipo varchar(225))", ConexioN, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        Dim rs2 As New ADODB.Recordset
        rs2.Open("CREATE TABLE NlistasProgr ( ID Counter,Lista varchar(225),Fecha varchar(225),Hora varchar(225))", ConexioN, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

    End Sub

    Public Sub Crear_Tabla_Carpetas()
        Dim rs As New ADODB.Recordset
        rs.Open("CREATE TABLE 325Carpetas2 ( ID Counter,Carpeta varchar(225),Direccion varchar(225),Archivos integer, Carpetas integer,Nivel integer)", ConexioN, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
    End Sub

    ''' <summary>
    ''' Index 0 is Monday and 6 is Sunday.
    ''' </summary>
    Public Sub CargarDAtosInicio()
        ds(0) = "Lunes"
        ds(1) = "Martes"
        ds(2) = "Miércoles"
        ds(3) = "Jueves"
        ds(4) = "Viernes"
        ds(5) = "Sábado"
        ds(6) = "Domingo"
    End Sub

    ''' <summary>
    ''' Values outside 1 to 9 return the default, empty Color.
    ''' </summary>
    Function color_stacion(ByVal nstation As Int32) As Color
        Select Case nstation
            Case 1 : color_stacion = Color.Green
            Case 2 : color_stacion = Color.Red
            Case 3 : color_stacion = Color.Olive
            Case 4 : color_stacion = Color.Yellow
            Case 5 : color_stacion = Color.Orange
            Case 6 : color_stacion = Color.Silver
            Case 7 : color_stacion = Color.Violet
            Case 8 : color_stacion = Color.Magenta
            Case 9 : color_stacion = Color.Chocolate
        End Select
    End Function
End Module
