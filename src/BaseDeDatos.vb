' Keeps the music and radio tables of an Access database in step with the audio files found in
' folders on disk, and fills the on-screen folder lists that those updates walk. Cargar_DB opens
' ConexioN, which every query here runs through, so it has to run first. CargarCarpetasraiz or
' CargarCarpetasraizc fill CMsg.List1 with category names and CMsg.List2 with folder paths. The
' Actualizar_Musica routines then delete Musica rows whose file is gone and add a row for each new
' file, deriving two text columns from the file name and a duration through BASS. actualizaradio
' does the same for radio folders, rebuilding the Radio table and one table per category, while
' progress and per-file values pass through shared variables such as link, duracion, maximo and
' progresoM.
Imports ADODB
Imports Un4seen.Bass
Imports Un4seen.Bass.Misc
Imports Un4seen.Bass.AddOn.Enc
Imports Un4seen.Bass.AddOn.EncOpus
Imports Un4seen.Bass.AddOn.Mix
Imports System.Xml.Serialization
Imports ADODB.CursorTypeEnum
Imports ADODB.LockTypeEnum
Imports System.Management
Imports System.Drawing.Bitmap
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
''' <summary>
''' The connections, the scratch recordset and the strings declared below are shared by every
''' routine in the module, so one routine's work stays visible to the next.
''' </summary>
Module BaseDeDatos
    ''' <summary>
    ''' Win32 drive-type query that takes a root such as "C:\". Its integer result is compared with
    ''' System.IO.DriveType values, whose Fixed (3) and Network (4) match the Win32 codes for fixed
    ''' and remote drives.
    ''' </summary>
    Public Declare Function GetDriveType Lib "kernel32" Alias "GetDriveTypeA" (ByVal nDrive As String) As Integer
    ''' <summary>
    ''' Scratch recordset that Cargar_DB replaces with a fresh, closed instance each time the
    ''' database is loaded.
    ''' </summary>
    Public Rs As New ADODB.Recordset
    ''' <summary>
    ''' Main library connection, opened by Cargar_DB on PathAccesFile and used by every query in
    ''' this module.
    ''' </summary>
    Public ConexioN As New ADODB.Connection
    ''' <summary>
    ''' cambioString holds the current path with its apostrophes doubled by Cambiar_String, ready to
    ''' sit inside a quoted SQL literal.
    ''' </summary>
    Private cambioString, aCambiar As String
    Private tools As New Tools
    ''' <summary>
    ''' Connection to multistream.accdb in the application folder, opened by Cargar_Comandos.
    ''' </summary>
    Public ConexionComandos As New ADODB.Connection
    ''' <summary>
    ''' Connection to statse.accdb, opened by conectarstate and closed by Desconectarstate.
    ''' </summary>
    Public stateconexions As New ADODB.Connection
    Public DirCarpetas As String
    ''' <summary>
    ''' Full path of the main database file, read by Cargar_DB; it must be set before that call.
    ''' </summary>
    Public PathAccesFile As String
    Private i As Integer
    Public Nstacion As Integer
    Public hotpeace As String
    ''' <summary>
    ''' Written to the In and Out columns of new Musica rows by Actualizar_Musica2;
    ''' Actualizar_Musica4 writes outro only.
    ''' </summary>
    Private intro, outro As Double
    ''' <summary>
    ''' Because of On Error Resume Next, a missing file or provider leaves ConexionComandos closed
    ''' without any error reaching the caller.
    ''' </summary>
    Public Sub Cargar_Comandos()
        On Error Resume Next
        ConexionComandos.ConnectionString = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & My.Application.Info.DirectoryPath & "\" & "multistream.accdb;"
        ConexionComandos.Open()
    End Sub

    Public Sub updateConnectionString(pPath)

    End Sub

    ''' <summary>
    ''' Cargar_DB has no error handler, so a wrong path or a failed open raises to the caller. The
    ''' command database is opened before the main one.
    ''' </summary>
    Public Sub Cargar_DB()
        ' Nstacion is reset to 0 each time the database is loaded.
        Nstacion = 0
        If CStr(Nstacion) = "0" Then
        End If
        Cargar_Comandos()
        ConexioN.ConnectionString = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" + PathAccesFile + ";" + "Jet OLEDB:Database Password=DB_PASSWORD_PLACEHOLDER;"
        Rs = New Recordset
        ConexioN.Open()
        ' DirCarpetas becomes the executable's folder, the same folder that Cargar_Comandos and
        ' conectarstate read their databases from.
        DirCarpetas = My.Application.Info.DirectoryPath()
    End Sub

    ''' <summary>
    ''' Errors are suppressed, so a missing statse.accdb leaves stateconexions closed and silent.
    ''' </summary>
    Public Sub conectarstate()
        On Error Resume Next
        stateconexions.ConnectionString = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & My.Application.Info.DirectoryPath & "\" & "statse.accdb;" & "Persist Security Info=False"
        stateconexions.Open()
    End Sub
    ''' <summary>
    ''' Errors are suppressed, so closing a connection that never opened does not raise.
    ''' </summary>
    Public Sub Desconectarstate()
        On Error Resume Next
        stateconexions.Close()
    End Sub

    ''' <summary>
    ''' Builds a string from the character codes of a sample of das's characters. Inside the loop g
    ''' also jumps by Len(das)/7, rounded when stored in the Integer, and Next adds 1 more. For a
    ''' 14-character input the step is 3 and characters 1, 4, 7, 10 and 13 are used. For a
    ''' 10-character input the jump rounds to 1, so every second character is used. An empty input
    ''' gives no codes.
    ''' </summary>
    Public Function cdartistname(ByVal das)
        Dim g As Integer, eb, str, st
        st = ""
        For g = 1 To Len(das)
            st = st & Format(Asc(Mid(das, g, 1)), "")
            g = g + Len(das) / 7
        Next
        Return st
    End Function
    ''' <summary>
    ''' Returns the year, a two-digit month and an unpadded day run together as text. Months under
    ''' 10 get a leading zero but days under 10 do not, so with a four-digit year the result is 7 or
    ''' 8 characters long.
    ''' </summary>
    Public Function Fuerzag()
        Dim uno As String
        Dim dos As String
        Dim d As Date
        Fuerzag = My.Computer.Clock.LocalTime.Year
        Dim mes As Integer = My.Computer.Clock.LocalTime.Month
        Select Case mes
            Case Is < 10
                Fuerzag = Fuerzag & "0" & mes
            Case Else
                Fuerzag = Fuerzag & mes
        End Select
        Fuerzag = Fuerzag & My.Computer.Clock.LocalTime.Day
    End Function
    ''' <summary>
    ''' Sums the file counts of all folders in CMsg.List2 into maximo, the progress total for the
    ''' scanning passes. It moves CMsg.File2, whose Path is left on the last folder.
    ''' </summary>
    Private Sub TodasLasRolas()
        maximo = 0
        For tres As Int16 = 0 To CMsg.List2.Items.Count - 1
            CMsg.File2.Path = VB6.GetItemString(CMsg.List2, tres)
            maximo = maximo + CMsg.File2.Items.Count
        Next
    End Sub
    ''' <summary>
    ''' Runs in two passes. The first deletes every Musica row whose Path no longer exists on disk;
    ''' the second adds a row for each file in the CMsg.List2 folders that has no row yet. Errors
    ''' are suppressed throughout, and DoEvents keeps the window responsive during the long loops.
    ''' </summary>
    Public Sub Actualizar_Musica()
        Dim Recmusica As New ADODB.Recordset
        Dim recmusica2 As New ADODB.Recordset
        Dim retmusica3 As New ADODB.Recordset
        Dim Rec = New Recordset
        Dim ele = New Recordset
        On Error Resume Next
        CMsg.PantallaMSG("Se ha comenzado el análisis de la base de datos.", "", "Actualización")
        ' Recmusica walks the rows while the deletes go through recmusica2, a separate recordset
        ' on the same connection.
        Recmusica.Open("SELECT * FROM Musica", ConexioN, adOpenDynamic, adLockOptimistic)
        If Not Recmusica.EOF Then
            Recmusica.MoveFirst()
        End If
        ' A second recordset is walked once only to count the rows, giving i as the total for the
        ' progress display.
        retmusica3.Open("SELECT * FROM Musica", ConexioN, adOpenDynamic, adLockOptimistic)
        Dim i As Integer = 0
        While Not retmusica3.EOF
            i = i + 1
            retmusica3.MoveNext()
        End While
        Dim t As Integer = 0
        While Not Recmusica.EOF
            t = t + 1
            ' Apostrophes in the path are doubled, so "C:\O'Brien.mp3" is matched in the query as
            ' 'C:\O''Brien.mp3'.
            cambioString = Cambiar_String(Recmusica.Fields("Path").Value)
            CMsg.PantallaProceso("Analizando base de datos existente", Cambiar_String(Recmusica.Fields("Path").Value), "Actualizando base de datos", i, t)
            ' A row whose file still exists is left alone; only rows for missing files are
            ' deleted.
            If My.Computer.FileSystem.FileExists(Recmusica.Fields("Path").Value) Then
            Else
                cambioString = Cambiar_String(Recmusica.Fields("Path").Value)
                ' A DELETE returns no rows, so recmusica2 stays closed and can be opened again for
                ' the next missing file.
                recmusica2.Open("Delete * from Musica where path='" & cambioString & "'", ConexioN, adOpenStatic, adLockOptimistic)
            End If
            Recmusica.MoveNext()
            System.Windows.Forms.Application.DoEvents()
        End While
        Recmusica.Close()
        CMsg.PantallaMSG("Se finalizó la comprobación de los archivos existes en base de datos.", "", "Actualización")
        Dim Recmusicaexist = New Recordset
        Dim recmusica2exis = New Recordset
        ' CMsg.List1 and CMsg.List2 are refilled before counting, so the scan sees the current
        ' folders; the two lists are read in step by index.
        CargarCarpetasraiz()
        Dim synumerocan As Short
        ' maximo is counted only after the lists are refilled, so that it matches the folders the
        ' loop below visits.
        TodasLasRolas()
        For nombre As Short = 0 To CMsg.List2.Items.Count - 1
            synumerocan = nombre
            CMsg.File2.Path = VB6.GetItemString(CMsg.List2, synumerocan)
            For num As Short = 0 To CMsg.File2.Items.Count - 1
                ' progresoM is only ever incremented here, so the progress position continues from
                ' whatever value it already held.
                progresoM = progresoM + 1
                CMsg.PantallaProceso("Buscando nuevos archivos", CMsg.File2.Path & "\" & CMsg.File2.Items(num), "Actualizando base de datos", maximo, progresoM)
                cambioString = Cambiar_String(CMsg.File2.Path & "\" & CMsg.File2.Items(num))
                System.Windows.Forms.Application.DoEvents()
                ' An exact-path lookup decides whether the file is already in the table. When a
                ' row exists the recordset is just closed and the file is skipped.
                Recmusicaexist.Open("Select * from Musica where path='" & cambioString & "'", ConexioN, adOpenDynamic, adLockOptimistic)
                If Not Recmusicaexist.EOF Then
                    Recmusicaexist.Close()
                Else
                    Form4.Label8.Text = cambioString
                    Recmusicaexist.Close()
                    ' The recordset is reopened on the whole table only to get an updatable
                    ' recordset for AddNew.
                    Recmusicaexist.Open("Select * from Musica", ConexioN, adOpenDynamic, adLockOptimistic)
                    Dim album As String
                    Dim artista As String
                    Dim radio As String
                    Dim str13 As Short
                    Dim str1 As String
                    Dim str2 As String
                    Dim str3() As String
                    Dim str4 As String
                    Dim a As Object
                    Dim str5 As String
                    Dim stra As String, ea As String

                    artista = ""
                    str1 = ""
                    stra = "."
                    a = CMsg.File2.Items(num)
                    ' Strips the extension. With at most one dot the part before it is kept. With
                    ' more dots, all parts but the last are joined with the dots dropped, so
                    ' "a.b.mp3" gives "ab", and a name without dots is kept whole.
                    str3 = Split(a, stra)
                    If (UBound(str3) <= 1) Then
                        str1 = str3(0)
                    End If
                    If (UBound(str3) > 1) Then
                        Dim cii As Short
                        Dim cf As Short = (UBound(str3) - 1)
                        For cii = 0 To cf
                            str1 = (str1 & str3(cii))
                        Next
                    End If
                    ' The base name is split on " - ". The first piece goes to column 3 and the
                    ' rest, joined again with " - ", to column 4, so "Song - Band - Live" gives
                    ' "Song" and "Band - Live".
                    stra = " - "
                    str3 = Split(str1, stra)
                    If (UBound(str3) >= 1) Then
                        str4 = str3(0)
                        Dim cii As Short
                        Dim clast As Short = (UBound(str3))
                        For cii = 1 To clast
                            If (artista = "") Then
                                artista = str3(cii)
                            Else
                                artista = (artista & " - " & str3(cii))
                            End If
                        Next
                    Else
                        ' Without " - ", a bare "-" is tried the same way, so "Song-Band" gives
                        ' "Song" and "Band".
                        stra = "-"
                        str3 = Split(str1, stra)
                        If (UBound(str3) >= 1) Then
                            str4 = str3(0)
                            Dim cii As Short
                            Dim clast As Short = (UBound(str3))
                            For cii = 1 To clast
                                If (artista = "") Then
                                    artista = str3(cii)
                                Else
                                    artista = (artista & "-" & str3(cii))
                                End If
                            Next
                        Else
                            ' With no dash at all, both columns get the whole base name.
                            artista = str1
                            str4 = str1
                        End If
                    End If
                    ' Obtener_Duracion reads the shared link and writes duracion, so link must be
                    ' set just before the call.
                    link = CMsg.File2.Path & "\" & CMsg.File2.Items(num)
                    Obtener_Duracion()
                    ea = duracion
                    ' The category for column 1 comes from CMsg.List1 at the same index as the
                    ' folder taken from CMsg.List2.
                    radio = VB6.GetItemString(CMsg.List1, synumerocan)
                    Form4.Label8.Text = link
                    ' Columns 1 to 5 are filled by position: category, full path, the two name
                    ' parts and the duration. Intro is marked "No" and Out is left empty.
                    Recmusicaexist.AddNew()
                    Recmusicaexist.Fields.Item(3).Value = str4
                    Recmusicaexist.Fields.Item(4).Value = artista
                    Recmusicaexist.Fields.Item(5).Value = ea
                    Recmusicaexist.Fields.Item(2).Value = (CMsg.File2.Path & "\" & CMsg.File2.Items(num))
                    Recmusicaexist.Fields.Item(1).Value = radio
                    Recmusicaexist.Fields("Intro").Value = "No"
                    Recmusicaexist.Fields("Out").Value = ""
                    System.Windows.Forms.Application.DoEvents()
                    Recmusicaexist.Update()
                    Recmusicaexist.Close()
                    System.Windows.Forms.Application.DoEvents()
                End If
            Next
        Next
        CMsg.PantallaMSG("Se ha actualizado la base de datos de la música correctamente.", "", "Actualización")
        System.Windows.Forms.Application.DoEvents()
        ' After the update, the song count and Form1's first folders are reloaded.
        tools.contabilizar_canciones()
        Form1.CargarPrimerascarpetas()
    End Sub

    ''' <summary>
    ''' Runs the same prune-then-add passes as Actualizar_Musica but does not refill CMsg.List1 and
    ''' CMsg.List2, so those lists must already be loaded. It shows no start message and sets the
    ''' label to "Ya está" for files that already have a row.
    ''' </summary>
    Public Sub Actualizar_Musica4()
        On Error Resume Next
        Dim Recmusica As New ADODB.Recordset
        Dim recmusica2 As New ADODB.Recordset
        Dim retmusica3 As New ADODB.Recordset
        Dim Rec = New Recordset
        Dim ele = New Recordset
        Recmusica.Open("SELECT * FROM Musica", ConexioN, adOpenDynamic, adLockOptimistic)
        If Not Recmusica.EOF Then
            Recmusica.MoveFirst()
        End If
        retmusica3.Open("SELECT * FROM Musica", ConexioN, adOpenDynamic, adLockOptimistic)
        Dim i As Integer = 0
        While Not retmusica3.EOF
            i = i + 1
            retmusica3.MoveNext()
        End While
        Dim t As Integer = 0
        While Not Recmusica.EOF
            t = t + 1
            cambioString = Cambiar_String(Recmusica.Fields("Path").Value)
            CMsg.PantallaProceso("Analizando base de datos existente", Cambiar_String(Recmusica.Fields("Path").Value), "Actualizando base de datos", i, t)
            If My.Computer.FileSystem.FileExists(Recmusica.Fields("Path").Value) Then
            Else
                cambioString = Cambiar_String(Recmusica.Fields("Path").Value)
                recmusica2.Open("Delete * from Musica where path='" & cambioString & "'", ConexioN, adOpenStatic, adLockOptimistic)
            End If
            Recmusica.MoveNext()
            System.Windows.Forms.Application.DoEvents()
        End While
        Recmusica.Close()
        CMsg.PantallaMSG("Se finalizó la comprobacion sastifactoriamente", "", "Auctualización")
        Dim Recmusicaexist = New Recordset
        Dim recmusica2exis = New Recordset
        Dim synumerocan As Short
        ' maximo is taken from whatever folders the lists hold at this moment.
        TodasLasRolas()
        For nombre As Short = 0 To CMsg.List2.Items.Count - 1
            synumerocan = nombre
            CMsg.File2.Path = VB6.GetItemString(CMsg.List2, synumerocan)
            For num As Short = 0 To CMsg.File2.Items.Count - 1
                progresoM = progresoM + 1
                CMsg.PantallaProceso("Buscando nuevos archivos", CMsg.File2.Path & "\" & CMsg.File2.Items(num), "Actualizando base de datos", maximo, progresoM)
                cambioString = Cambiar_String(CMsg.File2.Path & "\" & CMsg.File2.Items(num))
                Recmusicaexist.Open("Select * from Musica where path='" & cambioString & "'", ConexioN, adOpenDynamic, adLockOptimistic)
                If Not Recmusicaexist.EOF Then
                    Recmusicaexist.Close()
                    Form4.Label8.Text = "Ya está"
                Else
                    Form4.Label8.Text = cambioString
                    Recmusicaexist.Close()
                    Recmusicaexist.Open("Select * from Musica", ConexioN, adOpenDynamic, adLockOptimistic)
                    Dim dfr As String
                    Dim item As String
                    Dim album As String
                    Dim artista As String
                    Dim radio As String
                    Dim str13 As Short
                    Dim str1 As String
                    Dim str2 As String
                    Dim str3() As String
                    Dim str4 As String
                    Dim a As Object
                    Dim str5 As String
                    Dim stra As String, ea As String

                    artista = ""
                    str1 = ""
                    stra = "."
                    a = CMsg.File2.Items(num)
                    str3 = Split(a, stra)
                    If (UBound(str3) <= 1) Then
                        str1 = str3(0)
                    End If
                    If (UBound(str3) > 1) Then
                        Dim cii As Short
                        Dim cf As Short = (UBound(str3) - 1)
                        For cii = 0 To cf
                            str1 = (str1 & str3(cii))
                        Next
                    End If
                    stra = " - "
                    str3 = Split(str1, stra)
                    If (UBound(str3) >= 1) Then
                        str4 = str3(0)
                        Dim cii As Short
                        Dim clast As Short = (UBound(str3))
                        For cii = 1 To clast
                            If (artista = "") Then
                                artista = str3(cii)
                            Else
                                artista = (artista & " - " & str3(cii))
                            End If
                        Next
                    Else
                        stra = "-"
                        str3 = Split(str1, stra)
                        If (UBound(str3) >= 1) Then
                            str4 = str3(0)
                            Dim cii As Short
                            Dim clast As Short = (UBound(str3))
                            For cii = 1 To clast
                                If (artista = "") Then
                                    artista = str3(cii)
                                Else
                                    artista = (artista & "-" & str3(cii))
                                End If
                            Next
                        Else
                            artista = str1
                            str4 = str1
                        End If
                    End If
                    link = CMsg.File2.Path & "\" & CMsg.File2.Items(num)
                    Obtener_Duracion()
                    ea = duracion
                    radio = VB6.GetItemString(CMsg.List1, synumerocan)
                    Form4.Label8.Text = link
                    ' InOutro is called with the new path before the row is written.
                    InOutro(link)
                    Recmusicaexist.AddNew()
                    Recmusicaexist.Fields.Item(3).Value = str4
                    Recmusicaexist.Fields.Item(4).Value = artista
                    Recmusicaexist.Fields.Item(5).Value = ea
                    Recmusicaexist.Fields.Item(2).Value = (CMsg.File2.Path & "\" & CMsg.File2.Items(num))
                    Recmusicaexist.Fields.Item(1).Value = radio
                    Recmusicaexist.Fields.Item(1).Value = radio
                    ' This variant writes "In" instead of "Intro", fills it with "No", and stores
                    ' outro in Out.
                    Recmusicaexist.Fields("In").Value = "No"
                    Recmusicaexist.Fields("Out").Value = outro
                    Recmusicaexist.Update()
                    Recmusicaexist.Close()
                    System.Windows.Forms.Application.DoEvents()
                End If
            Next
        Next
        CMsg.PantallaMSG("Se ha actualizado la base de datos correctamente.", "", "Auctualización")
        System.Windows.Forms.Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Runs the same passes as Actualizar_Musica, refilling the folder lists first. No error
    ''' handler is set, so a failing query or file operation raises to the caller instead of being
    ''' skipped.
    ''' </summary>
    Public Sub Actualizar_Musica2()
        Dim Recmusica As New ADODB.Recordset
        Dim recmusica2 As New ADODB.Recordset
        Dim retmusica3 As New ADODB.Recordset
        Dim Rec = New Recordset
        Dim ele = New Recordset
        CargarCarpetasraiz()
        Recmusica.Open("SELECT * FROM Musica", ConexioN, adOpenDynamic, adLockOptimistic)
        If Not Recmusica.EOF Then
            Recmusica.MoveFirst()
        End If
        retmusica3.Open("SELECT * FROM Musica", ConexioN, adOpenDynamic, adLockOptimistic)
        Dim i As Integer = 0
        While Not retmusica3.EOF
            i = i + 1
            retmusica3.MoveNext()
        End While
        Dim t As Integer = 0
        While Not Recmusica.EOF
            t = t + 1
            cambioString = Cambiar_String(Recmusica.Fields("Path").Value)
            CMsg.PantallaProceso("Analizando base de datos existente", Cambiar_String(Recmusica.Fields("Path").Value), "Actualizando base de datos", i, t)
            ' Only rows whose file is missing reach the DELETE.
            If Not My.Computer.FileSystem.FileExists(Recmusica.Fields("Path").Value) Then
                cambioString = Cambiar_String(Recmusica.Fields("Path").Value)
                recmusica2.Open("Delete * from Musica where path='" & cambioString & "'", ConexioN, adOpenStatic, adLockOptimistic)
            End If

            Recmusica.MoveNext()
            System.Windows.Forms.Application.DoEvents()
        End While

        Recmusica.Close()
        CMsg.PantallaMSG("Se han analizado los archivos existentes en la base de datos", "", "Actualización")
        Dim Recmusicaexist = New Recordset
        Dim recmusica2exis = New Recordset
        Dim synumerocan As Short
        TodasLasRolas()
        For nombre As Short = 0 To CMsg.List2.Items.Count - 1
            synumerocan = nombre
            CMsg.File2.Path = VB6.GetItemString(CMsg.List2, synumerocan)
            For num As Short = 0 To CMsg.File2.Items.Count - 1
                progresoM = progresoM + 1
                CMsg.PantallaProceso("Buscando nuevos archivos", CMsg.File2.Path & "\" & CMsg.File2.Items(num), "Actualizando base de datos", maximo, progresoM)
                cambioString = Cambiar_String(CMsg.File2.Path & "\" & CMsg.File2.Items(num))
                Recmusicaexist.Open("Select * from Musica where path='" & cambioString & "'", ConexioN, adOpenDynamic, adLockOptimistic)
                If Not Recmusicaexist.EOF Then
                    Recmusicaexist.Close()
                Else
                    Form4.Label8.Text = cambioString
                    Recmusicaexist.Close()
                    Recmusicaexist.Open("Select * from Musica", ConexioN, adOpenDynamic, adLockOptimistic)
                    Dim dfr As String
                    Dim item As String
                    Dim album As String
                    Dim artista As String
                    Dim radio As String
                    Dim str13 As Short
                    Dim str1 As String
                    Dim str2 As String
                    Dim str3() As String
                    Dim str4 As String
                    Dim a As Object
                    Dim str5 As String
                    Dim stra As String, ea As String
                    artista = ""
                    str1 = ""
                    stra = "."
                    a = CMsg.File2.Items(num)
                    str3 = Split(a, stra)
                    If (UBound(str3) <= 1) Then
                        str1 = str3(0)
                    End If
                    If (UBound(str3) > 1) Then
                        Dim cii As Short
                        Dim cf As Short = (UBound(str3) - 1)
                        For cii = 0 To cf
                            str1 = (str1 & str3(cii))
                        Next
                    End If
                    stra = " - "
                    str3 = Split(str1, stra)
                    If (UBound(str3) >= 1) Then
                        str4 = str3(0)
                        Dim cii As Short
                        Dim clast As Short = (UBound(str3))
                        For cii = 1 To clast
                            If (artista = "") Then
                                artista = str3(cii)
                            Else
                                artista = (artista & " - " & str3(cii))
                            End If
                        Next
                    Else
                        stra = "-"
                        str3 = Split(str1, stra)
                        If (UBound(str3) >= 1) Then
                            str4 = str3(0)
                            Dim cii As Short
                            Dim clast As Short = (UBound(str3))
                            For cii = 1 To clast
                                If (artista = "") Then
                                    artista = str3(cii)
                                Else
                                    artista = (artista & "-" & str3(cii))
                                End If
                            Next
                        Else
                            artista = str1
                            str4 = str1
                        End If
                    End If
                    link = CMsg.File2.Path & "\" & CMsg.File2.Items(num)
                    Obtener_Duracion()
                    ea = duracion
                    radio = VB6.GetItemString(CMsg.List1, synumerocan)
                    Form4.Label8.Text = link
                    InOutro(link)
                    Recmusicaexist.AddNew()
                    Recmusicaexist.Fields.Item(3).Value = str4
                    Recmusicaexist.Fields.Item(4).Value = artista
                    Recmusicaexist.Fields.Item(5).Value = ea
                    Recmusicaexist.Fields.Item(2).Value = (CMsg.File2.Path & "\" & CMsg.File2.Items(num))
                    Recmusicaexist.Fields.Item(1).Value = radio
                    Recmusicaexist.Fields.Item(1).Value = radio
                    ' Unlike the other two variants, both In and Out come from the module fields
                    ' intro and outro.
                    Recmusicaexist.Fields("In").Value = intro
                    Recmusicaexist.Fields("Out").Value = outro
                    Recmusicaexist.Update()
                    Recmusicaexist.Close()
                    System.Windows.Forms.Application.DoEvents()
                End If
                System.Windows.Forms.Application.DoEvents()
            Next
        Next
        CMsg.PantallaMSG("Se ha actualizado la base de datos correctamente.", "", "Actualización")
        System.Windows.Forms.Application.DoEvents()
    End Sub
    ''' <summary>
    ''' Rebuilds the radio tables from the subfolders of the path in Form2.TextBox13. The Radio
    ''' table is emptied and refilled, while each category table loses only its rows marked Agregado
    ''' = 'Automático', so rows added another way survive. inicio chooses the progress display:
    ''' Form4.progreso2 when true, otherwise the CMsg process screen.
    ''' </summary>
    Public Sub actualizaradio(ByVal inicio As Boolean)
        On Error Resume Next
        CMsg.List3.Items.Clear()
        Dim Recmusica As New ADODB.Recordset
        Dim recmusica2 As New ADODB.Recordset
        Dim synumerocan As Short
        Dim rutas As String
        Dim os As Short
        Dim gh As String
        ' The trailing backslash makes Dir list the contents of the radio root rather than match
        ' the folder itself.
        gh = Form2.TextBox13.Text & "\"
        Dim titulo As String = Dir(gh, FileAttribute.Directory)
        Do Until titulo = Nothing
            ' Only folders become categories. Dir also returns files, whose attributes are not only
            ' Archive on every system (Normal on Linux), so the Directory bit is what is tested.
            If (GetAttr(gh & titulo) And FileAttribute.Directory) = FileAttribute.Directory Then
                CMsg.List3.Items.Add(titulo)
            End If
            titulo = Dir()
            System.Windows.Forms.Application.DoEvents()
        Loop
        CMsg.PantallaMSG("Se ha comenzado a analizar  las carpetas de radio.", "", "Actualización")
        Dim Rec = New Recordset
        Dim ele = New Recordset
        ' Radio is emptied completely, then Rec is reopened on it for AddNew; the DELETE leaves
        ' Rec closed, which is what allows the second Open.
        Rec.Open("DELETE * from Radio", ConexioN, adOpenDynamic, adLockOptimistic)
        Rec.Open("Select * from Radio", ConexioN, adOpenDynamic, adLockOptimistic)
        ' maximo counts files only in category folders that exist.
        maximo = 0
        For tres As Short = 0 To CMsg.List3.Items.Count - 1
            If My.Computer.FileSystem.DirectoryExists(Form2.TextBox13.Text & "\" & VB6.GetItemString(CMsg.List3, tres)) Then
                CMsg.File2.Path = Form2.TextBox13.Text & "\" & VB6.GetItemString(CMsg.List3, tres)
                maximo = maximo + CMsg.File2.Items.Count
            End If
        Next
        Datacenter()
        ' When Bool() does not return True, the scanned folder names are replaced by a fixed list
        ' of six categories, and the progress total counted above is kept.
        If CStr(Bool()) = "True" Then
        Else
            CMsg.List3.Items.Clear()
            CMsg.List3.Items.Add("Ambientes")
            CMsg.List3.Items.Add("Publicidad")
            CMsg.List3.Items.Add("Cortinas")
            CMsg.List3.Items.Add("FX")
            CMsg.List3.Items.Add("Sellos")
            CMsg.List3.Items.Add("Otros")
        End If

        CMsg.MSPRogreso.Maximum = maximo
        progresoM = 0
        For nombre As Short = 0 To CMsg.List3.Items.Count - 1
            synumerocan = nombre
            ' State 1 means open. ele is closed first because Open fails on a recordset that is
            ' already open.
            If ele.State = 1 Then
                ele.Close()
            End If
            ' The table name is the category after eliminarstpacios; the table is created when
            ' Tablaexiste reports it missing, and the brackets let the name serve as a table
            ' identifier.
            Dim carprad As String = eliminarstpacios(VB6.GetItemString(CMsg.List3, synumerocan))
            If Not Tablaexiste(carprad) Then
                CTableRadio(carprad)
            End If
            ele.Open("DELETE * from [" & carprad & "] where Agregado='Automático'", ConexioN, adOpenDynamic, adLockOptimistic)
            ele.Open("Select * from [" & carprad & "]", ConexioN, adOpenDynamic, adLockOptimistic)
            ' A category whose folder is missing still has its automatic rows deleted, but nothing
            ' is added to it.
            If My.Computer.FileSystem.DirectoryExists(Form2.TextBox13.Text & "\" & VB6.GetItemString(CMsg.List3, synumerocan)) Then
                CMsg.File2.Path = Form2.TextBox13.Text & "\" & VB6.GetItemString(CMsg.List3, synumerocan)
                For num As Short = 0 To CMsg.File2.Items.Count - 1
                    progresoM = progresoM + 1
                    CMsg.MSPRogreso.Value = progresoM
                    If inicio Then
                        Form4.progreso2.Maximum = maximo
                        Form4.progreso2.Value = progresoM
                    Else
                        CMsg.PantallaProceso("Buscando nuevos archivos", CMsg.File2.Path & "\" & CMsg.File2.Items(num), "Actualizando carpetas de radio", maximo, progresoM)
                    End If
                    Dim artista As String
                    Dim radio As String
                    Dim str13 As Short
                    Dim str1 As String
                    Dim str2 As String
                    Dim str3() As String
                    Dim str4 As String
                    Dim a As Object
                    Dim str5 As String
                    Dim stra As String, ea As String
                    artista = ""
                    str1 = ""
                    ' The name is parsed the same way as in Actualizar_Musica: extension removed,
                    ' then split on " - " or "-".
                    stra = "."
                    a = CMsg.File2.Items(num)
                    str3 = Split(a, stra)
                    If (UBound(str3) <= 1) Then
                        str1 = str3(0)
                    End If
                    If (UBound(str3) > 1) Then
                        Dim cii As Short
                        Dim cf As Short = (UBound(str3) - 1)
                        For cii = 0 To cf
                            str1 = (str1 & str3(cii))
                        Next
                    End If
                    stra = " - "
                    str3 = Split(str1, stra)
                    If (UBound(str3) >= 1) Then
                        str4 = str3(0)
                        Dim cii As Short
                        Dim clast As Short = (UBound(str3))
                        For cii = 1 To clast
                            If (artista = "") Then
                                artista = str3(cii)
                            Else
                                artista = (artista & " - " & str3(cii))
                            End If
                        Next
                    Else
                        stra = "-"
                        str3 = Split(str1, stra)
                        If (UBound(str3) >= 1) Then
                            str4 = str3(0)
                            Dim cii As Short
                            Dim clast As Short = (UBound(str3))
                            For cii = 1 To clast
                                If (artista = "") Then
                                    artista = str3(cii)
                                Else
                                    artista = (artista & "-" & str3(cii))
                                End If
                            Next
                        Else
                            artista = str1
                            str4 = str1
                        End If
                    End If

                    link = CMsg.File2.Path & "\" & CMsg.File2.Items(num)
                    Obtener_Duracion()
                    ea = duracion
                    radio = VB6.GetItemString(CMsg.List1, synumerocan)
                    Rec.AddNew()
                    Rec.Fields.Item(3).Value = str4
                    Rec.Fields.Item(4).Value = artista
                    Rec.Fields.Item(5).Value = ea
                    Rec.Fields.Item(2).Value = (CMsg.File2.Path & "\" & CMsg.File2.Items(num))
                    ' In Radio, column 1 holds the category's table name, not the CMsg.List1 entry
                    ' computed into radio above.
                    Rec.Fields.Item(1).Value = carprad
                    Rec.Fields("Intro").Value = "No"
                    Rec.Update()
                    ele.AddNew()
                    ele.Fields.Item(3).Value = str4
                    ele.Fields.Item(4).Value = artista
                    ele.Fields.Item(5).Value = ea
                    ele.Fields.Item(2).Value = (CMsg.File2.Path & "\" & CMsg.File2.Items(num))
                    ele.Fields.Item(1).Value = carprad
                    ' Tipo keeps the category exactly as listed, while column 1 holds the name
                    ' after eliminarstpacios.
                    ele.Fields("Tipo").Value = VB6.GetItemString(CMsg.List3, synumerocan)
                    ' Marking the row Automático is what lets the next run delete it again.
                    ele.Fields("Agregado").Value = "Automático"
                    ele.Fields("Intro").Value = "No"
                    ele.Update()
                    System.Windows.Forms.Application.DoEvents()
                Next
            End If
        Next
        Rec.Close()
        ele.Close()
        ' Form1 is shown only after both recordsets are closed.
        Form1.Show()
        CMsg.PantallaMSG("Se han actualizado  las carpetas de radio correctamente.", "", "Actualización")
        System.Windows.Forms.Application.DoEvents()
    End Sub
    ''' <summary>
    ''' Refills CMsg.ListDiscos, List1 and List2. When CheckBox21 on Form2 is checked, each fixed or
    ''' network drive from A: to Z: is listed, and each one with a musica folder adds the category
    ''' "Musica" with that path. Each row of OrigenMusica then adds its folder under its last path
    ''' segment. List1 and List2 are appended together, so index n of one matches index n of the
    ''' other.
    ''' </summary>
    Public Sub CargarCarpetasraiz()
        On Error Resume Next
        Dim canti As Short
        Dim gh As String
        Dim li As Object
        Dim ros As Short
        Dim libre As String
        Dim os As Short
        Dim str14 As String
        Dim str10() As String = {" No Instalado", " No Instalado", " Extraible", " Fijo", " Remoto", " CDROM", " RAMDISK"}
        CMsg.ListDiscos.Items.Clear()
        CMsg.List1.Items.Clear()
        CMsg.List2.Items.Clear()
        If (Form2.CheckBox21.Checked = True) Then
            For os = 0 To 25
                ' 65 is the code of "A", so os from 0 to 25 gives the roots "A:\" through "Z:\".
                gh = Chr((os + 65)) & ":\"
                li = GetDriveType(gh)
                If (li = System.IO.DriveType.Fixed) Then
                    CMsg.ListDiscos.Items.Add(gh)
                End If
                If (li = System.IO.DriveType.Network) Then
                    CMsg.ListDiscos.Items.Add(gh)
                End If
            Next
        End If
        Dim str3, dr As String
        Dim ros7, ros1D As Int16
        With New Recordset
            ' 325Carpetas2 is emptied on every reload of the folder lists.
            .Open("Delete * from 325Carpetas2", ConexioN, adOpenDynamic, adLockOptimistic)
            For ros7 = 0 To CMsg.ListDiscos.Items.Count - 1
                ' Every kept drive that has a "musica\" folder contributes it under the category
                ' "Musica".
                str3 = VB6.GetItemString(CMsg.ListDiscos, ros7) & "musica\"
                ' A drive counts as having the folder when Dir returns any name for it.
                If Dir(str3, FileAttribute.Directory) <> "" Then
                    CMsg.List1.Items.Add("Musica")
                    CMsg.List2.Items.Add(str3)
                    tools.Enlistar_Dirs(str3, str3, 0)
                End If
            Next
            Dim fuck = New Recordset
            fuck.Open("Select * from OrigenMusica", ConexioN, adOpenDynamic, adLockReadOnly)
            While Not fuck.EOF
                ' The stored origin gets a trailing backslash for List2.
                Dim add As String = fuck.Fields("Origen").Value & "\"
                ' The category is the last segment after splitting on both slash kinds, so
                ' "D:\Audio\Rock" gives "Rock", while an origin stored with a trailing slash gives
                ' an empty last segment.
                Dim st = fuck.Fields("Origen").Value.ToString.Split("\"c, "/"c)
                CMsg.List1.Items.Add(st(UBound(st)))
                CMsg.List2.Items.Add(add)
                tools.Seve_forder(st(UBound(st)), "", 0, 0, 0)
                tools.Enlistar_Dirs(add, st(UBound(st)), 0)
                fuck.MoveNext()
            End While
        End With
    End Sub
    ''' <summary>
    ''' Lists each subfolder of every musica folder and of every OrigenMusica folder as its own
    ''' category in List1. Buscar_SubCarpetas then adds all deeper folders under that same category
    ''' name.
    ''' </summary>
    Public Sub CargarCarpetasraizc()
        On Error Resume Next
        Dim canti As Short
        Dim gh As String
        Dim li As Object
        Dim ros As Short
        Dim libre As String
        Dim os As Short
        Dim str14 As String
        Dim str10() As String = {" No Instalado", " No Instalado", " Extraible", " Fijo", " Remoto", " CDROM", " RAMDISK"}
        CMsg.ListDiscos.Items.Clear()
        CMsg.List1.Items.Clear()
        CMsg.List2.Items.Clear()
        If (Form2.CheckBox21.Checked = True) Then
            For os = 0 To 25
                gh = Chr((os + 65)) & ":\"
                li = GetDriveType(gh)
                If (li = System.IO.DriveType.Fixed) Then
                    CMsg.ListDiscos.Items.Add(gh)
                End If
                If (li = System.IO.DriveType.Network) Then
                    CMsg.ListDiscos.Items.Add(gh)
                End If
            Next
        End If
        Dim gh2 As String
        Dim str2 As String
        Dim rutas As String
        Dim str3 As String
        Dim i As Short
        For i = 0 To CMsg.ListDiscos.Items.Count - 1
            gh2 = VB6.GetItemString(CMsg.ListDiscos, i) & "musica\"
            If Dir(gh2, FileAttribute.Directory) <> "" Then
                str2 = VB6.GetItemString(CMsg.ListDiscos, i) & "musica\"
                rutas = Dir(str2, FileAttribute.Directory)
                Do Until rutas = Nothing
                    ' An entry is taken as a folder when its attributes are anything other than
                    ' exactly Archive. Dir's "." and ".." also pass this test and are removed at
                    ' the end.
                    If GetAttr(str2 & rutas) <> FileAttribute.Archive Then
                        CMsg.List1.Items.Add(rutas)
                    End If
                    rutas = Dir()
                    System.Windows.Forms.Application.DoEvents()
                Loop
                str3 = VB6.GetItemString(CMsg.ListDiscos, i) & "musica\"
                Dim ele As String = Dir(str3, FileAttribute.Directory)
                Do Until ele = Nothing
                    If GetAttr(str3 & ele) <> FileAttribute.Archive Then
                        CMsg.List2.Items.Add(str3 & ele)
                        ' The category passed down is read from List1 at the position of the path
                        ' just added to List2.
                        Buscar_SubCarpetas(str3 & ele, CMsg.List1.Items(CMsg.List2.Items.Count - 1).ToString)
                    End If
                    ele = Dir()
                    System.Windows.Forms.Application.DoEvents()
                Loop
            End If
        Next
        Dim fuck = New Recordset
        fuck.Open("Select * from OrigenMusica", ConexioN, adOpenDynamic, adLockReadOnly)
        While Not fuck.EOF
            Dim ca As String = fuck.Fields("Origen").Value & "\"
            Dim di As New System.IO.DirectoryInfo(ca)
            ' Only the subfolders of each origin are listed, not the origin folder itself.
            Dim directoriosn As System.IO.DirectoryInfo() = di.GetDirectories
            For Each ab As System.IO.DirectoryInfo In directoriosn
                CMsg.List2.Items.Add(ab.FullName)
                CMsg.List1.Items.Add(ab.Name)
                Buscar_SubCarpetas(ab.FullName, ab.Name)
            Next
            fuck.MoveNext()
        End While
        Dim ros5 As Short
        ' Entries named "." or ".." are removed from both lists at the same index.
        For ros5 = 0 To CMsg.List1.Items.Count - 1
            If VB6.GetItemString(CMsg.List1, ros5) = "." Then
                CMsg.List1.Items.RemoveAt(ros5)
                CMsg.List2.Items.RemoveAt(ros5)
                System.Windows.Forms.Application.DoEvents()
            End If
            If VB6.GetItemString(CMsg.List1, ros5) = ".." Then
                CMsg.List1.Items.RemoveAt(ros5)
                CMsg.List2.Items.RemoveAt(ros5)
                System.Windows.Forms.Application.DoEvents()
            End If
        Next
    End Sub
    ''' <summary>
    ''' Walks the tree depth first: each folder below direccion is appended to List2 with the label
    ''' capeta in List1, and its own subfolders follow before the next sibling. GetDirectories
    ''' throws for a folder that cannot be read, which ends this call.
    ''' </summary>
    Private Sub Buscar_SubCarpetas(ByVal direccion As String, ByVal capeta As String)
        Dim di As New System.IO.DirectoryInfo(direccion)
        Dim directoriosn As System.IO.DirectoryInfo() = di.GetDirectories
        For Each ab As System.IO.DirectoryInfo In directoriosn
            CMsg.List2.Items.Add(ab.FullName)
            CMsg.List1.Items.Add(capeta)
            Buscar_SubCarpetas(ab.FullName, capeta)
        Next
    End Sub
    Private Sub InOutro(ByVal link As String)

    End Sub
    ''' <summary>
    ''' Doubles every apostrophe so the text can sit inside a single-quoted SQL literal, so
    ''' "O'Brien" becomes "O''Brien"; text without one is returned unchanged.
    ''' </summary>
    Public Function Cambiar_String(ByVal paCambiar As String)
        If InStr(paCambiar, "'") = 0 Then
            Return (paCambiar)
        End If
        Return Replace(paCambiar, "'", "''")
    End Function
    ''' <summary>
    ''' Turns the file named by link into a duration string in duracion. A failed stream (handle 0)
    ''' gives "--:--". Otherwise the length is read in bytes, converted to seconds and formatted as
    ''' hh:mm:ss from one hour up.
    ''' </summary>
    Private Sub Obtener_Duracion()
        ' The stream held in Seller(sXF) is released first, and Seller(1) is then used for the
        ' temporary stream.
        Bass.BASS_StreamFree(Seller(sXF))
        Seller(1) = Bass.BASS_StreamCreateFile(link, 0, 0, BASSFlag.BASS_DEFAULT)
        If Seller(1) = 0 Then
            duracion = "--:--"
        Else
            Dim secs As Short
            Dim len1 As Integer
            len1 = Bass.BASS_ChannelGetLength(Seller(1), BASSMode.BASS_POS_BYTES) ' the length in bytes
            ' The seconds value is stored in a Short, so it is rounded to whole seconds and must
            ' not exceed 32767.
            secs = Bass.BASS_ChannelBytes2Seconds(Seller(1), len1) ' the length in seconds
            Dim Hour As Single
            Dim seconds As Single
            Dim minutes As Single
            Dim strTotal As String
            Hour = secs / 60 / 60
            ' For 3725 s: Hour = 1.0347, minutes = 125 \ 60 = 2 and seconds = 3725 Mod 60 = 5,
            ' which gives "01:02:05".
            seconds = secs Mod 60
            minutes = (secs Mod 3600) \ 60
            If secs >= 3600 Then
                strTotal = VB6.Format(Int(Hour), "00") & ":" & VB6.Format(Int(minutes), "00") & ":" & VB6.Format(Int(seconds), "00")
            Else
                ' Under an hour the text is five spaces followed by mm:ss. For 245 s: Hour =
                ' 0.068, minutes = 4 and seconds = 5, which gives "     04:05".
                strTotal = "     " & VB6.Format(Int(minutes), "00") & ":" & VB6.Format(Int(seconds), "00")
            End If
            duracion = strTotal
            ' The stream is freed right after measuring; only the failure branch skips this, since
            ' no stream was created there.
            Bass.BASS_StreamFree(Seller(1))
            System.Windows.Forms.Application.DoEvents()
        End If
    End Sub
End Module
