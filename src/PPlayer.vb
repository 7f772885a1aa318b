''' <summary>
''' Loads a file into a deck as a decoding stream, ready to join the mixer.
''' </summary>
Public Class PPlayer

    ''' <summary>
    ''' Frees the stream the deck held and opens the file into it, trying the plain loader, then the
    ''' AAC and the MP4 ones, as ReproducirMain does. False when none opens it (canal is then 0).
    ''' </summary>
    Public Function reproductir(ByVal archivo As String, ByRef canal As Integer) As Boolean
        Un4seen.Bass.Bass.BASS_StreamFree(canal)
        canal = Un4seen.Bass.Bass.BASS_StreamCreateFile(archivo, 0, 0, Un4seen.Bass.BASSFlag.BASS_SAMPLE_FLOAT Or Un4seen.Bass.BASSFlag.BASS_STREAM_DECODE)
        If canal = 0 Then
            canal = Un4seen.Bass.AddOn.Aac.BassAac.BASS_AAC_StreamCreateFile(archivo, 0, 0, Un4seen.Bass.BASSFlag.BASS_SAMPLE_FLOAT Or Un4seen.Bass.BASSFlag.BASS_STREAM_DECODE)
        End If
        If canal = 0 Then
            canal = Un4seen.Bass.AddOn.Aac.BassAac.BASS_MP4_StreamCreateFile(archivo, 0, 0, Un4seen.Bass.BASSFlag.BASS_SAMPLE_FLOAT Or Un4seen.Bass.BASSFlag.BASS_STREAM_DECODE)
        End If
        Return canal <> 0
    End Function
End Class
