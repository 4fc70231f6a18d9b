Imports System.IO
Imports System.Reflection
Imports System.Threading
Imports kcatch.My
Imports WMPLib

<Collection("KCatch")>
Public Class LeitorTests

    Private Shared Function Estado() As WMPPlayState
        Return Ui.Run(Function() Ui.Form1.mp1.playState)
    End Function

    ''' <summary>
    ''' Selects the first station and raises onl's OnClick directly, as a user's click would.
    ''' </summary>
    Private Shared Sub TocarPrimeira()
        Ui.Run(Sub()
                   Ui.Form1.radios.SelectedIndex = 0
                   Ui.Clicar(Ui.Form1.onl)
               End Sub)
    End Sub

    <Fact>
    Public Sub TocarSeguinteAnteriorPausaEParar()
        Ui.Programa()
        TocarPrimeira()
        ' Station addresses come from the server as its base address plus stream/ and the station
        ' id.
        Assert.Equal(Ui.Endereco & "stream/alfa", Ui.Run(Function() Ui.Form1.mp1.URL))
        ' infor1 is filled after playback starts, not at once, so the test polls for it.
        Assert.True(Ui.Wait(Function() Ui.Form1.infor1.Text = "Rádio Alfa - A reproduzir"))
        Ui.Run(Sub() Ui.Clicar(Ui.Form1.b_next))
        Assert.Equal(Ui.Endereco & "stream/norte", Ui.Run(Function() Ui.Form1.mp1.URL))
        ' b_next moves the list selection as well as the stream, so back then returns to index 0
        ' and to alfa.
        Assert.Equal(1, Ui.Run(Function() Ui.Form1.radios.SelectedIndex))
        Ui.Run(Sub() Ui.Clicar(Ui.Form1.back))
        Assert.Equal(Ui.Endereco & "stream/alfa", Ui.Run(Function() Ui.Form1.mp1.URL))
        ' Two separate menu items are used: PausaToolStripMenuItem pauses and
        ' PausaToolStripMenuItem1 resumes.
        Ui.Run(Sub() Ui.Form1.PausaToolStripMenuItem.PerformClick())
        Assert.Equal(WMPPlayState.wmppsPaused, Estado())
        Ui.Run(Sub() Ui.Form1.PausaToolStripMenuItem1.PerformClick())
        Assert.Equal(WMPPlayState.wmppsPlaying, Estado())
        Ui.Run(Sub() Ui.Clicar(Ui.Form1.offl))
        Assert.Equal(WMPPlayState.wmppsStopped, Estado())
    End Sub

    <Fact>
    Public Sub LigaDeNovoSoQuandoNaoFoiOUtilizadorAParar()
        Ui.Programa()
        TocarPrimeira()
        ' Stopping the player itself, not through offl, counts as a drop, and the program must
        ' start playing again within 13 seconds.
        Ui.Run(Sub() Ui.Form1.mp1.Ctlcontrols.stop())
        Assert.True(Ui.Wait(Function() Ui.Form1.mp1.playState = WMPPlayState.wmppsPlaying, 13))
        Ui.Run(Sub() Ui.Clicar(Ui.Form1.offl))
        ' After a stop through offl, waiting 11.5 seconds must not bring playback back.
        Thread.Sleep(11500)
        Assert.Equal(WMPPlayState.wmppsStopped, Estado())
    End Sub

    <Fact>
    Public Sub VolumeMudoCinquentaEMaisDezAteCem()
        Ui.Programa()
        ' definir_som_0 is a link label, so it needs OnLinkClicked with the args of its first
        ' link. Both the player volume and the vol slider must reach 0.
        Ui.Run(Sub() Ui.Clicar(Ui.Form1.definir_som_0, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(Ui.Form1.definir_som_0.Links(0))))
        Assert.Equal({0, 0}, Ui.Run(Function() {Ui.Form1.mp1.settings.volume, Ui.Form1.vol.Value}))
        ' Each click on vol_value adds 10, so from 0 the label reads 10.
        Ui.Run(Sub() Ui.Clicar(Ui.Form1.vol_value))
        Assert.Equal("10", Ui.Run(Function() Ui.Form1.vol_value.Text))
        Ui.Run(Sub() Ui.Clicar(Ui.Form1.definir_som_50, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(Ui.Form1.definir_som_50.Links(0))))
        Assert.Equal({50, 50}, Ui.Run(Function() {Ui.Form1.mp1.settings.volume, Ui.Form1.vol.Value}))
        ' From 50, six steps of 10 would give 110. Both values must stop at 100.
        Ui.Run(Sub()
                   For vez As Integer = 1 To 6
                       Ui.Clicar(Ui.Form1.vol_value)
                   Next
               End Sub)
        Assert.Equal({100, 100}, Ui.Run(Function() {Ui.Form1.mp1.settings.volume, Ui.Form1.vol.Value}))
    End Sub

    <Fact>
    Public Sub LogoDaEmissoraOuAvisoDeQueNaoHa()
        Ui.Programa()
        Ui.Run(Sub()
                   Ui.Form1.radios.SelectedItem = "Onda Norte"
                   Ui.Clicar(Ui.Form1.onl)
               End Sub)
        ' The two waits expect a logo on the server for Onda Norte and none for Rádio Alfa, whose
        ' turn shows logonotavailable instead.
        Assert.True(Ui.Wait(Function() Ui.Form1.logo.Visible AndAlso Ui.Form1.logo.Image IsNot Nothing))
        TocarPrimeira()
        Assert.True(Ui.Wait(Function() Ui.Form1.logonotavailable.Visible AndAlso Not Ui.Form1.logo.Visible))
    End Sub

    <Fact>
    Public Sub EstadoDoLeitorEAcercaDoPrograma()
        Ui.Programa()
        TocarPrimeira()
        Dim texto As String = Ui.Message(Sub() Ui.Form1.EstadoDoLeitorToolStripMenuItem.PerformClick())
        ' The status box lists the player state, the station name and the volume, one per line,
        ' with 50 as the starting volume.
        Assert.Equal("Estado: A reproduzir" & vbCrLf & "Emissora: Rádio Alfa" & vbCrLf & "Volume: 50", texto)
        Ui.Run(Sub() Ui.Form1.AcercaDesteProgramaToolStripMenuItem.PerformClick())
        Assert.True(Ui.Run(Function() MyProject.Forms.informacoes.Visible AndAlso MyProject.Forms.informacoes.sistema1.Text <> "(não disponível)"))
    End Sub

    <Fact>
    Public Sub SemEmissoraTocarEAPaginaDaoMensagem()
        Ui.Programa()
        ' With no station playing or selected, each of these four actions answers with a message
        ' instead of acting.
        Assert.Equal("Selecione uma emissora na lista.", Ui.Message(Sub() Ui.Clicar(Ui.Form1.onl)))
        Assert.Equal("Não está a ouvir nenhuma emissora.", Ui.Message(Sub() Ui.Form1.ie.PerformClick()))
        Assert.Equal("Selecione a emissora que quer adicionar aos favoritos.", Ui.Message(Sub() Ui.Form1.adicionarfavoritos.PerformClick()))
        Assert.Equal("Para gravar, comece por ouvir uma emissora.", Ui.Message(Sub() Ui.Form1.saveemiss.PerformClick()))
    End Sub

    <Fact>
    Public Sub GravacaoCopiaOStreamParaOFicheiroEscolhido()
        Ui.Programa()
        TocarPrimeira()
        Dim ficheiro As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "gravacao.wav")
        ' saveemiss opens a save dialog. The answer reaches the dialog's private file-name box and
        ' save button by reflection to choose the file and confirm it.
        Ui.Modal(Sub() Ui.Form1.saveemiss.PerformClick(), "DialogForm",
                 Function(f)
                     Dim dialogo As FileDialog = Ui.Form1.guardarficheiro
                     Dim campo As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Instance
                     CType(GetType(FileDialog).GetField("fileNameComboBox", campo).GetValue(dialogo), ComboBox).Text = ficheiro
                     CType(GetType(FileDialog).GetField("openSaveButton", campo).GetValue(dialogo), Button).PerformClick()
                     Return Nothing
                 End Function)
        ' Recording shows recsound, and infor1 counts the elapsed seconds.
        Assert.True(Ui.Wait(Function() Ui.Form1.recsound.Visible AndAlso Ui.Form1.infor1.Text = "A gravar: 1 s"))
        Ui.Run(Sub() Ui.Form1.saveemiss.PerformClick())
        Dim dados As Byte() = File.ReadAllBytes(ficheiro)
        Assert.Equal("RIFF", Text.Encoding.ASCII.GetString(dados, 0, 4))
        ' The server sends a 44-byte header followed by 800-byte blocks every 100 ms, so more than
        ' 800 bytes means stream audio was copied past the header.
        Assert.True(dados.Length > 800)
        ' Stopping restores the button text, hides the recording sign and shows the notif_n2
        ' notice.
        Assert.True(Ui.Run(Function() Ui.Form1.saveemiss.Text = "Gravar emissão" AndAlso Not Ui.Form1.recsound.Visible AndAlso Ui.Form1.notif_n2.Visible))
    End Sub
End Class
