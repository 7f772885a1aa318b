Partial Class Form1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Dim ListViewItem1 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("")
        Dim ListViewItem2 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("")
        Dim ListViewItem3 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("")
        Dim ListViewItem4 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"", "", "", ""}, -1)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.PictureBox85 = New System.Windows.Forms.PictureBox()
        Me.PictureBox154 = New System.Windows.Forms.PictureBox()
        Me.MartiguadorTMr = New System.Windows.Forms.Timer(Me.components)
        Me.TmrTandas = New System.Windows.Forms.Timer(Me.components)
        Me.Command15 = New System.Windows.Forms.Button()
        Me.Command10 = New System.Windows.Forms.Button()
        Me.activ2 = New System.Windows.Forms.Timer(Me.components)
        Me.Command33 = New System.Windows.Forms.Button()
        Me.Command32 = New System.Windows.Forms.Button()
        Me.Command31 = New System.Windows.Forms.Button()
        Me.Command28 = New System.Windows.Forms.Button()
        Me.Command35 = New System.Windows.Forms.Button()
        Me.Command34 = New System.Windows.Forms.Button()
        Me.Command12 = New System.Windows.Forms.Button()
        Me.TimerMix3 = New System.Windows.Forms.Timer(Me.components)
        Me.TimerNextMix = New System.Windows.Forms.Timer(Me.components)
        Me.Command22 = New System.Windows.Forms.Button()
        Me.Command25 = New System.Windows.Forms.Button()
        Me.ChkRepetir = New System.Windows.Forms.CheckBox()
        Me.ContadorA = New System.Windows.Forms.Timer(Me.components)
        Me.TimerComandos = New System.Windows.Forms.Timer(Me.components)
        Me.BtSubir = New System.Windows.Forms.Button()
        Me.Btbajar = New System.Windows.Forms.Button()
        Me.TimerMix2 = New System.Windows.Forms.Timer(Me.components)
        Me.AutoNex = New System.Windows.Forms.Timer(Me.components)
        Me.TimerListS = New System.Windows.Forms.Timer(Me.components)
        Me.listS = New System.Windows.Forms.ListBox()
        Me.Command19 = New System.Windows.Forms.Button()
        Me.ActivadorTimers = New System.Windows.Forms.Timer(Me.components)
        Me.Text6 = New System.Windows.Forms.TextBox()
        Me.Timer7 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer6 = New System.Windows.Forms.Timer(Me.components)
        Me.rLista = New System.Windows.Forms.ListView()
        Me.rrLista = New System.Windows.Forms.ListView()
        Me.rrrLista = New System.Windows.Forms.ListView()
        Me.rrrrlista = New System.Windows.Forms.ListView()
        Me.OR1 = New System.Windows.Forms.CheckBox()
        Me.OR2 = New System.Windows.Forms.CheckBox()
        Me.Banner = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.LabelMix = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.CR = New Microsoft.VisualBasic.Compatibility.VB6.ButtonArray(Me.components)
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.ListaFX = New System.Windows.Forms.ListView()
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader7 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader8 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader9 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader10 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Listasellos = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.SliderMix = New AxComctlLib.AxSlider()
        Me.HScroll1 = New AxComctlLib.AxSlider()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.listCarpetas = New System.Windows.Forms.ListView()
        Me.ColumnHeader11 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader12 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader13 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader14 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader15 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Command9 = New System.Windows.Forms.Button()
        Me.Command8 = New System.Windows.Forms.Button()
        Me.Command1 = New System.Windows.Forms.Button()
        Me.LabelTime = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.Barra1 = New System.Windows.Forms.PictureBox()
        Me.Barra2 = New System.Windows.Forms.PictureBox()
        Me.FernderMaster = New System.Windows.Forms.PictureBox()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.PictureBox8 = New System.Windows.Forms.PictureBox()
        Me.PictureBox9 = New System.Windows.Forms.PictureBox()
        Me.PictureBox10 = New System.Windows.Forms.PictureBox()
        Me.PictureBox11 = New System.Windows.Forms.PictureBox()
        Me.PictureBox12 = New System.Windows.Forms.PictureBox()
        Me.PictureBox13 = New System.Windows.Forms.PictureBox()
        Me.PicFondoLista1 = New System.Windows.Forms.PictureBox()
        Me.LblCLista1 = New System.Windows.Forms.Label()
        Me.LblALista1 = New System.Windows.Forms.Label()
        Me.PictureBox14 = New System.Windows.Forms.PictureBox()
        Me.PictureBox15 = New System.Windows.Forms.PictureBox()
        Me.PictureBox16 = New System.Windows.Forms.PictureBox()
        Me.PictureBox17 = New System.Windows.Forms.PictureBox()
        Me.PictureBox18 = New System.Windows.Forms.PictureBox()
        Me.Lbltime1 = New System.Windows.Forms.Label()
        Me.PictureBox19 = New System.Windows.Forms.PictureBox()
        Me.PictureBox20 = New System.Windows.Forms.PictureBox()
        Me.PictureBox21 = New System.Windows.Forms.PictureBox()
        Me.PictureBox22 = New System.Windows.Forms.PictureBox()
        Me.PictureBox23 = New System.Windows.Forms.PictureBox()
        Me.PictureBox24 = New System.Windows.Forms.PictureBox()
        Me.PictureBox25 = New System.Windows.Forms.PictureBox()
        Me.PictureBox26 = New System.Windows.Forms.PictureBox()
        Me.PictureBox27 = New System.Windows.Forms.PictureBox()
        Me.PictureBox28 = New System.Windows.Forms.PictureBox()
        Me.PictureBox29 = New System.Windows.Forms.PictureBox()
        Me.PictureBox30 = New System.Windows.Forms.PictureBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PictureBox31 = New System.Windows.Forms.PictureBox()
        Me.PictureBox32 = New System.Windows.Forms.PictureBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.PictureBox33 = New System.Windows.Forms.PictureBox()
        Me.PictureBox34 = New System.Windows.Forms.PictureBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.PictureBox35 = New System.Windows.Forms.PictureBox()
        Me.PictureBox36 = New System.Windows.Forms.PictureBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.PictureBox37 = New System.Windows.Forms.PictureBox()
        Me.PictureBox38 = New System.Windows.Forms.PictureBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.PictureBox39 = New System.Windows.Forms.PictureBox()
        Me.PictureBox40 = New System.Windows.Forms.PictureBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.PictureBox41 = New System.Windows.Forms.PictureBox()
        Me.PictureBox42 = New System.Windows.Forms.PictureBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.PictureBox43 = New System.Windows.Forms.PictureBox()
        Me.PictureBox44 = New System.Windows.Forms.PictureBox()
        Me.moniartista = New System.Windows.Forms.Label()
        Me.monicancion = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.PictureBox53 = New System.Windows.Forms.PictureBox()
        Me.PictureBox54 = New System.Windows.Forms.PictureBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.PictureBox56 = New System.Windows.Forms.PictureBox()
        Me.PictureBox57 = New System.Windows.Forms.PictureBox()
        Me.PictureBox58 = New System.Windows.Forms.PictureBox()
        Me.PictureBox59 = New System.Windows.Forms.PictureBox()
        Me.PictureBox60 = New System.Windows.Forms.PictureBox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.PictureBox63 = New System.Windows.Forms.PictureBox()
        Me.PictureBox64 = New System.Windows.Forms.PictureBox()
        Me.PictureBox65 = New System.Windows.Forms.PictureBox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.PictureBox66 = New System.Windows.Forms.PictureBox()
        Me.PictureBox67 = New System.Windows.Forms.PictureBox()
        Me.PictureBox68 = New System.Windows.Forms.PictureBox()
        Me.PictureBox69 = New System.Windows.Forms.PictureBox()
        Me.PictureBox70 = New System.Windows.Forms.PictureBox()
        Me.PictureBox71 = New System.Windows.Forms.PictureBox()
        Me.PictureBox45 = New System.Windows.Forms.PictureBox()
        Me.PictureBox46 = New System.Windows.Forms.PictureBox()
        Me.PictureBox47 = New System.Windows.Forms.PictureBox()
        Me.PictureBox48 = New System.Windows.Forms.PictureBox()
        Me.PictureBox49 = New System.Windows.Forms.PictureBox()
        Me.PictureBox51 = New System.Windows.Forms.PictureBox()
        Me.PictureBox52 = New System.Windows.Forms.PictureBox()
        Me.PictureBox55 = New System.Windows.Forms.PictureBox()
        Me.PictureBox61 = New System.Windows.Forms.PictureBox()
        Me.PictureBox62 = New System.Windows.Forms.PictureBox()
        Me.PictureBox72 = New System.Windows.Forms.PictureBox()
        Me.PictureBox73 = New System.Windows.Forms.PictureBox()
        Me.PictureBox74 = New System.Windows.Forms.PictureBox()
        Me.PictureBox75 = New System.Windows.Forms.PictureBox()
        Me.PictureBox76 = New System.Windows.Forms.PictureBox()
        Me.PictureBox77 = New System.Windows.Forms.PictureBox()
        Me.PictureBox78 = New System.Windows.Forms.PictureBox()
        Me.PictureBox79 = New System.Windows.Forms.PictureBox()
        Me.PictureBox80 = New System.Windows.Forms.PictureBox()
        Me.Brrarriba = New System.Windows.Forms.PictureBox()
        Me.rrbabajo = New System.Windows.Forms.PictureBox()
        Me.rrbfondo = New System.Windows.Forms.PictureBox()
        Me.rrbslider = New System.Windows.Forms.PictureBox()
        Me.PictureBox90 = New System.Windows.Forms.PictureBox()
        Me.rpbslider = New System.Windows.Forms.PictureBox()
        Me.rpbabajo = New System.Windows.Forms.PictureBox()
        Me.rpbarriba = New System.Windows.Forms.PictureBox()
        Me.rpbfondo = New System.Windows.Forms.PictureBox()
        Me.PictureBox50 = New System.Windows.Forms.PictureBox()
        Me.PictureBox81 = New System.Windows.Forms.PictureBox()
        Me.PictureBox84 = New System.Windows.Forms.PictureBox()
        Me.LbelHora = New System.Windows.Forms.Label()
        Me.PictureBox87 = New System.Windows.Forms.PictureBox()
        Me.PictureBox92 = New System.Windows.Forms.PictureBox()
        Me.PictureBox93 = New System.Windows.Forms.PictureBox()
        Me.PictureBox94 = New System.Windows.Forms.PictureBox()
        Me.PictureBox95 = New System.Windows.Forms.PictureBox()
        Me.PictureBox96 = New System.Windows.Forms.PictureBox()
        Me.PictureBox97 = New System.Windows.Forms.PictureBox()
        Me.PictureBox100 = New System.Windows.Forms.PictureBox()
        Me.PictureBox101 = New System.Windows.Forms.PictureBox()
        Me.PictureBox102 = New System.Windows.Forms.PictureBox()
        Me.PictureBox103 = New System.Windows.Forms.PictureBox()
        Me.PictureBox91 = New System.Windows.Forms.PictureBox()
        Me.PictureBox98 = New System.Windows.Forms.PictureBox()
        Me.PictureBox99 = New System.Windows.Forms.PictureBox()
        Me.PictureBox104 = New System.Windows.Forms.PictureBox()
        Me.PictureBox105 = New System.Windows.Forms.PictureBox()
        Me.PictureBox106 = New System.Windows.Forms.PictureBox()
        Me.PictureBox107 = New System.Windows.Forms.PictureBox()
        Me.PictureBox108 = New System.Windows.Forms.PictureBox()
        Me.PictureBox109 = New System.Windows.Forms.PictureBox()
        Me.PictureBox110 = New System.Windows.Forms.PictureBox()
        Me.PictureBox111 = New System.Windows.Forms.PictureBox()
        Me.Aspectru = New System.Windows.Forms.Timer(Me.components)
        Me.Label47 = New System.Windows.Forms.Label()
        Me.lblr = New System.Windows.Forms.Label()
        Me.MoniSliderback = New System.Windows.Forms.PictureBox()
        Me.PictureBox89 = New System.Windows.Forms.PictureBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Monibarra2 = New System.Windows.Forms.PictureBox()
        Me.monibarra1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox88 = New System.Windows.Forms.PictureBox()
        Me.bdjcursor = New System.Windows.Forms.PictureBox()
        Me.bdjprogreso = New System.Windows.Forms.PictureBox()
        Me.bdjback = New System.Windows.Forms.PictureBox()
        Me.PictureBox112 = New System.Windows.Forms.PictureBox()
        Me.SelBSlider = New System.Windows.Forms.PictureBox()
        Me.SelBDown = New System.Windows.Forms.PictureBox()
        Me.SelBUP = New System.Windows.Forms.PictureBox()
        Me.SelBBack = New System.Windows.Forms.PictureBox()
        Me.PictureBox117 = New System.Windows.Forms.PictureBox()
        Me.PictureBox119 = New System.Windows.Forms.PictureBox()
        Me.PictureBox121 = New System.Windows.Forms.PictureBox()
        Me.PictureBox123 = New System.Windows.Forms.PictureBox()
        Me.PictureBox132 = New System.Windows.Forms.PictureBox()
        Me.PictureBox131 = New System.Windows.Forms.PictureBox()
        Me.PictureBox118 = New System.Windows.Forms.PictureBox()
        Me.PictureBox122 = New System.Windows.Forms.PictureBox()
        Me.PictureBox120 = New System.Windows.Forms.PictureBox()
        Me.PictureBox124 = New System.Windows.Forms.PictureBox()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.PictureBox135 = New System.Windows.Forms.PictureBox()
        Me.PictureBox127 = New System.Windows.Forms.PictureBox()
        Me.PictureBox134 = New System.Windows.Forms.PictureBox()
        Me.PictureBox126 = New System.Windows.Forms.PictureBox()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.PictureBox125 = New System.Windows.Forms.PictureBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.PictureBox128 = New System.Windows.Forms.PictureBox()
        Me.PictureBox129 = New System.Windows.Forms.PictureBox()
        Me.PictureBox130 = New System.Windows.Forms.PictureBox()
        Me.PictureBox133 = New System.Windows.Forms.PictureBox()
        Me.PictureBox136 = New System.Windows.Forms.PictureBox()
        Me.Panelcj = New System.Windows.Forms.FlowLayoutPanel()
        Me.PictureBox137 = New System.Windows.Forms.PictureBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.PictureBox139 = New System.Windows.Forms.PictureBox()
        Me.PictureBox140 = New System.Windows.Forms.PictureBox()
        Me.PictureBox141 = New System.Windows.Forms.PictureBox()
        Me.PictureBox142 = New System.Windows.Forms.PictureBox()
        Me.PictureBox143 = New System.Windows.Forms.PictureBox()
        Me.PictureBox144 = New System.Windows.Forms.PictureBox()
        Me.PictureBox145 = New System.Windows.Forms.PictureBox()
        Me.PictureBox146 = New System.Windows.Forms.PictureBox()
        Me.PictureBox147 = New System.Windows.Forms.PictureBox()
        Me.PictureBox148 = New System.Windows.Forms.PictureBox()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.PictureBox149 = New System.Windows.Forms.PictureBox()
        Me.PictureBox113 = New System.Windows.Forms.PictureBox()
        Me.TxtNota = New System.Windows.Forms.TextBox()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.PictureBox114 = New System.Windows.Forms.PictureBox()
        Me.GrupSMS = New System.Windows.Forms.GroupBox()
        Me.LblSMS = New System.Windows.Forms.TextBox()
        Me.FenderSimulacro = New System.Windows.Forms.PictureBox()
        Me.FenderSimmulacro = New System.Windows.Forms.PictureBox()
        Me.PictureBox150 = New System.Windows.Forms.PictureBox()
        Me.PictureBox138 = New System.Windows.Forms.PictureBox()
        Me.LblTimeMix = New System.Windows.Forms.Label()
        Me.MoniTime = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.PictureBox151 = New System.Windows.Forms.PictureBox()
        Me.PictureBox152 = New System.Windows.Forms.PictureBox()
        Me.PictureBox153 = New System.Windows.Forms.PictureBox()
        Me.TextBase = New System.Windows.Forms.NumericUpDown()
        Me.TrackBar1 = New System.Windows.Forms.TrackBar()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer3 = New System.Windows.Forms.Timer(Me.components)
        Me.cseg = New System.Windows.Forms.Timer(Me.components)
        Me.Label63 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.TrackBar2 = New System.Windows.Forms.TrackBar()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.SatLbIndicador = New System.Windows.Forms.Label()
        Me.PictureBox115 = New System.Windows.Forms.PictureBox()
        Me.SatLbHora = New System.Windows.Forms.Label()
        Me.SatLbURL = New System.Windows.Forms.Label()
        Me.SatLbNombre = New System.Windows.Forms.Label()
        Me.picas = New System.Windows.Forms.PictureBox()
        Me.cancion2 = New System.Windows.Forms.Label()
        Me.Labelalbum = New System.Windows.Forms.Label()
        Me.PictureBox83 = New System.Windows.Forms.PictureBox()
        Me.Portadapadre = New System.Windows.Forms.PictureBox()
        Me.Portadamarco = New System.Windows.Forms.PictureBox()
        Me.PictureBox82 = New System.Windows.Forms.PictureBox()
        Me.duracion2 = New System.Windows.Forms.Label()
        Me.Artista2 = New System.Windows.Forms.Label()
        Me.PictureBox86 = New System.Windows.Forms.PictureBox()
        Me.labelgenero = New System.Windows.Forms.Label()
        Me.SatTimer = New System.Windows.Forms.Timer(Me.components)
        Me.ToolTip2 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.AxSlider1 = New AxComctlLib.AxSlider()
        Me.VolMix = New AxComctlLib.AxSlider()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.BindingSource1 = New System.Windows.Forms.BindingSource(Me.components)
        Me.dtmf = New System.Windows.Forms.Timer(Me.components)
        Me.picspectrum = New System.Windows.Forms.PictureBox()
        CType(Me.PictureBox85, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox154, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CR, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        CType(Me.SliderMix, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HScroll1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage6.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Barra1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Barra2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FernderMaster, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicFondoLista1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox36, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox37, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox38, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox39, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox40, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox41, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox42, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox43, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox44, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox53, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox54, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox56, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox57, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox58, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox59, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox60, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox63, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox64, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox65, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox66, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox67, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox68, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox69, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox70, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox71, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox45, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox46, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox47, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox48, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox49, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox51, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox52, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox55, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox61, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox62, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox72, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox73, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox74, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox75, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox76, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox77, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox78, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox79, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox80, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Brrarriba, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rrbabajo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rrbfondo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rrbslider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox90, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rpbslider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rpbabajo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rpbarriba, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rpbfondo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox50, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox81, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox84, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox87, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox92, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox93, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox94, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox95, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox96, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox97, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox100, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox101, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox102, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox103, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox91, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox98, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox99, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox104, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox105, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox106, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox107, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox108, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox109, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox110, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox111, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MoniSliderback, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox89, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Monibarra2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.monibarra1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox88, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bdjcursor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bdjprogreso, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bdjback, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox112, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SelBSlider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SelBDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SelBUP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SelBBack, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox117, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox119, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox121, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox123, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox132, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox131, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox118, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox122, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox120, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox124, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox135, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox127, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox134, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox126, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox125, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox128, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox129, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox130, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox133, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox136, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panelcj.SuspendLayout()
        CType(Me.PictureBox137, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox139, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox140, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox141, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox142, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox143, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox144, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox145, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox146, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox147, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox148, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox149, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox113, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox114, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrupSMS.SuspendLayout()
        CType(Me.FenderSimulacro, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FenderSimmulacro, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox150, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox138, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox151, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox152, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox153, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBase, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.TrackBar2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox115, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox83, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Portadapadre, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Portadamarco, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox82, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox86, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AxSlider1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VolMix, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BindingSource1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picspectrum, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PictureBox85
        '
        Me.PictureBox85.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox85.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox85.Image = My.Resources.Resources.Reloj_2
        Me.PictureBox85.Location = New System.Drawing.Point(188, 0)
        Me.PictureBox85.Name = "PictureBox85"
        Me.PictureBox85.Size = New System.Drawing.Size(37, 32)
        Me.PictureBox85.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox85.TabIndex = 421
        Me.PictureBox85.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox85, "Clic izquierdo dá la hora. Clic derecho, agrega la hora a la lista de reproducción" & _
        ".")
        '
        'PictureBox154
        '
        Me.PictureBox154.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox154.Image = CType(resources.GetObject("PictureBox154.Image"), System.Drawing.Image)
        Me.PictureBox154.Location = New System.Drawing.Point(831, 219)
        Me.PictureBox154.Name = "PictureBox154"
        Me.PictureBox154.Size = New System.Drawing.Size(52, 48)
        Me.PictureBox154.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox154.TabIndex = 436
        Me.PictureBox154.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox154, "Regresa al la carpeta anterior")
        '
        'MartiguadorTMr
        '
        Me.MartiguadorTMr.Enabled = True
        Me.MartiguadorTMr.Interval = 50
        '
        'TmrTandas
        '
        Me.TmrTandas.Enabled = True
        Me.TmrTandas.Interval = 1000
        '
        'Command15
        '
        Me.Command15.BackColor = System.Drawing.SystemColors.Control
        Me.Command15.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command15.Location = New System.Drawing.Point(282, 102)
        Me.Command15.Name = "Command15"
        Me.Command15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command15.Size = New System.Drawing.Size(97, 25)
        Me.Command15.TabIndex = 29
        Me.Command15.Text = "Automático"
        Me.Command15.UseVisualStyleBackColor = False
        '
        'Command10
        '
        Me.Command10.BackColor = System.Drawing.SystemColors.Control
        Me.Command10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command10.Location = New System.Drawing.Point(1006, 28)
        Me.Command10.Name = "Command10"
        Me.Command10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command10.Size = New System.Drawing.Size(17, 24)
        Me.Command10.TabIndex = 89
        Me.Command10.Text = "_"
        Me.ToolTip2.SetToolTip(Me.Command10, "Minimiza Midelia Radio")
        Me.Command10.UseVisualStyleBackColor = False
        '
        'activ2
        '
        Me.activ2.Interval = 2000
        '
        'Command33
        '
        Me.Command33.BackColor = System.Drawing.SystemColors.Control
        Me.Command33.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command33.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command33.Location = New System.Drawing.Point(269, 49)
        Me.Command33.Name = "Command33"
        Me.Command33.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command33.Size = New System.Drawing.Size(17, 17)
        Me.Command33.TabIndex = 55
        Me.Command33.Text = "T"
        Me.Command33.UseVisualStyleBackColor = False
        '
        'Command32
        '
        Me.Command32.BackColor = System.Drawing.SystemColors.Control
        Me.Command32.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command32.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command32.Location = New System.Drawing.Point(221, 49)
        Me.Command32.Name = "Command32"
        Me.Command32.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command32.Size = New System.Drawing.Size(49, 17)
        Me.Command32.TabIndex = 54
        Me.Command32.Text = "Bajar"
        Me.Command32.UseVisualStyleBackColor = False
        '
        'Command31
        '
        Me.Command31.BackColor = System.Drawing.SystemColors.Control
        Me.Command31.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command31.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command31.Location = New System.Drawing.Point(269, 33)
        Me.Command31.Name = "Command31"
        Me.Command31.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command31.Size = New System.Drawing.Size(17, 17)
        Me.Command31.TabIndex = 53
        Me.Command31.Text = "T"
        Me.Command31.UseVisualStyleBackColor = False
        '
        'Command28
        '
        Me.Command28.BackColor = System.Drawing.SystemColors.Control
        Me.Command28.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command28.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command28.Location = New System.Drawing.Point(221, 33)
        Me.Command28.Name = "Command28"
        Me.Command28.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command28.Size = New System.Drawing.Size(49, 17)
        Me.Command28.TabIndex = 52
        Me.Command28.Text = "Subir"
        Me.Command28.UseVisualStyleBackColor = False
        '
        'Command35
        '
        Me.Command35.BackColor = System.Drawing.SystemColors.Control
        Me.Command35.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command35.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command35.Location = New System.Drawing.Point(269, 17)
        Me.Command35.Name = "Command35"
        Me.Command35.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command35.Size = New System.Drawing.Size(17, 17)
        Me.Command35.TabIndex = 57
        Me.Command35.Text = "T"
        Me.Command35.UseVisualStyleBackColor = False
        '
        'Command34
        '
        Me.Command34.BackColor = System.Drawing.SystemColors.Control
        Me.Command34.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command34.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command34.Location = New System.Drawing.Point(221, 17)
        Me.Command34.Name = "Command34"
        Me.Command34.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command34.Size = New System.Drawing.Size(49, 17)
        Me.Command34.TabIndex = 56
        Me.Command34.Text = "Borrar"
        Me.Command34.UseVisualStyleBackColor = False
        '
        'Command12
        '
        Me.Command12.BackColor = System.Drawing.SystemColors.Control
        Me.Command12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command12.Location = New System.Drawing.Point(3, 72)
        Me.Command12.Name = "Command12"
        Me.Command12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command12.Size = New System.Drawing.Size(123, 21)
        Me.Command12.TabIndex = 72
        Me.Command12.Text = "Configurar"
        Me.Command12.UseVisualStyleBackColor = False
        '
        'TimerMix3
        '
        Me.TimerMix3.Enabled = True
        '
        'TimerNextMix
        '
        Me.TimerNextMix.Interval = 400
        '
        'Command22
        '
        Me.Command22.BackColor = System.Drawing.SystemColors.Control
        Me.Command22.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command22.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command22.Location = New System.Drawing.Point(56, 179)
        Me.Command22.Name = "Command22"
        Me.Command22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command22.Size = New System.Drawing.Size(41, 25)
        Me.Command22.TabIndex = 71
        Me.Command22.Text = "Play"
        Me.Command22.UseVisualStyleBackColor = False
        '
        'Command25
        '
        Me.Command25.BackColor = System.Drawing.SystemColors.Control
        Me.Command25.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command25.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command25.Location = New System.Drawing.Point(160, 200)
        Me.Command25.Name = "Command25"
        Me.Command25.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command25.Size = New System.Drawing.Size(41, 25)
        Me.Command25.TabIndex = 70
        Me.Command25.Text = "Parar"
        Me.Command25.UseVisualStyleBackColor = False
        Me.Command25.Visible = False
        '
        'ChkRepetir
        '
        Me.ChkRepetir.AutoSize = True
        Me.ChkRepetir.BackColor = System.Drawing.Color.Transparent
        Me.ChkRepetir.Checked = True
        Me.ChkRepetir.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkRepetir.Cursor = System.Windows.Forms.Cursors.Default
        Me.ChkRepetir.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ChkRepetir.Location = New System.Drawing.Point(3, 122)
        Me.ChkRepetir.Name = "ChkRepetir"
        Me.ChkRepetir.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ChkRepetir.Size = New System.Drawing.Size(108, 17)
        Me.ChkRepetir.TabIndex = 69
        Me.ChkRepetir.Text = "Repetir Individual"
        Me.ChkRepetir.UseVisualStyleBackColor = False
        '
        'ContadorA
        '
        Me.ContadorA.Enabled = True
        '
        'TimerComandos
        '
        Me.TimerComandos.Enabled = True
        Me.TimerComandos.Interval = 200
        '
        'BtSubir
        '
        Me.BtSubir.BackColor = System.Drawing.SystemColors.Control
        Me.BtSubir.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtSubir.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtSubir.Location = New System.Drawing.Point(266, 187)
        Me.BtSubir.Name = "BtSubir"
        Me.BtSubir.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtSubir.Size = New System.Drawing.Size(49, 25)
        Me.BtSubir.TabIndex = 44
        Me.BtSubir.Text = "Subir"
        Me.BtSubir.UseVisualStyleBackColor = False
        Me.BtSubir.Visible = False
        '
        'Btbajar
        '
        Me.Btbajar.BackColor = System.Drawing.SystemColors.Control
        Me.Btbajar.Cursor = System.Windows.Forms.Cursors.Default
        Me.Btbajar.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Btbajar.Location = New System.Drawing.Point(273, 187)
        Me.Btbajar.Name = "Btbajar"
        Me.Btbajar.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Btbajar.Size = New System.Drawing.Size(49, 25)
        Me.Btbajar.TabIndex = 43
        Me.Btbajar.Text = "Bajar"
        Me.Btbajar.UseVisualStyleBackColor = False
        Me.Btbajar.Visible = False
        '
        'TimerMix2
        '
        Me.TimerMix2.Interval = 27
        '
        'AutoNex
        '
        Me.AutoNex.Enabled = True
        '
        'TimerListS
        '
        Me.TimerListS.Enabled = True
        Me.TimerListS.Interval = 10
        '
        'listS
        '
        Me.listS.BackColor = System.Drawing.SystemColors.Window
        Me.listS.Cursor = System.Windows.Forms.Cursors.Default
        Me.listS.ForeColor = System.Drawing.SystemColors.WindowText
        Me.listS.Location = New System.Drawing.Point(40, 32)
        Me.listS.Name = "listS"
        Me.listS.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.listS.Size = New System.Drawing.Size(25, 30)
        Me.listS.TabIndex = 32
        Me.listS.Visible = False
        '
        'Command19
        '
        Me.Command19.BackColor = System.Drawing.SystemColors.Control
        Me.Command19.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command19.Location = New System.Drawing.Point(1006, 4)
        Me.Command19.Name = "Command19"
        Me.Command19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command19.Size = New System.Drawing.Size(17, 24)
        Me.Command19.TabIndex = 30
        Me.Command19.Text = "X"
        Me.ToolTip2.SetToolTip(Me.Command19, "Sale de Midelia Radio")
        Me.Command19.UseVisualStyleBackColor = False
        '
        'ActivadorTimers
        '
        Me.ActivadorTimers.Enabled = True
        Me.ActivadorTimers.Interval = 1000
        '
        'Text6
        '
        Me.Text6.AcceptsReturn = True
        Me.Text6.BackColor = System.Drawing.Color.DodgerBlue
        Me.Text6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Text6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text6.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Text6.ForeColor = System.Drawing.Color.White
        Me.Text6.Location = New System.Drawing.Point(613, 242)
        Me.Text6.MaxLength = 0
        Me.Text6.Name = "Text6"
        Me.Text6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text6.Size = New System.Drawing.Size(185, 22)
        Me.Text6.TabIndex = 23
        Me.Text6.Text = "Buscar..."
        Me.ToolTip2.SetToolTip(Me.Text6, "Para buscar en música o carpetas de radio, primero haga clic en la carpeta corres" & _
        "pondiente")
        '
        'Timer7
        '
        Me.Timer7.Enabled = True
        Me.Timer7.Interval = 1000
        '
        'Timer6
        '
        Me.Timer6.Enabled = True
        Me.Timer6.Interval = 1000
        '
        'rLista
        '
        Me.rLista.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.rLista.ForeColor = System.Drawing.SystemColors.WindowText
        Me.rLista.FullRowSelect = True
        Me.rLista.HideSelection = False
        Me.rLista.Items.AddRange(New System.Windows.Forms.ListViewItem() {ListViewItem1, ListViewItem2, ListViewItem3, ListViewItem4})
        Me.rLista.Location = New System.Drawing.Point(64, 216)
        Me.rLista.Name = "rLista"
        Me.rLista.Size = New System.Drawing.Size(368, 101)
        Me.rLista.TabIndex = 50
        Me.rLista.UseCompatibleStateImageBehavior = False
        Me.rLista.View = System.Windows.Forms.View.Details
        '
        'rrLista
        '
        Me.rrLista.BackColor = System.Drawing.Color.Yellow
        Me.rrLista.ForeColor = System.Drawing.SystemColors.WindowText
        Me.rrLista.FullRowSelect = True
        Me.rrLista.HideSelection = False
        Me.rrLista.Location = New System.Drawing.Point(73, 100)
        Me.rrLista.MultiSelect = False
        Me.rrLista.Name = "rrLista"
        Me.rrLista.Size = New System.Drawing.Size(370, 212)
        Me.rrLista.TabIndex = 51
        Me.rrLista.UseCompatibleStateImageBehavior = False
        Me.rrLista.View = System.Windows.Forms.View.Details
        '
        'rrrLista
        '
        Me.rrrLista.BackColor = System.Drawing.Color.Violet
        Me.rrrLista.ForeColor = System.Drawing.SystemColors.WindowText
        Me.rrrLista.FullRowSelect = True
        Me.rrrLista.HideSelection = False
        Me.rrrLista.Location = New System.Drawing.Point(116, 59)
        Me.rrrLista.MultiSelect = False
        Me.rrrLista.Name = "rrrLista"
        Me.rrrLista.Size = New System.Drawing.Size(171, 47)
        Me.rrrLista.TabIndex = 67
        Me.rrrLista.UseCompatibleStateImageBehavior = False
        Me.rrrLista.View = System.Windows.Forms.View.Details
        '
        'rrrrlista
        '
        Me.rrrrlista.BackColor = System.Drawing.Color.LawnGreen
        Me.rrrrlista.ForeColor = System.Drawing.SystemColors.WindowText
        Me.rrrrlista.FullRowSelect = True
        Me.rrrrlista.HideSelection = False
        Me.rrrrlista.Location = New System.Drawing.Point(369, 55)
        Me.rrrrlista.MultiSelect = False
        Me.rrrrlista.Name = "rrrrlista"
        Me.rrrrlista.Size = New System.Drawing.Size(105, 64)
        Me.rrrrlista.TabIndex = 76
        Me.rrrrlista.UseCompatibleStateImageBehavior = False
        Me.rrrrlista.View = System.Windows.Forms.View.Details
        '
        'OR1
        '
        Me.OR1.BackColor = System.Drawing.Color.Transparent
        Me.OR1.Checked = True
        Me.OR1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.OR1.Cursor = System.Windows.Forms.Cursors.Default
        Me.OR1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OR1.Location = New System.Drawing.Point(3, 99)
        Me.OR1.Name = "OR1"
        Me.OR1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OR1.Size = New System.Drawing.Size(57, 17)
        Me.OR1.TabIndex = 74
        Me.OR1.Text = "Master"
        Me.OR1.UseVisualStyleBackColor = False
        '
        'OR2
        '
        Me.OR2.BackColor = System.Drawing.Color.Transparent
        Me.OR2.Checked = True
        Me.OR2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.OR2.Cursor = System.Windows.Forms.Cursors.Default
        Me.OR2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OR2.Location = New System.Drawing.Point(66, 99)
        Me.OR2.Name = "OR2"
        Me.OR2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OR2.Size = New System.Drawing.Size(57, 17)
        Me.OR2.TabIndex = 75
        Me.OR2.Text = "Mixer"
        Me.OR2.UseVisualStyleBackColor = False
        '
        'Banner
        '
        Me.Banner.BackColor = System.Drawing.Color.Transparent
        Me.Banner.Cursor = System.Windows.Forms.Cursors.Default
        Me.Banner.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Banner.ForeColor = System.Drawing.Color.White
        Me.Banner.Location = New System.Drawing.Point(634, 4)
        Me.Banner.Name = "Banner"
        Me.Banner.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Banner.Size = New System.Drawing.Size(356, 24)
        Me.Banner.TabIndex = 91
        Me.Banner.Text = "Emisora Horizonte Estéreo"
        Me.Banner.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Location = New System.Drawing.Point(76, 12)
        Me.Label14.Name = "Label14"
        Me.Label14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label14.Size = New System.Drawing.Size(65, 17)
        Me.Label14.TabIndex = 39
        Me.Label14.Text = "Esperando"
        '
        'LabelMix
        '
        Me.LabelMix.AutoSize = True
        Me.LabelMix.BackColor = System.Drawing.SystemColors.Control
        Me.LabelMix.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelMix.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelMix.Location = New System.Drawing.Point(287, 155)
        Me.LabelMix.Name = "LabelMix"
        Me.LabelMix.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabelMix.Size = New System.Drawing.Size(0, 13)
        Me.LabelMix.TabIndex = 45
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label15.Location = New System.Drawing.Point(170, 171)
        Me.Label15.Name = "Label15"
        Me.Label15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label15.Size = New System.Drawing.Size(33, 17)
        Me.Label15.TabIndex = 40
        Me.Label15.Text = "Base:"
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.SystemColors.Control
        Me.Label13.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.Location = New System.Drawing.Point(451, 60)
        Me.Label13.Name = "Label13"
        Me.Label13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label13.Size = New System.Drawing.Size(41, 25)
        Me.Label13.TabIndex = 34
        Me.Label13.Text = "Label13"
        Me.Label13.Visible = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.SystemColors.Control
        Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Location = New System.Drawing.Point(562, 72)
        Me.Label12.Name = "Label12"
        Me.Label12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label12.Size = New System.Drawing.Size(45, 13)
        Me.Label12.TabIndex = 33
        Me.Label12.Text = "Label12"
        Me.Label12.Visible = False
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.SystemColors.Control
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(366, 65)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.Size = New System.Drawing.Size(81, 25)
        Me.Label9.TabIndex = 31
        Me.Label9.Text = "Label9"
        Me.Label9.Visible = False
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.SystemColors.Control
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(499, 65)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(57, 17)
        Me.Label8.TabIndex = 28
        Me.Label8.Text = "Label8"
        Me.Label8.Visible = False
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.Location = New System.Drawing.Point(600, 439)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(511, 359)
        Me.TabControl1.TabIndex = 115
        Me.TabControl1.Visible = False
        '
        'TabPage1
        '
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(503, 333)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Música"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(503, 333)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Radio"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.rLista)
        Me.TabPage3.Controls.Add(Me.ListaFX)
        Me.TabPage3.Controls.Add(Me.Listasellos)
        Me.TabPage3.Controls.Add(Me.listS)
        Me.TabPage3.Controls.Add(Me.rrrrlista)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(503, 333)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "TabPage3"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'ListaFX
        '
        Me.ListaFX.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ListaFX.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader6, Me.ColumnHeader7, Me.ColumnHeader8, Me.ColumnHeader9, Me.ColumnHeader10})
        Me.ListaFX.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ListaFX.FullRowSelect = True
        Me.ListaFX.HideSelection = False
        Me.ListaFX.Location = New System.Drawing.Point(82, 127)
        Me.ListaFX.Name = "ListaFX"
        Me.ListaFX.Size = New System.Drawing.Size(312, 87)
        Me.ListaFX.TabIndex = 78
        Me.ListaFX.UseCompatibleStateImageBehavior = False
        Me.ListaFX.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "Artista"
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "Canción"
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "Duración"
        Me.ColumnHeader8.Width = 38
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "Path"
        Me.ColumnHeader9.Width = 28
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.Text = "Tipo"
        '
        'Listasellos
        '
        Me.Listasellos.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Listasellos.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5})
        Me.Listasellos.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Listasellos.FullRowSelect = True
        Me.Listasellos.HideSelection = False
        Me.Listasellos.Location = New System.Drawing.Point(84, 16)
        Me.Listasellos.Name = "Listasellos"
        Me.Listasellos.Size = New System.Drawing.Size(251, 108)
        Me.Listasellos.TabIndex = 77
        Me.Listasellos.UseCompatibleStateImageBehavior = False
        Me.Listasellos.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Artista"
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Canción"
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Duración"
        Me.ColumnHeader3.Width = 38
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Path"
        Me.ColumnHeader4.Width = 28
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "Tipo"
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.rrLista)
        Me.TabPage4.Controls.Add(Me.Command34)
        Me.TabPage4.Controls.Add(Me.Command35)
        Me.TabPage4.Controls.Add(Me.Command28)
        Me.TabPage4.Controls.Add(Me.Command31)
        Me.TabPage4.Controls.Add(Me.Command32)
        Me.TabPage4.Controls.Add(Me.Command33)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(503, 333)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "TabPage4"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.SliderMix)
        Me.TabPage5.Controls.Add(Me.VolMix)
        Me.TabPage5.Controls.Add(Me.Label15)
        Me.TabPage5.Controls.Add(Me.LabelMix)
        Me.TabPage5.Controls.Add(Me.Label14)
        Me.TabPage5.Controls.Add(Me.HScroll1)
        Me.TabPage5.Controls.Add(Me.rrrLista)
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
        Me.InitializeComponentPart5()
    End Sub

End Class
