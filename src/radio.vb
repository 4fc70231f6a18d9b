''' <summary>
''' One station of a list: its name and the addresses of its stream and of its site.
''' </summary>
Public Class radio
    Public nome_radio As String
    Public stream_radio As String
    Public site_radio As String
End Class
