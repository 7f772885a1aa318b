''' <summary>
''' Fills three text boxes from a Licence object when the form loads and saves the user's edits.
''' Button1 splits the serial on dashes and needs at least three parts and a non-empty TextBox2. It
''' then passes all three fields to a new Licence, and if SaveChanges returns true it offers a
''' restart.
''' </summary>
Public Class Form10

    Private Sub Form10_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed

    End Sub

    Private Sub Form10_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim lic As New Licence(True)
        TextBox1.Text = lic.Serial
        TextBox2.Text = lic.RadioStation
        TextBox3.Text = lic.Email
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim items As String() = TextBox1.Text.Split("-"c)
        ' Only the part count is checked, not the digits; "1234-56789-0123" passes, while
        ' "1234-5678" gives two parts and resets TextBox1.
        If TextBox2.Text = "" Or items.Length < 3 Then
            MsgBox("la clave de activación debe respectar el formato ####-#####-####")
            TextBox1.Text = "0000000-000000-00000"
            Return
        End If
        Dim lic As New Licence(TextBox1.Text, TextBox2.Text, TextBox3.Text)
        If lic.SaveChanges Then
            If MsgBox("Se han guardado los cambios, para que surgan efecto debe reiniciar el programa ¿Desea hacerlo ahora?", vbYesNo) = vbYes Then
                ' A new instance is started from the application directory before End terminates
                ' this one.
                Process.Start(My.Application.Info.DirectoryPath & "\Midelia Radio.exe")
                End
            End If
        End If
    End Sub

    Private Sub Label3_Click(sender As Object, e As EventArgs) Handles Label3.Click

    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs)


    End Sub

    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Process.Start("http://ventajas.example")
    End Sub

    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub Form10_Shown(sender As Object, e As EventArgs) Handles Me.Shown

    End Sub
End Class
