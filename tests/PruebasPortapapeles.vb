Imports TextToHTML.My

''' <summary>
''' Copiar el texto o el HTML y pegar en el texto, desde el menú y la barra de la principal.
''' </summary>
Public Class PruebasPortapapeles

    <Fact>
    Public Sub copiaElTextoOElHTMLYPegaSoloCuandoHayTexto()
        Dim fPrincipal As frmPrincipal = MyProject.Forms.frmPrincipal
        MySettings.Default.bPreservarHTML = False
        fPrincipal.Show()
        fPrincipal.txtTexto.Text = "<i>"
        fPrincipal.mnCopiarTexto.PerformClick()
        Assert.Equal("<i>", Clipboard.GetText())
        fPrincipal.btnHTML.PerformClick()
        Assert.Equal("&lt;i&gt;", Clipboard.GetText())

        Clipboard.Clear()
        Assert.True(esperar(Function() Not fPrincipal.mnPegar.Enabled AndAlso Not fPrincipal.btnPegar.Enabled))
        Clipboard.SetText("pegado")
        Assert.True(esperar(Function() fPrincipal.mnPegar.Enabled AndAlso fPrincipal.btnPegar.Enabled))
        fPrincipal.txtTexto.Text = ""
        fPrincipal.mnPegar.PerformClick()
        Assert.Equal("pegado", fPrincipal.txtTexto.Text)
    End Sub

End Class
