Imports System.Reflection
Imports System.Threading

''' <summary>All the tests share the program's forms, its registry and the server, so they run one at a time.</summary>
<CollectionDefinition("KCatch")>
Public Class Colecao
    Implements ICollectionFixture(Of Colecao), IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        Ui.Run(AddressOf Ui.Fechar)
    End Sub
End Class

''' <summary>
''' Runs the program's forms on one thread with a message loop, as the program does, so that the
''' forms' default instances and timers behave as they do when KCatch runs.
''' </summary>
Public Class Ui
    Private Shared ReadOnly alvo As Control = Iniciar()

    Private Shared Function Iniciar() As Control
        Dim pronto As New ManualResetEvent(False)
        Dim controlo As Control = Nothing
        Dim fio As New Thread(Sub()
                                  controlo = New Control()
                                  Dim criado As IntPtr = controlo.Handle
                                  pronto.Set()
                                  Application.Run()
                              End Sub)
        fio.SetApartmentState(ApartmentState.STA)
        fio.IsBackground = True
        fio.Start()
        pronto.WaitOne()
        Return controlo
    End Function

    ''' <summary>The stand-in server, started once for the run; the servidor setting points at it.</summary>
    Public Shared ReadOnly Endereco As String = IniciarServidor()

    Private Shared Function IniciarServidor() As String
        Dim livre As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        livre.Start()
        Dim porta As Integer = CType(livre.LocalEndpoint, Net.IPEndPoint).Port
        livre.Stop()
        Dim fio As New Thread(Sub() servidor.Servidor.Main({CStr(porta)}))
        fio.IsBackground = True
        fio.Start()
        For tentativa As Integer = 1 To 50
            Try
                Using ligacao As New Net.Sockets.TcpClient("127.0.0.1", porta)
                End Using
                Exit For
            Catch ex As Net.Sockets.SocketException
                Thread.Sleep(100)
            End Try
        Next
        kcatch.My.MySettings.Default("servidor") = "http://127.0.0.1:" & porta & "/"
        Return kcatch.My.MySettings.Default.servidor
    End Function

    ''' <summary>Opens a new main window as the program does at its start, talking to the stand-in server.</summary>
    Public Shared Sub Programa()
        Registry.SetValue("HKEY_CURRENT_USER\Software\KCatch", "Pais", 193)
        Registry.SetValue("HKEY_CURRENT_USER\Software\KCatch", "log_u_id", "")
        Run(Sub()
                Fechar()
                Form1.Show()
            End Sub)
        Assert.True(Wait(Function() Form1.radios.Items.Count > 0), "no stations")
    End Sub

    ''' <summary>
    ''' Disposes the main window. Mono's NotifyIcon does not join the form's components, so its tray
    ''' icon is disposed here too rather than left to Mono's finalizers, which fail at exit.
    ''' </summary>
    Friend Shared Sub Fechar()
        Form1.playbar.Dispose()
        kcatch.My.MyProject.Forms.Form1 = Nothing
    End Sub

    ''' <summary>The program's main window (its default instance, as the forms use it).</summary>
    Public Shared ReadOnly Property Form1 As kcatch.Form1
        Get
            Return kcatch.My.MyProject.Forms.Form1
        End Get
    End Property

    ''' <summary>Raises a control's event as a user's click does (OnClick, OnLinkClicked...).</summary>
    Public Shared Sub Clicar(ByVal controlo As Object, Optional ByVal metodo As String = "OnClick", Optional ByVal args As EventArgs = Nothing)
        controlo.GetType.GetMethod(metodo, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(controlo, {If(args, EventArgs.Empty)})
    End Sub

    Public Shared Function Run(Of T)(ByVal f As Func(Of T)) As T
        Return CType(alvo.Invoke(f), T)
    End Function

    Public Shared Sub Run(ByVal a As Action)
        alvo.Invoke(a)
    End Sub

    ''' <summary>Waits, letting the forms' timers tick, until the condition holds on the forms' thread.</summary>
    Public Shared Function Wait(ByVal condicao As Func(Of Boolean), Optional ByVal segundos As Integer = 15) As Boolean
        Dim fim As Date = Now.AddSeconds(segundos)
        Do
            If Run(condicao) Then Return True
            Thread.Sleep(100)
        Loop While Now < fim
        Return False
    End Function

    ''' <summary>Starts an action that opens a message box, closes the box and returns its text.</summary>
    Public Shared Function Message(ByVal a As Action) As String
        Return Modal(a, "MessageBoxForm", Function(f)
                                              f.Close()
                                              Return CStr(f.GetType.GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f))
                                          End Function)
    End Function

    ''' <summary>Starts an action that opens a modal form of this type and answers the form as a user would.</summary>
    Public Shared Function Modal(ByVal a As Action, ByVal tipo As String, ByVal resposta As Func(Of Form, String)) As String
        Dim texto As String = Nothing
        alvo.BeginInvoke(a)
        Assert.True(Wait(Function()
                             Dim aberto As Form = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.GetType.Name = tipo)
                             If aberto IsNot Nothing Then texto = resposta(aberto)
                             Return aberto IsNot Nothing
                         End Function), "no " & tipo)
        Return texto
    End Function
End Class
