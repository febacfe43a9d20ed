Public NotInheritable Class frmAcercade

    ''' <summary>
    ''' Abre la dirección en el navegador por defecto. Mono no abre una dirección web por el shell
    ''' (Process.Start falla con "Cannot find the specified file"), así que allí se la pasa a
    ''' xdg-open.
    ''' </summary>
    Private Sub abrirEnlace(ByVal sDireccion As String)
        If Environment.OSVersion.Platform = PlatformID.Unix Then
            Process.Start("xdg-open", sDireccion)
        Else
            Process.Start(sDireccion)
        End If
    End Sub

    Private Sub acercaDe_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'la version la cogemos directamente aqui con My.Application.Info.Version.ToString
        Me.lblVersion.Text = My.Application.Info.Version.ToString

    End Sub

    Private Sub btnSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalir.Click
        ' The button's DialogResult already closes a modal dialog; this call is what closes the
        ' form when it is shown modeless with Show.
        Me.Close()
    End Sub

    Private Sub llEnlace_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llEnlaceIxtavel.LinkClicked
        ' Opens the default browser (see abrirEnlace).
        abrirEnlace("http://texttohtml.codeplex.com")
    End Sub

    Private Sub llIconoPrincipal_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llIconoPrincipal.LinkClicked
        abrirEnlace("http://www.oxygen-icons.org")
    End Sub

    Private Sub llblFatcow_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llblFatcow.LinkClicked
        abrirEnlace("http://www.fatcow.com/free-icons/")
    End Sub
End Class
