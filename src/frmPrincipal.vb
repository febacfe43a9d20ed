Public Class frmPrincipal

#Region "Procedimientos publicos"

    ''' <summary>
    ''' Carga el Idioma
    ''' </summary>
    Public Sub cargarIdioma()
        'Carga el idioma a todos los componentes del programa
        If My.Settings.sIdioma <> Nothing Then
            Dim fIdioma As New cIdiomas
            ' The file sits in the "idiomas" folder beside the executable, e.g. a setting of
            ' "English" gives ...\idiomas\English.lng.
            Dim sRuta As String = My.Application.Info.DirectoryPath & "\idiomas\" & My.Settings.sIdioma & ".lng"
            ' If the file fails to load, the interface keeps its designer texts.
            If fIdioma.cargarFichero(sRuta) = cIdiomas.EnEstado.Bien Then
                fIdioma.traducir()
            End If
            ' Disposed whether or not the file loaded.
            fIdioma.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Carga el estilo
    ''' </summary>
    Public Sub cargarEstilo()
        txtTexto.Font = My.Settings.fFuente
        txtHtml.Font = My.Settings.fFuente
    End Sub

    ''' <summary>
    ''' Pasa el texto de txtTexto a txtHTML, codificándolo.
    ''' </summary>
    Public Sub iniciarCodificacion()
        'Comprueba si hay algún texto en el textbox
        If txtTexto.Text.Length = 0 Then
            ' Empty input clears the output and locks copy and export, matching the disabled state
            ' the designer gives them at start.
            txtHtml.Text = Nothing
            'Bloquea los botones de exportación y copiar.
            actualizarControles(False)
            Exit Sub
        End If
        'Codifica el texto.
        Dim sHTML As String = txtTexto.Text
        ' txtHtml shows whatever sHTML holds after this call; txtTexto is never written here.
        mConversion.codificar(sHTML, My.Settings.bPreservarHTML)
        'Asigna el texto cambiado.
        txtHtml.Text = sHTML
        'Desbloquea los botones de exportación y copiar.
        actualizarControles(True)
    End Sub

#End Region

#Region "Procedimientos privados"

    ''' <summary>
    ''' Actualiza los controles del formulario en función a los valores recibidos
    ''' </summary>
    ''' <param name="bEstado">Estado del botón</param>
    Private Sub actualizarControles(ByVal bEstado As Boolean)
        ' Menu items and toolbar buttons come in pairs and must stay in step.
        mnCopiarHTML.Enabled = bEstado
        mnCopiarTexto.Enabled = bEstado
        mnExportar.Enabled = bEstado
        btnHTML.Enabled = bEstado
        btnTexto.Enabled = bEstado
        btnExportar.Enabled = bEstado
    End Sub

    ''' <summary>
    ''' Copia el texto
    ''' </summary>
    Private Sub copiarTexto()
        'Copia si el control tiene texto
        If txtTexto.Text.Length > 0 Then
            My.Computer.Clipboard.SetText(txtTexto.Text)
        End If
        txtTexto.Focus()
    End Sub

    ''' <summary>
    ''' Copia el cógido html
    ''' </summary>
    Private Sub copiarHTML()
        'Copia si el control tiene contenido
        If txtHtml.Text.Length > 0 Then
            My.Computer.Clipboard.SetText(txtHtml.Text)
        End If
        ' Focus goes back to the input box even after copying HTML.
        txtTexto.Focus()
    End Sub

    ''' <summary>
    ''' Pega el texto en el control txtTexto
    ''' </summary>
    Private Sub pegarTexto()
        ' The timer may be up to 50 ms stale, so the clipboard is checked again before pasting.
        If My.Computer.Clipboard.ContainsText = True Then
            txtTexto.Paste()
        End If
    End Sub

#End Region

#Region "Funciones"

    Private Sub frmPrincipal_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Traducimos
        cargarIdioma()
        cargarEstilo()
        ' Mono da a cada TextBox un menú contextual propio, que se mostraría en lugar de cmsMenu
        txtTexto.ContextMenu = Nothing
        txtHtml.ContextMenu = Nothing
        ' Mono solo atiende los atajos de los elementos que ya los tienen al entrar en el menú
        Dim arElementos(cmsMenu.Items.Count - 1) As ToolStripItem
        cmsMenu.Items.CopyTo(arElementos, 0)
        cmsMenu.Items.Clear()
        cmsMenu.Items.AddRange(arElementos)
        'Creamos texto descriptivo
        Me.Text = "Texto to HTML " & My.Application.Info.Version.ToString
    End Sub

    Private Sub txtTexto_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTexto.TextChanged
        ' Encoding runs on every change, so its cost grows with input up to MaxLength 50000.
        iniciarCodificacion()
    End Sub


    '=======================
    '-Menús y botones
    Private Sub mnCopiarTexto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnCopiarTexto.Click
        copiarTexto()
    End Sub

    Private Sub btnTexto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTexto.Click
        copiarTexto()
    End Sub

    Private Sub mnCopiarHTML_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnCopiarHTML.Click
        copiarHTML()
    End Sub

    Private Sub btnHTML_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHTML.Click
        copiarHTML()
    End Sub

    Private Sub mnExportar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnExportar.Click
        frmExportar.ShowDialog()
    End Sub

    Private Sub btnExportar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExportar.Click
        frmExportar.ShowDialog()
    End Sub

    Private Sub mnSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnSalir.Click
        Me.Close()
    End Sub

    Private Sub btnSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalir.Click
        Me.Close()
    End Sub

    Private Sub mnAyuda_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnAyuda.Click
        frmAcercade.ShowDialog()
    End Sub

    Private Sub btnAcerca_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAcerca.Click
        frmAcercade.ShowDialog()
    End Sub

    Private Sub btnPegar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPegar.Click
        pegarTexto()
    End Sub

    Private Sub mnPegar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnPegar.Click
        pegarTexto()
    End Sub

    Private Sub btnConfiguracion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConfiguracion.Click
        frmConfiguracion.ShowDialog()
    End Sub

    Private Sub mnConfiguracion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnConfiguracion.Click
        frmConfiguracion.ShowDialog()
    End Sub

    Private Sub tmnMonitor_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmnMonitor.Tick
        ' The timer polls the clipboard every 50 ms; paste stays enabled only while it holds text.
        btnPegar.Enabled = My.Computer.Clipboard.ContainsText
        mnPegar.Enabled = My.Computer.Clipboard.ContainsText
    End Sub

#End Region

End Class
