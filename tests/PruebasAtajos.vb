Imports TextToHTML.My

''' <summary>
''' Los atajos de teclado del menú contextual de la ventana principal.
''' </summary>
Public Class PruebasAtajos

    <Fact>
    Public Sub f1AbreAcercaDeDesdeElTexto()
        Dim fPrincipal As frmPrincipal = MyProject.Forms.frmPrincipal
        fPrincipal.Show()
        Dim lstAbiertas As New List(Of String)
        alAbrirse(Nothing, Sub(fVentana)
                               lstAbiertas.Add(fVentana.Name)
                               fVentana.Close()
                           End Sub)
        ' La tecla llega al cuadro de texto como la escribiría el usuario (WM_KEYDOWN).
        Dim msgTecla As Message = Message.Create(fPrincipal.txtTexto.Handle, &H100, New IntPtr(Keys.F1), IntPtr.Zero)
        fPrincipal.txtTexto.PreProcessMessage(msgTecla)

        Assert.Equal({"frmAcercade"}, lstAbiertas)
    End Sub

End Class
