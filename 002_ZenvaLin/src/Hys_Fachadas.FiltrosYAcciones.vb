' Filters a list of facade families against physical characteristics, Spanish building-code (CTE)
' requirements and user ranges, and then inserts or substitutes the chosen family in the open
' Revit document. Change events from the panels, checkboxes and filter controls all lead to
' createFilter. createFilter refreshes the CTE values from the combos and builds a dictionary that
' maps upper-cased parameter keys to criteria strings. It then rewrites insulation thickness in
' Lista, filters Lista through Familias.Filtrar and hands the result to PimListaFamilias. The
' shared flag filtrando blocks a second pass while one is running. Selection events refresh the
' preview image, action buttons act on the current Revit document, and info buttons open HTML
' pages in a modal browser.
Imports System.Windows.Forms
Imports Autodesk.Revit.DB
Imports System.Globalization
Imports BIMControlesPriletec
Imports ZenvaLin.FormUtilities
Imports ZenvaLin.RevitUtilities

Imports Formularios = ZenvaLin.FormUtilities.Formularios

Partial Public Class Hys_Fachadas
    Inherits InterfaceControls.MyForm


#Region "CAMBIO GESTIÓN"

    ''' <summary>
    ''' Returns early while a filter pass runs or before opcionesMarcadas exists. Otherwise it
    ''' rebuilds opcionesMarcadas from scratch with each option's combo text and refilters.
    ''' </summary>
    Private Sub gestion_OptionChanged(sender As Object, e As EventArgs, opciones As Dictionary(Of String, Caracteristica)) Handles gestion.OptionChanged
        If filtrando Or opcionesMarcadas Is Nothing Then Exit Sub

        ' Clearing first means options no longer offered do not linger. It also keeps Add from
        ' hitting a key kept from the previous call.
        opcionesMarcadas.Clear()
        For Each _id As String In opciones.Keys

            Dim combo As ComboBox = opciones(_id).Combo
            opcionesMarcadas.Add(_id, combo.Text)
        Next

        createFilter()
    End Sub

#End Region

#Region "Inserción Familia"

    Private Sub PimListaFamilias_ItemsFiltrados(items As List(Of PIMItemFamilia)) Handles PimListaFamilias.ItemsFiltrados

        ' A Nothing list counts as zero, so the subtitle always shows a number.
        Dim numero As Integer = If(items Is Nothing, 0, items.Count)
        PanelListado.SubTitle = numero & " fachadas encontradas."
        ButtonLeyendaFamilias.BringToFront()

        ' Set Image to current element
        setImageElement()


    End Sub

    Private Sub PimListaFamilias_ItemSeleccionado(item As PIMItemFamilia) Handles PimListaFamilias.ItemSeleccionado

        setImageElement()


    End Sub

    ''' <summary>
    ''' Resolves the current item's "Imagen" property to a png path through myDatas.getImage. A
    ''' Nothing result, or no current item, brings the TextoSin placeholder to the front instead of
    ''' showing a picture.
    ''' </summary>
    Private Sub setImageElement()

        If PimListaFamilias.currentItem Is Nothing Then

            TextoSin.BringToFront()
            Exit Sub

        End If

        Dim rutaImagen As String = PimListaFamilias.currentItem.getProperty("Imagen")

        rutaImagen = myDatas.getImage(BIMUtilidades.TypeObject.Fachadas, rutaImagen, "png")

        If rutaImagen IsNot Nothing Then

            ' The old image is disposed only after the new one is assigned, so the PictureBox
            ' never holds a disposed image. Image.FromFile keeps its file locked until disposal,
            ' so repeated selections would otherwise pile up open files.
            Dim imagenAnterior As System.Drawing.Image = Me.Imagen.Image
            Me.Imagen.Image = System.Drawing.Image.FromFile(rutaImagen)
            If imagenAnterior IsNot Nothing Then imagenAnterior.Dispose()
            ' Tag holds the raw "Imagen" property, not the resolved path. The Tooltip handler
            ' builds the legend file name from it.
            Me.Imagen.Tag = PimListaFamilias.currentItem.getProperty("Imagen")

            TextoSin.SendToBack()

        Else

            TextoSin.BringToFront()

        End If

    End Sub

#End Region

#Region "filter"


    ''' <summary>
    ''' Runs one complete filter pass. It refreshes the CTE values, collects criteria from the
    ''' active panels, rewrites thickness and U values in Lista, filters Lista and pushes the result
    ''' to the list control. Pass limpiar = False to keep the current contents of filtro.
    ''' </summary>
    Private Sub createFilter(Optional limpiar As Boolean = True)


        ' Incremented before the guard, so it counts requests, including the ones rejected while a
        ' pass is running.
        debugCounter += 1

        If filtrando Then
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor

        ' Set for the whole pass, so handlers fired during it, such as gestion_OptionChanged,
        ' return without starting a nested pass.
        filtrando = True

        If limpiar Then filtro.Clear()

        Try
            ' Must run first, because the CTE and user criteria and ActualizarEspesores read
            ' valorHR, valorHS, valorHE, valorSI_EI and valorSI_R.
            UpdateCteValues()

            Dim parametros As New Dictionary(Of String, String)

            ' Characteristic criteria depend on this panel's Checked state. The CTE and user
            ' criteria below depend on their panels' Visible state.
            If PanelCumpleCaracteristicas.Checked Then
                AplicarFiltroCaracteristicas(parametros)
            End If

            If PanelCumpleCTE.Visible Then
                AplicarFiltrosCte(parametros)
            End If

            ' Runs after the CTE criteria so that, for the EI, R and RA.tr keys, it can merge its
            ' ranges with the CTE minimums already added.
            If PanelCumpleUsuario.Visible Then
                AplicarFiltrosUsuario(parametros)
            End If

            ' Thickness and U columns are rewritten before filtering, so Filtrar and the list see
            ' values for the current HE limit.
            ActualizarEspesores()

            Dim FamiliasFiltradas = Familias.Filtrar(Lista, parametros)

            ' "UNIQUE REF" is the key the list control uses to match filtered rows to its items.
            PimListaFamilias.AplicarFiltro(FamiliasFiltradas, "Unique Ref".ToUpper)

        Catch ex As Exception
            ' Errors are reported, not rethrown, so the flag reset and cursor restore below still
            ' run. Without that, every later call would stop at the filtrando check.
            msgError.showError("Error createFilter", ex.Message)
        End Try


        filtrando = False
        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' True as soon as any of the five CTE groups (HE, HR, SI, HS, SE) is checked.
    ''' </summary>
    Private Function isCteFiltering() As Boolean

        Dim list As New List(Of PimGrupo)
        list.Add(PimCteHE)
        list.Add(PimCteHR)
        list.Add(PimCteSI)
        list.Add(PimCteHS)
        list.Add(PimCteSE)

        For Each pimitem In list
            If pimitem.Checked Then

                Return True

            End If
        Next

        Return False

    End Function

    ''' <summary>
    ''' Each checked H_ checkbox adds its paired combo text as a plain value with no "#" operator
    ''' prefix. Keys are upper-cased to match Lista. The six keys are distinct, and this runs first
    ''' on a new dictionary, so Add cannot meet a duplicate here.
    ''' </summary>
    Private Sub AplicarFiltroCaracteristicas(ByRef parametros As Dictionary(Of String, String))

        If H_Acabado.Checked Then
            parametros.Add("Acabado".ToUpper, C_Acabado.Text)
        End If

        If H_NumeroHojas.Checked Then
            parametros.Add("N hojas".ToUpper, C_NumeroHojas.Text)
        End If

        If H_HojaPrincipal.Checked Then
            parametros.Add("HOJA PRINCIPAL".ToUpper, C_HojaPrincipal.Text)
        End If

        If H_HojaSecundaria.Checked Then
            parametros.Add("FORMATO HOJA SECUNDARIA".ToUpper, C_HojaSecundaria.Text)
        End If

        If H_Camara.Checked Then
            parametros.Add("Camara de aire".ToUpper, C_Camara.Text)
        End If

        If H_PosicionCamara.Checked Then
            parametros.Add("POSICIÓN CÁMARA".ToUpper, C_PosicionCamara.Text)
        End If

    End Sub

    ''' <summary>
    ''' Adds minimum criteria in the form "#&gt;=value". For example, valorHR "45" gives "RA.TR
    ''' (DBA)" → "#&gt;=45". HE is not handled here; its limit is applied through the thickness
    ''' calculation in ActualizarEspesores.
    ''' </summary>
    Private Sub AplicarFiltrosCte(ByRef parametros As Dictionary(Of String, String))


        If PimCteHR.Checked Then

            parametros.Add("RA.tr (dBA)".ToUpper, "#>=" & valorHR)


        End If

        If PimCteHS.Checked Then

            parametros.Add("GI (mín y máx)".ToUpper, "#>=" & valorHS)

        End If

        If PimCteSE.Checked Then

            ' Only the "SUSTENTANTE" condition adds a CTE_SE criterion. Any other selection leaves
            ' structural condition unfiltered.
            If SE_Condicion_Estructural.Text.ToUpper = "SUSTENTANTE" Then
                parametros.Add("CTE_SE".ToUpper, SE_Condicion_Estructural.Text)
            End If

        End If

        ' EI uses the fixed value set in UpdateCteSI. R uses the value looked up from the SI
        ' combos. Each applies only when its own checkbox is checked.
        If PimCteSI.Checked Then

            If H_Propagacion.Checked Then
                parametros.Add("EI".ToUpper, "#>=" & valorSI_EI)
            End If

            If H_FachadaSustentante.Checked Then
                parametros.Add("R".ToUpper, "#>=" & valorSI_R)
            End If

        End If


    End Sub

    ''' <summary>
    ''' Every control in PanelFiltros is cast to PIMFiltro. An active filter adds a range
    ''' "#&lt;&gt;min#max", so min 30 and max 60 give "#&lt;&gt;30#60". The U real filter is skipped
    ''' because ActualizarEspesores handles it.
    ''' </summary>
    Private Sub AplicarFiltrosUsuario(ByRef parametros As Dictionary(Of String, String))

        For Each _filtro As PIMFiltro In PanelFiltros.Controls

            If _filtro.Id.ToUpper() = "U (w/m2K) REAL".ToUpper() Then
                Continue For
            End If

            If _filtro.activo Then

                ' If the key already came from the CTE criteria, EI, R and RA.tr become a range
                ' whose minimum is the larger of the CTE value and the user minimum. For example,
                ' valorSI_R "90" with a user range 60–180 gives "#<>90#180". Any other duplicate
                ' key keeps its earlier criterion.
                If Not parametros.ContainsKey(_filtro.Id.ToUpper) Then
                    parametros.Add(_filtro.Id.ToUpper, "#<>" & _filtro.ValueMin & "#" & _filtro.ValueMax)
                Else

                    If _filtro.Id.ToUpper = "EI".ToUpper Then
                        Dim minimum As Single = 0.0
                        ' For EI, a CTE value that CInt cannot convert falls back to the user
                        ' minimum. For R and RA.tr the conversion is not guarded, so a failure
                        ' ends the pass in createFilter's Catch.
                        Try
                            minimum = CInt(valorSI_EI)
                            If _filtro.ValueMin > minimum Then
                                minimum = _filtro.ValueMin
                            End If
                        Catch ex As Exception
                            minimum = _filtro.ValueMin
                        End Try

                        parametros("EI".ToUpper) = "#<>" & minimum & "#" & _filtro.ValueMax
                    ElseIf _filtro.Id.ToUpper = "R".ToUpper Then
                        Dim minimum As Single = CInt(valorSI_R)
                        If _filtro.ValueMin > minimum Then
                            minimum = _filtro.ValueMin
                        End If
                        parametros("R".ToUpper) = "#<>" & minimum & "#" & _filtro.ValueMax
                    ElseIf _filtro.Id.ToUpper = "RA.tr (dBA)".ToUpper Then
                        Dim minimum As Single = CInt(valorHR)
                        If _filtro.ValueMin > minimum Then
                            minimum = _filtro.ValueMin
                        End If
                        parametros("RA.tr (dBA)".ToUpper) = "#<>" & minimum & "#" & _filtro.ValueMax
                    End If

                End If

            End If

        Next

    End Sub

    ''' <summary>
    ''' The target U is the smaller of the checked user U filter's maximum and the CTE HE limit,
    ''' starting from 99999.9. For example, user 0.5 and HE 0.38 give 0.38. When either source is
    ''' active, every row gets this U and a thickness derived from it. Otherwise both columns are
    ''' restored from their "#ORIGINAL" copies.
    ''' </summary>
    Private Sub ActualizarEspesores()
        Try

            Dim maximo As Single = 99999.9
            Dim filtroHE As PIMFiltro = Nothing
            For Each filtro As PIMFiltro In PanelFiltros.Controls
                If filtro.Id.ToUpper() = "U (w/m2K) REAL".ToUpper() Then
                    filtroHE = filtro
                    Exit For
                End If
            Next

            If Not filtroHE Is Nothing Then

                If filtroHE.Checked Then
                    maximo = filtroHE.ValueMax

                End If

            End If

            If PimCteHE.Checked Then

                ' Parsed with the invariant culture, so valorHE must use a dot as decimal
                ' separator. A failure propagates to createFilter.
                Dim hsMaximo As Single = Convert.ToSingle(valorHE, System.Globalization.CultureInfo.InvariantCulture)

                If hsMaximo < maximo Then
                    maximo = hsMaximo
                End If

            End If

            Dim heFilterChecked As Boolean = False
            If Not filtroHE Is Nothing Then
                heFilterChecked = filtroHE.Checked
            End If

            If PimCteHE.Checked Or heFilterChecked Then


                For Each dict As Dictionary(Of String, String) In Lista

                    ' maximo.ToString formats with the current culture.
                    dict.Item("U (w/m2K) REAL".ToUpper) = maximo.ToString

                    Dim u As Double = 0
                    Try
                        ' A value containing a comma is parsed with the current culture, where a
                        ' comma may be the decimal separator. All other values are parsed with the
                        ' invariant culture.
                        If dict.Item("DATO 'U'".ToUpper).Contains(",") Then
                            u = Convert.ToDouble(dict.Item("DATO 'U'".ToUpper))
                        Else
                            u = Convert.ToDouble(dict.Item("DATO 'U'".ToUpper), System.Globalization.CultureInfo.InvariantCulture)
                        End If

                        Dim espesor As Double = Familias.CalcularEspesorAislante(Convert.ToDouble(maximo, System.Globalization.CultureInfo.InvariantCulture), u)

                        ' The result is never less than 0.04. For example, a computed 0.013 is
                        ' stored as 0.04.
                        If espesor < 0.04 Then
                            espesor = 0.04
                        End If

                        ' Rounds to two decimals with midpoints away from zero, so 0.045 becomes
                        ' 0.05.
                        dict.Item("Espesor AT".ToUpper) = Decimal.Round(Convert.ToDecimal(espesor), 2, MidpointRounding.AwayFromZero).ToString

                    Catch ex As Exception
                        ' A failed row (missing key, unparseable U or calculation error) shows "-"
                        ' and the loop continues. Its U REAL column has already been overwritten.
                        dict.Item("Espesor AT".ToUpper) = "-"
                    End Try


                Next

                PimListaFamilias.UpdateLista(Lista)


            Else

                ' Each row needs the "#ORIGINAL" keys. A missing key throws out to createFilter.
                For Each dict As Dictionary(Of String, String) In Lista
                    dict.Item("Espesor AT".ToUpper) = dict.Item("Espesor AT".ToUpper & "#ORIGINAL")
                    dict.Item("U (w/m2K) REAL".ToUpper) = dict.Item("U (w/m2K) REAL".ToUpper & "#ORIGINAL")
                Next

                PimListaFamilias.UpdateLista(Lista)

            End If

        Catch ex As Exception
            Throw
        End Try

    End Sub


#End Region

#Region "CTE"

    ''' <summary>
    ''' Each update reads only its own combos and writes only its own fields and labels, so the
    ''' order does not matter between them.
    ''' </summary>
    Private Sub UpdateCteValues()
        UpdateCteHR()
        UpdateCteHS()
        UpdateCteHE()
        UpdateCteSI()

    End Sub

    ''' <summary>
    ''' Both values come from the CteHR table for the four chosen combos. exigenciaHR is only
    ''' displayed, while valorHR also feeds the RA.tr criteria.
    ''' </summary>
    Private Sub UpdateCteHR()

        Dim param As New Dictionary(Of String, String)

        BIMUtilidades.ComboAParametro(HR_Tipo_Edificio, param)
        BIMUtilidades.ComboAParametro(HR_Uso, param)
        BIMUtilidades.ComboAParametro(HR_Indice_Ruido, param)
        BIMUtilidades.ComboAParametro(HR_Zona_Ruido, param)

        exigenciaHR = CteHR.BuscarValor("HR-D2m,nT,Atr (dBA)".ToUpper, param)
        valorHR = CteHR.BuscarValor("HR-RA,Tr (dBA)".ToUpper, param)

        BIMUtilidades.ActualizarLabelCte(cteHR_ExigenciaHR, exigenciaHR)
        BIMUtilidades.ActualizarLabelCte(cteHR_ValorHR, valorHR)

    End Sub

    Private Sub UpdateCteHS()

        Dim param As New Dictionary(Of String, String)

        BIMUtilidades.ComboAParametro(HS_Altura_Evacuacion, param)
        BIMUtilidades.ComboAParametro(HS_Entorno_Edificio, param)
        BIMUtilidades.ComboAParametro(HS_Zona_Pluviometrica, param)
        BIMUtilidades.ComboAParametro(HS_Zona_Eolica, param)

        valorHS = CteHS.BuscarValor("GI (mín y máx)".ToUpper, param)
        BIMUtilidades.ActualizarLabelCte(cteHS_ValorHS, valorHS)


    End Sub

    Private Sub UpdateCteHE()

        Dim param As New Dictionary(Of String, String)

        BIMUtilidades.ComboAParametro(HE_Zona, param)

        ' This string is later parsed with the invariant culture in ActualizarEspesores.
        valorHE = CteHE.BuscarValor("U (w/m2K)".ToUpper, param)
        BIMUtilidades.ActualizarLabelCte(cteHE_ValorHE, valorHE)

    End Sub

    Private Sub UpdateCteSI()

        Dim param As New Dictionary(Of String, String)

        BIMUtilidades.ComboAParametro(SI_Uso_Edificio, param)
        BIMUtilidades.ComboAParametro(SI_Situacion_Recinto, param)
        BIMUtilidades.ComboAParametro(SI_Altura_Evacuacion, param)

        ' EI is always "60", whatever the combos say. The SI combo parameters only affect the R
        ' lookup.
        valorSI_EI = "60"
        BIMUtilidades.ActualizarLabelCte(cteSI_ValorEI, valorSI_EI)

        valorSI_R = CteSI.BuscarValor("R".ToUpper, param)
        BIMUtilidades.ActualizarLabelCte(cteSI_ValorR, valorSI_R)

    End Sub

    ''' <summary>
    ''' The three panels are kept mutually exclusive. Any change to one, including unchecking it,
    ''' unchecks the other two and then refilters.
    ''' </summary>
    Private Sub PanelCumpleCTE_checkedChange(sender As Control, check As Object) Handles PanelCumpleCTE.checkedChange

        PanelCumpleUsuario.Checked = False
        PanelCumpleCaracteristicas.Checked = False
        createFilter()

    End Sub

    Private Sub PanelCumpleUsuario_checkedChange(sender As Object, check As Object) Handles PanelCumpleUsuario.checkedChange

        PanelCumpleCTE.Checked = False
        PanelCumpleCaracteristicas.Checked = False
        createFilter()

    End Sub

    Private Sub PanelCumpleCaracteristicas_checkedChange(sender As Object, check As Object) Handles PanelCumpleCaracteristicas.checkedChange

        PanelCumpleCTE.Checked = False
        PanelCumpleUsuario.Checked = False
        createFilter()

    End Sub

#End Region

#Region "Tooltips"

    ''' <summary>
    ''' The flyout shows "&lt;Tag&gt;_leyenda.html". For example, Tag "F01" gives
    ''' "F01_leyenda.html". This relies on setImageElement having stored a Tag.
    ''' </summary>
    Private Sub Tooltip_setDimensions(ByRef ancho As Object, ByRef alto As Object, ByRef _titulo As Object, ByRef Anchor As AnchorStyles, ByRef FlyContent As String) Handles Tooltip.setDimensions

        ancho = 300
        alto = 200
        Anchor = AnchorStyles.Bottom Or AnchorStyles.Left

        FlyContent = (Imagen.Tag.ToString() + "_leyenda.html").ToString()

    End Sub

    ''' <summary>
    ''' The large layout for CTE field tooltips. FlyContent is left as the caller set it.
    ''' </summary>
    Private Sub CTE_Tooltip_setDimensions(ByRef ancho As Object, ByRef alto As Object, ByRef _titulo As Object, ByRef Anchor As AnchorStyles, ByRef FlyContent As String) Handles _
    TooltipIndiceRuido.setDimensions,
    TooltipZonaRuido.setDimensions,
    TooltipValorHR.setDimensions,
    TooltipEntornoEdificio.setDimensions,
    TooltipValorHE.setDimensions,
    TooltipPropagacionExterior.setDimensions,
    TooltipFachadaSustentante.setDimensions

        ancho = 800
        alto = 800
        Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
    End Sub

    ''' <summary>
    ''' Use-of-sector and evacuation-height tooltips get the small layout, as in the other CTE forms.
    ''' </summary>
    Private Sub CTE_Tooltip_setDimensionsSmall(ByRef ancho As Object, ByRef alto As Object, ByRef _titulo As Object, ByRef Anchor As AnchorStyles, ByRef FlyContent As String) Handles _
    TooltipUsoSector.setDimensions,
    TooltipAlturaEvacuacion.setDimensions

        ancho = 600
        alto = 200
        Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
    End Sub

#End Region

#Region "Acciones sobre Familia"

    ''' <summary>
    ''' Each info button opens a fixed HTML page for facades in a modal browser with its own title
    ''' and size.
    ''' </summary>
    Private Sub Btn_VerTipos_Click(sender As Object, e As EventArgs) Handles Btn_VerTipos.Click
        BIMUtilidades.UtilitiesBIM.ModalBrowser(BIMUtilidades.TypeObject.Fachadas, "VerTipos.html", "TIPOS DE FACHADA", 1340, 800)
    End Sub

    Private Sub BtnCteHr_Click(sender As Object, e As EventArgs) Handles BtnCteHr.Click
        BIMUtilidades.UtilitiesBIM.ModalBrowser(BIMUtilidades.TypeObject.Fachadas, "info_cte_hr.html", "CTE-HR", 800, 800)
    End Sub

    Private Sub BtnCteHe_Click(sender As Object, e As EventArgs) Handles BtnCteHe.Click
        BIMUtilidades.UtilitiesBIM.ModalBrowser(BIMUtilidades.TypeObject.Fachadas, "info_cte_he.html", "CTE-HE", 800, 800)
    End Sub

    Private Sub BtnCteHs_Click(sender As Object, e As EventArgs) Handles BtnCteHs.Click
        BIMUtilidades.UtilitiesBIM.ModalBrowser(BIMUtilidades.TypeObject.Fachadas, "info_cte_hs.html", "CTE-HS", 800, 800)
    End Sub

    Private Sub BtnCteSe_Click(sender As Object, e As EventArgs) Handles BtnCteSe.Click
        BIMUtilidades.UtilitiesBIM.ModalBrowser(BIMUtilidades.TypeObject.Fachadas, "info_cte_se.html", "CTE-SE", 800, 800)
    End Sub

    Private Sub BtnCteSi_Click(sender As Object, e As EventArgs) Handles BtnCteSi.Click
        BIMUtilidades.UtilitiesBIM.ModalBrowser(BIMUtilidades.TypeObject.Fachadas, "info_cte_si.html", "CTE-SI", 800, 800)
    End Sub

    Private Sub InfoButtonValorHS_Click(sender As Object, e As EventArgs) Handles InfoButtonValorHS.Click
        BIMUtilidades.UtilitiesBIM.ModalBrowser(BIMUtilidades.TypeObject.Fachadas, "info_valor_hs.html", "VALOR HS", 800, 800)
    End Sub

    ''' <summary>
    ''' Resolves the list's current family to its RTE file through Lista. Auto-substitution swaps
    ''' the family chosen in PanelFamilia for this one in every matching wall of the current
    ''' document. Every other action type records the action and imports the family, and then the
    ''' window is closed.
    ''' </summary>
    Private Sub clickBotonAction(sender As PIMButtonAction, e As EventArgs, _actionToExecute As String)

        currentFamily = PimListaFamilias.current
        currentRteFile = Familias.GetFilenameFromFamilyName(currentFamily, Lista)

        If sender.Tipo = PIMButtonAction.typeAction.sustituirAuto Then

            Dim currentWallFamily As String = PanelFamilia.Familia

            If currentWallFamily Is Nothing Then
                msgError.showError("Debe seleccionar la familia a sustituir.",
                        "Esta opción permite sustituir una familia de su proyecto, por una familia de Priletec. Por favor, elija la familia a sustituir.")
                Exit Sub
            End If

            If Not currentWallFamily Is Nothing And Not currentFamily Is Nothing Then

                Dim result As Integer = Familias.ChangeFamilyInModel(ApplicationRevit.getCurrentDocument(), currentWallFamily, currentRteFile, Familias.FamilyType.Walls)

                Dim workingWindow As New Working(Me)
                ' A zero result means no walls used the chosen family. The window stays open in
                ' that case so another family can be picked.
                If result = 0 Then
                    workingWindow.Show("La solución Priletec no se ha aplicado porque en su proyecto no hay fachadas de la familia indicada.", Nothing, True)
                Else
                    workingWindow.Show("La solución Priletec elegida ha sido aplicada a [" & result & "] fachadas de su proyecto.", Nothing, True)
                    'Cerramos la ventana
                    Barrasuperior.CerrarVentana(InterfaceControls.BarraSuperior.BotonMarcado.Detalle, False, "")
                End If

            End If

        Else

            actionToExecute = _actionToExecute
            ' currentFamily is replaced by the value returned from the import.
            currentFamily = Familias.ImportElementFamily(ApplicationRevit.getCurrentDocument, currentRteFile, Familias.FamilyType.Walls)

            Barrasuperior.CerrarVentana(InterfaceControls.BarraSuperior.BotonMarcado.Detalle, False, "")

        End If


        ' The thickness warning appears after either path while HE is checked, including when
        ' substitution found no walls.
        If PimCteHE.Checked Then

            Formularios.MostrarAvisoEspesor(PimListaFamilias.currentItem.getValue("Espesor AT".ToUpper) & " m.")

        End If


    End Sub

    ''' <summary>
    ''' Reads the item's "FAMILIA" property, maps it to its RTE file, imports the family and makes
    ''' its type current. When the property is Nothing, nothing is done. Errors are shown in a
    ''' message instead of being thrown.
    ''' </summary>
    Private Sub PimListaFamiliasFavoritas_ItemSeleccionado(item As PIMItemFamilia) Handles PimListaFamilias.InsertItemToProject

        Try

            Dim file As String = item.getProperty("FAMILIA")

            If Not file Is Nothing Then

                Dim wallFamilyname As String = file
                Dim Doc As Document = ApplicationRevit.getCurrentDocument
                Dim walltype As Familias.FamilyType = Familias.FamilyType.Walls
                Dim rteFile As String = Familias.GetFilenameFromFamilyName(wallFamilyname, Lista)

                Familias.ImportElementFamily(Doc, rteFile, walltype)

                'Ya está cargada la familia -> Ubicamos el tipo adecuado en el proyecto
                Familias.setCurrentElementType(Doc, wallFamilyname, walltype)

            End If

        Catch ex As Exception
            msgError.showError("Error insertando familia", ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Returns the list's current family through the ByRef argument.
    ''' </summary>
    Private Sub getFamilyBotonAction(sender As PIMButtonAction, ByRef _family As String)

        _family = PimListaFamilias.current

    End Sub


#End Region

#Region "Resto"

    Private Sub BtnAceptar_Click(sender As Object, e As EventArgs) Handles BtnAceptar.Click
        Barrasuperior.CerrarVentana(InterfaceControls.BarraSuperior.BotonMarcado.Detalle, False, "")
    End Sub

    ''' <summary>
    ''' Exceptions from closing are swallowed, so the Hys_Buscador dialog still opens, owned by the
    ''' Revit window.
    ''' </summary>
    Private Sub BtnAtras_Click(sender As Object, e As EventArgs) Handles BtnAtras.Click

        Try
            Barrasuperior.CerrarVentana(InterfaceControls.BarraSuperior.BotonMarcado.Detalle, False, "")
            Me.Visible = False
            Me.Close()
        Catch ex As Exception

        End Try

        Dim buscador As New Hys_Buscador
        buscador.ShowDialog(ApplicationRevit.GetRevitWindowHandle)
    End Sub

    Private Sub H_Propagacion_CheckedChanged(sender As Object, e As EventArgs) Handles H_Propagacion.CheckedChanged, H_FachadaSustentante.CheckedChanged

        ' filtro is Nothing until the form sets it up, so early checkbox changes do not trigger a
        ' filter pass.
        If filtro Is Nothing Then Exit Sub

        createFilter()

    End Sub

#End Region

#Region "Info"

    Private Sub BtnZonaClimatica_Click(sender As Object, e As EventArgs) Handles BtnZonaClimatica.Click
        BIMUtilidades.UtilitiesBIM.ModalBrowser(BIMUtilidades.TypeObject.Fachadas, "info_zona_climatica.html", "ZONA CLIMÁTICA", 800, 800)
    End Sub

    Private Sub ButtonLeyendaFamilias_Click(sender As Object, e As EventArgs) Handles ButtonLeyendaFamilias.Click
        BIMUtilidades.UtilitiesBIM.ModalBrowser(BIMUtilidades.TypeObject.Fachadas, "info_leyenda_familias.html", "FACHADAS", 800, 800)
    End Sub

    Private Sub InfoButton_CondicionEstructural_Click(sender As Object, e As EventArgs) Handles InfoButton_CondicionEstructural.Click
        BIMUtilidades.UtilitiesBIM.ModalBrowser(BIMUtilidades.TypeObject.Fachadas, "info_condicion_estructural.html", "CONDICIÓN ESTRUCTURAL", 800, 800)
    End Sub

    Private Sub InfoButton_ZonaPluviometrica_Click(sender As Object, e As EventArgs) Handles InfoButton_ZonaPluviometrica.Click
        BIMUtilidades.UtilitiesBIM.ModalBrowser(BIMUtilidades.TypeObject.Fachadas, "info_zona_pluviometrica.html", "ZONA PLUVIOMÉTRICA", 800, 800)
    End Sub

    Private Sub InfoButton_ZonaEolica_Click(sender As Object, e As EventArgs) Handles InfoButton_ZonaEolica.Click
        BIMUtilidades.UtilitiesBIM.ModalBrowser(BIMUtilidades.TypeObject.Fachadas, "info_zona_eolica.html", "ZONA EÓLICA", 800, 800)
    End Sub

#End Region

#Region "New Events Handles"

    ''' <summary>
    ''' Changes in the characteristic and CTE filter controls each trigger a full pass through
    ''' createFilter.
    ''' </summary>
    Private Sub filtroCaracteristicas_CaracteristicaCambiada(sender As Object, e As EventArgs) Handles filtroCaracteristicas.CaracteristicaCambiada
        createFilter()
    End Sub

    Private Sub filtroCte_FiltroCteCambiado(sender As Object, e As EventArgs) Handles filtroCteHR.FiltroCteCambiado, filtroCteHS.FiltroCteCambiado, filtroCteSI.FiltroCteCambiado
        createFilter()
    End Sub

#End Region

End Class
