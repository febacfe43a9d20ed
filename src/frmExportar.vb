Imports System.IO
Public Class frmExportar
    'Establecer los distintos colores
    Private Sub establecerColor(ByVal bFondo As Boolean)
        'Asignamos el color actual del control a la propiedad Color del control "ColorDialog"
        'si queremos cambiar el color del fondo, o el color del texto si no
        If bFondo Then
            ' The dialog opens on the current colour, so accepting without changes keeps it.
            cdColores.Color = lblEjemplo.BackColor
        Else
            cdColores.Color = lblEjemplo.ForeColor
        End If

        'Mostramos el control "ColorDialog" y comprobamos si ha cambiado el color
        If (cdColores.ShowDialog() = DialogResult.OK) Then
            'Cuando cerremos el cuadro de diálogo de color, comprobamos si hemos dado aceptar o cancelar
            'En el primer caso, asignamos el color seleccionado a donde toque
            If bFondo Then
                ' The new colour is kept only if it is accepted against the other colour.
                ' Otherwise the previous one stays.
                If mUtilidades.proximidadCorrecta(cdColores.Color, lblEjemplo.ForeColor) Then
                    lblEjemplo.BackColor = cdColores.Color
                Else
                    MessageBox.Show("Para evitar que no puedas ver el texto, es " & vbNewLine & "recomendable que los colores de fondo y de " & vbNewLine & _
                                    "texto no sean tan parecidos. Selecciona otro" & vbNewLine & " color.", "Recomendación", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            Else
                If mUtilidades.proximidadCorrecta(cdColores.Color, lblEjemplo.BackColor) Then
                    lblEjemplo.ForeColor = cdColores.Color
                Else
                    MessageBox.Show("Para evitar que no puedas ver el texto, es " & vbNewLine & "recomendable que los colores de fondo y de " & vbNewLine & _
                                    "texto no sean tan parecidos. Selecciona otro" & vbNewLine & " color.", "Recomendación", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End If
        End If
    End Sub

    'Borrar colores
    Private Sub borrarColor(ByVal bFondo As Boolean)
        If bFondo Then
            ' White and black are the designer defaults. obtenerEstilo writes no colour rule for
            ' them, so resetting to these removes the rule from the page.
            lblEjemplo.BackColor = Color.White
        Else
            lblEjemplo.ForeColor = Color.Black
        End If
    End Sub

    'Cambiar los estilos
    Private Sub cambiarEstilo(ByVal fsEstilo As FontStyle, ByVal bAplicar As Boolean)
        'Si bAplicar es true, agregamos el estilo "fsEstilo" al estilo actual
        'si bAplicar es false, eliminamos el estilo "fsEstilo" del estilo actual (en caso de que esté aplicado)
        If bAplicar Then
            ' Adding and subtracting the flag is only correct because this runs from
            ' CheckedChanged. The style is absent before the addition and present before the
            ' subtraction.
            lblEjemplo.Font = New Font(lblEjemplo.Font.FontFamily, lblEjemplo.Font.Size, CType(lblEjemplo.Font.Style + fsEstilo, System.Drawing.FontStyle), GraphicsUnit.Point)
        Else
            lblEjemplo.Font = New Font(lblEjemplo.Font.FontFamily, lblEjemplo.Font.Size, CType(lblEjemplo.Font.Style - fsEstilo, System.Drawing.FontStyle), GraphicsUnit.Point)
        End If
    End Sub

    'Reinicia los controles del formulario
    Private Sub reiniciarEstado()
        'Limpiamos los controles del estilo de encabezado 
        borrarColor(True)
        borrarColor(False)
        sfdGuardar.FileName = Nothing
        txtFichero.Text = Nothing
        txtTitulo.Text = Nothing
        btnNegrita.Checked = False
        btnCursiva.Checked = False
        btnSubrayado.Checked = False
        chkSaltoLinea.Checked = False

        'Indica que estilo debe estar seleccionando por defecto en los combos
        cmbFuente.SelectedIndex = cmbFuente.Items.Count() - 1
        ' Index 2 is "10" in the size list. The font combo takes its last item, Verdana. Both
        ' assignments raise the handlers that rebuild the preview font.
        cmbTamano.SelectedIndex = 2
    End Sub

    Private Function obtenerTitulo() As String
        Dim sTitulo As String
        ' A Nothing comparison also treats an empty title as missing, so a cleared box falls back
        ' to the file name.
        If txtTitulo.Text <> Nothing Then
            'Si se ha especificado un título, lo asignamos directamente a sTitulo
            sTitulo = txtTitulo.Text
            mConversion.codificar(sTitulo, False)
        Else
            'En otro caso, extraemos el nombre del archivo de la propiedad Filename del control "SaveFileDialog"
            Dim iPosicionInicial As Integer = -1
            ' With no typed title, the file name is used without its folder or extension. Example:
            ' "C:\web\pagina.html" gives a start of 6 + 1 = 7 and a count of 18 - 7 - 5 = 6, so
            ' "pagina". The count leaves out the name's extension, whatever its length. Without a
            ' folder separator (the backslash on Windows, "/" under Mono) the start is 0.
            Dim iCantidad As Integer = 0

            'Obtnemos la posición inical. Debemos sumar 1 a la posición inicial obtenida, en caso de que sea distinta de cero
            iPosicionInicial = sfdGuardar.FileName.LastIndexOf(IO.Path.DirectorySeparatorChar) + 1

            'Para obtener el número de caracteres que debemos obtener del bloque, lo calculamos a partir de la longitud del archivo menos la
            'posición inicial calculada menos la longitud de la extensión (5 en .html)
            iCantidad = sfdGuardar.FileName.Length - iPosicionInicial - IO.Path.GetExtension(sfdGuardar.FileName).Length

            'Obtenemos la subcadena
            sTitulo = sfdGuardar.FileName.Substring(iPosicionInicial, iCantidad)

        End If
        Return sTitulo
    End Function

    Private Function obtenerEstilo() As String
        ' The attribute is quoted with single quotes. Example result: "<body
        ' style='font-weight:bold;font-family:Verdana;font-size:10pt;'>".
        Dim sEstilo As String = "<body style='"

        'Agregamos los estilos negrita, cursiva o subrayado (en caso de estar activados)
        If btnNegrita.Checked Then
            sEstilo &= "font-weight:bold;"
        End If
        If btnCursiva.Checked Then
            sEstilo &= "font-style:italic;"
        End If
        If btnSubrayado.Checked Then
            sEstilo &= "text-decoration:underline;"
        End If

        'Si se ha cambiado el color de fondo, verificamos
        If (lblEjemplo.BackColor <> Color.White) Then
            ' Alpha is dropped. Example: pure red gives "background-color:rgb(255,0,0);".
            sEstilo &= "background-color:rgb(" & lblEjemplo.BackColor.R & "," & lblEjemplo.BackColor.G & "," & lblEjemplo.BackColor.B & ");"
        End If

        'Si se ha cambiado el color de la fuente, vefirica
        If (lblEjemplo.ForeColor <> Color.Black) Then
            sEstilo &= "color:rgb(" & lblEjemplo.ForeColor.R & "," & lblEjemplo.ForeColor.G & "," & lblEjemplo.ForeColor.B & ");"
        End If

        'Obtenemos la letra
        sEstilo &= "font-family:" & cmbFuente.Text & ";"

        'Obtenemos el tamaño de la letra
        sEstilo &= "font-size:" & cmbTamano.Text & "pt;"

        'Cerramo la etiqueta con '>'
        sEstilo &= "'>"

        Return sEstilo
    End Function

    Private Sub exportar()

        'Comprobamos si se ha indicado algún fichero
        If txtFichero.Text <> Nothing Then
            'Creamos el objeto stream para salvar el objeto
            Dim swFichero As StreamWriter = Nothing
            'Declaramos la variable que contendrá el código
            Dim sCodigo As String = Nothing

            ' The main form's text goes into the body as is. Only the title is passed through
            ' mConversion.codificar.
            sCodigo = frmPrincipal.txtHtml.Text

            If chkSaltoLinea.Checked Then
                Dim iIndex As Integer = -1
                ' The text is wrapped by opening a paragraph at the start, closing one at the end,
                ' and splitting at every line break. Under Mono a line typed into a TextBox ends in a
                ' bare line feed, so every line break is first turned into vbNewLine.
                sCodigo = sCodigo.Replace(vbNewLine, vbLf).Replace(vbLf, vbNewLine)
                sCodigo = "<p>" & sCodigo
                sCodigo = sCodigo.Replace(vbNewLine, "</p>" & vbNewLine & "<p>")
                sCodigo &= "</p>"

                ' Each pass removes one empty paragraph left by a blank line, plus the line break
                ' that followed it. Example: "a", blank, "b" becomes "<p>a</p>", "<p></p>",
                ' "<p>b</p>", and the pass leaves "<p>a</p>" and "<p>b</p>" on consecutive lines.
                ' An empty last paragraph has no line break after it: the one before it goes, so
                ' the page ends with the last paragraph that has text. An empty paragraph typed
                ' within a line has no line break after it, so only the paragraph goes.
                While sCodigo.IndexOf("<p></p>") > -1
                    iIndex = sCodigo.IndexOf("<p></p>")
                    sCodigo = sCodigo.Remove(iIndex, 7)
                    If iIndex + 1 > sCodigo.Length - 1 Then
                        sCodigo = sCodigo.TrimEnd(ControlChars.Cr, ControlChars.Lf)
                    ElseIf sCodigo.Substring(iIndex, 2) = vbNewLine Then
                        sCodigo = sCodigo.Remove(iIndex, 2)
                    End If
                End While
            End If


            Try
                Dim seguir As Boolean = True

                'Verificamos si el fichero existe y nos preguntamos si queremos sobreescribirlo
                If My.Computer.FileSystem.FileExists(txtFichero.Text) Then
                    ' OverwritePrompt is off on the save dialog, so this is the only confirmation
                    ' before an existing file is replaced.
                    If (MessageBox.Show("El fichero seleccionado ya existe" & vbNewLine & "¿Deseas sobreescribirlo?", "Atención", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No) Then
                        seguir = False
                    End If
                End If

                ' The file written is sfdGuardar.FileName. txtFichero only holds a copy set in
                ' btnExaminar_Click, and reiniciarEstado clears both together.
                If seguir Then
                    'Creamos el objeto StreamWriter para poder escribir el fichero
                    swFichero = New StreamWriter(sfdGuardar.FileName)

                    'Exportamos el fichero
                    swFichero.WriteLine("<html>" & vbNewLine & "  <head>")
                    ' The title is computed at write time, after the save dialog has set FileName.
                    swFichero.WriteLine("    <title>" & obtenerTitulo() & "</title>")
                    swFichero.WriteLine("  </head>" & vbNewLine & obtenerEstilo())
                    swFichero.WriteLine(sCodigo)
                    swFichero.WriteLine("</body>" & vbNewLine & "</html>")

                    'Cerramos el archivo
                    swFichero.Close()
                    swFichero.Dispose()

                    'Informamos
                    MessageBox.Show("El fichero se ha guardado correctamente", "Exportación terminada", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            Catch ex As Exception
                ' Only the overwrite check and the file writing are inside this handler. A file
                ' left open by a failed write is closed here.
                If swFichero IsNot Nothing Then swFichero.Dispose()
                MessageBox.Show("Ocurrió un error al guardar :" & txtFichero.Text & "." & vbNewLine & _
                                "Verifica que tienes permiso de escritura sobre el mismo.", _
                                "Error al exportar", _
                                MessageBoxButtons.OK, _
                                MessageBoxIcon.Error)
            End Try
        Else
            MessageBox.Show("Debes especificar el fichero al que exportar", "Atención", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            ' Focus goes to the browse button because txtFichero is read-only and can only be
            ' filled from the save dialog.
            btnExaminar.Focus()
        End If
    End Sub

    Private Sub frmExportar_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Reiniciamos el form
        reiniciarEstado()
    End Sub

#Region "Control de colores"
    'Establecer el color de fondo del texto
    Private Sub btnColorFondo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnColorFondo.Click
        establecerColor(True)
    End Sub

    'Borrar el color de fondo del texto
    Private Sub btnBorrarColorFondo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBorrarColorFondo.Click
        borrarColor(True)
    End Sub

    'Establecer el color de la fuente
    Private Sub btnColorFuente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnColorFuente.Click
        establecerColor(False)
    End Sub

    'Borrar el color de la fuente
    Private Sub btnBorrarColorFuente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBorrarColorFuente.Click
        borrarColor(False)
    End Sub
#End Region

#Region "Control de la fuente y formato de la letra"
    Private Sub cmbTamano_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbTamano.SelectedIndexChanged
        'Aplicamos el tamaño de la letra
        Try
            ' If the text does not convert to a number, the exception is swallowed and the preview
            ' keeps its size.
            lblEjemplo.Font = New Font(lblEjemplo.Font.FontFamily, CSng(cmbTamano.Text), lblEjemplo.Font.Style, GraphicsUnit.Point)
        Catch ex As Exception
            'Si no es un valor correcto, no hacemos nada
        End Try
    End Sub

    Private Sub cmbFuente_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbFuente.SelectedIndexChanged
        'Si hay algún texto seleccionado, aplicamos el cambio de fuente
        If (cmbFuente.Text <> Nothing) Then
            ' The font combo is a drop-down list, so the text is always one of its five names or
            ' empty.
            lblEjemplo.Font = New Font(cmbFuente.Text, lblEjemplo.Font.Size, lblEjemplo.Font.Style, GraphicsUnit.Point)
        End If
    End Sub

    'Marcamos el formato negrita
    Private Sub btnNegrita_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNegrita.CheckedChanged
        'Aplicamos o quitamos el estilo negrita
        cambiarEstilo(FontStyle.Bold, btnNegrita.Checked)
    End Sub

    'Marcamos el formato cursiva
    Private Sub btnCursiva_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCursiva.CheckedChanged
        'Aplicamos o quitamos el estilo cursiva
        cambiarEstilo(FontStyle.Italic, btnCursiva.Checked)
    End Sub

    'Marcamos el formato subrayado
    Private Sub btnSubrayado_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubrayado.CheckedChanged
        cambiarEstilo(FontStyle.Underline, btnSubrayado.Checked)
    End Sub
#End Region

#Region "Control de botones y formularios"
    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Me.Close()
    End Sub

    Private Sub btnExportar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExportar.Click
        exportar()
    End Sub

    Private Sub btnExaminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExaminar.Click
        If (sfdGuardar.ShowDialog() = Windows.Forms.DialogResult.OK) Then
            ' The path is copied only when the dialog is accepted, so cancelling keeps the
            ' previous choice.
            If sfdGuardar.FileName <> Nothing Then
                txtFichero.Text = sfdGuardar.FileName
            End If
        End If
    End Sub
#End Region

End Class
