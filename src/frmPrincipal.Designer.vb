<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPrincipal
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPrincipal))
        Me.scDivisor = New System.Windows.Forms.SplitContainer
        Me.pnlTexto = New System.Windows.Forms.Panel
        Me.txtTexto = New System.Windows.Forms.TextBox
        Me.cmsMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnCopiarTexto = New System.Windows.Forms.ToolStripMenuItem
        Me.mnCopiarHTML = New System.Windows.Forms.ToolStripMenuItem
        Me.mnPegar = New System.Windows.Forms.ToolStripMenuItem
        Me.mnSeparador1 = New System.Windows.Forms.ToolStripSeparator
        Me.mnExportar = New System.Windows.Forms.ToolStripMenuItem
        Me.mnSeparador2 = New System.Windows.Forms.ToolStripSeparator
        Me.mnConfiguracion = New System.Windows.Forms.ToolStripMenuItem
        Me.mnSeparador3 = New System.Windows.Forms.ToolStripSeparator
        Me.mnAyuda = New System.Windows.Forms.ToolStripMenuItem
        Me.mnSeparador4 = New System.Windows.Forms.ToolStripSeparator
        Me.mnSalir = New System.Windows.Forms.ToolStripMenuItem
        Me.pnlHTML = New System.Windows.Forms.Panel
        Me.txtHtml = New System.Windows.Forms.TextBox
        Me.tsHerramientas = New System.Windows.Forms.ToolStrip
        Me.btnTexto = New System.Windows.Forms.ToolStripButton
        Me.btnHTML = New System.Windows.Forms.ToolStripButton
        Me.btnPegar = New System.Windows.Forms.ToolStripButton
        Me.tssSeparador1 = New System.Windows.Forms.ToolStripSeparator
        Me.btnExportar = New System.Windows.Forms.ToolStripButton
        Me.tssSeparador2 = New System.Windows.Forms.ToolStripSeparator
        Me.btnConfiguracion = New System.Windows.Forms.ToolStripButton
        Me.tssSeparador3 = New System.Windows.Forms.ToolStripSeparator
        Me.btnAcerca = New System.Windows.Forms.ToolStripButton
        Me.btnSalir = New System.Windows.Forms.ToolStripButton
        Me.tmnMonitor = New System.Windows.Forms.Timer(Me.components)
        Me.scDivisor.Panel1.SuspendLayout()
        Me.scDivisor.Panel2.SuspendLayout()
        Me.scDivisor.SuspendLayout()
        Me.pnlTexto.SuspendLayout()
        Me.cmsMenu.SuspendLayout()
        Me.pnlHTML.SuspendLayout()
        Me.tsHerramientas.SuspendLayout()
        Me.SuspendLayout()
        '
        'scDivisor
        '
        Me.scDivisor.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.scDivisor.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.scDivisor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.scDivisor.Location = New System.Drawing.Point(52, 0)
        Me.scDivisor.Name = "scDivisor"
        Me.scDivisor.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'scDivisor.Panel1
        '
        Me.scDivisor.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.scDivisor.Panel1.Controls.Add(Me.pnlTexto)
        '
        'scDivisor.Panel2
        '
        Me.scDivisor.Panel2.Controls.Add(Me.pnlHTML)
        Me.scDivisor.Size = New System.Drawing.Size(482, 410)
        Me.scDivisor.SplitterDistance = 203
        Me.scDivisor.SplitterWidth = 3
        Me.scDivisor.TabIndex = 0
        '
        'pnlTexto
        '
        Me.pnlTexto.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.pnlTexto.Controls.Add(Me.txtTexto)
        Me.pnlTexto.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlTexto.Location = New System.Drawing.Point(0, 0)
        Me.pnlTexto.Name = "pnlTexto"
        Me.pnlTexto.Size = New System.Drawing.Size(478, 199)
        Me.pnlTexto.TabIndex = 0
        '
        'txtTexto
        '
        Me.txtTexto.ContextMenuStrip = Me.cmsMenu
        Me.txtTexto.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtTexto.Font = New System.Drawing.Font("Courier New", 9.0!)
        Me.txtTexto.Location = New System.Drawing.Point(0, 0)
        Me.txtTexto.MaxLength = 50000
        Me.txtTexto.Multiline = True
        Me.txtTexto.Name = "txtTexto"
        Me.txtTexto.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtTexto.Size = New System.Drawing.Size(478, 199)
        Me.txtTexto.TabIndex = 1
        '
        'cmsMenu
        '
        Me.cmsMenu.BackColor = System.Drawing.Color.White
        Me.cmsMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnCopiarTexto, Me.mnCopiarHTML, Me.mnPegar, Me.mnSeparador1, Me.mnExportar, Me.mnSeparador2, Me.mnConfiguracion, Me.mnSeparador3, Me.mnAyuda, Me.mnSeparador4, Me.mnSalir})
        Me.cmsMenu.Name = "cmsMenu"
        Me.cmsMenu.ShowImageMargin = False
        Me.cmsMenu.Size = New System.Drawing.Size(203, 182)
        '
        'mnCopiarTexto
        '
        Me.mnCopiarTexto.Enabled = False
        Me.mnCopiarTexto.Name = "mnCopiarTexto"
        Me.mnCopiarTexto.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
                    Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
        Me.mnCopiarTexto.Size = New System.Drawing.Size(202, 22)
        Me.mnCopiarTexto.Text = "C&opiar texto"
        '
        'mnCopiarHTML
        '
        Me.mnCopiarHTML.Enabled = False
        Me.mnCopiarHTML.Name = "mnCopiarHTML"
        Me.mnCopiarHTML.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
        Me.mnCopiarHTML.Size = New System.Drawing.Size(202, 22)
        Me.mnCopiarHTML.Text = "&Copiar HTML"
        '
        'mnPegar
        '
        Me.mnPegar.Name = "mnPegar"
        Me.mnPegar.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.V), System.Windows.Forms.Keys)
        Me.mnPegar.Size = New System.Drawing.Size(202, 22)
        Me.mnPegar.Text = "&Pegar"
        '
        'mnSeparador1
        '
        Me.mnSeparador1.Name = "mnSeparador1"
        Me.mnSeparador1.Size = New System.Drawing.Size(199, 6)
        '
        'mnExportar
        '
        Me.mnExportar.Enabled = False
        Me.mnExportar.Name = "mnExportar"
        Me.mnExportar.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.E), System.Windows.Forms.Keys)
        Me.mnExportar.Size = New System.Drawing.Size(202, 22)
        Me.mnExportar.Text = "&Exportar..."
        '
        'mnSeparador2
        '
        Me.mnSeparador2.Name = "mnSeparador2"
        Me.mnSeparador2.Size = New System.Drawing.Size(199, 6)
        '
        'mnConfiguracion
        '
        Me.mnConfiguracion.Name = "mnConfiguracion"
        Me.mnConfiguracion.Size = New System.Drawing.Size(202, 22)
        Me.mnConfiguracion.Text = "Con&figuración..."
        '
        'mnSeparador3
        '
        Me.mnSeparador3.Name = "mnSeparador3"
        Me.mnSeparador3.Size = New System.Drawing.Size(199, 6)
        '
        'mnAyuda
        '
        Me.mnAyuda.Name = "mnAyuda"
        Me.mnAyuda.ShortcutKeys = System.Windows.Forms.Keys.F1
        Me.mnAyuda.Size = New System.Drawing.Size(202, 22)
        Me.mnAyuda.Text = "&Acerca de..."
        '
        'mnSeparador4
        '
        Me.mnSeparador4.Name = "mnSeparador4"
        Me.mnSeparador4.Size = New System.Drawing.Size(199, 6)
        '
        'mnSalir
        '
        Me.mnSalir.Name = "mnSalir"
        Me.mnSalir.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.mnSalir.Size = New System.Drawing.Size(202, 22)
        Me.mnSalir.Text = "&Salir"
        '
        'pnlHTML
        '
        Me.pnlHTML.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.pnlHTML.Controls.Add(Me.txtHtml)
        Me.pnlHTML.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlHTML.Location = New System.Drawing.Point(0, 0)
        Me.pnlHTML.Name = "pnlHTML"
        Me.pnlHTML.Size = New System.Drawing.Size(478, 200)
        Me.pnlHTML.TabIndex = 0
        '
        'txtHtml
        '
        Me.txtHtml.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.txtHtml.ContextMenuStrip = Me.cmsMenu
        Me.txtHtml.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtHtml.Font = New System.Drawing.Font("Courier New", 9.0!)
        Me.txtHtml.Location = New System.Drawing.Point(0, 0)
        Me.txtHtml.MaxLength = 90000
        Me.txtHtml.Multiline = True
        Me.txtHtml.Name = "txtHtml"
        Me.txtHtml.ReadOnly = True
        Me.txtHtml.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtHtml.ShortcutsEnabled = False
        Me.txtHtml.Size = New System.Drawing.Size(478, 200)
        Me.txtHtml.TabIndex = 1
        '
        'tsHerramientas
        '
        Me.tsHerramientas.AutoSize = False
        Me.tsHerramientas.BackgroundImage = My.Resources.Resources.imgTransparente
        Me.tsHerramientas.Dock = System.Windows.Forms.DockStyle.Left
        Me.tsHerramientas.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.tsHerramientas.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.tsHerramientas.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnTexto, Me.btnHTML, Me.btnPegar, Me.tssSeparador1, Me.btnExportar, Me.tssSeparador2, Me.btnConfiguracion, Me.tssSeparador3, Me.btnAcerca, Me.btnSalir})
        Me.tsHerramientas.Location = New System.Drawing.Point(0, 0)
        Me.tsHerramientas.Name = "tsHerramientas"
        Me.tsHerramientas.Padding = New System.Windows.Forms.Padding(0)
        Me.tsHerramientas.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.tsHerramientas.Size = New System.Drawing.Size(52, 410)
        Me.tsHerramientas.TabIndex = 4
        '
        'btnTexto
        '
        Me.btnTexto.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnTexto.Enabled = False
        Me.btnTexto.Image = CType(resources.GetObject("btnTexto.Image"), System.Drawing.Image)
        Me.btnTexto.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnTexto.Margin = New System.Windows.Forms.Padding(1, 1, 0, 2)
        Me.btnTexto.Name = "btnTexto"
        Me.btnTexto.Padding = New System.Windows.Forms.Padding(1, 5, 1, 5)
        Me.btnTexto.Size = New System.Drawing.Size(50, 46)
        Me.btnTexto.Text = "Copiar texto"
        '
        'btnHTML
        '
        Me.btnHTML.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnHTML.Enabled = False
        Me.btnHTML.Image = My.Resources.Resources.imgHTML
        Me.btnHTML.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnHTML.Margin = New System.Windows.Forms.Padding(1, 1, 0, 2)
        Me.btnHTML.Name = "btnHTML"
        Me.btnHTML.Padding = New System.Windows.Forms.Padding(1, 5, 1, 5)
        Me.btnHTML.Size = New System.Drawing.Size(50, 46)
        Me.btnHTML.Text = "Copiar HTML"
        '
        'btnPegar
        '
        Me.btnPegar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnPegar.Image = My.Resources.Resources.imgPegar
        Me.btnPegar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnPegar.Margin = New System.Windows.Forms.Padding(1, 1, 0, 2)
        Me.btnPegar.Name = "btnPegar"
        Me.btnPegar.Padding = New System.Windows.Forms.Padding(1, 5, 1, 5)
        Me.btnPegar.Size = New System.Drawing.Size(50, 46)
        Me.btnPegar.Text = "Pegar"
        '
        'tssSeparador1
        '
        Me.tssSeparador1.Name = "tssSeparador1"
        Me.tssSeparador1.Size = New System.Drawing.Size(51, 6)
        '
        'btnExportar
        '
        Me.btnExportar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnExportar.Enabled = False
        Me.btnExportar.Image = My.Resources.Resources.imgExportar
        Me.btnExportar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnExportar.Margin = New System.Windows.Forms.Padding(1, 1, 0, 2)
        Me.btnExportar.Name = "btnExportar"
        Me.btnExportar.Padding = New System.Windows.Forms.Padding(1, 5, 1, 5)
        Me.btnExportar.Size = New System.Drawing.Size(50, 46)
        Me.btnExportar.Text = "Exportar..."
        '
        'tssSeparador2
        '
        Me.tssSeparador2.Name = "tssSeparador2"
        Me.tssSeparador2.Size = New System.Drawing.Size(51, 6)
        '
        'btnConfiguracion
        '
        Me.btnConfiguracion.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnConfiguracion.Image = My.Resources.Resources.imgOpciones
        Me.btnConfiguracion.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnConfiguracion.Margin = New System.Windows.Forms.Padding(1, 1, 0, 2)
        Me.btnConfiguracion.Name = "btnConfiguracion"
        Me.btnConfiguracion.Padding = New System.Windows.Forms.Padding(1, 5, 1, 5)
        Me.btnConfiguracion.Size = New System.Drawing.Size(50, 46)
        Me.btnConfiguracion.Text = "Configuración..."
        '
        'tssSeparador3
        '
        Me.tssSeparador3.Name = "tssSeparador3"
        Me.tssSeparador3.Size = New System.Drawing.Size(51, 6)
        '
        'btnAcerca
        '
        Me.btnAcerca.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnAcerca.Image = My.Resources.Resources.imgAcercaAyuda
        Me.btnAcerca.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnAcerca.Margin = New System.Windows.Forms.Padding(1, 1, 0, 2)
        Me.btnAcerca.Name = "btnAcerca"
        Me.btnAcerca.Padding = New System.Windows.Forms.Padding(1, 5, 1, 5)
        Me.btnAcerca.Size = New System.Drawing.Size(50, 46)
        Me.btnAcerca.Text = "Acerca de..."
        '
        'btnSalir
        '
        Me.btnSalir.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnSalir.Image = My.Resources.Resources.imgSalir
        Me.btnSalir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnSalir.Margin = New System.Windows.Forms.Padding(1, 1, 0, 2)
        Me.btnSalir.Name = "btnSalir"
        Me.btnSalir.Padding = New System.Windows.Forms.Padding(1, 5, 1, 5)
        Me.btnSalir.Size = New System.Drawing.Size(50, 46)
        Me.btnSalir.Text = "Salir"
        '
        'tmnMonitor
        '
        Me.tmnMonitor.Enabled = True
        Me.tmnMonitor.Interval = 50
        '
        'frmPrincipal
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(534, 410)
        Me.ContextMenuStrip = Me.cmsMenu
        Me.Controls.Add(Me.scDivisor)
        Me.Controls.Add(Me.tsHerramientas)
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(542, 444)
        Me.Name = "frmPrincipal"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Text to HTML 0.3.6"
        Me.scDivisor.Panel1.ResumeLayout(False)
        Me.scDivisor.Panel2.ResumeLayout(False)
        Me.scDivisor.ResumeLayout(False)
        Me.pnlTexto.ResumeLayout(False)
        Me.pnlTexto.PerformLayout()
        Me.cmsMenu.ResumeLayout(False)
        Me.pnlHTML.ResumeLayout(False)
        Me.pnlHTML.PerformLayout()
        Me.tsHerramientas.ResumeLayout(False)
        Me.tsHerramientas.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents txtTexto As System.Windows.Forms.TextBox
    Friend WithEvents txtHtml As System.Windows.Forms.TextBox
    Friend WithEvents cmsMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents mnCopiarTexto As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnCopiarHTML As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnSeparador1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnExportar As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnSeparador2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnSalir As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents pnlHTML As System.Windows.Forms.Panel
    Friend WithEvents pnlTexto As System.Windows.Forms.Panel
    Friend WithEvents scDivisor As System.Windows.Forms.SplitContainer
    Friend WithEvents mnAyuda As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnSeparador3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnSeparador4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnPegar As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsHerramientas As System.Windows.Forms.ToolStrip
    Friend WithEvents btnTexto As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnHTML As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnPegar As System.Windows.Forms.ToolStripButton
    Friend WithEvents tssSeparador1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnExportar As System.Windows.Forms.ToolStripButton
    Friend WithEvents tssSeparador2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tssSeparador3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnAcerca As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnSalir As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnConfiguracion As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnConfiguracion As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tmnMonitor As System.Windows.Forms.Timer

End Class
