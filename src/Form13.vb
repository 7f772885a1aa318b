' Adds one time entry with day-of-week flags to Form6's ListaPersonalizada list view. On load,
' seven checkboxes are created under Label2. Button1 parses TextBox1 as hour:minute and checks
' both ranges. It then appends a row holding the hour as item text, the minute as subitem 1, and
' "X" or empty text in subitems 2 to 8 for the checkboxes. Both buttons hide the form instead of
' closing it.
Imports System.Windows.Forms

Public Class Form13
    ''' <summary>
    ''' Indices 0 to 6 match dAs and list columns 2 to 8.
    ''' </summary>
    Private checkdias(6) As CheckBox
    Private Sub Form13_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        dAs(0) = "L"
        dAs(1) = "M"
        dAs(2) = "M"
        dAs(3) = "J"
        dAs(4) = "V"
        dAs(5) = "S"
        dAs(6) = "D"
        For lwAs As Integer = 0 To 6
            checkdias(lwAs) = New CheckBox
            Me.Controls.Add(checkdias(lwAs))
            checkdias(lwAs).Visible = True
            checkdias(lwAs).Text = dAs(lwAs)
            checkdias(lwAs).AutoSize = False
            ' Each box takes a seventh of Label2's width; a 350-pixel label gives 50-pixel boxes
            ' at offsets 0, 50 and so on up to 300.
            checkdias(lwAs).Width = Label2.Width / 7
            checkdias(lwAs).Left = Label2.Left + (Label2.Width / 7) * lwAs
            checkdias(lwAs).Top = Label2.Top + Label2.Height
        Next
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim limite = ":"
        Dim mihora = Split(TextBox1.Text, limite)
        Dim current_hour As Integer
        Dim current_minute As Integer

        ' A UBound below 1 means no colon was present, and both parts must be numeric before the
        ' range comparisons below treat them as numbers.
        If UBound(mihora) < 1 OrElse Not IsNumeric(mihora(0)) OrElse Not IsNumeric(mihora(1)) Then
            MsgBox("Por Favor, corrija la hora.. Ejemplo: 16:29")
            Exit Sub
        ElseIf mihora(0) > 23 OrElse mihora(0) < 0 Then
            MsgBox("Por Favor, corrija la hora. Debe ser un número entre 0 y 23")
            ' Minus one marks an invalid part, so no row is added, but the form still hides.
            current_hour = -1
        Else
            current_hour = mihora(0)
        End If

        If mihora(1) > 59 OrElse mihora(1) < 0 Then
            MsgBox("Por Favor, corrija los minutos. Debe ser un número entre 0 y 59")
            current_minute = -1
        Else
            current_minute = mihora(1)
        End If

        If Not (current_hour = -1 Or current_minute = -1) Then
            Form6.ListaPersonalizada.Items.Add(CStr(current_hour))

            Dim cindex = Form6.ListaPersonalizada.Items.Count - 1
            ' A freshly added item holds only its text subitem, so the Insert branch is the usual
            ' path.
            If Form6.ListaPersonalizada.Items(cindex).SubItems.Count > 1 Then
                Form6.ListaPersonalizada.Items(cindex).SubItems(1).Text = CStr(current_minute)
            Else
                Form6.ListaPersonalizada.Items(cindex).SubItems.Insert(1, New ListViewItem.ListViewSubItem(Nothing, CStr(current_minute)))
            End If
            ' Column i reads checkbox i - 2, so the first box fills column 2 and the seventh fills
            ' column 8.
            For i As Integer = 2 To 8
                If checkdias(i - 2).CheckState = CheckState.Checked Then

                    If Form6.ListaPersonalizada.Items(cindex).SubItems.Count > i Then
                        Form6.ListaPersonalizada.Items(cindex).SubItems(i).Text = "X"
                    Else
                        Form6.ListaPersonalizada.Items(cindex).SubItems.Insert(i, New ListViewItem.ListViewSubItem(Nothing, "X"))

                    End If
                Else

                    If Form6.ListaPersonalizada.Items(cindex).SubItems.Count > i Then
                        Form6.ListaPersonalizada.Items(cindex).SubItems(i).Text = ""
                    Else
                        Form6.ListaPersonalizada.Items(cindex).SubItems.Insert(i, New ListViewItem.ListViewSubItem(Nothing, ""))
                    End If
                End If
            Next
        End If
        ' Hiding keeps the checkbox array and typed text for the next time the form is shown.
        Hide()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click

        Hide()

    End Sub

    Private Sub Label2_Click(sender As Object, e As EventArgs) Handles Label2.Click

    End Sub
End Class
