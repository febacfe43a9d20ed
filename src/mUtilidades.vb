Module mUtilidades

    ''' <summary>
    ''' Indica si un texto de un color se puede leer sobre el otro: el brillo de cada uno,
    ''' (299·R + 587·G + 114·B) / 1000, debe diferir en 125 o más. El alfa no cuenta.
    ''' </summary>
    Public Function proximidadCorrecta(ByVal cColor1 As Color, ByVal cColor2 As Color) As Boolean
        Dim dBrillo1 As Double = (299 * cColor1.R + 587 * cColor1.G + 114 * cColor1.B) / 1000
        Dim dBrillo2 As Double = (299 * cColor2.R + 587 * cColor2.G + 114 * cColor2.B) / 1000
        Return Math.Abs(dBrillo1 - dBrillo2) >= 125
    End Function

    ''' <summary>
    ''' Devuelve el nombre del fichero sin su carpeta ni su extensión: "C:\App\idiomas\English.lng"
    ''' da "English".
    ''' </summary>
    Public Function limpiarNombreFichero(ByVal sRuta As String) As String
        ' Con Mono y MONO_IOMAP=all la ruta mezcla separadores: "/opt/app\idiomas/English.lng"
        Dim sNombre As String = sRuta.Substring(sRuta.LastIndexOfAny(New Char() {"\"c, "/"c}) + 1)
        Return IO.Path.GetFileNameWithoutExtension(sNombre)
    End Function

End Module
