' Stand-in for the KCatch web server, which cannot be had here: the engine/*.php calls, the station
' logos and the stations' own streams and sites, answered for real on 127.0.0.1. Users and their
' favourites are kept in memory; the stations come from emissoras.txt (country;name;id per line),
' with the stream at stream/<id> and the site at site/<id>. Start: servidor.exe PORT
Imports System.IO
Imports System.Net
Imports System.Text
Imports System.Threading

Public Module Servidor
    Private ReadOnly utilizadores As New Dictionary(Of String, String)
    Private ReadOnly favoritos As New Dictionary(Of String, String)
    Private ReadOnly pasta As String = Path.GetDirectoryName(Reflection.Assembly.GetExecutingAssembly().Location)
    Private base As String

    Public Sub Main(ByVal args As String())
        base = "http://127.0.0.1:" & args(0) & "/"
        Dim ouvinte As New HttpListener()
        ouvinte.Prefixes.Add(base)
        ouvinte.Start()
        Do
            Dim pedido As HttpListenerContext = ouvinte.GetContext()
            ThreadPool.QueueUserWorkItem(Sub() Responder(pedido))
        Loop
    End Sub

    Private Sub Responder(ByVal pedido As HttpListenerContext)
        Dim caminho As String = Uri.UnescapeDataString(pedido.Request.Url.AbsolutePath)
        Dim id As String = caminho.Substring(caminho.LastIndexOf("/"c) + 1)
        Dim resposta As HttpListenerResponse = pedido.Response
        Try
            Dim texto As String
            SyncLock utilizadores
                texto = Motor(caminho, pedido.Request.QueryString)
            End SyncLock
            If texto IsNot Nothing Then
                Escrever(resposta, texto)
            ElseIf caminho.StartsWith("/engine/logos/") AndAlso File.Exists(Path.Combine(pasta, "logos", id)) Then
                resposta.ContentType = "image/png"
                Dim logo As Byte() = File.ReadAllBytes(Path.Combine(pasta, "logos", id))
                resposta.OutputStream.Write(logo, 0, logo.Length)
            ElseIf caminho.StartsWith("/site/") Then
                Escrever(resposta, "<html><body><h1>" & Emissoras(Nothing).First(Function(e) e(2) = id)(1) & "</h1></body></html>")
            ElseIf caminho.StartsWith("/stream/") Then
                Emitir(resposta)
            Else
                resposta.StatusCode = 404
            End If
            resposta.Close()
        Catch ex As Exception
            resposta.Abort()
        End Try
    End Sub

    ' The answer of an engine/*.php call; Nothing for any other address.
    Private Function Motor(ByVal caminho As String, ByVal q As Specialized.NameValueCollection) As String
        Select Case caminho
            Case "/engine/control/registo.php"
                If utilizadores.ContainsKey(q("uiuser")) Then Return "erro"
                utilizadores(q("uiuser")) = q("uipass")
                Return "ok"
            Case "/engine/control/login.php"
                Return If(Valido(q("uiuser"), q("uipass")), "ok", "erro")
            Case "/engine/favoritos.php"
                If Not Valido(q("user"), q("pass")) Then Return "erro"
                favoritos(q("user")) = q("fav")
                Return "ok"
            Case "/engine/obterfavoritos.php"
                Return If(Valido(q("user"), q("pass")) AndAlso favoritos.ContainsKey(q("user")), favoritos(q("user")), "")
            Case "/engine/clearaouvir.php"
                ' No call sets a "now listening" record here, so there is none to clear.
                Return If(Valido(q("user"), q("pass")), "ok", "erro")
            Case "/engine/emissoras.php"
                Return Encriptar(String.Concat(From e In Emissoras(q("pais")) Select e(1) & "," & base & "stream/" & e(2) & "," & base & "site/" & e(2) & ","))
            Case Else
                Return Nothing
        End Select
    End Function

    Private Function Valido(ByVal utilizador As String, ByVal md5 As String) As Boolean
        Return utilizador IsNot Nothing AndAlso utilizadores.ContainsKey(utilizador) AndAlso utilizadores(utilizador) = md5
    End Function

    ' The stations of one country (all with Nothing), each as {country, name, id}.
    Private Function Emissoras(ByVal pais As String) As IEnumerable(Of String())
        Return From linha In File.ReadAllLines(Path.Combine(pasta, "emissoras.txt"), Encoding.UTF8)
               Select campos = linha.Split(";"c) Where pais Is Nothing OrElse campos(0) = pais
    End Function

    ' The inverse of the client's desencriptar table.
    Private Function Encriptar(ByVal texto As String) As String
        Const simples As String = "dartxwubienhjomcpfg1,"
        Const codigo As String = "@£§{}[]()#'»«´`*~^ªº|"
        Return String.Concat(texto.Select(Function(c) If(simples.IndexOf(c) >= 0, codigo(simples.IndexOf(c)), c)))
    End Function

    Private Sub Escrever(ByVal resposta As HttpListenerResponse, ByVal texto As String)
        Dim dados As Byte() = Encoding.UTF8.GetBytes(texto)
        resposta.OutputStream.Write(dados, 0, dados.Length)
    End Sub

    ' A minute at most of a 400 Hz tone, 8 kHz 8-bit mono WAV, sent as it would play.
    Private Sub Emitir(ByVal resposta As HttpListenerResponse)
        resposta.ContentType = "audio/wav"
        resposta.SendChunked = True
        Dim saida As New BinaryWriter(resposta.OutputStream)
        saida.Write(Encoding.ASCII.GetBytes("RIFF"))
        saida.Write(Integer.MaxValue)
        saida.Write(Encoding.ASCII.GetBytes("WAVEfmt "))
        ' fmt size; PCM, 1 channel; rate; bytes a second; 1 byte a sample, 8 bits
        For Each valor As Integer In {16, &H10001, 8000, 8000, &H80001}
            saida.Write(valor)
        Next
        saida.Write(Encoding.ASCII.GetBytes("data"))
        saida.Write(Integer.MaxValue - 36)
        Dim bloco(799) As Byte
        For i As Integer = 0 To bloco.Length - 1
            bloco(i) = CByte(If((i \ 10) Mod 2 = 0, 96, 160))
        Next
        For n As Integer = 1 To 600
            saida.Write(bloco)
            saida.Flush()
            Thread.Sleep(100)
        Next
    End Sub
End Module
