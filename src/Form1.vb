' Declares the state of a Windows Forms form and holds no procedures. It has labels, picture
' boxes, three buttons, several tab pages, three timers, a five-column list view, a trackbar, an
' ActiveX slider and a binding source. After these come form-level variables of simple types, ADO
' recordsets and unsized control arrays. Every field starts at its type default: zero for numbers,
' False for Booleans and Nothing for strings, objects and arrays. Option Strict Off permits
' implicit narrowing and late binding, so assignments into the many Short fields are range-checked
' only at run time.
Option Strict Off
Option Explicit On

<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Friend Class Form1
    Inherits System.Windows.Forms.Form
#Region " Código generado por el Diseñador de Windows Forms "
    ''' <summary>
    ''' Private container of the kind used for non-visual components; unlike the WithEvents fields
    ''' below, it cannot be the target of a Handles clause.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Declared Public but not WithEvents, so its events can only be attached with AddHandler;
    ''' Public on a Friend class still limits visibility to this assembly.
    ''' </summary>
    Public ToolTip1 As System.Windows.Forms.ToolTip
    ''' <summary>
    ''' WithEvents fields support Handles clauses; assigning a new instance to one detaches those
    ''' handlers from the old object and attaches them to the new one, while setting it to Nothing
    ''' detaches them.
    ''' </summary>
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents PictureBox36 As System.Windows.Forms.PictureBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents PictureBox37 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox38 As System.Windows.Forms.PictureBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents PictureBox39 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox40 As System.Windows.Forms.PictureBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents PictureBox41 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox42 As System.Windows.Forms.PictureBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents PictureBox43 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox44 As System.Windows.Forms.PictureBox
    Friend WithEvents moniartista As System.Windows.Forms.Label
    Friend WithEvents monicancion As System.Windows.Forms.Label
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents PictureBox53 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox54 As System.Windows.Forms.PictureBox
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents PictureBox56 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox57 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox58 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox59 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox60 As System.Windows.Forms.PictureBox
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents PictureBox63 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox64 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox65 As System.Windows.Forms.PictureBox
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents PictureBox66 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox67 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox68 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox69 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox70 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox71 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox45 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox46 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox47 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox48 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox49 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox51 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox52 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox55 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox61 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox62 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox72 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox73 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox74 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox75 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox76 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox77 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox78 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox79 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox80 As System.Windows.Forms.PictureBox
    Friend WithEvents Brrarriba As System.Windows.Forms.PictureBox
    Friend WithEvents rrbabajo As System.Windows.Forms.PictureBox
    Friend WithEvents rrbfondo As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' Ax-prefixed types are AxHost wrappers around COM controls, so the underlying ActiveX control
    ''' must be registered on the machine or creating it fails when the form is built.
    ''' </summary>
    Friend WithEvents AxSlider1 As AxComctlLib.AxSlider
    Friend WithEvents rrbslider As System.Windows.Forms.PictureBox
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents Command9 As System.Windows.Forms.Button
    Friend WithEvents Command8 As System.Windows.Forms.Button
    Friend WithEvents Command1 As System.Windows.Forms.Button
    Friend WithEvents PictureBox90 As System.Windows.Forms.PictureBox
    Friend WithEvents rpbslider As System.Windows.Forms.PictureBox
    Friend WithEvents rpbabajo As System.Windows.Forms.PictureBox
    Friend WithEvents rpbarriba As System.Windows.Forms.PictureBox
    Friend WithEvents rpbfondo As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox50 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox81 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox84 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox87 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox92 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox93 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox94 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox95 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox96 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox97 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox100 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox101 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox102 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox103 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox91 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox98 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox99 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox104 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox105 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox106 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox107 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox108 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox109 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox110 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox111 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' System.Windows.Forms.Timer raises Tick on the UI thread, so its handlers may touch these
    ''' controls directly; a long-running Tick handler also stalls painting and input.
    ''' </summary>
    Friend WithEvents Aspectru As System.Windows.Forms.Timer
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents lblr As System.Windows.Forms.Label
    Friend WithEvents MoniSliderback As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox89 As System.Windows.Forms.PictureBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents SatLbIndicador As System.Windows.Forms.Label
    Friend WithEvents SatTimer As System.Windows.Forms.Timer
    ''' <summary>
    ''' A TrackBar whose Minimum and Maximum are never set uses 0 to 10, so code reading Value gets
    ''' integers only in that range.
    ''' </summary>
    Friend WithEvents TrackBar2 As System.Windows.Forms.TrackBar
    Friend WithEvents Label64 As System.Windows.Forms.Label
    ''' <summary>
    ''' In Details view, a ListViewItem's SubItems line up with the ColumnHeader fields below in the
    ''' order they are added to Columns, so item text is index 0 and the fifth column is
    ''' SubItems(4).
    ''' </summary>
    Friend WithEvents listCarpetas As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader11 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader12 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader13 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader14 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader15 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents BindingSource1 As System.Windows.Forms.BindingSource
    ''' <summary>
    ''' Timer of the same UI-thread kind; timers do not tick until Enabled is True or Start is
    ''' called.
    ''' </summary>
    Friend WithEvents dtmf As System.Windows.Forms.Timer
    Friend WithEvents picas As System.Windows.Forms.PictureBox
    Friend WithEvents picspectrum As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox154 As System.Windows.Forms.PictureBox

#End Region
#Region " Variables y Objetos"
    ''' <summary>
    ''' Public Short fields hold -32,768 to 32,767; with Option Strict Off, assigning an Integer
    ''' such as 40000 compiles but throws OverflowException at run time.
    ''' </summary>
    Public TextVelocidad As Short
    Public TextVelocidad2 As Short
    Public TextRpmain As Short
    ''' <summary>
    ''' A Dim at class level is Private to Form1; these String fields start as Nothing, not as a
    ''' zero-length string.
    ''' </summary>
    Dim CancionActual As String
    Dim CancionSiguiente As String
    Dim SelloMovil As String
    Dim Carpeta As String
    Dim IndexR As Short
    Dim SelloCarpeta As String
    ''' <summary>
    ''' A form-level recordset keeps its open state and cursor position between event handlers until
    ''' it is closed or replaced; until then it is Nothing, and member access through it throws
    ''' NullReferenceException.
    ''' </summary>
    Dim rsCm As ADODB.Recordset
    Dim b As Short
    Public Modo As String
    Dim ModoCm As String
    Dim TextComandos As String

    ''' <summary>
    ''' More Short fields with the same range limit; arithmetic mixing them with Integer values
    ''' yields Integer, which only overflows when stored back here.
    ''' </summary>
    Dim TxtBajar As Short
    Dim TextOtro As String
    Dim TxtOtroR As String
    Dim TxtOtroR2 As String
    Dim Text4 As String
    Dim NSello As Short
    Dim TextBajarMaster As Short
    Dim Sellado As String
    ''' <summary>
    ''' Label11 is a String field, not a control, so it has no Text property and never appears on
    ''' the form.
    ''' </summary>
    Dim Label11 As String
    Dim minB As Short
    Dim TextLoc As Short
    Dim TextMus As Short
    Dim VolT As String
    Dim xpp As Short
    ''' <summary>
    ''' Public sizing values that other code holding the form instance can read or set; all start at
    ''' 0.
    ''' </summary>
    Public ancho As Integer
    Public alto As Integer
    Public alto2 As Integer
    Public ancho2 As Integer
    ''' <summary>
    ''' Booleans start False, so a check on this flag takes the False branch until some code sets
    ''' it.
    ''' </summary>
    Public primero As Boolean
    Dim image2 As Integer
    Dim ArrV As String
    Dim NV As Short
    Dim rsE As ADODB.Recordset
    Dim CancionI As Short
    Dim cancionS As String
    Dim carpetaI As Short
    Dim carpetaS As String
    Dim rsC As ADODB.Recordset
    Dim conterE As Short
    Dim rsH As ADODB.Recordset
    Dim ModI As Short
    Dim Mods As String
    Dim d As Short
    ''' <summary>
    ''' Arrays declared with empty parentheses are Nothing until ReDim or assignment, so indexing
    ''' one first throws NullReferenceException; ReDim without Preserve also clears existing
    ''' elements.
    ''' </summary>
    Dim VolRpmain() As Short
    Dim VolMixer As Short
    Public Ultimarola As String
    Dim Rola As String
    Dim bato As Short
    Dim HM As Short
    Dim aG As Integer
    Dim STipo As String
    ''' <summary>
    ''' Holds references only: a Button stored here shows on screen only after it is added to a
    ''' Controls collection, and removing it from the array does not remove it from the form.
    ''' </summary>
    Dim MCarpeta() As Button
    Dim mousx As Integer
    Dim mousy As Integer
    Dim ListaCreada As Boolean
    ''' <summary>
    ''' Each of these arrays is sized on its own, so code that uses one index across several of them
    ''' needs each sized to at least that bound, or IndexOutOfRangeException follows.
    ''' </summary>
    Dim sellogo() As PictureBox
    Dim selBack() As PictureBox
    Dim seltexto() As Label
    Dim seltiempo() As Label
    Dim selmoni() As PictureBox
    Dim FxBack() As PictureBox
    Dim FXtexto() As Label
    Dim FXtiempo() As Label

    ''' <summary>
    ''' String fields that start as Nothing; VB string comparison and concatenation accept Nothing
    ''' without throwing.
    ''' </summary>
    Dim TopPisador1 As String
    Dim TopPisador2 As String
    Dim TopPisador3 As String
    Dim TopPisa1 As String
    Dim TopPisa2 As String
    Dim TopPisa3 As String
    ''' <summary>
    ''' Public String readable and writable from other code through the form instance.
    ''' </summary>
    Public tipoRepro As String
    Dim rrItem As Integer
    Dim csel As Integer
    Dim de As Integer
    Dim ha As Integer
    Dim selectePic As String
    Dim okchanel As Boolean
    Dim imagen1 As Integer
    Public nextpr As Boolean
    ''' <summary>
    ''' Like the other unsized arrays this is Nothing until sized, and ReDim fills a new Boolean
    ''' array with False.
    ''' </summary>
    Dim ok() As Boolean
    ''' <summary>
    ''' Bitmap implements IDisposable and holds GDI+ resources, so whoever replaces this reference
    ''' decides whether the previous image is disposed.
    ''' </summary>
    Dim TipoLogo As Bitmap
    Public sellerVIP As String
    Dim nocargado As Boolean
    Dim PorceAlto As Integer
    Dim PorceAncho As Integer
    ''' <summary>
    ''' Public Integer fields starting at 0 until assigned.
    ''' </summary>
    Public MasterVol As Integer
    Public TimerOff As Integer
    Dim parar As Boolean
    Dim ac As Short
    Dim portmodem As String
    Dim nuevomensaje As Boolean
    Dim MicroIsActive As Boolean
    Dim MUd As Boolean
    Dim xx As Integer
    Dim aplit As Integer
    ''' <summary>
    ''' Eight arrays of labels and picture boxes; they are independent objects and share no length.
    ''' </summary>
    Dim rrArtista() As Label
    Dim rrcancion() As Label
    Dim rrduracion() As Label
    Dim rrback() As PictureBox
    Dim rrlogo() As PictureBox
    Dim rrback2() As PictureBox
    Dim rrmoni() As PictureBox
    Dim rrdj() As PictureBox

    ''' <summary>
    ''' Another independent group of Label and PictureBox arrays, each Nothing until sized.
    ''' </summary>
    Dim rpArtista() As Label
    Dim rpcancion() As Label
    Dim rpduracion() As Label
    Dim rpback() As PictureBox
    Dim rplogo() As PictureBox
    Dim rpback2() As PictureBox
    Dim rpmoni() As PictureBox
    Dim rpx() As PictureBox
    ''' <summary>
    ''' The As PictureBox() form declares the same one-dimensional array type as rpst() As
    ''' PictureBox.
    ''' </summary>
    Dim rpst As PictureBox()
    Dim rpbt As PictureBox()
    ''' <summary>
    ''' Third group of control arrays; sizing and adding controls to a form works as for the groups
    ''' above.
    ''' </summary>
    Dim djArtista() As Label
    Dim djcancion() As Label
    Dim djduracion() As Label
    Dim djback() As PictureBox
    Dim djlogo() As PictureBox
    Dim djmoni() As PictureBox
    Dim BackPress As Boolean
    Dim rtr As Integer
    Dim Crr As Integer
    Public crp As Integer
    Dim tipocarp As Boolean
    Dim Direccion_string As String
    Dim crrm As Integer
    Dim mdrr As Boolean
    Dim cursorcarpeta As Integer
    Dim ylistas As Integer
    Dim Y As Integer
    Dim moveIndex As Short
    Dim moveinIndex As Short
    Dim CC1 As Boolean
    Dim CC2 As Boolean
    ''' <summary>
    ''' PictureBox arrays that are Nothing until assigned; controls placed in them still need adding
    ''' to a Controls collection to be visible.
    ''' </summary>
    Dim ledsleft() As PictureBox
    Dim ledsright() As PictureBox
    Dim ledMonoMixer As PictureBox()
    Dim cfx As Integer
    Dim listadjac As Boolean
    Dim portphone As String
    Dim msgstr As String
    ''' <summary>
    ''' Boolean flag that starts False; a value set in a MouseDown handler stays until other code
    ''' resets it.
    ''' </summary>
    Dim masterMouseDown As Boolean

    ''' <summary>
    ''' Integer counters and a volume value that start at 0, plus a Boolean that starts False.
    ''' </summary>
    Dim SatCouterA As Integer
    Dim SatCouterD As Integer
    Dim SatVolume As Integer
    Dim SatPausado As Boolean

    ''' <summary>
    ''' Short field, so the same -32,768 to 32,767 run-time limit applies under Option Strict Off.
    ''' </summary>
    Dim temvo As Short

    ''' <summary>
    ''' Object reference that stays Nothing until assigned, so member calls through it before then
    ''' throw NullReferenceException.
    ''' </summary>
    Dim tools As Tools
#End Region

End Class
