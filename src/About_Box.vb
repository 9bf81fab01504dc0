Public Class About_Box

    Private Sub About_Box_Load(sender As Object, e As EventArgs) Handles Me.Load

    End Sub

    ''' <summary>
    ''' Each click passes the same fixed web address to Process.Start; the clicked link's own data
    ''' goes unused.
    ''' </summary>
    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Process.Start("http://www.quavenix.example")
    End Sub
End Class
