''' <summary>
''' Presents a list of family names for one kind of building element and reports which one the user
''' picks. SetFamilias stores a name-keyed dictionary, fills ListaFamilias with its keys, resets the
''' summary text and builds the group title from tipo, so tipo should be set first. A pick made by
''' the user or through setFamilia updates Familia and raises FamiliaSeleccionada. getdatosFamilia
''' then returns the dictionary entry for the current text, which needs SetFamilias to have run.
''' setInformacion writes a count, area and length summary.
''' </summary>
Public Class PIMFamilies
    Event SeleccionarEnModelo()
    Event FamiliaSeleccionada(ByVal sender As Object, ByVal nombre As String)

    ''' <summary>
    ''' Holds the last selected family name, written by both setFamilia and a list selection change.
    ''' </summary>
    Public Familia As String = Nothing
    ''' <summary>
    ''' Keyed by family name; stays Nothing until SetFamilias receives a non-null dictionary.
    ''' </summary>
    Dim FamiliasCompletas As Dictionary(Of String, BIMUtilidades.datosFamilia) = Nothing

#Region "Setters y getters"
    ''' <summary>
    ''' Defaults to Cubiertas and controls the wording of both the group title and the summary line.
    ''' </summary>
    Private _tipo As BIMUtilidades.TypeObject = BIMUtilidades.TypeObject.Cubiertas
    Property tipo As BIMUtilidades.TypeObject
        Get
            Return _tipo
        End Get
        Set(ByVal value As BIMUtilidades.TypeObject)
            _tipo = value
            If DesignMode Then Invalidate()
        End Set
    End Property
    Function setFamilia(_familia As String)
        ' Nothing becomes an empty string, so the list text and the event argument are never null.
        If _familia Is Nothing Then _familia = ""
        ListaFamilias.Text = _familia
        Familia = _familia
        RaiseEvent FamiliaSeleccionada(Me, Familia)
    End Function
    Function SetFamilias(familias As Dictionary(Of String, BIMUtilidades.datosFamilia))
        Try
            ' A null argument returns False and leaves the previous dictionary and list items
            ' untouched.
            If familias Is Nothing Then Return False
            FamiliasCompletas = familias

            ListaFamilias.Items.Clear()
            ListaFamilias.Text = ""
            For Each k As String In familias.Keys
                ListaFamilias.Items.Add(k)
            Next
            ' Zero values make the summary show the "not found" message until real totals arrive.
            setInformacion(0, 0, 0)

            Dim cadena As String = ""
            ' A tipo outside these cases leaves cadena empty, so the title reads "SUSTITUIR  DE SU
            ' PROYECTO POR PRILETEC".
            Select Case tipo
                Case BIMUtilidades.TypeObject.Fachadas
                    cadena = "FACHADAS"
                Case BIMUtilidades.TypeObject.Tabiqueria
                    cadena = "TABIQUES"
                Case BIMUtilidades.TypeObject.Cubiertas
                    cadena = "CUBIERTAS"
                Case BIMUtilidades.TypeObject.Forjados
                    cadena = "FORJADOS"
                Case BIMUtilidades.TypeObject.Medianerias
                    cadena = "MEDIANERÍAS"
                Case BIMUtilidades.TypeObject.Adoquines
                    cadena = "ADOQUINES"
            End Select
            Grupo.Title = "SUSTITUIR " & cadena & " DE SU PROYECTO POR PRILETEC"
            Return True

        Catch ex As Exception

        End Try

    End Function
    Function getdatosFamilia() As BIMUtilidades.datosFamilia
        ' The lookup uses the displayed text, so any text that matches a key finds its entry, and
        ' text with no match returns Nothing.
        If FamiliasCompletas.ContainsKey(ListaFamilias.Text) Then
            Return FamiliasCompletas(ListaFamilias.Text)
        Else
            Return Nothing
        End If
    End Function

    ' Contructor
    Public Sub New()
        InitializeComponent()
    End Sub
#End Region

#Region "Eventos Propios"
    Private Sub Seleccionar_Click(sender As Object, e As EventArgs)
        RaiseEvent SeleccionarEnModelo()
    End Sub
#End Region

#Region "Eventos Personalizados"
    Private Sub ListaFamilias_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListaFamilias.SelectedIndexChanged
        ' SelectedItem is converted to String implicitly; the list is passed as sender here,
        ' whereas setFamilia passes the control itself.
        Me.Familia = ListaFamilias.SelectedItem
        RaiseEvent FamiliaSeleccionada(sender, Familia)
    End Sub
#End Region

#Region "Funciones propias"
    ''' <summary>
    ''' cantidad is shown only when the area or the length is positive.
    ''' </summary>
    Sub setInformacion(cantidad As Integer, areaMuros As Double, lonMuros As Double)
        Dim cadena As String = Nothing
        Try
            Dim elemento = ""
            Select Case tipo
                Case BIMUtilidades.TypeObject.Fachadas
                    elemento = "fachadas"
                Case BIMUtilidades.TypeObject.Tabiqueria
                    elemento = "tabiques"
                Case BIMUtilidades.TypeObject.Cubiertas
                    elemento = "cubiertas"
                Case BIMUtilidades.TypeObject.Forjados
                    elemento = "forjados"
                Case BIMUtilidades.TypeObject.Medianerias
                    elemento = "medianerías"
                Case BIMUtilidades.TypeObject.Adoquines
                    elemento = "adoquines"
            End Select

            ' With cantidad 3, area 12.5, length 0 and tipo Fachadas, the text becomes "3 fachadas
            ' localizadas    |   Área total: 12.50 m²    ", using the current culture's decimal
            ' separator.
            If areaMuros > 0 Or lonMuros > 0 Then
                cadena = cantidad & " " & elemento & " localizadas    "

                If areaMuros > 0 Then
                    cadena &= "|   Área total: " & String.Format("{0:0.00}", areaMuros) & " m²    "
                End If

                If lonMuros > 0 Then
                    cadena &= "|    Longitud Total: " & String.Format("{0:0.00}", lonMuros) & " ml."
                End If

            Else
                cadena = "No se han encontrado " & elemento & " de esa familia en el proyecto."
            End If
        Catch ex As Exception
        End Try

        ' The label keeps its old text when cadena was never built.
        If Not cadena Is Nothing Then Informacion.Text = cadena
    End Sub
#End Region


End Class
