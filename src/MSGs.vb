''' <summary>
''' Holds public modem model and message strings, plus an SMS decoding function.
''' </summary>
Module MSGs
    Public ModemModel As String, MSGr As String

    Function DescodeSMS(ByVal Descodificiar As String)

    End Function

End Module
