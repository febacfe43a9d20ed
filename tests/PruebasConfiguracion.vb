Imports TextToHTML.My

''' <summary>
''' La ventana de configuración, abierta desde el menú de la principal.
''' </summary>
Public Class PruebasConfiguracion

    ''' <summary>
    ''' The shared main form from My.Forms, so every test in this class acts on the same window and
    ''' the same settings as the other test classes.
    ''' </summary>
    Private ReadOnly fPrincipal As frmPrincipal = MyProject.Forms.frmPrincipal

    Public Sub New()
        ' xUnit builds a new instance for each test, so this constructor turns escaping back on
        ' before every test, whatever an earlier test saved.
        MySettings.Default.bPreservarHTML = False
        fPrincipal.Show()
        ' Setting Text to the value it already holds raises no TextChanged, so clearing first
        ' forces the HTML box to be rebuilt from "<b>".
        fPrincipal.txtTexto.Text = ""
        fPrincipal.txtTexto.Text = "<b>"
    End Sub

    ''' <summary>
    ''' Abre la configuración desde el menú y la deja en manos de usar, que debe cerrarla.
    ''' </summary>
    Private Sub configurar(ByVal usar As Action(Of frmConfiguracion))
        ' The watcher must be armed before the click: the menu shows the window in a modal loop,
        ' and PerformClick returns only once the window has closed.
        alAbrirse(Nothing, Sub(fVentana) usar(CType(fVentana, frmConfiguracion)))
        fPrincipal.mnConfiguracion.PerformClick()
    End Sub

    <Fact>
    Public Sub aplicarCambiaLaFuenteYPreservarHTMLYLosGuarda()
        Dim fElegida As Font = Nothing
        Dim bAbierta, bAplicarActivo As Boolean
        configurar(Sub(fConfiguracion)
                       ' This is a nested watcher armed inside the configuration window, so it
                       ' catches the font dialog that btbFuente opens.
                       alAbrirse("Font", Sub(fDialogo)
                                             ' Size 14 makes the chosen font differ from the
                                             ' current one, so the equality checks below show that
                                             ' it was really applied.
                                             fElegida = New Font(fConfiguracion.fdFuente.Font.FontFamily, 14)
                                             fConfiguracion.fdFuente.Font = fElegida
                                             fDialogo.AcceptButton.PerformClick()
                                         End Sub)
                       fConfiguracion.btbFuente.PerformClick()
                       fConfiguracion.chkHTML.Checked = True
                       fConfiguracion.btnAplicar.PerformClick()
                       ' Read before closing: Apply is expected to keep the window open and
                       ' disable itself until something changes again.
                       bAbierta = fConfiguracion.Visible
                       bAplicarActivo = fConfiguracion.btnAplicar.Enabled
                       fConfiguracion.Close()
                   End Sub)

        Assert.True(bAbierta)
        Assert.False(bAplicarActivo)
        Assert.Equal(fElegida, fPrincipal.txtTexto.Font)
        Assert.Equal(fElegida, fPrincipal.txtHtml.Font)
        Assert.Equal("<b>", fPrincipal.txtHtml.Text)
        ' Reload rereads the stored settings, so the two checks below pass only if Apply saved the
        ' values and did not just set them in memory.
        MySettings.Default.Reload()
        Assert.Equal(fElegida, MySettings.Default.fFuente)
        Assert.True(MySettings.Default.bPreservarHTML)
    End Sub

    <Fact>
    Public Sub cancelarCierraSinAplicarYAceptarAplicaYCierra()
        configurar(Sub(fConfiguracion)
                       fConfiguracion.chkHTML.Checked = True
                       fConfiguracion.btnCancelar.PerformClick()
                   End Sub)
        Assert.False(MySettings.Default.bPreservarHTML)
        ' Cancel left the setting False, so "<b>" is still escaped.
        Assert.Equal("&lt;b&gt;", fPrincipal.txtHtml.Text)

        configurar(Sub(fConfiguracion)
                       fConfiguracion.chkHTML.Checked = True
                       fConfiguracion.btnAceptar.PerformClick()
                   End Sub)
        Assert.True(MySettings.Default.bPreservarHTML)
        Assert.Equal("<b>", fPrincipal.txtHtml.Text)
    End Sub

End Class
