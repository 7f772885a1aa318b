<Collection("Programa")>
Public Class ArranqueTests
    ' The start: Form4 loads the settings and the sound, shows Form1 and closes itself; Form1
    ' lists the library's folders, and this unlicensed edition shows the registration window.
    <Fact>
    Public Sub ElArranqueMuestraForm1ConLasCarpetas()
        App.Start()
        Esperar(2)
        Assert.True(Ui(Function() Main.Visible))
        Assert.False(Ui(Function() Application.OpenForms.OfType(Of Midelia.Form4)().Any(Function(f) f.Visible)))
        Assert.True(Ui(Function() Application.OpenForms.OfType(Of Midelia.Form10)().Any(Function(f) f.Visible)))
        Assert.Contains("Inicio", Ui(Function() Main.listCarpetas.Items.Cast(Of ListViewItem)().Select(Function(i) i.SubItems(1).Text).ToList()))
        Assert.Equal("2 archivos, 0 carpetas", Ui(Function() Main.rLista.Items.Cast(Of ListViewItem)().First(Function(i) i.SubItems(1).Text = "Inicio").Text))
    End Sub
End Class
