' Stand-in for Un4seen.Bass.Misc.BroadCast of the audio library (sending a channel to an Icecast or
' SHOUTcast server). There is no encoder here: it connects to the server as a source over TCP and
' keeps the mount up with silent MPEG (MP3) or ADTS (AAC) frames sent at their real rate. Titles and
' listener counts go through the server's HTTP admin pages.
Namespace Un4seen.Bass.Misc

    Public Class BroadCast
        Private ReadOnly shoutcast, aac As Boolean
        Private ReadOnly servidor, clave, montaje As String
        Private ReadOnly puerto As Integer
        Private cliente As System.Net.Sockets.TcpClient
        Private conectado As Boolean

        Public Sub New(channel As Integer, shoutcast As Boolean, address As String, port As Integer, password As String, mount As String, aac As Boolean)
            Me.shoutcast = shoutcast
            servidor = address
            puerto = port
            clave = password
            montaje = "/" & If(mount, "").TrimStart("/"c)
            Me.aac = aac
        End Sub

        Public ReadOnly Property IsConnected As Boolean
            Get
                Return conectado
            End Get
        End Property

        ''' <summary>
        ''' Icecast: "SOURCE mount" with source:password, answered by 200. SHOUTcast v1: the password
        ''' on port+1, answered by OK2, then the icy headers. Then the frames flow from a background
        ''' thread until Disconnect or until the server drops the connection.
        ''' </summary>
        Public Function AutoConnect() As Boolean
            If conectado Then Return True
            Dim tipo = If(aac, "audio/aac", "audio/mpeg")
            Try
                cliente = New System.Net.Sockets.TcpClient()
                If Not cliente.ConnectAsync(servidor, If(shoutcast, puerto + 1, puerto)).Wait(3000) Then Throw New TimeoutException()
                cliente.ReceiveTimeout = 3000
                Dim red = cliente.GetStream()
                If shoutcast Then
                    Escribir(red, clave & vbCrLf)
                    If Not LeerLinea(red).StartsWith("OK") Then Throw New UnauthorizedAccessException()
                    Escribir(red, "content-type:" & tipo & vbCrLf & "icy-name:Midelia" & vbCrLf & "icy-pub:0" & vbCrLf & "icy-br:" & If(aac, 64, 128) & vbCrLf & vbCrLf)
                Else
                    Escribir(red, "SOURCE " & montaje & " HTTP/1.0" & vbCrLf &
                             "Authorization: Basic " & Convert.ToBase64String(System.Text.Encoding.UTF8.GetBytes("source:" & clave)) & vbCrLf &
                             "Content-Type: " & tipo & vbCrLf & "Ice-Name: Midelia" & vbCrLf & "Ice-Public: 0" & vbCrLf & vbCrLf)
                    If Not LeerLinea(red) Like "HTTP/1.? 200*" Then Throw New UnauthorizedAccessException()
                    Do While LeerLinea(red) <> ""
                    Loop
                End If
            Catch
                cliente.Close()
                Return False
            End Try
            conectado = True
            Dim hilo As New System.Threading.Thread(AddressOf Enviar)
            hilo.IsBackground = True
            hilo.Start(cliente)
            Return True
        End Function

        Public Sub Disconnect()
            conectado = False
            If cliente IsNot Nothing Then cliente.Close()
        End Sub

        ''' <summary>
        ''' Icecast: the mount's listeners from /admin/listclients, which takes the mount's source password
        ''' or the admin password. SHOUTcast: the first field of /7.html. -1 on failure.
        ''' </summary>
        Public Function GetListeners(password As String) As Integer
            Dim m As System.Text.RegularExpressions.Match
            If shoutcast Then
                m = System.Text.RegularExpressions.Regex.Match(If(Pedir("/7.html", Nothing), ""), "<body>(\d+),")
            Else
                Dim ruta = "/admin/listclients?mount=" & Uri.EscapeDataString(montaje)
                m = System.Text.RegularExpressions.Regex.Match(If(If(Pedir(ruta, "source:" & password), Pedir(ruta, "admin:" & password)), ""), "<listeners>(\d+)</listeners>", System.Text.RegularExpressions.RegexOptions.IgnoreCase)
            End If
            Return If(m.Success, CInt(m.Groups(1).Value), -1)
        End Function

        ''' <summary>Sends the now-playing title through the server's metadata update.</summary>
        Public Function UpdateTitle(song As String, url As String) As Boolean
            If shoutcast Then
                Return Pedir("/admin.cgi?pass=" & Uri.EscapeDataString(clave) & "&mode=updinfo&song=" & Uri.EscapeDataString(If(song, "")) & "&url=" & Uri.EscapeDataString(If(url, "")), Nothing) IsNot Nothing
            End If
            Return Pedir("/admin/metadata?mount=" & Uri.EscapeDataString(montaje) & "&mode=updinfo&charset=UTF-8&song=" & Uri.EscapeDataString(If(song, "")), "source:" & clave) IsNot Nothing
        End Function

        ''' <summary>The body of an HTTP GET on the server, or Nothing when it fails.</summary>
        Private Function Pedir(ruta As String, credenciales As String) As String
            Try
                Dim pedido = CType(System.Net.WebRequest.Create("http://" & servidor & ":" & puerto & ruta), System.Net.HttpWebRequest)
                pedido.Timeout = 3000
                pedido.UserAgent = "Mozilla/5.0 (Midelia)"
                If credenciales IsNot Nothing Then pedido.Headers("Authorization") = "Basic " & Convert.ToBase64String(System.Text.Encoding.UTF8.GetBytes(credenciales))
                Using r = pedido.GetResponse(), lector As New System.IO.StreamReader(r.GetResponseStream())
                    Return lector.ReadToEnd()
                End Using
            Catch
                Return Nothing
            End Try
        End Function

        ''' <summary>
        ''' Keeps about one second ahead of real time with silent frames: MPEG-1 layer III, 128 kbit/s,
        ''' 44.1 kHz mono, no CRC (417 bytes, zero side information), 1152 samples each; or ADTS AAC-LC,
        ''' 44.1 kHz mono, one empty single-channel element, 1024 samples each.
        ''' </summary>
        Private Sub Enviar(estado As Object)
            Dim propio = CType(estado, System.Net.Sockets.TcpClient)
            Dim marco As Byte()
            Dim muestras As Integer
            If aac Then
                marco = {&HFF, &HF1, &H50, &H40, &H1, &H7F, &HFC, 0, 0, 0, 7}
                muestras = 1024
            Else
                ReDim marco(416)
                marco(0) = &HFF : marco(1) = &HFB : marco(2) = &H90 : marco(3) = &HC0
                muestras = 1152
            End If
            Dim reloj = System.Diagnostics.Stopwatch.StartNew()
            Dim enviados As Long = 0
            Try
                Dim red = propio.GetStream()
                Do While conectado AndAlso cliente Is propio
                    Do While enviados < (reloj.Elapsed.TotalSeconds + 1) * 44100 / muestras
                        red.Write(marco, 0, marco.Length)
                        enviados += 1
                    Loop
                    System.Threading.Thread.Sleep(200)
                Loop
            Catch
            End Try
            If cliente Is propio Then conectado = False
            propio.Close()
        End Sub

        Private Shared Sub Escribir(red As System.IO.Stream, texto As String)
            Dim b = System.Text.Encoding.UTF8.GetBytes(texto)
            red.Write(b, 0, b.Length)
        End Sub

        Private Shared Function LeerLinea(red As System.IO.Stream) As String
            Dim linea As New System.Text.StringBuilder()
            Do
                Dim b = red.ReadByte()
                If b < 0 OrElse b = 10 Then Exit Do
                If b <> 13 Then linea.Append(ChrW(b))
            Loop
            Return linea.ToString()
        End Function
    End Class
End Namespace
