' Shows a notice window that hides itself after five timer ticks. Both display methods show the
' form, set its texts, reset the shared countdown and start the timer, and the tick handler hides
' the form at zero. Hovering the mouse pauses the countdown.
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

Friend Class CMsg
    Inherits System.Windows.Forms.Form
    Private miancho As Integer
    Private mialto As Integer
    Private ventanacargar As Boolean

    Private Sub CMsg_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' The left edge is Form1's width minus this form's width, measured from the screen origin
        ' rather than from Form1's position.
        Me.Left = CInt(VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(Form1.Width) - VB6.PixelsToTwipsX(Me.Width)))
        Me.Top = CInt(VB6.TwipsToPixelsY(VB6.PixelsToTwipsY(Form1.Height) - VB6.PixelsToTwipsY(Me.Height)))
        mialto = 100
        miancho = 1024
        ventanacargar = True
    End Sub
    Public Sub PantallaMSG(ByVal Mensaje As String, ByVal detalle As String, ByVal title As String)
        Me.Show()
        Me.Text = title
        c.Text = Mensaje
        LblDetalles.Text = detalle
        ccon = 5
        Timer1.Enabled = True
        MSPRogreso.Visible = False
    End Sub
    Public Sub PantallaProceso(ByVal Mensaje As String, ByVal detalle As String, ByVal title As String, ByVal max As Integer, ByVal valu As Integer)
        Me.Show()
        Me.Text = title
        c.Text = Mensaje
        LblDetalles.Text = detalle
        ccon = 5
        Timer1.Enabled = True
        MSPRogreso.Visible = True
        MSPRogreso.Maximum = max
        ' A value above max is ignored, so the bar keeps its previous value.
        If valu <= max Then MSPRogreso.Value = valu
    End Sub
    Dim ccon As Integer
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer1.Tick
        ccon = ccon - 1
        ' Each new message resets ccon to 5, so a running countdown starts over.
        If ccon = 0 Then
            Hide()
            Timer1.Enabled = False
        End If
    End Sub
    Private Sub CMsg_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles Me.MouseEnter
        Timer1.Enabled = False
    End Sub
    Private Sub CMsg_MouseHover(ByVal sender As Object, ByVal e As EventArgs) Handles Me.MouseHover
    End Sub
    Private Sub CMsg_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles Me.MouseLeave
        Timer1.Enabled = True
    End Sub

    Private Sub CMsg_Resize(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Resize
        Dim ctl As Control
        For Each ctl In Me.Controls
            ' Stretches every child control to 10 pixels less than the form's width.
            ctl.Width = Me.Width - 10
        Next
    End Sub
End Class
