''' <summary>
''' Shows the operating system's full name when the form loads and opens the project web page with
''' the default handler when the link label is clicked.
''' </summary>
Public Class informacoes

    Private Sub informacoes_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'comando para detectar qual O sistema operativo
        sistema1.Text = My.Computer.Info.OSFullName
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked

        Process.Start("https://www.autor.example/kcatch/")

    End Sub
End Class
