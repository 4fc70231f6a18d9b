Imports kcatch.My

Public Class ContaTests

    Private Shared Function Registar(ByVal utilizador As String, ByVal email As String, ByVal pass As String, ByVal pass2 As String) As String
        Return Ui.Message(Sub()
                              MyProject.Forms.registo = Nothing
                              MyProject.Forms.registo.Show()
                              MyProject.Forms.registo.fuser.Text = utilizador
                              MyProject.Forms.registo.femail.Text = email
                              MyProject.Forms.registo.fpass.Text = pass
                              MyProject.Forms.registo.fpass2.Text = pass2
                              MyProject.Forms.registo.nregisto.PerformClick()
                          End Sub)
    End Function

    <Fact>
    Public Sub RegistoNoServidorPassaOUtilizadorAoLoginform()
        Ui.Programa()
        Assert.StartsWith("Registo efetuado com sucesso", Registar("maria", "maria@exemplo.pt", "segredo", "segredo"))
        Assert.True(Ui.Wait(Function() MyProject.Forms.loginform.fuser.Text = "maria"))
    End Sub

    <Fact>
    Public Sub RegistoDeUmUtilizadorQueJaExisteERecusado()
        Ui.Programa()
        Registar("joana", "joana@exemplo.pt", "segredo", "segredo")
        Assert.StartsWith("Ocorreu um erro a efetuar o registo", Registar("joana", "outra@exemplo.pt", "outro", "outro"))
        Assert.True(Ui.Run(Function() MyProject.Forms.registo.fuser.Enabled AndAlso MyProject.Forms.registo.nregisto.Enabled))
    End Sub

    <Fact>
    Public Sub RegistoComDadosInvalidosNaoChegaAoServidor()
        Ui.Programa()
        Assert.StartsWith("As password's introduzidas não são iguais", Registar("pedro", "pedro@exemplo.pt", "um", "dois"))
        Assert.StartsWith("O email introduzido não é válido", Registar("pedro", "pedro.exemplo.pt", "um", "um"))
        Assert.StartsWith("O nome de utilizador introduzido é muito pequeno", Registar("ped", "pedro@exemplo.pt", "um", "um"))
        Assert.Equal(-1, Registry.GetValue("HKEY_CURRENT_USER\Software\KCatch", "ac_op", 2))
    End Sub
End Class
