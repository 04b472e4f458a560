' Builds the roof-selection dialog: it loads roof rows from cubiertas.csv, lets the user narrow
' them with characteristic combos, CTE panels (HR, HE, SI, HS) and user range filters, and shows
' the matches with their image. Every filter control is wired to createFilter, which gathers
' criteria into one dictionary of uppercase column names and runs RevitUtilities.Familias.Filtrar
' over Lista. The HE panel and the user U filter rewrite each row's "U (REAL)" and "Espesor AT" in
' place. Original copies of those two columns, saved at load, let the values be restored when
' neither is active.
Imports InterfaceControls
Imports BIMControlesPriletec
Imports BIMControlesPriletec.BIMUtilidades

Partial Public Class Hys_Cubiertas
    Inherits MyForm

    ''' <summary>
    ''' Passed to DimensionarDialogo at load to choose the dialog layout; defaults to the advanced
    ''' window.
    ''' </summary>
    Property tipoVentana As FormUtilities.Ventana = FormUtilities.Ventana.Avanzada


    ' -- VARIABLES DE DESARROLLO
    Dim debugCounter As Integer = 0

    ' -- OTRAS
    Dim hkeyReg As String = "Planillas\PIM-Priletec\Cubiertas"
    ''' <summary>
    ''' Every Catch in this file reports through this object, so a failing step shows a message
    ''' instead of closing the dialog.
    ''' </summary>
    Dim msgError As New RevitUtilities.Working(Me)
    ''' <summary>
    ''' Set while createFilter runs, so filter events raised during a refilter do not start a nested
    ''' one.
    ''' </summary>
    Dim filtrando As Boolean = False
    Private WithEvents TooltipValorHS As BIMUtilidades.PIMTooltip = Nothing
    Private WithEvents grupoFiltros As Filtrados = Nothing

    ''' <summary>
    ''' Minimum EI demanded when the SI panel is checked, and also the floor when a user SI - EI
    ''' range is merged with it.
    ''' </summary>
    Dim valorSI As String = "60"

    Public Sub New()
        InitializeComponent()
        Barrasuperior = New InterfaceControls.BarraSuperior(Me, hkeyReg, InterfaceControls.BarraSuperior.tipoForm.Normal, Nothing, True, True, Nothing)
    End Sub

    ''' <summary>
    ''' Load order matters: Lista must exist before the characteristic filter, list control and user
    ''' filters use it, and all handlers are attached before the first createFilter call.
    ''' </summary>
    Private Sub Hys_Cubiertas_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try

            ' -- Dimensiones del formulario
            FormUtilities.Formularios.DimensionarDialogo(Me, New List(Of Control) From {PanelCumpleCTE, PanelCumpleUsuario, PanelBeneficios, PanelFamilia}, 710, 950, tipoVentana)

            ' -- Cargamos informacion
            myDatas = New BIMControlesPriletec.BIMUtilidades.Datas
            filtro = New Dictionary(Of String, Object)

            Lista = myDatas.readExcelFile(TypeObject.Cubiertas, "cubiertas.csv")

            ' -- Duplicamos el propio valor de las columnas de modificacion de informacion para poder tener siempre el original y poder volver atrás en el filtro.
            For Each fila As Dictionary(Of String, String) In Lista
                ' Copies each editable column under a "#ORIGINAL" key so later U and thickness
                ' rewrites can be undone. Add throws if a row already has that key, and the outer
                ' Catch then aborts the rest of the load.
                fila.Add("Espesor AT".ToUpper & "#ORIGINAL", fila.Item("Espesor AT".ToUpper))
                fila.Add("U (REAL)".ToUpper & "#ORIGINAL", fila.Item("U (REAL)".ToUpper))
            Next


            ' The list control gets the same row dictionaries that are later changed in place and
            ' pushed back through UpdateLista.
            PimListaFamilias.SetListaItems(Lista)

            ' -- Cargamos los filtros de caracteristicas
            opcionesMarcadas = New Dictionary(Of String, String)
            ' Must run after Lista is loaded, since the characteristic filter is built from it.
            InicializarFiltroCaracteristicas()
            ' -- Inicializamos cte hs
            InicializarPanelCteHS()
            ' -- Inicializamos cte hr
            InicializarPanelCteHR()

            ' -- Cargamos los filtros por defecto
            ' ----------------------------------
            ctlsCTE = New List(Of BIMControlesPriletec.PIMPanelCTE) From {CteHE, CteSI}

            ' -- Cargamos sus valores
            For Each ctl As BIMControlesPriletec.PIMPanelCTE In ctlsCTE
                ctl.FillOptions()
                AddHandler ctl.OptionChanged, AddressOf OptionCTEChanged
                ' Assumes each CTE panel sits inside a PIMGrupo; the group's check box, not only
                ' the panel's options, triggers a refilter.
                AddHandler CType(ctl.Parent, BIMControlesPriletec.PIMGrupo).checkedChange, AddressOf PanelCTE_checkedChange
            Next

            ' -- Filtros del usuario
            ' ---------------------
            Try
                ' The Filtrados instance serves only this call and is not kept. The loop casts
                ' every child of PanelFiltros to PIMFiltro, so any other control type throws; the
                ' inner Try reports it and loading goes on.
                Call New Filtrados().FillFiltrosUsuario(TypeObject.Cubiertas, PanelFiltros, myDatas, PimListaFamilias)
                For Each filtro As BIMControlesPriletec.PIMFiltro In PanelFiltros.Controls
                    AddHandler filtro.valueChanged, AddressOf PanelPrestacionesChanged
                Next
            Catch ex As Exception
                msgError.showError("Error FillFiltrosUsuario", ex.Message)
            End Try

            ' Starts the first filter pass with an empty dictionary, after every panel and handler
            ' is ready.
            filtro.Clear()
            createFilter()

            ' -- Tooltips
            Tooltip = New BIMUtilidades.PIMTooltip(Leyenda, "Leyenda.html", "DEFINICIONES DE LA LEYENDA", TypeObject.Cubiertas, 100, Nothing, BIMUtilidades.PIMTooltip.claseToolTip.popup, True, C_Tipo)

            ' Each tooltip ties an info button to its HTML file and title for the roofs type.
            TooltipIndiceRuido = New BIMUtilidades.PIMTooltip(InfoButton_Indice_Ruido, "info_indice_ruido.html", "ÍNDICE DE RUIDO DÍA", TypeObject.Cubiertas, 100, Nothing, BIMUtilidades.PIMTooltip.claseToolTip.popup, True, C_Tipo)

            TooltipZonaRuido = New BIMUtilidades.PIMTooltip(InfoButton_ZonaRuido, "info_zona_ruido.html", "ZONA DE RUIDO", TypeObject.Cubiertas, 100, Nothing, BIMUtilidades.PIMTooltip.claseToolTip.popup, True, C_Tipo)

            TooltipValorHR = New BIMUtilidades.PIMTooltip(InfoButton_ValorHR, "info_valor_hr.html", "VALOR HR", TypeObject.Cubiertas, 100, Nothing, BIMUtilidades.PIMTooltip.claseToolTip.popup, True, C_Tipo)

            TooltipValorHE = New BIMUtilidades.PIMTooltip(InfoButton_ValorHE, "info_valor_he.html", "VALOR HE", TypeObject.Cubiertas, 100, Nothing, BIMUtilidades.PIMTooltip.claseToolTip.popup, True, C_Tipo)

            TooltipPropagacionExterior = New BIMUtilidades.PIMTooltip(InfoButton_PropagacionExterior, "info_propagacion_exterior.html", "PROPAGACIÓN EXTERIOR", TypeObject.Cubiertas, 100, Nothing, BIMUtilidades.PIMTooltip.claseToolTip.popup, True, C_Tipo)

            TooltipResistenciaFuego = New BIMUtilidades.PIMTooltip(InfoButton_ResistenciaFuego, "info_resistencia_fuego.html", "RESISTENCIA AL FUEGO", TypeObject.Cubiertas, 100, Nothing, BIMUtilidades.PIMTooltip.claseToolTip.popup, True, C_Tipo)

            TooltipValorHS = New BIMUtilidades.PIMTooltip(InfoButton_ValorHS, "info_valor_hs.html", "VALOR HS", TypeObject.Cubiertas, 100, Nothing, BIMUtilidades.PIMTooltip.claseToolTip.popup, True, C_Tipo)

            Dim ctls As List(Of BIMControlesPriletec.PIMButtonAction) = New List(Of BIMControlesPriletec.PIMButtonAction) From {
                CrearNuevo, SustituirAuto, SustituirManual}

            For Each ctl As BIMControlesPriletec.PIMButtonAction In ctls
                ' All three action buttons share the same two handlers.
                AddHandler ctl.Click, AddressOf clickBotonAction
                AddHandler ctl.getFamily, AddressOf getFamilyBotonAction
            Next

            ' -- Actualizaremos el panel de información de Familia
            '------------------------------------------------------
            Dim lista_RoofTypes As Dictionary(Of String, datosFamilia) =
            RevitUtilities.Familias.GetFamilyTypes(RevitUtilities.ApplicationRevit.getCurrentDocument, RevitUtilities.Familias.FamilyType.Roofs)

            ' Fills the family panel with the roof types found in the current Revit document.
            PanelFamilia.SetFamilias(lista_RoofTypes)

        Catch ex As Exception
            Me.msgError.showError("Error Cargado dialogo", ex.Message)
        End Try


    End Sub

    ''' <summary>
    ''' area and longitud start at 0 and go to GetAreaAndLongitud. Those values, together with its
    ''' integer result, are passed to setInformacion.
    ''' </summary>
    Private Sub PanelFamilia_FamiliaSeleccionada(sender As Object, nombre As String) Handles PanelFamilia.FamiliaSeleccionada
        Try
            Dim area As Double = 0.0
            Dim longitud As Double = 0.0

            Dim famTypes As Integer = RevitUtilities.Familias.GetAreaAndLongitud(nombre, area, longitud, RevitUtilities.Familias.FamilyType.Roofs)

            PanelFamilia.getdatosFamilia()

            ' -- Establecemos los datos en el panelFamilia
            PanelFamilia.setInformacion(famTypes, area, longitud)


        Catch ex As Exception
            msgError.showError("Error FamiliaSeleccionada", ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The prestaciones, CTE option and CTE check handlers all simply rerun createFilter with the
    ''' default clearing.
    ''' </summary>
    Private Sub PanelPrestacionesChanged(ByVal sender As BIMControlesPriletec.PIMFiltro, valormin As Single, valorMax As Single)
        createFilter()
    End Sub

    Private Sub OptionCTEChanged(sender As BIMControlesPriletec.PIMPanelCTE, nombreValor As String, valor As String)
        createFilter()
    End Sub

    Private Sub PanelCTE_checkedChange(sender As Control, check As Object)
        createFilter()
    End Sub

    Private Sub InicializarFiltroCaracteristicas()
        Dim lista_caracteristicas As List(Of FormUtilities.Caracteristica)

        lista_caracteristicas = New List(Of FormUtilities.Caracteristica) From {
            New FormUtilities.Caracteristica(C_Tipo, H_Tipo, "Tipo cubierta"),
            New FormUtilities.Caracteristica(C_Acabado, H_Acabado, "Acabado"),
            New FormUtilities.Caracteristica(C_Soporte, H_Soporte, "Soporte resistente"),
            New FormUtilities.Caracteristica(C_Camara, H_Camara, "Camara aire"),
            New FormUtilities.Caracteristica(C_PosAislante, H_PosAislante, "Sistema")
        }

        filtroCaracteristicas = New FormUtilities.FiltroCaracteristicas(lista_caracteristicas, Lista)
    End Sub

    ''' <summary>
    ''' HS data comes from CTE-HS.csv. Each combo is paired with the uppercase column it reads, so
    ''' FiltroCte can link combo choices to rows of that table.
    ''' </summary>
    Private Sub InicializarPanelCteHS()
        ' -- Cogemos los datos de CteHS del fichero csv
        CteHS.parameters = myDatas.readExcelFile(TypeObject.Cubiertas, "CTE-HS.csv")

        Dim combos_cte As List(Of KeyValuePair(Of ComboBox, String)) = New List(Of KeyValuePair(Of ComboBox, String)) From {
            New KeyValuePair(Of ComboBox, String)(HS_TipoCubierta, "TIPO DE CUBIERTA".ToUpper),
            New KeyValuePair(Of ComboBox, String)(HS_Uso_Cubierta, "USO CUBIERTA".ToUpper),
            New KeyValuePair(Of ComboBox, String)(HS_Usuario, "USUARIO".ToUpper),
            New KeyValuePair(Of ComboBox, String)(HS_Proteccion, "PROTECCIÓN".ToUpper)
        }

        filtroCteHS = New FormUtilities.FiltroCte(combos_cte, CteHS.parameters)

        ' Checking or unchecking the HS group reruns the filter.
        AddHandler PimCteHS.checkedChange, AddressOf PanelCTE_checkedChange
        ' Called once with a Nothing sender right after filtroCteHS is built, so it runs at load
        ' without waiting for a user change. It must follow the assignment above.
        filtroCteHS_FiltroCteCambiado(Nothing, New EventArgs)
    End Sub

    ''' <summary>
    ''' Same setup as the HS panel, using CTE-HR.csv and the building, noise-index, room-use and
    ''' noise-zone combos.
    ''' </summary>
    Private Sub InicializarPanelCteHR()
        ' -- Cogemos los datos de CTEHR del fichero csv
        CteHR.parameters = myDatas.readExcelFile(TypeObject.Cubiertas, "CTE-HR.csv")

        Dim combos_cte As List(Of KeyValuePair(Of ComboBox, String)) = New List(Of KeyValuePair(Of ComboBox, String)) From {
            New KeyValuePair(Of ComboBox, String)(HR_Tipo_Edificio, "TIPO EDIFICIO".ToUpper),
                        New KeyValuePair(Of ComboBox, String)(HR_Indice_Ruido, "ÍNDICE RUIDO DÍA".ToUpper),
                        New KeyValuePair(Of ComboBox, String)(HR_Uso, "USO HABITACIÓN".ToUpper),
                        New KeyValuePair(Of ComboBox, String)(HR_Zona_Ruido, "ZONA RUIDO".ToUpper)
        }

        ' -- Sirve para los filtros y el tooltips
        filtroCteHR = New FormUtilities.FiltroCte(combos_cte, CteHR.parameters)

        AddHandler PimCteHR.checkedChange, AddressOf PanelCTE_checkedChange
        ' Runs once at load after filtroCteHR exists, with a Nothing sender.
        filtroCteHR_FiltroCteCambiado(Nothing, New EventArgs)
    End Sub

    Private Sub PimListaFamilias_ItemsFiltrados(items As List(Of BIMControlesPriletec.PIMItemFamilia)) Handles PimListaFamilias.ItemsFiltrados
        ' A Nothing list counts as zero matches, e.g. "0 cubiertas encontradas.".
        Dim totalItems As Integer = If(items Is Nothing, 0, items.Count)
        PanelListado.SubTitle = totalItems & " cubiertas encontradas."

        ' The legend button is raised after every refilter so the refreshed list does not hide it.
        ButtonLeyendaFamilias.BringToFront()
        setImageElement()
    End Sub

    Private Sub PimListaFamilias_ItemSeleccionado(item As BIMControlesPriletec.PIMItemFamilia) Handles PimListaFamilias.ItemSeleccionado
        setImageElement()

    End Sub

    ''' <summary>
    ''' Shows the current item's image, or the placeholder text when there is no item or getImage
    ''' returns Nothing.
    ''' </summary>
    Private Sub setImageElement()
        If PimListaFamilias.currentItem Is Nothing Then
            TextoSin.BringToFront()
        Else
            Dim imagePath As String = PimListaFamilias.currentItem.getProperty("Imagen")

            imagePath = myDatas.getImage(TypeObject.Cubiertas, imagePath, "png")
            If imagePath IsNot Nothing Then
                Dim imagenAnterior As Image = Imagen.Image
                ' The old image is disposed only after the new one is assigned, so the PictureBox
                ' never holds a disposed image. Tag keeps the raw "Imagen" property, not the
                ' resolved path.
                Imagen.Image = Image.FromFile(imagePath)
                If imagenAnterior IsNot Nothing Then imagenAnterior.Dispose()
                Imagen.Tag = PimListaFamilias.currentItem.getProperty("Imagen")
                TextoSin.SendToBack()
            Else
                TextoSin.BringToFront()
            End If
        End If
    End Sub

    ''' <summary>
    ''' With limpiar True, the default, the shared filtro dictionary is emptied first. filtrando and
    ''' the cursor are reset after the Try, so an error inside still unlocks the next run.
    ''' </summary>
    Private Sub createFilter(Optional limpiar As Boolean = True)
        If filtrando Then Exit Sub 'evitar reentrada
        debugCounter += 1
        Me.Cursor = Cursors.WaitCursor
        filtrando = True

        If limpiar Then filtro.Clear()
        Try
            ' CTE state is refreshed before any parameter is built from it.
            UpdateCteValues()

            Dim parametros As New Dictionary(Of String, String)
            'cogemos filtros caracteristicas
            If PanelCumpleCaracteristicas.Checked Then AplicarFiltroCaracteristicas(parametros)
            'cogemos filtros cte
            If PanelCumpleCTE.Visible Then AplicarFiltrosCte(parametros)
            'cogemos filtros usuario
            If PanelCumpleUsuario.Visible Then AplicarFiltrosUsuario(parametros)
            ' Runs after the Aplicar steps, so its U and thickness rewrite of Lista is the one
            ' Filtrar sees.
            ActualizarEspesores()
            ' Criteria values use prefixes: "#>=60" means at least 60, and "#<>40#55" a range,
            ' against uppercase column keys.
            Dim lista_filtrada As List(Of Dictionary(Of String, String)) = RevitUtilities.Familias.Filtrar(Lista, parametros)
            ' Rows are matched back to list items by their "UNIQUE REF" column.
            PimListaFamilias.AplicarFiltro(lista_filtrada, "Unique Ref".ToUpper())

        Catch ex As Exception
            msgError.showError("Error createFilter", ex.Message)
        End Try

        filtrando = False
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub AplicarFiltroCaracteristicas(ByRef parametros As Dictionary(Of String, String))
        ' Characteristic criteria pass the combo text without a prefix, one entry per checked box.
        If H_Tipo.Checked Then parametros.Add("Tipo cubierta".ToUpper, C_Tipo.Text)
        If H_Acabado.Checked Then parametros.Add("Acabado".ToUpper, C_Acabado.Text)
        If H_Soporte.Checked Then parametros.Add("Soporte resistente".ToUpper, C_Soporte.Text)
        If H_Camara.Checked Then parametros.Add("Camara aire".ToUpper, C_Camara.Text)
        If H_PosAislante.Checked Then parametros.Add("Sistema".ToUpper, C_PosAislante.Text)
    End Sub

    Private Sub AplicarFiltrosCte(ByRef parametros As Dictionary(Of String, String))
        ' -- HR - RA,Tr
        If PimCteHR.Checked Then
            ' Sets a minimum RA,Tr, e.g. valorHR "45" gives "#>=45".
            parametros.Add("HR - RA,Tr (dBA)".ToUpper, "#>=" & valorHR)
        End If

        ' -- HE - U (REAL)
        If PimCteHE.Checked Then

            ' -- Ponemos toda la lista de la familia al nuevo valor U utilizado para filtrar el CTE-HE
            ' -- Asi no se puede seleccionar una altura de aislamiento que se deje en esta cubierta.
            For Each row As Dictionary(Of String, String) In Lista
                ' Every row's U is replaced by the HE value before its insulation thickness is
                ' recalculated from it.
                row("U (REAL)".ToUpper) = valorHE

                Dim Dato_U As Double = 0.0
                Try
                    Dato_U = Convert.ToDouble(row("DATO 'U'".ToUpper), System.Globalization.CultureInfo.InvariantCulture)

                    Dim espesorAislante As Double = RevitUtilities.Familias.CalcularEspesorAislante(Convert.ToDouble(valorHE, System.Globalization.CultureInfo.InvariantCulture), Dato_U)
                    ' Thickness has a floor of 0.04. The result is rounded to two places away from
                    ' zero, so 0.125 becomes 0.13 and 0.03 becomes 0.04.
                    If espesorAislante < 0.04 Then espesorAislante = 0.04
                    row("Espesor AT".ToUpper) = Decimal.Round(Convert.ToDecimal(espesorAislante), 2, MidpointRounding.AwayFromZero).ToString

                Catch ex As Exception
                    ' A "DATO 'U'" that fails to parse marks the thickness "-", and the row keeps
                    ' the U already written above.
                    row("Espesor AT".ToUpper) = "-"
                End Try
            Next

            ' Pushes the changed rows back to the list control.
            PimListaFamilias.UpdateLista(Lista)
        Else
            ' -- Dejaremos la lista de la familia con sus valores originales
            For Each row As Dictionary(Of String, String) In Lista
                ' HE unchecked: both columns go back to the copies saved at load.
                row("Espesor AT".ToUpper) = row("Espesor AT".ToUpper & "#ORIGINAL")
                row("U (REAL)".ToUpper) = row("U (REAL)".ToUpper & "#ORIGINAL")
            Next
            PimListaFamilias.UpdateLista(Lista)
        End If

        ' -- SI - EI
        If PimCteSI.Checked Then
            ' With valorSI "60" this adds "#>=60" under "SI - EI".
            parametros.Add("SI - EI".ToUpper, "#>=" & valorSI)
        End If

        ' -- HS - Valor U´
        If PimCteHS.Checked Then
        End If

    End Sub

    Private Sub AplicarFiltrosUsuario(ByRef parametros As Dictionary(Of String, String))
        For Each filtro As BIMControlesPriletec.PIMFiltro In PanelFiltros.Controls
            ' -- El filtro de U creo que no es necesario en cubiertas ya que todas las cubiertas son mas antiguas y siempre va a llenar todos los huecos posibles.
            ' -- Las columnas del panel de filtros se autorellenan con los valores de la lista. Luego cuando cambiamos la HE cambimos este numero y deja de funcionar.
            If filtro.Id.ToUpper() <> "U (REAL)".ToUpper Then
                If filtro.activo Then
                    If Not parametros.ContainsKey(filtro.Id.ToUpper) Then
                        ' Range criteria take the form "#<>min#max", e.g. 30 and 90 give
                        ' "#<>30#90".
                        parametros.Add(filtro.Id.ToUpper, "#<>" & filtro.ValueMin & "#" & filtro.ValueMax)
                    Else
                        ' -- Si existe algun parametro igual se queda con el mayor
                        If filtro.Id.ToUpper() = "SI - EI".ToUpper Then
                            Dim valMaximo As Single = CInt(valorSI)
                            If filtro.ValueMin > valMaximo Then
                                valMaximo = filtro.ValueMin
                            End If
                            parametros("SI - EI".ToUpper) = "#<>" & valMaximo & "#" & filtro.ValueMax
                        End If
                        If filtro.Id.ToUpper() = "HR - RA,Tr (dBA)".ToUpper Then
                            ' The HR merge takes its floor from valorExigenciaHR, not valorHR.
                            Dim valMaximo As Single = CInt(valorExigenciaHR)
                            If filtro.ValueMin > valMaximo Then
                                valMaximo = filtro.ValueMin
                            End If
                            parametros("HR - RA,Tr (dBA)".ToUpper) = "#<>" & valMaximo & "#" & filtro.ValueMax
                        End If
                    End If
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Returns True as soon as any of the four CTE groups is checked, False when none is.
    ''' </summary>
    Private Function isCteFiltering() As Boolean
        Dim checks As New List(Of BIMControlesPriletec.PIMGrupo) From {
            PimCteHE, PimCteHR, PimCteSI, PimCteHS
            }

        For Each ck As BIMControlesPriletec.PIMGrupo In checks
            If ck.Checked Then Return True
        Next
        Return False
    End Function

    Private Sub ActualizarEspesores()
        Try
            ' -- Calculamos el MINIMO entre la HE y el valor maximo del filtro de U
            ' -- Así conseguimos que el valor minimo sea el que se ha seleccionado en el filtrado del CteHE o el propio filtro de la lista.

            ' -- Filtro de Valor U inicial
            Dim valorU As Single = 99999.9
            Dim filtro_u As BIMControlesPriletec.PIMFiltro
            filtro_u = Nothing
            For Each filtro As BIMControlesPriletec.PIMFiltro In PanelFiltros.Controls
                If filtro.Id.ToUpper = "U (REAL)".ToUpper Then
                    filtro_u = filtro
                    Exit For
                End If
            Next
            If (Not filtro_u Is Nothing) AndAlso filtro_u.Checked Then
                valorU = filtro_u.ValueMax
            End If

            ' The smaller of the two limits wins: a U filter max of 0.5 and an HE value of 0.35
            ' leave valorU at 0.35.
            If PimCteHE.Checked Then
                Dim valorHE_Single As Single = Convert.ToSingle(valorHE, System.Globalization.CultureInfo.InvariantCulture)
                If valorHE_Single < valorU Then
                    valorU = valorHE_Single
                End If
            End If

            Dim lanzarProceso As Boolean = False

            If Not filtro_u Is Nothing Then
                lanzarProceso = filtro_u.Checked
            End If

            ' The rewrite runs when HE is checked or the U filter is checked; otherwise the
            ' original columns are restored.
            If PimCteHE.Checked Or lanzarProceso Then

                ' -- Ponemos toda la lista de la familia al nuevo valor U utilizado para filtrar el CTE-HE
                ' -- Asi no se puede seleccionar una altura de aislamiento que se deje en esta cubierta.
                For Each row As Dictionary(Of String, String) In Lista
                    row("U (REAL)".ToUpper) = valorU.ToString

                    Dim Dato_U As Double = 0.0
                    Try
                        ' Values with a comma are parsed with the current culture, others with the
                        ' invariant culture, e.g. "0.45" reads as 0.45 either way.
                        If row("DATO 'U'".ToUpper).Contains(",") Then
                            Dato_U = Convert.ToDouble(row("DATO 'U'".ToUpper))
                        Else
                            Dato_U = Convert.ToDouble(row("DATO 'U'".ToUpper), System.Globalization.CultureInfo.InvariantCulture)
                        End If

                        Dim espesorAislante As Double = RevitUtilities.Familias.CalcularEspesorAislante(Convert.ToDouble(valorU, System.Globalization.CultureInfo.InvariantCulture), Dato_U)
                        ' Same floor and rounding as in AplicarFiltrosCte: below 0.04 becomes
                        ' 0.04, then two places away from zero.
                        If espesorAislante < 0.04 Then espesorAislante = 0.04
                        row("Espesor AT".ToUpper) = Decimal.Round(Convert.ToDecimal(espesorAislante), 2, MidpointRounding.AwayFromZero).ToString

                    Catch ex As Exception
                        row("Espesor AT".ToUpper) = "-"
                    End Try
                Next

                PimListaFamilias.UpdateLista(Lista)
            Else
                ' -- Dejaremos la lista de la familia con sus valores originales
                For Each row As Dictionary(Of String, String) In Lista
                    row("Espesor AT".ToUpper) = row("Espesor AT".ToUpper & "#ORIGINAL")
                    row("U (REAL)".ToUpper) = row("U (REAL)".ToUpper & "#ORIGINAL")
                Next
                PimListaFamilias.UpdateLista(Lista)
            End If
        Catch ex As Exception
            ' Rethrows unchanged; createFilter's Catch reports it and skips the Filtrar call.
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Refreshes the CTE values in the order HR, HS, HE, SI before each filter pass.
    ''' </summary>
    Private Sub UpdateCteValues()
        UpdateCteHR()
        UpdateCteHS()
        UpdateCteHE()
        UpdateCteSI()
    End Sub

End Class
