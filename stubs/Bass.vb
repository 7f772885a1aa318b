' Stand-in for the Un4seen audio library (Bass.Net with BassMix, BassAac and BassTags; the broadcast
' part is in BroadCast.vb), which is not available here. There is no sound output: the channels keep
' real state. A file that exists and can be read opens with its length (the WAV header, or
' TagLibSharp for the other formats); positions advance with the clock while a channel plays (a
' decoding channel while it is in a playing mixer and not paused there); volumes are set, slid over
' time and read back; levels and spectrum data follow the volume of what plays. A missing file or a
' URL that does not answer gives 0. Devices: "no sound" (0), an on-air card (1) and a monitor card
' (2); one recording device (0) with two inputs.
' The one hook for tests: MotorAudio.EntradaSimulada.Nivel (0 to 1) is the level that the virtual
' recording input hears. There is no microphone, so it is 0 unless a test sets it.

Namespace MotorAudio

    ''' <summary>Level (0 to 1) that the virtual recording input hears. 0 by default.</summary>
    Public NotInheritable Class EntradaSimulada
        Public Shared Property Nivel As Single
    End Class

    Friend Enum TipoCanal
        Archivo
        Url
        Grabacion
        Mezclador
    End Enum

    Friend Class Canal
        Public Handle As Integer
        Public Tipo As TipoCanal
        Public Ruta As String
        Public Decodifica As Boolean
        Public Frecuencia As Integer = 44100
        Public Bloque As Integer = 4          ' bytes per sample frame (channels x sample size)
        Public Longitud As Long = -1          ' in bytes; -1 = no end (URL, recording, mixer)
        Public Posicion As Long               ' position at the moment Ancla
        Public Ancla As Double
        Public Estado As Integer              ' BASSActive of a channel that does not decode
        Public Detenido As Boolean            ' a decoding channel that was stopped
        Public Mezcla As Integer              ' mixer it is plugged into, 0 = none
        Public PausadoEnMezcla As Boolean
        Public VolDesde As Single = 1, VolHasta As Single = 1
        Public SlideInicio As Double, SlideDuracion As Double
        Public Dispositivo As Integer
        Public FinDescarga As Double = Double.PositiveInfinity   ' when a URL's data stopped coming
        Public Respuesta As System.Net.WebResponse
    End Class

    Friend NotInheritable Class Motor
        Private Shared ReadOnly Canales As New Dictionary(Of Integer, Canal)
        Private Shared ReadOnly Reloj As System.Diagnostics.Stopwatch = System.Diagnostics.Stopwatch.StartNew()
        Private Shared siguiente As Integer = &H10000
        Friend Shared ReadOnly NombresSalida() As String = {"Sin sonido", "Tarjeta al aire", "Tarjeta monitor"}
        Friend Shared ReadOnly Iniciados As New HashSet(Of Integer)
        Friend Shared Actual As Integer
        Friend Shared GrabacionIniciada As Boolean
        Friend Shared ReadOnly NombresEntrada() As String = {"Micrófono", "Línea de entrada"}
        Friend Shared ReadOnly EntradaActiva() As Boolean = {True, False}
        ' An input volume of 0.1 shows as 1 on Form1.TrackBar1, whose maximum is 10.
        Friend Shared ReadOnly EntradaVolumen() As Single = {0.1F, 0.1F}

        Friend Shared Function Ahora() As Double
            Return Reloj.Elapsed.TotalSeconds
        End Function

        Friend Shared Function Obtener(handle As Integer) As Canal
            Dim c As Canal = Nothing
            Canales.TryGetValue(handle, c)
            Return c
        End Function

        Friend Shared Function Alta(c As Canal, flags As Integer, frecuencia As Integer, canalesAudio As Integer) As Integer
            siguiente += 1
            c.Handle = siguiente
            c.Decodifica = (flags And &H200000) <> 0
            c.Frecuencia = frecuencia
            c.Bloque = canalesAudio * If((flags And &H100) <> 0, 4, 2)
            c.Ancla = Ahora()
            c.Dispositivo = Actual
            Canales(c.Handle) = c
            Return c.Handle
        End Function

        Friend Shared Function Fuentes(mezcla As Integer) As List(Of Canal)
            Return Canales.Values.Where(Function(s) s.Mezcla = mezcla).ToList()
        End Function

        ''' <summary>Whether the channel is moving now (ignoring its end).</summary>
        Friend Shared Function Corre(c As Canal) As Boolean
            If c.Decodifica Then
                If c.Detenido OrElse c.Mezcla = 0 OrElse c.PausadoEnMezcla Then Return False
                Dim m = Obtener(c.Mezcla)
                Return m IsNot Nothing AndAlso Activo(m)
            End If
            Return c.Estado = 1
        End Function

        Friend Shared Function PosicionActual(c As Canal) As Long
            Dim p = c.Posicion
            If Corre(c) Then
                Dim t = Math.Min(Ahora(), c.FinDescarga)
                If t > c.Ancla Then p += CLng(Math.Floor((t - c.Ancla) * c.Frecuencia)) * c.Bloque
            End If
            If c.Longitud >= 0 AndAlso p > c.Longitud Then p = c.Longitud
            Return p
        End Function

        Friend Shared Function Terminado(c As Canal) As Boolean
            Return c.Detenido OrElse Ahora() >= c.FinDescarga OrElse (c.Longitud >= 0 AndAlso PosicionActual(c) >= c.Longitud)
        End Function

        Friend Shared Function Activo(c As Canal) As Boolean
            Return Corre(c) AndAlso Not Terminado(c)
        End Function

        ''' <summary>Takes the position up to now before a state change (a mixer's sources too).</summary>
        Friend Shared Sub Fijar(c As Canal)
            If c.Tipo = TipoCanal.Mezclador Then
                For Each s In Fuentes(c.Handle)
                    Fijar(s)
                Next
            End If
            c.Posicion = PosicionActual(c)
            c.Ancla = Ahora()
        End Sub

        Friend Shared Function Volumen(c As Canal) As Single
            Dim t = Ahora() - c.SlideInicio
            If c.SlideDuracion <= 0 OrElse t >= c.SlideDuracion Then Return c.VolHasta
            Return CSng(c.VolDesde + (c.VolHasta - c.VolDesde) * t / c.SlideDuracion)
        End Function

        ''' <summary>What the channel sounds like now, 0 to 1: nominal program level times its volume.</summary>
        Friend Shared Function Nivel(c As Canal) As Double
            If Not Activo(c) Then Return 0
            Dim a As Double = 0.5
            If c.Tipo = TipoCanal.Grabacion Then a = EntradaSimulada.Nivel
            If c.Tipo = TipoCanal.Mezclador Then a = Fuentes(c.Handle).Sum(Function(s) Nivel(s))
            Return Math.Max(0, Math.Min(1, a * Volumen(c)))
        End Function

        Friend Shared Function Empaquetar(n As Double) As Integer
            Dim v = CInt(Math.Min(32767, n * 32768))
            Return (v << 16) Or v
        End Function

        ''' <summary>FFT magnitudes (flag &amp;H80000000 in largo) or sample data, scaled by the level.</summary>
        Friend Shared Function Datos(c As Canal, buffer As Single(), largo As Integer) As Integer
            Dim a = Nivel(c), t = Ahora()
            If (largo And &H80000000) <> 0 Then
                Dim n = 256 << (largo And 7)
                For k = 0 To Math.Min(n \ 2, buffer.Length) - 1
                    buffer(k) = CSng(a * 0.3 / (1 + k / 8.0) * (0.8 + 0.2 * Math.Sin(t * 9 + k * 0.7)))
                Next
                Return n * c.Bloque
            End If
            Dim m = Math.Min(largo \ 4, buffer.Length)
            For i = 0 To m - 1
                buffer(i) = CSng(a * Math.Sin(2 * Math.PI * 440 * (i \ Math.Max(1, c.Bloque \ 4)) / c.Frecuencia))
            Next
            Return m * 4
        End Function

        Friend Shared Function Liberar(handle As Integer) As Boolean
            Dim c = Obtener(handle)
            If c Is Nothing Then Return False
            Fijar(c)
            For Each s In Fuentes(handle)
                s.Mezcla = 0
            Next
            If c.Respuesta IsNot Nothing Then c.Respuesta.Close()
            Canales.Remove(handle)
            Return True
        End Function

        Friend Shared Sub LiberarTodos(tipo As Func(Of Canal, Boolean))
            For Each c In Canales.Values.Where(tipo).ToList()
                Liberar(c.Handle)
            Next
        End Sub

        ''' <summary>Sample rate, channels and length in sample frames: the WAV header, else TagLibSharp.</summary>
        Friend Shared Function LeerFormato(ruta As String, ByRef frecuencia As Integer, ByRef canalesAudio As Integer, ByRef muestras As Long) As Boolean
            Try
                Using f As New System.IO.BinaryReader(System.IO.File.OpenRead(ruta))
                    If f.BaseStream.Length >= 12 AndAlso New String(f.ReadChars(4)) = "RIFF" Then
                        f.ReadInt32()
                        If New String(f.ReadChars(4)) = "WAVE" Then
                            Dim alineacion As Integer = 0
                            Do While f.BaseStream.Position + 8 <= f.BaseStream.Length
                                Dim id = New String(f.ReadChars(4))
                                Dim tam As Long = f.ReadUInt32()
                                Dim inicio = f.BaseStream.Position
                                If id = "fmt " Then
                                    f.ReadInt16()
                                    canalesAudio = f.ReadInt16()
                                    frecuencia = f.ReadInt32()
                                    f.ReadInt32()
                                    alineacion = f.ReadInt16()
                                ElseIf id = "data" AndAlso alineacion > 0 Then
                                    muestras = Math.Min(tam, f.BaseStream.Length - inicio) \ alineacion
                                    Return frecuencia > 0
                                End If
                                f.BaseStream.Position = inicio + tam + (tam And 1)
                            Loop
                        End If
                    End If
                End Using
                Using t = TagLib.File.Create(ruta)
                    Dim p = t.Properties
                    If p Is Nothing OrElse p.AudioSampleRate <= 0 OrElse p.Duration.TotalSeconds <= 0 Then Return False
                    frecuencia = p.AudioSampleRate
                    canalesAudio = Math.Max(1, p.AudioChannels)
                    muestras = CLng(Math.Round(p.Duration.TotalSeconds * frecuencia))
                    Return True
                End Using
            Catch
                Return False
            End Try
        End Function

        ''' <summary>The path as given, or with its backslashes as slashes when only that exists.</summary>
        Friend Shared Function Localizar(ruta As String) As String
            If String.IsNullOrEmpty(ruta) Then Return Nothing
            If System.IO.File.Exists(ruta) Then Return ruta
            If System.IO.File.Exists(ruta.Replace("\"c, "/"c)) Then Return ruta.Replace("\"c, "/"c)
            Return Nothing
        End Function

        Friend Shared Function AbrirArchivo(ruta As String, flags As Integer) As Integer
            ruta = Localizar(ruta)
            Dim frecuencia, canalesAudio As Integer, muestras As Long
            If ruta Is Nothing OrElse Not LeerFormato(ruta, frecuencia, canalesAudio, muestras) Then Return 0
            Dim c As New Canal With {.Tipo = TipoCanal.Archivo, .Ruta = ruta}
            Alta(c, flags, frecuencia, canalesAudio)
            c.Longitud = muestras * c.Bloque
            Return c.Handle
        End Function

        ''' <summary>
        ''' A local path or file:// address opens as a file. An http(s) address that answers within 2
        ''' seconds gives a live channel with no length; it ends when the server stops sending.
        ''' </summary>
        Friend Shared Function AbrirUrl(url As String, flags As Integer) As Integer
            If String.IsNullOrEmpty(url) Then Return 0
            If url.StartsWith("file://", StringComparison.OrdinalIgnoreCase) Then Return AbrirArchivo(New Uri(url).LocalPath, flags)
            If Not url.StartsWith("http://", StringComparison.OrdinalIgnoreCase) AndAlso Not url.StartsWith("https://", StringComparison.OrdinalIgnoreCase) Then Return AbrirArchivo(url, flags)
            Dim respuesta As System.Net.WebResponse
            Try
                Dim pedido = System.Net.WebRequest.Create(url)
                pedido.Timeout = 2000
                respuesta = pedido.GetResponse()
            Catch
                Return 0
            End Try
            Dim c As New Canal With {.Tipo = TipoCanal.Url, .Ruta = url, .Respuesta = respuesta}
            Alta(c, flags, 44100, 2)
            Dim hilo As New System.Threading.Thread(
                Sub()
                    Try
                        Dim b(16383) As Byte
                        Dim s = respuesta.GetResponseStream()
                        s.ReadTimeout = 10000
                        Do While s.Read(b, 0, b.Length) > 0
                        Loop
                    Catch
                    End Try
                    c.FinDescarga = Ahora()
                    respuesta.Close()
                End Sub)
            hilo.IsBackground = True
            hilo.Start()
            Return c.Handle
        End Function
    End Class
End Namespace

Namespace Un4seen.Bass

    <Flags>
    Public Enum BASSFlag
        BASS_DEFAULT = 0
        BASS_SAMPLE_FLOAT = &H100
        BASS_MIXER_POSEX = &H2000
        BASS_MIXER_BUFFER = &H2000
        BASS_STREAM_DECODE = &H200000
    End Enum

    <Flags>
    Public Enum BASSMode
        BASS_POS_BYTES = 0
        BASS_POS_BYTE = 0
        BASS_POS_DECODE = &H10000000
        BASS_POS_DECODETO = &H20000000
    End Enum

    Public Enum BASSActive
        BASS_ACTIVE_STOPPED = 0
        BASS_ACTIVE_PLAYING = 1
        BASS_ACTIVE_PAUSED = 3
    End Enum

    Public Enum BASSAttribute
        BASS_ATTRIB_VOL = 2
    End Enum

    Public Enum BASSInit
        BASS_DEVICE_DEFAULT = 0
    End Enum

    Public Enum BASSInput
        BASS_INPUT_OFF = &H10000
        BASS_INPUT_ON = &H20000
    End Enum

    Public Enum BASSData
        BASS_DATA_FFT2048 = &H80000003
    End Enum

    Public Delegate Function RECORDPROC(handle As Integer, buffer As IntPtr, length As Integer, user As IntPtr) As Boolean
    Public Delegate Sub DOWNLOADPROC(buffer As IntPtr, length As Integer, user As IntPtr)

    ''' <summary>What BASS_GetDeviceInfo / BASS_RecordGetDeviceInfo fill in.</summary>
    Public Class BASS_DEVICEINFO
        Public name As String
    End Class

    Public NotInheritable Class BassNet
        Public Shared Sub Registration(eMail As String, registrationKey As String)
        End Sub
    End Class

    Public NotInheritable Class Utils
        Public Shared Function LowWord(dWord As Integer) As Short
            Return CShort((dWord << 16) >> 16)
        End Function

        Public Shared Function HighWord(dWord As Integer) As Short
            Return CShort(dWord >> 16)
        End Function

        Public Shared Function FFTIndex2Frequency(index As Integer, length As Integer, samplerate As Integer) As Integer
            Return CInt(Math.Round(CDbl(index) * samplerate / length))
        End Function

        Public Shared Function FFTFrequency2Index(frequency As Integer, length As Integer, samplerate As Integer) As Integer
            Return Math.Min(CInt(Math.Round(CDbl(length) * frequency / samplerate)), length \ 2 - 1)
        End Function

        ''' <summary>
        ''' Without decoding there is no silence to find: the cue-in is the start and the cue-out the
        ''' end of the file. False when the file can't be read.
        ''' </summary>
        Public Shared Function DetectCuePoints(filename As String, blockSize As Single, ByRef cueInPos As Double, ByRef cueOutPos As Double, dBIn As Double, dBOut As Double, findZeroCrossing As Integer) As Boolean
            Dim ruta = MotorAudio.Motor.Localizar(filename)
            Dim frecuencia, canalesAudio As Integer, muestras As Long
            If ruta Is Nothing OrElse Not MotorAudio.Motor.LeerFormato(ruta, frecuencia, canalesAudio, muestras) Then Return False
            cueInPos = 0
            cueOutPos = muestras / frecuencia
            Return True
        End Function
    End Class

    Public NotInheritable Class Bass

        ''' <summary>Lets Bass.Utils.DetectCuePoints bind as the program writes it.</summary>
        Public NotInheritable Class Utils
            Public Shared Function DetectCuePoints(filename As String, blockSize As Single, ByRef cueInPos As Double, ByRef cueOutPos As Double, dBIn As Double, dBOut As Double, findZeroCrossing As Integer) As Boolean
                Return Global.Un4seen.Bass.Utils.DetectCuePoints(filename, blockSize, cueInPos, cueOutPos, dBIn, dBOut, findZeroCrossing)
            End Function
        End Class

        Private Shared Function C(handle As Integer) As MotorAudio.Canal
            Return MotorAudio.Motor.Obtener(handle)
        End Function

        ' --- devices ---

        Public Shared Function BASS_Init(device As Integer, freq As Integer, flags As BASSInit, win As IntPtr) As Boolean
            If device < 0 OrElse device >= MotorAudio.Motor.NombresSalida.Length OrElse MotorAudio.Motor.Iniciados.Contains(device) Then Return False
            MotorAudio.Motor.Iniciados.Add(device)
            MotorAudio.Motor.Actual = device
            Return True
        End Function

        Public Shared Function BASS_GetDeviceInfo(device As Integer, info As BASS_DEVICEINFO) As Boolean
            If info Is Nothing OrElse device < 0 OrElse device >= MotorAudio.Motor.NombresSalida.Length Then Return False
            info.name = MotorAudio.Motor.NombresSalida(device)
            Return True
        End Function

        Public Shared Function BASS_SetDevice(device As Integer) As Boolean
            If Not MotorAudio.Motor.Iniciados.Contains(device) Then Return False
            MotorAudio.Motor.Actual = device
            Return True
        End Function

        Public Shared Function BASS_ChannelSetDevice(handle As Integer, device As Integer) As Boolean
            Dim k = C(handle)
            If k Is Nothing OrElse Not MotorAudio.Motor.Iniciados.Contains(device) Then Return False
            k.Dispositivo = device
            Return True
        End Function

        ''' <summary>Frees the current output device and the channels on it.</summary>
        Public Shared Function BASS_Free() As Boolean
            Dim d = MotorAudio.Motor.Actual
            If Not MotorAudio.Motor.Iniciados.Remove(d) Then Return False
            MotorAudio.Motor.LiberarTodos(Function(k) k.Dispositivo = d AndAlso k.Tipo <> MotorAudio.TipoCanal.Grabacion)
            Return True
        End Function

        ' --- streams ---

        Public Shared Function BASS_StreamCreateFile(file As String, offset As Long, length As Long, flags As BASSFlag) As Integer
            Return MotorAudio.Motor.AbrirArchivo(file, flags)
        End Function

        Public Shared Function BASS_StreamCreateURL(url As String, offset As Integer, flags As BASSFlag, proc As DOWNLOADPROC, user As IntPtr) As Integer
            Return MotorAudio.Motor.AbrirUrl(url, flags)
        End Function

        Public Shared Function BASS_StreamFree(handle As Integer) As Boolean
            Return MotorAudio.Motor.Liberar(handle)
        End Function

        ''' <summary>No channel here is a push stream, so this fails (-1) as it does for file streams.</summary>
        Public Shared Function BASS_StreamPutData(handle As Integer, buffer As IntPtr, length As Integer) As Integer
            Return -1
        End Function

        ' --- play state ---

        ''' <summary>A decoding channel can't be played (it plays through a mixer). An ended stream restarts.</summary>
        Public Shared Function BASS_ChannelPlay(handle As Integer, restart As Boolean) As Boolean
            Dim k = C(handle)
            If k Is Nothing OrElse k.Decodifica Then Return False
            MotorAudio.Motor.Fijar(k)
            If restart OrElse (k.Tipo = MotorAudio.TipoCanal.Archivo AndAlso MotorAudio.Motor.Terminado(k)) Then k.Posicion = 0
            k.Estado = BASSActive.BASS_ACTIVE_PLAYING
            Return True
        End Function

        ''' <summary>Stopping a decoding channel ends it; another channel keeps its position.</summary>
        Public Shared Function BASS_ChannelStop(handle As Integer) As Boolean
            Dim k = C(handle)
            If k Is Nothing Then Return False
            MotorAudio.Motor.Fijar(k)
            If k.Decodifica Then k.Detenido = True Else k.Estado = BASSActive.BASS_ACTIVE_STOPPED
            Return True
        End Function

        ''' <summary>A decoding channel is PLAYING until it ends or is stopped, even when paused in its mixer.</summary>
        Public Shared Function BASS_ChannelIsActive(handle As Integer) As BASSActive
            Dim k = C(handle)
            If k Is Nothing OrElse MotorAudio.Motor.Terminado(k) Then Return BASSActive.BASS_ACTIVE_STOPPED
            If k.Decodifica Then Return BASSActive.BASS_ACTIVE_PLAYING
            Return CType(k.Estado, BASSActive)
        End Function

        ' --- position and length ---

        Public Shared Function BASS_ChannelGetLength(handle As Integer, mode As BASSMode) As Long
            Dim k = C(handle)
            If k Is Nothing Then Return -1
            Return k.Longitud
        End Function

        Public Shared Function BASS_ChannelGetPosition(handle As Integer, mode As BASSMode) As Long
            Dim k = C(handle)
            If k Is Nothing Then Return -1
            Return MotorAudio.Motor.PosicionActual(k)
        End Function

        ''' <summary>Only file streams can seek; a position past the end fails.</summary>
        Public Shared Function BASS_ChannelSetPosition(handle As Integer, pos As Long, mode As BASSMode) As Boolean
            Dim k = C(handle)
            If k Is Nothing OrElse k.Tipo <> MotorAudio.TipoCanal.Archivo OrElse pos < 0 OrElse pos > k.Longitud Then Return False
            MotorAudio.Motor.Fijar(k)
            k.Posicion = pos - pos Mod k.Bloque
            k.Detenido = False
            Return True
        End Function

        Public Shared Function BASS_ChannelBytes2Seconds(handle As Integer, pos As Long) As Double
            Dim k = C(handle)
            If k Is Nothing OrElse pos < 0 Then Return -1
            Return pos / (CDbl(k.Frecuencia) * k.Bloque)
        End Function

        Public Shared Function BASS_ChannelSeconds2Bytes(handle As Integer, pos As Double) As Long
            Dim k = C(handle)
            If k Is Nothing OrElse pos < 0 Then Return -1
            Return CLng(Math.Floor(pos * k.Frecuencia)) * k.Bloque
        End Function

        ' --- volume ---

        Public Shared Function BASS_ChannelSetAttribute(handle As Integer, attrib As BASSAttribute, value As Single) As Boolean
            Dim k = C(handle)
            If k Is Nothing OrElse attrib <> BASSAttribute.BASS_ATTRIB_VOL Then Return False
            k.VolDesde = value
            k.VolHasta = value
            k.SlideDuracion = 0
            Return True
        End Function

        Public Shared Function BASS_ChannelGetAttribute(handle As Integer, attrib As BASSAttribute, ByRef value As Single) As Boolean
            Dim k = C(handle)
            If k Is Nothing OrElse attrib <> BASSAttribute.BASS_ATTRIB_VOL Then Return False
            value = MotorAudio.Motor.Volumen(k)
            Return True
        End Function

        ''' <summary>The volume moves in a straight line from where it is to value over time ms.</summary>
        Public Shared Function BASS_ChannelSlideAttribute(handle As Integer, attrib As BASSAttribute, value As Single, time As Integer) As Boolean
            Dim k = C(handle)
            If k Is Nothing OrElse attrib <> BASSAttribute.BASS_ATTRIB_VOL Then Return False
            k.VolDesde = MotorAudio.Motor.Volumen(k)
            k.VolHasta = value
            k.SlideInicio = MotorAudio.Motor.Ahora()
            k.SlideDuracion = time / 1000.0
            Return True
        End Function

        ' --- level and data ---

        ''' <summary>Left level in the low word, right in the high word, 0 to 32767; -1 for a bad handle.</summary>
        Public Shared Function BASS_ChannelGetLevel(handle As Integer) As Integer
            Dim k = C(handle)
            If k Is Nothing Then Return -1
            Return MotorAudio.Motor.Empaquetar(MotorAudio.Motor.Nivel(k))
        End Function

        Public Shared Function BASS_ChannelGetData(handle As Integer, buffer As Single(), length As Integer) As Integer
            Dim k = C(handle)
            If k Is Nothing Then Return -1
            Return MotorAudio.Motor.Datos(k, buffer, length)
        End Function

        ' --- recording: one device (0) with two inputs ---

        Public Shared Function BASS_RecordGetDeviceInfo(device As Integer, info As BASS_DEVICEINFO) As Boolean
            If info Is Nothing OrElse device <> 0 Then Return False
            info.name = "Entrada de audio"
            Return True
        End Function

        Public Shared Function BASS_RecordInit(device As Integer) As Boolean
            If (device <> 0 AndAlso device <> -1) OrElse MotorAudio.Motor.GrabacionIniciada Then Return False
            MotorAudio.Motor.GrabacionIniciada = True
            Return True
        End Function

        Public Shared Function BASS_RecordSetDevice(device As Integer) As Boolean
            Return (device = 0 OrElse device = -1) AndAlso MotorAudio.Motor.GrabacionIniciada
        End Function

        Public Shared Function BASS_RecordFree() As Boolean
            If Not MotorAudio.Motor.GrabacionIniciada Then Return False
            MotorAudio.Motor.GrabacionIniciada = False
            MotorAudio.Motor.LiberarTodos(Function(k) k.Tipo = MotorAudio.TipoCanal.Grabacion)
            Return True
        End Function

        Public Shared Function BASS_RecordGetInputName(input As Integer) As String
            If Not MotorAudio.Motor.GrabacionIniciada OrElse input < 0 OrElse input >= MotorAudio.Motor.NombresEntrada.Length Then Return Nothing
            Return MotorAudio.Motor.NombresEntrada(input)
        End Function

        ''' <summary>Flags: 0 for an input that is on (of no particular type), BASS_INPUT_OFF when off.</summary>
        Public Shared Function BASS_RecordGetInput(input As Integer, ByRef volume As Single) As Integer
            If Not MotorAudio.Motor.GrabacionIniciada OrElse input < 0 OrElse input >= MotorAudio.Motor.NombresEntrada.Length Then Return -1
            volume = MotorAudio.Motor.EntradaVolumen(input)
            Return If(MotorAudio.Motor.EntradaActiva(input), 0, BASSInput.BASS_INPUT_OFF)
        End Function

        ''' <summary>A volume below 0 leaves the input's volume as it is.</summary>
        Public Shared Function BASS_RecordSetInput(input As Integer, setting As BASSInput, volume As Single) As Boolean
            If Not MotorAudio.Motor.GrabacionIniciada OrElse input < 0 OrElse input >= MotorAudio.Motor.NombresEntrada.Length Then Return False
            If (setting And BASSInput.BASS_INPUT_OFF) <> 0 Then MotorAudio.Motor.EntradaActiva(input) = False
            If (setting And BASSInput.BASS_INPUT_ON) <> 0 Then MotorAudio.Motor.EntradaActiva(input) = True
            If volume >= 0 Then MotorAudio.Motor.EntradaVolumen(input) = Math.Min(1, volume)
            Return True
        End Function

        ''' <summary>Starts recording at once. Its level is what MotorAudio.EntradaSimulada.Nivel says.</summary>
        Public Shared Function BASS_RecordStart(freq As Integer, chans As Integer, flags As BASSFlag, proc As RECORDPROC, user As IntPtr) As Integer
            If Not MotorAudio.Motor.GrabacionIniciada OrElse freq <= 0 OrElse chans <= 0 Then Return 0
            Dim k As New MotorAudio.Canal With {.Tipo = MotorAudio.TipoCanal.Grabacion, .Estado = BASSActive.BASS_ACTIVE_PLAYING}
            Return MotorAudio.Motor.Alta(k, flags And Not BASSFlag.BASS_STREAM_DECODE, freq, chans)
        End Function
    End Class
End Namespace

Namespace Un4seen.Bass.AddOn.Mix

    Public NotInheritable Class BassMix

        Private Shared Function Fuente(handle As Integer) As MotorAudio.Canal
            Dim k = MotorAudio.Motor.Obtener(handle)
            If k Is Nothing OrElse k.Mezcla = 0 Then Return Nothing
            Return k
        End Function

        ''' <summary>A mixer has no end; it plays once BASS_ChannelPlay is called on it.</summary>
        Public Shared Function BASS_Mixer_StreamCreate(freq As Integer, chans As Integer, flags As BASSFlag) As Integer
            If freq <= 0 OrElse chans <= 0 Then Return 0
            Return MotorAudio.Motor.Alta(New MotorAudio.Canal With {.Tipo = MotorAudio.TipoCanal.Mezclador}, flags, freq, chans)
        End Function

        ''' <summary>Only a decoding channel that is in no mixer can be added.</summary>
        Public Shared Function BASS_Mixer_StreamAddChannel(handle As Integer, channel As Integer, flags As BASSFlag) As Boolean
            Dim m = MotorAudio.Motor.Obtener(handle), k = MotorAudio.Motor.Obtener(channel)
            If m Is Nothing OrElse k Is Nothing OrElse m Is k OrElse m.Tipo <> MotorAudio.TipoCanal.Mezclador OrElse Not k.Decodifica OrElse k.Mezcla <> 0 Then Return False
            MotorAudio.Motor.Fijar(k)
            k.Mezcla = handle
            k.PausadoEnMezcla = False
            Return True
        End Function

        Public Shared Function BASS_Mixer_ChannelPlay(handle As Integer) As Boolean
            Dim k = Fuente(handle)
            If k Is Nothing Then Return False
            MotorAudio.Motor.Fijar(k)
            k.PausadoEnMezcla = False
            Return True
        End Function

        Public Shared Function BASS_Mixer_ChannelPause(handle As Integer) As Boolean
            Dim k = Fuente(handle)
            If k Is Nothing Then Return False
            MotorAudio.Motor.Fijar(k)
            k.PausadoEnMezcla = True
            Return True
        End Function

        ''' <summary>For a source: PAUSED, PLAYING, or STOPPED once it has ended. STOPPED for anything else.</summary>
        Public Shared Function BASS_Mixer_ChannelIsActive(handle As Integer) As BASSActive
            Dim k = Fuente(handle)
            If k Is Nothing OrElse MotorAudio.Motor.Terminado(k) Then Return BASSActive.BASS_ACTIVE_STOPPED
            Return If(k.PausadoEnMezcla, BASSActive.BASS_ACTIVE_PAUSED, BASSActive.BASS_ACTIVE_PLAYING)
        End Function

        Public Shared Function BASS_Mixer_ChannelSetPosition(handle As Integer, pos As Long, mode As BASSMode) As Boolean
            Return Bass.BASS_ChannelSetPosition(handle, pos, mode)
        End Function

        Public Shared Function BASS_Mixer_ChannelGetLevel(handle As Integer) As Integer
            Dim k = Fuente(handle)
            If k Is Nothing Then Return -1
            Return MotorAudio.Motor.Empaquetar(MotorAudio.Motor.Nivel(k))
        End Function

        Public Shared Function BASS_Mixer_ChannelGetData(handle As Integer, buffer As Single(), length As Integer) As Integer
            Dim k = Fuente(handle)
            If k Is Nothing Then Return -1
            Return MotorAudio.Motor.Datos(k, buffer, length)
        End Function

        ''' <summary>The same data as the Single() form, in the buffer's memory as it comes.</summary>
        Public Shared Function BASS_Mixer_ChannelGetData(handle As Integer, buffer As Integer(), length As Integer) As Integer
            Dim datos(buffer.Length - 1) As Single
            Dim r = BASS_Mixer_ChannelGetData(handle, datos, length)
            System.Buffer.BlockCopy(datos, 0, buffer, 0, datos.Length * 4)
            Return r
        End Function
    End Class
End Namespace

Namespace Un4seen.Bass.AddOn.Aac

    ''' <summary>AAC and MP4 files and streams open through the same reader as the others.</summary>
    Public NotInheritable Class BassAac
        Public Shared Function BASS_AAC_StreamCreateFile(file As String, offset As Long, length As Long, flags As BASSFlag) As Integer
            Return MotorAudio.Motor.AbrirArchivo(file, flags)
        End Function

        Public Shared Function BASS_MP4_StreamCreateFile(file As String, offset As Long, length As Long, flags As BASSFlag) As Integer
            Return MotorAudio.Motor.AbrirArchivo(file, flags)
        End Function

        Public Shared Function BASS_AAC_StreamCreateURL(url As String, offset As Integer, flags As BASSFlag, proc As DOWNLOADPROC, user As IntPtr) As Integer
            Return MotorAudio.Motor.AbrirUrl(url, flags)
        End Function
    End Class
End Namespace

Namespace Un4seen.Bass.AddOn.Tags

    ''' <summary>The tags BASS_TAG_GetFromFile reads; the file name given is not kept.</summary>
    Public Class TAG_INFO
        Public album As String = ""
        Public genre As String = ""
        Friend ReadOnly imagenes As New List(Of Byte())

        Public Sub New(FileName As String)
        End Sub

        ''' <summary>The picture at index i, or Nothing when there is none.</summary>
        Public Function PictureGetImage(i As Integer) As System.Drawing.Image
            If i < 0 OrElse i >= imagenes.Count Then Return Nothing
            Try
                Return System.Drawing.Image.FromStream(New System.IO.MemoryStream(imagenes(i)))
            Catch
                Return Nothing
            End Try
        End Function
    End Class

    Public NotInheritable Class BassTags
        ''' <summary>Reads the tags of the file the stream plays. False for a bad handle or unreadable tags.</summary>
        Public Shared Function BASS_TAG_GetFromFile(stream As Integer, tags As TAG_INFO) As Boolean
            Dim k = MotorAudio.Motor.Obtener(stream)
            If k Is Nothing OrElse k.Tipo <> MotorAudio.TipoCanal.Archivo OrElse tags Is Nothing Then Return False
            Try
                Using f = TagLib.File.Create(k.Ruta)
                    tags.album = If(f.Tag.Album, "")
                    tags.genre = If(f.Tag.FirstGenre, "")
                    tags.imagenes.Clear()
                    For Each p In f.Tag.Pictures
                        tags.imagenes.Add(p.Data.Data)
                    Next
                End Using
                Return True
            Catch
                Return False
            End Try
        End Function
    End Class
End Namespace

' Namespaces the program imports without using anything from them.
Namespace Un4seen.Bass.AddOn.Fx
    Public NotInheritable Class BassFx
    End Class
End Namespace

Namespace Un4seen.Bass.AddOn.Enc
    Public NotInheritable Class BassEnc
    End Class
End Namespace

Namespace Un4seen.Bass.AddOn.EncOgg
    Public NotInheritable Class BassEnc_Ogg
    End Class
End Namespace

Namespace Un4seen.Bass.AddOn.EncOpus
    Public NotInheritable Class BassEnc_Opus
    End Class
End Namespace

Namespace Un4seen.BassWasapi
    Public NotInheritable Class BassWasapi
    End Class
End Namespace
