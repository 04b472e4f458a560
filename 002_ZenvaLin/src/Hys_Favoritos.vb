' Shows favorite family solutions for one construction category at a time and lets the user insert
' one, create from it, or substitute a family already in the current Revit model. Loading wires
' each radio button in PanelBotones, and checking one reads that category's CSV, removes duplicate
' rows, fills and filters the favorites list, and refreshes the project family panel and the
' create button. Lista and tipoFamilia are set there and later used by the insert and action
' handlers to turn a family name into its file and to pick the Revit category. The favorites list
' stays hidden while it is rebuilt and a one-shot timer shows it again. actionToExecute,
' currentFamily and currentRteFile are public, so code outside the form can read what the action
' buttons stored.
Imports Autodesk.Revit.DB
Imports BIMControlesPriletec.BIMUtilidades
Imports BIMControlesPriletec
Imports ZenvaLin.RevitUtilities

Public Class Hys_Favoritos
    Inherits InterfaceControls.MyForm

    Private Barrasuperior As InterfaceControls.BarraSuperior
    Private hkeyReg As String = "Planillas\PIM-Priletec\Favoritos"

    ''' <summary>
    ''' Roofs matches the Cubiertas category that Load shows first, until a checked button replaces
    ''' it.
    ''' </summary>
    Public tipoFamilia As RevitUtilities.Familias.FamilyType = RevitUtilities.Familias.FamilyType.Roofs

    Public actionToExecute As String = Nothing
    Public currentFamily As String = Nothing
    Public currentRteFile As String = Nothing

    Private msgError As New RevitUtilities.Working(Me)

    Private myDatas As Datas

    ''' <summary>
    ''' Rows of the current category CSV, one dictionary per row. Stays Nothing until a radio button
    ''' is checked, and is the table GetFilenameFromFamilyName searches.
    ''' </summary>
    Private Lista As List(Of Dictionary(Of String, String))

    ''' <summary>
    ''' Used as a one-shot delay: SetFavoritos starts it and the tick handler stops it at once.
    ''' </summary>
    Private WithEvents reloj As New Timer()
    Private WithEvents TooltipFavoritos As PIMTooltip = Nothing

    Public Sub New()

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        Me.Barrasuperior = New InterfaceControls.BarraSuperior(Me, Me.hkeyReg, InterfaceControls.BarraSuperior.tipoForm.Normal, Nothing, True, True, Nothing)

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().

    End Sub
    Private Sub Hys_Favoritos_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        myDatas = New Datas

        ' Only RadioButtons get handlers. setImage runs right away so each starts with the right
        ' image, and a button already checked in the designer also loads its list here.
        For Each ctrl As System.Windows.Forms.Control In PanelBotones.Controls
            If TypeOf ctrl Is System.Windows.Forms.RadioButton Then
                AddHandler CType(ctrl, System.Windows.Forms.RadioButton).MouseMove, AddressOf MyMouseMove
                AddHandler CType(ctrl, System.Windows.Forms.RadioButton).MouseLeave, AddressOf MyMouseLeave
                AddHandler CType(ctrl, System.Windows.Forms.RadioButton).CheckedChanged, AddressOf MyCheckedChanged

                setImage(CType(ctrl, System.Windows.Forms.RadioButton))
            End If
        Next

        ' All three action buttons share one click handler; each button's Tipo picks the path
        ' taken there.
        Dim vbs As New List(Of PIMButtonAction) From {CrearNuevo, SustituirAuto, SustituirManual}
        For Each cb As PIMButtonAction In vbs
            AddHandler cb.Click, AddressOf clickBotonAction
            AddHandler cb.getFamily, AddressOf getFamilyBotonAction
        Next

        ActualizarPanelFamilias(tipoFamilia, BIMUtilidades.TypeObject.Cubiertas)

    End Sub
#Region "BOTONES CAMBIAR IMAGE"
    Private Sub MyMouseMove(sender As Object, e As MouseEventArgs)
        Dim nmBoton As String = sender.name

    End Sub

    Private Sub MyMouseLeave(sender As Object, e As EventArgs)
        Dim nmBoton As String = sender.name

    End Sub

    ''' <summary>
    ''' CheckedChanged fires for both the newly checked and the newly unchecked button, so both
    ''' images update; SetFavoritos then acts only on the checked one.
    ''' </summary>
    Private Sub MyCheckedChanged(sender As Object, e As EventArgs)
        setImage(sender)
    End Sub

    ''' <summary>
    ''' The image key is the control name, with "_off" added when unchecked, e.g. BtnFachadas
    ''' unchecked looks up "BtnFachadas_off".
    ''' </summary>
    Private Sub setImage(sender As RadioButton)
        Dim nombre As String = sender.Name

        sender.Image = Nothing

        If sender.Checked Then
            sender.Image = Imagenes.Images.Item(nombre)
        Else
            sender.Image = Imagenes.Images.Item(nombre + "_off")
        End If

        SetFavoritos(sender)

    End Sub

    Private Sub SetFavoritos(sender As RadioButton)

        ' Ignoring the unchecked button means the list is rebuilt once per change, not twice.
        If sender.Checked Then
            Dim nombre As String = sender.Name

            ' If the name matches no case below, these defaults stay: Cubiertas, no file name, a
            ' title with a literal "%", and tipoFamilia unchanged.
            Dim ty As TypeObject = TypeObject.Cubiertas
            Dim NmFich As String = Nothing
            Dim nmtitulo As String = "SOLUCIONES FAVORITAS PARA %"

            ' Fachadas, Tabiques and Medianeras all use Walls, Forjados and Adoquines use Floors,
            ' and only Cubiertas uses Roofs.
            Select Case nombre
                Case "BtnFachadas"
                    ty = TypeObject.Fachadas
                    NmFich = "fachadas.csv"
                    nmtitulo = nmtitulo.Replace("%", "FACHADAS")

                    tipoFamilia = Familias.FamilyType.Walls

                Case "BtnTabiques"
                    ty = TypeObject.Tabiqueria
                    NmFich = "tabiqueria.csv"
                    nmtitulo = nmtitulo.Replace("%", "TABIQUES")

                    tipoFamilia = Familias.FamilyType.Walls

                Case "BtnForjados"
                    ty = TypeObject.Forjados

                    NmFich = "forjados.csv"
                    nmtitulo = nmtitulo.Replace("%", "FORJADOS")

                    tipoFamilia = Familias.FamilyType.Floors

                Case "BtnCubiertas"
                    ty = TypeObject.Cubiertas

                    NmFich = "cubiertas.csv"
                    nmtitulo = nmtitulo.Replace("%", "CUBIERTAS")

                    tipoFamilia = Familias.FamilyType.Roofs

                Case "BtnMedianeras"
                    ty = TypeObject.Medianerias
                    NmFich = "medianerias.csv"
                    nmtitulo = nmtitulo.Replace("%", "MEDIANERÍAS")

                    tipoFamilia = Familias.FamilyType.Walls

                Case "BtnAdoquines"
                    ty = TypeObject.Adoquines
                    NmFich = "adoquines.csv"
                    nmtitulo = nmtitulo.Replace("%", "ADOQUINES")

                    tipoFamilia = Familias.FamilyType.Floors

            End Select

            PanelListado.Title = nmtitulo
            ' Lista is replaced here, so later inserts and lookups use the newly chosen category's
            ' rows.
            Lista = myDatas.readExcelFile(ty, NmFich)
            Lista = Familias.RemoveDuplicates(Lista)

            ' One-entry filter keyed "$FAVORITO" with an empty value, applied after the items are
            ' set.
            Dim fil As New Dictionary(Of String, Object)
            fil.Add("$FAVORITO", "")

            With Me.PimListaFamiliasFavoritas
                ' Hidden while it is rebuilt; reloj_tick makes it visible again about 200 ms
                ' later.
                .Visible = False
                .esListaFavoritos = True
                .TipoObjeto = ty
                .Inicialize()
                .SetListaItems(Lista)
                .FiltroItems(fil)
                .ApplyFiltro()
            End With

            ActualizarPanelFamilias(tipoFamilia, ty)
            ActualizarBotonCrear(ty)

            ' Restarting on each change resets the delay, so quick clicks show the list only once.
            reloj.Interval = 200
            reloj.Start()
        End If

    End Sub

    Private Sub reloj_tick() Handles reloj.Tick
        ' Stopping first makes each start give a single tick.
        reloj.Stop()

        Me.PimListaFamiliasFavoritas.Visible = True

    End Sub
#End Region

    ''' <summary>
    ''' Tells the top bar, hides, then closes the form. Any exception from these steps is caught and
    ''' dropped, so closing shows no error.
    ''' </summary>
    Private Sub CloseBuscador()
        Try
            Me.Barrasuperior.CerrarVentana(InterfaceControls.BarraSuperior.BotonMarcado.Ninguno, False, "")

            Me.Visible = False
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Reads the "FAMILIA" property, finds its file in Lista, imports it into the open document,
    ''' then makes it the current type, both under the current tipoFamilia. Any failure is shown as
    ''' an error message.
    ''' </summary>
    Private Sub PimListaFamiliasFavoritas_ItemSeleccionado(item As PIMItemFamilia) Handles PimListaFamiliasFavoritas.InsertItemToProject

        Try
            Dim nmfamilia As String = item.getProperty("FAMILIA")
            If nmfamilia IsNot Nothing Then

                Dim doc As Document = ApplicationRevit.getCurrentDocument()
                Dim fichero As String = Familias.GetFilenameFromFamilyName(nmfamilia, Lista)

                Familias.ImportElementFamily(doc, fichero, Me.tipoFamilia)

                Familias.setCurrentElementType(doc, nmfamilia, Me.tipoFamilia)
            End If
        Catch ex As Exception
            msgError.showError("No se ha podido insertar la familia.", ex.Message)

        End Try

    End Sub

    ''' <summary>
    ''' Needs a favorite selected first. The sustituirAuto path also needs a project family chosen
    ''' in PanelFamilia, and closes the window only when at least one element was replaced. Any
    ''' other button stores its action, imports the file and closes; currentFamily then takes the
    ''' value ImportElementFamily returns.
    ''' </summary>
    Private Sub clickBotonAction(sender As PIMButtonAction, e As EventArgs, _actionToExecute As String)
        Me.currentFamily = PimListaFamiliasFavoritas.current
        If currentFamily Is Nothing Then
            MsgBox("Seleccione una familia de la lista de favoritos", MsgBoxStyle.Information, "IMPORTANTE")
            Exit Sub
        End If

        Me.currentRteFile = Familias.GetFilenameFromFamilyName(currentFamily, Lista)

        If sender.Tipo = PIMButtonAction.typeAction.sustituirAuto Then
            Dim nmFamilyToChange As String = PanelFamilia.Familia
            If nmFamilyToChange Is Nothing Then
                msgError.showError("Debe seleccionar la familia a sustituir.", "Esta opción permite sustituir una familia de su proyecto, por una familia de Priletec. Por favor, elija la familia a sustituir.")
                Exit Sub
            End If

            If nmFamilyToChange IsNot Nothing And currentFamily IsNot Nothing Then
                ' The returned count decides the message below, e.g. 0 gives the "no elements"
                ' notice and 5 gives "[5] elementos".
                Dim replaced As Integer = Familias.ChangeFamilyInModel(ApplicationRevit.getCurrentDocument(), nmFamilyToChange, currentRteFile, tipoFamilia)

                Dim working As New RevitUtilities.Working(Me)
                If replaced = 0 Then
                    working.Show("La solución Priletec no se ha aplicado porque en su proyecto no hay elementos de la familia indicada.", Nothing, True)
                Else
                    working.Show("La solución Priletec elegida ha sido aplicada a [" & replaced & "] elementos de su proyecto.", Nothing, True)
                    Me.Barrasuperior.CerrarVentana(InterfaceControls.BarraSuperior.BotonMarcado.Ninguno, False, "")
                End If

            End If

        Else
            actionToExecute = _actionToExecute
            currentFamily = Familias.ImportElementFamily(ApplicationRevit.getCurrentDocument(), currentRteFile, Me.tipoFamilia)
            Me.Barrasuperior.CerrarVentana(InterfaceControls.BarraSuperior.BotonMarcado.Ninguno, False, "")
        End If

    End Sub

    ''' <summary>
    ''' Answers the button's getFamily event by writing the list's current selection into the ByRef
    ''' argument.
    ''' </summary>
    Private Sub getFamilyBotonAction(sender As PIMButtonAction, ByRef _family As String)
        _family = PimListaFamiliasFavoritas.current
    End Sub

    ''' <summary>
    ''' This tipoFamilia parameter hides the field of the same name; callers pass either the field
    ''' or its Load default.
    ''' </summary>
    Private Sub ActualizarPanelFamilias(tipoFamilia As Familias.FamilyType, tipo As BIMUtilidades.TypeObject)

        ' Family types for the given category are read from the open document, so the panel
        ' reflects the model as it is right now.
        Dim dicFamilyTypes As Dictionary(Of String, datosFamilia) = RevitUtilities.Familias.GetFamilyTypes(RevitUtilities.ApplicationRevit.getCurrentDocument(), tipoFamilia)

        PanelFamilia.tipo = tipo
        PanelFamilia.SetFamilias(dicFamilyTypes)

    End Sub
    Private Sub ActualizarBotonCrear(tipo As BIMUtilidades.TypeObject)

        Dim txt As String = ""
        ' A category not listed leaves the text empty.
        Select Case tipo
            Case BIMUtilidades.TypeObject.Adoquines
                txt = "CREAR NUEVO ADOQUÍN"
            Case BIMUtilidades.TypeObject.Cubiertas
                txt = "CREAR NUEVA CUBIERTA"
            Case BIMUtilidades.TypeObject.Fachadas
                txt = "CREAR NUEVA FACHADA"
            Case BIMUtilidades.TypeObject.Forjados
                txt = "CREAR NUEVO FORJADO"
            Case BIMUtilidades.TypeObject.Medianerias
                txt = "CREAR NUEVA MEDIANERÍA"
            Case BIMUtilidades.TypeObject.Tabiqueria
                txt = "CREAR NUEVO TABIQUE"
        End Select

        CrearNuevo.SetText(txt)
    End Sub

    Private Sub PanelFamilia_FamiliaSeleccionada(sender As Object, nombre As String) Handles PanelFamilia.FamiliaSeleccionada

        Try
            ' Area and length start at zero and are passed with the name to GetAreaAndLongitud,
            ' which returns the unit count shown next to them.
            Dim area, longitud As Double
            area = 0 : longitud = 0
            Dim unidades As Integer = 0


            unidades = RevitUtilities.Familias.GetAreaAndLongitud(nombre, area, longitud, Me.tipoFamilia)

            PanelFamilia.getdatosFamilia()

            PanelFamilia.setInformacion(unidades, area, longitud)

        Catch ex As Exception
            msgError.showError("Error FamiliaSeleccionada", ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Accept does nothing except close the form through CloseBuscador.
    ''' </summary>
    Private Sub BtnAceptar_Click(sender As Object, e As EventArgs) Handles BtnAceptar.Click
        CloseBuscador()
    End Sub
End Class
