''' <summary>
''' Loads a language file of replacement texts and applies it to the application's forms.
''' cargarFichero reads the file line by line, and procesarLinea sorts each line into the general
''' data array or into one of four list pairs, one per form. traducir then walks each form's
''' controls and strip items and replaces the Text of any control whose Name is in that form's list.
''' It finishes by showing the language and author on the about form. cargarFichero must run before
''' traducir, because the lists start empty.
''' </summary>
Public Class cIdiomas
    Implements IDisposable

    ''' <summary>
    ''' Indexes into arsDatos for the "@@" entries. ErrorDatos marks an unknown key and lies outside
    ''' the array, which is sized only up to Fecha.
    ''' </summary>
    Private Enum EnDatos
        Idioma = 0
        Autor
        Version
        Fecha
        ErrorDatos
    End Enum
    Public Enum EnEstado
        Bien = 0
        UnError
    End Enum
    Private Enum EnTipoControl
        Normal = 0
        Contenedor
        Lista
    End Enum

    ''' <summary>
    ''' Each field is a pair of parallel lists: index 0 holds control names, and index 1 holds the
    ''' text for the name at the same position.
    ''' </summary>
    Private arlExportar(1), arlAcerca(1), arlPrincipal(1), arlConfiguracion(1) As List(Of String)
    Private arsDatos(EnDatos.Fecha) As String
    Private bFinalizada As Boolean = False

#Region "Constructor/destructor"
    Public Sub New()
        Call inicializarListas()
    End Sub
    Protected Overridable Overloads Sub Dispose(ByVal bFinalizacion As Boolean)
        If Not Me.bFinalizada Then
            If bFinalizacion Then
                ' libero aquí cosas yo
                Me.arlExportar = Nothing
                Me.arlAcerca = Nothing
                Me.arlPrincipal = Nothing
                Me.arlConfiguracion = Nothing
                Me.arsDatos = Nothing
            End If
        End If
        Me.bFinalizada = True
    End Sub

    Overloads Sub Dispose() Implements IDisposable.Dispose
        Me.Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region

    Public Sub traducir()
        Call realizarTraduccion(frmExportar.Controls, Me.arlExportar)
        Call realizarTraduccion(frmAcercade.Controls, Me.arlAcerca)
        Call realizarTraduccion(frmPrincipal.Controls, Me.arlPrincipal)
        Call realizarTraduccion(frmConfiguracion.Controls, Me.arlConfiguracion)


        ' A context menu is not in its form's Controls collection, so its items are translated
        ' separately with the main window's list. frmPrincipal must have a ContextMenuStrip
        ' assigned, or this line throws.
        Call realizarTraduccionBarra(frmPrincipal.ContextMenuStrip.Items, Me.arlPrincipal)

        ' Only these two forms get their own caption translated.
        Call traducirFormulario(frmExportar, Me.arlExportar)
        Call traducirFormulario(frmAcercade, Me.arlAcerca)

        Call rellenarCamposControl()
    End Sub

    ''' <summary>
    ''' Any exception, from opening the file or from a malformed line, reaches the catch, which
    ''' shows a warning and returns UnError. Entries from lines read before the failure stay in the
    ''' lists.
    ''' </summary>
    Public Function cargarFichero(ByVal sFichero As String) As EnEstado
        Dim srLecturaFichero As IO.StreamReader = Nothing
        Try
            srLecturaFichero = New IO.StreamReader(sFichero)
            Dim sLinea As String
            Do Until srLecturaFichero.EndOfStream
                sLinea = srLecturaFichero.ReadLine
                Call procesarLinea(sLinea)
            Loop
            srLecturaFichero.Close()
            srLecturaFichero.Dispose()

            Return EnEstado.Bien
        Catch exError As Exception
            If srLecturaFichero IsNot Nothing Then srLecturaFichero.Close()
            MessageBox.Show("No se pudo cargar el fichero de idioma." & ControlChars.NewLine & " Se utilizará el idioma por defecto", "Atención", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return EnEstado.UnError
        End Try
    End Function

#Region "Privadas"
    Private Sub rellenarCamposControl()
        ' If no file was loaded, these entries are still Nothing.
        frmAcercade.lblIdioma.Text = Me.arsDatos(EnDatos.Idioma)
        frmAcercade.lblTraduccionPor.Text = Me.arsDatos(EnDatos.Autor)
    End Sub

    Private Sub inicializarListas()
        For i As Integer = 0 To 1
            Me.arlExportar(i) = New List(Of String)
            Me.arlExportar(i).Clear()
            Me.arlAcerca(i) = New List(Of String)
            Me.arlAcerca(i).Clear()
            Me.arlPrincipal(i) = New List(Of String)
            Me.arlPrincipal(i).Clear()
            Me.arlConfiguracion(i) = New List(Of String)
            Me.arlConfiguracion(i).Clear()
        Next

        For i As Integer = 0 To Me.arsDatos.Length - 1
            Me.arsDatos(i) = Nothing
        Next
    End Sub

    ''' <summary>
    ''' Expects lines such as "01 btnAceptar =Aceptar": two type characters, one separator, the name
    ''' from position 3 up to the character before "=", which is dropped, and the text after "=".
    ''' Here IndexOf("=") is 14, so the name takes 14 - 4 = 10 characters, "btnAceptar", and the
    ''' text is "Aceptar".
    ''' </summary>
    Private Sub procesarLinea(ByVal sBuffer As String)
        ' VB treats Nothing as an empty string in this comparison, so empty lines are skipped, as
        ' are "#" comment lines.
        If sBuffer <> Nothing Then
            If Not sBuffer.StartsWith("#") Then

                Dim EnDato As EnDatos
                Dim sTipo As String = sBuffer.Substring(0, 2)
                ' A line with no "=" or fewer than two characters makes Substring throw.
                Dim sControl As String = sBuffer.Substring(3, sBuffer.IndexOf("=") - 4)
                Dim sTexto As String = sBuffer.Substring(sBuffer.IndexOf("=") + 1)

                ' Type codes other than these five are ignored.
                Select Case sTipo
                    Case "@@" : 'Es un dato general
                        Select Case sControl
                            Case "Idioma" : EnDato = EnDatos.Idioma
                            Case "Autor/a" : EnDato = EnDatos.Autor
                            Case "Version" : EnDato = EnDatos.Version
                            Case "Fecha" : EnDato = EnDatos.Fecha
                            Case Else : EnDato = EnDatos.ErrorDatos
                        End Select
                        ' The first character after "=" is dropped, so "@@ Idioma = English"
                        ' stores "English".
                        If EnDato <> EnDatos.ErrorDatos Then Me.arsDatos(EnDato) = sTexto.Substring(1)

                    Case "01" : 'Ventana de exportar
                        arlExportar(0).Add(sControl)
                        arlExportar(1).Add(sTexto)

                    Case "02" : 'Ventana de acerca de...
                        arlAcerca(0).Add(sControl)
                        arlAcerca(1).Add(sTexto)

                    Case "03" : 'Ventana principal
                        arlPrincipal(0).Add(sControl)
                        arlPrincipal(1).Add(sTexto)

                    Case "04" : 'Ventana de configuración
                        arlConfiguracion(0).Add(sControl)
                        arlConfiguracion(1).Add(sTexto)
                End Select
            End If
        End If
    End Sub

    ''' <summary>
    ''' If a name appears twice, IndexOf finds the first, so the earlier line in the file wins.
    ''' </summary>
    Private Sub traducirFormulario(ByRef cFormulario As Control, ByRef arlTraduccion As List(Of String)())
        If arlTraduccion(0).Contains(cFormulario.Name) Then
            cFormulario.Text = arlTraduccion(1).Item(arlTraduccion(0).IndexOf(cFormulario.Name))
        End If
    End Sub

    ''' <summary>
    ''' Recurses depth first. Children or strip items are translated before the control's own Text.
    ''' </summary>
    Private Sub realizarTraduccion(ByRef lcControles As Control.ControlCollection, ByRef arlTraduccion As List(Of String)())
        Dim cControl As Control
        For i As Integer = 0 To lcControles.Count - 1
            cControl = lcControles(i)
            Select Case verTipoControl(cControl)
                Case EnTipoControl.Normal 'Nada que hacer.
                Case EnTipoControl.Contenedor : Call realizarTraduccion(cControl.Controls, arlTraduccion)
                Case EnTipoControl.Lista : Call realizarTraduccionBarra(CType(cControl, ToolStrip).Items, arlTraduccion)
            End Select

            If arlTraduccion(0).Contains(cControl.Name) Then cControl.Text = arlTraduccion(1).Item(arlTraduccion(0).IndexOf(cControl.Name))
        Next
        cControl = Nothing
    End Sub

    ''' <summary>
    ''' Only top-level items are visited; drop-down sub-items are not descended into.
    ''' </summary>
    Private Sub realizarTraduccionBarra(ByRef tsicControles As ToolStripItemCollection, ByRef arlTraduccion As List(Of String)())
        For i As Integer = 0 To tsicControles.Count - 1
            If arlTraduccion(0).Contains(tsicControles(i).Name) Then tsicControles(i).Text = arlTraduccion(1).Item(arlTraduccion(0).IndexOf(tsicControles(i).Name))
        Next
    End Sub

    Private Function verTipoControl(ByVal cControl As Control) As EnTipoControl
        ' TypeName gives the exact runtime class name, so derived classes such as MenuStrip do not
        ' match and are classified by their child controls instead.
        If TypeName(cControl) = "ToolStrip" OrElse TypeName(cControl) = "ContextMenuStrip" Then
            verTipoControl = EnTipoControl.Lista
        Else
            If cControl.Controls.Count > 0 Then
                verTipoControl = EnTipoControl.Contenedor
            Else
                verTipoControl = EnTipoControl.Normal
            End If
        End If
        cControl = Nothing
    End Function
#End Region

End Class
