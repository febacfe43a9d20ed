<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmExportar
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.cdColores = New System.Windows.Forms.ColorDialog()
        Me.btnExportar = New System.Windows.Forms.Button()
        Me.btnCancelar = New System.Windows.Forms.Button()
        Me.sfdGuardar = New System.Windows.Forms.SaveFileDialog()
        Me.grpConfigPagina = New System.Windows.Forms.GroupBox()
        Me.lblFichero = New System.Windows.Forms.Label()
        Me.pnlTexto = New System.Windows.Forms.Panel()
        Me.lblEjemplo = New System.Windows.Forms.Label()
        Me.btnExaminar = New System.Windows.Forms.Button()
        Me.txtFichero = New System.Windows.Forms.TextBox()
        Me.lblInfoTitulo = New System.Windows.Forms.Label()
        Me.chkSaltoLinea = New System.Windows.Forms.CheckBox()
        Me.lblTitulo = New System.Windows.Forms.Label()
        Me.txtTitulo = New System.Windows.Forms.TextBox()
        Me.tsHerramientas = New System.Windows.Forms.ToolStrip()
        Me.btnNegrita = New System.Windows.Forms.ToolStripButton()
        Me.btnCursiva = New System.Windows.Forms.ToolStripButton()
        Me.btnSubrayado = New System.Windows.Forms.ToolStripButton()
        Me.ttsSeparador1 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnColorFondo = New System.Windows.Forms.ToolStripButton()
        Me.btnBorrarColorFondo = New System.Windows.Forms.ToolStripButton()
        Me.ttsSeparador2 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnColorFuente = New System.Windows.Forms.ToolStripButton()
        Me.btnBorrarColorFuente = New System.Windows.Forms.ToolStripButton()
        Me.ttsSeparador3 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmbFuente = New System.Windows.Forms.ToolStripComboBox()
        Me.cmbTamano = New System.Windows.Forms.ToolStripComboBox()
        Me.grpConfigPagina.SuspendLayout()
        Me.pnlTexto.SuspendLayout()
        Me.tsHerramientas.SuspendLayout()
        Me.SuspendLayout()
        '
        'cdColores
        '
        Me.cdColores.Color = System.Drawing.Color.Transparent
        Me.cdColores.FullOpen = True
        '
        'btnExportar
        '
        Me.btnExportar.AutoSize = True
        Me.btnExportar.Location = New System.Drawing.Point(289, 295)
        Me.btnExportar.Name = "btnExportar"
        Me.btnExportar.Size = New System.Drawing.Size(79, 28)
        Me.btnExportar.TabIndex = 5
        Me.btnExportar.Text = "&Exportar"
        Me.btnExportar.UseVisualStyleBackColor = True
        '
        'btnCancelar
        '
        Me.btnCancelar.AutoSize = True
        Me.btnCancelar.Location = New System.Drawing.Point(12, 295)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(79, 28)
        Me.btnCancelar.TabIndex = 6
        Me.btnCancelar.Text = "&Cancelar"
        Me.btnCancelar.UseVisualStyleBackColor = True
        '
        'sfdGuardar
        '
        Me.sfdGuardar.Filter = "Páginas web (*.html)|*.html"
        Me.sfdGuardar.OverwritePrompt = False
        '
        'grpConfigPagina
        '
        Me.grpConfigPagina.Controls.Add(Me.lblFichero)
        Me.grpConfigPagina.Controls.Add(Me.pnlTexto)
        Me.grpConfigPagina.Controls.Add(Me.btnExaminar)
        Me.grpConfigPagina.Controls.Add(Me.txtFichero)
        Me.grpConfigPagina.Controls.Add(Me.lblInfoTitulo)
        Me.grpConfigPagina.Controls.Add(Me.chkSaltoLinea)
        Me.grpConfigPagina.Controls.Add(Me.lblTitulo)
        Me.grpConfigPagina.Controls.Add(Me.txtTitulo)
        Me.grpConfigPagina.Location = New System.Drawing.Point(12, 12)
        Me.grpConfigPagina.Name = "grpConfigPagina"
        Me.grpConfigPagina.Size = New System.Drawing.Size(355, 272)
        Me.grpConfigPagina.TabIndex = 4
        Me.grpConfigPagina.TabStop = False
        Me.grpConfigPagina.Text = "Configuración de la página"
        '
        'lblFichero
        '
        Me.lblFichero.AutoSize = True
        Me.lblFichero.Location = New System.Drawing.Point(6, 81)
        Me.lblFichero.Name = "lblFichero"
        Me.lblFichero.Size = New System.Drawing.Size(45, 13)
        Me.lblFichero.TabIndex = 27
        Me.lblFichero.Text = "Fichero:"
        '
        'pnlTexto
        '
        Me.pnlTexto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlTexto.Controls.Add(Me.lblEjemplo)
        Me.pnlTexto.Controls.Add(Me.tsHerramientas)
        Me.pnlTexto.Location = New System.Drawing.Point(6, 151)
        Me.pnlTexto.Name = "pnlTexto"
        Me.pnlTexto.Size = New System.Drawing.Size(337, 91)
        Me.pnlTexto.TabIndex = 26
        '
        'lblEjemplo
        '
        Me.lblEjemplo.BackColor = System.Drawing.Color.White
        Me.lblEjemplo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblEjemplo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblEjemplo.ForeColor = System.Drawing.Color.Black
        Me.lblEjemplo.Location = New System.Drawing.Point(0, 25)
        Me.lblEjemplo.Name = "lblEjemplo"
        Me.lblEjemplo.Size = New System.Drawing.Size(335, 64)
        Me.lblEjemplo.TabIndex = 24
        Me.lblEjemplo.Text = "Lorem ipsum dolor sit amet, consectetur adipiscing elit. Mauris cursus suscipit in" & _
        "terdum. Suspendisse laoreet, nulla ac ornare dignissim, magna velit posuere dolo" & _
        "r, id auctor tortor sem et urna."
        Me.lblEjemplo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnExaminar
        '
        Me.btnExaminar.AutoSize = True
        Me.btnExaminar.Location = New System.Drawing.Point(261, 119)
        Me.btnExaminar.Name = "btnExaminar"
        Me.btnExaminar.Size = New System.Drawing.Size(82, 23)
        Me.btnExaminar.TabIndex = 9
        Me.btnExaminar.Text = "E&xaminar..."
        Me.btnExaminar.UseVisualStyleBackColor = True
        '
        'txtFichero
        '
        Me.txtFichero.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.txtFichero.Location = New System.Drawing.Point(7, 97)
        Me.txtFichero.Name = "txtFichero"
        Me.txtFichero.ReadOnly = True
        Me.txtFichero.Size = New System.Drawing.Size(336, 20)
        Me.txtFichero.TabIndex = 8
        '
        'lblInfoTitulo
        '
        Me.lblInfoTitulo.AutoSize = True
        Me.lblInfoTitulo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.lblInfoTitulo.Location = New System.Drawing.Point(6, 58)
        Me.lblInfoTitulo.Name = "lblInfoTitulo"
        Me.lblInfoTitulo.Size = New System.Drawing.Size(319, 13)
        Me.lblInfoTitulo.TabIndex = 6
        Me.lblInfoTitulo.Text = "(en caso de no introducir un título, este será el nombre del fichero)"
        '
        'chkSaltoLinea
        '
        Me.chkSaltoLinea.AutoSize = True
        Me.chkSaltoLinea.Location = New System.Drawing.Point(6, 248)
        Me.chkSaltoLinea.Name = "chkSaltoLinea"
        Me.chkSaltoLinea.Size = New System.Drawing.Size(216, 17)
        Me.chkSaltoLinea.TabIndex = 5
        Me.chkSaltoLinea.Text = "Reemplazar saltos de línea por <p></p>"
        Me.chkSaltoLinea.UseVisualStyleBackColor = True
        '
        'lblTitulo
        '
        Me.lblTitulo.AutoSize = True
        Me.lblTitulo.Location = New System.Drawing.Point(6, 19)
        Me.lblTitulo.Name = "lblTitulo"
        Me.lblTitulo.Size = New System.Drawing.Size(38, 13)
        Me.lblTitulo.TabIndex = 0
        Me.lblTitulo.Text = "Título:"
        '
        'txtTitulo
        '
        Me.txtTitulo.Location = New System.Drawing.Point(6, 35)
        Me.txtTitulo.MaxLength = 60
        Me.txtTitulo.Name = "txtTitulo"
        Me.txtTitulo.Size = New System.Drawing.Size(337, 20)
        Me.txtTitulo.TabIndex = 1
        '
        'tsHerramientas
        '
        Me.tsHerramientas.BackColor = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.tsHerramientas.BackgroundImage = My.Resources.Resources.imgTransparente
        Me.tsHerramientas.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.tsHerramientas.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnNegrita, Me.btnCursiva, Me.btnSubrayado, Me.ttsSeparador1, Me.btnColorFondo, Me.btnBorrarColorFondo, Me.ttsSeparador2, Me.btnColorFuente, Me.btnBorrarColorFuente, Me.ttsSeparador3, Me.cmbFuente, Me.cmbTamano})
        Me.tsHerramientas.Location = New System.Drawing.Point(0, 0)
        Me.tsHerramientas.Name = "tsHerramientas"
        Me.tsHerramientas.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.tsHerramientas.Size = New System.Drawing.Size(335, 25)
        Me.tsHerramientas.TabIndex = 0
        '
        'btnNegrita
        '
        Me.btnNegrita.CheckOnClick = True
        Me.btnNegrita.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnNegrita.Image = My.Resources.Resources.textoNegrita
        Me.btnNegrita.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnNegrita.Name = "btnNegrita"
        Me.btnNegrita.Size = New System.Drawing.Size(23, 22)
        Me.btnNegrita.Text = "Negrita"
        '
        'btnCursiva
        '
        Me.btnCursiva.CheckOnClick = True
        Me.btnCursiva.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnCursiva.Image = My.Resources.Resources.textoCursiva
        Me.btnCursiva.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnCursiva.Name = "btnCursiva"
        Me.btnCursiva.Size = New System.Drawing.Size(23, 22)
        Me.btnCursiva.Text = "Cursiva"
        '
        'btnSubrayado
        '
        Me.btnSubrayado.CheckOnClick = True
        Me.btnSubrayado.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnSubrayado.Image = My.Resources.Resources.textoSubrayado
        Me.btnSubrayado.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnSubrayado.Name = "btnSubrayado"
        Me.btnSubrayado.Size = New System.Drawing.Size(23, 22)
        Me.btnSubrayado.Text = "Subrayado"
        '
        'ttsSeparador1
        '
        Me.ttsSeparador1.Name = "ttsSeparador1"
        Me.ttsSeparador1.Size = New System.Drawing.Size(6, 25)
        '
        'btnColorFondo
        '
        Me.btnColorFondo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnColorFondo.Image = My.Resources.Resources.colorFondo
        Me.btnColorFondo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnColorFondo.Name = "btnColorFondo"
        Me.btnColorFondo.Size = New System.Drawing.Size(23, 22)
        Me.btnColorFondo.Text = "Color de fondo"
        '
        'btnBorrarColorFondo
        '
        Me.btnBorrarColorFondo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnBorrarColorFondo.Image = My.Resources.Resources.imgBorrarFondo
        Me.btnBorrarColorFondo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnBorrarColorFondo.Name = "btnBorrarColorFondo"
        Me.btnBorrarColorFondo.Size = New System.Drawing.Size(23, 22)
        Me.btnBorrarColorFondo.Text = "Quitar color de fondo"
        '
        'ttsSeparador2
        '
        Me.ttsSeparador2.Name = "ttsSeparador2"
        Me.ttsSeparador2.Size = New System.Drawing.Size(6, 25)
        '
        'btnColorFuente
        '
        Me.btnColorFuente.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnColorFuente.Image = My.Resources.Resources.colorFuente
        Me.btnColorFuente.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnColorFuente.Name = "btnColorFuente"
        Me.btnColorFuente.Size = New System.Drawing.Size(23, 22)
        Me.btnColorFuente.Text = "Color de la fuente"
        '
        'btnBorrarColorFuente
        '
        Me.btnBorrarColorFuente.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnBorrarColorFuente.Image = My.Resources.Resources.imgBorrarColorFuente
        Me.btnBorrarColorFuente.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnBorrarColorFuente.Name = "btnBorrarColorFuente"
        Me.btnBorrarColorFuente.Size = New System.Drawing.Size(23, 22)
        Me.btnBorrarColorFuente.Text = "Quitar color de la fuente"
        '
        'ttsSeparador3
        '
        Me.ttsSeparador3.Name = "ttsSeparador3"
        Me.ttsSeparador3.Size = New System.Drawing.Size(6, 25)
        '
        'cmbFuente
        '
        Me.cmbFuente.AutoSize = False
        Me.cmbFuente.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFuente.Items.AddRange(New Object() {"Arial", "Courier New", "Tahoma", "Times New Roman", "Verdana"})
        Me.cmbFuente.Name = "cmbFuente"
        Me.cmbFuente.Size = New System.Drawing.Size(110, 21)
        '
        'cmbTamano
        '
        Me.cmbTamano.AutoSize = False
        Me.cmbTamano.Items.AddRange(New Object() {"8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20"})
        Me.cmbTamano.Name = "cmbTamano"
        Me.cmbTamano.Size = New System.Drawing.Size(40, 21)
        '
        'frmExportar
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(380, 337)
        Me.Controls.Add(Me.btnCancelar)
        Me.Controls.Add(Me.btnExportar)
        Me.Controls.Add(Me.grpConfigPagina)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmExportar"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Exportar código HTML"
        Me.grpConfigPagina.ResumeLayout(False)
        Me.grpConfigPagina.PerformLayout()
        Me.pnlTexto.ResumeLayout(False)
        Me.pnlTexto.PerformLayout()
        Me.tsHerramientas.ResumeLayout(False)
        Me.tsHerramientas.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cdColores As System.Windows.Forms.ColorDialog
    Friend WithEvents btnExportar As System.Windows.Forms.Button
    Friend WithEvents btnCancelar As System.Windows.Forms.Button
    Friend WithEvents sfdGuardar As System.Windows.Forms.SaveFileDialog
    Friend WithEvents grpConfigPagina As System.Windows.Forms.GroupBox
    Friend WithEvents lblFichero As System.Windows.Forms.Label
    Friend WithEvents pnlTexto As System.Windows.Forms.Panel
    Friend WithEvents lblEjemplo As System.Windows.Forms.Label
    Friend WithEvents tsHerramientas As System.Windows.Forms.ToolStrip
    Friend WithEvents btnNegrita As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnCursiva As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnSubrayado As System.Windows.Forms.ToolStripButton
    Friend WithEvents ttsSeparador1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnColorFondo As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnBorrarColorFondo As System.Windows.Forms.ToolStripButton
    Friend WithEvents ttsSeparador2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnColorFuente As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnBorrarColorFuente As System.Windows.Forms.ToolStripButton
    Friend WithEvents ttsSeparador3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmbFuente As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents cmbTamano As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents btnExaminar As System.Windows.Forms.Button
    Friend WithEvents txtFichero As System.Windows.Forms.TextBox
    Friend WithEvents lblInfoTitulo As System.Windows.Forms.Label
    Friend WithEvents chkSaltoLinea As System.Windows.Forms.CheckBox
    Friend WithEvents lblTitulo As System.Windows.Forms.Label
    Friend WithEvents txtTitulo As System.Windows.Forms.TextBox
End Class
