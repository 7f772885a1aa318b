' Runs at startup: it makes sure the Access database file is known, connects, and loads settings.
' When the second entry of Form2's ComboBase is chosen, it rebuilds the Musica table from the
' music folders listed in CMsg, then hands control to Form1 and closes. The rebuild walks each
' folder through CMsg's File2 list and splits every file name into two text fields at " - " or
' "-". It asks BASS for each track's length and appends one row per file. Module-level values such
' as link, duracion, Seller, maximo and progresoM carry data between the scanning loops and
' Obtener_Duracion, so link must be set before each duration call.
Imports MideliaDataBase
Imports Un4seen.Bass
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

Friend Class Form4

    ''' <summary>
    ''' Receive the positions that InOutro gets back from DetectCuePoints through its by-reference
    ''' arguments.
    ''' </summary>
    Dim intro As Double
    Dim outro As Double
    Dim cod As String

    ''' <summary>
    ''' Sums the file counts of every List2 folder that exists by pointing File2 at each one in
    ''' turn, so maximo becomes the progress limit Cargar_Musica needs; missing folders add nothing.
    ''' </summary>
    Private Sub TodasLasRolas()
        maximo = 0
        For I As Short = 0 To My.Forms.CMsg.List2.Items.Count - 1
            If My.Computer.FileSystem.DirectoryExists(VB6.GetItemString(My.Forms.CMsg.List2, I)) Then
                My.Forms.CMsg.File2.Path = VB6.GetItemString(My.Forms.CMsg.List2, I)
                maximo = maximo + My.Forms.CMsg.File2.Items.Count
            End If
        Next
    End Sub
    Private Sub Obtener_Duracion()
        Dim SeguTotales As Int16
        ' Frees whatever stream Seller(1) still holds before the slot is reused, so each probe
        ' works on one freshly opened stream.
        Bass.BASS_StreamFree(Seller(1))
        Seller(1) = Bass.BASS_StreamCreateFile(link, 0, 0, BASSFlag.BASS_DEFAULT)
        Label8.Text = link
        ' A zero handle means BASS could not open the file, for example a non-audio file in the
        ' folder; the caller still writes its row, with "--:--" as the length.
        If Seller(1) = 0 Then
            duracion = "--:--"
            Exit Sub
        End If
        Dim lenbytes As Integer = Bass.BASS_ChannelGetLength(Seller(1), BASSMode.BASS_POS_BYTES)
        ' The length is read in bytes and converted to seconds, and the fractional result is
        ' rounded when assigned to the Int16.
        SeguTotales = Bass.BASS_ChannelBytes2Seconds(Seller(1), lenbytes)
        Dim HorasF, segundosC, minutosF As Single
        Dim horario As String
        ' For 3725 seconds: HorasF = 1.0347, minutosF = 125 \ 60 = 2 and segundosC = 5,
        ' giving "01:02:05". For 125 seconds the result is "02:05".
        HorasF = (SeguTotales / 60) / 60
        segundosC = SeguTotales Mod 60
        minutosF = (SeguTotales Mod 3600) \ 60
        If SeguTotales >= 3600 Then
            horario = VB6.Format(Int(HorasF), "00") & ":" & VB6.Format(Int(minutosF), "00") & ":" & VB6.Format(Int(segundosC), "00")
        Else
            horario = VB6.Format(Int(minutosF), "00") & ":" & VB6.Format(Int(segundosC), "00")
        End If
        duracion = horario

        ' The stream was opened only to be measured, so it is released as soon as the text is
        ' built.
        Bass.BASS_StreamFree(Seller(1))
        Application.DoEvents()
    End Sub
    Private Sub Cargar_Musica()
        Dim RsT As New ADODB.Recordset
        ' From here any runtime error, including one raised inside Obtener_Duracion, resumes at
        ' the next statement of this method, so a bad file skips a step instead of stopping the
        ' rebuild.
        On Error Resume Next
        Dim I, u, Isp, g As Short
        Dim nom, t1, tit1, ss1, dur, tipo As String
        RsT = New ADODB.Recordset
        ' Every row of Musica is removed before the rescan, so afterwards the table holds only
        ' what the folders contain now, with In and Out reset to "0".
        RsT.Open("DELETE * from Musica", BaseDeDatos.ConexioN, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        RsT.Open("Select * from Musica", BaseDeDatos.ConexioN, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        ' maximo must be counted before the progress maximum is set, or the Value assignments
        ' below could exceed it.
        TodasLasRolas()

        progreso.Maximum = maximo
        progresoM = 0
        For I = 0 To My.Forms.CMsg.List2.Items.Count - 1
            Isp = I
            ' List2 holds full folder paths, and List1 at the same index supplies the category
            ' below; this relies on both lists being filled in the same order, as CMusica does.
            My.Forms.CMsg.File2.Path = My.Forms.CMsg.List2.Items(Isp)
            For u = 0 To My.Forms.CMsg.File2.Items.Count - 1
                progresoM = progresoM + 1
                progreso.Value = progresoM
                t1 = ""
                nom = ""
                ss1 = "."
                Dim spp As Object = My.Forms.CMsg.File2.Items(u)
                ' "Artist - Song.mp3" splits into two pieces, so nom is "Artist - Song"; "a.b.mp3"
                ' gives three pieces and nom becomes "ab", because the parts before the extension
                ' are joined without their dots; a name with no dot is kept whole.
                Dim sp() As String = Split(spp, ss1)
                If UBound(sp) <= 1 Then nom = sp(0)
                If UBound(sp) > 1 Then
                    For g = 0 To UBound(sp) - 1
                        nom = nom & sp(g)
                    Next
                End If
                ss1 = " - "
                ' "Artist - Song - Live" gives tit1 "Artist" and t1 "Song - Live". The plain "-"
                ' split is used only when no " - " exists, so "x-y" gives "x" and "y", and a name
                ' with neither dash fills both fields with nom.
                Dim sp1() As String = Split(nom, ss1)
                If UBound(sp1) >= 1 Then
                    tit1 = sp1(0)
                    For g = 1 To UBound(sp1)
                        If t1 = "" Then
                            t1 = sp1(g)
                        Else
                            t1 = t1 & " - " & sp1(g)
                        End If
                    Next
                Else
                    ss1 = "-"
                    Dim spp1() As String = Split(nom, ss1)
                    If UBound(spp1) >= 1 Then
                        tit1 = spp1(0)
                        For g = 1 To UBound(spp1)
                            If t1 = "" Then
                                t1 = spp1(g)
                            Else
                                t1 = t1 & "-" & spp1(g)
                            End If
                        Next
                    Else
                        t1 = nom
                        tit1 = nom
                    End If
                End If
                ' link is the global that Obtener_Duracion reads, so it is set just before the
                ' call; it is also the path stored in the row.
                link = My.Forms.CMsg.File2.Path & "\" & My.Forms.CMsg.File2.Items(u)
                Obtener_Duracion()
                dur = duracion
                tipo = My.Forms.CMsg.List1.Items(Isp)
                RsT.AddNew()
                RsT.Fields(3).Value = tit1
                RsT.Fields(4).Value = t1
                RsT.Fields(5).Value = dur
                RsT.Fields(2).Value = link
                RsT.Fields(1).Value = tipo
                ' Volumen gets whatever PromedioT holds at this moment; nothing in this loop
                ' recomputes it per file.
                RsT.Fields("Volumen").Value = PromedioT
                RsT.Fields("In").Value = "0"
                RsT.Fields("Out").Value = "0"
                RsT.Update()
                Application.DoEvents()
            Next
        Next
        RsT.Close()
        Application.DoEvents()
    End Sub
    Private Sub InOutro(ByVal link As String)
        Bass.Utils.DetectCuePoints(link, 30, intro, outro, -30, -50, -1)
    End Sub
    Private Sub Cargar_Radio()
        Dim I, u, Isp, g As Short
        Dim nom, t1, tit1, ss1, dur, tipo As String
        My.Forms.CMsg.List3.Items.Clear()
        Dim d As String = My.Application.Info.DirectoryPath.ToString & "\Carpetas\"
        Dim di As String
        ' Dir with the Directory attribute lists files and folders alike; only entries whose
        ' attributes are exactly Archive are skipped, and each remaining name is later used as a
        ' table name.
        di = FileSystem.Dir(d, FileAttribute.Directory)
        Do Until di = Nothing
            If FileSystem.GetAttr(d & di) <> FileAttribute.Archive Then
                My.Forms.CMsg.List3.Items.Add(di)
            End If
            di = FileSystem.Dir()
            Application.DoEvents()
        Loop

        Dim RsT As New ADODB.Recordset
        Dim RsT1 As New ADODB.Recordset

        RsT = New ADODB.Recordset
        RsT1 = New ADODB.Recordset
        ' Radio is emptied completely, while each per-folder table below loses only rows marked
        ' 'Automático', so rows added any other way survive the rescan.
        RsT.Open("DELETE * from Radio", BaseDeDatos.ConexioN, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        RsT.Open("Select * from Radio", BaseDeDatos.ConexioN, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        ' Counts files the same way TodasLasRolas does, but over the Carpetas subfolders, to give
        ' progreso2 its limit.
        maximo = 0
        For i = 0 To My.Forms.CMsg.List3.Items.Count - 1
            If My.Computer.FileSystem.DirectoryExists(DirCarpetas & "\carpetas\" & My.Forms.CMsg.List3.Items(i)) Then
                My.Forms.CMsg.File2.Path = DirCarpetas & "\carpetas\" & My.Forms.CMsg.List3.Items(i)
                maximo = maximo + My.Forms.CMsg.File2.Items.Count
            End If
        Next
        progreso2.Maximum = maximo
        progresoM = 0
        For I = 0 To My.Forms.CMsg.List3.Items.Count - 1
            Isp = I
            ' State 1 is adStateOpen; the previous folder's recordset must be closed before Open
            ' is called on it again.
            If RsT1.State = 1 Then RsT1.Close()
            ' The folder name goes straight into the SQL, so every folder listed in List3 needs a
            ' table of the same name with an Agregado column.
            RsT1.Open("DELETE * from " & My.Forms.CMsg.List3.Items(Isp) & " where Agregado='Automático'", BaseDeDatos.ConexioN, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            RsT1.Open("Select * from " & My.Forms.CMsg.List3.Items(Isp), BaseDeDatos.ConexioN, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If My.Computer.FileSystem.DirectoryExists(DirCarpetas & "\carpetas\" & My.Forms.CMsg.List3.Items(Isp)) Then
                My.Forms.CMsg.File2.Path = DirCarpetas & "\carpetas\" & My.Forms.CMsg.List3.Items(Isp)
                For u = 0 To My.Forms.CMsg.File2.Items.Count - 1
                    progresoM = progresoM + 1
                    progreso2.Value = progresoM
                    nom = ""
                    t1 = ""
                    ss1 = "."
                    Dim sp() As String = Split(My.Forms.CMsg.File2.Items(u), ss1)
                    If UBound(sp) <= 1 Then nom = sp(0)
                    If UBound(sp) > 1 Then
                        For g = 0 To UBound(sp) - 1
                            nom = nom & sp(g)
                        Next
                    End If
                    ss1 = " - "
                    Dim sp1() As String = Split(nom, ss1)
                    If UBound(sp1) >= 1 Then
                        tit1 = sp1(0)
                        For g = 1 To UBound(sp1)
                            If t1 = "" Then
                                t1 = sp1(g)
                            Else
                                t1 = t1 & " - " & sp1(g)
                            End If
                        Next
                    Else
                        ss1 = "-"
                        Dim spp1() As String = Split(nom, ss1)
                        If UBound(spp1) >= 1 Then
                            tit1 = spp1(0)
                            For g = 1 To UBound(spp1)
                                If t1 = "" Then
                                    t1 = spp1(g)
                                Else
                                    t1 = t1 & "-" & spp1(g)
                                End If
                            Next
                        Else
                            t1 = nom
                            tit1 = nom
                        End If
                    End If
                    link = My.Forms.CMsg.File2.Path & "\" & My.Forms.CMsg.File2.Items(u)
                    Obtener_Duracion()
                    dur = duracion
                    tipo = My.Forms.CMsg.List3.Items(Isp)
                    RsT.AddNew()
                    RsT.Fields(3).Value = tit1
                    RsT.Fields(4).Value = t1
                    RsT.Fields(5).Value = dur
                    ' The stored path is rebuilt from DirCarpetas and the folder name instead of
                    ' being copied from link.
                    RsT.Fields(2).Value = DirCarpetas & "\carpetas\" & My.Forms.CMsg.List3.Items(Isp) & "\" & My.Forms.CMsg.File2.Items(u)
                    RsT.Fields(1).Value = My.Forms.CMsg.List3.Items(Isp)
                    RsT.Update()
                    'Agregar en la tabla secundaria
                    RsT1.AddNew()
                    RsT1.Fields(3).Value = tit1
                    RsT1.Fields(4).Value = t1
                    RsT1.Fields(5).Value = dur
                    RsT1.Fields(2).Value = DirCarpetas & "\carpetas\" & My.Forms.CMsg.List3.Items(Isp) & "\" & My.Forms.CMsg.File2.Items(u)
                    RsT1.Fields(1).Value = My.Forms.CMsg.List3.Items(Isp)
                    ' The secondary row also records the folder as Tipo and is marked
                    ' 'Automático', which is what the DELETE above matches on the next run.
                    RsT1.Fields("Tipo").Value = My.Forms.CMsg.List3.Items(Isp)
                    RsT1.Fields("Agregado").Value = "Automático"
                    RsT1.Update()
                    Application.DoEvents()
                Next
            End If
        Next
        RsT.Close()
        RsT1.Close()
        My.Forms.Form1.Show()
        Application.DoEvents()

    End Sub
    Private Sub Dir1_Change(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
    End Sub
    ''' <summary>
    ''' Measures the average level of the file in link by playing it and sampling once per whole
    ''' second of its length, leaving the result in PromedioT.
    ''' </summary>
    Private Sub MisVolumenes()

        Dim Level(0) As Object
        Dim Lev1(0) As Object
        Dim s1(0) As Short

        Dim lenbytes(0), seg(0) As Integer

        ' This first length and level come from whatever stream ChanIntro(0) held before it is
        ' freed and replaced.
        lenbytes(0) = Bass.BASS_ChannelGetLength(ChanIntro(0), BASSMode.BASS_POS_BYTES)
        seg(0) = Bass.BASS_ChannelBytes2Seconds(ChanIntro(0), lenbytes(0))

        Level(0) = Bass.BASS_ChannelGetLevel(ChanIntro(0))
        ' The low word of BASS_ChannelGetLevel is the left-channel level, 0 to 32768, so dividing
        ' by 4 gives 0 to 8192.
        Lev1(0) = Math.Abs(Utils.LowWord(Level(0)) / 4)
        Bass.BASS_StreamFree(ChanIntro(0))

        ChanIntro(0) = Bass.BASS_StreamCreateFile(link, 0, 0, BASSFlag.BASS_DEFAULT)

        ' If BASS cannot open link, the method exits here and leaves PromedioT unchanged.
        If ChanIntro(0) = 0 Then
            MsgBox("no se puede reproducir")
            Exit Sub
        End If
        Bass.BASS_ChannelPlay(ChanIntro(0), 0)

        lenbytes(0) = Bass.BASS_ChannelGetLength(ChanIntro(0), BASSMode.BASS_POS_BYTES)
        seg(0) = Bass.BASS_ChannelBytes2Seconds(ChanIntro(0), lenbytes(0))

        ' Each step seeks to second i and waits 75 ms so the level reflects audio actually played
        ' there. A 3-second file gives seg 3 and samples at 0, 1, 2 and 3 s, which needs at least
        ' seg + 1 slots in VolMeter.
        For i As Integer = 0 To seg(0)
            Bass.BASS_ChannelSetPosition(ChanIntro(0), Bass.BASS_ChannelSeconds2Bytes(ChanIntro(0), i), BASSMode.BASS_POS_BYTES)
            System.Threading.Thread.Sleep(75)
            Level(0) = Bass.BASS_ChannelGetLevel(ChanIntro(0))
            Lev1(0) = Math.Abs(Utils.LowWord(Level(0)) / 4)
            VolMeter(i) = Lev1(0)
        Next i

        Bass.BASS_ChannelStop(ChanIntro(0))
        Bass.BASS_StreamFree(ChanIntro(0))

        Dim Total As Integer
        For i As Integer = 0 To seg(0)
            Total = Total + VolMeter(i)
        Next i
        ' Divides by seg + 1 because that many samples were taken: samples of 100, 200, 300 and
        ' 400 average to 250.
        PromedioT = Total / (seg(0) + 1)

    End Sub
    Private Sub Form4_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' Must come first: it sets BaseDeDatos.PathAccesFile before any database work, or ends the
        ' program when no file is chosen.
        VerificateAccesDataBaseFile()
        Label3.Text = "Versión " & My.Application.Info.Version.ToString

        ' Registers the BASS.NET library before any BASS call made from this form.
        BassNet.Registration("usuario@correo.example", "CLAVE_DE_REGISTRO")
        Me.DoubleBuffered = True

        ' The form is shown before the slow work, so its labels and progress bars are visible
        ' during a rebuild.
        Show()
        ' State 0 is adStateClosed, so the connection is opened only when it is not already open.
        If BaseDeDatos.ConexioN.State = 0 Then
            BaseDeDatos.Cargar_DB()
        End If

        progreso.Value = 0
        progreso2.Value = 0

        My.Forms.Form2.SelectDevice()

        ' Settings must be loaded before Form2's text boxes and ComboBase are read below.
        My.Forms.Form2.Carga_Setting()
        Label11.Text = My.Forms.Form2.TextBox5.Text
        Label12.Text = My.Forms.Form2.TextBox4.Text
        Label1.Text = My.Forms.CMsg.List1.Items.Count
        CargarSonido()

        ' Index 1 triggers a full rebuild of Musica; any other choice goes straight to Form1, and
        ' both branches close this form.
        If My.Forms.Form2.ComboBase.SelectedIndex = 1 Then
            ' CargarCarpetasraiz fills List1/List2 (and 325Carpetas2) from the settings' folders,
            ' which Cargar_Musica reads; the folder counts follow the new rows.
            BaseDeDatos.CargarCarpetasraiz()
            Cargar_Musica()
            Call New Tools().contabilizar_canciones()
            BaseDeDatos.actualizaradio(True)
            My.Forms.Form1.Loader()
            My.Forms.Form1.Show()
            Me.Close()
        Else
            My.Forms.Form1.Loader()
            My.Forms.Form1.Show()
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Finds the Access file through IniConfig. A stored path is copied into
    ''' BaseDeDatos.PathAccesFile; otherwise the user is asked, and Cancel, No, or leaving the
    ''' dialog without a file ends the whole program with End.
    ''' </summary>
    Private Sub VerificateAccesDataBaseFile()
        Dim ConfigArchivo As New MideliaDataBase.IniConfig
        If Not ConfigArchivo.AccesFileExist Then
            Dim SdI As DialogResult
            SdI = MessageBox.Show("No se ha encontrado la datos de la base de datos. ¿Desea buscar el archivo en su ordenador?", "Midelia Radio - Datos de la radio", MessageBoxButtons.YesNoCancel)

            If SdI = Windows.Forms.DialogResult.Cancel Then
                End
                Exit Sub
            ElseIf SdI = Windows.Forms.DialogResult.No Then
                MsgBox("No se puede continuar sin acceso a datos.")
                End
                Exit Sub
            End If
            If SdI = Windows.Forms.DialogResult.Yes Then
                OpenFileDialog.Filter = "Base de datos (*.accdb)|*.accdb"
                OpenFileDialog.InitialDirectory = "c:\"
                OpenFileDialog.FileName = "MideliaRadioDataBase.accdb"
                If OpenFileDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Dim PathMDF As String = OpenFileDialog.FileName
                    ' The chosen file is saved back to the configuration so later starts find it
                    ' without asking.
                    ConfigArchivo.SetAccesFilePath(PathMDF)
                    BaseDeDatos.PathAccesFile = PathMDF
                    Exit Sub
                Else
                    MsgBox("No se ha seleccionado ningún archivo válido.")
                    End
                    Exit Sub
                End If
            End If
        Else
            BaseDeDatos.PathAccesFile = ConfigArchivo.GetAccesFilePath
        End If
    End Sub

    ''' <summary>
    ''' Builds the lists the scans read. Drives whose type is 3 or 4, labeled Fijo and Remoto in v,
    ''' go to ListDiscos. Every such drive with a musica folder adds its entries' names to List1 and
    ''' their full paths to List2.
    ''' </summary>
    Sub CMusica()

        Dim v(6) As String

        My.Forms.CMsg.ListDiscos.Items.Clear()
        v(0) = " No Instalado"
        v(1) = " No Instalado"
        v(2) = " Extraible"
        v(3) = " Fijo"
        v(4) = " Remoto"
        v(5) = " CDROM"
        v(6) = " RAMDISK"

        For x As Short = 0 To 25
            ' x from 0 to 25 with Chr(x + 65) gives the roots A:\ through Z:\.
            Dim nom As String = Chr(x + 65) & ":\"
            Dim tipo As Object = GetDriveType(nom)

            If tipo = 3 Then
                My.Forms.CMsg.ListDiscos.Items.Add(nom)
            End If

            If tipo = 4 Then
                My.Forms.CMsg.ListDiscos.Items.Add(nom)
            End If
        Next x

        Dim sdm As String
        Dim sp As String, sdwm As String
        My.Forms.CMsg.List1.Items.Clear()
        My.Forms.CMsg.List2.Items.Clear()
        For i As Short = 0 To My.Forms.CMsg.ListDiscos.Items.Count - 1
            If FileSystem.Dir(VB6.GetItemString(My.Forms.CMsg.ListDiscos, i) & "musica\", FileAttribute.Directory) <> "" Then

                sdm = VB6.GetItemString(My.Forms.CMsg.ListDiscos, i) & "musica\"
                Me.Show()
                ' The same folder is listed twice with the same attribute test, so List1 and List2
                ' grow in step and item i of each refers to the same folder.
                sp = FileSystem.Dir(sdm, FileAttribute.Directory)
                Do Until sp = Nothing
                    If FileSystem.GetAttr((sdm & sp)) <> FileAttribute.Archive Then
                        My.Forms.CMsg.List1.Items.Add(sp)

                    End If
                    sp = FileSystem.Dir()
                    Application.DoEvents()
                Loop
                sdwm = VB6.GetItemString(My.Forms.CMsg.ListDiscos, i) & "musica\"
                Dim sp1 As String = FileSystem.Dir(sdwm, FileAttribute.Directory)
                Do Until sp1 = Nothing
                    If FileSystem.GetAttr(sdwm & sp1) <> FileAttribute.Archive Then
                        My.Forms.CMsg.List2.Items.Add(sdwm & sp1)
                    End If
                    sp1 = FileSystem.Dir()
                    Application.DoEvents()
                Loop
            End If

        Next i

    End Sub
    ''' <summary>
    ''' Label8 shows each path that Obtener_Duracion probes; clicking it does nothing.
    ''' </summary>
    Private Sub Label8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label8.Click

    End Sub
    Private Sub BackgroundWorker1_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs)

    End Sub
End Class
