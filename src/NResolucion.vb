' Adapts forms to the screen: ResizeForm scales a form and its controls by the ratio of the
' primary screen's size to the size the form was designed for, then grows every font by the height
' ratio through ResizeControlStore. ResizeControlStore reads the ratios that ResizeForm stores in
' module fields, so it must run after them. SetResolution changes the display mode through
' user32's EnumDisplaySettings and ChangeDisplaySettings, passing the DEVMODE record declared
' here. CualquierResize rescales a form's controls on each resize against a base size the caller
' keeps and the method updates. The remaining routines toggle Form1's controls, build a dashed hex
' string from Pa1 and pa2, and set myhsfot2 from the current date.
Imports System.Runtime.InteropServices
Imports System.Management
Imports System.Drawing
Module Resolucion
    ''' <summary>
    ''' Held at module level because ResizeForm sets both ratios and ResizeControlStore, which it
    ''' calls, reads them; only the height ratio is applied to fonts.
    ''' </summary>
    Dim f_HeightRatio As New Single     '// Heigh modification ratio
    Dim f_WidthRatio As New Single      '// Width modification ratio
    ''' <summary>
    ''' Sequential layout with CharSet Auto mirrors the Win32 DEVMODE record and matches the Auto
    ''' declares below, so the two fixed 32-character strings marshal with the same character width;
    ''' field order and sizes decide the size written to dmSize.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, CharSet:=CharSet.Auto)> _
    Private Structure DEVMODE

        Private Const CCDEVICENAME As Integer = 32
        Private Const CCFORMNAME As Integer = 32

        <MarshalAs(UnmanagedType.ByValTStr, SizeConst:=CCDEVICENAME)> _
        Public dmDeviceName As String

        Public dmSpecVersion As Short
        Public dmDriverVersion As Short
        Public dmSize As Short
        Public dmDriverExtra As Short
        Public dmFields As Integer
        Public u1 As DEVMODE_union1
        Public dmScale As Short
        Public dmCopies As Short
        Public dmDefaultSource As Short
        Public dmPrintQuality As Short
        Public dmColor As Short
        Public dmDuplex As Short
        Public dmYResolution As Short
        Public dmTTOption As Short
        Public dmCollate As Short

        <MarshalAs(UnmanagedType.ByValTStr, SizeConst:=CCFORMNAME)> _
        Public dmFormName As String

        Public dmUnusedPadding As Short             'words must be aligned
        Public dmBitsPerPel As Short                'Default is 16 (0x0010)
        Public dmPelsWidth As Integer               'width in pixels
        Public dmPelsHeight As Integer              'height in pixels
        Public u2 As DEVMODE_union2
        Public dmDisplayFrequency As Integer        'frequency for display
        Public dmICMMethod As Integer                'Win 95 (spool settings)
        Public dmICMIntent As Integer                'Win 95 (spool settings)
        Public dmMediaType As Integer                'Win 95 (spool settings)
        Public dmDitherType As Integer               'Win 95 (spool settings)
        Public dmReserved1 As Integer
        Public dmReserved2 As Integer
        Public dmPanningWidth As Integer

        Public dmPanningHeight As Integer
    End Structure

    ''' <summary>
    ''' Explicit offsets let dmPosition, two Integers over eight bytes, share storage with the four
    ''' Short paper fields, as the native union does.
    ''' </summary>
    <StructLayout(LayoutKind.Explicit)> _
Private Structure DEVMODE_union1
        <FieldOffset(0)> Public dmOrientation As Short
        <FieldOffset(2)> Public dmPaperSize As Short
        <FieldOffset(4)> Public dmPaperLength As Short
        <FieldOffset(6)> Public dmPaperWidth As Short
        <FieldOffset(0)> Public dmPosition As POINTL
        'also an unnamed struct containing the above records
        'where dummyunionname is 'u1'
    End Structure

    ''' <summary>
    ''' dmDisplayFlags and dmNup occupy the same four bytes.
    ''' </summary>
    <StructLayout(LayoutKind.Explicit)> _
Private Structure DEVMODE_union2
        <FieldOffset(0)> Public dmDisplayFlags As Integer
        <FieldOffset(0)> Public dmNup As Integer
    End Structure

    Private Structure POINTL
        Public x As Integer
        Public y As Integer
    End Structure

    Private Declare Auto Function EnumDisplaySettings Lib "user32.dll" _
   Alias "EnumDisplaySettings" (ByVal lpszDeviceName As String, _
   ByVal iModeNum As Integer, ByRef lpDevMode As DEVMODE) As Boolean

    Private Declare Auto Function ChangeDisplaySettings Lib "user32.dll" _
   Alias "ChangeDisplaySettings" (ByRef lpDevMode As DEVMODE, _
   ByVal dwFlags As Integer) As Integer

    ''' <summary>
    ''' Flags placed in dmFields tell ChangeDisplaySettings which members carry new values.
    ''' </summary>
    Private Const DM_BITSPERPEL As Integer = &H40000
    Private Const DM_PELSWIDTH As Integer = &H80000
    Private Const DM_PELSHEIGHT As Integer = &H100000

    Private Const DISP_CHANGE_SUCCESSFUL As Integer = 0
    ''' <summary>
    ''' Pa1 and pa2 feed cdalbum; an empty Pa1 makes cdalbum call cargse before reading them.
    ''' </summary>
    Public ssS() As String, Pa1 As String, pa2 As String, pa3 As String, newresolun As String, ChanREC As Integer

    ''' <summary>
    ''' Example: a form designed for 800 by 600 on a 1024 by 768 screen gets ratios of 1.28 for both
    ''' axes, so its size and control bounds grow 28 percent and a 10 point font becomes 12.8.
    ''' </summary>
    Public Sub ResizeForm(ByVal ObjForm As Form, ByVal DesignerWidth As Integer, ByVal DesignerHeight As Integer)

        Dim iDesignerHeight As Integer = DesignerHeight
        Dim iDesignerWidth As Integer = DesignerWidth
        Dim iCurrentHeight As Integer = Screen.PrimaryScreen.Bounds.Height
        Dim iCurrentWidth As Integer = Screen.PrimaryScreen.Bounds.Width

        '// Calculate the ratio between the original designing size and the current screen resolution
        f_HeightRatio = CSng(iCurrentHeight) / CSng(iDesignerHeight)
        f_WidthRatio = CSng(iCurrentWidth) / CSng(iDesignerWidth)

        ' // Change Form Size
        ObjForm.AutoScaleMode = AutoScaleMode.None
        ' Automatic scaling is switched off just before, so Scale applies only these ratios to the
        ' form's size and its child controls' bounds.
        ObjForm.Scale(New SizeF(f_WidthRatio, f_HeightRatio))

        ' // Scan all controls, inside the form, then change the control size, font size and font style

        For Each mControl As Control In ObjForm.Controls
            ' Containers go through ResizeControlStore so nested controls get their fonts scaled
            ' too; leaf controls are handled directly here.
            If mControl.HasChildren Then
                ResizeControlStore(mControl)
            Else
                ' Byte.MinValue passes a GDI character set of 0; family, style and unit are kept.
                mControl.Font = New System.Drawing.Font(mControl.Font.FontFamily, _
                                  mControl.Font.Size * f_HeightRatio, mControl.Font.Style, _
                                  mControl.Font.Unit, Byte.MinValue)
            End If
        Next

        ' // Change the form's font
        ObjForm.Font = New System.Drawing.Font(ObjForm.Font.FontFamily, _
                ObjForm.Font.Size * f_HeightRatio, ObjForm.Font.Style, _
                ObjForm.Font.Unit, Byte.MinValue)

    End Sub
    ''' <summary>
    ''' Toggles only Form1's direct controls, which in Windows Forms also leaves their children
    ''' unusable while disabled, plus ActivadorTimers; when disabling, Form10 is shown.
    ''' </summary>
    Public Sub random(ByVal da As Boolean)
        For Each ü As Control In Midelia.Form1.Controls
            ü.Enabled = da
        Next
        Midelia.Form1.ActivadorTimers.Enabled = da
        Call ventan(da)
    End Sub
    Private Sub ventan(vn As Boolean)
        If Not vn Then Midelia.Form10.Show()
    End Sub
    Private Sub ResizeControlStore(ByVal objCtl As Control)

        ' Works depth first: all children at any depth get their fonts scaled before the
        ' container's own font is replaced.
        If objCtl.HasChildren Then
            For Each mControl As Control In objCtl.Controls
                If mControl.HasChildren Then
                    ResizeControlStore(mControl)
                Else
                    mControl.Font = New System.Drawing.Font(mControl.Font.FontFamily, _
                     mControl.Font.Size * f_HeightRatio, mControl.Font.Style, _
                     mControl.Font.Unit, Byte.MinValue)

                End If
            Next
            objCtl.Font = New System.Drawing.Font(objCtl.Font.FontFamily, _
              objCtl.Font.Size * f_HeightRatio, objCtl.Font.Style, _
              objCtl.Font.Unit, Byte.MinValue)
        Else
            objCtl.Font = New System.Drawing.Font(objCtl.Font.FontFamily, _
              objCtl.Font.Size * f_HeightRatio, objCtl.Font.Style, _
              objCtl.Font.Unit, Byte.MinValue)
        End If

    End Sub
    Public ppo As Integer
    Public Function cdalbum() As String
        If Pa1 = "" Then cargse()
        ' cdartist is called three times with the same inputs and its digit string is multiplied
        ' as a number; if it returned "6567", the parts are Hex(32835) "8043", Hex(45969) "B391"
        ' and Hex(72237) "11A2D", giving "8043-B391-11A2D".
        Dim RtnVal As String = Hex(cdartist(pa2, Pa1) * 5) & "-" & Hex(cdartist(pa2, Pa1) * 7) & "-" & Hex(cdartist(pa2, Pa1) * 11)
        Return RtnVal
    End Function

    ''' <summary>
    ''' Samples characters of va1 followed by va2c and appends each character code as decimal text;
    ''' for "ABC" it takes "A" (65), skips "B" and takes "C" (67), returning "6567".
    ''' </summary>
    Public Function cdartist(ByVal va1 As String, ByVal va2c As String)
        Dim vva2 As String = va1 & va2c
        Dim y As Integer = 1, z As Integer
        cdartist = ""
        z = Len(vva2)
        For y = 1 To Len(vva2)
            cdartist &= Format$(Asc(Mid$(vva2, y, 1)))
            ' Together with the Next step of 1, y advances by a third of the length plus one, so
            ' only a few characters are sampled.
            y += Len(vva2) / 3
        Next y
    End Function
    Private temi As String
    Function SetResolution(ByVal Width As Integer, _
   ByVal Height As Integer, _
  ByVal BitsPerPixel As Short) As Boolean

        Dim DevM As DEVMODE
        ' dmSize must hold the marshaled size before EnumDisplaySettings fills the record.
        DevM.dmSize = CShort(Marshal.SizeOf(GetType(DEVMODE)))

        ' Nothing is passed as a null device name, meaning the current display, and as mode number
        ' 0.
        If EnumDisplaySettings(Nothing, Nothing, DevM) Then

            ' // Make sure we preserve the other DEVMODE members

            DevM.dmFields = DM_BITSPERPEL Or DM_PELSWIDTH Or DM_PELSHEIGHT

            DevM.dmPelsWidth = Width
            DevM.dmPelsHeight = Height
            DevM.dmBitsPerPel = BitsPerPixel

            ' A flags value of 0 asks for the change on the current screen at once; any result
            ' other than DISP_CHANGE_SUCCESSFUL returns False, as does a failed enumeration.
            Return ChangeDisplaySettings(DevM, Nothing) = DISP_CHANGE_SUCCESSFUL

        End If

        Return False

    End Function

    Public Sub CualquierResize(ByVal ventana As Form, ByRef primero As Boolean, _
        ByRef ancho As Integer, ByRef alto As Integer)
        Dim p As Integer, i As Integer, ui As Control
        ' Minimized windows are skipped so a collapsed size never feeds the percentages.
        If ventana.WindowState = FormWindowState.Minimized Then Exit Sub
        ' The first call only arms primero and keeps the base size as passed; scaling starts from
        ' the second call.
        If primero = False Then
            primero = True
            Exit Sub
        End If
        ' Percentages of the current size over the base: with a base width of 800 and a form now
        ' 1000 wide, p is 125, so a control at Left 40 with Width 200 moves to 50 and widens to
        ' 250.
        p = CInt(FormatNumber(ventana.Width * 100 / ancho, 2))
        i = CInt(FormatNumber(ventana.Height * 100 / alto, 2))
        ' Only the form's direct children are moved and sized; controls inside containers move
        ' with their container but keep their own bounds.
        For Each ui In ventana.Controls
            ui.Top = (ui.Top * i) / 100
            ui.Left = (ui.Left * p) / 100
            ui.Width = (ui.Width * p) / 100
            ui.Height = (ui.Height * i) / 100
        Next
        ' The caller's base size becomes the size the controls were scaled to.
        ancho = ancho * p / 100
        alto = alto * i / 100
    End Sub
    Sub Datacenter()
        Dim dom3 As String, dom4 As String, dom2 As String
        ' Year, zero-padded month and zero-padded day are joined into one digit string, so month 3
        ' and day 7 add "03" and "07" and later dates give larger numbers.
        dom2 = My.Computer.Clock.LocalTime.Year()
        dom3 = My.Computer.Clock.LocalTime.Month()
        If CDbl(dom3) < 10 Then dom3 = "0" & dom3
        dom4 = dom2 & dom3
        dom3 = My.Computer.Clock.LocalTime.Day()
        If CDbl(dom3) < 10 Then dom3 = "0" & dom3
        dom4 = dom4 & dom3
        ' The date number is doubled before being compared with josq; myhsfot2 ends True when it
        ' is at most josq's result and False when it is greater.
        Dim dmpd As String = CDbl(dom4) * 2

        If dmpd <= josq() Then myhsfot2 = True
        If dmpd > josq() Then myhsfot2 = False
    End Sub
    Private Sub pru()
    End Sub
End Module
