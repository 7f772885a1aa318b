''' <summary>
''' Shows news entries from a text file as eight fixed rows of labels and pictures over an embedded
''' browser, and opens an entry's link when its row is clicked. Load wires the row controls, reads
''' newsupdate.txt into rlista and fills the rows from offset 0. Turning the mouse wheel over a row
''' moves a scroll offset, refills the rows and moves the slider. The enter, leave, press and
''' release handlers find the row index by searching the parallel arrays, and BackPress stops a new
''' highlight until the current one is cleared. Resizing scales every top-level control by the ratio
''' of the new size to the last scaled size.
''' </summary>
Public Class newsform

    ''' <summary>
    ''' The six arrays are parallel: index i in each holds one part of visible row i, from 0 to 7,
    ''' and Crearlista fills them.
    ''' </summary>
    Dim rrback(7) As PictureBox
    Dim rrcancion(7) As Label
    Dim rrback2(7) As PictureBox
    Dim rrlogo(7) As PictureBox
    Dim rrArtista(7) As Label
    Dim rrduracion(7) As Label
    ''' <summary>
    ''' BackPress is set when a row is highlighted on mouse enter and cleared on mouse leave, so
    ''' another enter does nothing until a leave has run.
    ''' </summary>
    Dim BackPress As Boolean
    ''' <summary>
    ''' Each offset is the rlista index shown in row 0. Crr is used when the first item's fifth
    ''' column reads "Carpeta", and crrm otherwise.
    ''' </summary>
    Dim Crr As Integer, crrm As Integer
    Dim primero As Boolean
    ''' <summary>
    ''' This is set at the end of Load, so Resize ignores the resize events raised while the form is
    ''' still being built.
    ''' </summary>
    Dim nocargado As Boolean
    ''' <summary>
    ''' These hold the form size that the controls were last scaled to, not the designer size.
    ''' </summary>
    Dim ancho As Integer, alto As Integer

    Private Sub Button1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button1.Click
        ' Redraws the rows starting from the first item.
        CargarNuevaListaR(0)
    End Sub

    ''' <summary>
    ''' Reads each line of the file into ListBox1, then splits it at "&amp;" into the five columns
    ''' of rlista. For example, "A&amp;B&amp;C&amp;D&amp;E" becomes item text A with subitems B, C,
    ''' D and E. Column 0 names the title and picture, 1 the artist, 3 the address to open, and 4
    ''' the duration or the "Carpeta" marker.
    ''' </summary>
    Sub cargardatos()

        ListBox1.Items.Clear()
        rlista.Items.Clear()
        ' This uses legacy VB file number 1, which FileClose releases after the loop. The file
        ' must sit in the application folder.
        FileOpen(1, My.Application.Info.DirectoryPath.ToString & "\newsupdate.txt", OpenMode.Input)
        Dim consi As String
        Do Until EOF(1)
            consi = LineInput(1)
            ListBox1.Items.Add(consi)
        Loop
        FileClose(1)

        Dim mm(3) As String

        Dim i As Integer
        Dim cont As Integer
        For i = 0 To ListBox1.Items.Count - 1
            ' Split returns a new array, so the declared size of mm does not limit the field
            ' count. A line with fewer than five fields has no mm(4), and reading it raises an
            ' exception.
            mm = ListBox1.Items.Item(i).ToString.Split("&")
            rlista.Items.Add(mm(0))

            ' A new ListViewItem holds only its text as subitem 0, so normally the Else branches
            ' run and insert columns 1 to 4 in order.
            If rlista.Items.Item(cont).SubItems.Count > 1 Then
                rlista.Items.Item(cont).SubItems.Item(1).Text = mm(1)
            Else
                rlista.Items.Item(cont).SubItems.Insert(1, New ListViewItem.ListViewSubItem(Nothing, mm(1)))
            End If
            If rlista.Items.Item(cont).SubItems.Count > 2 Then
                rlista.Items.Item(cont).SubItems.Item(2).Text = mm(2)
            Else
                rlista.Items.Item(cont).SubItems.Insert(2, New ListViewItem.ListViewSubItem(Nothing, mm(2)))
            End If
            If rlista.Items.Item(cont).SubItems.Count > 3 Then
                rlista.Items.Item(cont).SubItems.Item(3).Text = mm(3)
            Else
                rlista.Items.Item(cont).SubItems.Insert(3, New ListViewItem.ListViewSubItem(Nothing, mm(3)))
            End If
            If rlista.Items.Item(cont).SubItems.Count > 4 Then
                rlista.Items.Item(cont).SubItems.Item(4).Text = mm(4)
            Else
                rlista.Items.Item(cont).SubItems.Insert(4, New ListViewItem.ListViewSubItem(Nothing, mm(4)))
            End If
            cont = cont + 1
        Next


    End Sub

    ''' <summary>
    ''' Maps the designer controls to the row arrays. This must run before any handler or
    ''' CargarNuevaListaR, since they all index these arrays.
    ''' </summary>
    Private Sub Crearlista()
        Dim i As Integer
        rrback(0) = PicFondoLista1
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
        ' Every part of a row shares one set of handlers, so a row reacts the same way wherever it
        ' is pointed at. Leave is not wired on rrback.
        For i = 0 To 7
            AddHandler rrback(i).MouseWheel, AddressOf rr_ruedita
            AddHandler rrcancion(i).MouseWheel, AddressOf rr_ruedita
            AddHandler rrduracion(i).MouseWheel, AddressOf rr_ruedita
            AddHandler rrArtista(i).MouseWheel, AddressOf rr_ruedita
            AddHandler rrlogo(i).MouseWheel, AddressOf rr_ruedita
            AddHandler rrduracion(i).MouseLeave, AddressOf RR_Leave
            AddHandler rrcancion(i).MouseLeave, AddressOf RR_Leave
            AddHandler rrArtista(i).MouseLeave, AddressOf RR_Leave
            AddHandler rrlogo(i).MouseLeave, AddressOf RR_Leave
            AddHandler rrback(i).MouseEnter, AddressOf RR_mousemove
            AddHandler rrduracion(i).MouseEnter, AddressOf RR_mousemove
            AddHandler rrArtista(i).MouseEnter, AddressOf RR_mousemove
            AddHandler rrcancion(i).MouseEnter, AddressOf RR_mousemove
            AddHandler rrlogo(i).MouseEnter, AddressOf RR_mousemove
            AddHandler rrcancion(i).MouseDown, AddressOf RR_Mabajo
            AddHandler rrduracion(i).MouseDown, AddressOf RR_Mabajo
            AddHandler rrArtista(i).MouseDown, AddressOf RR_Mabajo
            AddHandler rrlogo(i).MouseDown, AddressOf RR_Mabajo
            AddHandler rrback(i).MouseDown, AddressOf RR_Mabajo
            AddHandler rrcancion(i).MouseUp, AddressOf RR_Marriba
            AddHandler rrduracion(i).MouseUp, AddressOf RR_Marriba
            AddHandler rrArtista(i).MouseUp, AddressOf RR_Marriba
            AddHandler rrlogo(i).MouseUp, AddressOf RR_Marriba
            AddHandler rrback(i).MouseUp, AddressOf RR_Marriba
        Next

    End Sub

    ''' <summary>
    ''' Array.IndexOf returns -1 when sender is not in an array, so each array is searched in turn
    ''' until the row is found. The row's background is then reset and BackPress is cleared.
    ''' </summary>
    Private Sub RR_Leave(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim j As Integer
        j = Array.IndexOf(rrcancion, sender)
        If j = -1 Then
            j = Array.IndexOf(rrArtista, sender)
        End If
        If j = -1 Then
            j = Array.IndexOf(rrback, sender)
        End If
        If j = -1 Then
            j = Array.IndexOf(rrduracion, sender)
        End If
        If j = -1 Then
            j = Array.IndexOf(rrlogo, sender)
        End If
        rrback(j).Image = My.Resources.backnoselected
        rrback(j).BackColor = Color.Green
        BackPress = False
    End Sub

    ''' <summary>
    ''' Tints the row's three labels light blue while the button is held down.
    ''' </summary>
    Private Sub RR_Mabajo(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Dim j As Integer
        j = Array.IndexOf(rrcancion, sender)
        If j = -1 Then
            j = Array.IndexOf(rrArtista, sender)
        End If
        If j = -1 Then
            j = Array.IndexOf(rrback, sender)
        End If
        If j = -1 Then
            j = Array.IndexOf(rrduracion, sender)
        End If
        If j = -1 Then
            j = Array.IndexOf(rrlogo, sender)
        End If
        rrArtista(j).ForeColor = Color.LightBlue
        rrcancion(j).ForeColor = Color.LightBlue
        rrduracion(j).ForeColor = Color.LightBlue
    End Sub
    ''' <summary>
    ''' On release, the labels return to white and the item's address is opened in the browser.
    ''' </summary>
    Private Sub RR_Marriba(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Dim j As Integer
        j = Array.IndexOf(rrcancion, sender)
        If j = -1 Then
            j = Array.IndexOf(rrback, sender)
        End If
        If j = -1 Then
            j = Array.IndexOf(rrduracion, sender)
        End If
        If j = -1 Then
            j = Array.IndexOf(rrlogo, sender)
        End If
        If j = -1 Then
            j = Array.IndexOf(rrArtista, sender)
        End If

        rrArtista(j).ForeColor = Color.White
        rrcancion(j).ForeColor = Color.White
        rrduracion(j).ForeColor = Color.White
        ' j is the visible row, so the offset that rr_ruedita moves (Crr for a folder list, crrm
        ' otherwise) is added to reach the rlista item, and that item's fourth column is opened.
        If rlista.Items(0).SubItems(4).Text = "Carpeta" Then j = j + Crr Else j = j + crrm
        navegator.Navigate(rlista.Items.Item(j).SubItems.Item(3).Text)
    End Sub

    Private Sub Carpeta_Carga(ByVal Ncarpetas As String)
    End Sub
    ''' <summary>
    ''' Fills rows 0 to 7 with items VaComienzo to VaComienzo+7 and hides rows past the end of the
    ''' list. For example, with 10 items and offset 5, rows 0 to 4 show items 5 to 9 and rows 5 to 7
    ''' are hidden.
    ''' </summary>
    Private Sub CargarNuevaListaR(ByVal VaComienzo As Integer)
        ' If a picture file is missing, Image.FromFile throws. Execution then goes on with the
        ' next statement, so the row's text is still set.
        On Error Resume Next

        If VaComienzo < 0 Then
            VaComienzo = 0
        End If
        For i As Integer = 0 To 7
            If rlista.Items.Count - 1 >= i + VaComienzo Then

                ' The picture is looked up by the item's column-0 text as a .jpg file in the
                ' Pictures folder.
                rrlogo(i).Image = Image.FromFile(My.Application.Info.DirectoryPath & "\Pictures\" & rlista.Items(i + VaComienzo).SubItems.Item(0).Text & ".jpg")
                rrlogo(i).SizeMode = PictureBoxSizeMode.StretchImage
                rrcancion(i).Text = rlista.Items(i + VaComienzo).SubItems.Item(0).Text
                rrduracion(i).Text = rlista.Items(i + VaComienzo).SubItems.Item(4).Text
                rrArtista(i).Text = rlista.Items(i + VaComienzo).SubItems.Item(1).Text
                rrlogo(i).Visible = True
                rrback(i).Visible = True
                rrback2(i).Visible = True
                rrcancion(i).Visible = True
                rrArtista(i).Visible = True
                rrduracion(i).Visible = True
            Else
                rrcancion(i).Visible = False
                rrArtista(i).Visible = False
                rrduracion(i).Visible = False
                rrlogo(i).Visible = False
                rrback(i).Visible = False
                rrback2(i).Visible = False
                Application.DoEvents()
            End If
        Next
    End Sub

    ''' <summary>
    ''' Highlights the entered row's background and moves keyboard focus to its title label. This
    ''' runs only when no row is already highlighted.
    ''' </summary>
    Private Sub RR_mousemove(ByVal sender As System.Object, ByVal e As System.EventArgs)

        If BackPress = False Then
            Dim j As Integer
            j = Array.IndexOf(rrcancion, sender)
            If j = -1 Then
                j = Array.IndexOf(rrArtista, sender)
            End If
            If j = -1 Then
                j = Array.IndexOf(rrback, sender)
            End If
            If j = -1 Then
                j = Array.IndexOf(rrduracion, sender)
            End If
            If j = -1 Then
                j = Array.IndexOf(rrlogo, sender)
            End If
            rrback(j).Image = My.Resources.backlistaselected
            BackPress = True
            rrcancion(j).Focus()
        End If

    End Sub

    ''' <summary>
    ''' Places the slider: the free track height is split into Count-8 steps. For example, a 200 px
    ''' track, a 40 px slider and 18 items give 160/10 = 16 px per step. Offset 3 then puts the
    ''' slider 48 px below the bottom of Brrarriba.
    ''' </summary>
    Private Sub Barra(ByVal numero As Integer)
        Dim relocacion As Double
        Dim ancho As Double, tamaniolista As Integer
        ancho = rrbfondo.Height - (rrbslider.Height)
        tamaniolista = rlista.Items.Count - 8
        relocacion = ancho / tamaniolista
        rrbslider.Top = CInt(relocacion * numero + Brrarriba.Top + Brrarriba.Height)

    End Sub

    ''' <summary>
    ''' Any wheel movement moves the list by exactly one item. A positive Delta (wheel turned away
    ''' from the user) gives -1, and any other value gives +1.
    ''' </summary>
    Private Sub rr_ruedita(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Dim Delta As Integer
        Delta = e.Delta
        If Delta > 0 Then
            Delta = -1
        Else
            Delta = 1
        End If
        If rlista.Items(0).SubItems(4).Text = "Carpeta" Then
            ' The offset stays between 0 and Count-8, so at the far end the last row shows the
            ' last item. A move past either end is ignored.
            If Not (Delta + Crr < 0 Or Delta + Crr > (rlista.Items.Count - 8)) Then
                Crr = Crr + Delta
                CargarNuevaListaR(Crr)
                Barra(Crr)
            End If
        Else
            If Not (Delta + crrm < 0 Or Delta + crrm > (rlista.Items.Count - 8)) Then
                crrm = crrm + Delta
                CargarNuevaListaR(crrm)
                Barra(crrm)
            End If
        End If

    End Sub

    Private Sub newsform_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The rows and the news list are set up before the first rows are shown.
        Crearlista()
        cargardatos()
        CargarNuevaListaR(0)
        ' The browser lies behind the news rows, so the rows can be seen and pressed.
        navegator.SendToBack()
        nocargado = True
        ancho = Me.Width
        alto = Me.Height
    End Sub
    ''' <summary>
    ''' Scales the position and size of each direct child control by the percentage change since the
    ''' last scaling.
    ''' </summary>
    Private Sub newsform_Resize(sender As Object, e As EventArgs) Handles MyBase.Resize
        Dim precx As Integer
        Dim precy As Integer


        If nocargado Then
            ' A minimized window reports a tiny size, and scaling to it would shrink every
            ' control.
            If Me.WindowState = FormWindowState.Minimized Then
                Exit Sub
            End If
            ' FormatNumber returns a string, and assigning it to an Integer rounds it to a whole
            ' percent. For example, a width of 1000 against an ancho of 800 gives 125.
            precx = FormatNumber(Me.Width * 100 / ancho, 2)
            precy = FormatNumber(Me.Height * 100 / alto, 2)
            For Each ctl As Control In Controls
                ctl.Top = ctl.Top * precy / 100
                ctl.Left = ctl.Left * precx / 100
                ctl.Width = ctl.Width * precx / 100
                ctl.Height = ctl.Height * precy / 100
            Next
            ' The next resize is measured against the size the controls were scaled to, so the
            ' rounding of one step carries over instead of being lost.
            ancho = ancho * precx / 100
            alto = alto * precy / 100
        End If

    End Sub
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' Moves forward in the browser's history.
        navegator.GoForward()
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        ' Moves back in the browser's history.
        navegator.GoBack()
    End Sub

    Private Sub WebKitBrowser1_Load(sender As Object, e As EventArgs) Handles WebKitBrowser1.Load

    End Sub

    Private Sub navegator_Load(sender As Object, e As EventArgs) Handles navegator.Load
        ' Opens the fixed start page once the browser control has loaded.
        navegator.Navigate("espectaculos.midelia.com")
    End Sub
End Class
