' Lets the user switch between the Portugal and Brazil station lists and saves the choice in the
' current user's registry. On load it reads the stored country code, maps 193 to PT and 32 to BR
' with PT as the fallback, shows which list is active and disables that list's buttons. Each click
' handler writes the new code, swaps Form1's flag image, refills Form1.radios and Form1.nemiss,
' and then closes this form. The two registry handlers split a comma-separated string, while
' portugal_Click copies names from Form1.nradio instead.
Imports Microsoft.Win32
Public Class Form4
    ''' <summary>
    ''' Count of station names added by the registry parsers, shown afterwards in Form1.nemiss.
    ''' </summary>
    Private conta As Integer
    Private ler As String
    ''' <summary>
    ''' Characters gathered since the previous comma; it is emptied after each comma is handled.
    ''' </summary>
    Private ler2 As String
    Private paisn As String
    ''' <summary>
    ''' Index of the comma just reached, starting at -1 so the first comma makes it 0.
    ''' </summary>
    Private somou As Integer
    Private codigopais As Integer
    Private Sub Form4_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        portugal.Enabled = False
        '================================================================================
        '                             Ler do registo o país
        '================================================================================
        codigopais = Convert.ToInt32(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\KCatch", "Pais", Nothing))
        ' A missing value converts to 0, which falls to Case Else, so the Portugal list is the
        ' default.
        Select Case codigopais
            Case 193
                paisn = "PT"
            Case 32
                paisn = "BR"
            Case Else
                paisn = "PT"
        End Select
        '================================================================================
        '                             informação
        '================================================================================
        If paisn = "PT" Then
            ' Portugal is current, so only the Brazil choices stay enabled; the BR block below
            ' does the opposite.
            inf.Text = "Neste momento, está a utilizar a lista de emissoras" & ControlChars.NewLine & "de Portugal." & ControlChars.CrLf & "Pode alterar, escolhendo em baixo a lista que pretende."
            portugal.Enabled = False
            portugalband.Enabled = False
            brasil.Enabled = True
            brasilband.Enabled = True
        End If
        If paisn = "BR" Then
            inf.Text = "Neste momento, está a utilizar a lista de emissoras" & ControlChars.NewLine & "do Brasil." & ControlChars.CrLf & "Pode alterar, escolhendo em baixo a lista que pretende."
            portugal.Enabled = True
            portugalband.Enabled = True
            brasil.Enabled = False
            brasilband.Enabled = False
        End If
    End Sub

    Private Sub portugalband_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles portugalband.Click
        'comando para registar no registo o país
        Dim defineRegistry As RegistryKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\KCatch", True)
        ' 193 is the code that Form4_Load maps to PT the next time this form opens.
        defineRegistry.SetValue("Pais", 193)
        defineRegistry.Close()
        '----------------------------------------------------------------------------
        'trocar bandeira do país
        Form1.pais.BackgroundImage = Form1.pt1.BackgroundImage
        '-----------------------------------------------------------------------
        'carrega emissoras do registo
        ler = Convert.ToString(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\KCatch\", "Emissoras", Nothing))
        ' Cleared first so the parsed names replace the previous list instead of being appended to
        ' it.
        Form1.radios.Items.Clear()
        somou = -1
        'verificar palavra a palavra...
        Dim Letra() As Char = ler.ToArray
        ' Fields are comma-separated and each station takes three fields, name first. For example,
        ' "A,x,y,B,x,y," has commas 0 to 5, names are added at commas 0 and 3, and the list gets A
        ' and B. Text after the final comma is never added.
        For x As Integer = 0 To ler.Length - 1
            'verificar as virgulas para começar uma nova coluna
            If Letra(x) <> ","c Then
                'acrescentar palavra caracter por caracter
                ler2 &= Letra(x)
            Else
                'carregar a(s) rádios
                somou += 1
                ' True at commas 0, 3, 6 and so on, so only the first field of every three is kept
                ' as a name.
                If somou Mod 3 = 0 Then
                    Form1.radios.Items.Add(ler2)
                    'conta quantas rádios existem.
                    conta += 1
                End If
                'carrega a 1º rádio
                If somou = -1 Then
                    Form1.radios.Items.Add(ler2)
                End If
                ler2 = ""
            End If
        Next
        Form1.nemiss.Text = Convert.ToString(conta)
        ' Closing returns to Form1 with its list and count already refreshed.
        Me.Close()
    End Sub

    ''' <summary>
    ''' Handles both Brazil buttons and parses EmissorasBR with the same three-field rule that
    ''' portugalband_Click uses for Emissoras.
    ''' </summary>
    Private Sub brasilband_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles brasilband.Click, brasil.Click
        'comando para registar no registo o país
        Dim defineRegistry As RegistryKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\KCatch", True)
        defineRegistry.SetValue("Pais", 32)
        defineRegistry.Close()
        '----------------------------------------------------------------------------
        'trocar bandeira do país
        Form1.pais.BackgroundImage = Form1.br1.BackgroundImage
        '-----------------------------------------------------------------------
        'carrega emissoras do registo
        ler = Convert.ToString(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\KCatch\", "EmissorasBR", Nothing))
        Form1.radios.Items.Clear()
        somou = -1
        'verificar palavra a palavra...
        Dim Letra() As Char = ler.ToArray
        For x As Integer = 0 To ler.Length - 1
            'verificar as virgulas para começar uma nova coluna
            If Letra(x) <> ","c Then
                'acrescentar palavra caracter por caracter
                ler2 &= Letra(x)
            Else
                'carregar a(s) rádios
                somou += 1
                ' Same rule as above: the field ending at commas 0, 3, 6 and so on is a station
                ' name.
                If somou Mod 3 = 0 Then
                    Form1.radios.Items.Add(ler2)
                    'conta quantas rádios existem.
                    conta += 1
                End If
                'carrega a 1º rádio
                If somou = -1 Then
                    Form1.radios.Items.Add(ler2)
                End If
                ler2 = ""
            End If
        Next
        Form1.nemiss.Text = Convert.ToString(conta)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Unlike portugalband_Click, fills the list from the in-memory Form1.nradio collection rather
    ''' than from the registry string.
    ''' </summary>
    Private Sub portugal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles portugal.Click
        'comando para registar no registo o país
        Dim defineRegistry As RegistryKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\KCatch", True)
        defineRegistry.SetValue("Pais", 193)
        defineRegistry.Close()
        '----------------------------------------------------------------------------
        'trocar bandeira do país
        Form1.pais.BackgroundImage = Form1.pt1.BackgroundImage
        '---------------------------------------------------------------------
        Form1.radios.Items.Clear()
        For Each ne As radio In Form1.nradio
            Form1.radios.Items.Add(ne.nome_radio)
        Next
        ' The count comes from the collection size, not from conta.
        Form1.nemiss.Text = Convert.ToString(Form1.nradio.Count)
        Me.Close()
    End Sub
End Class
