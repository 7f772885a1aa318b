' Stand-in for AxComctlLib (the ActiveX wrapper of the Visual Basic 6 common controls Slider, not
' available here): AxSlider as a 0 to 100 TrackBar, with the members and event-argument classes
' the program names.
Namespace AxComctlLib

    ''' <summary>
    ''' A slider from 0 to 100. OcxState (the saved ActiveX properties) is kept and not read. A
    ''' slider made taller than wide turns vertical when the designer ends its set-up. Scroll,
    ''' Value and Visible are the TrackBar's own; ClickEvent is raised on a click.
    ''' </summary>
    Public Class AxSlider
        Inherits TrackBar
        Implements ISupportInitialize

        Public Event ClickEvent As EventHandler

        Public Sub New()
            AutoSize = False
            Minimum = 0
            Maximum = 100
            TickStyle = TickStyle.None
        End Sub

        Public Property OcxState As AxHost.State

        ''' <summary>
        ''' The ActiveX default property, the same as Value.
        ''' </summary>
        Public Property _Value As Integer
            Get
                Return Value
            End Get
            Set(ByVal nuevo As Integer)
                Value = nuevo
            End Set
        End Property

        Private Sub IniciarCarga() Implements ISupportInitialize.BeginInit
            MyBase.BeginInit()
        End Sub

        Private Sub TerminarCarga() Implements ISupportInitialize.EndInit
            If Height > Width Then
                Dim medida As Size = Size
                Orientation = Orientation.Vertical
                Size = medida
            End If
            MyBase.EndInit()
        End Sub

        Protected Overrides Sub OnClick(ByVal e As EventArgs)
            MyBase.OnClick(e)
            RaiseEvent ClickEvent(Me, e)
        End Sub
    End Class

    ''' <summary>
    ''' Arguments of the slider's MouseUp event, in Visual Basic 6 codes (button 1 left, 2 right).
    ''' </summary>
    Public Class ISliderEvents_MouseUpEvent
        Public button As Short
        Public shift As Short
        Public x As Integer
        Public y As Integer

        Public Sub New(ByVal button As Short, ByVal shift As Short, ByVal x As Integer, ByVal y As Integer)
            Me.button = button
            Me.shift = shift
            Me.x = x
            Me.y = y
        End Sub
    End Class

    ''' <summary>
    ''' Arguments of the slider's OLEDragDrop event; the program's handler reads none of them.
    ''' </summary>
    Public Class ISliderEvents_OLEDragDropEvent
    End Class

End Namespace
