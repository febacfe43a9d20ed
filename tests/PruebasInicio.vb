Imports TextToHTML.My

''' <summary>
''' El arranque y la salida del programa, por My.Application como lo hace su Sub Main.
''' </summary>
Public Class PruebasInicio

    <Fact>
    Public Sub arrancaConSuVersionAbreSusVentanasYAlSalirGuardaLaConfiguracion()
        ' Otra prueba pudo dejar abierta la ventana principal: el programa arranca con una nueva.
        MyProject.Forms.frmPrincipal = Nothing
        MySettings.Default.bPreservarHTML = False
        MySettings.Default.Save()
        Dim fPrincipal As frmPrincipal = MyProject.Forms.frmPrincipal
        Dim sTitulo As String = Nothing
        Dim lstVisibles As New List(Of Boolean)
        Dim lstImagenes As New List(Of Image)
        AddHandler fPrincipal.Shown,
            Sub()
                sTitulo = fPrincipal.Text
                lstImagenes.AddRange({fPrincipal.btnTexto.Image, fPrincipal.btnHTML.Image})
                For Each fVentana As Form In New Form() {MyProject.Forms.frmExportar, MyProject.Forms.frmConfiguracion, MyProject.Forms.frmAcercade}
                    fVentana.Show()
                    lstVisibles.Add(fVentana.Visible)
                    fVentana.Close()
                Next
                ' Un cambio sin guardar: la salida lo guarda.
                MySettings.Default.bPreservarHTML = True
                fPrincipal.mnSalir.PerformClick()
            End Sub

        MyProject.Application.Run(New String() {})

        Assert.Equal("Texto to HTML 0.3.6.0", sTitulo)
        Assert.Equal({True, True, True}, lstVisibles)
        Assert.DoesNotContain(Nothing, lstImagenes)
        Assert.Contains("GPL", MyProject.Forms.frmAcercade.txtLicencia.Text)
        Assert.True(fPrincipal.IsDisposed)
        MySettings.Default.Reload()
        Assert.True(MySettings.Default.bPreservarHTML)
    End Sub

End Class
