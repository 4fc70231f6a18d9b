Imports System.IO

<Collection("KCatch")>
Public Class JanelaTests

    <Fact>
    Public Sub FavoritoGuardadoUmaVezSoEAbertoNoInicio()
        Ui.Programa()
        Ui.Run(Sub()
                   ' Adding the same station twice must leave a single entry in favoritos.db, a
                   ' comma-separated file under the user's application data folder.
                   Ui.Form1.radios.SelectedItem = "Onda Norte"
                   Ui.Form1.adicionarfavoritos.PerformClick()
                   Ui.Form1.adicionarfavoritos.PerformClick()
               End Sub)
        Dim ficheiro As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "KCatch", "favoritos.db")
        Assert.Equal(1, File.ReadAllText(ficheiro).Split(","c).Count(Function(n) n = "Onda Norte"))
        Assert.True(Ui.Run(Function() Ui.Form1.notif1.Visible))
        ' Opening a fresh window reads the favourites back from that file, and the station must
        ' appear there only once.
        Ui.Programa()
        Assert.Equal(1, Ui.Run(Function() Ui.Form1.favoritos.Items.Cast(Of String).Count(Function(n) n = "Onda Norte")))
    End Sub

    <Fact>
    Public Sub MinimizarParaABandejaEAbrirDeNovo()
        Ui.Programa()
        ' Minimizing hides the window entirely, leaving the tray item AbrirRadioOnline to show it
        ' again.
        Ui.Run(Sub() Ui.Form1.minimizar_1.PerformClick())
        Assert.False(Ui.Run(Function() Ui.Form1.Visible))
        Ui.Run(Sub() Ui.Form1.AbrirRadioOnlineToolStripMenuItem.PerformClick())
        Assert.True(Ui.Run(Function() Ui.Form1.Visible))
    End Sub

    <Fact>
    Public Sub LinhaDeComandosMostraOsArgumentos()
        Ui.Programa()
        ' The expected text is the process arguments after the executable's path, joined by single
        ' spaces.
        Assert.Equal(String.Join(" ", Environment.GetCommandLineArgs.Skip(1)), Ui.Message(Sub() Ui.Clicar(Ui.Form1.LinhaComandosProgramaToolStripMenuItem)))
    End Sub
End Class
