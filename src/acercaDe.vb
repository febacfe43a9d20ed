''' <summary>
''' About window that shows the application's assembly version when it loads, opens a fixed web page
''' in the default browser from each of its three link labels, and closes from its exit button.
''' </summary>
Public NotInheritable Class acercaDe
    Private Sub btnSalir_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSalir.Click
        Me.Close()
    End Sub

    Private Sub acercaDe_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' The version string has all four parts: major, minor, build and revision.
        Me.lblVersion.Text = My.Application.Info.Version.ToString 'Cargamos la versión en la ventana
    End Sub

    Private Sub llEnlace_LinkClicked(ByVal sender As Object, ByVal e As LinkLabelLinkClickedEventArgs) Handles llEnlaceIxtavel.LinkClicked
        ' Passing a web address to Process.Start lets the shell pick the browser.
        System.Diagnostics.Process.Start("http://texttohtml.codeplex.com")
    End Sub

    Private Sub llIconoPrincipal_LinkClicked(ByVal sender As Object, ByVal e As LinkLabelLinkClickedEventArgs) Handles llIconoPrincipal.LinkClicked
        System.Diagnostics.Process.Start("http://www.oxygen-icons.org")
    End Sub

    Private Sub llIconos_LinkClicked(ByVal sender As Object, ByVal e As LinkLabelLinkClickedEventArgs) Handles llIconos.LinkClicked
        System.Diagnostics.Process.Start("http://iconartist.example/")
    End Sub
End Class
