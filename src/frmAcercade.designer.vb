<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAcercade
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAcercade))
        Me.btnSalir = New System.Windows.Forms.Button
        Me.lblNombre = New System.Windows.Forms.Label
        Me.lblIxtavel = New System.Windows.Forms.Label
        Me.txtLicencia = New System.Windows.Forms.TextBox
        Me.llEnlaceIxtavel = New System.Windows.Forms.LinkLabel
        Me.lblVersion = New System.Windows.Forms.Label
        Me.lblIconoPrincipal = New System.Windows.Forms.Label
        Me.lblIconosAplicacion = New System.Windows.Forms.Label
        Me.llIconoPrincipal = New System.Windows.Forms.LinkLabel
        Me.lblPaginaProyecto = New System.Windows.Forms.Label
        Me.pnlSuperior = New System.Windows.Forms.Panel
        Me.lblVersionText = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.llblFatcow = New System.Windows.Forms.LinkLabel
        Me.lblEtIdioma = New System.Windows.Forms.Label
        Me.lblIdioma = New System.Windows.Forms.Label
        Me.lblTraduccionPor = New System.Windows.Forms.Label
        Me.lblEtTraduccionPor = New System.Windows.Forms.Label
        Me.pnlSuperior.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnSalir
        '
        Me.btnSalir.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnSalir.Location = New System.Drawing.Point(270, 347)
        Me.btnSalir.Name = "btnSalir"
        Me.btnSalir.Size = New System.Drawing.Size(75, 26)
        Me.btnSalir.TabIndex = 3
        Me.btnSalir.Text = "&Cerrar"
        Me.btnSalir.UseVisualStyleBackColor = True
        '
        'lblNombre
        '
        Me.lblNombre.AutoSize = True
        Me.lblNombre.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNombre.ForeColor = System.Drawing.Color.White
        Me.lblNombre.Location = New System.Drawing.Point(10, 4)
        Me.lblNombre.Name = "lblNombre"
        Me.lblNombre.Size = New System.Drawing.Size(178, 31)
        Me.lblNombre.TabIndex = 4
        Me.lblNombre.Text = "Text to HTML"
        '
        'lblIxtavel
        '
        Me.lblIxtavel.AutoSize = True
        Me.lblIxtavel.Location = New System.Drawing.Point(12, 65)
        Me.lblIxtavel.Name = "lblIxtavel"
        Me.lblIxtavel.Size = New System.Drawing.Size(194, 13)
        Me.lblIxtavel.TabIndex = 5
        Me.lblIxtavel.Text = "2010 GPLv2. Pedro L. Vidal Ortega"
        '
        'txtLicencia
        '
        Me.txtLicencia.BackColor = System.Drawing.Color.White
        Me.txtLicencia.Location = New System.Drawing.Point(15, 189)
        Me.txtLicencia.Multiline = True
        Me.txtLicencia.Name = "txtLicencia"
        Me.txtLicencia.ReadOnly = True
        Me.txtLicencia.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtLicencia.Size = New System.Drawing.Size(330, 152)
        Me.txtLicencia.TabIndex = 6
        Me.txtLicencia.Text = resources.GetString("txtLicencia.Text")
        '
        'llEnlaceIxtavel
        '
        Me.llEnlaceIxtavel.AutoSize = True
        Me.llEnlaceIxtavel.LinkColor = System.Drawing.Color.FromArgb(CType(CType(95, Byte), Integer), CType(CType(75, Byte), Integer), CType(CType(105, Byte), Integer))
        Me.llEnlaceIxtavel.Location = New System.Drawing.Point(122, 86)
        Me.llEnlaceIxtavel.Name = "llEnlaceIxtavel"
        Me.llEnlaceIxtavel.Size = New System.Drawing.Size(126, 13)
        Me.llEnlaceIxtavel.TabIndex = 7
        Me.llEnlaceIxtavel.TabStop = True
        Me.llEnlaceIxtavel.Text = "Text to Html en Codeplex"
        '
        'lblVersion
        '
        Me.lblVersion.AutoSize = True
        Me.lblVersion.ForeColor = System.Drawing.Color.White
        Me.lblVersion.Location = New System.Drawing.Point(61, 38)
        Me.lblVersion.Name = "lblVersion"
        Me.lblVersion.Size = New System.Drawing.Size(0, 13)
        Me.lblVersion.TabIndex = 8
        '
        'lblIconoPrincipal
        '
        Me.lblIconoPrincipal.AutoSize = True
        Me.lblIconoPrincipal.Location = New System.Drawing.Point(12, 107)
        Me.lblIconoPrincipal.Name = "lblIconoPrincipal"
        Me.lblIconoPrincipal.Size = New System.Drawing.Size(79, 13)
        Me.lblIconoPrincipal.TabIndex = 10
        Me.lblIconoPrincipal.Text = "Icono principal:"
        '
        'lblIconosAplicacion
        '
        Me.lblIconosAplicacion.AutoSize = True
        Me.lblIconosAplicacion.Location = New System.Drawing.Point(12, 128)
        Me.lblIconosAplicacion.Name = "lblIconosAplicacion"
        Me.lblIconosAplicacion.Size = New System.Drawing.Size(93, 13)
        Me.lblIconosAplicacion.TabIndex = 11
        Me.lblIconosAplicacion.Text = "Iconos aplicación:"
        '
        'llIconoPrincipal
        '
        Me.llIconoPrincipal.AutoSize = True
        Me.llIconoPrincipal.LinkColor = System.Drawing.Color.FromArgb(CType(CType(95, Byte), Integer), CType(CType(75, Byte), Integer), CType(CType(105, Byte), Integer))
        Me.llIconoPrincipal.Location = New System.Drawing.Point(122, 107)
        Me.llIconoPrincipal.Name = "llIconoPrincipal"
        Me.llIconoPrincipal.Size = New System.Drawing.Size(43, 13)
        Me.llIconoPrincipal.TabIndex = 12
        Me.llIconoPrincipal.TabStop = True
        Me.llIconoPrincipal.Text = "Oxygen"
        '
        'lblPaginaProyecto
        '
        Me.lblPaginaProyecto.AutoSize = True
        Me.lblPaginaProyecto.Location = New System.Drawing.Point(12, 86)
        Me.lblPaginaProyecto.Name = "lblPaginaProyecto"
        Me.lblPaginaProyecto.Size = New System.Drawing.Size(104, 13)
        Me.lblPaginaProyecto.TabIndex = 14
        Me.lblPaginaProyecto.Text = "Página del proyecto:"
        '
        'pnlSuperior
        '
        Me.pnlSuperior.BackColor = System.Drawing.Color.FromArgb(CType(CType(165, Byte), Integer), CType(CType(145, Byte), Integer), CType(CType(175, Byte), Integer))
        Me.pnlSuperior.Controls.Add(Me.lblVersionText)
        Me.pnlSuperior.Controls.Add(Me.lblNombre)
        Me.pnlSuperior.Controls.Add(Me.lblVersion)
        Me.pnlSuperior.Location = New System.Drawing.Point(-1, -1)
        Me.pnlSuperior.Name = "pnlSuperior"
        Me.pnlSuperior.Size = New System.Drawing.Size(366, 60)
        Me.pnlSuperior.TabIndex = 15
        '
        'lblVersionText
        '
        Me.lblVersionText.AutoSize = True
        Me.lblVersionText.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVersionText.ForeColor = System.Drawing.Color.White
        Me.lblVersionText.Location = New System.Drawing.Point(13, 38)
        Me.lblVersionText.Name = "lblVersionText"
        Me.lblVersionText.Size = New System.Drawing.Size(45, 13)
        Me.lblVersionText.TabIndex = 16
        Me.lblVersionText.Text = "Versión:"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Black
        Me.Panel2.Location = New System.Drawing.Point(0, 58)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(366, 2)
        Me.Panel2.TabIndex = 16
        '
        'llblFatcow
        '
        Me.llblFatcow.AutoSize = True
        Me.llblFatcow.LinkColor = System.Drawing.Color.FromArgb(CType(CType(95, Byte), Integer), CType(CType(75, Byte), Integer), CType(CType(105, Byte), Integer))
        Me.llblFatcow.Location = New System.Drawing.Point(122, 128)
        Me.llblFatcow.Name = "llblFatcow"
        Me.llblFatcow.Size = New System.Drawing.Size(42, 13)
        Me.llblFatcow.TabIndex = 18
        Me.llblFatcow.TabStop = True
        Me.llblFatcow.Text = "Fatcow"
        '
        'lblEtIdioma
        '
        Me.lblEtIdioma.AutoSize = True
        Me.lblEtIdioma.Location = New System.Drawing.Point(12, 149)
        Me.lblEtIdioma.Name = "lblEtIdioma"
        Me.lblEtIdioma.Size = New System.Drawing.Size(73, 13)
        Me.lblEtIdioma.TabIndex = 19
        Me.lblEtIdioma.Text = "Idioma actual:"
        '
        'lblIdioma
        '
        Me.lblIdioma.AutoSize = True
        Me.lblIdioma.Location = New System.Drawing.Point(122, 149)
        Me.lblIdioma.Name = "lblIdioma"
        Me.lblIdioma.Size = New System.Drawing.Size(56, 13)
        Me.lblIdioma.TabIndex = 20
        Me.lblIdioma.Text = "Castellano"
        '
        'lblTraduccionPor
        '
        Me.lblTraduccionPor.AutoSize = True
        Me.lblTraduccionPor.Location = New System.Drawing.Point(122, 170)
        Me.lblTraduccionPor.Name = "lblTraduccionPor"
        Me.lblTraduccionPor.Size = New System.Drawing.Size(154, 13)
        Me.lblTraduccionPor.TabIndex = 22
        Me.lblTraduccionPor.Text = "Pedro Luis Vidal Ortega"
        '
        'lblEtTraduccionPor
        '
        Me.lblEtTraduccionPor.AutoSize = True
        Me.lblEtTraduccionPor.Location = New System.Drawing.Point(12, 170)
        Me.lblEtTraduccionPor.Name = "lblEtTraduccionPor"
        Me.lblEtTraduccionPor.Size = New System.Drawing.Size(82, 13)
        Me.lblEtTraduccionPor.TabIndex = 21
        Me.lblEtTraduccionPor.Text = "Traducción por:"
        '
        'frmAcercade
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(359, 382)
        Me.Controls.Add(Me.lblTraduccionPor)
        Me.Controls.Add(Me.lblEtTraduccionPor)
        Me.Controls.Add(Me.lblIdioma)
        Me.Controls.Add(Me.lblEtIdioma)
        Me.Controls.Add(Me.llblFatcow)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.lblPaginaProyecto)
        Me.Controls.Add(Me.llIconoPrincipal)
        Me.Controls.Add(Me.lblIconosAplicacion)
        Me.Controls.Add(Me.lblIconoPrincipal)
        Me.Controls.Add(Me.llEnlaceIxtavel)
        Me.Controls.Add(Me.txtLicencia)
        Me.Controls.Add(Me.lblIxtavel)
        Me.Controls.Add(Me.btnSalir)
        Me.Controls.Add(Me.pnlSuperior)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAcercade"
        Me.Padding = New System.Windows.Forms.Padding(9)
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Acerca de Text to HTML"
        Me.pnlSuperior.ResumeLayout(False)
        Me.pnlSuperior.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnSalir As System.Windows.Forms.Button
    Friend WithEvents lblNombre As System.Windows.Forms.Label
    Friend WithEvents lblIxtavel As System.Windows.Forms.Label
    Friend WithEvents txtLicencia As System.Windows.Forms.TextBox
    Friend WithEvents llEnlaceIxtavel As System.Windows.Forms.LinkLabel
    Friend WithEvents lblVersion As System.Windows.Forms.Label
    Friend WithEvents lblIconoPrincipal As System.Windows.Forms.Label
    Friend WithEvents lblIconosAplicacion As System.Windows.Forms.Label
    Friend WithEvents llIconoPrincipal As System.Windows.Forms.LinkLabel
    Friend WithEvents lblPaginaProyecto As System.Windows.Forms.Label
    Friend WithEvents pnlSuperior As System.Windows.Forms.Panel
    Friend WithEvents lblVersionText As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents llblFatcow As System.Windows.Forms.LinkLabel
    Friend WithEvents lblEtIdioma As System.Windows.Forms.Label
    Friend WithEvents lblIdioma As System.Windows.Forms.Label
    Friend WithEvents lblTraduccionPor As Label
    Friend WithEvents lblEtTraduccionPor As Label
End Class
