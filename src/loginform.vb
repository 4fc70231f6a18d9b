''' <summary>
''' Handles the sign-in button. An empty user name stops with a warning. Otherwise the name and the
''' password, as returned by registo.md5convert, are written under the KCatch registry key. The form
''' then hides, Form1.verificarconta runs, and an estadoconta of 1 counts as signed in.
''' </summary>
Public Class loginform

    Private Sub entrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles entrar.Click
        If fuser.Text = "" Then
            MsgBox("Introduza o nome de utilizador.", MsgBoxStyle.Exclamation)
            Return
        End If
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\KCatch", "log_u_id", fuser.Text)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\KCatch", "log_u_p", registo.md5convert(fpass.Text))
        Me.Visible = False
        Form1.verificarconta()
        If Form1.estadoconta = 1 Then
            MsgBox("Sessão iniciada como " & fuser.Text & ".", MsgBoxStyle.Information)
        Else
            MsgBox("Não foi possível iniciar a sessão. Verifique o utilizador e a palavra-passe.", MsgBoxStyle.Exclamation)
        End If
    End Sub
End Class
