''' <summary>
''' State of the satellite relay (set by Form1.ActivarSat) and two helpers of the program.
''' </summary>
Public Module Funcionepro
    Public ChanSAT As Integer
    Public SatURL As String
    Public SatNombre As String
    Public SathoraI As String
    Public SathoraFin As String
    Public SatActive As Boolean

    ''' <summary>
    ''' One part of a "dd/MM/yyyy" date: 1 the day, 2 the month, 3 the year.
    ''' </summary>
    Public Function Dividirfecha(ByVal fecha As String, ByVal parte As Integer) As Integer
        Return CInt(Split(fecha, "/")(parte - 1))
    End Function

    ''' <summary>
    ''' True when the query runs on the main database, so every field it names exists (the callers
    ''' use it to know whether a table has the Intro column).
    ''' </summary>
    Public Function exitcampo(ByVal sql As String) As Boolean
        Dim vConexion As New DataBase()
        Try
            vConexion.Query(sql)
            Return True
        Catch ex As Exception
            Return False
        Finally
            vConexion.Close()
        End Try
    End Function
End Module
