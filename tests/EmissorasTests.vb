Imports kcatch.My

Public Class EmissorasTests

    Private Shared ReadOnly chave As String = "HKEY_CURRENT_USER\Software\KCatch"

    <Fact>
    Public Sub DesencriptarDevolveAListaNomeStreamSite()
        Dim lista As String = Ui.Run(Function() CStr(MyProject.Forms.Form1.desencriptar("R£@)´ N´§{#|»{{~://#}#`~l´/º|»{{~://#}#`~l´/|")))
        Assert.Equal("Radio Norte,http://exemplo/1,http://exemplo/,", lista)
    End Sub

    <Fact>
    Public Sub Form4TrocaEntreAsListasDoBrasilEDePortugal()
        Registry.CurrentUser.CreateSubKey("Software\KCatch").Close()
        Registry.SetValue(chave, "Pais", 193)
        Registry.SetValue(chave, "EmissorasBR", "Onda Carioca,s1,w1,Radio Paulista,s2,w2,")
        Ui.Run(Sub()
                   MyProject.Forms.Form1.nradio = New List(Of radio) From {New radio With {.nome_radio = "Alfa"}, New radio With {.nome_radio = "Norte"}, New radio With {.nome_radio = "Sul"}}
                   MyProject.Forms.Form4.Show()
                   MyProject.Forms.Form4.brasilband.PerformClick()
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
End Class
