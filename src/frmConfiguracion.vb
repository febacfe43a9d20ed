Public Class frmConfiguracion

#Region "Funciones y Subrutinas"
    ''' <summary>
    ''' Carga la lista de idiomas que hay almacenados en el
    ''' directorio de idiomas
    ''' </summary>
    Private Sub cargarListaIdiomas()
        ' Any error, such as a missing idiomas directory, is swallowed; the list stays empty and
        ' the combo is disabled below.
        Try
            Dim idxNombre As Integer
            Dim archivos As System.Collections.ObjectModel.ReadOnlyCollection(Of String)

            ' Limpiamos la lista
            Me.cmbIdiomas.Items.Clear()

            ' Cargamos los idiomas del directorio de idiomas
            archivos = My.Computer.FileSystem.GetFiles(My.Application.Info.DirectoryPath & _
                                                            "\idiomas")

            If archivos.Count > 0 Then
                For idxNombre = 0 To archivos.Count - 1
                    ' EndsWith here is case-sensitive, so only names ending exactly in ".lng" are
                    ' listed.
                    If archivos.Item(idxNombre).EndsWith(".lng") Then
                        Me.cmbIdiomas.Items.Add(limpiarNombreFichero(archivos(idxNombre)))
                    End If
                Next

                ' Actualizmos
                If Me.cmbIdiomas.Items.Contains(My.Settings.sIdioma) Then
                    ' The list is DropDownList, so the saved language is selected only if a file
                    ' with that name was found.
                    Me.cmbIdiomas.Text = My.Settings.sIdioma
                End If
            End If
        Catch ex As Exception
        End Try

        ' Si no hay idioma se desactiva
        If Me.cmbIdiomas.Items.Count = 0 Then Me.cmbIdiomas.Enabled = False
    End Sub

    ''' <summary>
    ''' Subrutina que aparca en la clase de configuración los valores
    ''' modificados en la ventana.
    ''' </summary>
    Private Sub aplicarConfiguracion(ByVal bCerrar As Boolean)
        ' Actualizamos la fuente
        If Not My.Settings.fFuente.Equals(Me.fdFuente.Font) Then
            ' Each setting is compared first, so the main window is refreshed only for values that
            ' actually changed.
            My.Settings.fFuente = Me.fdFuente.Font
            frmPrincipal.cargarEstilo()
        End If

        ' Idioma (sin ninguno elegido se conserva el guardado)
        If Me.cmbIdiomas.Text <> Nothing AndAlso My.Settings.sIdioma <> Me.cmbIdiomas.Text Then
            My.Settings.sIdioma = Me.cmbIdiomas.Text
            frmPrincipal.cargarIdioma()
        End If

        ' Preservar código HTML
        If My.Settings.bPreservarHTML <> Me.chkHTML.Checked Then
            My.Settings.bPreservarHTML = Me.chkHTML.Checked
            frmPrincipal.iniciarCodificacion()
        End If

        ' Guardamos
        My.Settings.Save()

        ' Apply keeps the window open and disables its button until another change is made.
        If bCerrar Then
            Me.Close()
        Else
            Me.btnAplicar.Enabled = False
        End If
    End Sub

#End Region

    Private Sub frmConfiguracion_Load(ByVal sender As System.Object, _
                    ByVal e As System.EventArgs) Handles Me.Load
        ' Cargamos la lista de idiomas y configuramos otras opciones
        Me.cargarListaIdiomas()
        Me.chkHTML.Checked = My.Settings.bPreservarHTML
        Me.fdFuente.Font = My.Settings.fFuente
        Me.btnAplicar.Enabled = False
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, _
                    ByVal e As System.EventArgs) Handles btnCancelar.Click
        ' Salimos
        Me.Close()
    End Sub

    Private Sub btnAplicar_Click(ByVal sender As System.Object, _
                    ByVal e As System.EventArgs) Handles btnAplicar.Click
        aplicarConfiguracion(False)
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, _
                    ByVal e As System.EventArgs) Handles btnAceptar.Click
        aplicarConfiguracion(True)
    End Sub

    Private Sub btbFuente_Click(ByVal sender As System.Object, _
                    ByVal e As System.EventArgs) Handles btbFuente.Click
        ' Invocamos al cuadro de diálogo de selección de fuente
        If Me.fdFuente.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Me.btnAplicar.Enabled = True
        End If
    End Sub

    Private Sub chkHTML_CheckedChanged(ByVal sender As System.Object, _
                    ByVal e As System.EventArgs) Handles chkHTML.CheckedChanged
        Me.btnAplicar.Enabled = True
    End Sub

    Private Sub cmbIdiomas_SelectedIndexChanged(ByVal sender As System.Object, _
                    ByVal e As System.EventArgs) Handles cmbIdiomas.SelectedIndexChanged
        ' Reselecting the saved language enables nothing, but does not disable Apply if it is
        ' already enabled.
        If Me.cmbIdiomas.Text <> My.Settings.sIdioma Then
            Me.btnAplicar.Enabled = True
        End If
    End Sub
End Class
