''' <summary>
''' Las reglas de mUtilidades en las que se apoyan la exportación y la lista de idiomas.
''' </summary>
Public Class PruebasUtilidades

    <Fact>
    Public Sub proximidadCorrectaPideUnBrilloQueDifieraEn125()
        Assert.True(mUtilidades.proximidadCorrecta(Color.FromArgb(255, 0, 0), Color.White))
        Assert.False(mUtilidades.proximidadCorrecta(Color.White, Color.FromArgb(255, 255, 0)))
        ' El gris 125 brilla 125 y el 124, 124: el primero aún se lee sobre negro.
        Assert.True(mUtilidades.proximidadCorrecta(Color.Black, Color.FromArgb(125, 125, 125)))
        Assert.False(mUtilidades.proximidadCorrecta(Color.FromArgb(0, 124, 124, 124), Color.Black))
    End Sub

    <Fact>
    Public Sub limpiarNombreFicheroQuitaCarpetaYExtension()
        Assert.Equal("English", mUtilidades.limpiarNombreFichero("C:\App\idiomas\English.lng"))
        Assert.Equal("English", mUtilidades.limpiarNombreFichero("/opt/app\idiomas/English.lng"))
    End Sub

End Class
