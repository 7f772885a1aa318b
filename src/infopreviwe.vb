''' <summary>
''' Form that hosts a report viewer and handles events from its binding sources, disposing the
''' viewer as soon as the form begins closing.
''' </summary>
Public Class infopreviwe

    Private Sub infopreviwe_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' The viewer is disposed here, while the form is closing, so no later code for this form
        ' instance should use ReportViewer1.
        Me.ReportViewer1.Dispose()
    End Sub

    Private Sub Form15_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    End Sub

    Private Sub DatosBindingSource_CurrentChanged(sender As Object, e As EventArgs) Handles DatosBindingSource.CurrentChanged

    End Sub

    Private Sub reproduccionesBindingSource_CurrentChanged(sender As Object, e As EventArgs) Handles reproduccionesBindingSource.CurrentChanged

    End Sub

    Private Sub eproducciones2BindingSource_CurrentChanged(sender As Object, e As EventArgs) Handles eproducciones2BindingSource.CurrentChanged

    End Sub

End Class
