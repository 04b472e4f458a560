' Drives a dialog for choosing floor slab types from a catalogue. Load reads forjados.csv into
' Lista, the shared list of row dictionaries. It then builds the characteristic, fire (SI),
' thermal (HE) and acoustic filters, the user filter panel, the tooltips and the action buttons,
' and loads the current Revit document's floor types into PanelFamilia. Every filter control's
' change event ends in createFilter. createFilter rebuilds a dictionary of column-to-condition
' pairs from the checked panels and hands the matching rows to PimListaFamilias. Lista and its
' "#ORIGINAL" backup columns must exist before any createFilter call, because the HE step rewrites
' rows in place and restores them from those backups.
Imports Autodesk.Revit.UI
Imports BIMControlesPriletec
Imports BIMControlesPriletec.BIMUtilidades
Imports FormUtilities
Imports FormUtilities.Formularios
Imports InterfaceControls
Imports ZenvaLin.RevitUtilities

Partial Public Class Hys_Forjados
    Inherits InterfaceControls.MyForm

#Region "Eventos del formulario"
#Region "Load"

    Private Sub Hys_Forjados_Load(Sender As Object, e As EventArgs) Handles MyBase.Load
        Try

            ' Sizes the dialog around the four listed panels using the 710 and 950 size values
            ' before any data is loaded.
            DimensionarDialogo(Me, New List(Of Control) From {PanelCumpleCTE, PanelCumpleUsuario, PanelBeneficios, PanelFamilia}, 710, 950, tipoVentana)

            'Valores de filtro
            myDatas = New Datas
            ' filtro must exist before the SI and HE initialisers run, because they already
            ' trigger createFilter, which clears it.
            filtro = New Dictionary(Of String, Object)
            'cargando la lista de forjados

            Lista = myDatas.readExcelFile(TypeObject.Forjados, "forjados.csv")

            ' Copies each row's insulation thickness and U value into "#ORIGINAL" keys so the HE
            ' branch of AplicarFiltrosCte can restore them when the HE panel is unchecked.
            ' Dictionary.Add throws if a key already exists, and a missing source column throws
            ' too; either exception skips the rest of Load.
            For Each item As Dictionary(Of String, String) In Lista
                item.Add("Espesor AT".ToUpper() & "#ORIGINAL", item("Espesor AT".ToUpper()))
                item.Add("U (REAL)".ToUpper() & "#ORIGINAL", item("U (REAL)".ToUpper()))
            Next

            PimListaFamilias.SetListaItems(Lista)

            ' Until this is set, gestion_OptionChanged returns immediately, so option events
            ' raised while the combos are filled are ignored.
            opcionesMarcadas = New Dictionary(Of String, String)

            InicializarFiltroCaracteristicas()

            InicializarFiltrosSI()

            InicializarFiltroHE()

            ctlsCTE = New List(Of PIMPanelCTE) From {CteHR}
            For Each ctlCTE As PIMPanelCTE In ctlsCTE
                ctlCTE.FillOptions()
                AddHandler ctlCTE.OptionChanged, AddressOf OptionCTEChanged
                AddHandler CType(ctlCTE.Parent, PIMGrupo).checkedChange, AddressOf PanelCTE_checkedChange
            Next

            ' Preselects "Unidireccional" as the slab type when the catalogue offers it.
            CambiandoCaracteristicas()
            ' Has its own Try so that a failure building the user filter panel still lets the
            ' tooltips, buttons and Revit families load.
            Try
                Call New Filtrados().FillFiltrosUsuario(TypeObject.Forjados, PanelFiltros, myDatas, PimListaFamilias)

                For Each ctlFiltro As PIMFiltro In PanelFiltros.Controls
                    AddHandler ctlFiltro.valueChanged, AddressOf PanelPrestacionesChanged
                Next

            Catch ex As Exception
                msgError.showError("Error FillFiltrosUsuario", ex.Message)
            End Try

            ' Clears any conditions left from filtering during initialisation before the first
            ' full filter pass.
            filtro.Clear()

            createFilter()

            Tooltip = New PIMTooltip(Leyenda, "Leyenda.html", "DEFINICIONES DE LA LEYENDA", TypeObject.Forjados, 100.0F, Nothing, PIMTooltip.claseToolTip.popup, True, Nothing)
            TooltipResistenciaFuego = New PIMTooltip(InfoButton_ResistenciaFuego, "info_resistencia_fuego.html", "RESISTENCIA AL FUEGO DE LA ESTRUCTURA", TypeObject.Forjados, 100.0F, Nothing, PIMTooltip.claseToolTip.popup, True, Nothing)
            TooltipValorHR = New PIMTooltip(InfoButton_ValorHR, "info_valor_hr.html", "VALOR HR SEGÚN EL MÉTODO DE VERIFICACIÓN ACÚSTICA", TypeObject.Forjados, 100.0F, Nothing, PIMTooltip.claseToolTip.popup, True, Nothing)
            TooltipPropagacionInterior = New PIMTooltip(InfoButton_PropagacionInterior, "info_propagacion_interior.html", "PROPAGACIÓN INTERIOR", TypeObject.Forjados, 100.0F, Nothing, PIMTooltip.claseToolTip.popup, True, Nothing)
            TooltipTipoForjado = New PIMTooltip(InfoButton_TipoForjado, "info_tipo_forjado.html", "TIPO DE FORJADO", TypeObject.Forjados, 100.0F, Nothing, PIMTooltip.claseToolTip.popup, True, Nothing)
            TooltipTipoForjadoHR = New PIMTooltip(InfoButton_TipoForjadoHR, "info_tipo_forjado.html", "TIPO DE FORJADO", TypeObject.Forjados, 100.0F, Nothing, PIMTooltip.claseToolTip.popup, True, Nothing)
            TooltipTipoForjadoHE = New PIMTooltip(InfoButton_TipoForjadoHE, "info_tipo_forjado.html", "TIPO DE FORJADO", TypeObject.Forjados, 100.0F, Nothing, PIMTooltip.claseToolTip.popup, True, Nothing)
            TooltipExigenciaHR = New PIMTooltip(InfoButton_ExigenciaHR, "info_exigencia_hr.html", "EXIGENCIA HR", TypeObject.Forjados, 100.0F, Nothing, PIMTooltip.claseToolTip.popup, True, Nothing)
            TooltipTipos = New PIMTooltip(InfoButton_Tipos, "info_tipos_forjado.html", "TIPOS DE FORJADO", TypeObject.Forjados, 100.0F, Nothing, PIMTooltip.claseToolTip.popup, True, Nothing)
            TooltipUsoSector1 = New PIMTooltip(InfoButton_UsoSector_1, "info_uso_sector.html", "USO DEL SECTOR", TypeObject.Forjados, 100.0F, Nothing, PIMTooltip.claseToolTip.popup, True, Nothing)
            TooltipUsoSector2 = New PIMTooltip(InfoButton_UsoSector_2, "info_uso_sector.html", "USO DEL SECTOR", TypeObject.Forjados, 100.0F, Nothing, PIMTooltip.claseToolTip.popup, True, Nothing)
            TooltipAlturaEvacuacion1 = New PIMTooltip(InfoButton_AlturaEvacuacion_1, "info_altura_evacuacion.html", "ALTURA DE EVACUACIÓN", TypeObject.Forjados, 100.0F, Nothing, PIMTooltip.claseToolTip.popup, True, Nothing)
            TooltipAlturaEvacuacion2 = New PIMTooltip(InfoButton_AlturaEvacuacion_2, "info_altura_evacuacion.html", "ALTURA DE EVACUACIÓN", TypeObject.Forjados, 100.0F, Nothing, PIMTooltip.claseToolTip.popup, True, Nothing)
            TooltipValorHE = New PIMTooltip(InfoButton_ValorHE, "info_valor_he.html", "VALOR HE", TypeObject.Forjados, 100.0F, Nothing, PIMTooltip.claseToolTip.popup, True, Nothing)


            ' All three action buttons share one click handler and one family-request handler.
            Dim ctlsCrear As New List(Of PIMButtonAction)({CrearNuevo, SustituirAuto, SustituirManual})

            For Each ctlCrear As PIMButtonAction In ctlsCrear
                AddHandler ctlCrear.Click, AddressOf clickBotonAction
                AddHandler ctlCrear.getFamily, AddressOf getFamilyBotonAction
            Next

            'cargamos familias de Revit
            Dim myRevitFamilias As Dictionary(Of String, datosFamilia) =
                RevitUtilities.Familias.GetFamilyTypes(ApplicationRevit.getCurrentDocument(), Familias.FamilyType.Floors)

            PanelFamilia.SetFamilias(myRevitFamilias)

        Catch ex As Exception
            msgError.showError("Error Cargado dialogo", ex.Message)
        End Try
    End Sub

    Private Sub InicializarFiltroCaracteristicas()
        Dim temp As New List(Of Caracteristica) From {
                New Caracteristica(C_Tipo, H_Tipo, "SE - Tipo de forjado"),
                New Caracteristica(C_Canto_Forjado, H_Canto_Forjado, "SE - Canto del forjado (cm)")
            }
        filtroCaracteristicas = New FiltroCaracteristicas(temp, Lista)
    End Sub

    Private Sub InicializarFiltrosSI()
        'Los paneles de CTE iniciales: SI
        CteSI.parameters = myDatas.readExcelFile(TypeObject.Forjados, "CTE-SI.csv")
        ' Takes the FUNCIÓN values from CTE-SI.csv. Indices 0 and 1 are used below, so the file
        ' needs at least two of them or Load fails.
        Dim valoresFuncion = Familias.GetValues(CteSI.parameters, "FUNCIÓN", Nothing).ToArray()

        ' A hidden combo pins the FUNCIÓN column so that the delimitation filter only offers rows
        ' for the first function value.
        Dim cmb1 As New ComboBox
        cmb1.Visible = False
        Dim temp1 As New List(Of KeyValuePair(Of ComboBox, String)) From {
                        New KeyValuePair(Of ComboBox, String)(cmb1, "FUNCIÓN".ToUpper),
                        New KeyValuePair(Of ComboBox, String)(SI_Uso, "USO".ToUpper),
                        New KeyValuePair(Of ComboBox, String)(SI_Situacion, "SITUACIÓN RECINTO".ToUpper),
                        New KeyValuePair(Of ComboBox, String)(SI_Altura_Evacuacion, "ALTURA DE EVACUACIÓN".ToUpper())
                    }
        filtroCteSI_delimitacion = New FiltroCte(temp1, CteSI.parameters)
        cmb1.SelectedItem = valoresFuncion(0)

        ' A second hidden combo pins the resistance filter to the second FUNCIÓN value; both
        ' filters read the same parameter table.
        Dim cmb2 As New ComboBox
        cmb2.Visible = False
        Dim temp2 As New List(Of KeyValuePair(Of ComboBox, String)) From {
                      New KeyValuePair(Of ComboBox, String)(cmb2, "FUNCIÓN".ToUpper),
                        New KeyValuePair(Of ComboBox, String)(SI_Uso2, "USO".ToUpper),
                        New KeyValuePair(Of ComboBox, String)(SI_Situacion2, "SITUACIÓN RECINTO".ToUpper),
                        New KeyValuePair(Of ComboBox, String)(SI_Altura_Evacuacion2, "ALTURA DE EVACUACIÓN".ToUpper())
                    }
        filtroCteSI_resistencia = New FiltroCte(temp2, CteSI.parameters)
        cmb2.SelectedItem = valoresFuncion(1)
        ' Runs a filter pass directly, since no check event has fired yet; the handler is attached
        ' on the next line.
        PanelCTE_checkedChange(Nothing, New System.EventArgs)
        AddHandler PimCteSI.checkedChange, AddressOf PanelCTE_checkedChange
        filtroCte_FiltroCteCambiado(Nothing, New System.EventArgs)
    End Sub

    Private Sub InicializarFiltroHE()
        CteHE.parameters = myDatas.readExcelFile(TypeObject.Forjados, "CTE-HE.csv")

        ' The HE values are narrowed by slab type and climate zone from CTE-HE.csv.
        Dim temp As New List(Of KeyValuePair(Of ComboBox, String)) From {
                        New KeyValuePair(Of ComboBox, String)(HE_Tipo, "TIPO".ToUpper),
                        New KeyValuePair(Of ComboBox, String)(HE_Zona_Climatica, "ZONA".ToUpper)
                    }
        filtroCteHE = New FiltroCte(temp, CteHE.parameters)

        AddHandler PimCteHE.checkedChange, AddressOf PanelCTE_checkedChange


        filtroCte_FiltroCteCambiado(Nothing, New System.EventArgs)
    End Sub

#End Region
#Region "Click Acciones"
    Private Sub PanelFamilia_FamiliaSeleccionada(sender As Object, nombre As String) Handles PanelFamilia.FamiliaSeleccionada
        Try

            ' longitud and area start at 0 and are passed with the family name to
            ' GetAreaAndLongitud. Its returned id and both values are then shown through
            ' setInformacion.
            Dim longitud As Double = 0
            Dim area As Double = 0
            Dim idFili As Integer
            idFili = Familias.GetAreaAndLongitud(nombre, longitud, area, Familias.FamilyType.Floors)

            PanelFamilia.getdatosFamilia()
            PanelFamilia.setInformacion(idFili, longitud, area)

        Catch ex As Exception
            msgError.showError("Error FamiliaSeleccionada", ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' The three handlers below ignore their arguments, because createFilter rereads every
    ''' control's current state.
    ''' </summary>
    Private Sub PanelPrestacionesChanged(sender As PIMFiltro, valormin As Single, valorMax As Single)
        createFilter()
    End Sub
    Private Sub OptionCTEChanged(sender As PIMPanelCTE, nombreValor As String, valor As String)
        createFilter()
    End Sub

    Private Sub PanelCTE_checkedChange(sender As Control, check As Object)
        createFilter()
    End Sub


    Private Sub CambiandoCaracteristicas()
        If C_Tipo.Items.Contains("Unidireccional") Then C_Tipo.SelectedIndex = C_Tipo.Items.IndexOf("Unidireccional")
    End Sub


    Private Sub gestion_OptionChanged(sender As Object, e As EventArgs, opciones As Dictionary(Of String, Caracteristica)) Handles gestion.OptionChanged
        ' createFilter changes combos while it runs, and this guard stops those changes from
        ' starting another pass.
        If filtrando Then Exit Sub
        If opcionesMarcadas Is Nothing Then Exit Sub

        If sender.name = "C_Tipo" Then

        End If
        ' Rebuilds the selected-option map from scratch from the current combo texts. Keys come
        ' from a dictionary, so Add cannot meet a duplicate.
        opcionesMarcadas.Clear()

        For Each param As String In opciones.Keys

            Dim value As Caracteristica = opciones(param)
            Dim cmb As ComboBox = value.Combo

            opcionesMarcadas.Add(param, cmb.Text)


        Next


        createFilter()
    End Sub

#End Region
#Region "Panel Listado"
    Private Sub PimListaFamilias_ItemsFiltrados(items As List(Of PIMItemFamilia)) Handles PimListaFamilias.ItemsFiltrados
        ' A Nothing list counts as zero; for example, 12 items gives "12 forjados encontrados".
        Dim num As Integer = If(items Is Nothing, 0, items.Count)
        PanelListado.SubTitle = num & " forjados encontrados"
        ButtonLeyendaFamilias.BringToFront()
        setImageElement()
    End Sub
#End Region
#Region "Panel Form"

    Private Sub setImageElement()

        ' With no selected item, the placeholder text covers the image box.
        If PimListaFamilias.currentItem Is Nothing Then
            TextoSin.BringToFront()
            Exit Sub
        End If

        Dim nameImagen As String
        nameImagen = PimListaFamilias.currentItem.getProperty("Imagen")
        ' getImage turns the item's image name into a png path, or Nothing when it yields none, in
        ' which case the placeholder is shown.
        nameImagen = myDatas.getImage(TypeObject.Forjados, nameImagen, "png")
        If Not nameImagen Is Nothing Then
            Dim anterior As Image = Imagen.Image
            Imagen.Image = Image.FromFile(nameImagen)
            ' The previous image is disposed only after the new one is assigned, which releases
            ' its file and graphics handle without leaving the box pointing at a disposed image.
            If anterior IsNot Nothing Then anterior.Dispose()
            ' Tag keeps the raw image name from the item, not the resolved file path.
            Imagen.Tag = PimListaFamilias.currentItem.getProperty("Imagen")
            TextoSin.SendToBack()
        Else
            TextoSin.BringToFront()

        End If
    End Sub

#End Region
#Region "Filtrar"


    Private Sub PimListaFamilias_ItemSeleccionado(item As PIMItemFamilia) Handles PimListaFamilias.ItemSeleccionado
        setImageElement()
    End Sub


    Private Sub createFilter(Optional limpiar As Boolean = True)
        ' Runs even on re-entrant calls, so the button is hidden on every change.
        ButtonBuscarHR.Visible = False
        debugCounter += 1
        ' Re-entrancy guard: events raised while filtering call back here and return. filtrando is
        ' reset after the Try, so an exception cannot leave it stuck.
        If filtrando Then Exit Sub
        Cursor = Cursors.WaitCursor
        filtrando = True
        If limpiar Then filtro.Clear()
        ' The conditions map column names in upper case to either a plain value or a value
        ' prefixed with "#>=" or "#<=", and Familias.Filtrar interprets them. It is rebuilt on
        ' every pass.
        Dim parametros As New Dictionary(Of String, String)
        Try
            ' Refreshes the CTE values first, because AplicarFiltrosCte reads valorHE and the SI
            ' values it produces.
            UpdateCteValues()

            If PanelCumpleCaracteristicas.Checked Then AplicarFiltroCaracteristicas(parametros)

            If PanelCumpleCTE.Visible Then AplicarFiltrosCte(parametros)

            If PanelCumpleUsuario.Visible Then AplicarFiltrosUsuario(parametros)

            ' Runs after the CTE step, which may have rewritten the thickness column of every row.
            ActualizarEspesores()

            Dim temp = Familias.Filtrar(Lista, parametros)
            ' The filtered rows go to the list, with "UNIQUE REF" as the row identifier.
            PimListaFamilias.AplicarFiltro(temp, "Unique Ref".ToUpper)

        Catch ex As Exception
            msgError.showError("Error createFilter", ex.Message)
        End Try
        filtrando = False
        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Each key is added at most once per pass, so Add cannot hit a duplicate in a fresh map.
    ''' </summary>
    Private Sub AplicarFiltroCaracteristicas(ByRef parametros As Dictionary(Of String, String))
        If H_Tipo.Checked Then
            parametros.Add("SE - Tipo de forjado".ToUpper, C_Tipo.Text)
        End If
        If H_Canto_Forjado.Checked Then
            parametros.Add("SE - Canto del forjado (cm)".ToUpper, C_Canto_Forjado.Text)
        End If
    End Sub

    Private Sub AplicarFiltrosCte(ByRef parametros As Dictionary(Of String, String))
        ' pilar hr
        If PimCteHR.Checked Then
            ' The general option builds conditions only when "Otras" is also checked.
            If H_HR_OpcionGeneral.Checked Then

                If H_HR_Otras.Checked Then
                    Dim numm As Integer = 0
                    Dim numRa As Integer = 0
                    Dim numLn As Integer = 0

                    'Se comprueba que es valor numerico en el caso de pasar algun texto
                    Try
                        ' Text is converted to Integer implicitly. On failure the box text is
                        ' reset, but this pass uses the variable's initial value of 0.
                        numm = cteHR_m.Text
                    Catch ex As Exception
                        cteHR_m.Text = "0"
                    End Try

                    Try
                        numRa = cteHR_Ra.Text
                    Catch ex As Exception
                        cteHR_Ra.Text = "0"
                    End Try

                    Try
                        numLn = cteHR_L.Text
                    Catch ex As Exception
                        cteHR_L.Text = "99"
                    End Try

                    ' With m=200, Ra=50 and Ln=60 the conditions are "#>=200", "#>=50" and
                    ' "#<=60": mass and RA are minimums, while Ln,w is a maximum.
                    parametros.Add("HR - m (Kg/m2)".ToUpper, "#>=" & numm.ToString)
                    parametros.Add("HR - RA (dBA)".ToUpper, "#>=" & numRa.ToString)
                    parametros.Add("HR - Ln,w".ToUpper, "#<=" & numLn.ToString)
                End If
            ElseIf H_HR_OpcionSimplificada.Checked Then
                ' The simplified option passes the box text unconverted into the condition, and it
                ' sets no Ln,w condition.
                parametros.Add("HR - m (Kg/m2)".ToUpper, "#>=" & cteHR_ForjadoM.Text)
                parametros.Add("HR - RA (dBA)".ToUpper, "#>=" & cteHR_ForjadoRa.Text)
            End If
        End If

        'pilar he
        If PimCteHE.Checked Then
            ' HE adds no filter condition. Instead it rewrites every row: U (REAL) becomes the
            ' required value valorHE, and the insulation thickness is recalculated from it and the
            ' row's own U.
            For Each item As Dictionary(Of String, String) In Lista
                item("U (REAL)".ToUpper) = valorHE
                Dim re As Double = 0
                Try
                    ' Both U values are parsed with the invariant culture, so the CSV must use a
                    ' dot as the decimal separator.
                    re = Convert.ToDouble(item("DATO 'U'".ToUpper()), System.Globalization.CultureInfo.InvariantCulture)
                    Dim ret As Double = Familias.CalcularEspesorAislante(Convert.ToDouble(valorHE, System.Globalization.CultureInfo.InvariantCulture), re)

                    'Si ret es negativo, lo pasa a 0
                    If ret < 0 Then ret = 0

                    ' Rounds half away from zero to two decimals, so 0.045 becomes 0.05. The
                    ' string is written with the current culture.
                    item("Espesor AT".ToUpper) = Decimal.Round(Convert.ToDecimal(ret), 2, MidpointRounding.AwayFromZero).ToString()
                Catch ex As Exception
                    ' A non-numeric U in the row or in valorHE marks the thickness as unknown.
                    item("Espesor AT".ToUpper) = "-"
                End Try

            Next
            ' Pushes the rewritten rows to the list so the displayed columns show the new values.
            PimListaFamilias.UpdateLista(Lista)

        Else
            For Each item As Dictionary(Of String, String) In Lista
                ' Restores the values saved in Load, undoing any earlier HE pass.
                item("Espesor AT".ToUpper) = item("Espesor AT".ToUpper & "#ORIGINAL")
                item("U (REAL)".ToUpper) = item("U (REAL)".ToUpper & "#ORIGINAL")
            Next
            PimListaFamilias.UpdateLista(Lista)
        End If


        'pilar si
        If PimCteSI.Checked Then
            ' With both SI requirements checked, the larger one applies: EI "90" and fixed "60"
            ' give "#>=90". If the values are equal, or EI is not an integer, the fixed value is
            ' used.
            If H_Separacion_Viviendas.Checked And H_Delimitacion_Sectores.Checked Then
                Try
                    If CInt(valorSI_EI) > CInt(valorSI_fijo) Then
                        parametros.Add("SI - EI".ToUpper, "#>=" & valorSI_EI)
                    Else
                        parametros.Add("SI - EI".ToUpper, "#>=" & valorSI_fijo)
                    End If

                Catch ex As Exception
                    parametros.Add("SI - EI".ToUpper, "#>=" & valorSI_fijo)
                End Try
            ElseIf H_Separacion_Viviendas.Checked Then
                parametros.Add("SI - EI".ToUpper, "#>=" & valorSI_fijo)
            ElseIf H_Delimitacion_Sectores.Checked Then
                Try
                    ' The conversion only tests that the EI value is an integer. If it is not, no
                    ' SI condition is added at all.
                    Dim valorEI As Integer = CInt(valorSI_EI)
                    parametros.Add("SI - EI".ToUpper, "#>=" & valorSI_EI)
                Catch ex As Exception

                End Try
            End If
        End If

    End Sub

#End Region
#End Region

End Class
