''' <summary>
''' Declares math helpers, GDI bitmap structures and Win32 imports for drawing a spectrum, plus
''' shared state for its buffer, mode and multimedia timer. The structures follow the layout that
''' SetDIBitsToDevice takes. SPECWIDTH and SPECHEIGHT fix the spectrum size at 280 by 100.
''' </summary>
Module modSpectrum
    ''' <summary>
    ''' Negative input gives NaN.
    ''' </summary>
    Public Function Sqrt(ByVal num As Double) As Double
        Return num ^ 0.5
    End Function
    ''' <summary>
    ''' Uses a change of base, so zero gives negative infinity.
    ''' </summary>
    Public Function Log10(ByVal X As Double) As Double
        Return Math.Log(X) / Math.Log(10)
    End Function

    Public Structure BITMAPINFOHEADER
        Dim biSize As Integer
        Dim biWidth As Integer
        Dim biHeight As Integer
        Dim biPlanes As Short
        Dim biBitCount As Short
        Dim biCompression As Integer
        Dim biSizeImage As Integer
        Dim biXPelsPerMeter As Integer
        Dim biYPelsPerMeter As Integer
        Dim biClrUsed As Integer
        Dim biClrImportant As Integer

    End Structure

    Public Structure RGBQUAD
        Dim rgbBlue As Byte
        Dim rgbGreen As Byte
        Dim rgbRed As Byte
        Dim rgbReserved As Byte
    End Structure

    ''' <summary>
    ''' BI_RGB marks uncompressed pixels, and DIB_RGB_COLORS means the color table holds RGB values.
    ''' </summary>
    Public Const BI_RGB As Short = 0
    Public Const DIB_RGB_COLORS As Short = 0

    Public Structure BITMAPINFO
        Dim bmiHeader As BITMAPINFOHEADER
''' <summary>
''' VBFixedArray does not allocate anything. The array stays Nothing until Initialize creates its
''' 256 entries.
''' </summary>
<VBFixedArray(255)> Dim bmiColors() As RGBQUAD

        Public Sub Initialize()
            ReDim bmiColors(255)
        End Sub
    End Structure

    Public Declare Sub FillMemory Lib "kernel32.dll" Alias "RtlFillMemory" (ByRef Destination As Long,
                                                                            ByVal length As Integer, ByVal Fill As Byte)
    Public Declare Function SetDIBitsToDevice Lib "gdi32" (ByVal hdc As Integer,
                                                           ByVal X As Integer, ByVal Y As Integer, ByVal dx As Integer, ByVal dy As Integer,
                                                           ByVal SrcX As Integer, ByVal SrcY As Integer, ByVal Scan As Integer,
                                                           ByVal NumScans As Integer, ByRef Bits As Long, ByRef BitsInfo As BITMAPINFO,
                                                           ByVal wUsage As Integer) As Integer

    ''' <summary>
    ''' TIME_PERIODIC makes timeSetEvent repeat every uDelay milliseconds until timeKillEvent
    ''' receives its id.
    ''' </summary>
    Public Const TIME_PERIODIC As Short = 1

    Public Declare Function timeSetEvent Lib "winmm.dll" (ByVal uDelay As Integer, ByVal uResolution As Integer,
                                                          ByVal lpFunction As Integer, ByVal dwUser As Integer, ByVal uFlags As Integer) As Integer
    Public Declare Function timeKillEvent Lib "winmm.dll" (ByVal uID As Integer) As Integer
    Private LenB() As Long
    Public fc As Boolean
    Public timing As Integer
    Public Const SPECWIDTH As Integer = 280
    Public Const SPECHEIGHT As Integer = 100
    Public specmode As Integer, specpos As Integer
    Public specbuf() As Byte
    Public bh As BITMAPINFO
End Module
