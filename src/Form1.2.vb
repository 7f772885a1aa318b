' Sets up the form's state: the constructor allocates the recordsets and the fixed-size arrays of
' labels, picture boxes and buttons, sets starting flags and counters, then calls
' InitializeComponent and Form_Initialize in that order. Dispose releases the designer's
' components container only on explicit disposal, then hands off to the base form. The remaining
' fields are WithEvents references to timers, buttons, sliders, list views and check boxes, which
' Handles clauses elsewhere in the class can bind to.
Imports Un4seen.Bass   'libreria
Imports Midelia.Form1
Imports System.Net.WebRequestMethods
Imports System.Threading
Imports ADODB
Imports System.Drawing.Drawing2D
Imports System.Management
Imports Microsoft.Reporting.WinForms

Partial Friend Class Form1

    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()>
    Public Sub New()
        ' The field assignments below run before InitializeComponent, so they are already set when
        ' designer code or Form_Initialize runs.
        MyBase.New()
        ' Each Recordset starts empty and unopened; nothing in this constructor connects it to a
        ' data source.
        rsCm = New ADODB.Recordset
        alto = 768
        alto2 = 1024
        rsE = New ADODB.Recordset
        rsC = New ADODB.Recordset
        rsH = New ADODB.Recordset
        ' In Visual Basic the number in New T(n) {} is the upper bound, not the length, so
        ' Short(2) gives three elements, indices 0 to 2.
        VolRpmain = New Short(2) {}
        ' Ten slots, indices 0 to 9, each Nothing until a Button is stored in it; this line
        ' creates no controls.
        MCarpeta = New System.Windows.Forms.Button(9) {}
        ListaCreada = False
        ' Every array in this group has upper bound 4, so each has five slots, and indexing must
        ' stay within 0 to 4.
        sellogo = New System.Windows.Forms.PictureBox(4) {}
        selBack = New System.Windows.Forms.PictureBox(4) {}
        seltexto = New System.Windows.Forms.Label(4) {}
        seltiempo = New System.Windows.Forms.Label(4) {}
        selmoni = New System.Windows.Forms.PictureBox(4) {}
        FxBack = New System.Windows.Forms.PictureBox(4) {}
        FXtexto = New System.Windows.Forms.Label(4) {}
        FXtiempo = New System.Windows.Forms.Label(4) {}
        ok = New Boolean(1) {}
        MasterVol = 50
        MicroIsActive = False
        ' Upper bound 7 gives eight slots per array, indices 0 to 7.
        rrArtista = New System.Windows.Forms.Label(7) {}
        rrcancion = New System.Windows.Forms.Label(7) {}
        rrduracion = New System.Windows.Forms.Label(7) {}
        rrback = New System.Windows.Forms.PictureBox(7) {}
        rrlogo = New System.Windows.Forms.PictureBox(7) {}
        rrback2 = New System.Windows.Forms.PictureBox(7) {}
        rrmoni = New System.Windows.Forms.PictureBox(7) {}
        rrdj = New System.Windows.Forms.PictureBox(7) {}
        rpArtista = New System.Windows.Forms.Label(4) {}
        rpcancion = New System.Windows.Forms.Label(4) {}
        rpduracion = New System.Windows.Forms.Label(4) {}
        rpback = New System.Windows.Forms.PictureBox(4) {}
        rplogo = New System.Windows.Forms.PictureBox(4) {}
        rpback2 = New System.Windows.Forms.PictureBox(4) {}
        rpmoni = New System.Windows.Forms.PictureBox(4) {}
        rpx = New System.Windows.Forms.PictureBox(4) {}
        rpst = New System.Windows.Forms.PictureBox(4) {}
        rpbt = New System.Windows.Forms.PictureBox(4) {}
        djArtista = New System.Windows.Forms.Label(4) {}
        djcancion = New System.Windows.Forms.Label(4) {}
        djduracion = New System.Windows.Forms.Label(4) {}
        djback = New System.Windows.Forms.PictureBox(4) {}
        djlogo = New System.Windows.Forms.PictureBox(4) {}
        djmoni = New System.Windows.Forms.PictureBox(4) {}
        tipocarp = True
        mdrr = False
        ' Starts at -1, which is outside the 0-based index range of every array allocated here.
        moveIndex = -1
        ' Three ten-slot arrays, indices 0 to 9.
        ledsleft = New System.Windows.Forms.PictureBox(9) {}
        ledsright = New System.Windows.Forms.PictureBox(9) {}
        ledMonoMixer = New System.Windows.Forms.PictureBox(9) {}
        tools = New Tools()
        InitializeComponent()
        ' Runs after InitializeComponent, so the designer-created controls already exist when it
        ' executes.
        Form_Initialize()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        ' The components container is disposed only on an explicit Dispose call; on the finalizer
        ' path, where Disposing is False, only the base cleanup runs, and the null check covers a
        ' form that has no container.
        If Disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(Disposing)
    End Sub

    ''' <summary>
    ''' WithEvents lets Handles clauses bind to these fields; assigning a new object to one of them
    ''' moves its handlers to that object.
    ''' </summary>
    Public WithEvents MartiguadorTMr As System.Windows.Forms.Timer
    Public WithEvents TmrTandas As System.Windows.Forms.Timer
    Public WithEvents Command15 As System.Windows.Forms.Button
    Public WithEvents Command10 As System.Windows.Forms.Button
    Public WithEvents activ2 As System.Windows.Forms.Timer
    Public WithEvents Command33 As System.Windows.Forms.Button
    Public WithEvents Command32 As System.Windows.Forms.Button
    Public WithEvents Command31 As System.Windows.Forms.Button
    Public WithEvents Command28 As System.Windows.Forms.Button
    Public WithEvents Command35 As System.Windows.Forms.Button
    Public WithEvents Command34 As System.Windows.Forms.Button
    Public WithEvents Command12 As System.Windows.Forms.Button
    Public WithEvents TimerMix3 As System.Windows.Forms.Timer
    Public WithEvents TimerNextMix As System.Windows.Forms.Timer
    Public WithEvents Command22 As System.Windows.Forms.Button
    Public WithEvents Command25 As System.Windows.Forms.Button
    Public WithEvents ChkRepetir As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' AxSlider is an interop wrapper around an ActiveX slider control, not a native Windows Forms
    ''' control.
    ''' </summary>
    Public WithEvents SliderMix As AxComctlLib.AxSlider
    Public WithEvents ContadorA As System.Windows.Forms.Timer
    Public WithEvents TimerComandos As System.Windows.Forms.Timer
    Public WithEvents BtSubir As System.Windows.Forms.Button
    Public WithEvents Btbajar As System.Windows.Forms.Button
    Public WithEvents TimerMix2 As System.Windows.Forms.Timer
    Public WithEvents AutoNex As System.Windows.Forms.Timer
    Public WithEvents TimerListS As System.Windows.Forms.Timer
    Public WithEvents listS As System.Windows.Forms.ListBox
    Public WithEvents Command19 As System.Windows.Forms.Button
    Public WithEvents ActivadorTimers As System.Windows.Forms.Timer
    Public WithEvents Text6 As System.Windows.Forms.TextBox
    Public WithEvents Timer7 As System.Windows.Forms.Timer
    Public WithEvents Timer6 As System.Windows.Forms.Timer
    Public WithEvents rLista As System.Windows.Forms.ListView
    Public WithEvents rrLista As System.Windows.Forms.ListView
    Public WithEvents rrrLista As System.Windows.Forms.ListView
    Public WithEvents HScroll1 As AxComctlLib.AxSlider
    Public WithEvents VolMix As AxComctlLib.AxSlider
    Public WithEvents rrrrlista As System.Windows.Forms.ListView
    Public WithEvents OR1 As System.Windows.Forms.CheckBox
    Public WithEvents OR2 As System.Windows.Forms.CheckBox
End Class
