Imports System.IO
Imports System.Threading
Imports System.Security.Cryptography
Imports Microsoft.Win32

''' <summary>
''' Registration form: it checks the input on the UI thread and sends the request on a background
''' thread. The result comes back through the registry value ac_op, which the controlreg timer
''' polls.
''' </summary>
Public Class registo

    ''' <summary>
    ''' Hex MD5 of the password, set on click and read by the worker thread when it builds the
    ''' request.
    ''' </summary>
    Dim md5pass As String = ""
    Dim tempdirectory As String = ""
    ''' <summary>
    ''' Holds the last line of the server reply, and only that line decides the outcome.
    ''' </summary>
    Dim leitura As String = ""
    Dim efetuarregisto As Thread
    ''' <summary>
    ''' Last ac_op value read by the timer: -1 pending, 1 success, 0 failure, or 2 when the value is
    ''' absent.
    ''' </summary>
    Dim valorquery As Integer = 0

    ' md 5
    Function md5convert(ByVal frase As String) As String
        Dim md5 As New MD5CryptoServiceProvider
        Dim data As Byte()
        data = System.Text.Encoding.ASCII.GetBytes(frase)
        data = md5.ComputeHash(data)
        Dim str As String = ""
        Dim b As Byte
        For Each b In data
            str += b.ToString("x2")
        Next
        Return str
    End Function

    ''' <summary>
    ''' Sets ac_op to -1 so the timer sees a pending state instead of an old 0 or 1.
    ''' </summary>
    Private Sub iniciarreg()
        Dim regedit As RegistryKey
        regedit = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\KCatch", True)
        regedit.SetValue("ac_op", -1)
        regedit.Close()
    End Sub

    ''' <summary>
    ''' Runs on the worker thread and only writes ac_op, leaving the reaction to controlreg_Tick.
    ''' </summary>
    Private Sub efetuarregistoonline()
        'online
        If My.Computer.FileSystem.FileExists(tempdirectory & "\kcatch_tempfiles\op_re.db") Then
            My.Computer.FileSystem.DeleteFile(tempdirectory & "\kcatch_tempfiles\op_re.db")
        End If
        Try
            ' Username and email are URL-escaped, and the password goes as its hex hash.
            My.Computer.Network.DownloadFile(My.Settings.servidor & "engine/control/registo.php?uiuser=" & Uri.EscapeDataString(fuser.Text) & "&uiemail=" & Uri.EscapeDataString(femail.Text) & "&uipass=" & md5pass, tempdirectory & "\kcatch_tempfiles\op_re.db")
            Dim msgreaded As StreamReader = File.OpenText(tempdirectory & "\kcatch_tempfiles\op_re.db")
            ' Reads to the end so only the final line counts. An empty file leaves leitura as it
            ' was from an earlier attempt.
            While msgreaded.EndOfStream = False
                leitura = msgreaded.ReadLine
            End While
            msgreaded.Close()
            ' Exact, case-sensitive match, so any other reply counts as failure.
            If leitura = "ok" Then
                Dim hkey As RegistryKey
                hkey = Registry.CurrentUser.OpenSubKey("Software\KCatch", True)
                hkey.SetValue("ac_op", 1)
                hkey.Close()
            Else
                Dim hkey As RegistryKey
                hkey = Registry.CurrentUser.OpenSubKey("Software\KCatch", True)
                hkey.SetValue("ac_op", 0)
                hkey.Close()
            End If
        Catch ex As Exception
            Dim hkey As RegistryKey
            hkey = Registry.CurrentUser.OpenSubKey("Software\KCatch", True)
            hkey.SetValue("ac_op", 0)
            hkey.Close()
        End Try
    End Sub

    Private Sub nregisto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nregisto.Click
        ' Checks run in the order passwords, email, username, so only the first failing check is
        ' reported.
        If fpass.Text = fpass2.Text Then
            If femail.Text.Contains("@") Then
                ' Length above 3 means four or more characters, which matches the message.
                If fuser.Text.Length > 3 Then
                    infor.Text = "A efetuar o registo... Aguarde."
                    md5pass = md5convert(fpass.Text)
                    tempdirectory = Path.GetTempPath()
                    If Directory.Exists(tempdirectory & "\kcatch_tempfiles") Then

                    Else
                        Directory.CreateDirectory(tempdirectory & "\kcatch_tempfiles")
                    End If
                    ' Controls are disabled and ac_op is reset before the thread starts. This
                    ' keeps the timer from seeing an earlier result and the user from sending
                    ' twice.
                    efetuarregisto = New Thread(AddressOf efetuarregistoonline)
                    fuser.Enabled = False
                    femail.Enabled = False
                    fpass.Enabled = False
                    fpass2.Enabled = False
                    nregisto.Enabled = False
                    cancelar.Enabled = False
                    iniciarreg()
                    controlreg.Enabled = True
                    efetuarregisto.Start()
                Else
                    MsgBox("O nome de utilizador introduzido é muito pequeno. Introduza um nome de utilizador com 4 ou mais caracteres.", MsgBoxStyle.Information)
                End If
            Else
                MsgBox("O email introduzido não é válido. Tente novamente.", MsgBoxStyle.Exclamation)
            End If

        Else
            MsgBox("As password's introduzidas não são iguais. Verifique os dados e tente novamente.", MsgBoxStyle.Exclamation)
        End If
    End Sub

    Private Sub registo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Resets ac_op on load so a value left from an earlier run doesn't trigger a message at
        ' once.
        iniciarreg()
        controlreg.Enabled = True
    End Sub

    Private Sub controlreg_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles controlreg.Tick
        ' The default 2 covers a missing value, and anything other than 0 or 1 keeps the timer
        ' waiting.
        valorquery = CInt(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\KCatch", "ac_op", 2))
        If valorquery = 1 Then
            ' The timer stops before the message box so further ticks do not repeat this branch.
            controlreg.Enabled = False
            infor.Text = ""
            MsgBox("Registo efetuado com sucesso. O programa efetuará o login automaticamente. " _
                   & "Poderá alterar estas configurações nas opções avançadas do programa.", MsgBoxStyle.Information)
            Me.Visible = False
            fuser.Enabled = True
            femail.Enabled = True
            fpass.Enabled = True
            fpass2.Enabled = True
            nregisto.Enabled = True
            cancelar.Enabled = True

            ' Passes the typed credentials to the login form and clicks its button to log in
            ' straight away.
            loginform.Visible = True
            loginform.fuser.Text = fuser.Text
            loginform.fpass.Text = fpass.Text
            loginform.entrar.PerformClick()

        End If
        ' The timer keeps running after a failure, but ac_op is reset to -1 first, so this branch
        ' fires once per attempt.
        If valorquery = 0 Then
            infor.Text = ""
            iniciarreg()
            MsgBox("Ocorreu um erro a efetuar o registo! Tente novamente.", MsgBoxStyle.Exclamation)
            fuser.Enabled = True
            femail.Enabled = True
            fpass.Enabled = True
            fpass2.Enabled = True
            nregisto.Enabled = True
            cancelar.Enabled = True
        End If
    End Sub

    Private Sub cancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cancelar.Click
        Me.Visible = False
        loginform.Visible = True
    End Sub
End Class
