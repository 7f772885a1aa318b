' Stand-in for WebKit.WebKitBrowser (the WebKit browser control of WebKitBrowser.dll, not available
' here). A plain user control with no network: it keeps the addresses it is sent to, with back and
' forward history, and shows the current one.
Namespace WebKit

    ''' <summary>
    ''' Navigate takes an address (with no scheme it is taken as http), makes it the current Url,
    ''' drops the forward history and shows the address. GoBack and GoForward move along the history
    ''' and return False when there is nowhere to go. Load is the UserControl's own event.
    ''' </summary>
    Public Class WebKitBrowser
        Inherits UserControl

        Private ReadOnly historial As New List(Of Uri)
        Private posicion As Integer = -1
        Private ReadOnly rotulo As New Label()

        Public Sub New()
            rotulo.Dock = DockStyle.Top
            rotulo.AutoSize = False
            rotulo.Height = 20
            Controls.Add(rotulo)
        End Sub

        ''' <summary>
        ''' The current address; Nothing (as the designer sets) leaves the control blank.
        ''' </summary>
        Public Property Url As Uri
            Get
                If posicion < 0 Then Return Nothing
                Return historial(posicion)
            End Get
            Set(ByVal value As Uri)
                If value IsNot Nothing Then Navigate(value.ToString())
            End Set
        End Property

        Public Sub Navigate(ByVal Direccion As String)
            If Not Direccion.Contains("://") Then Direccion = "http://" & Direccion
            Dim destino As New Uri(Direccion)
            If posicion < historial.Count - 1 Then historial.RemoveRange(posicion + 1, historial.Count - posicion - 1)
            historial.Add(destino)
            posicion = historial.Count - 1
            Mostrar()
        End Sub

        Public Function GoBack() As Boolean
            If posicion <= 0 Then Return False
            posicion -= 1
            Mostrar()
            Return True
        End Function

        Public Function GoForward() As Boolean
            If posicion >= historial.Count - 1 Then Return False
            posicion += 1
            Mostrar()
            Return True
        End Function

        Private Sub Mostrar()
            rotulo.Text = historial(posicion).ToString()
        End Sub
    End Class

End Namespace
