Imports TextToHTML.My

''' <summary>
''' Los ficheros de idioma traducen las ventanas (cIdiomas, por frmPrincipal.cargarIdioma).
''' </summary>
Public Class PruebasIdiomas

    ''' <summary>
    ''' This is the same shared main form used by the other test classes.
    ''' </summary>
    Private ReadOnly fPrincipal As frmPrincipal = MyProject.Forms.frmPrincipal

    Public Sub New()
        fPrincipal.Show()
    End Sub

    <Fact>
    Public Sub laConfiguracionListaLosIdiomasYAplicarTraduceYDevuelveLasVentanas()
        MySettings.Default.sIdioma = "Castellano"
        ' The setting is saved and the form entry reset, so the configuration window built next
        ' starts from the stored language "Castellano".
        MySettings.Default.Save()
        ' Assigning Nothing to a My.Forms entry disposes the old instance, so the next read
        ' creates a fresh window.
        MyProject.Forms.frmConfiguracion = Nothing
        Dim fConfiguracion As frmConfiguracion = MyProject.Forms.frmConfiguracion
        fConfiguracion.Show()
        ' The list is sorted before comparing, so the test does not depend on the order in which
        ' the language files are found.
        Assert.Equal({"Castellano", "English"}, fConfiguracion.cmbIdiomas.Items.Cast(Of String).OrderBy(Function(s) s))
        Assert.Equal("Castellano", fConfiguracion.cmbIdiomas.Text)

        fConfiguracion.cmbIdiomas.Text = "English"
        ' A single Apply is expected to translate every window: the main one, the export window,
        ' the about window and the configuration window itself.
        fConfiguracion.btnAplicar.PerformClick()
        Assert.Equal("E&xit", fPrincipal.mnSalir.Text)
        Assert.Equal("Exit", fPrincipal.btnSalir.Text)
        Assert.Equal("Export HTML code", MyProject.Forms.frmExportar.Text)
        Assert.Equal("Keep the HTML code", fConfiguracion.chkHTML.Text)
        Assert.Equal("English", MyProject.Forms.frmAcercade.lblIdioma.Text)

        fConfiguracion.cmbIdiomas.Text = "Castellano"
        fConfiguracion.btnAplicar.PerformClick()
        fConfiguracion.Close()
        Assert.Equal("&Salir", fPrincipal.mnSalir.Text)
        Assert.Equal("Salir", fPrincipal.btnSalir.Text)
        Assert.Equal("Exportar código HTML", MyProject.Forms.frmExportar.Text)
        Assert.Equal("Pedro Luis Vidal Ortega", MyProject.Forms.frmAcercade.lblTraduccionPor.Text)
    End Sub

    <Fact>
    Public Sub unFicheroQueNoSePuedeLeerAvisaYDejaLosTextos()
        ' The file is written to the idiomas folder next to the assembly, so the name "Roto" picks
        ' it up.
        Dim sRuta As String = IO.Path.Combine(IO.Path.GetDirectoryName(GetType(frmPrincipal).Assembly.Location), "idiomas", "Roto.lng")
        ' The second line has no "=", while the first line is well formed.
        IO.File.WriteAllText(sRuta, "03 mnSalir =Fuera" & vbNewLine & "03 mnPegar sin igual")
        Dim lstMensajes As New List(Of String)
        Try
            Dim sSalir As String = fPrincipal.mnSalir.Text
            MySettings.Default.sIdioma = "Roto"
            responder(lstMensajes, "Atención", "OK")
            fPrincipal.cargarIdioma()
            ' The main window keeps its old text, so even the well-formed first line was not
            ' applied.
            Assert.Equal(sSalir, fPrincipal.mnSalir.Text)

            responder(lstMensajes, "Atención", "OK")
            ' Loading the file directly also warns and reports UnError, which makes two warnings
            ' in all.
            Assert.Equal(cIdiomas.EnEstado.UnError, New cIdiomas().cargarFichero(sRuta))
            Assert.Equal(2, lstMensajes.Count)
        Finally
            ' The finally block deletes the file and clears the language setting whatever the
            ' checks did, so later tests never load "Roto".
            IO.File.Delete(sRuta)
            MySettings.Default.sIdioma = ""
        End Try
    End Sub

End Class
