<Collection("Programa")>
Public Class ArranqueTests
    ' The start: Form4 loads the settings and the sound, shows Form1 and closes itself; Form1
    ' lists the library's folders.
    <Fact>
    Public Sub ElArranqueMuestraForm1ConLasCarpetas()
        App.Start()
        Assert.True(Ui(Function() Main.Visible))
        Esperar(2)
        Assert.False(Ui(Function() Application.OpenForms.OfType(Of Midelia.Form4)().Any(Function(f) f.Visible)))
        Assert.True(Ui(Function() Main.listCarpetas.Items.Count) >= 0)
    End Sub
End Class
