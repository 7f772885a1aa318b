Imports Un4seen.Bass
Imports Un4seen.Bass.AddOn.Mix
Imports Un4seen.Bass.AddOn.Fx
Imports System.Globalization
Imports ADODB

''' <summary>
''' Sets up BASS audio output with mixer streams, and derives check values from configuration rows
''' and machine hardware identifiers. CargarSonido tries to initialize every listed card, then
''' creates two mixers routed to the first chosen output and starts only one. cargse loads the
''' shared Pa1, pa2 and Pa3 from Tbconfiguraciones. hlu, josq and REMcdartist2 call cargse first
''' when Pa1 is empty, then build their numbers from cdartist. The WMI functions return a processor,
''' board or volume identifier as a string.
''' </summary>
Module ModSonido
    Public sXF As Short
    Public Mixer As Integer, device As Integer
    Public Seller(10) As Integer
    Public chan(2) As Integer, rchan As Integer, rChanC As Integer, ChanOperaciones As Integer, input_ As Integer, ChanNormalizador As Integer
    Public outdev(1) As Integer
    Public ChanIntro(2) As Integer
    Public Intro(1), TmpIntro As Short, NextIntro As Short, NextOut As Short
    Public Out(1) As Short
    Public Listado(1) As String, Listando(1) As String, IntroSacando(1) As String, Mezclador As Integer, hsfot, myhsfot As String, myhsfot2 As Boolean, ron As String
    Public form(100) As Form, sd(3) As String, transmiendo As Boolean = False
    Private good As String = "Win32_processor"
    Private good2 As String = "processorId"
    Private madreip As String = "Win32_BaseBoard"
    Private madreip2 As String = "SerialNumber"

    Sub CargarSonido()
        ' Combo indexes start at 0, while BASS device 0 means no sound, so index 0 maps to device
        ' 1.
        outdev(0) = Form2.TarjetaMadre.SelectedIndex + 1
        outdev(1) = Form2.TarjetaMonitor.SelectedIndex + 1
        ' A failing card only shows a message and the loop goes on, so later cards are still
        ' initialized.
        For num_tarjeta As Integer = 1 To Form2.TarjetaMadre.Items.Count
            If Bass.BASS_Init(num_tarjeta, 44100, BASSInit.BASS_DEVICE_DEFAULT, Form1.Handle) = False Then
                CMsg.PantallaMSG("Error al inciar la tarjeta de sonido: " & Form2.TarjetaMadre.Items(num_tarjeta - 1).ToString, " ", "Error de tarjeta de sonido")
            End If
        Next

        Dim infito As New BASS_DEVICEINFO
        Bass.BASS_GetDeviceInfo(outdev(0), infito)
        Bass.BASS_GetDeviceInfo(outdev(1), infito)
        ' From here on errors are ignored, so a failed mixer creation leaves a zero handle and the
        ' calls below fail quietly.
        On Error Resume Next
        mezclador = BassMix.BASS_Mixer_StreamCreate(44100, 2, BASSFlag.BASS_MIXER_POSEX)
        nuevamix = BassMix.BASS_Mixer_StreamCreate(44100, 2, BASSFlag.BASS_MIXER_POSEX)
        ' mezclador and Mezclador are the same field because VB ignores case.
        Bass.BASS_ChannelSetDevice(Mezclador, outdev(0))
        Bass.BASS_ChannelSetDevice(nuevamix, outdev(0))
        BassMix.BASS_Mixer_ChannelPlay(Mezclador)
    End Sub

    ''' <summary>
    ''' Returns cdartist of the station name followed by Pa1.
    ''' </summary>
    Function hlu() As String
        If Pa1 = "" Then cargse()
        hlu = cdartist(pa2, Pa1)
    End Function

    ''' <summary>
    ''' Works under On Error Resume Next, so a bad hex string leaves slots empty and the function
    ''' carries on.
    ''' </summary>
    Function josq() As String
        Dim A(2) As String

        On Error Resume Next

        If Pa1 = "" Then cargse()

        A(0) = Int(Int(CInt(Integer.Parse(ssS(1), NumberStyles.HexNumber)))) / 3

        A(1) = Int(Int(CInt(Integer.Parse(ssS(0), NumberStyles.HexNumber))))

        ' The net effect subtracts four times Int(A(0)). With A(0)=4 and A(1)=100, 100-28+12 gives
        ' 84.
        A(1) = Int(A(1)) - (Int(A(0)) * 7) + (Int(A(0)) * 3)

        A(2) = Hex(Len(BaseDeDatos.cdartistname(pa2)) * (Int(A(0)) * 3))

        ' hsfot keeps A(0) for Bool, which strips hlu's text from it.
        hsfot = A(0)

        ' On a match the result is twice A(1), for example 168 for 84; otherwise a fixed value is
        ' returned.
        If aqw(A(1), ssS(3)) Then
            josq = Int(A(1)) * 2
        Else
            josq = 2293
        End If


        If Pa1 = "" Then cargse()

    End Function

    Private Function aqw(vie As String, sada As String) As Boolean
        On Error Resume Next
        Dim I As Integer
        Dim rer As String
        rer = "0"
        aqw = False
        For I = 1 To Len(vie)
            rer = rer + Format$(Asc(Mid$(vie, I, 1))) * (I ^ I - I)
        Next
        If rer = sada Then
            aqw = True
        End If
    End Function

    ''' <summary>
    ''' The digit string from cdartist becomes a number when multiplied. For "65", 325, 455 and 715
    ''' give "145-1C7-2CB".
    ''' </summary>
    Function REMcdartist2() As String

        If Pa1 = "" Then cargse()
        REMcdartist2 = Hex(cdartist(pa2, Pa1) * 5) + "-" + Hex(cdartist(pa2, Pa1) * 7) + "-" + Hex(cdartist(pa2, Pa1) * 11)

    End Function

    ''' <summary>
    ''' Uses the shared Rs, which must be closed on entry. There is no handler, so a missing row
    ''' raises an error.
    ''' </summary>
    Sub cargse()
        Rs.Open("Select * from Tbconfiguraciones where campos='Cemail'", ConexioN, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        Pa1 = Rs.Fields("Config").Value
        Rs.Close()
        Rs.Open("Select * from Tbconfiguraciones where campos='Radioestacion'", ConexioN, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        pa2 = Rs.Fields("Config").Value
        Rs.Close()
        Rs.Open("Select * from Tbconfiguraciones where campos='Serial'", ConexioN, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        Pa3 = Rs.Fields("Config").Value
        Rs.Close()
    End Sub

    ''' <summary>
    ''' Each pass adds Len/3 (rounded to Integer) plus the loop step of 1. For "AB"+"CDEF" only
    ''' positions 1 and 4 are read, giving "6568".
    ''' </summary>
    Function cdartist(Va1 As String, Va2 As String) As String
        On Error Resume Next
        Dim toehack As String
        Dim a As Integer

        toehack = Va1 + Va2
        cdartist = ""
        With toehack
            For a = 1 To Len(toehack)
                cdartist = cdartist & Format$(Asc(Mid$(toehack, a, 1)))
                a = a + Len(toehack) / 3
            Next
            Exit Function
        End With

    End Function

    ''' <summary>
    ''' When WMI lists several processors, the value of the last one wins; with none, the result is
    ''' empty.
    ''' </summary>
    Function ASEGgetIP2() As String
        Dim mc As New System.Management.SelectQuery(good)
        Dim msearcher As New System.Management.ManagementObjectSearcher(mc)
        Dim computerID As String = String.Empty
        For Each mo As System.Management.ManagementObject In msearcher.Get()
            computerID = mo(good2).ToString()
        Next
        Return computerID

    End Function
    ''' <summary>
    ''' Pass the bare letter, because the colon is appended here.
    ''' </summary>
    Public Function ASEGGetValorTotal2(Optional ByVal strDriveLetter As String = "C") As String
        Dim oDisk As New System.Management.ManagementObject(String.Format("win32_logicaldisk.deviceid=""{0}:""", strDriveLetter))
        oDisk.Get()
        Return oDisk.Item("VolumeSerialNumber").ToString
    End Function

    Public Function ASEGGetMadreIP2() As String
        Dim mc As New System.Management.SelectQuery(madreip)
        Dim msearcher As New System.Management.ManagementObjectSearcher(mc)
        Dim computerID As String = String.Empty
        For Each mo As System.Management.ManagementObject In msearcher.Get()
            computerID = mo(madreip2).ToString()
        Next
        Return computerID

    End Function

End Module
