Imports TextToHTML.My

''' <summary>
''' La ventana de exportar, abierta desde el menú de la principal, escribe la página .html.
''' </summary>
Public Class PruebasExportar

    Private ReadOnly fPrincipal As frmPrincipal = MyProject.Forms.frmPrincipal
    ''' <summary>
    ''' A fresh random folder for each test instance, so files written by one test never meet those
    ''' of another.
    ''' </summary>
    Private ReadOnly sCarpeta As String = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())
    ''' <summary>
    ''' Titles of the message boxes answered through responder, in the order they were answered; the
    ''' tests compare the whole list.
    ''' </summary>
    Private ReadOnly lstMensajes As New List(Of String)

    Public Sub New()
        IO.Directory.CreateDirectory(sCarpeta)
        ' Preservation keeps the typed "<p></p>" as a tag, so the export sees it as an empty
        ' paragraph.
        MySettings.Default.bPreservarHTML = True
        fPrincipal.Show()
        ' Los saltos de línea que da teclear en un TextBox bajo Mono: vbLf. El párrafo vacío escrito
        ' dentro de la línea se quita sin llevarse el texto de al lado.
        fPrincipal.txtTexto.Text = "uno<p></p>" & vbLf & vbLf & "dos" & vbLf
    End Sub

    ''' <summary>
    ''' Abre la ventana de exportar desde el menú, la deja en manos de usar y la cierra.
    ''' </summary>
    Private Sub exportar(ByVal usar As Action(Of frmExportar))
        ' The window is closed after usar, so callers only act on it; PerformClick below returns
        ' once it has closed.
        alAbrirse(Nothing, Sub(fVentana)
                               usar(CType(fVentana, frmExportar))
                               fVentana.Close()
                           End Sub)
        fPrincipal.mnExportar.PerformClick()
    End Sub

    ''' <summary>
    ''' Elige el fichero con Examinar: el diálogo se abre con ese nombre y se acepta.
    ''' </summary>
    Private Sub elegirFichero(ByVal fExportar As frmExportar, ByVal sFichero As String)
        ' The name is set on the dialog component before it opens, so accepting the dialog hands
        ' back this path.
        fExportar.sfdGuardar.FileName = sFichero
        ' Armed before the click, since btnExaminar shows the dialog modally and only returns
        ' after the dialog is accepted.
        alAbrirse("Save As", Sub(fDialogo) fDialogo.AcceptButton.PerformClick())
        fExportar.btnExaminar.PerformClick()
    End Sub

    ''' <summary>
    ''' Pulsa el botón de color y elige cColor en el diálogo.
    ''' </summary>
    Private Sub elegirColor(ByVal fExportar As frmExportar, ByVal tsbBoton As ToolStripButton, ByVal cColor As Color)
        alAbrirse("Color", Sub(fDialogo)
                               ' The colour goes on the component before OK, which the dialog then
                               ' returns as the chosen one.
                               fExportar.cdColores.Color = cColor
                               pulsar(fDialogo, "OK")
                           End Sub)
        tsbBoton.PerformClick()
    End Sub

    <Fact>
    Public Sub escribeLaPaginaConTituloEstiloYUnParrafoPorLinea()
        Dim sFichero As String = IO.Path.Combine(sCarpeta, "pagina.html")
        exportar(Sub(fExportar)
                     elegirFichero(fExportar, sFichero)
                     fExportar.txtTitulo.Text = "Año 1"
                     fExportar.btnNegrita.PerformClick()
                     fExportar.btnCursiva.PerformClick()
                     fExportar.btnSubrayado.PerformClick()
                     elegirColor(fExportar, fExportar.btnColorFondo, Color.Yellow)
                     fExportar.cmbFuente.SelectedItem = "Arial"
                     fExportar.cmbTamano.SelectedItem = "12"
                     fExportar.chkSaltoLinea.Checked = True
                     ' The completion message is modal, so it has to be answered from a watcher
                     ' armed before the click, or the click never returns.
                     responder(lstMensajes, "Exportación terminada", "OK")
                     fExportar.btnExportar.PerformClick()
                 End Sub)

        Assert.Equal({"Exportación terminada"}, lstMensajes)
        ' The title's "ñ" is encoded as &#241;, Yellow is written as rgb(255,255,0), and
        ' "uno<p></p>\n\ndos\n" gives exactly two paragraphs, with the empty line dropped.
        Assert.Equal({"<html>", "  <head>", "    <title>A&#241;o 1</title>", "  </head>",
                      "<body style='font-weight:bold;font-style:italic;text-decoration:underline;background-color:rgb(255,255,0);font-family:Arial;font-size:12pt;'>",
                      "<p>uno</p>", "<p>dos</p>", "</body>", "</html>"}, IO.File.ReadAllLines(sFichero))
    End Sub

    <Fact>
    Public Sub preguntaAntesDeSobrescribirYSinTituloUsaElNombreDelFichero()
        Dim sFichero As String = IO.Path.Combine(sCarpeta, "existente.html")
        ' The old content "antes" lets the test see whether answering No left the file untouched.
        IO.File.WriteAllText(sFichero, "antes")
        Dim sTrasNo As String = Nothing
        exportar(Sub(fExportar)
                     elegirFichero(fExportar, sFichero)
                     responder(lstMensajes, "Atención", "No")
                     fExportar.btnExportar.PerformClick()
                     sTrasNo = IO.File.ReadAllText(sFichero)

                     ' Two watchers are live at once; their titles differ, so each waits for its
                     ' own message: first the overwrite question, then the completion notice.
                     responder(lstMensajes, "Atención", "Yes")
                     responder(lstMensajes, "Exportación terminada", "OK")
                     fExportar.btnExportar.PerformClick()
                 End Sub)

        Assert.Equal("antes", sTrasNo)
        Assert.Equal({"Atención", "Atención", "Exportación terminada"}, lstMensajes)
        ' No title was typed, so the page takes the file name without its folder or extension.
        Assert.Contains("<title>existente</title>", IO.File.ReadAllText(sFichero))
    End Sub

    <Fact>
    Public Sub avisaSinFicheroYCuandoNoPuedeEscribirlo()
        ' Una carpeta con el nombre del fichero impide escribirlo.
        Dim sFichero As String = IO.Path.Combine(sCarpeta, "carpeta.html")
        exportar(Sub(fExportar)
                     ' No file has been chosen yet, so exporting only warns.
                     responder(lstMensajes, "Atención", "OK")
                     fExportar.btnExportar.PerformClick()

                     elegirFichero(fExportar, sFichero)
                     ' The folder is created after the dialog has returned the path, so the dialog
                     ' itself never meets a folder with that name.
                     IO.Directory.CreateDirectory(sFichero)
                     responder(lstMensajes, "Error al exportar", "OK")
                     fExportar.btnExportar.PerformClick()
                 End Sub)

        Assert.Equal({"Atención", "Error al exportar"}, lstMensajes)
        ' The folder holds only that directory, so neither failed attempt left a file behind.
        Assert.Equal({sFichero}, IO.Directory.GetFileSystemEntries(sCarpeta))
    End Sub

    <Fact>
    Public Sub rechazaUnColorParecidoAlOtroYQuitarloVuelveAlDeSiempre()
        ' Colours are stored as ARGB integers because Color equality also compares names, and
        ' White would not equal an unnamed 255,255,255.
        Dim lstFondos As New List(Of Integer)
        exportar(Sub(fExportar)
                     responder(lstMensajes, "Recomendación", "OK")
                     ' Gray 30 has brightness (299·30+587·30+114·30)/1000 = 30 against the default
                     ' black text's 0; a difference of 30 is below 125, so it is refused and the
                     ' background stays white.
                     elegirColor(fExportar, fExportar.btnColorFondo, Color.FromArgb(30, 30, 30))
                     lstFondos.Add(fExportar.lblEjemplo.BackColor.ToArgb)
                     elegirColor(fExportar, fExportar.btnColorFondo, Color.Yellow)
                     ' Navy's brightness is 114·128/1000 ≈ 14.6 against Yellow's ≈ 225.9, a
                     ' difference of about 211, so it is accepted with no second message.
                     elegirColor(fExportar, fExportar.btnColorFuente, Color.Navy)
                     lstFondos.Add(fExportar.lblEjemplo.BackColor.ToArgb)
                     lstFondos.Add(fExportar.lblEjemplo.ForeColor.ToArgb)
                     ' Clearing each colour is expected to bring back white for the background and
                     ' black for the text.
                     fExportar.btnBorrarColorFondo.PerformClick()
                     fExportar.btnBorrarColorFuente.PerformClick()
                     lstFondos.Add(fExportar.lblEjemplo.BackColor.ToArgb)
                     lstFondos.Add(fExportar.lblEjemplo.ForeColor.ToArgb)
                 End Sub)

        Assert.Equal({"Recomendación"}, lstMensajes)
        Assert.Equal({Color.White.ToArgb, Color.Yellow.ToArgb, Color.Navy.ToArgb, Color.White.ToArgb, Color.Black.ToArgb}, lstFondos)
    End Sub

End Class
