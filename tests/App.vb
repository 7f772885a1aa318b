' Starts the program once for all the tests, as its own start joins it: the databases are made
' from src/Data in a temporary folder, the config file names the main one, and Form4 (the
' splash) loads everything and shows Form1. The forms live on one UI thread with its own
' message loop, so the program's timers run while a test waits.
Friend Module App
    Public Dir As String
    Public Main As Midelia.Form1
    Private hilo As Threading.Thread
    Private ReadOnly listo As New Threading.ManualResetEvent(False)
    Private fallo As Exception

    Public ReadOnly Property Bin As String
        Get
            Return AppDomain.CurrentDomain.BaseDirectory
        End Get
    End Property

    ' The program's main database file.
    Public ReadOnly Property Base As String
        Get
            Return Path.Combine(Dir, "MideliaRadioDataBase.accdb")
        End Get
    End Property

    Public Sub Start()
        If hilo IsNot Nothing Then
            listo.WaitOne()
            If fallo IsNot Nothing Then Throw New Exception("El programa no arrancó", fallo)
            Return
        End If
        Dir = Path.Combine(Path.GetTempPath(), "midelia-" & Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(Dir)
        Dim datos = Path.GetFullPath(Path.Combine(Bin, "..", "..", "src", "Data"))
        Crear(Path.Combine(datos, "MideliaRadioDataBase.sql"), Path.Combine(Dir, "MideliaRadioDataBase.accdb"))
        ' A library folder with two songs, as a scan leaves it, for the start to list.
        Dim a = Wav(Path.Combine(Dir, "Musica", "Inicio", "Uno - Primera.wav"), 3)
        Dim b = Wav(Path.Combine(Dir, "Musica", "Inicio", "Dos - Segunda.wav"), 3)
        Ejecutar(Base, "INSERT INTO Musica (Carpeta, Path, Artista, Cancion, Duracion) VALUES ('Inicio', @p0, 'Uno', 'Primera', '00:03'), ('Inicio', @p1, 'Dos', 'Segunda', '00:03'); INSERT INTO ""325Carpetas2"" (Carpeta, Direccion, Archivos) VALUES ('Inicio', '', 2);", a, b)
        Crear(Path.Combine(datos, "statse.sql"), Path.Combine(Bin, "statse.accdb"))
        Crear(Path.Combine(datos, "multistream.sql"), Path.Combine(Bin, "multistream.accdb"))
        IO.File.WriteAllText(Path.Combine(Bin, "Midelia.ini"), "AccesFile=" & Path.Combine(Dir, "MideliaRadioDataBase.accdb") & vbLf)
        hilo = New Threading.Thread(AddressOf Bucle)
        hilo.SetApartmentState(Threading.ApartmentState.STA)
        hilo.IsBackground = True
        hilo.Start()
        listo.WaitOne()
        If fallo IsNot Nothing Then Throw New Exception("El programa no arrancó", fallo)
    End Sub

    Private Sub Bucle()
        Try
            Dim splash As New Midelia.Form4
            splash.Show()
            Main = Midelia.My.MyProject.Forms.Form1
            ' The automatic mode waits the longest idle time, so that it starts only in its own tests.
            Midelia.My.MyProject.Forms.Form2.Text3.Value = Midelia.My.MyProject.Forms.Form2.Text3.Maximum
        Catch ex As Exception
            fallo = ex
        End Try
        listo.Set()
        If fallo Is Nothing Then Application.Run()
    End Sub

    ' Makes a database file from one of the program's scripts, as the build does.
    Public Sub Crear(script As String, db As String)
        If IO.File.Exists(db) Then IO.File.Delete(db)
        Dim p = Process.Start(New ProcessStartInfo("sqlite3", """" & db & """") With {.RedirectStandardInput = True, .UseShellExecute = False})
        p.StandardInput.Write(IO.File.ReadAllText(script))
        p.StandardInput.Close()
        p.WaitForExit()
    End Sub

    ' Runs SQL (one or more statements) on a database file; the values go as the parameters @p0, @p1, ...
    Public Sub Ejecutar(db As String, sql As String, ParamArray valores() As Object)
        Using cn As New Mono.Data.Sqlite.SqliteConnection("Data Source=" & db), cmd = Orden(cn, sql, valores)
            cn.Open()
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    Private Function Orden(cn As Mono.Data.Sqlite.SqliteConnection, sql As String, valores() As Object) As Mono.Data.Sqlite.SqliteCommand
        Dim cmd As New Mono.Data.Sqlite.SqliteCommand(sql, cn)
        For i = 0 To valores.Length - 1
            cmd.Parameters.AddWithValue("@p" & i, valores(i))
        Next
        Return cmd
    End Function

    Public Sub Ui(accion As Action)
        Main.Invoke(accion)
    End Sub

    Public Function Ui(Of T)(f As Func(Of T)) As T
        Return CType(Main.Invoke(f), T)
    End Function

    ' Lets the program's timers run for the given seconds, or until the condition holds.
    Public Function Esperar(segundos As Double, Optional hasta As Func(Of Boolean) = Nothing) As Boolean
        Dim fin = DateTime.Now.AddSeconds(segundos)
        Do While DateTime.Now < fin
            If hasta IsNot Nothing AndAlso Ui(hasta) Then Return True
            Threading.Thread.Sleep(50)
        Loop
        Return hasta Is Nothing OrElse Ui(hasta)
    End Function

    ' Raises a control's event as a user's action does (OnClick, OnMouseDown, ...).
    Public Sub Evento(c As Control, metodo As String, Optional e As EventArgs = Nothing)
        Ui(Sub() GetType(Control).GetMethod(metodo, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {If(e, EventArgs.Empty)}))
    End Sub

    ' Reads or calls a private member of an object of the program.
    Public Function Campo(o As Object, nombre As String) As Object
        Dim f = o.GetType().GetField(nombre, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Static Or Reflection.BindingFlags.IgnoreCase)
        Return Ui(Function() f.GetValue(o))
    End Function

    Public Function Llamar(o As Object, nombre As String, ParamArray args() As Object) As Object
        Return Ui(Function() o.GetType().InvokeMember(nombre, Reflection.BindingFlags.InvokeMethod Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance Or Reflection.BindingFlags.IgnoreCase, Nothing, o, args))
    End Function

    ' Writes a silent 16-bit stereo 44.1 kHz WAV file of the given length.
    Public Function Wav(archivo As String, segundos As Double) As String
        IO.Directory.CreateDirectory(Path.GetDirectoryName(archivo))
        Dim datos = CInt(segundos * 44100) * 4
        Using w As New BinaryWriter(IO.File.Create(archivo))
            w.Write("RIFF".ToCharArray()) : w.Write(36 + datos) : w.Write("WAVEfmt ".ToCharArray())
            w.Write(16) : w.Write(CShort(1)) : w.Write(CShort(2)) : w.Write(44100) : w.Write(44100 * 4)
            w.Write(CShort(4)) : w.Write(CShort(16)) : w.Write("data".ToCharArray()) : w.Write(datos)
            w.Write(New Byte(datos - 1) {})
        End Using
        Return archivo
    End Function

    ' Runs a query on the main database file, read-only, and gives the first column of each row;
    ' the values go as the parameters @p0, @p1, ...
    Public Function Filas(sql As String, ParamArray valores() As Object) As List(Of String)
        Return Ui(Function()
                      Dim l As New List(Of String)
                      Using cn As New Mono.Data.Sqlite.SqliteConnection("Data Source=" & Base & ";Read Only=True"), cmd = Orden(cn, sql, valores)
                          cn.Open()
                          Using r = cmd.ExecuteReader()
                              Do While r.Read()
                                  l.Add(CStr(r.GetValue(0)))
                              Loop
                          End Using
                      End Using
                      Return l
                  End Function)
    End Function
End Module

' The program runs once for all the tests, so they run one after another.
<CollectionDefinition("Programa", DisableParallelization:=True)>
Public Class Programa
End Class
