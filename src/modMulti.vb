Imports Un4seen.Bass

Module modMulti

    ''' <summary>
    ''' Copies each decoded block unchanged into the push stream whose handle arrives in user. That
    ''' stream must share the source's sample format.
    ''' </summary>
    Public Sub CloneDSP(ByVal handle As Integer, ByVal channel As Integer, ByVal buffer As Integer, ByVal length As Integer, ByVal user As Integer)
        ' Las cadenas abiertas con la opción de Bass.BASS_STREAM_DECODE se manejarán aquí
        ' usamos el canal de usuario para saber en qué cadena clonarlo en
        ' las cuotas y nosotros solamente estamos 'transmisión clonada' en el mismo formato que los nativos en la decodificación
        ' transmisión que en este caso es orígen/clon
        Bass.BASS_StreamPutData(user, New IntPtr(buffer), length)
    End Sub

End Module
