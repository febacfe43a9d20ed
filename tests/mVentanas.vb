''' <summary>
''' Atiende desde las pruebas las ventanas que abre el programa: las suyas, sus mensajes y los
''' diálogos de Windows Forms.
''' </summary>
Friend Module mVentanas

    ''' <summary>
    ''' Ejecuta accion sobre la próxima ventana de este hilo que se haga visible con el título
    ''' sTitulo (Nothing: con cualquiera). Un temporizador la busca, así que la acción corre dentro
    ''' del bucle modal que la muestra.
    ''' </summary>
    Public Sub alAbrirse(ByVal sTitulo As String, ByVal accion As Action(Of Form))
        Dim lstVisibles As New List(Of Form)
        For Each fVentana As Form In Application.OpenForms
            If fVentana.Visible Then lstVisibles.Add(fVentana)
        Next
        Dim tmrBusqueda As New Timer With {.Interval = 50}
        AddHandler tmrBusqueda.Tick,
            Sub()
                For Each fVentana As Form In Application.OpenForms
                    If fVentana.Visible AndAlso Not lstVisibles.Contains(fVentana) AndAlso
                       (sTitulo Is Nothing OrElse fVentana.Text = sTitulo) Then
                        tmrBusqueda.Dispose()
                        accion(fVentana)
                        Return
                    End If
                Next
            End Sub
        tmrBusqueda.Start()
    End Sub

    ''' <summary>
    ''' Responde con el botón sBoton al próximo mensaje titulado sTitulo, y anota el título.
    ''' </summary>
    Public Sub responder(ByVal lstMensajes As List(Of String), ByVal sTitulo As String, ByVal sBoton As String)
        alAbrirse(sTitulo, Sub(fMensaje)
                               lstMensajes.Add(fMensaje.Text)
                               pulsar(fMensaje, sBoton)
                           End Sub)
    End Sub

    ''' <summary>
    ''' Pulsa el botón de la ventana cuyo texto, sin el "&amp;", es sTexto.
    ''' </summary>
    Public Sub pulsar(ByVal fVentana As Form, ByVal sTexto As String)
        For Each cControl As Control In fVentana.Controls
            If TypeOf cControl Is Button AndAlso cControl.Text.Replace("&", "") = sTexto Then
                CType(cControl, Button).PerformClick()
                Return
            End If
        Next
        Throw New InvalidOperationException("La ventana " & fVentana.Text & " no tiene el botón " & sTexto)
    End Sub

    ''' <summary>
    ''' Atiende los mensajes de la ventana hasta que se cumple la condición, o pasan cinco segundos.
    ''' </summary>
    Public Function esperar(ByVal condicion As Func(Of Boolean)) As Boolean
        Dim dtLimite As Date = Date.Now.AddSeconds(5)
        Do Until condicion() OrElse Date.Now > dtLimite
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
        Return condicion()
    End Function

End Module
