''' <summary>
''' The system log: SystemLog.txt in the program folder, one dated line per event.
''' </summary>
Public Class SystemLog

    ''' <summary>
    ''' Appends the text (the name of the ad break being aired) with the date and time.
    ''' </summary>
    Public Sub SysLog(ByVal texto As String)
        System.IO.File.AppendAllText(System.IO.Path.Combine(My.Application.Info.DirectoryPath, "SystemLog.txt"), Format(Now, "dd/MM/yyyy HH:mm:ss") & vbTab & texto & vbCrLf)
    End Sub
End Class
