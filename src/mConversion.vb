Module mConversion

    ''' <summary>
    ''' Codifica el texto en HTML, sobre la misma variable.
    ''' </summary>
    ''' <param name="sTexto">Texto que se codifica</param>
    ''' <param name="bPreservarHTML">Si es True, &amp; &lt; &gt; y &quot; quedan como se escribieron</param>
    Public Sub codificar(ByRef sTexto As String, ByVal bPreservarHTML As Boolean)
        If Not bPreservarHTML Then
            ' El & va primero, para no codificar otra vez las referencias que le siguen
            sTexto = sTexto.Replace("&", "&amp;").Replace("<", "&lt;").Replace(">", "&gt;").Replace("""", "&quot;")
        End If

        ' Cada carácter fuera de ASCII pasa a una referencia numérica: "ñ" da "&#241;".
        ' Los saltos de línea y el resto quedan como están.
        Dim sbCodigo As New System.Text.StringBuilder(sTexto.Length)
        Dim i As Integer = 0
        Do While i < sTexto.Length
            If AscW(sTexto(i)) < 128 Then
                sbCodigo.Append(sTexto(i))
            ElseIf Char.IsSurrogatePair(sTexto, i) Then
                ' Un par suplente (un emoji, por ejemplo) es un solo carácter
                sbCodigo.Append("&#" & Char.ConvertToUtf32(sTexto, i) & ";")
                i += 1
            Else
                sbCodigo.Append("&#" & AscW(sTexto(i)) & ";")
            End If
            i += 1
        Loop
        sTexto = sbCodigo.ToString
    End Sub

End Module
