' Builds and wires the facade selection dialog. The constructor resets the shared fields and adds
' the top bar. The Load handler then reads the facade catalogue and the CTE-HR, CTE-HS and CTE-SI
' tables from CSV files, and sets up the characteristic and CTE filters, the user performance
' filters, the help tooltips, the action buttons and the Revit wall family panel. The performance
' filters, the CTE option panels and their group checkboxes all send their change events to
' createFilter(True), which works on the shared filtro dictionary. Load must run before any of
' these handlers, because it creates myDatas, filtro and Lista, which the handlers and
' initialisers use.
Imports System.Drawing.Text
Imports BIMControlesPriletec
Imports BIMControlesPriletec.BIMUtilidades
Imports InterfaceControls
Imports ZenvaLin.RevitUtilities
Imports ZenvaLin.RevitUtilities.Familias
Imports ZenvaLin.FormUtilities

Partial Public Class Hys_Fachadas
    Inherits MyForm


    ''' <summary>
    ''' Every field starts as Nothing, False or 0, so the Load handler builds its state from a known
    ''' empty start; tipoVentana is the one exception and is later passed to DimensionarDialogo.
    ''' </summary>
    Public Sub New()
        tipoVentana = Ventana.Avanzada
        actionToExecute = Nothing
        currentFamily = Nothing
        currentRteFile = Nothing
        Lista = Nothing
        cambiando = False
        ' This key path is handed to BarraSuperior once InitializeComponent has created the
        ' controls.
        hkeyReg = "Planillas\PIM-Priletec\Fachadas"
        ' The catch blocks in this file report errors through this object, which is bound to the
        ' form.
        msgError = New Working(Me)
        ctlsCTE = Nothing
        myDatas = Nothing
        listaOpciones = Nothing
        listaOpcionesCTE = Nothing
        filtroCaracteristicas = Nothing
        filtroCteHS = Nothing
        filtroCteHR = Nothing
        filtroCteSI = Nothing
        filtro = Nothing
        filtrando = False
        opcionesMarcadas = Nothing
        debugCounter = 0
        Tooltip = Nothing
        TooltipIndiceRuido = Nothing
        TooltipZonaRuido = Nothing
        TooltipValorHR = Nothing
        TooltipEntornoEdificio = Nothing
        TooltipValorHE = Nothing
        TooltipPropagacionExterior = Nothing
        TooltipFachadaSustentante = Nothing
        TooltipUsoSector = Nothing
        TooltipAlturaEvacuacion = Nothing
        grupoFiltros = Nothing
        exigenciaHR = Nothing
        valorHR = Nothing
        valorHS = Nothing
        valorHE = Nothing
        valorSI_EI = Nothing
        valorSI_R = Nothing

        ' Llamada necesaria para el diseñador.
        Me.InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        Me.Barrasuperior = New BarraSuperior(Me, hkeyReg, BarraSuperior.tipoForm.Normal, Nothing, True, True, Nothing)
    End Sub


    ''' <summary>
    ''' Order matters here: Lista must be read before InicializarFiltroCaracteristicas and
    ''' PimListaFamilias use it, and filtro must exist before createFilter runs. Any exception
    ''' outside the inner Try stops the rest of the load and is reported by the outer catch.
    ''' </summary>
    Private Sub Hys_Fachadas_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            Formularios.DimensionarDialogo(Me, New List(Of Control) From {Me.PanelCumpleCTE, Me.PanelCumpleUsuario, Me.PanelBeneficios, Me.PanelFamilia}, 710, 950, tipoVentana)

            myDatas = New BIMUtilidades.Datas

            filtro = New Dictionary(Of String, Object)

            '--------------------------------------------------
            'se leen los datos de la tabla excel
            '--------------------------------------------------

            Lista = myDatas.readExcelFile(TypeObject.Fachadas, "fachadas.csv")
            ' Each catalogue row gets a copy of its current values under a second key, e.g.
            ' "ESPESOR AT" is also stored as "ESPESOR AT#ORIGINAL". Dictionary.Add throws if that
            ' key already exists, and the indexer throws if the source column is missing; either
            ' way Load ends in the outer catch.
            For Each dic As Dictionary(Of String, String) In Lista
                dic.Add("Espesor AT".ToUpper & "#ORIGINAL", dic("Espesor AT".ToUpper))
                dic.Add("U (w/m2K) REAL".ToUpper & "#ORIGINAL", dic("U (w/m2K) REAL".ToUpper))
            Next

            ' The list is handed over after the copies are added, so every item also carries the
            ' #ORIGINAL keys.
            PimListaFamilias.SetListaItems(Lista)

            opcionesMarcadas = New Dictionary(Of String, String)

            ' FiltroCaracteristicas is built from Lista, so this call must follow the CSV read.
            InicializarFiltroCaracteristicas()

            ' Each CTE initialiser loads its own CSV, maps its combo boxes to columns and runs
            ' filtroCte_FiltroCteCambiado once.
            InicializarPanelCteHR()
            InicializarPanelCteHS()
            InicializarPanelCteSI()
            ' CteHE and CteSE are wired here in code, while CteHS and CteHR get OptionChanged
            ' through Handles clauses. CType throws if a panel's parent is not a PIMGrupo.
            ctlsCTE = New List(Of PIMPanelCTE) From {Me.CteHE, Me.CteSE}
            For Each ctl As PIMPanelCTE In ctlsCTE
                ctl.FillOptions()
                AddHandler ctl.OptionChanged, AddressOf OptionCTEChanged
                AddHandler CType(ctl.Parent, PIMGrupo).checkedChange, AddressOf PanelCTE_checkedChange
            Next

            '-------------------------------------------
            ' Configuración y montaje de los filtros ---
            '-------------------------------------------

            Try
                Dim filtros As New BIMUtilidades.Filtrados
                filtros.FillFiltrosUsuario(TypeObject.Fachadas, PanelFiltros, myDatas, PimListaFamilias)
                ' The loop variable is typed PIMFiltro, so any other control inside PanelFiltros
                ' raises an invalid cast, which the inner catch reports.
                For Each ctl As PIMFiltro In Me.PanelFiltros.Controls
                    AddHandler ctl.valueChanged, AddressOf PanelPrestacionesChanged
                Next

            Catch ex As Exception
                ' The inner catch lets tooltips, buttons and families still load when the user
                ' filters fail.
                Me.msgError.showError("Error FillFiltrosUsuario", ex.Message)
            End Try

            ' The filter is cleared and built once, so the first view reflects the initial state
            ' of all panels.
            filtro.Clear()
            createFilter(True)


            ' Each tooltip links a control to an HTML help page and a title. The last four pass
            ' their own button as the final argument, while the first four pass Nothing.
            Tooltip = New BIMUtilidades.PIMTooltip(Leyenda, "Leyenda.html", "DEFINICIONES DE LA LEYENDA", TypeObject.Fachadas, 100, Nothing, PIMTooltip.claseToolTip.popup, True, Nothing)
            TooltipIndiceRuido = New BIMUtilidades.PIMTooltip(Me.InfoButton_Indice_Ruido, "info_indice_ruido.html", "ÍNDICE DE RUIDO DÍA", TypeObject.Fachadas, 100, Nothing, PIMTooltip.claseToolTip.popup, True, Nothing)
            TooltipZonaRuido = New BIMUtilidades.PIMTooltip(Me.InfoButton_ZonaRuido, "info_zona_ruido.html", "ZONA DE RUIDO", TypeObject.Fachadas, 100, Nothing, PIMTooltip.claseToolTip.popup, True, Nothing)
            TooltipValorHR = New BIMUtilidades.PIMTooltip(Me.InfoButton_ValorHR, "info_valor_hr.html", "VALOR HR", TypeObject.Fachadas, 100, Nothing, PIMTooltip.claseToolTip.popup, True, Nothing)

            TooltipEntornoEdificio = New BIMUtilidades.PIMTooltip(Me.InfoButton_EntornoEdificio, "info_entorno_edificio.html", "ENTORNO DEL EDIFICIO", TypeObject.Fachadas, 100, Nothing, PIMTooltip.claseToolTip.popup, True, Nothing)
            TooltipValorHE = New BIMUtilidades.PIMTooltip(Me.InfoButton_ValorHE, "info_valor_he.html", "VALOR HE", TypeObject.Fachadas, 100, Nothing, PIMTooltip.claseToolTip.popup, True, Nothing)
            TooltipPropagacionExterior = New BIMUtilidades.PIMTooltip(Me.InfoButton_PropagacionExterior, "info_propagacion_exterior.html", "PROPAGACIÓN EXTERIOR", TypeObject.Fachadas, 100, Nothing, PIMTooltip.claseToolTip.popup, True, Me.InfoButton_PropagacionExterior)
            TooltipFachadaSustentante = New BIMUtilidades.PIMTooltip(Me.InfoButton_FachadaSustentante, "info_fachada_sustentante.html", "FACHADA SUSTENTANTE", TypeObject.Fachadas, 100, Nothing, PIMTooltip.claseToolTip.popup, True, Me.InfoButton_FachadaSustentante)

            TooltipUsoSector = New BIMUtilidades.PIMTooltip(Me.InfoButton_UsoSector, "info_uso_sector.html", "USO DEL SECTOR", TypeObject.Fachadas, 100, Nothing, PIMTooltip.claseToolTip.popup, True, Me.InfoButton_UsoSector)
            TooltipAlturaEvacuacion = New BIMUtilidades.PIMTooltip(Me.InfoButton_AlturaEvacuacion, "info_altura_evacuacion.html", "ALTURA DE EVACUACIÓN", TypeObject.Fachadas, 100, Nothing, PIMTooltip.claseToolTip.popup, True, Me.InfoButton_AlturaEvacuacion)

            Dim listaBotones As List(Of PIMButtonAction) = New List(Of PIMButtonAction) From {
                Me.CrearNuevo,
                Me.SustituirAuto,
                Me.SustituirManual
            }
            ' The three action buttons share the same Click and getFamily handlers.
            For Each btn As PIMButtonAction In listaBotones
                AddHandler btn.Click, AddressOf clickBotonAction
                AddHandler btn.getFamily, AddressOf getFamilyBotonAction
            Next

            ' The wall family types of the active Revit document fill the family panel.
            Dim listaFamilias As Dictionary(Of String, datosFamilia) = ZenvaLin.RevitUtilities.Familias.GetFamilyTypes(ApplicationRevit.getCurrentDocument, FamilyType.Walls)
            Me.PanelFamilia.SetFamilias(listaFamilias)

        Catch ex As Exception
            msgError.showError("Error Cargado dialogo", ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Six characteristics each pair two controls with a catalogue column name. The filter is built
    ''' from Lista, so Lista must already be loaded.
    ''' </summary>
    Private Sub InicializarFiltroCaracteristicas()
        Dim caracteristicasFiltro As New List(Of Caracteristica) From {
            New Caracteristica(C_Acabado, H_Acabado, "Acabado"),
            New Caracteristica(C_NumeroHojas, H_NumeroHojas, "N hojas"),
            New Caracteristica(C_HojaPrincipal, H_HojaPrincipal, "HOJA PRINCIPAL"),
            New Caracteristica(C_HojaSecundaria, H_HojaSecundaria, "FORMATO HOJA SECUNDARIA"),
            New Caracteristica(C_Camara, H_Camara, "Camara de aire"),
            New Caracteristica(C_PosicionCamara, H_PosicionCamara, "POSICIÓN CÁMARA")
            }
        filtroCaracteristicas = New FiltroCaracteristicas(caracteristicasFiltro, Lista)
    End Sub

    ''' <summary>
    ''' Column names are upper-cased to match the keys read from CTE-HS.csv. The SI table also uses
    ''' the "ALTURA DE EVACUACIÓN" column, each from its own file.
    ''' </summary>
    Private Sub InicializarPanelCteHS()
        CteHS.parameters = myDatas.readExcelFile(TypeObject.Fachadas, "CTE-HS.csv")

        Dim comboBoxes As New List(Of KeyValuePair(Of ComboBox, String)) From {
            New KeyValuePair(Of ComboBox, String)(HS_Altura_Evacuacion, "ALTURA DE EVACUACIÓN".ToUpper),
            New KeyValuePair(Of ComboBox, String)(HS_Entorno_Edificio, "CLASE DEL ENTORNO DEL EDIFICIO".ToUpper),
            New KeyValuePair(Of ComboBox, String)(HS_Zona_Pluviometrica, "ZONA PLUVIOMÉTRICA".ToUpper),
            New KeyValuePair(Of ComboBox, String)(HS_Zona_Eolica, "ZONA EOLICA".ToUpper)
        }
        filtroCteHS = New FiltroCte(comboBoxes, CteHS.parameters)
        AddHandler PimCteHS.checkedChange, AddressOf PanelCTE_checkedChange

        ' The handler is called with a Nothing sender, so it must not rely on sender; this
        ' synchronises the initial state after the panel is built.
        filtroCte_FiltroCteCambiado(Nothing, New System.EventArgs)
    End Sub

    ''' <summary>
    ''' Same pattern as the HS panel, here with four combo boxes over CTE-HR.csv; Load runs HR
    ''' first, then HS, then SI.
    ''' </summary>
    Private Sub InicializarPanelCteHR()
        CteHR.parameters = myDatas.readExcelFile(TypeObject.Fachadas, "CTE-HR.csv")
        Dim comboBoxes As New List(Of KeyValuePair(Of ComboBox, String)) From {
            New KeyValuePair(Of ComboBox, String)(HR_Tipo_Edificio, "TIPO EDIFICIO".ToUpper),
            New KeyValuePair(Of ComboBox, String)(HR_Indice_Ruido, "ÍNDICE RUIDO DÍA".ToUpper),
            New KeyValuePair(Of ComboBox, String)(HR_Uso, "USO HABITACIÓN".ToUpper),
            New KeyValuePair(Of ComboBox, String)(HR_Zona_Ruido, "ZONA RUIDO".ToUpper)
        }
        filtroCteHR = New FiltroCte(comboBoxes, CteHR.parameters)
        AddHandler PimCteHR.checkedChange, AddressOf PanelCTE_checkedChange

        filtroCte_FiltroCteCambiado(Nothing, New System.EventArgs)
    End Sub

    ''' <summary>
    ''' Same pattern with three combo boxes over CTE-SI.csv.
    ''' </summary>
    Private Sub InicializarPanelCteSI()
        CteSI.parameters = myDatas.readExcelFile(TypeObject.Fachadas, "CTE-SI.csv")

        Dim comboBoxes As New List(Of KeyValuePair(Of ComboBox, String)) From {
            New KeyValuePair(Of ComboBox, String)(SI_Uso_Edificio, "USO EDIFICIO".ToUpper),
            New KeyValuePair(Of ComboBox, String)(SI_Situacion_Recinto, "SITUACIÓN RECINTO".ToUpper),
            New KeyValuePair(Of ComboBox, String)(SI_Altura_Evacuacion, "ALTURA DE EVACUACIÓN".ToUpper)
        }
        filtroCteSI = New FiltroCte(comboBoxes, CteSI.parameters)
        AddHandler PimCteSI.checkedChange, AddressOf PanelCTE_checkedChange

        filtroCte_FiltroCteCambiado(Nothing, New System.EventArgs)
    End Sub


    ''' <summary>
    ''' area and longitud start at 0 and are what setInformacion shows unless GetAreaAndLongitud
    ''' assigns them. Its return value is passed on as the first argument.
    ''' </summary>
    Private Sub PanelFamilia_FamiliaSeleccionada(sender As Object, nombre As String) Handles PanelFamilia.FamiliaSeleccionada
        Try
            Dim area As Double = 0
            Dim longitud As Double = 0

            Dim nLadrillos As Integer = GetAreaAndLongitud(nombre, area, longitud, FamilyType.Walls)

            PanelFamilia.getdatosFamilia()
            PanelFamilia.setInformacion(nLadrillos, area, longitud)
        Catch ex As Exception
            msgError.showError("Error Familia seleccionada", ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Besides the FiltroCambiado Handles clause, Load attaches this handler to each PIMFiltro's
    ''' valueChanged. The min and max arguments are not used here.
    ''' </summary>
    Private Sub PanelPrestacionesChanged(sender As PIMFiltro, valormin As Single, valorMax As Single) Handles grupoFiltros.FiltroCambiado
        createFilter(True)
    End Sub


    ''' <summary>
    ''' CteHE and CteSE reach this handler through the AddHandler calls in Load. nombreValor and
    ''' valor are not used; createFilter(True) is called each time.
    ''' </summary>
    Private Sub OptionCTEChanged(sender As PIMPanelCTE, nombreValor As String, valor As String) Handles CteHS.OptionChanged, CteHR.OptionChanged
        createFilter(True)
    End Sub

    ''' <summary>
    ''' Shared by the PimCteHS, PimCteHR and PimCteSI groups and by the parent groups of CteHE and
    ''' CteSE. The check argument is ignored.
    ''' </summary>
    Private Sub PanelCTE_checkedChange(sender As Control, check As Object)
        createFilter(True)
    End Sub


End Class
