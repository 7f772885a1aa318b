' Two timer handlers on the main form work from the length and position of the playing channel
' chan(TextRpmain). Timer6 turns percentages of the track length into up to three trigger seconds.
' When the playing position reaches one of them, it plays a jingle from Form3.List1 or hands a
' folder to Sellar. The percentages and folders come from Form2's fields, from TopPisa/TopPisador
' for TopM, or from a weekly hour-by-hour schedule in FormSellos.List2 that falls back to a base
' row. Timer7 refreshes the clock and date labels, the elapsed, total and remaining-time texts,
' and the position bar.
Option Strict Off
Option Explicit On
Imports Un4seen.Bass
Imports Microsoft.VisualBasic.Compatibility


Partial Friend Class Form1
    Inherits System.Windows.Forms.Form
    '----------------------------------

    '----------------------------------

    '-------Sello Top
    '-------------------

    Private Sub Timer6_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer6.Tick
        Dim total As Integer
        Dim length As Integer
        Dim Duracion_Act As Integer

        ' Length and position are both cut to whole seconds, so the trigger tests below compare
        ' like with like; Duracion_Act is the elapsed second.
        length = Bass.BASS_ChannelGetLength(chan(TextRpmain), BASSMode.BASS_POS_BYTES) ' Funci?n que obtiene la longitud del archivo en bytes
        total = Bass.BASS_ChannelBytes2Seconds(chan(TextRpmain), length) 'Funci?n que convierte el valor de bytes a segundos
        Duracion_Act = Bass.BASS_ChannelBytes2Seconds(chan(TextRpmain), Bass.BASS_ChannelGetPosition(chan(TextRpmain), BASSMode.BASS_POS_BYTES))

        Velocidades()

        ' duri, durd and dur are the three trigger seconds. The value -1, or -2 further down,
        ' turns a trigger off, since a playing position counts up from zero.
        Dim dur As Short
        Dim duri As Short
        Dim durd As Short
        Dim DS, DC, DN As Double
        Dim NList As Short
        Dim d As Object
        Dim Text4 As String


        If CancionActual = "Música" Or CancionActual = "Musica" Or CancionActual = "TopM" Then 'Evitar que Sellado y salga en Imagenes y Anuncios
            If Form2.TipoSello1.Checked = True Then
                If Bass.BASS_ChannelIsActive(chan(TextRpmain)) = BASSActive.BASS_ACTIVE_PLAYING Then 'Valida si hay música activa.--------------------------
                    ' The Form2 fields hold percentages that are converted implicitly under Option
                    ' Strict Off. A non-numeric entry raises an error out of this handler, which
                    ' has no error trap. Example: 25 on a 200 s track gives duri = 50.
                    DS = Form2.Text4.Text / 100
                    DC = Form2.Text5.Text / 100
                    DN = Form2.Text6.Text / 100
                    Dim DT As Short = total
                    duri = DT * DS
                    durd = DT * DC
                    dur = DT * DN : If ChkSello(0).CheckState = CheckState.Unchecked Then duri = -1
                    If ChkSello(1).CheckState = CheckState.Unchecked Then durd = -1
                    If ChkSello(2).CheckState = CheckState.Unchecked Then dur = -1
                End If 'VALIDA SI HAY MUSICA ACTIVA.--------------------------

            Else ' OJO AQUI EMPIEZA SELLO MOVIL!-----------------------------------------------
                'TIPO SELLO
                If Bass.BASS_ChannelIsActive(chan(TextRpmain)) = BASSActive.BASS_ACTIVE_PLAYING Then 'Valida si hay música activa.--------------------------
                    Dim ncol As Short
                    Dim Fila As Short

                    ' The schedule keeps 144 items per day, which is 24 hours times 6 slots.
                    ' Example: Wednesday is 3 counting from Monday, so ncol = 2 × 144 = 288; at
                    ' hour 10, NList = 288 + 60 = 348.
                    ncol = (Weekday(Now, FirstDayOfWeek.Monday) - 1) * (24 * 6)
                    Fila = VB6.Format(TimeOfDay, "hh")
                    NList = ncol + Fila * 6

                    If CancionActual = "TopM" Then
                        DS = TopPisa1 / 100
                        DC = TopPisa2 / 100
                        DN = TopPisa3 / 100
                    Else

                        ' Slots +3 to +5 hold the percentages. A blank " " slot leaves the value
                        ' at 0, because DS, DC and DN are declared fresh on each tick.
                        If VB6.GetItemString(FormSellos.List2, NList + 3) <> " " Then DS = VB6.GetItemString(FormSellos.List2, NList + 3) / 100
                        If VB6.GetItemString(FormSellos.List2, NList + 4) <> " " Then DC = VB6.GetItemString(FormSellos.List2, NList + 4) / 100
                        If VB6.GetItemString(FormSellos.List2, NList + 5) <> " " Then DN = VB6.GetItemString(FormSellos.List2, NList + 5) / 100

                    End If

                    ' Each product is rounded when it is stored into a Short. For example, 0.333 ×
                    ' 200 gives 67.
                    Dim DT As Short = total
                    duri = DT * DS
                    durd = DT * DC
                    dur = DT * DN

                    '-------------------------------------------------------------------------
                    '  TIPO SELLARA--
                    '-------------------------------------------------------------------------
                    SelloMovil = "SelloNormal"
                    ' Slots +0 to +2 hold the folder for each trigger. A blank folder slot turns
                    ' its trigger off, whatever its percentage is.
                    If VB6.GetItemString(FormSellos.List2, NList + 0) = " " Then duri = -1
                    If VB6.GetItemString(FormSellos.List2, NList + 1) = " " Then durd = -1
                    If VB6.GetItemString(FormSellos.List2, NList + 2) = " " Then dur = -1

                    ' When the hour has no active trigger, the base row is used instead. It sits
                    ' just past the 7 × 144 = 1008 weekly items: folders at 1008 to 1010 and
                    ' percentages at 1011 to 1013.
                    If duri = -1 And durd = -1 And dur = -1 Then
                        If CancionActual = "TopM" Then
                            DS = TopPisa1 / 100
                            DC = TopPisa2 / 100
                            DN = TopPisa3 / 100
                        Else
                            DS = VB6.GetItemString(FormSellos.List2, 1011) / 100
                            DC = VB6.GetItemString(FormSellos.List2, 1012) / 100
                            DN = VB6.GetItemString(FormSellos.List2, 1013) / 100
                        End If

                        duri = DT * DS
                        durd = DT * DC
                        dur = DT * DN
                        SelloMovil = "SelloBase"
                        '----------------------------
                        Datacenter()

                        ' Datacenter() runs first because PurasVariables.Bool is read right after
                        ' it. When Bool is not "True", both the second and third triggers become
                        ' -2, which turns them off and also sets the warning condition below.
                        If PurasVariables.Bool <> "True" Then durd = -2
                        If PurasVariables.Bool <> "True" Then dur = durd
                        '-----------------------------
                        If ppo = 1 And durd = -2 Then
                            ' ppo makes the warning blink. With ppo = 1 and durd = -2, the labels
                            ' show and ppo drops to 0. The next such tick falls to Else, hides the
                            ' labels and sets ppo back to 1. The radio buttons are switched on
                            ' each showing tick.
                            FormSellos.Label37.ForeColor = Color.Red
                            ppo = 0
                            FormSellos.Label37.Visible = True
                            Form2.Label40.Visible = True
                            Form2.Label25.Visible = True
                            Form2.Radioaac.Checked = False
                            Form2.RadioButton2.Checked = True
                        Else
                            FormSellos.Label37.Visible = False
                            Form2.Label40.Visible = False
                            Form2.Label25.Visible = False
                            ppo = 1
                        End If

                        '-----------------------------
                        If VB6.GetItemString(FormSellos.List2, 1008) = " " And (CancionActual = "Música" Or CancionActual = "Musica") Then duri = -1
                        ' In the base row, a blank folder turns its trigger off only for Música;
                        ' TopM keeps its triggers.
                        If VB6.GetItemString(FormSellos.List2, 1009) = " " And (CancionActual = "Música" Or CancionActual = "Musica") Then durd = -1
                        If VB6.GetItemString(FormSellos.List2, 1010) = " " And (CancionActual = "Música" Or CancionActual = "Musica") Then dur = -1

                    End If


                    '-------------------------------------------------------------------------
                    '  FIN TIPO SELLARA--
                    '-------------------------------------------------------------------------

                End If 'VALIDA SI HAY MUSICA ACTIVA.--------------------------

            End If
            '---------------------------------


            If Bass.BASS_ChannelIsActive(chan(TextRpmain)) = BASSActive.BASS_ACTIVE_PLAYING Then 'Valida si hay música activa.--------------------------
                ' Sellado limits each match to one action. The first tick inside a matching second
                ' gives d = 1 and sets Sellado to "0", and later ticks in that second give d = 0.
                ' Any tick where no trigger matches sets d back to 1 and Sellado to "1".
                If duri = Duracion_Act Or durd = Duracion_Act Or dur = Duracion_Act Then
                    If Sellado = "1" Then
                        d = 1
                        Sellado = "0"
                    Else
                        d = 0
                    End If
                Else
                    d = 1
                    Sellado = d
                End If
                '------------------

                If duri = Duracion_Act Or durd = Duracion_Act Or dur = Duracion_Act Then

                    If Form2.TipoSello1.Checked = True Then
                        ' NSello steps through Form3.List1 only when d = 1, and wraps to 0 after
                        ' the last item. With an empty list, Count - 1 is -1, so NSello is reset
                        ' to 0.
                        NSello += d
                        If NSello > Form3.List1.Items.Count - 1 Then NSello = 0
                        ' The jingle airs through a Seller slot of the mixer, as Sellar airs the
                        ' schedule's; once per matching second, and nothing with an empty list.
                        If d = 1 And Form3.List1.Items.Count > 0 Then Tocar_FX(VB6.GetItemString(Form3.List1, NSello))
                    Else ' OJO AQUI EMPIEZA SELLO MOVIL!-----------------------------------------------
                        ' For TopM the folder is TopPisador1, 2 or 3, and ListSellos is cleared
                        ' before Sellar is called. Otherwise Text4 is read from the same schedule
                        ' row as the percentages, or from the base row when SelloMovil is
                        ' "SelloBase".
                        If duri = Duracion_Act Then
                            If CancionActual = "TopM" Then
                                FormSellos.ListSellos.Items.Clear() : SelloCarpeta = TopPisador1
                                Sellar()
                            Else
                                If SelloMovil = "SelloNormal" Then Text4 = VB6.GetItemString(FormSellos.List2, NList + 0)
                                If SelloMovil = "SelloBase" Then Text4 = VB6.GetItemString(FormSellos.List2, 1008)

                                If Text4 <> " " Then SelloCarpeta = Text4 : Sellar()
                            End If

                        End If 'DURI

                        ' The three checks are independent. If two triggers round to the same
                        ' second, Sellar is called once for each of them in turn.
                        If durd = Duracion_Act Then

                            If CancionActual = "TopM" Then
                                FormSellos.ListSellos.Items.Clear() : SelloCarpeta = TopPisador2
                                Sellar()
                            Else
                                If SelloMovil = "SelloNormal" Then Text4 = VB6.GetItemString(FormSellos.List2, NList + 1)
                                If SelloMovil = "SelloBase" Then Text4 = VB6.GetItemString(FormSellos.List2, 1009)

                                If Text4 <> "" Then
                                    FormSellos.ListSellos.Items.Clear() : SelloCarpeta = Text4
                                    Sellar()
                                End If
                            End If
                        End If

                        If dur = Duracion_Act Then
                            If CancionActual = "TopM" Then
                                FormSellos.ListSellos.Items.Clear() : SelloCarpeta = TopPisador3
                                Sellar()
                            Else
                                If SelloMovil = "SelloNormal" Then Text4 = VB6.GetItemString(FormSellos.List2, NList + 2)
                                If SelloMovil = "SelloBase" Then Text4 = VB6.GetItemString(FormSellos.List2, 1010)

                                If Text4 <> "" Then
                                    FormSellos.ListSellos.Items.Clear() : SelloCarpeta = Text4
                                    Sellar()
                                End If

                            End If
                        End If
                    End If ' OJO AQUI EMPIEZA SELLO MOVIL!-----------------------------------------------
                End If

            End If ' VALIDA SI HAY MUSICA ACTIVA.-----------------------------------------------------
        End If 'Evitar que Sellado y salga en Imagenes y Anuncios
        ' DoEvents lets the form handle pending window messages before the handler returns.
        Application.DoEvents()

    End Sub

    Private Sub Timer7_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer7.Tick
        Dim Tiempo As String
        Dim timem As Short
        Dim horas As Single
        Dim segundos As Single
        Dim minutos As Single
        Dim RESTA As Integer
        Dim TotalDuracion As String

        ' Option4 adds an AM/PM marker and Option5 shows hh:mm:ss alone. If neither is checked,
        ' LbelHora keeps its last text.
        If Form2.Option4.Checked = True Then LbelHora.Text = VB6.Format(TimeOfDay, "hh:mm:ss AMPM")
        If Form2.Option5.Checked = True Then LbelHora.Text = VB6.Format(Now, "hh:mm:ss")

        ' From here on, any error, including one from the BASS calls or the conversions, jumps to
        ' the next statement. The labels below may then keep text from an earlier tick.
        On Error Resume Next

        If Bass.BASS_ChannelIsActive(chan(TextRpmain)) = BASSActive.BASS_ACTIVE_PLAYING Then

            'Duracion Total
            Dim length As Integer
            Dim asd As String

            length = Bass.BASS_ChannelGetLength(chan(TextRpmain), BASSMode.BASS_POS_BYTES) ' Funci?n que obtiene la longitud del archivo en bytes
            RESTA = Bass.BASS_ChannelBytes2Seconds(chan(TextRpmain), length) 'Funci?n que convierte el valor de bytes a segundos
            ' timem holds whole seconds and is reused in turn for the total, the elapsed and the
            ' remaining time.
            timem = RESTA
            Dim totalm As Integer
            totalm = timem

            ' horas holds the hours as a fraction. 3725 s gives 01:02:05; under 3600 s only mm:ss is
            ' shown.
            horas = timem / 60 / 60
            segundos = timem Mod 60
            minutos = (timem Mod 3600) \ 60
            If timem >= 3600 Then
                asd = VB6.Format(Int(horas), "00") & ":" & VB6.Format(Int(minutos), "00") & ":" & VB6.Format(Int(segundos), "00")
            Else
                asd = VB6.Format(Int(minutos), "00") & ":" & VB6.Format(Int(segundos), "00")
            End If
            TotalDuracion = asd
            'FIN DURACION TOTAL


            'Duracion Actual
            timem = Bass.BASS_ChannelBytes2Seconds(chan(TextRpmain), Bass.BASS_ChannelGetPosition(chan(TextRpmain), BASSMode.BASS_POS_BYTES))
            Dim horam As Integer
            horam = timem

            If MUd = False Then


                Dim guard As Double
                Dim dw As Double
                Dim MTp As Double
                ' The bar track is 76% of the form width, plus dw, which is 2% of that track.
                ' guard is the number of pixels per second. Example: with Width 1000 and a 200 s
                ' track, the span is 760 + 15.2, so guard = 3.876 and at 100 s Barra2 sits 387.6
                ' pixels right of Barra1.Left.
                dw = (((Me.Width * 76) / 100 * 2) / 100)
                MTp = horam
                guard = ((Me.Width * 76) / 100 + dw) / totalm
                Barra2.Left = ((guard * MTp) + Barra1.Left)
                ' Barra1 is stretched to reach the middle of Barra2, so the filled part ends under
                ' the marker's centre.
                Barra1.Width = (Barra2.Left - Barra1.Left) + (Barra2.Width * 50) / 100


            End If

            ' The same hours, minutes and seconds split as for the total, applied here to the
            ' elapsed position.
            horas = timem / 60 / 60
            segundos = timem Mod 60
            minutos = (timem Mod 3600) \ 60
            If timem >= 3600 Then
                asd = VB6.Format(Int(horas), "00") & ":" & VB6.Format(Int(minutos), "00") & ":" & VB6.Format(Int(segundos), "00")
            Else
                asd = VB6.Format(Int(minutos), "00") & ":" & VB6.Format(Int(segundos), "00")
            End If
            Tiempo = asd
            'FIN DURACION ACTUAL

            timem = RESTA - (Bass.BASS_ChannelBytes2Seconds(chan(TextRpmain), Bass.BASS_ChannelGetPosition(chan(TextRpmain), BASSMode.BASS_POS_BYTES)))


            horas = timem / 60 / 60
            segundos = timem Mod 60
            minutos = (timem Mod 3600) \ 60
            If timem >= 3600 Then
                asd = VB6.Format(Int(horas), "00") & ":" & VB6.Format(Int(minutos), "00") & ":" & VB6.Format(Int(segundos), "00")
            Else
                asd = VB6.Format(Int(minutos), "00") & ":" & VB6.Format(Int(segundos), "00")
            End If
            LabelTime.Text = asd

            ' duracion2 shows elapsed over total, for example 01:15/03:20.
            duracion2.Text = Tiempo & "/" & TotalDuracion

        End If


        ' Label3 shows the upper-cased weekday, the day, the abbreviated month name and the year,
        ' for example "LUNES 5/ENE/…" on a Spanish system. Under Option Strict Off, the month
        ' number is passed to MonthName as a string and converted back.
        Label3.Text = WeekdayName(Weekday(Today, FirstDayOfWeek.System), False, FirstDayOfWeek.System).ToUpper & " " & My.Computer.Clock.LocalTime.Day & "/" & MonthName(My.Computer.Clock.LocalTime.Month.ToString.ToString, True).ToUpper & "/" & My.Computer.Clock.LocalTime.Year

    End Sub
    Private Sub Timer8_Timer()


    End Sub

    Private Sub Timer9_Timer()

    End Sub

    Private Sub TimerA1_timer()

    End Sub

End Class
