' Loads the wall catalogue from a CSV file into Lista and builds cascading filter controls for
' wall characteristics, the HR, SI and HE CTE panels and the user filters, then keeps the family
' list in step with them. Load builds the data and filter objects first and only then attaches
' handlers. The option, CTE and user-filter handlers all call createFilter, which collects a
' column-to-value dictionary from each enabled section, filters Lista with it and passes the
' matching rows to PimListaFamilias. The shared filtrando flag marks a filter pass in progress,
' and both createFilter and gestion_OptionChanged return early while it is set. Selecting or
' filtering families refreshes the preview image.
Imports System.Drawing
Imports System.Linq
Imports System.Reflection
Imports BIMControlesPriletec
Imports BIMControlesPriletec.BIMUtilidades
Imports FormUtilities
Imports ZenvaLin.RevitUtilities
Imports ZenvaLin.RevitUtilities.Config

Partial Public Class Hys_Tabiqueria
    Inherits InterfaceControls.MyForm

    ''' <summary>
    ''' The order matters here: the labels need the combos' parent to exist, myDatas must exist
    ''' before any CSV is read, and Lista must be loaded before InicializarFiltroCaracteristicas
    ''' uses it. Any exception aborts the rest of the setup and is shown as a single error message.
    ''' </summary>
    Private Sub Hys_Tabiqueria_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            labelHoja1 = crearLabelHoja(C_Hoja1)
            labelHoja2 = crearLabelHoja(C_Hoja2)
            labelHoja3 = crearLabelHoja(C_Hoja3)

            Formularios.DimensionarDialogo(Me, New List(Of Control) From {PanelCumpleCTE, PanelCumpleUsuario, PanelBeneficios, PanelFamilia}, 710, 950, tipoVentana)

            myDatas = New Datas

            filtro = New Dictionary(Of String, Object)

            ' Each row of Lista is a dictionary from upper-case column name to text value, and the
            ' rest of the code relies on this through keys such as "Nº HOJAS" and "UNIQUE REF".
            Lista = myDatas.readExcelFile(TypeObject.Tabiqueria, "tabiqueria.csv")

            PimListaFamilias.SetListaItems(Lista)

            ' gestion_OptionChanged ignores events while this is Nothing, so option events raised
            ' earlier in Load do not start a filter pass.
            opcionesMarcadas = New Dictionary(Of String, String)

            InicializarFiltroCaracteristicas()
            InicializarFiltrosSI()
            InicializarFiltroHE()

            ' The HR and SE panels are handled the same way: they fill their options, and both an
            ' option change and a toggle of their parent group trigger a new filter pass.
            ctlsCTE = New List(Of PIMPanelCTE) From {CteHR, CteSE}
            For Each ctl As PIMPanelCTE In ctlsCTE
                ctl.FillOptions()
                AddHandler ctl.OptionChanged, AddressOf OptionCTEChanged
                AddHandler CType(ctl.Parent, PIMGrupo).checkedChange, AddressOf PanelCTE_checkedChange
            Next

            AddHandler cteHR_Tipo.DropDown, AddressOf PIMPanelCTE.AdjustComboBoxWidth

            AjusteControles()

            UpdateCteHrControls()

            ' The nested Try means a failure while building the user filters is reported and Load
            ' still goes on to the first filter pass, the tooltips and the buttons.
            Try
                Dim gestorFiltros As New Filtrados

                gestorFiltros.FillFiltrosUsuario(TypeObject.Tabiqueria, PanelFiltros, myDatas, PimListaFamilias)
                For Each filtrUser As PIMFiltro In PanelFiltros.Controls
                    AddHandler filtrUser.valueChanged, AddressOf PanelPrestacionesChanged
                Next
            Catch ex As Exception
                msgError.showError("Error FillFiltrosUsuario", ex.Message)
            End Try

            filtro.Clear()
            ' This is the first full filter pass, run only after every control has been filled so
            ' each section reads real selections.
            createFilter()

            Tooltip = New PIMTooltip(Leyenda, "Leyenda.html", "DEFINICIONES DE LA LEYENDA", TypeObject.Tabiqueria)
            TooltipTipoPared = New PIMTooltip(InfoButton_TipoPared, "info_tipo_pared.html", "TIPO PARED", TypeObject.Tabiqueria)
            TooltipTipoParedHR = New PIMTooltip(InfoButton_TipoParedHR, "info_tipo_pared.html", "TIPO PARED", TypeObject.Tabiqueria)
            TooltipTipoParedHE = New PIMTooltip(InfoButton_TipoParedHE, "info_tipo_pared_he.html", "TIPO PARED", TypeObject.Tabiqueria)
            TooltipExigenciaHR = New PIMTooltip(InfoButton_ExigenciaHR, "info_exigencia_hr.html", "EXIGENCIA HR", TypeObject.Tabiqueria)
            TooltipCondicionEstructural = New PIMTooltip(InfoButton_CondicionEstructural, "info_condicion_estructural.html", "CONDICIÓN ESTRUCTURAL", TypeObject.Tabiqueria)
            TooltipValorHE = New PIMTooltip(InfoButton_ValorHE, "info_valor_he.html", "VALOR HE", TypeObject.Tabiqueria)
            TooltipPropagacionInterior = New PIMTooltip(InfoButton_PropagacionInterior, "info_propagacion_interior.html", "PROPAGACIÓN EXTERIOR", TypeObject.Tabiqueria)
            TooltipParedSustentante = New PIMTooltip(InfoButton_ParedSustentante, "info_pared_sustentante.html", "PARED SUSTENTANTE", TypeObject.Tabiqueria)
            TooltipUsoSector1 = New PIMTooltip(InfoButton_UsoSector_1, "info_uso_sector.html", "USO DEL SECTOR", TypeObject.Tabiqueria)
            TooltipUsoSector2 = New PIMTooltip(InfoButton_UsoSector_2, "info_uso_sector.html", "USO DEL SECTOR", TypeObject.Tabiqueria)
            TooltipAlturaEvacuacion1 = New PIMTooltip(InfoButton_AlturaEvacuacion_1, "info_altura_evacuacion.html", "ALTURA DE EVACUACIÓN", TypeObject.Tabiqueria)
            TooltipAlturaEvacuacion2 = New PIMTooltip(InfoButton_AlturaEvacuacion_2, "info_altura_evacuacion.html", "ALTURA DE EVACUACIÓN", TypeObject.Tabiqueria)

            Dim botones As New List(Of PIMButtonAction) From {CrearNuevo, SustituirAuto, SustituirManual}
            For Each boton In botones
                AddHandler boton.Click, AddressOf clickBotonAction
                AddHandler boton.getFamily, AddressOf getFamilyBotonAction
            Next

            ' The wall family types come from the document currently open in Revit.
            Dim tiposFamilia = RevitUtilities.Familias.GetFamilyTypes(RevitUtilities.ApplicationRevit.getCurrentDocument(), RevitUtilities.Familias.FamilyType.Walls)
            PanelFamilia.SetFamilias(tiposFamilia)

        Catch ex As Exception
            msgError.showError("Error Cargado dialogo", ex.Message)
        End Try
    End Sub

#Region "Inicializar componentes"

    ''' <summary>
    ''' Crea las instancias del filtro de las características
    ''' </summary>
    Private Sub InicializarFiltroCaracteristicas()
        ' Each characteristic pairs the value combo with its enabling check box, and
        ' AplicarFiltroCaracteristicas later reads the same pairs directly.
        Dim caracteristicas As New List(Of Caracteristica) From {
            New Caracteristica(C_TipoEdificio, H_TipoEdificio, "TIPO DE EDIFICIO"),
            New Caracteristica(C_TipoPared, H_TipoPared, "USO"),
            New Caracteristica(C_Numero_Hojas, H_Numero_Hojas, "Nº HOJAS")
        }

        filtroCaracteristicas = New FiltroCaracteristicas(caracteristicas, Lista)
    End Sub

    ''' <summary>
    '''  Crea las instancias de los filtros de los CTE de Seguridad en caso de incendio
    ''' </summary>
    Private Sub InicializarFiltrosSI()
        CteSI_incendio.parameters = myDatas.readExcelFile(TypeObject.Tabiqueria, "CTE-SI.csv")
        ' Both SI controls share one parameter list, so the CTE-SI file is read only once.
        CteSI_pared.parameters = CteSI_incendio.parameters
        ' The distinct TIPO values are read here, and indexes 1 and 2 are used below, so the CSV
        ' must contain at least three TIPO values or the Load Try reports an error.
        Dim tipoInicial As String() = Familias.GetValues(CteSI_incendio.parameters, "TIPO").ToArray()

        ' A hidden combo stands in for the TIPO column so that this filter can fix the type
        ' without showing a control to the user.
        Dim cbTipo As New ComboBox With {.Visible = False}

        Dim filtrosDelimitacion As New List(Of KeyValuePair(Of ComboBox, String)) From {
            New KeyValuePair(Of ComboBox, String)(cbTipo, "TIPO".ToUpper()),
            New KeyValuePair(Of ComboBox, String)(SI_Uso_Edificio, "USO EDIFICIO".ToUpper()),
            New KeyValuePair(Of ComboBox, String)(SI_Situacion_Recinto, "SITUACIÓN RECINTO".ToUpper()),
            New KeyValuePair(Of ComboBox, String)(SI_Altura_Evacuacion, "ALTURA DE EVACUACIÓN".ToUpper())
        }
        filtroCteSI_delimitacion = New FiltroCte(filtrosDelimitacion, CteSI_incendio.parameters)
        ' The delimitation filter is fixed to the second TIPO value, and the wall filter below is
        ' fixed to the third.
        cbTipo.SelectedItem = tipoInicial(1)

        Dim cbTipoPared As New ComboBox With {.Visible = False}

        Dim filtrosSectorIncendio As New List(Of KeyValuePair(Of ComboBox, String)) From {
            New KeyValuePair(Of ComboBox, String)(cbTipoPared, "TIPO".ToUpper()),
            New KeyValuePair(Of ComboBox, String)(SI_Uso_Edificio2, "USO EDIFICIO".ToUpper()),
            New KeyValuePair(Of ComboBox, String)(SI_Situacion_Recinto2, "SITUACIÓN RECINTO".ToUpper()),
            New KeyValuePair(Of ComboBox, String)(SI_Altura_Evacuacion2, "ALTURA DE EVACUACIÓN".ToUpper())
        }
        filtroCteSI_pared = New FiltroCte(filtrosSectorIncendio, CteSI_pared.parameters)
        cbTipoPared.SelectedItem = tipoInicial(2)

        ' Called once by hand with no sender to set the enabled state of the type combos and run a
        ' filter pass before the event is connected.
        PanelCTE_checkedChange(Nothing, New EventArgs)

        AddHandler PimCteSI.checkedChange, AddressOf PanelCTE_checkedChange
    End Sub

    ''' <summary>
    ''' Crea las instancias de los filtros de los CTE de Ahorro de Energía
    ''' </summary>
    Private Sub InicializarFiltroHE()
        CteHE.parameters = myDatas.readExcelFile(TypeObject.Tabiqueria, "CTE-HE.csv")
        Dim filtrosAhorroEnergia As New List(Of KeyValuePair(Of ComboBox, String)) From {
            New KeyValuePair(Of ComboBox, String)(HE_Tipo, "TIPO".ToUpper()),
            New KeyValuePair(Of ComboBox, String)(HE_Zona_Climatica, "ZONA".ToUpper())
        }
        filtroCteHE = New FiltroCte(filtrosAhorroEnergia, CteHE.parameters)

        AddHandler PimCteHE.checkedChange, AddressOf PanelCTE_checkedChange
        ' Called directly once so the HE controls reflect the freshly loaded CTE-HE data.
        filtroCteHE_FiltroCteCambiado(Nothing, New EventArgs)
    End Sub

#End Region

    ''' <summary>
    ''' Actualiza los controles que forman parte del CTE Nacional
    ''' </summary>
    Private Sub UpdateCteHrControls()
        ' The separator-wall combo is rebuilt from CteHR.parameters, keeping only the rows whose
        ' "VALOR HR" equals exigenciaHR, which UpdateCteHR is called first to refresh.
        UpdateCteHR()

        CB_ParedSeparadora.Items.Clear()
        Dim params = CteHR.parameters
        ' When the wall-use characteristic is active, the HR type copies it, and
        ' PanelCTE_checkedChange then locks the HR combo.
        If Me.H_TipoPared.Checked Then cteHR_Tipo.Text = C_TipoPared.Text


        For Each parametro In params
            If parametro("Valor HR".ToUpper) = exigenciaHR Then
                Dim m = parametro("m (Kg/m2)".ToUpper)
                Dim Ra = parametro("RA (dBA)".ToUpper)
                ' Pairs are deduplicated, so two rows with the same m and RA but different other
                ' columns give one entry.
                If Not CB_ParedSeparadora.ContainsPair(m, Ra) Then CB_ParedSeparadora.AddPair(m, Ra)
            End If
        Next
        ' If no row matches exigenciaHR the combo stays empty, and setting index 0 raises an
        ' exception for the caller to handle.
        CB_ParedSeparadora.SelectedIndex = 0
        ActualizarBandasPerimetrales()
    End Sub

    Private Sub ActualizarBandasPerimetrales()
        ' Both halves of the selected pair must be non-empty. Otherwise the label keeps its
        ' previous text.
        If CB_ParedSeparadora.SelectedFirst <> "" And CB_ParedSeparadora.SelectedSecond <> "" Then
            Dim Parametros As New Dictionary(Of String, String)
            Parametros.Add("m (Kg/m2)".ToUpper, CB_ParedSeparadora.SelectedFirst)
            Parametros.Add("RA (dBA)".ToUpper, CB_ParedSeparadora.SelectedSecond)
            ' Reads the "Text add" column of the HR rows matching both m and RA and shows the
            ' first match, or blank when nothing matches.
            Dim HR = Familias.GetValues(CteHR.parameters, "Text add", Parametros)

            If HR.Count > 0 Then
                LabelHRBandas.Text = HR(0)
            Else
                LabelHRBandas.Text = ""
            End If
        End If
    End Sub

    Private Sub PanelFamilia_FamiliaSeleccionada(sender As Object, nombre As String) Handles PanelFamilia.FamiliaSeleccionada
        Try
            Dim longitud As Double = 0
            Dim area As Double = 0
            ' The length and area start at zero and are shown together with the returned type.
            Dim tipo = Familias.GetAreaAndLongitud(nombre, longitud, area, Familias.FamilyType.Walls)
            PanelFamilia.getdatosFamilia()
            PanelFamilia.setInformacion(tipo, longitud, area)

        Catch ex As Exception
            msgError.showError("Error FamiliaSeleccionada", ex.Message)
        End Try
    End Sub

#Region "Eventos filtros Presaciones"
    ''' <summary>
    ''' Modifica los valores del las demás hojas en función de la hoja seleccionada
    ''' </summary>
    Private Sub C_Numero_Hojas_SelectedIndexChanged(sender As Object, e As EventArgs) Handles C_Numero_Hojas.SelectedIndexChanged
        ' This starts the cascade: the number of leaves limits the main-leaf values, which limit
        ' the secondary ones, which limit the third.
        ActivarCombosHojas()

        Dim caracteristicas As New Dictionary(Of String, String)
        caracteristicas.Add("Nº HOJAS".ToUpper, C_Numero_Hojas.Text)

        Dim HOJA1 = RevitUtilities.Familias.GetValues(Lista, "HOJA PRINCIPAL", caracteristicas)
        C_Hoja1.Items.Clear()
        C_Hoja1.Items.AddRange(HOJA1.ToArray)
        ' Items.Clear resets the index to -1, so setting 0 raises C_Hoja1's SelectedIndexChanged
        ' and continues the cascade. Unlike the later levels there is no count check, so an empty
        ' result raises an exception.
        C_Hoja1.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Actualiza los valores de las demás hojas en función del valor de la hoja principal
    ''' </summary>
    Private Sub C_Hoja1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles C_Hoja1.SelectedIndexChanged
        ' The bold overlay label made by crearLabelHoja mirrors the selection so long names stay
        ' readable.
        labelHoja1.Text = C_Hoja1.Text

        Dim caracteristicas As New Dictionary(Of String, String)
        caracteristicas.Add("Nº HOJAS".ToUpper, C_Numero_Hojas.Text)
        caracteristicas.Add("HOJA PRINCIPAL".ToUpper, C_Hoja1.Text)

        Dim HOJA2 = RevitUtilities.Familias.GetValues(Lista, "HOJA SECUNDARIA", caracteristicas)
        C_Hoja2.Items.Clear()
        C_Hoja2.Items.AddRange(HOJA2.ToArray)
        ' A combination with no secondary leaf leaves C_Hoja2 empty and stops the cascade here.
        If C_Hoja2.Items.Count > 0 Then C_Hoja2.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Actualiza los valores de las demás hojas en función de los valores de la hoja principal y secundaria
    ''' </summary>
    Private Sub C_Hoja2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles C_Hoja2.SelectedIndexChanged
        labelHoja2.Text = C_Hoja2.Text

        Dim caracteristicas As New Dictionary(Of String, String)
        caracteristicas.Add("Nº HOJAS".ToUpper, C_Numero_Hojas.Text)
        caracteristicas.Add("HOJA PRINCIPAL".ToUpper, C_Hoja1.Text)
        caracteristicas.Add("HOJA SECUNDARIA".ToUpper, C_Hoja2.Text)

        Dim HOJA3 = RevitUtilities.Familias.GetValues(Lista, "HOJA TERCERA", caracteristicas)
        C_Hoja3.Items.Clear()
        C_Hoja3.Items.AddRange(HOJA3.ToArray)
        If C_Hoja3.Items.Count > 0 Then C_Hoja3.SelectedIndex = 0
    End Sub

    Private Sub C_Hoja3_SelectedIndexChanged(sender As Object, e As EventArgs) Handles C_Hoja3.SelectedIndexChanged
        labelHoja3.Text = C_Hoja3.Text
    End Sub

    ''' <summary>
    ''' Habilita/Deshabilita la capacidad de selección de las hojas (2 y 3) en función del número de hojas
    ''' </summary>
    Private Sub ActivarCombosHojas()
        Try
            ' The leaf count is the first character of the combo text. For example, text starting
            ' with "2" enables Hoja1 and Hoja2 and disables Hoja3. A non-digit first character
            ' throws, and the empty Catch leaves the Enabled states as they were.
            Dim numHojas As Integer = CInt(C_Numero_Hojas.Text.Substring(0, 1))
            C_Hoja1.Enabled = numHojas > 0
            C_Hoja2.Enabled = numHojas > 1
            C_Hoja3.Enabled = numHojas > 2
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Copia los tipos de pared en el combo del CTE HR y ajusta las hojas
    ''' </summary>
    Private Sub AjusteControles()
        ' The HR type combo copies the wall-use items so that UpdateCteHrControls can match
        ' C_TipoPared.Text against it.
        cteHR_Tipo.Items.Clear()
        For Each tipo As String In C_TipoPared.Items
            cteHR_Tipo.Items.Add(tipo)
        Next
        If cteHR_Tipo.Items.Count > 0 Then cteHR_Tipo.SelectedIndex = 0
        ActivarCombosHojas()
    End Sub

    ''' <summary>
    ''' Crea el label para mostrar el valor de la hoja seleccionada
    ''' </summary>
    Private Function crearLabelHoja(ByVal combo As ComboBox) As Label
        ' The label sits over its combo in the same parent, 2 pixels lower and the same size. It
        ' is one point larger and bold, and cuts long text with an ellipsis.
        Dim etiqueta As New Label With {.Parent = combo.Parent}
        With etiqueta
            .Location = New Point(combo.Location.X, combo.Location.Y + 2)
            .Size = combo.Size
            .AutoSize = False
            .AutoEllipsis = True
            .Font = New Font(etiqueta.Font.FontFamily, etiqueta.Font.Size + 1, FontStyle.Bold)
        End With
        Return etiqueta
    End Function

#End Region

    Private Sub gestion_OptionChanged(sender As Object, e As EventArgs, opciones As Dictionary(Of String, Caracteristica)) Handles gestion.OptionChanged

        ' Events raised while createFilter is setting controls, or before Load creates
        ' opcionesMarcadas, are ignored.
        If filtrando Or opcionesMarcadas Is Nothing Then
            Exit Sub
        End If

        ' sender is typed Object, so Name is resolved at run time. A change of wall use must
        ' rebuild the HR controls before filtering because they depend on C_TipoPared.
        If sender.name = "C_TipoPared" Then
            UpdateCteHrControls()
        ElseIf sender.name = "C_Numero_Hojas" Then
            ActivarCombosHojas()
        End If

        createFilter()
    End Sub

    Private Sub PanelPrestacionesChanged(sender As PIMFiltro, valormin As Single, valorMax As Single) Handles grupoFiltros.FiltroCambiado
        createFilter()
    End Sub

    Private Sub OptionCTEChanged(sender As PIMPanelCTE, nombreValor As String, valor As String)
        createFilter()
    End Sub

    Private Sub PanelCTE_checkedChange(sender As Control, check As Object)
        ' Each type combo can be edited only when its CTE panel is checked and the wall-use
        ' characteristic is not already setting the type.
        cteHR_Tipo.Enabled = Not Me.H_TipoPared.Checked And PimCteHR.Checked
        HE_Tipo.Enabled = Not Me.H_TipoPared.Checked And PimCteHE.Checked
        createFilter()
    End Sub

#Region "Eventos Seleccion de familias"

    Private Sub PimListaFamilias_ItemsFiltrados(items As List(Of PIMItemFamilia)) Handles PimListaFamilias.ItemsFiltrados
        ' A Nothing list counts as zero found walls.
        Dim numTabiques As Integer = If(items Is Nothing, 0, items.Count)
        PanelListado.SubTitle = numTabiques & " tabiques encontrados"
        ButtonLeyendaFamilias.BringToFront()
        setImageElement()
    End Sub

    Private Sub PimListaFamilias_ItemSeleccionado(item As PIMItemFamilia) Handles PimListaFamilias.ItemSeleccionado
        setImageElement()
    End Sub

    Private Sub setImageElement()
        ' With no current item, the placeholder text is brought in front of the picture.
        If PimListaFamilias.currentItem Is Nothing Then
            TextoSin.BringToFront()
            Exit Sub
        End If
        Dim filename As String = PimListaFamilias.currentItem.getProperty("Imagen")
        filename = myDatas.getImage(TypeObject.Tabiqueria, filename, "png")
        If Not filename Is Nothing Then
            ' The previous image is disposed only after the new one is assigned, so the picture
            ' box never shows a disposed image. Image.FromFile keeps its file open until disposal.
            Dim imagenAnterior As System.Drawing.Image = Imagen.Image
            Imagen.Image = System.Drawing.Image.FromFile(filename)
            If imagenAnterior IsNot Nothing Then imagenAnterior.Dispose()
            ' Tag keeps the catalogue's "Imagen" value rather than the resolved file path.
            Imagen.Tag = PimListaFamilias.currentItem.getProperty("Imagen")
            TextoSin.SendToBack()
        Else
            TextoSin.BringToFront()
        End If
    End Sub

#End Region

    Private Sub createFilter(Optional ByVal limpiar As Boolean = True)
        ' The counter goes up on every call, including calls that are skipped because a pass is
        ' already running.
        debugCounter += 1
        ' Changing controls during a pass can raise events that call back into this method, and
        ' this guard makes those nested calls return immediately.
        If filtrando Then
            Exit Sub
        End If
        Me.Cursor = Cursors.WaitCursor
        filtrando = True
        ' limpiar defaults to True, so callers that pass nothing start from an empty filtro.
        If limpiar Then
            filtro.Clear()
        End If
        Try
            UpdateCteValues()
            ' configuration maps each upper-case column to the value it must equal. Only sections
            ' that are checked or visible add entries, and an empty dictionary passes the whole
            ' list to Filtrar.
            Dim configuracion As New Dictionary(Of String, String)

            If PanelCumpleCaracteristicas.Checked Then
                AplicarFiltroCaracteristicas(configuracion)
            End If

            'Aplicamos filtros CTE
            If PanelCumpleCTE.Visible Then
                AplicarFiltrosCte(configuracion)
            End If

            'Filtros de los usuarios
            If PanelCumpleUsuario.Visible Then
                AplicarFiltrosUsuario(configuracion)
            End If

            Dim res As List(Of Dictionary(Of String, String)) = RevitUtilities.Familias.Filtrar(Lista, configuracion)
            ' The filtered rows are matched to list items by their "UNIQUE REF" column.
            PimListaFamilias.AplicarFiltro(res, "Unique ref".ToUpper)

        Catch ex As Exception
            msgError.showError("Error createFilter", ex.Message)
        End Try
        ' The flag and cursor are reset outside the Try, so an exception still leaves later passes
        ' able to run.
        filtrando = False
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Devuele la lista de elementos filtrados por la exigencia HR
    ''' </summary>
    Private Function filtrarHR(listaElementos As List(Of Dictionary(Of String, String))) As List(Of Dictionary(Of String, String))
        ' The result is taken from CteHR.parameters, not from listaElementos, and the input comes
        ' back unchanged only when neither HR method is checked. The local filtro hides the form's
        ' field of the same name.
        Dim elementosFiltrados As List(Of Dictionary(Of String, String))
        Dim filtro As New Dictionary(Of String, String)
        ' The match ignores case, and any type other than "TABIQUE" is treated as "Pared
        ' separadora".
        If cteHR_Tipo.Text.ToUpper = "TABIQUE" Then
            filtro.Add("TIPO".ToUpper, "Tabique")
        Else
            filtro.Add("TIPO".ToUpper, "Pared separadora")
        End If

        ' The general method takes m and RA from the user's text boxes, and the simplified method
        ' takes them from the computed labels.
        If H_HR_General.Checked Then
            filtro.Add("m (Kg/m2)".ToUpper, TextBox_HR_M.Text)
            filtro.Add("RA (dBA)".ToUpper, TextBox_HR_RA.Text)
        ElseIf H_HR_Simplificada.Checked Then
            filtro.Add("m (Kg/m2)".ToUpper, LabelM.Text)
            filtro.Add("RA (dBA)".ToUpper, LabelRa.Text)
        Else
            Return listaElementos
        End If

        elementosFiltrados = RevitUtilities.Familias.Filtrar(CteHR.parameters, filtro)
        Return elementosFiltrados
    End Function

    ''' <summary>
    ''' Dictionary.Add throws on a duplicate key, and this method adds each column at most once. The
    ''' leaf columns are added only for enabled combos, so with two leaves only HOJA PRINCIPAL and
    ''' HOJA SECUNDARIA are added.
    ''' </summary>
    Private Sub AplicarFiltroCaracteristicas(ByRef parametros As Dictionary(Of String, String))
        If Me.H_TipoEdificio.Checked Then
            parametros.Add("TIPO DE EDIFICIO".ToUpper, C_TipoEdificio.Text)
        End If
        If Me.H_TipoPared.Checked Then
            parametros.Add("USO".ToUpper, C_TipoPared.Text)
        End If
        If Me.H_Numero_Hojas.Checked Then
            parametros.Add("Nº HOJAS".ToUpper, C_Numero_Hojas.Text)
        End If
        If Me.H_Composicion.Checked Then
            If C_Hoja1.Enabled Then parametros.Add("HOJA PRINCIPAL".ToUpper, C_Hoja1.Text)
            If C_Hoja2.Enabled Then parametros.Add("HOJA SECUNDARIA".ToUpper, C_Hoja2.Text)
            If C_Hoja3.Enabled Then parametros.Add("HOJA TERCERA".ToUpper, C_Hoja3.Text)
        End If
    End Sub

End Class
