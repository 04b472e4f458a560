' Drives a dialog that loads wall rows from "medianerias.csv" and lets the user narrow them by
' characteristic combos, by the HR, HE, SE and SI panels, and by user range filters, then shows
' the matching rows with an image and Revit wall data. Load wires every panel, filter and button
' event to a few handlers, and most of them end in createFilter. createFilter refreshes the CTE
' values and builds one parameters dictionary from the characteristic, CTE and user sections, in
' that order. It also rewrites the U and "e AT" columns of the shared Lista, then passes Lista and
' the dictionary to RevitUtilities.Familias.Filtrar. The filtrando flag is shared state that keeps
' these handlers from re-entering while a filter pass runs.
Imports System.Globalization
Imports BIMControlesPriletec
Imports BIMControlesPriletec.BIMUtilidades
Imports FormUtilities

Partial Public Class Hys_Medianerias
    Inherits InterfaceControls.MyForm

    ''' <summary>
    ''' Setup order matters: Lista must be read before the characteristic filter and the list
    ''' control use it, and opcionesMarcadas must exist before gestion_OptionChanged will act. The
    ''' final createFilter call fills the list for the first time. Any exception aborts the rest of
    ''' the setup and is shown in a message box.
    ''' </summary>
    Private Sub Hys_Medianerias_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Dim ctls As New List(Of Control)
            ctls.Add(PanelCumpleCTE)
            ctls.Add(PanelCumpleUsuario)
            ctls.Add(PanelBeneficios)
            ctls.Add(PanelFamilia)
            ' The panels in ctls, together with the 710 and 950 values and tipoVentana, are passed
            ' to the form-sizing helper.
            Formularios.DimensionarDialogo(Me, ctls, 710, 950, tipoVentana)

            myDatas = New BIMUtilidades.Datas
            filtro = New Dictionary(Of String, Object)

            ' Each row is a string-keyed dictionary whose keys are upper-case column names, which
            ' is why every lookup in this class applies ToUpper.
            Lista = myDatas.readExcelFile(TypeObject.Medianerias, "medianerias.csv")

            For Each item In Lista
                ' Keeps a copy of the "e AT" and U columns under "#ORIGINAL" keys, because the HE
                ' and U-filter code overwrites those columns in place and restores them from these
                ' copies when neither is active. Add throws if a row already has the key.
                item.Add("e AT".ToUpper + "#ORIGINAL", item("e AT".ToUpper))
                item.Add("PRESTACIONES - U (w/m2K)".ToUpper + "#ORIGINAL", item("PRESTACIONES - U (w/m2K)".ToUpper))
            Next

            PimListaFamilias.SetListaItems(Lista)
            opcionesMarcadas = New Dictionary(Of String, String)

            InicializarFiltroCaracteristicas()
            InicializarPanelCteSI()

            ' Drops a blank entry from the sheet combos and selects the first real entry, so these
            ' filters never start on an empty choice.
            If C_HojaPrincipal.Items.Contains(String.Empty) Then
                C_HojaPrincipal.Items.Remove(String.Empty)
                If C_HojaPrincipal.Items.Count > 0 Then C_HojaPrincipal.SelectedIndex = 0
            End If
            If C_HojaSecundaria.Items.Contains(String.Empty) Then
                C_HojaSecundaria.Items.Remove(String.Empty)
                If C_HojaSecundaria.Items.Count > 0 Then C_HojaSecundaria.SelectedIndex = 0
            End If

            ctlsCTE = New List(Of PIMPanelCTE)
            ctlsCTE.Add(CteHR)
            ctlsCTE.Add(CteHE)
            ctlsCTE.Add(CteSE)

            For Each panel In ctlsCTE
                panel.FillOptions()
                ' Every change inside a CTE panel, and every check on the group that contains it,
                ' triggers a full refilter. Parent must be a PIMGrupo, or the cast throws.
                AddHandler panel.OptionChanged, AddressOf OptionCTEChanged
                AddHandler CType(panel.Parent, PIMGrupo).checkedChange, AddressOf PanelCTE_checkedChange
            Next

            ' Nested so that a failure while building the user filters is reported on its own and
            ' the rest of the dialog still loads.
            Try
                Dim myFiltrados As New Filtrados
                myFiltrados.FillFiltrosUsuario(TypeObject.Medianerias, PanelFiltros, myDatas, PimListaFamilias)
                ' The loop casts every child of PanelFiltros to PIMFiltro. Later code that walks
                ' PanelFiltros relies on the same rule.
                For Each Ctl As PIMFiltro In PanelFiltros.Controls
                    AddHandler Ctl.valueChanged, AddressOf PanelPrestacionesChanged
                Next
            Catch ex As Exception
                msgError.showError("Error FillFiltrosUsuario", ex.Message)
            End Try

            filtro.Clear()
            createFilter()

            Tooltip = New BIMUtilidades.PIMTooltip(Leyenda, "Leyenda.html", "DEFINICIONES DE LA LEYENDA", TypeObject.Medianerias, 100.0F, Nothing, BIMUtilidades.PIMTooltip.claseToolTip.popup, True, Nothing)

            TooltipValorHR = New BIMUtilidades.PIMTooltip(InfoButton_ValorHR, "info_valor_hr.html", "VALOR HR", TypeObject.Medianerias, 100.0F, Nothing, BIMUtilidades.PIMTooltip.claseToolTip.popup, True, Nothing)
            TooltipValorHE = New BIMUtilidades.PIMTooltip(InfoButton_ValorHE, "info_valor_he.html", "VALOR HE", TypeObject.Medianerias, 100.0F, Nothing, BIMUtilidades.PIMTooltip.claseToolTip.popup, True, Nothing)
            TooltipCondicionEstructural = New BIMUtilidades.PIMTooltip(InfoButton_CondicionEstructural, "info_condicion_estructural.html", "CONDICIÓN ESTRUCTURAL", TypeObject.Medianerias, 100.0F, Nothing, BIMUtilidades.PIMTooltip.claseToolTip.popup, True, Nothing)
            TooltipPropagacionExterior = New BIMUtilidades.PIMTooltip(InfoButton_PropagacionExterior, "info_propagacion_exterior.html", "PROPAGACIÓN EXTERIOR", TypeObject.Medianerias, 100.0F, Nothing, BIMUtilidades.PIMTooltip.claseToolTip.popup, True, Nothing)
            TooltipMedianeriaSustentante = New BIMUtilidades.PIMTooltip(InfoButton_MedianeriaSustentante, "info_medianeria_sustentante.html", "MEDIANERÍA SUSTENTANTE", TypeObject.Medianerias, 100.0F, Nothing, BIMUtilidades.PIMTooltip.claseToolTip.popup, True, Nothing)
            TooltipUsoSector = New BIMUtilidades.PIMTooltip(InfoButton_UsoSector, "info_uso_sector.html", "USO DEL SECTOR", TypeObject.Medianerias, 100.0F, Nothing, BIMUtilidades.PIMTooltip.claseToolTip.popup, True, Nothing)
            TooltipAlturaEvacuacion = New BIMUtilidades.PIMTooltip(InfoButton_AlturaEvacuacion, "info_altura_evacuacion.html", "ALTURA DE EVACUACIÓN", TypeObject.Medianerias, 100.0F, Nothing, BIMUtilidades.PIMTooltip.claseToolTip.popup, True, Nothing)

            Dim myBotones As New List(Of PIMButtonAction)
            myBotones.Add(CrearNuevo)
            myBotones.Add(SustituirAuto)
            myBotones.Add(SustituirManual)
            For Each btn In myBotones
                AddHandler btn.Click, AddressOf clickBotonAction
                AddHandler btn.getFamily, AddressOf getFamilyBotonAction
            Next

            ' Fills the family panel with the wall types of the active Revit document, which is
            ' read at load time only.
            Dim allTypesWalls = RevitUtilities.Familias.GetFamilyTypes(RevitUtilities.ApplicationRevit.getCurrentDocument(), RevitUtilities.Familias.FamilyType.Walls)
            PanelFamilia.SetFamilias(allTypesWalls)

        Catch ex As Exception
            msgError.showError("Error Cargado dialogo", ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Each Caracteristica pairs a value combo (C_) with its enable control (H_) and the upper-case
    ''' column name. The same names are used as keys in AplicarFiltroCaracteristicas.
    ''' </summary>
    Private Sub InicializarFiltroCaracteristicas()
        Dim caracteristicas As New List(Of Caracteristica)
        Dim caracteristica As Caracteristica

        'Añadimos el resto de caracteristicas
        caracteristica = New Caracteristica(C_NumeroHojas, H_NumeroHojas, "Nº HOJAS")
        caracteristicas.Add(caracteristica)
        caracteristica = New Caracteristica(C_HojaPrincipal, H_HojaPrincipal, "HOJA PRINCIPAL")
        caracteristicas.Add(caracteristica)
        caracteristica = New Caracteristica(C_HojaSecundaria, H_HojaSecundaria, "HOJA SECUNDARIA")
        caracteristicas.Add(caracteristica)

        ' Receives Lista, so it must run after the CSV has been read.
        filtroCaracteristicas = New FiltroCaracteristicas(caracteristicas, Lista)

    End Sub

    Private Sub InicializarPanelCteSI()

        ' The SI lookup table is a separate CSV. Its rows become CteSI.parameters, and UpdateCteSI
        ' queries it through BuscarValor.
        CteSI.parameters = myDatas.readExcelFile(TypeObject.Medianerias, "CTE-SI.csv")

        ' Maps the SI combos to the column names that FiltroCte matches in that table.
        Dim caracteristicas As New List(Of KeyValuePair(Of System.Windows.Forms.ComboBox, String))
        caracteristicas.Add(New KeyValuePair(Of System.Windows.Forms.ComboBox, String)(SI_Uso_Edificio, "USO EDIFICIO".ToUpper))
        caracteristicas.Add(New KeyValuePair(Of System.Windows.Forms.ComboBox, String)(SI_Situacion_Recinto, "SITUACIÓN RECINTO".ToUpper))
        caracteristicas.Add(New KeyValuePair(Of System.Windows.Forms.ComboBox, String)(SI_Altura_Evacuacion, "ALTURA DE EVACUACIÓN".ToUpper))
        filtroCteSI = New FiltroCte(caracteristicas, CteSI.parameters)

        AddHandler PimCteSI.checkedChange, AddressOf PanelCTE_checkedChange

        ' Runs the change handler once at start-up, with no sender, so the SI state is applied
        ' before any user input.
        filtroCteSI_FiltroCteCambiado(Nothing, New EventArgs)

    End Sub

    Private Sub PanelFamilia_FamiliaSeleccionada(sender As Object, nombre As String) Handles PanelFamilia.FamiliaSeleccionada
        Try

            'Get Data to actualize Panel Datos fisicos
            Dim area As Double = 0
            Dim longitud As Double = 0

            ' area and longitud are filled in by the call. Any error is shown and leaves the panel
            ' as it was.
            Dim nElements = RevitUtilities.Familias.GetAreaAndLongitud(nombre, area, longitud, RevitUtilities.Familias.FamilyType.Walls)

            ' Refreshes the panel's family data before the counts from GetAreaAndLongitud are
            ' shown.
            PanelFamilia.getdatosFamilia()

            PanelFamilia.setInformacion(nElements, area, longitud)

        Catch ex As Exception
            msgError.showError("Error FamiliaSeleccionada", ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The range filters, the CTE option changes and the CTE check toggles all share one path:
    ''' rebuild the whole filter from the current state, not from the sender's arguments.
    ''' </summary>
    Private Sub PanelPrestacionesChanged(sender As PIMFiltro, valormin As Single, valorMax As Single) Handles grupoFiltros.FiltroCambiado
        createFilter()
    End Sub

    Private Sub OptionCTEChanged(sender As PIMPanelCTE, nombreValor As String, valor As String)
        createFilter()
    End Sub

    Private Sub PanelCTE_checkedChange(sender As Control, check As Object)
        createFilter()
    End Sub

    ''' <summary>
    ''' Ignored while a filter pass is running, so that combo changes made during filtering do not
    ''' start a nested pass.
    ''' </summary>
    Private Sub gestion_OptionChanged(sender As Object, e As EventArgs, opciones As Dictionary(Of String, Caracteristica)) Handles gestion.OptionChanged
        If Not filtrando Then
            ' Can be Nothing if this event fires before Load creates the dictionary.
            If opcionesMarcadas Is Nothing Then
                Return
            End If

            ' Rebuilt from scratch each time, so it holds only the current text of each combo and
            ' never keys left over from earlier changes.
            opcionesMarcadas.Clear()
            For Each key In opciones.Keys
                Dim combo = opciones(key).Combo
                opcionesMarcadas.Add(key, combo.Text)
            Next

            createFilter()
        End If
    End Sub

    Private Sub PimListaFamilias_ItemsFiltrados(items As List(Of PIMItemFamilia)) Handles PimListaFamilias.ItemsFiltrados
        ' A Nothing list is shown as zero matches.
        Dim cantidad As Integer = If(items Is Nothing, 0, items.Count)

        PanelListado.SubTitle = cantidad & " medianerias encontradas."
        ButtonLeyendaFamilias.BringToFront()
        setImageElement()
    End Sub

    Private Sub PimListaFamilias_ItemSeleccionado(item As PIMItemFamilia) Handles PimListaFamilias.ItemSeleccionado
        setImageElement()
    End Sub

    ''' <summary>
    ''' Shows the image of the current item. When there is no item, or no image file is found, it
    ''' brings the TextoSin placeholder to the front instead.
    ''' </summary>
    Private Sub setImageElement()
        If PimListaFamilias.currentItem Is Nothing Then
            'No hay ninguna seleccion previa
            TextoSin.BringToFront()
            Return
        End If

        Dim imagename = PimListaFamilias.currentItem.getProperty("Imagen")
        ' The "Imagen" property holds a base name. getImage resolves it to a png path, and a
        ' Nothing result means no image is shown.
        imagename = myDatas.getImage(TypeObject.Medianerias, imagename, "png")

        If imagename IsNot Nothing Then
            Dim anterior = Imagen.Image
            ' Image.FromFile keeps the file locked while the image is alive. Copying it into a new
            ' Bitmap inside Using frees the file at once.
            Using img = System.Drawing.Image.FromFile(imagename)
                Imagen.Image = New System.Drawing.Bitmap(img)
            End Using
            ' The old image is disposed only after the control holds the new one, so the
            ' PictureBox never draws a disposed image.
            If anterior IsNot Nothing Then anterior.Dispose()
            Imagen.Tag = PimListaFamilias.currentItem.getProperty("Imagen")
            TextoSin.SendToBack()
        Else
            TextoSin.BringToFront()
        End If

    End Sub

    ''' <summary>
    ''' Central refilter. The filtrando flag is a re-entrancy guard: the events that UpdateLista and
    ''' AplicarFiltro may raise come back here and return at once. The flag and the cursor are reset
    ''' after the Try block, so an error does not leave filtering locked.
    ''' </summary>
    Private Sub createFilter(Optional limpiar As Boolean = True)

        ' Counts every call, including the ones the guard skips.
        debugCounter += 1

        If filtrando Then
            Return
        End If

        Me.Cursor = Cursors.WaitCursor
        filtrando = True

        If limpiar Then
            filtro.Clear()
        End If

        Try
            ' Must run first, because the Aplicar methods and ActualizarEspesores read valorHE,
            ' valorHR, exigenciaHR, valorSI_EI and valorSI_R.
            UpdateCteValues()

            Dim parametros As New Dictionary(Of String, String)

            'Filtros Características
            If PanelCumpleCaracteristicas.Checked Then
                ' The sections add keys to one dictionary. Add throws on a duplicate key, so
                ' AplicarFiltrosUsuario checks for keys already added by the CTE section and
                ' merges its values into them.
                AplicarFiltroCaracteristicas(parametros)
            End If

            'Filtros CTE
            If PanelCumpleCTE.Visible Then
                AplicarFiltrosCte(parametros)
            End If

            'Filtros usuario
            If PanelCumpleUsuario.Visible Then
                AplicarFiltrosUsuario(parametros)
            End If

            ' Runs after the parameters are built, so its recalculated U and "e AT" values replace
            ' the ones AplicarFiltrosCte wrote into Lista.
            ActualizarEspesores()

            Dim myFilteredList = RevitUtilities.Familias.Filtrar(Lista, parametros)
            ' The filtered rows are passed to the list control together with "UNIQUE REF" as the
            ' key column.
            PimListaFamilias.AplicarFiltro(myFilteredList, "Unique Ref".ToUpper)

        Catch ex As Exception
            msgError.showError("Error createFilter", ex.Message)
        End Try

        filtrando = False
        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Adds a condition only for characteristics whose H_ control is checked, and uses the combo
    ''' text as the value.
    ''' </summary>
    Private Sub AplicarFiltroCaracteristicas(ByRef parametros As Dictionary(Of String, String))
        If H_NumeroHojas.Checked Then parametros.Add("Nº HOJAS".ToUpper, C_NumeroHojas.Text)
        If H_HojaPrincipal.Checked Then parametros.Add("HOJA PRINCIPAL".ToUpper, C_HojaPrincipal.Text)
        If H_HojaSecundaria.Checked Then parametros.Add("HOJA SECUNDARIA".ToUpper, C_HojaSecundaria.Text)
    End Sub

    ''' <summary>
    ''' A leading "#" followed by an operator ("#&gt;=", "#&lt;=") tells Filtrar to compare the
    ''' value rather than match it exactly. HR requires both HR columns to be at least their CTE
    ''' values.
    ''' </summary>
    Private Sub AplicarFiltrosCte(ByRef parametros As Dictionary(Of String, String))

        'Filtros HR
        If PimCteHR.Checked Then
            parametros.Add("Valor HR-Ratr max".ToUpper, "#>=" & valorHR)
            parametros.Add("Valor HR-Ra max".ToUpper, "#>=" & exigenciaHR)

        End If

        'Filtros HE
        If PimCteHE.Checked Then
            parametros.Add("PRESTACIONES - U (w/m2K)".ToUpper, "#<=" & valorHE)

            ' Rows whose "UNIQUE REF" is in EXCEPCIONES_CALCULO_ESPESOR keep their own U and "e
            ' AT". Every other row gets U set to valorHE and "e AT" recalculated from its "DATO
            ' ‘U’" value.
            For Each row In Lista
                If Not EXCEPCIONES_CALCULO_ESPESOR.Contains(row("Unique Ref".ToUpper)) Then
                    row("PRESTACIONES - U (w/m2K)".ToUpper) = valorHE
                    Dim valorU As Double = 0
                    Try
                        valorU = Convert.ToDouble(row("DATO ‘U’".ToUpper), CultureInfo.InvariantCulture)
                        Dim espesor = RevitUtilities.Familias.CalcularEspesorAislante(Convert.ToDouble(valorHE, CultureInfo.InvariantCulture), valorU)

                        ' The result has a floor of 0.04. Above that, it is rounded to two
                        ' decimals with midpoints away from zero, so 0.125 becomes 0.13 rather
                        ' than 0.12, and 0.02 becomes 0.04.
                        If espesor < 0.04 Then
                            espesor = 0.04
                        End If

                        row("e AT".ToUpper) = (Decimal.Round(Convert.ToDecimal(espesor), 2, MidpointRounding.AwayFromZero)).ToString
                    Catch ex As Exception
                        ' A "DATO ‘U’" value that cannot be parsed, or a failed calculation, shows
                        ' as "-" rather than stopping the pass.
                        row("e AT".ToUpper) = "-"
                    End Try
                End If
            Next

            PimListaFamilias.UpdateLista(Lista)
        Else
            ' With HE off, both columns go back to the "#ORIGINAL" copies made in Load.
            For Each row In Lista
                row("e AT".ToUpper) = row("e AT".ToUpper() + "#ORIGINAL")
                row("PRESTACIONES - U (w/m2K)".ToUpper) = row("PRESTACIONES - U (w/m2K)".ToUpper + "#ORIGINAL")
            Next
            PimListaFamilias.UpdateLista(Lista)
        End If

        'Filtros SE
        If PimCteSE.Checked Then
            ' Only the "SUSTENTANTE" choice adds a condition, and the comparison ignores case. Any
            ' other choice leaves SE unfiltered.
            If SE_Condicion_Estructural.Text.ToUpper = "SUSTENTANTE" Then
                parametros.Add("CTE SE".ToUpper, SE_Condicion_Estructural.Text)
            End If
        End If

        'Filtros SI
        If PimCteSI.Checked Then
            If H_Propagacion_Exterior.Checked Then parametros.Add("PROPIEDADES PROTECCIÓN FRENTE AL FUEGO EI".ToUpper, "#>=" & valorSI_EI)
            If H_MedianeriaSustentante.Checked Then parametros.Add("PROPIEDADES PROTECCIÓN FRENTE AL FUEGO R".ToUpper, "#>=" & valorSI_R)
        End If

    End Sub

    ''' <summary>
    ''' An active range filter adds "#&lt;&gt;min#max". When the CTE section already set the same
    ''' column, the range is merged so that the stricter bound wins.
    ''' </summary>
    Private Sub AplicarFiltrosUsuario(ByRef parametros As Dictionary(Of String, String))
        For Each Ctl As PIMFiltro In PanelFiltros.Controls
            If Ctl.activo Then
                If Not parametros.ContainsKey(Ctl.Id.ToUpper) Then
                    'No tenemos el mismo parametro que una prestacion, lo añadimos
                    parametros.Add(Ctl.Id.ToUpper, "#<>" & Ctl.ValueMin & "#" & Ctl.ValueMax)
                Else
                    'El usuario ha filtrado por una prestacion de la que CTE ya nos ha dado un valor
                    If Ctl.Id.ToUpper = "PRESTACIONES - U (w/m2K)".ToUpper Then
                        ' U is an upper limit, so the smaller maximum is kept. For example, with
                        ' valorHE "0.57" and a user range of 0.2–0.8, the condition becomes
                        ' "#<>0.2#0.57".
                        Dim valor = Convert.ToSingle(valorHE, CultureInfo.InvariantCulture)

                        If Ctl.ValueMax < valor Then valor = Ctl.ValueMax

                        parametros("PRESTACIONES - U (w/m2K)".ToUpper) = "#<>" & Ctl.ValueMin & "#" & valor
                    ElseIf Ctl.Id.ToUpper = "PROPIEDADES PROTECCIÓN FRENTE AL FUEGO EI".ToUpper Then
                        ' EI, R and the HR columns are lower limits, so the larger minimum is
                        ' kept. With valorSI_EI 60 and a user minimum of 90, the range starts at
                        ' 90. CInt drops any fractional part of the CTE value.
                        Dim valor As Single = CInt(valorSI_EI)
                        If Ctl.ValueMin > valor Then valor = Ctl.ValueMin
                        parametros("PROPIEDADES PROTECCIÓN FRENTE AL FUEGO EI".ToUpper) = "#<>" & valor & "#" & Ctl.ValueMax
                    ElseIf Ctl.Id.ToUpper = "PROPIEDADES PROTECCIÓN FRENTE AL FUEGO R".ToUpper Then
                        Dim valor As Single = CInt(valorSI_R)
                        If Ctl.ValueMin > valor Then valor = Ctl.ValueMin
                        parametros("PROPIEDADES PROTECCIÓN FRENTE AL FUEGO R".ToUpper) = "#<>" & valor & "#" & Ctl.ValueMax
                    ElseIf Ctl.Id.ToUpper = "Valor HR-Ratr max".ToUpper Then
                        Dim valor As Single = CInt(valorHR)
                        If Ctl.ValueMin > valor Then valor = Ctl.ValueMin
                        parametros("Valor HR-Ratr max".ToUpper) = "#<>" & valor & "#" & Ctl.ValueMax
                    ElseIf Ctl.Id.ToUpper = "Valor HR-Ra max".ToUpper Then
                        Dim valor As Single = CInt(exigenciaHR)
                        If Ctl.ValueMin > valor Then valor = Ctl.ValueMin
                        parametros("Valor HR-Ra max".ToUpper) = "#<>" & valor & "#" & Ctl.ValueMax
                    End If

                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Finds the effective U limit. 99999.9 stands for "no limit" and is lowered first by the
    ''' checked user U filter's maximum, then by valorHE when HE is checked. Rows are recalculated
    ''' against that limit. For example, a user maximum of 0.5 with valorHE 0.57 gives 0.5.
    ''' </summary>
    Private Sub ActualizarEspesores()
        Try
            'Tengo que actualizar el valor 'U' de las paredes y su Espesor
            'Buscamos si el usuario ha tocado el filtro de U

            Dim valorU As Single = 99999.9F
            Dim prestacion As PIMFiltro = Nothing

            ' Looks up the user filter whose Id is the U column. If there is none, only HE can set
            ' the limit.
            For Each ctl In PanelFiltros.Controls
                If CType(ctl, PIMFiltro).Id.ToUpper = "PRESTACIONES - U (w/m2K)".ToUpper Then
                    prestacion = CType(ctl, PIMFiltro)
                    Exit For
                End If
            Next

            If prestacion IsNot Nothing Then
                If prestacion.Checked Then
                    valorU = prestacion.ValueMax
                End If
            End If

            'En caso de que tengan filtro por CTE HE
            If PimCteHE.Checked Then
                Dim valor = Convert.ToSingle(valorHE, CultureInfo.InvariantCulture)
                If valor < valorU Then valorU = valor
            End If

            Dim bFiltroUsuario = False

            If prestacion IsNot Nothing Then
                bFiltroUsuario = prestacion.Checked
            End If

            'En caso de que se haya modificado el valorU por cte o por el usuario
            If PimCteHE.Checked Or bFiltroUsuario Then
                For Each row In Lista

                    If Not EXCEPCIONES_CALCULO_ESPESOR.Contains(row("Unique Ref".ToUpper)) Then
                        row("PRESTACIONES - U (w/m2K)".ToUpper) = valorU.ToString

                        'Actualizamos el valor del espesor
                        Dim valorU_row As Double = 0

                        Try
                            ' A value with a comma is parsed with the current culture, and any
                            ' other value with the invariant culture, so both "0,45" and "0.45"
                            ' can be read where the current culture uses a comma.
                            If row("DATO ‘U’".ToUpper).Contains(",") Then
                                valorU_row = Convert.ToDouble(row("DATO ‘U’".ToUpper))
                            Else
                                valorU_row = Convert.ToDouble(row("DATO ‘U’".ToUpper), CultureInfo.InvariantCulture)
                            End If

                            ' The same 0.04 floor, two-decimal rounding and "-" on failure apply
                            ' here as in AplicarFiltrosCte.
                            Dim espesor = RevitUtilities.Familias.CalcularEspesorAislante(Convert.ToDouble(valorU, CultureInfo.InvariantCulture), valorU_row)
                            If espesor < 0.04 Then
                                espesor = 0.04
                            End If

                            row("e AT".ToUpper) = (Decimal.Round(Convert.ToDecimal(espesor), 2, MidpointRounding.AwayFromZero)).ToString
                        Catch ex As Exception
                            row("e AT".ToUpper) = "-"
                        End Try

                    End If

                Next

                PimListaFamilias.UpdateLista(Lista)
            Else
                ' When neither HE nor a user U filter is active, both columns go back to their
                ' "#ORIGINAL" values.
                For Each row In Lista
                    row("e AT".ToUpper) = row("e AT".ToUpper + "#ORIGINAL")
                    row("PRESTACIONES - U (w/m2K)".ToUpper) = row("PRESTACIONES - U (w/m2K)".ToUpper + "#ORIGINAL")
                Next
                PimListaFamilias.UpdateLista(Lista)

            End If

        Catch ex As Exception
            ' Rethrows so that createFilter's handler reports the error.
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' Refreshes the CTE values and their labels. createFilter calls it before building any
    ''' condition.
    ''' </summary>
    Private Sub UpdateCteValues()
        UpdateCteHR()
        UpdateCteHE()
        UpdateCteSI()
    End Sub

    Private Sub UpdateCteHR()
        ' The HR values are not looked up here. Their current values are only written to the
        ' labels.
        ActualizarLabelCte(cteHR_ExigenciaHR, exigenciaHR)
        ActualizarLabelCte(cteHR_ValorHR, valorHR)
    End Sub

    ''' <summary>
    ''' Looks up the HE value for the selected climate zone in CteHE's table and shows it on the
    ''' label.
    ''' </summary>
    Private Sub UpdateCteHE()
        Dim cond As New Dictionary(Of String, String)
        ComboAParametro(HE_Zona_Climatica, cond)
        valorHE = CteHE.BuscarValor("HE".ToUpper, cond)
        ActualizarLabelCte(cteHE_ValorHE, valorHE)
    End Sub

    Private Sub UpdateCteSI()
        Dim cond As New Dictionary(Of String, String)
        ComboAParametro(SI_Uso_Edificio, cond)
        ComboAParametro(SI_Situacion_Recinto, cond)
        ComboAParametro(SI_Altura_Evacuacion, cond)

        ' Only the label is updated from valorSI_EI. valorSI_R is looked up from the three SI
        ' combos.
        ActualizarLabelCte(cteSI_ValorEI, valorSI_EI)

        valorSI_R = CteSI.BuscarValor("EXIGENCIA R".ToUpper, cond)
        ActualizarLabelCte(cteSI_ValorR, valorSI_R)
    End Sub

    ''' <summary>
    ''' Turning the CTE panel on or off clears the user and characteristic sections before
    ''' refiltering, so only CTE conditions apply after the toggle.
    ''' </summary>
    Private Sub PanelCumpleCTE_checkedChange(sender As Control, check As Object) Handles PanelCumpleCTE.checkedChange
        'Aplicamos deseleccion de los filtros personalizados
        PanelCumpleUsuario.Checked = False
        PanelCumpleCaracteristicas.Checked = False

        createFilter()
    End Sub

End Class
