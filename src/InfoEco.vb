' Counts how often a chosen commercial was played between two dates and shows the result in a
' report on the infopreviwe form. Load sets a 30-day range ending today and fills the commercial
' list from the Radio table. The button reads that commercial's plays from TopMusic through
' ConexioN. It then rebuilds the reproducciones and eproducciones2 tables through stateconexions,
' which is opened at the start and closed once the writes are done. Finally it refills the report
' form's dataset from those tables and redraws the report.
Imports ADODB
Imports Microsoft.Reporting.WinForms
Public Class InfoEco

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        conectarstate()
        Dim logReg As New Recordset
        Dim logReg2 As New Recordset
        Dim logReg3 As New Recordset
        Dim rs2 As New Recordset
        Dim rs3 As New Recordset

        ' With no commercial chosen, the state connection is closed again and the handler returns
        ' before any table is emptied.
        If ComboBox1.Text = "" Then
            MsgBox("Por Favor, seleccione un comercial")
            Desconectarstate()
            Exit Sub
        End If

        ' Doubling single quotes lets a name containing an apostrophe match its Nombre value
        ' literally.
        rs3.Open("Select * from TopMusic where Tipo='Publicidad' and Nombre='" & Replace(ComboBox1.Text, "'", "''") & "'", ConexioN, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockReadOnly)


        ' Each table is emptied before its recordset is opened, so the recordset starts empty and
        ' holds only rows added by this run.
        logReg2.Open("DELETE * from reproducciones", stateconexions, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        logReg.Open("Select * from reproducciones", stateconexions, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)


        logReg3.Open("DELETE * from eproducciones2", stateconexions, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        rs2.Open("Select * from eproducciones2", stateconexions, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)


        Dim cont As String = "0"
        While (rs3.EOF = False)
            Dim buscarfecha = "/"
            Dim fecha As String()
            Dim rs2Fechactual As Integer
            Dim aux As String()
            ReDim fecha(2)
            ' The stored date is expected as day/month/year text, so index 0 is the day, 1 the
            ' month and 2 the year.
            fecha = rs3.Fields("Fecha").Value.ToString.Split(buscarfecha)

            ' Single-digit parts get a leading zero so that concatenating them gives a fixed-width
            ' yyyymmdd number, e.g. "5/3/2021" becomes "05", "03", "2021".
            For x = 0 To 2
                If CInt(fecha(x)) < 10 Then
                    fecha(x) = "0" & CInt(fecha(x))

                End If
            Next

            ' Joining year, month and day gives an integer whose numeric order is date order, e.g.
            ' 20210305.
            rs2Fechactual = CInt(fecha(2) + fecha(1) + fecha(0))

            Dim varFechaDesdeSeleccionada As Integer
            ' The picker value is turned into text with the same layout, dd/MM/yyyy, whatever the
            ' system's date format.
            aux = Split(DateTimePicker1.Value.ToString("dd'/'MM'/'yyyy"), "/", , CompareMethod.Binary)
            ' The fixed format always yields three parts, so this branch always runs and the
            ' picker date becomes a yyyymmdd number such as 20240201.
            If (UBound(aux) <> 0) Then
                For x = 0 To 2
                    If CInt(aux(x)) < 10 Then
                        aux(x) = "0" & CInt(aux(x))
                    End If
                Next
                varFechaDesdeSeleccionada = CInt(aux(2) + aux(1) + aux(0))
            End If
            Dim varFechaHastaSeleccionada As Integer
            aux = Split(DateTimePicker2.Value.ToString("dd'/'MM'/'yyyy"), "/", , CompareMethod.Binary)
            If (UBound(aux) <> 0) Then
                For x = 0 To 2
                    If CInt(aux(x)) < 10 Then
                        aux(x) = "0" & CInt(aux(x))
                    End If
                Next
                varFechaHastaSeleccionada = CInt(aux(2) + aux(1) + aux(0))
            End If

            ' Both ends are inclusive and only the date is compared, not the time. If the start
            ' date is after the end date, no row matches and cont stays "0".
            If rs2Fechactual >= varFechaDesdeSeleccionada And rs2Fechactual <= varFechaHastaSeleccionada Then
                logReg.AddNew()
                logReg.Fields("Fecha").Value = rs3.Fields("Fecha").Value
                logReg.Fields("Hora").Value = rs3.Fields("Hora").Value
                logReg.Fields("Total Menciones").Value = "1"

                logReg.Update()
                ' cont is a String, so VB converts it to a number, adds one, and stores the result
                ' back as text.
                cont = cont + 1
            End If
            rs3.MoveNext()

        End While
        rs3.Close()
        ' The summary row puts the commercial's name in Fecha2, the date range as text in Hora2,
        ' and the play count in the field at index 3.
        rs2.AddNew()
        rs2.Fields("Fecha2").Value = ComboBox1.Text
        rs2.Fields("Hora2").Value = DateTimePicker1.Value & " a " & DateTimePicker2.Value
        rs2.Fields(3).Value = cont

        rs2.Update()

        rs2.AddNew()
        rs2.Fields("Fecha2").Value = Form2.TextBox5.Text
        rs2.Fields("Hora2").Value = "ads"
        rs2.Fields("Total Menciones2").Value = "0"

        rs2.Update()
        ' All rows are written before the connection closes and before the report form fills from
        ' these tables.
        Desconectarstate()

        infopreviwe.Show()
        ' The tables are emptied and the adapters clear before filling, so rows from an earlier
        ' run do not pile up. (A Reset would drop the tables' indexes, and the report's binding
        ' sources would no longer see the new rows.)
        infopreviwe.statseDataSet.reproducciones.Clear()
        infopreviwe.statseDataSet.Datos.Clear()
        infopreviwe.statseDataSet.eproducciones2.Clear()
        infopreviwe.reproduccionesTableAdapter.ClearBeforeFill = True
        infopreviwe.DatosTableAdapter.ClearBeforeFill = True
        infopreviwe.eproducciones2TableAdapter.ClearBeforeFill = True
        infopreviwe.reproduccionesTableAdapter.Fill(infopreviwe.statseDataSet.reproducciones)
        infopreviwe.DatosTableAdapter.Fill(infopreviwe.statseDataSet.Datos)
        infopreviwe.eproducciones2TableAdapter.Fill(infopreviwe.statseDataSet.eproducciones2)
        infopreviwe.ReportViewer1.LocalReport.Refresh()
        infopreviwe.ReportViewer1.RefreshReport()


    End Sub

    Private Sub InfoEco_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Assigning the short date text sets the end to today at midnight, and the start is 30
        ' days earlier.
        DateTimePicker2.Value = My.Computer.Clock.LocalTime.ToShortDateString
        DateTimePicker1.Value = (DateTimePicker2.Value).AddDays(-30)

        cargarnombres()



    End Sub
    Private Sub cargarnombres()
        Dim auxnomc As String
        Dim rs2 As New Recordset
        rs2.Open("Select * From Radio where Carpeta='Publicidad'", ConexioN, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        auxnomc = ""
        While (rs2.EOF = False)
            ' auxnomc holds the last artist and song pair added, so a row repeating that pair
            ' right after it is skipped.
            If auxnomc <> rs2.Fields("Artista").Value & rs2.Fields("Cancion").Value Then
                ' The label built here is the text the button later matches against Nombre in
                ' TopMusic.
                If (rs2.Fields("Artista").Value = rs2.Fields("Cancion").Value) Then
                    ComboBox1.Items.Add(rs2.Fields("Artista").Value)
                Else
                    ComboBox1.Items.Add(rs2.Fields("Artista").Value & "-" & rs2.Fields("Cancion").Value)
                    auxnomc = rs2.Fields("Artista").Value & rs2.Fields("Cancion").Value
                End If
            End If
            rs2.MoveNext()

        End While
        rs2.Close()
    End Sub



    Private Sub DateTimePicker1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DateTimePicker1.ValueChanged

    End Sub

End Class
