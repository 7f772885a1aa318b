''' <summary>
''' A connection of its own on the database that IniConfig names. Query runs one statement; a
''' SELECT leaves its rows in Rs.
''' </summary>
Public Class DataBase
    Private ReadOnly Conexion As New ADODB.Connection
    Public Rs As ADODB.Recordset

    Public Sub New()
        Dim config As New IniConfig
        Conexion.ConnectionString = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" + config.GetAccesFilePath + ";" + "Jet OLEDB:Database Password=DB_PASSWORD_PLACEHOLDER;"
        Conexion.Open()
    End Sub

    ''' <summary>
    ''' Replaces the previous result. An action query leaves Rs closed.
    ''' </summary>
    Public Sub Query(ByVal sql As String)
        If Rs IsNot Nothing AndAlso Rs.State = 1 Then Rs.Close()
        Rs = New ADODB.Recordset
        Rs.Open(sql, Conexion, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
    End Sub

    Public Sub Close()
        If Rs IsNot Nothing AndAlso Rs.State = 1 Then Rs.Close()
        Conexion.Close()
    End Sub
End Class
