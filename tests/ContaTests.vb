Imports kcatch.My

''' <summary>
''' Putting these tests in the KCatch collection keeps them from running alongside the other
''' classes, which share the same forms, registry and server.
''' </summary>
<Collection("KCatch")>
Public Class ContaTests

    ''' <summary>
    ''' Fills the registration form on the forms' thread, clicks its button and returns the text of
    ''' the first message box that opens. With formNovo set, clearing the default instance makes the
    ''' next access build a fresh registo form. False reuses the form left by the previous call.
    ''' </summary>
    Private Shared Function Registar(ByVal utilizador As String, ByVal email As String, ByVal pass As String, ByVal pass2 As String, Optional ByVal formNovo As Boolean = True) As String
        Return Ui.Message(Sub()
                              If formNovo Then MyProject.Forms.registo = Nothing
                              MyProject.Forms.registo.Show()
                              MyProject.Forms.registo.fuser.Text = utilizador
                              MyProject.Forms.registo.femail.Text = email
                              MyProject.Forms.registo.fpass.Text = pass
                              MyProject.Forms.registo.fpass2.Text = pass2
                              MyProject.Forms.registo.nregisto.PerformClick()
                          End Sub)
    End Function

    ''' <summary>
    ''' Calls the server directly from the test thread, without the program's forms, to set up
    ''' accounts and favourites before the window acts on them.
    ''' </summary>
    Private Shared Function NoServidor(ByVal chamada As String) As String
        Return New Net.WebClient().DownloadString(Ui.Endereco & chamada)
    End Function

    ''' <summary>
    ''' Runs the program's own md5convert, so a password stored through NoServidor matches the value
    ''' the program sends when signing in.
    ''' </summary>
    Private Shared Function Md5(ByVal pass As String) As String
        Return Ui.Run(Function() MyProject.Forms.registo.md5convert(pass))
    End Function

    ''' <summary>
    ''' Opens the sign-in form through the OpcoesAvancadas menu item, submits the given name and
    ''' password, and returns the first message box's text.
    ''' </summary>
    Private Shared Function Entrar(ByVal utilizador As String, ByVal pass As String) As String
        Return Ui.Message(Sub()
                              Ui.Form1.OpcoesAvancadasToolStripMenuItem.PerformClick()
                              MyProject.Forms.loginform.fuser.Text = utilizador
                              MyProject.Forms.loginform.fpass.Text = pass
                              MyProject.Forms.loginform.entrar.PerformClick()
                          End Sub)
    End Function

    ''' <summary>
    ''' Availability of the register and disconnect menu items. The assertions expect {True, False}
    ''' when signed out and {False, True} when signed in.
    ''' </summary>
    Private Shared Function Menus() As Boolean()
        Return Ui.Run(Function() {Ui.Form1.EfetuarRegistoToolStripMenuItem.Available, Ui.Form1.DesconectarToolStripMenuItem.Available})
    End Function

    <Fact>
    Public Sub RegistoNoServidorEntraComOUtilizadorNovo()
        Ui.Programa()
        Assert.StartsWith("Registo efetuado com sucesso", Registar("maria", "maria@exemplo.pt", "segredo", "segredo"))
        ' A Message call with an empty action only waits for the next box: here, the sign-in
        ' message that follows a successful registration.
        Assert.Equal("Sessão iniciada como maria.", Ui.Message(Sub() Return))
        Assert.Equal(1, Ui.Run(Function() Ui.Form1.estadoconta))
        Ui.Run(Sub() Ui.Form1.DesconectarToolStripMenuItem.PerformClick())
        ' Passing False keeps the registo form that the first registration left behind, so signing
        ' up a second time after disconnecting works on that same instance.
        Assert.StartsWith("Registo efetuado com sucesso", Registar("marta", "marta@exemplo.pt", "segredo", "segredo", False))
        Assert.Equal("Sessão iniciada como marta.", Ui.Message(Sub() Return))
    End Sub

    <Fact>
    Public Sub RegistoDeUmUtilizadorQueJaExisteERecusado()
        Ui.Programa()
        ' Joana is created on the server first, so the registration through the form must be
        ' refused as a duplicate.
        NoServidor("engine/control/registo.php?uiuser=joana&uiemail=joana@exemplo.pt&uipass=" & Md5("segredo"))
        Assert.StartsWith("Ocorreu um erro a efetuar o registo", Registar("joana", "outra@exemplo.pt", "outro", "outro"))
        ' After the refusal, the name field and the button are enabled again, so the user can try
        ' once more.
        Assert.True(Ui.Wait(Function() MyProject.Forms.registo.fuser.Enabled AndAlso MyProject.Forms.registo.nregisto.Enabled))
    End Sub

    <Fact>
    Public Sub RegistoComDadosInvalidosNaoChegaAoServidor()
        Ui.Programa()
        Assert.StartsWith("As password's introduzidas não são iguais", Registar("pedro", "pedro@exemplo.pt", "um", "dois"))
        Assert.StartsWith("O email introduzido não é válido", Registar("pedro", "pedro.exemplo.pt", "um", "um"))
        Assert.StartsWith("O nome de utilizador introduzido é muito pequeno", Registar("ped", "pedro@exemplo.pt", "um", "um"))
        ' None of the three invalid attempts changes ac_op, which stays -1. The default of 2 would
        ' only appear if the value were missing.
        Assert.Equal(-1, Registry.GetValue("HKEY_CURRENT_USER\Software\KCatch", "ac_op", 2))
    End Sub

    <Fact>
    Public Sub EntrarTrocaOsMenusETrazOsFavoritosDoServidor()
        Ui.Programa()
        ' %26 carries a literal & inside the query, so the server stores the name rui&ana. The
        ' sign-in below only succeeds if the program's own request also delivers the & intact.
        NoServidor("engine/control/registo.php?uiuser=rui%26ana&uiemail=rui@exemplo.pt&uipass=" & Md5("segredo"))
        NoServidor("engine/favoritos.php?user=rui%26ana&pass=" & Md5("segredo") & "&fav=Rádio Cerrado,Onda Norte")
        Assert.Equal("Sessão iniciada como rui&ana.", Entrar("rui&ana", "segredo"))
        Assert.Equal({False, True}, Menus())
        ' The favourites arrive after the sign-in message, so the test polls until both names
        ' reach the list.
        Assert.True(Ui.Wait(Function() Ui.Form1.favoritos.Items.Contains("Rádio Cerrado") AndAlso Ui.Form1.favoritos.Items.Contains("Onda Norte")))
    End Sub

    <Fact>
    Public Sub EntrarSemUtilizadorOuComPalavraPasseErradaNaoIniciaSessao()
        Ui.Programa()
        NoServidor("engine/control/registo.php?uiuser=sofia&uiemail=sofia@exemplo.pt&uipass=" & Md5("certa"))
        ' An empty name returns before anything is written or checked, so only the warning
        ' appears.
        Assert.Equal("Introduza o nome de utilizador.", Entrar("", "certa"))
        Assert.StartsWith("Não foi possível iniciar a sessão", Entrar("sofia", "errada"))
        Assert.Equal(0, Ui.Run(Function() Ui.Form1.estadoconta))
        Assert.Equal({True, False}, Menus())
    End Sub

    <Fact>
    Public Sub TerminarSessaoApagaAContaGuardada()
        Ui.Programa()
        NoServidor("engine/control/registo.php?uiuser=tiago&uiemail=tiago@exemplo.pt&uipass=" & Md5("segredo"))
        Entrar("tiago", "segredo")
        Ui.Run(Sub() Ui.Form1.DesconectarToolStripMenuItem.PerformClick())
        ' Disconnecting leaves both registry values in place but sets them to empty strings.
        Assert.Equal("", Registry.GetValue("HKEY_CURRENT_USER\Software\KCatch", "log_u_id", Nothing))
        Assert.Equal("", Registry.GetValue("HKEY_CURRENT_USER\Software\KCatch", "log_u_p", Nothing))
        Assert.Equal(0, Ui.Run(Function() Ui.Form1.estadoconta))
        Assert.Equal({True, False}, Menus())
    End Sub

    <Fact>
    Public Sub SairComSessaoGuardaOsFavoritosNoServidorEFecha()
        Ui.Programa()
        NoServidor("engine/control/registo.php?uiuser=ines%26rui&uiemail=ines@exemplo.pt&uipass=" & Md5("segredo"))
        Entrar("ines&rui", "segredo")
        ' The window is captured now because, after sair closes it, Ui.Form1 would return a new
        ' default instance instead.
        Dim janela As kcatch.Form1 = Ui.Run(Function() Ui.Form1)
        Ui.Run(Sub()
                   Ui.Form1.radios.SelectedItem = "Rádio Atlântico"
                   Ui.Form1.adicionarfavoritos.PerformClick()
                   Ui.Form1.sair.PerformClick()
               End Sub)
        ' The server keeps the favourites as one comma-separated string, so the station is looked
        ' for among its split parts.
        Assert.Contains("Rádio Atlântico", NoServidor("engine/obterfavoritos.php?user=ines%26rui&pass=" & Md5("segredo")).Split(","c))
        Assert.True(Ui.Wait(Function() janela.IsDisposed))
    End Sub
End Class
