' Maps the form's designer controls into indexed arrays so five effect slots, five "sel" rows,
' eight "rr" rows and five "rp" rows can each be handled by slot number, and starts playback of a
' file on a second output device. Crearlista pairs controls by array index, reparents each row's
' labels onto that row's background picture box, and attaches one shared handler per event kind to
' every control in the group. mandarmonitor replaces whatever stream is held in Monitor with a new
' one on outdev(1) and shows its artist and title.
Imports System
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports System.Management
Imports Un4seen.Bass
Imports System.Drawing.Drawing2D
Imports System.Security.Cryptography
Imports System.Net.Sockets
Imports System.Threading

Partial Friend Class Form1
    Inherits System.Windows.Forms.Form

    Public WithEvents ToolTip2 As ToolTip
    Public WithEvents Label65 As Label
    Public WithEvents Button1 As Button

    Public WithEvents Button2 As Button
    ''' <summary>
    ''' Declared As Object, so calls through it are late-bound; WithEvents still lets Handles
    ''' clauses elsewhere in Form1 attach to its events.
    ''' </summary>
    Public WithEvents oPhone As Object

    ''' <summary>
    ''' All arrays must already be sized before this runs: FxBack, FXtexto, the sel arrays and the
    ''' rp arrays take indices 0 to 4, and the rr arrays take 0 to 7. The slot index, not the number
    ''' in a control's name, ties controls together, so FxBack(2) is PictureBox128 and pairs with
    ''' FXtexto(2), Label59.
    ''' </summary>
    Private Sub Crearlista()
        FxBack(0) = PictureBox129
        FxBack(1) = PictureBox130
        FxBack(2) = PictureBox128
        FxBack(3) = PictureBox133
        FxBack(4) = PictureBox136


        ' FxBack gets no handlers in this method, so in the effect group only the labels react to
        ' the mouse.
        FXtexto(0) = Label61
        FXtexto(1) = Label60
        FXtexto(2) = Label59
        FXtexto(3) = Label58
        FXtexto(4) = Label57

        ' Every label gets the same five handlers, so a handler has only its sender to tell which
        ' slot fired.
        For α = 0 To 4
            AddHandler FXtexto(α).MouseDown, AddressOf FX_MouseDowm
            AddHandler FXtexto(α).MouseLeave, AddressOf FX_MouseLeave
            AddHandler FXtexto(α).MouseEnter, AddressOf FX_MouseMove
            AddHandler FXtexto(α).MouseUp, AddressOf FX_MouseUP
            AddHandler FXtexto(α).MouseWheel, AddressOf Fx_ruedita

        Next
        '------------------------------

        selBack(0) = PictureBox117
        ' For each "sel" row the five arrays at the same index form one row: background, logo, the
        ' "moni" picture, text label and time label.
        selBack(1) = PictureBox119
        selBack(2) = PictureBox121
        selBack(3) = PictureBox123
        selBack(4) = PictureBox131

        sellogo(0) = PictureBox124
        sellogo(1) = PictureBox120
        sellogo(2) = PictureBox122
        sellogo(3) = PictureBox118
        sellogo(4) = PictureBox132

        selmoni(0) = PictureBox125
        selmoni(1) = PictureBox126
        selmoni(2) = PictureBox134
        selmoni(3) = PictureBox127
        selmoni(4) = PictureBox135

        seltexto(0) = Label5
        seltexto(1) = Label7
        seltexto(2) = Label48
        seltexto(3) = Label49
        seltexto(4) = Label50

        seltiempo(0) = Label51
        seltiempo(1) = Label52
        seltiempo(2) = Label54
        seltiempo(3) = Label53
        seltiempo(4) = Label55




        For ZZ = 0 To 4
            ' Moving the label into the picture box makes Color.Transparent show that picture
            ' box's image behind the text; a WinForms transparent background only paints the
            ' parent's background.
            seltexto(ZZ).Parent = selBack(ZZ)
            seltexto(ZZ).BackColor = Color.Transparent
            ' Changing Parent leaves the Location numbers as they were, so they are read as form
            ' coordinates, sent to the screen and back into the new parent's client space, and the
            ' label stays where it appeared. Example: a label at form point (120, 40) over a box
            ' whose client area starts at form point (100, 30) ends up at (20, 10). This holds
            ' only if the label was placed directly on the form.
            seltexto(ZZ).Location = selBack(ZZ).PointToClient(Me.PointToScreen(seltexto(ZZ).Location))
            seltexto(ZZ).TextAlign = ContentAlignment.MiddleLeft
            seltexto(ZZ).BringToFront()

            seltiempo(ZZ).Parent = selBack(ZZ)
            seltiempo(ZZ).BackColor = Color.Transparent
            seltiempo(ZZ).Location = selBack(ZZ).PointToClient(Me.PointToScreen(seltiempo(ZZ).Location))
            seltiempo(ZZ).TextAlign = ContentAlignment.MiddleRight
            seltiempo(ZZ).BringToFront()

            ' selmoni takes Click (Sel_opciones), enter, leave and wheel, but not press or
            ' release, so clicking it opens options rather than starting the press handling used
            ' on the rest of the row.
            AddHandler selmoni(ZZ).MouseLeave, AddressOf Sel_MouseLeave
            AddHandler selmoni(ZZ).Click, AddressOf Sel_opciones
            AddHandler selmoni(ZZ).MouseEnter, AddressOf Sel_MouseMove

            ' selBack gets no MouseLeave, unlike the logo, text and time controls of the same row.
            AddHandler selBack(ZZ).MouseDown, AddressOf Sel_MouseDown
            AddHandler selBack(ZZ).MouseEnter, AddressOf Sel_MouseMove
            AddHandler selBack(ZZ).MouseUp, AddressOf Sel_MouseUp
            AddHandler selBack(ZZ).MouseWheel, AddressOf Sel_ruedita


            AddHandler sellogo(ZZ).MouseDown, AddressOf Sel_MouseDown
            AddHandler sellogo(ZZ).MouseLeave, AddressOf Sel_MouseLeave
            AddHandler sellogo(ZZ).MouseEnter, AddressOf Sel_MouseMove
            AddHandler sellogo(ZZ).MouseUp, AddressOf Sel_MouseUp
            AddHandler sellogo(ZZ).MouseWheel, AddressOf Sel_ruedita

            AddHandler seltexto(ZZ).MouseDown, AddressOf Sel_MouseDown
            AddHandler seltexto(ZZ).MouseLeave, AddressOf Sel_MouseLeave
            AddHandler seltexto(ZZ).MouseEnter, AddressOf Sel_MouseMove
            AddHandler seltexto(ZZ).MouseUp, AddressOf Sel_MouseUp
            AddHandler seltexto(ZZ).MouseWheel, AddressOf Sel_ruedita

            AddHandler seltiempo(ZZ).MouseDown, AddressOf Sel_MouseDown
            AddHandler seltiempo(ZZ).MouseLeave, AddressOf Sel_MouseLeave
            AddHandler seltiempo(ZZ).MouseEnter, AddressOf Sel_MouseMove
            AddHandler seltiempo(ZZ).MouseUp, AddressOf Sel_MouseUp
            AddHandler seltiempo(ZZ).MouseWheel, AddressOf Sel_ruedita

            AddHandler selmoni(ZZ).MouseWheel, AddressOf Sel_ruedita

        Next

        '---------------------------------

        rrback(0) = PicFondoLista1
        ' The eight "rr" rows follow the same index pairing, using eight arrays; rrback2 is filled
        ' below but gets no handlers in this method.
        rrback(1) = PictureBox16
        rrback(2) = PictureBox20
        rrback(3) = PictureBox22
        rrback(4) = PictureBox24
        rrback(5) = PictureBox26
        rrback(6) = PictureBox28
        rrback(7) = PictureBox30



        rrcancion(0) = LblCLista1
        rrcancion(1) = Label4
        rrcancion(2) = Label16
        rrcancion(3) = Label19
        rrcancion(4) = Label22
        rrcancion(5) = Label25
        rrcancion(6) = Label28
        rrcancion(7) = Label31

        rrback2(0) = PictureBox14
        rrback2(1) = PictureBox15
        rrback2(2) = PictureBox19
        rrback2(3) = PictureBox21
        rrback2(4) = PictureBox23
        rrback2(5) = PictureBox25
        rrback2(6) = PictureBox27
        rrback2(7) = PictureBox29

        rrlogo(0) = PictureBox6
        rrlogo(1) = PictureBox7
        rrlogo(2) = PictureBox8
        rrlogo(3) = PictureBox9
        rrlogo(4) = PictureBox10
        rrlogo(5) = PictureBox11
        rrlogo(6) = PictureBox12
        rrlogo(7) = PictureBox13

        rrmoni(0) = PictureBox18
        rrmoni(1) = PictureBox31
        rrmoni(2) = PictureBox33
        rrmoni(3) = PictureBox35
        rrmoni(4) = PictureBox37
        rrmoni(5) = PictureBox39
        rrmoni(6) = PictureBox41
        rrmoni(7) = PictureBox43

        rrdj(0) = PictureBox17
        rrdj(1) = PictureBox32
        rrdj(2) = PictureBox34
        rrdj(3) = PictureBox36
        rrdj(4) = PictureBox38
        rrdj(5) = PictureBox40
        rrdj(6) = PictureBox42
        rrdj(7) = PictureBox44

        rrArtista(0) = LblALista1
        rrArtista(1) = Label2
        rrArtista(2) = Label10
        rrArtista(3) = Label18
        rrArtista(4) = Label21
        rrArtista(5) = Label24
        rrArtista(6) = Label27
        rrArtista(7) = Label30

        rrduracion(0) = Lbltime1
        rrduracion(1) = Label1
        rrduracion(2) = Label6
        rrduracion(3) = Label17
        rrduracion(4) = Label20
        rrduracion(5) = Label23
        rrduracion(6) = Label26
        rrduracion(7) = Label29


        ' Same reparent-and-convert step as the sel loop, for song, artist and duration labels;
        ' TextAlign is left as the designer set it here.
        For ZZ = 0 To 7
            rrcancion(ZZ).Parent = rrback(ZZ)
            rrcancion(ZZ).BackColor = Color.Transparent
            rrcancion(ZZ).Location = rrback(ZZ).PointToClient(Me.PointToScreen(rrcancion(ZZ).Location))
            rrcancion(ZZ).BringToFront()

            rrArtista(ZZ).Parent = rrback(ZZ)
            rrArtista(ZZ).BackColor = Color.Transparent
            rrArtista(ZZ).Location = rrback(ZZ).PointToClient(Me.PointToScreen(rrArtista(ZZ).Location))
            rrArtista(ZZ).BringToFront()

            rrduracion(ZZ).Parent = rrback(ZZ)
            rrduracion(ZZ).BackColor = Color.Transparent
            rrduracion(ZZ).Location = rrback(ZZ).PointToClient(Me.PointToScreen(rrduracion(ZZ).Location))
            rrduracion(ZZ).BringToFront()

            ' rrmoni and rrdj get only Click (RR_opciones) and MouseLeave; every other control in
            ' the row shares RR_Click, so a click anywhere else on a row goes through one handler.
            AddHandler rrmoni(ZZ).Click, AddressOf RR_opciones
            AddHandler rrdj(ZZ).Click, AddressOf RR_opciones
            AddHandler rrcancion(ZZ).Click, AddressOf RR_Click
            AddHandler rrduracion(ZZ).Click, AddressOf RR_Click
            AddHandler rrArtista(ZZ).Click, AddressOf RR_Click
            AddHandler rrlogo(ZZ).Click, AddressOf RR_Click
            AddHandler rrback(ZZ).Click, AddressOf RR_Click
            ' The wheel handler is attached to the background and every label and logo, so
            ' scrolling works wherever the pointer is over a row, except over rrmoni or rrdj.
            AddHandler rrback(ZZ).MouseWheel, AddressOf RR_ruedita

            AddHandler rrcancion(ZZ).MouseWheel, AddressOf RR_ruedita
            AddHandler rrduracion(ZZ).MouseWheel, AddressOf RR_ruedita
            AddHandler rrArtista(ZZ).MouseWheel, AddressOf RR_ruedita
            AddHandler rrlogo(ZZ).MouseWheel, AddressOf RR_ruedita

            ' rrback has no MouseLeave handler, while the controls stacked on it do.
            AddHandler rrduracion(ZZ).MouseLeave, AddressOf RR_Leave
            AddHandler rrcancion(ZZ).MouseLeave, AddressOf RR_Leave
            AddHandler rrArtista(ZZ).MouseLeave, AddressOf RR_Leave
            AddHandler rrlogo(ZZ).MouseLeave, AddressOf RR_Leave
            AddHandler rrmoni(ZZ).MouseLeave, AddressOf RR_Leave
            AddHandler rrdj(ZZ).MouseLeave, AddressOf RR_Leave

            ' MouseEnter, not MouseMove, is routed to RR_mousemove, so it fires once per entry
            ' into a control.
            AddHandler rrback(ZZ).MouseEnter, AddressOf RR_mousemove
            AddHandler rrduracion(ZZ).MouseEnter, AddressOf RR_mousemove
            AddHandler rrArtista(ZZ).MouseEnter, AddressOf RR_mousemove
            AddHandler rrcancion(ZZ).MouseEnter, AddressOf RR_mousemove
            AddHandler rrlogo(ZZ).MouseEnter, AddressOf RR_mousemove

            AddHandler rrcancion(ZZ).MouseDown, AddressOf RR_Mabajo
            AddHandler rrduracion(ZZ).MouseDown, AddressOf RR_Mabajo
            AddHandler rrArtista(ZZ).MouseDown, AddressOf RR_Mabajo
            AddHandler rrlogo(ZZ).MouseDown, AddressOf RR_Mabajo
            AddHandler rrback(ZZ).MouseDown, AddressOf RR_Mabajo


            AddHandler rrcancion(ZZ).MouseUp, AddressOf RR_Marriba
            AddHandler rrduracion(ZZ).MouseUp, AddressOf RR_Marriba
            AddHandler rrArtista(ZZ).MouseUp, AddressOf RR_Marriba
            AddHandler rrlogo(ZZ).MouseUp, AddressOf RR_Marriba
            AddHandler rrback(ZZ).MouseUp, AddressOf RR_Marriba


        Next


        ' Five "rp" rows; besides background, labels and logo, each row has four clickable
        ' pictures (rpmoni, rpx, rpst, rpbt) that all route to Rp_opciones.
        rpback(0) = PictureBox66
        rpback(1) = PictureBox64
        rpback(2) = PictureBox60
        rpback(3) = PictureBox58
        rpback(4) = PictureBox56

        rpcancion(0) = Label46
        rpcancion(1) = Label43
        rpcancion(2) = Label40
        rpcancion(3) = Label37
        rpcancion(4) = Label34

        ' rpback2 and rpmoni are filled in index order but with unrelated control numbers, so slot
        ' 4 uses PictureBox79 and PictureBox77.
        rpback2(0) = PictureBox65
        rpback2(1) = PictureBox63
        rpback2(2) = PictureBox59
        rpback2(3) = PictureBox57
        rpback2(4) = PictureBox79


        rplogo(0) = PictureBox71
        rplogo(1) = PictureBox70
        rplogo(2) = PictureBox69
        rplogo(3) = PictureBox68
        rplogo(4) = PictureBox67

        rpmoni(0) = PictureBox49
        rpmoni(1) = PictureBox53
        rpmoni(2) = PictureBox55
        rpmoni(3) = PictureBox73
        rpmoni(4) = PictureBox77

        rpx(0) = PictureBox50
        rpx(1) = PictureBox54
        rpx(2) = PictureBox61
        rpx(3) = PictureBox74
        rpx(4) = PictureBox78

        rpArtista(0) = Label45
        rpArtista(1) = Label42
        rpArtista(2) = Label39
        rpArtista(3) = Label36
        rpArtista(4) = Label33

        rpduracion(0) = Label44
        rpduracion(1) = Label41
        rpduracion(2) = Label38
        rpduracion(3) = Label35
        rpduracion(4) = Label32


        rpst(0) = PictureBox47
        rpst(1) = PictureBox46
        rpst(2) = PictureBox51
        rpst(3) = PictureBox62
        rpst(4) = PictureBox75


        rpbt(0) = PictureBox48
        rpbt(1) = PictureBox45
        rpbt(2) = PictureBox52
        rpbt(3) = PictureBox72
        rpbt(4) = PictureBox76


        ' Same reparenting as the rr loop; the three labels of each rp row end up as children of
        ' rpback(ZZ).
        For ZZ = 0 To 4
            rpcancion(ZZ).Parent = rpback(ZZ)
            rpcancion(ZZ).BackColor = Color.Transparent
            rpcancion(ZZ).Location = rpback(ZZ).PointToClient(Me.PointToScreen(rpcancion(ZZ).Location))
            rpcancion(ZZ).BringToFront()

            rpArtista(ZZ).Parent = rpback(ZZ)
            rpArtista(ZZ).BackColor = Color.Transparent
            rpArtista(ZZ).Location = rpback(ZZ).PointToClient(Me.PointToScreen(rpArtista(ZZ).Location))
            rpArtista(ZZ).BringToFront()

            rpduracion(ZZ).Parent = rpback(ZZ)
            rpduracion(ZZ).BackColor = Color.Transparent
            rpduracion(ZZ).Location = rpback(ZZ).PointToClient(Me.PointToScreen(rpduracion(ZZ).Location))
            rpduracion(ZZ).BringToFront()


            ' Leave and enter go to all nine controls except that rpback has no leave handler; the
            ' four option pictures get no MouseUp or wheel handlers below.
            AddHandler rpduracion(ZZ).MouseLeave, AddressOf Rp_Leave
            AddHandler rpcancion(ZZ).MouseLeave, AddressOf Rp_Leave
            AddHandler rpArtista(ZZ).MouseLeave, AddressOf Rp_Leave
            AddHandler rplogo(ZZ).MouseLeave, AddressOf Rp_Leave
            AddHandler rpx(ZZ).MouseLeave, AddressOf Rp_Leave
            AddHandler rpst(ZZ).MouseLeave, AddressOf Rp_Leave
            AddHandler rpbt(ZZ).MouseLeave, AddressOf Rp_Leave
            AddHandler rpmoni(ZZ).MouseLeave, AddressOf Rp_Leave

            ' The option pictures share one Click handler, so Rp_opciones has only its sender to
            ' tell which picture and which row was clicked.
            AddHandler rpx(ZZ).Click, AddressOf Rp_opciones
            AddHandler rpst(ZZ).Click, AddressOf Rp_opciones
            AddHandler rpbt(ZZ).Click, AddressOf Rp_opciones
            AddHandler rpmoni(ZZ).Click, AddressOf Rp_opciones

            AddHandler rpback(ZZ).MouseEnter, AddressOf Rp_mousemove
            AddHandler rpduracion(ZZ).MouseEnter, AddressOf Rp_mousemove
            AddHandler rpArtista(ZZ).MouseEnter, AddressOf Rp_mousemove
            AddHandler rpcancion(ZZ).MouseEnter, AddressOf Rp_mousemove
            AddHandler rplogo(ZZ).MouseEnter, AddressOf Rp_mousemove
            AddHandler rpx(ZZ).MouseEnter, AddressOf Rp_mousemove
            AddHandler rpst(ZZ).MouseEnter, AddressOf Rp_mousemove
            AddHandler rpbt(ZZ).MouseEnter, AddressOf Rp_mousemove
            AddHandler rpmoni(ZZ).MouseEnter, AddressOf Rp_mousemove

            ' Press is not wired for rp rows here, only release, so Rp_Mouseup runs without a
            ' matching MouseDown handler from this method.
            AddHandler rpback(ZZ).MouseUp, AddressOf Rp_Mouseup
            AddHandler rpduracion(ZZ).MouseUp, AddressOf Rp_Mouseup
            AddHandler rpArtista(ZZ).MouseUp, AddressOf Rp_Mouseup
            AddHandler rpcancion(ZZ).MouseUp, AddressOf Rp_Mouseup
            AddHandler rplogo(ZZ).MouseUp, AddressOf Rp_Mouseup


            AddHandler rpback(ZZ).MouseWheel, AddressOf rp_ruedita
            AddHandler rpduracion(ZZ).MouseWheel, AddressOf rp_ruedita
            AddHandler rpArtista(ZZ).MouseWheel, AddressOf rp_ruedita
            AddHandler rpcancion(ZZ).MouseWheel, AddressOf rp_ruedita
            AddHandler rplogo(ZZ).MouseWheel, AddressOf rp_ruedita

        Next


    End Sub

    ''' <summary>
    ''' url must be a path BASS can open; on failure a message is shown, the labels keep their old
    ''' text and Monitor is left as 0, so only one monitor stream exists at a time.
    ''' </summary>
    Public Sub mandarmonitor(url As String, martista As String, Mcancion As String)

        ' The previous stream is released first so each call leaves at most one stream in Monitor;
        ' if this were moved after the create, the old handle would be overwritten and never
        ' freed.
        Un4seen.Bass.Bass.BASS_StreamFree(Monitor)
        ' BASS_SetDevice picks the device for later calls on this thread, so it must come before
        ' the stream is created for the stream to play on outdev(1) rather than on the default
        ' output.
        Un4seen.Bass.Bass.BASS_SetDevice(outdev(1))
        ' Offset 0 and length 0 open the whole file from its start; BASS_DEFAULT gives a plain
        ' decoded stream with no extra flags.
        Monitor = Bass.BASS_StreamCreateFile(url, 0, 0, BASSFlag.BASS_DEFAULT)
        ' A zero handle means creation failed; the function returns here so play is never called
        ' on it.
        If Monitor = 0 Then
            CMsg.PantallaMSG("el monitor no puede reproductir el archivo..", url, "Error de archivo")
            Return
        End If
        ' restart False continues from the current position, which for a stream just created is
        ' its start.
        Bass.BASS_ChannelPlay(Monitor, False)
        ' Labels are updated only after playback started, so they describe the stream that is
        ' actually playing.
        moniartista.Text = martista
        monicancion.Text = Mcancion
    End Sub
End Class
