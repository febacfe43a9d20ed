Imports TextToHTML.My

''' <summary>
''' La ventana principal pasa a HTML lo que se escribe (mConversion.codificar).
''' </summary>
Public Class PruebasConversion

    Private ReadOnly fPrincipal As frmPrincipal = MyProject.Forms.frmPrincipal

    Public Sub New()
        fPrincipal.Show()
    End Sub

    <Fact>
    Public Sub codificaLoEscritoSegunPreservarHTML()
        ' U+1F600 lies outside the Basic Multilingual Plane, so it is a surrogate pair and must
        ' come out as one reference, &#128512;, not two.
        Dim sCara As String = Char.ConvertFromUtf32(&H1F600)
        MySettings.Default.bPreservarHTML = False
        ' "ñ" is 241, at or above 128, so it becomes &#241;, while the line break is below 128 and
        ' passes through as is.
        fPrincipal.txtTexto.Text = "Año <b>5 & 6</b> """ & sCara & """" & vbNewLine & "fin"
        Assert.Equal("A&#241;o &lt;b&gt;5 &amp; 6&lt;/b&gt; &quot;&#128512;&quot;" & vbNewLine & "fin", fPrincipal.txtHtml.Text)

        MySettings.Default.bPreservarHTML = True
        fPrincipal.txtTexto.Text = "Año <b>5 & 6</b> ""¿?"""
        ' With preservation on, the tags, the & and the quotes stay as typed, but "¿" (191) is
        ' still encoded.
        Assert.Equal("A&#241;o <b>5 & 6</b> ""&#191;?""", fPrincipal.txtHtml.Text)
    End Sub

    <Fact>
    Public Sub sinTextoVaciaElHTMLYBloqueaCopiarYExportar()
        Dim arElementos As ToolStripItem() = {fPrincipal.mnCopiarTexto, fPrincipal.mnCopiarHTML, fPrincipal.mnExportar,
                                              fPrincipal.btnTexto, fPrincipal.btnHTML, fPrincipal.btnExportar}
        fPrincipal.txtTexto.Text = "a"
        ' Going through "a" makes the change to empty a real one, so the handler runs even if the
        ' box was already empty.
        fPrincipal.txtTexto.Text = ""
        Assert.Equal("", fPrincipal.txtHtml.Text)
        Assert.All(arElementos, Sub(tsiElemento) Assert.False(tsiElemento.Enabled))

        fPrincipal.txtTexto.Text = "b"
        Assert.All(arElementos, Sub(tsiElemento) Assert.True(tsiElemento.Enabled))
    End Sub

End Class
