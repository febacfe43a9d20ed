<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmConfiguracion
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
        Me.cmbIdiomas = New System.Windows.Forms.ComboBox
        Me.lblIdioma = New System.Windows.Forms.Label
        Me.grpConfiguracion = New System.Windows.Forms.GroupBox
        Me.chkHTML = New System.Windows.Forms.CheckBox
        Me.fdFuente = New System.Windows.Forms.FontDialog
        Me.btbFuente = New System.Windows.Forms.Button
        Me.btnCancelar = New System.Windows.Forms.Button
        Me.btnAplicar = New System.Windows.Forms.Button
        Me.btnAceptar = New System.Windows.Forms.Button
        Me.grpConfiguracion.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmbIdiomas
        '
        Me.cmbIdiomas.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbIdiomas.FormattingEnabled = True
        Me.cmbIdiomas.Location = New System.Drawing.Point(13, 134)
        Me.cmbIdiomas.Name = "cmbIdiomas"
        Me.cmbIdiomas.Size = New System.Drawing.Size(162, 21)
        Me.cmbIdiomas.TabIndex = 28
        '
        'lblIdioma
        '
        Me.lblIdioma.AutoSize = True
        Me.lblIdioma.Location = New System.Drawing.Point(10, 118)
        Me.lblIdioma.Name = "lblIdioma"
        Me.lblIdioma.Size = New System.Drawing.Size(41, 13)
        Me.lblIdioma.TabIndex = 29
        Me.lblIdioma.Text = "Idioma:"
        '
        'grpConfiguracion
        '
        Me.grpConfiguracion.Controls.Add(Me.chkHTML)
        Me.grpConfiguracion.Controls.Add(Me.btbFuente)
        Me.grpConfiguracion.Controls.Add(Me.lblIdioma)
        Me.grpConfiguracion.Controls.Add(Me.cmbIdiomas)
        Me.grpConfiguracion.Location = New System.Drawing.Point(12, 12)
        Me.grpConfiguracion.Name = "grpConfiguracion"
        Me.grpConfiguracion.Size = New System.Drawing.Size(195, 173)
        Me.grpConfiguracion.TabIndex = 33
        Me.grpConfiguracion.TabStop = False
        Me.grpConfiguracion.Text = "Opciones de configuración"
        '
        'chkHTML
        '
        Me.chkHTML.AutoSize = True
        Me.chkHTML.Location = New System.Drawing.Point(13, 84)
        Me.chkHTML.Name = "chkHTML"
        Me.chkHTML.Size = New System.Drawing.Size(150, 17)
        Me.chkHTML.TabIndex = 31
        Me.chkHTML.Text = "Preservar el código HTML"
        Me.chkHTML.UseVisualStyleBackColor = True
        '
        'btbFuente
        '
        Me.btbFuente.Image = My.Resources.Resources.colorFuente
        Me.btbFuente.Location = New System.Drawing.Point(13, 27)
        Me.btbFuente.Name = "btbFuente"
        Me.btbFuente.Size = New System.Drawing.Size(162, 34)
        Me.btbFuente.TabIndex = 30
        Me.btbFuente.Text = "Cambiar estilo del texto..."
        Me.btbFuente.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btbFuente.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btbFuente.UseVisualStyleBackColor = True
        '
        'btnCancelar
        '
        Me.btnCancelar.Image = My.Resources.Resources.imgCancelar
        Me.btnCancelar.Location = New System.Drawing.Point(175, 191)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(32, 32)
        Me.btnCancelar.TabIndex = 32
        Me.btnCancelar.UseVisualStyleBackColor = True
        '
        'btnAplicar
        '
        Me.btnAplicar.Image = My.Resources.Resources.imgAplicar
        Me.btnAplicar.Location = New System.Drawing.Point(50, 191)
        Me.btnAplicar.Name = "btnAplicar"
        Me.btnAplicar.Size = New System.Drawing.Size(81, 32)
        Me.btnAplicar.TabIndex = 31
        Me.btnAplicar.Text = "A&plicar"
        Me.btnAplicar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAplicar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnAplicar.UseVisualStyleBackColor = True
        '
        'btnAceptar
        '
        Me.btnAceptar.Image = My.Resources.Resources.imgAceptar
        Me.btnAceptar.Location = New System.Drawing.Point(12, 191)
        Me.btnAceptar.Name = "btnAceptar"
        Me.btnAceptar.Size = New System.Drawing.Size(32, 32)
        Me.btnAceptar.TabIndex = 30
        Me.btnAceptar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnAceptar.UseVisualStyleBackColor = True
        '
        'frmConfiguracion
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(222, 232)
        Me.Controls.Add(Me.grpConfiguracion)
        Me.Controls.Add(Me.btnCancelar)
        Me.Controls.Add(Me.btnAplicar)
        Me.Controls.Add(Me.btnAceptar)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmConfiguracion"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Configuración"
        Me.grpConfiguracion.ResumeLayout(False)
        Me.grpConfiguracion.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmbIdiomas As System.Windows.Forms.ComboBox
    Friend WithEvents lblIdioma As System.Windows.Forms.Label
    Friend WithEvents btnAceptar As System.Windows.Forms.Button
    Friend WithEvents btnAplicar As System.Windows.Forms.Button
    Friend WithEvents btnCancelar As System.Windows.Forms.Button
    Friend WithEvents grpConfiguracion As System.Windows.Forms.GroupBox
    Friend WithEvents btbFuente As System.Windows.Forms.Button
    Friend WithEvents fdFuente As System.Windows.Forms.FontDialog
    Friend WithEvents chkHTML As System.Windows.Forms.CheckBox
End Class
