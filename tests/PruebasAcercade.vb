Imports TextToHTML.My

''' <summary>
''' La ventana Acerca de, abierta desde el menú de la principal.
''' </summary>
Public Class PruebasAcercade

    <Fact>
    Public Sub muestraVersionIdiomaYTraductorYCerrarLaCierra()
        Dim fPrincipal As frmPrincipal = MyProject.Forms.frmPrincipal
        fPrincipal.Show()
        Dim arTextos As String() = Nothing
        alAbrirse(Nothing, Sub(fVentana)
                               Dim fAcercade As frmAcercade = CType(fVentana, frmAcercade)
                               arTextos = {fAcercade.lblVersion.Text, fAcercade.lblIdioma.Text, fAcercade.lblTraduccionPor.Text}
                               fAcercade.btnSalir.PerformClick()
                           End Sub)
        ' English no dice quién lo tradujo; Castellano, sí.
        MySettings.Default.sIdioma = "English"
        fPrincipal.cargarIdioma()
        fPrincipal.mnAyuda.PerformClick()
        MySettings.Default.sIdioma = "Castellano"
        fPrincipal.cargarIdioma()

        Assert.Equal({"0.3.6.0", "English", ""}, arTextos)
    End Sub

End Class
