' Stand-in for Microsoft.VisualBasic.Compatibility.VB6 (the Visual Basic 6 compatibility library of
' the .NET Framework, not available here). Only the members the program calls: the Support module
' (Format with the Visual Basic 6 rules, GetItemString, the twips conversions, FontChangeBold),
' MouseButtonConstants, FileListBox and ButtonArray.
Namespace Microsoft.VisualBasic.Compatibility.VB6

    ''' <summary>
    ''' Functions that keep the Visual Basic 6 behaviour. The program reaches them as VB6.X (alias or
    ''' namespace import), unqualified (namespace import) or as Support.X.
    ''' </summary>
    Public Module Support

        ''' <summary>
        ''' Visual Basic 6 Format. A date goes through the Visual Basic 6 date tokens (case does not
        ''' matter, "hh" is 00 to 23 unless the style holds AM/PM, "m" after an hour is the minute,
        ''' any other character is written as it is, so "HH00" at 14:37 gives "1400"). A number with
        ''' an empty style is written as plain digits; with a style it takes the numeric placeholders
        ''' ("00" pads 5 to "05"). DayOfWeek and WeekOfYear only matter to week tokens, which no
        ''' style of the program uses.
        ''' </summary>
        Public Function Format(ByVal Expression As Object, Optional ByVal Style As String = "", Optional ByVal DayOfWeek As FirstDayOfWeek = FirstDayOfWeek.Sunday, Optional ByVal WeekOfYear As FirstWeekOfYear = FirstWeekOfYear.Jan1) As String
            If Expression Is Nothing Then Return ""
            If TypeOf Expression Is Date Then Return FormatoFecha(CDate(Expression), Style)
            If Style = "" Then Return CStr(Expression)
            Return Strings.Format(Expression, Style)
        End Function

        ''' <summary>
        ''' Writes a date with the Visual Basic 6 tokens h/hh, n/nn, m/mm, s/ss, AM/PM, am/pm, A/P,
        ''' a/p and AMPM (the designators of the current culture). Letters are grouped in runs of the
        ''' same letter whatever their case, so "Hhmm" reads as "hh" then "mm".
        ''' </summary>
        Private Function FormatoFecha(ByVal Fecha As Date, ByVal Style As String) As String
            Dim resultado As New System.Text.StringBuilder()
            Dim minusculas As String = Style.ToLowerInvariant()
            ' Any AM/PM token turns the hours into a 12-hour clock.
            Dim doceHoras As Boolean = minusculas.Contains("ampm") OrElse minusculas.Contains("am/pm") OrElse minusculas.Contains("a/p")
            Dim hora As Integer = Fecha.Hour
            If doceHoras Then
                hora = hora Mod 12
                If hora = 0 Then hora = 12
            End If
            Dim esTarde As Boolean = Fecha.Hour >= 12
            Dim ultimoFueHora As Boolean = False
            Dim i As Integer = 0
            Do While i < Style.Length
                Dim letra As Char = minusculas(i)
                If minusculas.Substring(i).StartsWith("ampm") Then
                    Dim designador As String
                    If esTarde Then
                        designador = System.Globalization.CultureInfo.CurrentCulture.DateTimeFormat.PMDesignator
                    Else
                        designador = System.Globalization.CultureInfo.CurrentCulture.DateTimeFormat.AMDesignator
                    End If
                    resultado.Append(designador)
                    i += 4
                    Continue Do
                End If
                If minusculas.Substring(i).StartsWith("am/pm") Then
                    ' The case of the token is kept: "AM/PM" gives "PM", "am/pm" gives "pm".
                    If esTarde Then resultado.Append(Style.Substring(i + 3, 2)) Else resultado.Append(Style.Substring(i, 2))
                    i += 5
                    Continue Do
                End If
                If minusculas.Substring(i).StartsWith("a/p") Then
                    If esTarde Then resultado.Append(Style(i + 2)) Else resultado.Append(Style(i))
                    i += 3
                    Continue Do
                End If
                If letra = "h"c OrElse letra = "n"c OrElse letra = "m"c OrElse letra = "s"c Then
                    Dim largo As Integer = 1
                    Do While i + largo < Style.Length AndAlso minusculas(i + largo) = letra
                        largo += 1
                    Loop
                    Dim valor As Integer
                    Select Case letra
                        Case "h"c
                            valor = hora
                        Case "n"c
                            valor = Fecha.Minute
                        Case "m"c
                            ' After an hour token (or before a seconds token) "m" is the minute,
                            ' otherwise the month.
                            If ultimoFueHora OrElse SigueSegundo(minusculas, i + largo) Then valor = Fecha.Minute Else valor = Fecha.Month
                        Case Else
                            valor = Fecha.Second
                    End Select
                    If largo >= 2 Then resultado.Append(valor.ToString("00")) Else resultado.Append(valor.ToString())
                    ultimoFueHora = (letra = "h"c)
                    i += largo
                    Continue Do
                End If
                resultado.Append(Style(i))
                i += 1
            Loop
            Return resultado.ToString()
        End Function

        ''' <summary>
        ''' True when the next letter token after Desde is a seconds token ("mm:ss").
        ''' </summary>
        Private Function SigueSegundo(ByVal Estilo As String, ByVal Desde As Integer) As Boolean
            For j As Integer = Desde To Estilo.Length - 1
                If Char.IsLetter(Estilo(j)) Then Return Estilo(j) = "s"c
            Next
            Return False
        End Function

        ''' <summary>
        ''' Text of item Index of a ListBox or ComboBox, as the control shows it. An index out of the
        ''' list raises ArgumentOutOfRangeException.
        ''' </summary>
        Public Function GetItemString(ByVal Control As Control, ByVal Index As Integer) As String
            If TypeOf Control Is ListBox Then
                Dim lista As ListBox = DirectCast(Control, ListBox)
                Return lista.GetItemText(lista.Items(Index))
            End If
            If TypeOf Control Is ComboBox Then
                Dim combo As ComboBox = DirectCast(Control, ComboBox)
                Return combo.GetItemText(combo.Items(Index))
            End If
            Throw New ArgumentException("GetItemString needs a ListBox or a ComboBox.", "Control")
        End Function

        ''' <summary>
        ''' Twips per pixel of the screen: 1440 twips to the inch over the screen's dots per inch.
        ''' </summary>
        Private Function TwipsPorPixel(ByVal Horizontal As Boolean) As Double
            Using g As Graphics = Graphics.FromHwnd(IntPtr.Zero)
                If Horizontal Then Return 1440 / g.DpiX Else Return 1440 / g.DpiY
            End Using
        End Function

        Public Function PixelsToTwipsX(ByVal X As Double) As Double
            Return X * TwipsPorPixel(True)
        End Function

        Public Function PixelsToTwipsY(ByVal Y As Double) As Double
            Return Y * TwipsPorPixel(False)
        End Function

        Public Function TwipsToPixelsX(ByVal X As Double) As Double
            Return X / TwipsPorPixel(True)
        End Function

        Public Function TwipsToPixelsY(ByVal Y As Double) As Double
            Return Y / TwipsPorPixel(False)
        End Function

        ''' <summary>
        ''' A copy of CurrentFont with bold turned on or off; its other styles are kept.
        ''' </summary>
        Public Function FontChangeBold(ByVal CurrentFont As Font, ByVal Bold As Boolean) As Font
            If Bold Then
                Return New Font(CurrentFont, CurrentFont.Style Or FontStyle.Bold)
            End If
            Return New Font(CurrentFont, CurrentFont.Style And Not FontStyle.Bold)
        End Function

    End Module

    ''' <summary>
    ''' Visual Basic 6 mouse button codes (MouseButtons \ &amp;H100000 gives them).
    ''' </summary>
    Public Enum MouseButtonConstants
        LeftButton = 1
        RightButton = 2
    End Enum

    ''' <summary>
    ''' A ListBox that lists the names (no folder) of the files of Path that match Pattern, sorted
    ''' without case. Setting Path or Pattern lists the folder again. Pattern holds wildcards split
    ''' by ";" matched without case ("*.mp3" also takes "A.MP3"). A folder that does not exist
    ''' raises DirectoryNotFoundException, as Visual Basic 6 raised "Path not found". Hidden and
    ''' system files are left out, as the Visual Basic 6 control did by default.
    ''' </summary>
    Public Class FileListBox
        Inherits ListBox

        Private _path As String = ""
        Private _pattern As String = "*.*"

        ''' <summary>
        ''' The folder as it was given, without a trailing separator (a root keeps its own).
        ''' </summary>
        Public Property Path As String
            Get
                Return _path
            End Get
            Set(ByVal value As String)
                Dim carpeta As String = value
                Do While carpeta.Length > 1 AndAlso (carpeta.EndsWith("\") OrElse carpeta.EndsWith("/")) AndAlso Not carpeta.EndsWith(":\")
                    carpeta = carpeta.Substring(0, carpeta.Length - 1)
                Loop
                Dim nombres As List(Of String) = ListarArchivos(carpeta, _pattern)
                _path = carpeta
                Llenar(nombres)
            End Set
        End Property

        Public Property Pattern As String
            Get
                Return _pattern
            End Get
            Set(ByVal value As String)
                _pattern = value
                If _path <> "" Then Llenar(ListarArchivos(_path, _pattern))
            End Set
        End Property

        ''' <summary>
        ''' Name of the selected file, or "" when none is selected.
        ''' </summary>
        Public ReadOnly Property FileName As String
            Get
                If SelectedIndex < 0 Then Return ""
                Return GetItemText(SelectedItem)
            End Get
        End Property

        Private Sub Llenar(ByVal Nombres As List(Of String))
            BeginUpdate()
            Items.Clear()
            For Each nombre As String In Nombres
                Items.Add(nombre)
            Next
            EndUpdate()
        End Sub

        Private Shared Function ListarArchivos(ByVal Carpeta As String, ByVal Patron As String) As List(Of String)
            ' The program writes folders with "\"; here the separator of the system is used.
            Dim real As String = Carpeta
            If System.IO.Path.DirectorySeparatorChar <> "\"c Then real = real.Replace("\"c, System.IO.Path.DirectorySeparatorChar)
            If Not Directory.Exists(real) Then Throw New DirectoryNotFoundException("Path not found: " & Carpeta)
            Dim expresiones As New List(Of System.Text.RegularExpressions.Regex)
            For Each comodin As String In Patron.Split(";"c)
                comodin = comodin.Trim()
                If comodin = "" Then Continue For
                ' "*.*" (and any "x.*") also takes names without an extension, as on Windows.
                Dim texto As String = System.Text.RegularExpressions.Regex.Escape(comodin).Replace("\*", ".*").Replace("\?", ".")
                If texto.EndsWith("\..*") Then texto = texto.Substring(0, texto.Length - 4) & "(\..*)?"
                expresiones.Add(New System.Text.RegularExpressions.Regex("^" & texto & "$", System.Text.RegularExpressions.RegexOptions.IgnoreCase))
            Next
            Dim nombres As New List(Of String)
            For Each archivo As String In Directory.GetFiles(real)
                If (File.GetAttributes(archivo) And (FileAttributes.Hidden Or FileAttributes.System)) <> 0 Then Continue For
                Dim nombre As String = System.IO.Path.GetFileName(archivo)
                If expresiones.Any(Function(r) r.IsMatch(nombre)) Then nombres.Add(nombre)
            Next
            nombres.Sort(StringComparer.OrdinalIgnoreCase)
            Return nombres
        End Function
    End Class

    ''' <summary>
    ''' A control array of buttons: GetIndex gives a button's index and the default property gives
    ''' the button at an index. The program puts no button in it, so it stays empty.
    ''' </summary>
    Public Class ButtonArray
        Inherits Component
        Implements ISupportInitialize

        Private ReadOnly botones As New Dictionary(Of Short, Button)

        Public Event Click As EventHandler

        Public Sub New(ByVal Container As IContainer)
            Container.Add(Me)
        End Sub

        Public Function GetIndex(ByVal Boton As Button) As Short
            For Each par As KeyValuePair(Of Short, Button) In botones
                If par.Value Is Boton Then Return par.Key
            Next
            Return -1
        End Function

        Default Public ReadOnly Property Item(ByVal Index As Short) As Button
            Get
                Return botones(Index)
            End Get
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
