Imports kcatch.My

<Collection("KCatch")>
Public Class EmissorasTests

    Private Shared ReadOnly chave As String = "HKEY_CURRENT_USER\Software\KCatch"

    <Fact>
    Public Sub DesencriptarDevolveAListaNomeStreamSite()
        ' This input and output pin the substitution that the server applies to its station lists.
        ' Each field, including the last, ends with a comma.
        Dim lista As String = Ui.Run(Function() MyProject.Forms.Form1.desencriptar("R£@)´ N´§{#|»{{~://#}#`~l´/º|»{{~://#}#`~l´/|"))
        Assert.Equal("Radio Norte,http://exemplo/1,http://exemplo/,", lista)
    End Sub

    <Fact>
    Public Sub Form4TrocaEntreAsListasDoBrasilEDePortugal()
        Registry.CurrentUser.CreateSubKey("Software\KCatch").Close()
        ' The assertions show Form4 writing Pais 32 for the Brazilian list and 193 for the
        ' Portuguese one.
        Registry.SetValue(chave, "Pais", 193)
        ' Each station takes three fields (name, stream, site), so this list holds two stations
        ' and nemiss should read 2.
        Registry.SetValue(chave, "EmissorasBR", "Onda Carioca,s1,w1,Radio Paulista,s2,w2,")
        Ui.Run(Sub()
                   ' nradio is filled by hand, so choosing Portugal shows these three names
                   ' without asking the server.
                   MyProject.Forms.Form1.nradio = New List(Of radio) From {New radio With {.nome_radio = "Alfa"}, New radio With {.nome_radio = "Norte"}, New radio With {.nome_radio = "Sul"}}
                   MyProject.Forms.Form4.Show()
                   MyProject.Forms.Form4.brasil.PerformClick()
               End Sub)
        Assert.Equal({"Onda Carioca", "Radio Paulista"}, Ui.Run(Function() MyProject.Forms.Form1.radios.Items.Cast(Of String).ToArray))
        Assert.Equal("2", Ui.Run(Function() MyProject.Forms.Form1.nemiss.Text))
        Assert.Equal(32, Registry.GetValue(chave, "Pais", 0))
        Ui.Run(Sub()
                   MyProject.Forms.Form4.Show()
                   MyProject.Forms.Form4.portugal.PerformClick()
               End Sub)
        Assert.Equal({"Alfa", "Norte", "Sul"}, Ui.Run(Function() MyProject.Forms.Form1.radios.Items.Cast(Of String).ToArray))
        Assert.Equal("3", Ui.Run(Function() MyProject.Forms.Form1.nemiss.Text))
        Assert.Equal(193, Registry.GetValue(chave, "Pais", 0))
    End Sub

    <Fact>
    Public Sub ListasDoServidorCarregamAoIniciar()
        Ui.Programa()
        ' After startup the registry holds both lists already decoded, in the same
        ' name,stream,site, layout.
        Assert.StartsWith("Rádio Alfa," & Ui.Endereco & "stream/alfa," & Ui.Endereco & "site/alfa,Onda Norte,", CStr(Registry.GetValue(chave, "Emissoras", "")))
        Assert.StartsWith("Rádio Paulista," & Ui.Endereco & "stream/paulista,", CStr(Registry.GetValue(chave, "EmissorasBR", "")))
        Assert.Equal({"Rádio Alfa", "Onda Norte", "Rádio Atlântico"}, Ui.Run(Function() Ui.Form1.radios.Items.Cast(Of String).ToArray))
        Assert.Equal("3", Ui.Run(Function() Ui.Form1.nemiss.Text))
    End Sub

    <Fact>
    Public Sub ListaDoBrasilTocaOStreamDaEmissoraBrasileira()
        Ui.Programa()
        Ui.Run(Sub()
                   ' Clicking pais opens Form4, whose brasilband button switches the main list to
                   ' the Brazilian stations.
                   Ui.Clicar(Ui.Form1.pais)
                   MyProject.Forms.Form4.brasilband.PerformClick()
                   Ui.Form1.radios.SelectedItem = "Onda Carioca"
                   Ui.Clicar(Ui.Form1.onl)
               End Sub)
        Assert.Equal(Ui.Endereco & "stream/carioca", Ui.Run(Function() Ui.Form1.mp1.URL))
    End Sub

    <Fact>
    Public Sub PesquisaEncontraEmissorasDasDuasListasEmQualquerCaixa()
        Ui.Programa()
        Ui.Run(Sub()
                   Ui.Clicar(Ui.Form1.pesquisar)
                   ' Typing alone starts the search, which ignores case and covers both countries'
                   ' lists. The results arrive later, hence the wait on the count.
                   Ui.Form1.pesquisar.Text = "oNDA"
               End Sub)
        Assert.True(Ui.Wait(Function() Ui.Form1.lista2.Items.Count = 2))
        Assert.Equal({"Onda Norte", "Onda Carioca"}, Ui.Run(Function() Ui.Form1.lista2.Items.Cast(Of String).ToArray))
        Assert.True(Ui.Run(Function() Ui.Form1.lista2.Visible))
    End Sub
End Class
