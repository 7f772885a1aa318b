' A settings form for audio capture and mixing, using the BASS recording API and an ADODB
' connection named ConexioN. On load it lists BASS recording devices, then restores the saved
' choices from Tbconfiguraciones. Picking a device re-initialises BASS recording and fills the
' input list; picking an input switches BASS to that input. The mode and speed option buttons show
' or hide controls and set values on Form1, and Manual mode also sets MoManAct. Command1 writes
' the four settings back and hides the form, and both directions share the module-level input_.
Option Strict Off
Option Explicit On
Imports Un4seen.Bass
Imports Un4seen.Bass.AddOn.Fx
Friend Class vSellos
	Inherits System.Windows.Forms.Form
    Private Sub Combo1_Change()
    End Sub
    Private Sub Combo1_Click()
    End Sub

    ''' <summary>
    ''' Switches capture to one input: every listed input is turned off, then the chosen one is
    ''' turned on. A volume of -1 leaves each input's volume as it is.
    ''' </summary>
    Private Sub ComboEntrada_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ComboEntrada.SelectedIndexChanged
        Dim i As Short
        Dim level As Single

        ' get the selected device
        input_ = ComboEntrada.SelectedIndex

        ' enumerate the recording inputs
        For i = 0 To ComboEntrada.Items.Count - 1
            Bass.BASS_RecordSetInput(i, BASSInput.BASS_INPUT_OFF, -1)
        Next i
        Bass.BASS_RecordSetInput(input_, BASSInput.BASS_INPUT_ON, -1)

        ' show it's volume
        Bass.BASS_RecordGetInput(input_, level)
        ' HScroll1 runs inverted against the 0–1 input level, so a level of 0.3 gives 100 - 30 =
        ' 70.
        Form1.HScroll1.Value = CInt(100 - level * 100)
    End Sub

    ''' <summary>
    ''' Each setting is a Tbconfiguraciones row keyed by its campos value, with the value in the
    ''' third column (Fields(2)). The code edits the current record and never adds one, so each of
    ''' the four rows must already exist.
    ''' </summary>
    Private Sub guardarlo()
        Dim TbConfiguraciones As New ADODB.Recordset
        TbConfiguraciones.Open("Select * from Tbconfiguraciones where campos='MixAtaque'", ConexioN, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        ' If none of the three buttons is checked, the field keeps its stored value.
        If OpVelocidad1.Checked = True Then TbConfiguraciones.Fields(2).Value = "1"
        If OpVelocidad2.Checked = True Then TbConfiguraciones.Fields(2).Value = "2"
        If OpVelocidad3.Checked = True Then TbConfiguraciones.Fields(2).Value = "3"
        TbConfiguraciones.Update()
        TbConfiguraciones.Close()
        TbConfiguraciones.Open("Select * from Tbconfiguraciones where campos='MixModo'", ConexioN, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If OpExtremo.Checked = True Then TbConfiguraciones.Fields(2).Value = "1"
        If OpBase.Checked = True Then TbConfiguraciones.Fields(2).Value = "2"
        If OpManual.Checked = True Then TbConfiguraciones.Fields(2).Value = "3"
        TbConfiguraciones.Update()
        TbConfiguraciones.Close()
        TbConfiguraciones.Open("Select * from Tbconfiguraciones where campos='MixTarjetaInpu'", ConexioN, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        ' Stores the raw index, which is -1 when nothing is selected. CargarConfiguraciones maps
        ' any out-of-range card back to 0.
        TbConfiguraciones.Fields(2).Value = TarjetaInPut.SelectedIndex
        TbConfiguraciones.Update()
        TbConfiguraciones.Close()
        TbConfiguraciones.Open("Select * from Tbconfiguraciones where campos='ComboEntradas'", ConexioN, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        TbConfiguraciones.Fields(2).Value = ComboEntrada.SelectedIndex
        TbConfiguraciones.Update()
        TbConfiguraciones.Close()
    End Sub

    Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
        ' Saves before hiding. The form is only hidden, so its controls keep their state for the
        ' next showing.
        guardarlo()
        Me.Hide()
    End Sub
    ''' <summary>
    ''' Reads the same four rows that guardarlo writes. Checking an option button here runs its
    ''' CheckedChanged handler, so loading also applies the mode and speed to Form1.
    ''' </summary>
    Private Sub CargarConfiguraciones()
        Dim TbConfiguraciones As New ADODB.RecordsetClass
        TbConfiguraciones.Open("Select * from Tbconfiguraciones where campos='MixAtaque'", ConexioN, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TbConfiguraciones.Fields(2).Value = "1" Then OpVelocidad1.Checked = True
        If TbConfiguraciones.Fields(2).Value = "2" Then OpVelocidad2.Checked = True
        If TbConfiguraciones.Fields(2).Value = "3" Then OpVelocidad3.Checked = True
        TbConfiguraciones.Update()
        TbConfiguraciones.Close()
        TbConfiguraciones.Open("Select * from Tbconfiguraciones where campos='MixModo'", ConexioN, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TbConfiguraciones.Fields(2).Value = "1" Then OpExtremo.Checked = True
        If TbConfiguraciones.Fields(2).Value = "2" Then OpBase.Checked = True
        If TbConfiguraciones.Fields(2).Value = "3" Then OpManual.Checked = True
        TbConfiguraciones.Update()
        TbConfiguraciones.Close()
        ' Picking the card starts it (TarjetaInPut_SelectedIndexChanged) and lists its inputs, so
        ' the saved input is picked after it. With no saved card (-1) the first one is taken.
        Dim tarjeta, entrada As Short
        TbConfiguraciones.Open("Select * from Tbconfiguraciones where campos='MixTarjetaInpu'", ConexioN, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        ' Val yields 0 for non-numeric text, and the result is narrowed to Short.
        tarjeta = Val(TbConfiguraciones.Fields(2).Value)
        TbConfiguraciones.Close()
        ' For example, a saved card of 5 with two devices listed falls back to 0.
        If tarjeta < 0 Or tarjeta >= TarjetaInPut.Items.Count Then tarjeta = 0
        If TarjetaInPut.Items.Count > 0 Then TarjetaInPut.SelectedIndex = tarjeta
        TbConfiguraciones.Open("Select * from Tbconfiguraciones where campos='ComboEntradas'", ConexioN, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        entrada = Val(TbConfiguraciones.Fields(2).Value)
        TbConfiguraciones.Close()
        ' The saved input is applied only if it exists on the card just started. Otherwise the
        ' input the card handler picked remains selected.
        If entrada >= 0 And entrada < ComboEntrada.Items.Count Then ComboEntrada.SelectedIndex = entrada
    End Sub

    ''' <summary>
    ''' Lists the recording devices that BASS reports. Item i is recording device i, the number
    ''' TarjetaInPut_SelectedIndexChanged passes to BASS_RecordInit.
    ''' </summary>
    Private Sub CargarTarjetas()
        Dim info As New BASS_DEVICEINFO
        Dim n As Integer
        TarjetaInPut.Items.Clear()
        ' Device numbers start at 0 and the loop stops at the first number for which BASS returns
        ' False. The same info object is refilled on each pass.
        Do While Bass.BASS_RecordGetDeviceInfo(n, info)
            TarjetaInPut.Items.Add(info.name)
            n = n + 1
        Loop
    End Sub
    Private Sub Dialog1_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' The device list must be filled first, because CargarConfiguraciones selects the saved
        ' card by index in it.
        CargarTarjetas()
        CargarConfiguraciones()
    End Sub
    ''' <summary>
    ''' Only the button becoming checked acts. eventSender.Checked is resolved late, which Option
    ''' Strict Off permits.
    ''' </summary>
    Private Sub OpBase_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OpBase.CheckedChanged
        Dim Enabled As Boolean = eventSender.Checked
        If Enabled Then
            Form1.Label15.Visible = True
            Form1.TextBase.Visible = True
            ' Choosing Base resets the base value to 15 each time, replacing whatever was typed.
            Form1.TextBase.Text = "15"
            OpVelocidad1.Visible = True
            OpVelocidad2.Visible = True
            OpVelocidad3.Visible = True
            Form1.HScroll1.Visible = True
            Form1.Btbajar.Visible = False
            Form1.BtSubir.Visible = False
            Frame2.Visible = True
            ' Lets Form1 repaint its changed controls before the handler returns.
            System.Windows.Forms.Application.DoEvents()
        End If
    End Sub

    ''' <summary>
    ''' Same as Base, except the base label and text box are hidden and no base value is set.
    ''' </summary>
    Private Sub OpExtremo_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OpExtremo.CheckedChanged
        Dim Enabled As Boolean = eventSender.Checked
        If Enabled Then
            Form1.Label15.Visible = False
            Form1.TextBase.Visible = False
            OpVelocidad1.Visible = True
            OpVelocidad2.Visible = True
            OpVelocidad3.Visible = True
            Form1.HScroll1.Visible = True
            Form1.Btbajar.Visible = False
            Form1.BtSubir.Visible = False
            Frame2.Visible = True
            System.Windows.Forms.Application.DoEvents()
        End If
    End Sub

    ''' <summary>
    ''' Unlike the other modes, this one hides the slider, shows only Btbajar and leaves the speed
    ''' buttons and Frame2 unchanged. MoManAct follows the button's checked state both ways.
    ''' </summary>
    Private Sub OpManual_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OpManual.CheckedChanged
        If OpManual.Checked = True Then
            Form1.Label15.Visible = True
            Form1.TextBase.Visible = True
            Form1.HScroll1.Visible = False
            Form1.Btbajar.Visible = True
            System.Windows.Forms.Application.DoEvents()
            Form1.Label14.Text = "Esperando"
            System.Windows.Forms.Application.DoEvents()
            MoManAct = True
        Else
            MoManAct = False
        End If
    End Sub
    ''' <summary>
    ''' Speed presets pair two values for Form1: option 1 sets 20 and 10, option 2 sets 16 and 8,
    ''' option 3 sets 12 and 3.
    ''' </summary>
    Private Sub OpVelocidad1_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OpVelocidad1.CheckedChanged
        Dim Enabled As Boolean = eventSender.Checked
        If Enabled Then
            Form1.TextVelocidad = "20"
            Form1.TextVelocidad2 = "10"
        End If
    End Sub

    Private Sub OpVelocidad2_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OpVelocidad2.CheckedChanged
        Dim Enabled As Boolean = eventSender.Checked
        If Enabled Then
            Form1.TextVelocidad = "16"
            Form1.TextVelocidad2 = "8"
        End If
    End Sub

    Private Sub OpVelocidad3_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OpVelocidad3.CheckedChanged
        Dim Enabled As Boolean = eventSender.Checked
        If Enabled Then
            Form1.TextVelocidad = "12"
            Form1.TextVelocidad2 = "3"
        End If
    End Sub

    Private Sub TarjetaInPut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TarjetaInPut.Click

    End Sub

    ''' <summary>
    ''' Any previous recording init is freed first, so only the selected device stays initialised.
    ''' </summary>
    Private Sub TarjetaInPut_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TarjetaInPut.SelectedIndexChanged
        ' free the previous init
        Bass.BASS_RecordFree()

        ' initialize the selected recording device
        If Bass.BASS_RecordInit(TarjetaInPut.SelectedIndex) = False Then
            ' The error is only shown, and input listing still runs afterwards.
            CMsg.PantallaMSG("No se ha podido iniciar el dispositivo de entrada de audio", "", "Error en dispositivo de entrada de sonido.")
        End If

        ' get the recording inputs
        ComboEntrada.Items.Clear()
        Dim i As Short
        Dim level As Single
        ' Inputs are numbered from 0 until BASS returns an empty name. The name is fetched twice
        ' per input.
        Do While Bass.BASS_RecordGetInputName(i) <> ""
            ComboEntrada.Items.Add(Bass.BASS_RecordGetInputName(i))
            ' A return of 0 marks the input taken as active. If several inputs return 0, the last
            ' one wins. Unlike HScroll1, TrackBar1 is not inverted and runs 0 to 10, as
            ' TrackBar1_Scroll reads it (Value / 10): a level of 0.4 gives 4.
            If Bass.BASS_RecordGetInput(i, level) = 0 Then
                ' Setting SelectedIndex runs ComboEntrada_SelectedIndexChanged inside this loop,
                ' and that handler switches off only the inputs listed so far.
                ComboEntrada.SelectedIndex = i
                input_ = i
                Form1.TrackBar1.Value = CInt(level * 10)
            End If
            i = i + 1
        Loop

    End Sub
End Class
