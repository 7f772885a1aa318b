''' <summary>
''' Browser window: Form1.Portadamarco_Click shows it and sends Navegador to the search page of the
''' song on air.
''' </summary>
Public Class Explorer

End Class
