''' <summary>
''' The on-air activity log: ActivityLog.txt in the program folder, one dated line per aired item.
''' </summary>
Public Class ActivityLog

    ''' <summary>
    ''' Appends the date and time, the mode (Manual/Automático) and the path of the item.
    ''' </summary>
    Public Sub RegisteLog(ByVal archivo As String, ByVal modo As String)
        System.IO.File.AppendAllText(System.IO.Path.Combine(My.Application.Info.DirectoryPath, "ActivityLog.txt"), Format(Now, "dd/MM/yyyy HH:mm:ss") & vbTab & modo & vbTab & archivo & vbCrLf)
    End Sub
End Class
