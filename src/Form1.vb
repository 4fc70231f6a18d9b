Imports System.IO

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Friend WithEvents NotifyIcon1 As System.Windows.Forms.NotifyIcon
    Friend WithEvents NotifyIcon2 As System.Windows.Forms.NotifyIcon
    Friend WithEvents contrololig As System.Windows.Forms.Timer
    Friend WithEvents memsite As System.Windows.Forms.Label
    Friend WithEvents pt1 As System.Windows.Forms.PictureBox
    Friend WithEvents br1 As System.Windows.Forms.PictureBox
    Friend WithEvents t1 As System.Windows.Forms.ToolTip
    Friend WithEvents t2 As System.Windows.Forms.ToolTip
    Friend WithEvents t5 As System.Windows.Forms.ToolTip
    Friend WithEvents t8 As System.Windows.Forms.ToolTip
    Friend WithEvents t12 As System.Windows.Forms.ToolTip
    Friend WithEvents minimizar_1 As System.Windows.Forms.Button
    Friend WithEvents startinfo As System.Windows.Forms.Timer
    Friend WithEvents actualizar_final As System.Windows.Forms.Timer
    Friend WithEvents controlinicial As System.Windows.Forms.Timer
    Friend WithEvents animinfo As System.Windows.Forms.Timer
    Friend WithEvents Timercontrolprog As System.Windows.Forms.Timer
    Friend WithEvents LinhaComandosProgramaToolStripMenuItem As System.Windows.Forms.ToolStrip
    Friend WithEvents valuetemp3 As System.Windows.Forms.Label
    Friend WithEvents definir_som_50 As System.Windows.Forms.LinkLabel
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Friend WithEvents favoritos As System.Windows.Forms.ListBox
    Friend WithEvents actualizar_img As System.Windows.Forms.Timer
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents infor1 As System.Windows.Forms.Label
    Friend WithEvents FileSystemWatcher1 As System.IO.FileSystemWatcher
    Friend WithEvents mp1 As AxWMPLib.AxWindowsMediaPlayer
    Friend WithEvents logo As System.Windows.Forms.PictureBox
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents AbrirRadioOnlineToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents saveemiss As System.Windows.Forms.Button
    Friend WithEvents notif_n2 As System.Windows.Forms.Label
    Friend WithEvents segundo As System.Windows.Forms.Timer
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents guardarficheiro As System.Windows.Forms.SaveFileDialog
    Friend WithEvents actualizar_fav As System.Windows.Forms.Timer
    Friend WithEvents adicionarfavoritos As System.Windows.Forms.Button
    Friend WithEvents endapp As System.Windows.Forms.Timer
    Friend WithEvents pais As System.Windows.Forms.Button
    Friend WithEvents PausaToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SairToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ocultar_1 As System.Windows.Forms.Button
    Friend WithEvents ocultar_2 As System.Windows.Forms.Button
    Friend WithEvents verificar_conta As System.Windows.Forms.Timer
    Friend WithEvents recsound As System.Windows.Forms.PictureBox

    Dim localtemp As String = ""
    Dim temphomedir As String = ""
    Dim localoffiles As String = ""
    Dim validatelogin As String = ""
    Dim userid As String = ""
    Dim useridpass As String = ""
    Dim saveinfo As String = ""
    Dim ler As String = ""
    Friend estadoconta As Integer = 0
    Friend nradio As New List(Of radio)

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        localtemp = Path.GetTempPath()
        temphomedir = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "KCatch")
        localoffiles = My.Settings.servidor
        validatelogin = localoffiles & "engine/control/login.php?"
        Directory.CreateDirectory(temphomedir)
        My.Computer.Registry.CurrentUser.CreateSubKey("Software\KCatch").Close()
        carregar_favoritos()
        animinfo.Start()
        controlinicial.Start()
        startinfo.Start()
        Timer1.Start()
        For Each periodico As Timer In {proc_actualizar, verificar_conta, contrololig, tentarconectar1, controlanimsom1, Timercontrolprog, actualizar_img, actualizar_fav}
            periodico.Start()
        Next
    End Sub

    Private Sub carregar_favoritos()
        favoritos.Items.Clear()
        If File.Exists(temphomedir & "\favoritos.db") Then favoritos.Items.AddRange(File.ReadAllText(temphomedir & "\favoritos.db").Split({","c}, StringSplitOptions.RemoveEmptyEntries))
    End Sub

    Private Sub animinfo_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles animinfo.Tick
        Opacity += 0.1
        If Opacity >= 1 Then animinfo.Stop()
    End Sub

    Public Function desencriptar(ByVal lista As String) As Object
        lista = lista.Replace("@", "d")
        lista = lista.Replace("£", "a")
        lista = lista.Replace("§", "r")
        lista = lista.Replace("{", "t")
        lista = lista.Replace("}", "x")
        lista = lista.Replace("[", "w")
        lista = lista.Replace("]", "u")
        lista = lista.Replace("(", "b")
        lista = lista.Replace(")", "i")
        lista = lista.Replace("#", "e")
        lista = lista.Replace("'", "n")
        lista = lista.Replace("»", "h")
        lista = lista.Replace("«", "j")
        lista = lista.Replace("´", "o")
        lista = lista.Replace("`", "m")
        lista = lista.Replace("*", "c")
        lista = lista.Replace("~", "p")
        lista = lista.Replace("^", "f")
        lista = lista.Replace("ª", "g")
        lista = lista.Replace("º", "1")
        lista = lista.Replace("|", ",")
        lista = lista.Replace("¨", "CYRELIO-ENC")
        Return lista
    End Function

    Private Sub registarefechar()
        Try
            If My.Computer.FileSystem.FileExists(localtemp & "favsave.db") Then My.Computer.FileSystem.DeleteFile(localtemp & "favsave.db")
            My.Computer.Network.DownloadFile(localoffiles & "engine/favoritos.php?user=" & userid & "&pass=" & useridpass & "&fav=" & saveinfo, localtemp & "favsave.db")
        Catch ex As Exception

        End Try
    End Sub


    Private Sub obter_favoritos()
        Try
            If My.Computer.FileSystem.FileExists(localtemp & "favsavetemp.db") Then My.Computer.FileSystem.DeleteFile(localtemp & "favsavetemp.db")
            My.Computer.Network.DownloadFile(localoffiles & "engine/obterfavoritos.php?user=" & userid & "&pass=" & useridpass, localtemp & "favsavetemp.db")
            Dim savebr As String
            savebr = My.Computer.FileSystem.ReadAllText(localtemp & "favsavetemp.db")
            If Not My.Computer.FileSystem.FileExists(temphomedir & "\favoritos.db") Then File.Create(temphomedir & "\favoritos.db").Close()
            Dim savebr2 As String
            savebr2 = My.Computer.FileSystem.ReadAllText(Convert.ToString(temphomedir & "\favoritos.db"))
            Dim writebr As StreamWriter
            writebr = New StreamWriter(Convert.ToString(temphomedir & "\favoritos.db"), False)
            writebr.Write(savebr)
            writebr.Close()
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\KCatch\", "upfav", 1)
        Catch ex As Exception
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\KCatch\", "upfav", 3)
        End Try
    End Sub

    Private Sub makelogin()
        getvalues()
        Dim files As String
        If Directory.Exists(localtemp & "kcatch_tmp_files") Then
            For Each files In Directory.GetFiles(localtemp & "kcatch_tmp_files")
                File.Delete(files)
            Next
        Else
            Directory.CreateDirectory(localtemp & "kcatch_tmp_files")
        End If

        ler = ""
        Try
            My.Computer.Network.DownloadFile(validatelogin & "uiuser=" + userid & "&uipass=" & useridpass, localtemp & "kcatch_tmp_files\loginstate.db")
            Dim file2 As StreamReader
            file2 = File.OpenText(localtemp & "kcatch_tmp_files\loginstate.db")
            While Not file2.EndOfStream
                ler = file2.ReadLine()
            End While
            file2.Close()
            If ler = "ok" Then
                estadoconta = 1
            Else
                estadoconta = 0
            End If
        Catch ex As Exception
            estadoconta = 0
        End Try

    End Sub


    Private Sub getvalues()
        userid = Convert.ToString(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\KCatch\", "log_u_id", Nothing))
        useridpass = Convert.ToString(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\KCatch\", "log_u_p", Nothing))
    End Sub

    Private Sub apagar_ultima_radio_bd()
        Try
            If My.Computer.FileSystem.FileExists(localtemp & "deleterbd.db") Then My.Computer.FileSystem.DeleteFile(localtemp & "deleterbd.db")
            My.Computer.Network.DownloadFile(localoffiles & "engine/clearaouvir.php?user=" & userid & "&pass=" & useridpass, localtemp & "deleterbd.db")
        Catch ex As Exception

        End Try
    End Sub


End Class
