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

    ''' <summary>
    ''' Ends with a directory separator, so file names are appended to it directly, as in localtemp
    ''' &amp; "emissoras.db".
    ''' </summary>
    Dim localtemp As String = ""
    Dim temphomedir As String = ""
    ''' <summary>
    ''' Server base address, read from settings. Every request URL is this value plus a relative
    ''' path such as "engine/...".
    ''' </summary>
    Dim localoffiles As String = ""
    ''' <summary>
    ''' Ends with "?", so makelogin appends its query parameters straight after it.
    ''' </summary>
    Dim validatelogin As String = ""
    Dim userid As String = ""
    Dim useridpass As String = ""
    Dim saveinfo As String = ""
    Dim ler As String = ""
    ''' <summary>
    ''' Set only to 0 or 1 in this class: 1 after the server answered "ok" to the saved credentials,
    ''' 0 otherwise or after logout.
    ''' </summary>
    Friend estadoconta As Integer = 0
    ''' <summary>
    ''' Holds the "Emissoras" list even when the BR list is on screen. tocar and the search
    ''' therefore add the "EmissorasBR" list to it themselves.
    ''' </summary>
    Friend nradio As New List(Of radio)
    ''' <summary>
    ''' The station being played. Timers use it for the status text, reconnection, the logo and the
    ''' site link. It stays Nothing until the first call to tocar.
    ''' </summary>
    Dim emissora As radio = Nothing
    ''' <summary>
    ''' The station whose logo was last tried. actualizar_img compares it by reference, so it loads
    ''' each logo only once per change of station.
    ''' </summary>
    Dim logoemissora As radio = Nothing
    ''' <summary>
    ''' Set by the stop button so that tentarconectar1 does not restart the stream. tocar clears it
    ''' again.
    ''' </summary>
    Dim paradopeloutilizador As Boolean = False
    ''' <summary>
    ''' Whichever of the station, search and favourites lists last got a selection. selecionada
    ''' reads from it.
    ''' </summary>
    Dim ultimalista As ListBox = Nothing
    ''' <summary>
    ''' The search text last used to fill lista2. Timer1 rebuilds the results only when the text
    ''' differs from it.
    ''' </summary>
    Dim ultimapesquisa As String = ""
    ''' <summary>
    ''' The user id whose favourites were last fetched. An empty value means none, so the next
    ''' successful login fetches them.
    ''' </summary>
    Dim contaativa As String = ""
    ''' <summary>
    ''' The recording thread, or Nothing when no recording runs. saveemiss_Click decides between
    ''' start and stop by checking it.
    ''' </summary>
    Dim gravacao As Threading.Thread = Nothing
    ''' <summary>
    ''' Read by the recording thread on every block. Setting it to False ends the copy loop.
    ''' </summary>
    Dim agravar As Boolean = False
    Dim segundosgravados As Integer = 0

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Every later step depends on these paths and on the folder and registry key created here.
        ' The timers are therefore started last.
        localtemp = Path.GetTempPath()
        temphomedir = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "KCatch")
        localoffiles = My.Settings.servidor
        validatelogin = localoffiles & "engine/control/login.php?"
        Directory.CreateDirectory(temphomedir)
        My.Computer.Registry.CurrentUser.CreateSubKey("Software\KCatch").Close()
        carregar_favoritos()
        ' All these timers start together. Several of them stop themselves after one tick
        ' (controlinicial, startinfo, animinfo), while the others keep polling.
        For Each relogio As Timer In {animinfo, controlinicial, startinfo, Timer1, proc_actualizar, verificar_conta, contrololig, tentarconectar1, controlanimsom1, Timercontrolprog, actualizar_img, actualizar_fav}
            relogio.Start()
        Next
    End Sub

    Private Sub carregar_favoritos()
        favoritos.Items.Clear()
        ' The file holds names joined by commas. RemoveEmptyEntries drops blanks, so an empty
        ' file, or ",A,,B" (which gives A and B), causes no empty items.
        If File.Exists(temphomedir & "\favoritos.db") Then favoritos.Items.AddRange(File.ReadAllText(temphomedir & "\favoritos.db").Split({","c}, StringSplitOptions.RemoveEmptyEntries))
    End Sub

    Private Sub animinfo_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles animinfo.Tick
        ' Fades the form in by 0.1 per tick and stops once it is fully opaque.
        Opacity += 0.1
        If Opacity >= 1 Then animinfo.Stop()
    End Sub

    ''' <summary>
    ''' Also handles proc_actualizar, which stays running, so the lists are downloaded again on each
    ''' of its ticks. Only controlinicial is stopped here.
    ''' </summary>
    Private Sub controlinicial_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles controlinicial.Tick, proc_actualizar.Tick
        controlinicial.Stop()
        Try
            For Each lista As String In {"PT", "BR"}
                ' Both countries use the same temporary file, overwritten each time. The arguments
                ' mean: no credentials, no progress UI, a 100000 ms timeout, and overwrite
                ' allowed. If PT fails, the Catch skips BR too, but the registry keeps the
                ' previous lists.
                My.Computer.Network.DownloadFile(localoffiles & "engine/emissoras.php?pais=" & lista, localtemp & "emissoras.db", "", "", False, 100000, True)
                ' desencriptar turns the downloaded text into the "name,stream,site," form that
                ' lista_radios splits. PT is stored under "Emissoras" and BR under "EmissorasBR".
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\KCatch\", If(lista = "PT", "Emissoras", "EmissorasBR"), desencriptar(File.ReadAllText(localtemp & "emissoras.db")))
            Next
        Catch ex As Exception

        End Try
        ' Runs whether or not the download succeeded, so the list is still built from whatever the
        ' registry already holds.
        actualizar_final.Start()
    End Sub

    Private Sub actualizar_final_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles actualizar_final.Tick
        actualizar_final.Stop()
        ' nradio always gets the PT list. The display shows BR only when the registry value "Pais"
        ' converts to 32. A missing value converts to 0, which means PT.
        nradio = lista_radios("Emissoras")
        Dim brasil As Boolean = Convert.ToInt32(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\KCatch\", "Pais", Nothing)) = 32
        Dim lista As List(Of radio) = If(brasil, lista_radios("EmissorasBR"), nradio)
        radios.Items.Clear()
        radios.Items.AddRange(lista.Select(Function(r) r.nome_radio).ToArray)
        ' Shows the count of the list on display, not of both lists.
        nemiss.Text = Convert.ToString(lista.Count)
        pais.BackgroundImage = If(brasil, br1.BackgroundImage, pt1.BackgroundImage)
    End Sub

    ' The stations of a list kept in the registry as "name,stream,site," repeated.
    Private Function lista_radios(ByVal valor As String) As List(Of radio)
        ' A missing value gives "". Splitting that gives one field, so the loop does not run and
        ' the list is empty.
        Dim campos() As String = Convert.ToString(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\KCatch\", valor, "")).Split(","c)
        Dim lista As New List(Of radio)
        ' Takes whole triples only. For example, "A,s1,w1,B,s2,w2," splits into 7 fields, so i
        ' runs 0 and 3 and gives two stations; the trailing empty field is ignored. A final
        ' incomplete triple is dropped.
        For i As Integer = 0 To campos.Length - 3 Step 3
            lista.Add(New radio With {.nome_radio = campos(i), .stream_radio = campos(i + 1), .site_radio = campos(i + 2)})
        Next
        Return lista
    End Function

    Private Sub EmissorasToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EmissorasToolStripMenuItem.Click, PictureBox10.Click
        radios.Visible = Not radios.Visible
    End Sub

    Private Sub pais_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pais.Click
        Form4.Show()
    End Sub

    Private Sub radios_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radios.SelectedIndexChanged, lista2.SelectedIndexChanged, favoritos.SelectedIndexChanged
        ' A change to index -1, such as when a list is cleared, does not replace the remembered
        ' list.
        If CType(sender, ListBox).SelectedIndex <> -1 Then ultimalista = CType(sender, ListBox)
    End Sub

    ' The station selected in the list last chosen from (the station list when none was).
    Private Function selecionada() As String
        ' Falls back to the station list when no list has had a selection yet. Returns Nothing
        ' when the chosen list has no selected item.
        Dim lista As ListBox = If(ultimalista, radios)
        Return If(lista.SelectedItem Is Nothing, Nothing, lista.SelectedItem.ToString)
    End Function

    Private Sub tocar(ByVal nome As String)
        ' Plays the first station with exactly this name. PT stations are checked before BR ones,
        ' so when a name appears in both lists, the PT entry wins. An unknown name changes
        ' nothing.
        For Each r As radio In nradio.Concat(lista_radios("EmissorasBR"))
            If r.nome_radio = nome Then
                emissora = r
                ' Clears the user-stop flag so that tentarconectar1 may reconnect this station if
                ' it drops.
                paradopeloutilizador = False
                mp1.URL = r.stream_radio
                Return
            End If
        Next
    End Sub

    Private Sub onl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles onl.Click
        Dim nome As String = selecionada()
        If nome Is Nothing Then
            MsgBox("Selecione uma emissora na lista.", MsgBoxStyle.Information)
        Else
            tocar(nome)
        End If
    End Sub

    Private Sub offl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles offl.Click
        mp1.Ctlcontrols.stop()
        ' Setting this flag stops tentarconectar1 from restarting the stream on its next tick.
        paradopeloutilizador = True
    End Sub

    Private Sub back_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles back.Click, b_next.Click
        If radios.Items.Count = 0 Then Return
        ' Moves one step and clamps the index to the list. From no selection (-1), both back and
        ' next land on 0. With 5 items at index 4, next stays at 4. The station at the new index
        ' is then played.
        radios.SelectedIndex = Math.Max(0, Math.Min(radios.Items.Count - 1, radios.SelectedIndex + If(sender Is back, -1, 1)))
        tocar(radios.SelectedItem.ToString)
    End Sub

    Private Sub PausaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PausaToolStripMenuItem.Click, PausaToolStripMenuItem1.Click
        If mp1.playState = WMPLib.WMPPlayState.wmppsPlaying Then mp1.Ctlcontrols.pause() Else mp1.Ctlcontrols.play()
    End Sub

    Private Sub definir_som_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles definir_som_0.LinkClicked, definir_som_50.LinkClicked, vol_value.Click
        ' The two links set 0 or 50. Clicking the value label adds 10, capped at 100: for example,
        ' 95 becomes 100. The slider and the label are kept in step with the player.
        Dim valor As Integer = If(sender Is definir_som_0, 0, If(sender Is definir_som_50, 50, Math.Min(mp1.settings.volume + 10, 100)))
        mp1.settings.volume = valor
        vol.Value = valor
        vol_value.Text = Convert.ToString(valor)
    End Sub

    Private Sub contrololig_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles contrololig.Tick
        ' Skipped while segundo runs, so the recording counter in infor1 is not overwritten.
        If emissora IsNot Nothing AndAlso Not segundo.Enabled Then infor1.Text = emissora.nome_radio & " - " & mp1.status
    End Sub

    Private Sub tentarconectar1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tentarconectar1.Tick
        ' Reassigns the stream in any state other than playing or paused, unless the user pressed
        ' stop or nothing has been played yet.
        If emissora IsNot Nothing AndAlso Not paradopeloutilizador AndAlso mp1.playState <> WMPLib.WMPPlayState.wmppsPlaying AndAlso mp1.playState <> WMPLib.WMPPlayState.wmppsPaused Then mp1.URL = emissora.stream_radio
    End Sub

    Private Sub controlanimsom1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles controlanimsom1.Tick
        ' The sound animation runs only while the player reports playing.
        controlanim1.Enabled = (mp1.playState = WMPLib.WMPPlayState.wmppsPlaying)
    End Sub

    Private Sub controlanim1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles controlanim1.Tick
        ' Advances the bar and wraps it to 0 when it reaches Maximum, so it loops.
        If progress1.Value < progress1.Maximum Then progress1.PerformStep() Else progress1.Value = 0
    End Sub

    Private Sub Timercontrolprog_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timercontrolprog.Tick
        playbar.Text = If(emissora Is Nothing, "KCatch", emissora.nome_radio & " - " & mp1.status)
        ' The menu item names the action the toggle will perform next.
        PausaToolStripMenuItem1.Text = If(mp1.playState = WMPLib.WMPPlayState.wmppsPlaying, "Pausa", "Continuar a ouvir")
    End Sub

    Private Sub actualizar_img_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles actualizar_img.Tick
        If emissora Is Nothing OrElse emissora Is logoemissora Then Return
        ' Recorded before loading, so a failed logo is not requested again on every tick.
        logoemissora = emissora
        Try
            ' The logo URL uses the station name, escaped so that spaces and accents are valid in
            ' the path. If loading throws, the "not available" image is shown instead.
            logo.Load(localoffiles & "engine/logos/" & Uri.EscapeDataString(emissora.nome_radio) & ".png")
            logo.Visible = True
            logonotavailable.Visible = False
        Catch ex As Exception
            logo.Visible = False
            logonotavailable.Visible = True
        End Try
    End Sub

    Private Sub EstadoDoLeitorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EstadoDoLeitorToolStripMenuItem.Click
        MsgBox("Estado: " & mp1.status & vbCrLf & "Emissora: " & If(emissora Is Nothing, "nenhuma", emissora.nome_radio) & vbCrLf & "Volume: " & mp1.settings.volume, MsgBoxStyle.Information)
    End Sub

    Private Sub Acerca2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Acerca2.Click
        EstadoDoLeitorToolStripMenuItem.Text = "Estado do leitor: " & mp1.status
    End Sub

    Private Sub AcercaDesteProgramaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AcercaDesteProgramaToolStripMenuItem.Click
        informacoes.Show()
    End Sub

    Private Sub ie_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ie.Click, PictureBox1.Click, PictureBox4.Click, PictureBox6.Click, PictureBox9.Click
        If emissora Is Nothing Then
            MsgBox("Não está a ouvir nenhuma emissora.", MsgBoxStyle.Information)
        Else
            ' Opens the site field of the station being played with the shell's default handler,
            ' not the selected one.
            Process.Start(emissora.site_radio)
        End If
    End Sub

    Private Sub pesquisar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pesquisar.Click
        ' Clears the placeholder text on the first click, so that it is not searched for.
        If pesquisar.Text = "Pesquisar" Then pesquisar.Text = ""
        lista2.Visible = True
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Polls the search box and does nothing until its text changes.
        If pesquisar.Text = ultimapesquisa Then Return
        ultimapesquisa = pesquisar.Text
        lista2.Items.Clear()
        For Each r As radio In nradio.Concat(lista_radios("EmissorasBR"))
            ' Case-insensitive substring match over both countries' lists. Empty text matches
            ' every station.
            If r.nome_radio.ToLower.Contains(pesquisar.Text.ToLower) Then lista2.Items.Add(r.nome_radio)
        Next
    End Sub

    Private Sub ocultar_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ocultar_1.Click
        lista2.Visible = Not lista2.Visible
    End Sub

    ''' <summary>
    ''' Also handles verificar_conta, which keeps running. startinfo only performs the first check.
    ''' </summary>
    Private Sub startinfo_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles startinfo.Tick, verificar_conta.Tick
        startinfo.Stop()
        verificarconta()
    End Sub

    ' Checks the saved account on the server; a new login brings the favourites kept there.
    Friend Sub verificarconta()
        ' Sets estadoconta, and reloads userid and useridpass from the registry first.
        makelogin()
        EfetuarRegistoToolStripMenuItem.Visible = (estadoconta = 0)
        DesconectarToolStripMenuItem.Visible = (estadoconta = 1)
        ' Favourites are fetched only on a transition to a different logged-in user. A repeated
        ' check for the same user does not overwrite local favourites.
        If estadoconta = 1 AndAlso userid <> contaativa Then obter_favoritos()
        contaativa = If(estadoconta = 1, userid, "")
    End Sub

    Private Sub EfetuarRegistoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EfetuarRegistoToolStripMenuItem.Click
        registo.Show()
    End Sub

    Private Sub OpcoesAvancadasToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpcoesAvancadasToolStripMenuItem.Click
        loginform.Show()
    End Sub

    Private Sub DesconectarToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DesconectarToolStripMenuItem.Click
        ' Must run before the credentials are cleared: the server call uses the userid and
        ' useridpass fields, which still hold the logged-in user here.
        apagar_ultima_radio_bd()
        ' Cleared in the registry so that the next makelogin reads empty credentials and the
        ' account stays logged out.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\KCatch\", "log_u_id", "")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\KCatch\", "log_u_p", "")
        estadoconta = 0
        contaativa = ""
        EfetuarRegistoToolStripMenuItem.Visible = True
        DesconectarToolStripMenuItem.Visible = False
    End Sub

    Private Sub adicionarfavoritos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles adicionarfavoritos.Click
        Dim nome As String = selecionada()
        If nome Is Nothing Then
            MsgBox("Selecione a emissora que quer adicionar aos favoritos.", MsgBoxStyle.Information)
            Return
        End If
        ' No duplicates are added, but the file is rewritten either way. It is comma-joined, which
        ' matches the split in carregar_favoritos.
        If Not favoritos.Items.Contains(nome) Then favoritos.Items.Add(nome)
        File.WriteAllText(temphomedir & "\favoritos.db", String.Join(",", favoritos.Items.Cast(Of String)))
        notif1.Text = nome & " está nos favoritos."
        notif1.Visible = True
        ' Timerinfo hides this notice on its first tick.
        Timerinfo.Start()
    End Sub

    Private Sub actualizar_fav_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles actualizar_fav.Tick
        ' obter_favoritos sets "upfav" to 1 after writing a new favorites file. This timer reloads
        ' the list and resets the flag. The failure value 3 does not trigger a reload.
        If Convert.ToInt32(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\KCatch\", "upfav", 0)) = 1 Then
            carregar_favoritos()
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\KCatch\", "upfav", 0)
        End If
    End Sub

    Private Sub ocultar_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ocultar_2.Click
        favoritos.Visible = Not favoritos.Visible
        ' The add button is shown and hidden together with the favourites list.
        adicionarfavoritos.Visible = favoritos.Visible
    End Sub

    Private Sub Timerinfo_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timerinfo.Tick, Timerinfo2.Tick
        CType(sender, Timer).Stop()
        ' One handler serves both notice timers. Each timer stops itself and hides its own label.
        If sender Is Timerinfo Then notif1.Visible = False Else notif_n2.Visible = False
    End Sub

    Private Sub saveemiss_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles saveemiss.Click
        If gravacao IsNot Nothing Then
            ' Stopping: the flag ends the copy loop. Join waits until the thread has closed the
            ' file, which can take until the current Read returns, before the UI reports the file
            ' as saved.
            agravar = False
            gravacao.Join()
            gravacao = Nothing
            segundo.Stop()
            recsound.Visible = False
            saveemiss.Text = "Gravar emissão"
            notif_n2.Text = "Gravação guardada em " & guardarficheiro.FileName
            notif_n2.Visible = True
            Timerinfo2.Start()
        ElseIf emissora Is Nothing OrElse mp1.playState <> WMPLib.WMPPlayState.wmppsPlaying Then
            MsgBox("Para gravar, comece por ouvir uma emissora.", MsgBoxStyle.Information)
        ElseIf guardarficheiro.ShowDialog() = DialogResult.OK Then
            ' The stream address and file name are copied into locals, so the thread never reads
            ' the form or the dialog.
            Dim origem As String = emissora.stream_radio
            Dim destino As String = guardarficheiro.FileName
            agravar = True
            segundosgravados = 0
            gravacao = New Threading.Thread(Sub() gravar(origem, destino))
            ' A background thread does not keep the process alive once the form closes.
            gravacao.IsBackground = True
            gravacao.Start()
            recsound.Visible = True
            segundo.Start()
            saveemiss.Text = "Parar gravação"
        End If
    End Sub

    ' Copies the stream into the file until the recording is stopped.
    Private Sub gravar(ByVal origem As String, ByVal destino As String)
        Try
            Using leitura As Stream = New Net.WebClient().OpenRead(origem), escrita As FileStream = File.Create(destino)
                ' Copies in blocks of 8192 bytes. The loop ends when agravar is False or Read
                ' returns 0 at the end of the stream.
                Dim bloco(8191) As Byte
                Dim lidos As Integer = leitura.Read(bloco, 0, bloco.Length)
                While agravar AndAlso lidos > 0
                    escrita.Write(bloco, 0, lidos)
                    lidos = leitura.Read(bloco, 0, bloco.Length)
                End While
            End Using
        Catch ex As Exception

        End Try
    End Sub

    Private Sub segundo_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles segundo.Tick
        ' Each tick adds one to the counter shown as seconds. The counter is reset to 0 when a
        ' recording starts.
        segundosgravados += 1
        infor1.Text = "A gravar: " & segundosgravados & " s"
    End Sub

    Private Sub minimizar_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles minimizar_1.Click, MinimizarNaBarraTarefasToolStripMenuItem.Click
        ' Only hides the window; playback and the timers keep running. The balloon is shown for
        ' 3000 ms.
        Me.Hide()
        playbar.ShowBalloonTip(3000, "KCatch", "O KCatch continua na área de notificação.", ToolTipIcon.Info)
    End Sub

    Private Sub AbrirRadioOnlineToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AbrirRadioOnlineToolStripMenuItem.Click
        Me.Show()
    End Sub

    Private Sub LinhaComandosProgramaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinhaComandosProgramaToolStripMenuItem.Click
        MsgBox(String.Join(" ", My.Application.CommandLineArgs), MsgBoxStyle.Information)
    End Sub

    Private Sub sair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sair.Click, SairToolStripMenuItem.Click
        ' Built before the upload because registarefechar sends saveinfo as the favourites.
        saveinfo = String.Join(",", favoritos.Items.Cast(Of String))
        If estadoconta = 1 Then
            registarefechar()
            ' Runs after registarefechar and while the credentials are still loaded.
            apagar_ultima_radio_bd()
        End If
        mp1.Ctlcontrols.stop()
        playbar.Visible = False
        endapp.Start()
    End Sub

    Private Sub endapp_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles endapp.Tick
        ' Fades the form out by 0.1 per tick, closing it after about ten ticks from full opacity.
        Opacity -= 0.1
        If Opacity < 0.1 Then Close()
    End Sub

    ''' <summary>
    ''' Each Replace maps one symbol to a fixed substitute in turn. No substitute is itself a later
    ''' key, so the order of the calls does not change the result. Mapping "|" to "," produces the
    ''' field separators that lista_radios splits on.
    ''' </summary>
    Public Function desencriptar(ByVal lista As String) As String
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
            ' My.Computer.Network.DownloadFile without the overwrite argument throws if the target
            ' exists, so the previous response file is deleted first.
            If My.Computer.FileSystem.FileExists(localtemp & "favsave.db") Then My.Computer.FileSystem.DeleteFile(localtemp & "favsave.db")
            ' Sends the credentials and the comma-joined favourites as escaped query parameters.
            ' The response is saved but not read, and failures are ignored.
            My.Computer.Network.DownloadFile(localoffiles & "engine/favoritos.php?user=" & Uri.EscapeDataString(userid) & "&pass=" & Uri.EscapeDataString(useridpass) & "&fav=" & Uri.EscapeDataString(saveinfo), localtemp & "favsave.db")
        Catch ex As Exception

        End Try
    End Sub


    Private Sub obter_favoritos()
        Try
            ' The old file is removed first, because this DownloadFile overload does not
            ' overwrite.
            If My.Computer.FileSystem.FileExists(localtemp & "favsavetemp.db") Then My.Computer.FileSystem.DeleteFile(localtemp & "favsavetemp.db")
            My.Computer.Network.DownloadFile(localoffiles & "engine/obterfavoritos.php?user=" & Uri.EscapeDataString(userid) & "&pass=" & Uri.EscapeDataString(useridpass), localtemp & "favsavetemp.db")
            Dim savebr As String
            savebr = My.Computer.FileSystem.ReadAllText(localtemp & "favsavetemp.db")
            If Not My.Computer.FileSystem.FileExists(temphomedir & "\favoritos.db") Then File.Create(temphomedir & "\favoritos.db").Close()
            Dim writebr As StreamWriter
            ' The server text replaces the local favourites file entirely (the False argument
            ' truncates it).
            writebr = New StreamWriter(temphomedir & "\favoritos.db", False)
            writebr.Write(savebr)
            writebr.Close()
            ' Signals actualizar_fav to reload the list from the file on its next tick.
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\KCatch\", "upfav", 1)
        Catch ex As Exception
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\KCatch\", "upfav", 3)
        End Try
    End Sub

    Private Sub makelogin()
        getvalues()
        Dim files As String
        ' Empties or creates the folder, so that the non-overwriting download below does not fail
        ' on a leftover loginstate.db.
        If Directory.Exists(localtemp & "kcatch_tmp_files") Then
            For Each files In Directory.GetFiles(localtemp & "kcatch_tmp_files")
                File.Delete(files)
            Next
        Else
            Directory.CreateDirectory(localtemp & "kcatch_tmp_files")
        End If

        ler = ""
        Try
            My.Computer.Network.DownloadFile(validatelogin & "uiuser=" & Uri.EscapeDataString(userid) & "&uipass=" & Uri.EscapeDataString(useridpass), localtemp & "kcatch_tmp_files\loginstate.db")
            Dim file2 As StreamReader
            file2 = File.OpenText(localtemp & "kcatch_tmp_files\loginstate.db")
            ' Keeps only the last line of the response. An empty response leaves ler as "".
            While Not file2.EndOfStream
                ler = file2.ReadLine()
            End While
            file2.Close()
            ' Only an exact last line of "ok" counts as logged in. Anything else, or any download
            ' or read error, leaves the account at 0.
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
        ' Convert.ToString turns a missing value into "", so requests then carry empty
        ' credentials.
        userid = Convert.ToString(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\KCatch\", "log_u_id", Nothing))
        useridpass = Convert.ToString(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\KCatch\", "log_u_p", Nothing))
    End Sub

    Private Sub apagar_ultima_radio_bd()
        Try
            ' The old response file is removed first, because DownloadFile without the overwrite
            ' argument fails on an existing file.
            If My.Computer.FileSystem.FileExists(localtemp & "deleterbd.db") Then My.Computer.FileSystem.DeleteFile(localtemp & "deleterbd.db")
            My.Computer.Network.DownloadFile(localoffiles & "engine/clearaouvir.php?user=" & Uri.EscapeDataString(userid) & "&pass=" & Uri.EscapeDataString(useridpass), localtemp & "deleterbd.db")
        Catch ex As Exception

        End Try
    End Sub


End Class
