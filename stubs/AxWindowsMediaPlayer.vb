' Stand-in for the Windows Media Player ActiveX control (AxWMPLib.AxWindowsMediaPlayer) and its
' WMPLib play states, which cannot exist here. It is a plain Control that plays no sound: it only
' keeps what KCatch reads back (the address, the play state, the status text and the volume).
Namespace Global.WMPLib
    Public Enum WMPPlayState
        wmppsUndefined = 0
        wmppsStopped = 1
        wmppsPaused = 2
        wmppsPlaying = 3
    End Enum
End Namespace

Namespace Global.AxWMPLib
    Public Class AxWindowsMediaPlayer
        Inherits Control
        Implements System.ComponentModel.ISupportInitialize

        Private endereco As String = ""
        Private estado As WMPLib.WMPPlayState = WMPLib.WMPPlayState.wmppsUndefined

        Public Property OcxState As AxHost.State
        Public ReadOnly Property Ctlcontrols As New Controlos(Me)
        Public ReadOnly Property settings As New Definicoes

        ' Setting the address starts playing it, as the real control does.
        Public Property URL As String
            Get
                Return endereco
            End Get
            Set(ByVal value As String)
                endereco = value
                Ctlcontrols.play()
            End Set
        End Property

        Public ReadOnly Property playState As WMPLib.WMPPlayState
            Get
                Return estado
            End Get
        End Property

        Public ReadOnly Property status As String
            Get
                Select Case estado
                    Case WMPLib.WMPPlayState.wmppsPlaying : Return "A reproduzir"
                    Case WMPLib.WMPPlayState.wmppsPaused : Return "Em pausa"
                    Case WMPLib.WMPPlayState.wmppsStopped : Return "Parado"
                    Case Else : Return "Pronto"
                End Select
            End Get
        End Property

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        Public Class Controlos
            Private ReadOnly leitor As AxWindowsMediaPlayer

            Public Sub New(ByVal leitor As AxWindowsMediaPlayer)
                Me.leitor = leitor
            End Sub

            Public Sub play()
                If leitor.endereco <> "" Then leitor.estado = WMPLib.WMPPlayState.wmppsPlaying
            End Sub

            Public Sub pause()
                If leitor.estado = WMPLib.WMPPlayState.wmppsPlaying Then leitor.estado = WMPLib.WMPPlayState.wmppsPaused
            End Sub

            Public Sub [stop]()
                leitor.estado = WMPLib.WMPPlayState.wmppsStopped
            End Sub
        End Class

        Public Class Definicoes
            Public Property volume As Integer = 50
        End Class
    End Class
End Namespace
