' Handlers for the roof-type form: they read the chosen CTE criteria from combos, look up the
' required values and show them in labels. They also keep the three result-filter panels mutually
' exclusive, keep the roof-type combos in step and open help pages in a modal browser. The button
' actions load or replace roof families in the current Revit document and then close the window.
' Lookups store their results in fields (valorHR, valorHS, valorHE), and the family handling
' shares currentFamily, currentRteFile and actionToExecute with the rest of the class.
Imports Autodesk.Revit.DB
Imports BIMControlesPriletec
Imports BIMControlesPriletec.BIMUtilidades
Imports ZenvaLin.FormUtilities
Imports ZenvaLin.RevitUtilities

Partial Public Class Hys_Cubiertas
    Inherits InterfaceControls.MyForm

    ''' <summary>
    ''' Fills one parameter dictionary from the four HR combos and uses it for both lookups, so both
    ''' values answer the same set of criteria.
    ''' </summary>
    Private Sub UpdateCteHR()
        Dim parametersCTE As New Dictionary(Of String, String)
        ComboAParametro(HR_Tipo_Edificio, parametersCTE)
        ComboAParametro(HR_Uso, parametersCTE)
        ComboAParametro(HR_Indice_Ruido, parametersCTE)
        ComboAParametro(HR_Zona_Ruido, parametersCTE)

        ' Column names are upper-cased before the lookup, so CteHR is searched with upper-case
        ' keys. Each result is kept in a field before it is written to its label.
        valorExigenciaHR = CteHR.BuscarValor("HR-D2m,nT,Atr (dBA)".ToUpper(), parametersCTE)
        valorHR = CteHR.BuscarValor("HR-RA,Tr (dBA)".ToUpper(), parametersCTE)
        BIMUtilidades.ActualizarLabelCte(cteHR_Exigencia, valorExigenciaHR)
        BIMUtilidades.ActualizarLabelCte(cteHR_Valor, valorHR)
    End Sub

    Private Sub UpdateCteHS()
        Dim parametersCTE As New Dictionary(Of String, String)

        ' Only visible combos add a criterion, so a combo hidden with its panel adds no key to the
        ' slope lookup.
        If HS_Uso_Cubierta.Visible Then ComboAParametro(HS_Uso_Cubierta, parametersCTE)
        If HS_Usuario.Visible Then ComboAParametro(HS_Usuario, parametersCTE)
        If HS_Proteccion.Visible Then ComboAParametro(HS_Proteccion, parametersCTE)
        If HS_Tipo_Teja.Visible Then ComboAParametro(HS_Tipo_Teja, parametersCTE)

        valorHS = CteHS.BuscarValor("Pendiente mínima en %".ToUpper(), parametersCTE)
        BIMUtilidades.ActualizarLabelCte(cteHS_Valor, valorHS)
    End Sub

    Private Sub UpdateCteHE()
        Dim parametersCTE As New Dictionary(Of String, String)
        ComboAParametro(HE_Zona, parametersCTE)

        ' The U value depends only on the selected climate zone.
        valorHE = CteHE.BuscarValor("DATO 'U'".ToUpper(), parametersCTE)
        BIMUtilidades.ActualizarLabelCte(cteHE_Valor, valorHE)
    End Sub

    Private Sub UpdateCteSI()
        ' No lookup is done here; the label shows whatever valorSI already holds.
        BIMUtilidades.ActualizarLabelCte(cteSI_Valor, valorSI)
    End Sub

    ''' <summary>
    ''' Together with the next two handlers, this makes the panels act as a radio group: checking
    ''' one clears the other two, and each handler rebuilds the filter.
    ''' </summary>
    Private Sub PanelCumpleCTE_checkedChange(ByVal sender As Object, ByVal check As Object) Handles PanelCumpleCTE.checkedChange
        PanelCumpleUsuario.Checked = False
        PanelCumpleCaracteristicas.Checked = False
        createFilter(True)
    End Sub

    Private Sub PanelCumpleUsuario_checkedChange(ByVal sender As Object, ByVal check As Object) Handles PanelCumpleUsuario.checkedChange
        PanelCumpleCTE.Checked = False
        PanelCumpleCaracteristicas.Checked = False
        createFilter(True)
    End Sub

    Private Sub PanelCumpleCaracteristicas_checkedChange(ByVal sender As Object, ByVal check As Object) Handles PanelCumpleCaracteristicas.checkedChange
        PanelCumpleCTE.Checked = False
        PanelCumpleUsuario.Checked = False
        createFilter(True)
    End Sub

    ''' <summary>
    ''' The legend tooltip is 300 by 200 and anchored bottom-left. Its content page is named from
    ''' Imagen.Tag plus "_leyenda.html", so Imagen.Tag must be set or ToString throws.
    ''' </summary>
    Private Sub Tooltip_setDimensions(ByRef ancho As Object, ByRef alto As Object, ByRef _titulo As Object, ByRef Anchor As System.Windows.Forms.AnchorStyles, ByRef FlyContent As String) Handles Tooltip.setDimensions
        ancho = 300
        alto = 200
        Anchor = AnchorStyles.Left Or AnchorStyles.Bottom
        FlyContent = (Me.Imagen.Tag.ToString() + "_leyenda.html").ToString()
    End Sub

    ''' <summary>
    ''' One handler sizes all seven CTE tooltips at 800 by 800. It leaves FlyContent unchanged.
    ''' </summary>
    Private Sub CTE_Tooltip_setDimensions(ByRef ancho As Object, ByRef alto As Object, ByRef _titulo As Object, ByRef Anchor As System.Windows.Forms.AnchorStyles, ByRef FlyContent As String) Handles TooltipIndiceRuido.setDimensions, TooltipPropagacionExterior.setDimensions, TooltipResistenciaFuego.setDimensions, TooltipValorHE.setDimensions, TooltipValorHR.setDimensions, TooltipZonaRuido.setDimensions, TooltipValorHS.setDimensions
        ancho = 800
        alto = 800
        Anchor = AnchorStyles.Left Or AnchorStyles.Bottom
    End Sub

    Private Sub Btn_VerTipos_Click(sender As Object, e As EventArgs) Handles Btn_VerTipos.Click
        ' The types page opens wider (1560) than the other info pages, which all use 800 by 800.
        UtilitiesBIM.ModalBrowser(BIMUtilidades.TypeObject.Cubiertas, "VerTipos.html", "TIPOS DE CUBIERTA", 1560, 800)
    End Sub

    Private Sub BtnCteHr_Click(sender As Object, e As EventArgs) Handles BtnCteHr.Click
        UtilitiesBIM.ModalBrowser(BIMUtilidades.TypeObject.Cubiertas, "info_cte_hr.html", "CTE-HR", 800, 800)
    End Sub

    Private Sub BtnCteSi_Click(sender As Object, e As EventArgs) Handles BtnCteSi.Click
        UtilitiesBIM.ModalBrowser(BIMUtilidades.TypeObject.Cubiertas, "info_cte_si.html", "CTE-SI", 800, 800)
    End Sub

    Private Sub BtnCteHe_Click(sender As Object, e As EventArgs) Handles BtnCteHe.Click
        UtilitiesBIM.ModalBrowser(BIMUtilidades.TypeObject.Cubiertas, "info_cte_he.html", "CTE-HE", 800, 800)
    End Sub

    Private Sub BtnCteHs_Click(sender As Object, e As EventArgs) Handles BtnCteHs.Click
        UtilitiesBIM.ModalBrowser(BIMUtilidades.TypeObject.Cubiertas, "info_cte_hs.html", "CTE-HS", 800, 800)
    End Sub

    Private Sub BtnZonaClimatica_Click(sender As Object, e As EventArgs) Handles BtnZonaClimatica.Click
        UtilitiesBIM.ModalBrowser(BIMUtilidades.TypeObject.Cubiertas, "info_zona_climatica.html", "ZONA CLIMÁTICA", 800, 800)
    End Sub

    Private Sub BtnCteSe_Click(sender As Object, e As EventArgs) Handles BtnCteSe.Click
        UtilitiesBIM.ModalBrowser(BIMUtilidades.TypeObject.Cubiertas, "info_cte_se.html", "CTE-SE", 800, 800)
    End Sub

    Private Sub BtnPropagacionInterior_Click(sender As Object, e As EventArgs) Handles BtnPropagacionInterior.Click
        UtilitiesBIM.ModalBrowser(BIMUtilidades.TypeObject.Cubiertas, "info_propagacion_interior.html", "PROPAGACIÓN INTERIOR", 800, 800)
    End Sub

    ''' <summary>
    ''' First records the selected list family and its file. Then it either replaces that family
    ''' throughout the model or imports it and closes the window.
    ''' </summary>
    Private Sub clickBotonAction(sender As PIMButtonAction, ByVal e As System.EventArgs, ByVal _actionToExecute As String)
        currentFamily = Me.PimListaFamilias.current
        currentRteFile = Familias.GetFilenameFromFamilyName(currentFamily, Lista)

        If sender.Tipo = PIMButtonAction.typeAction.sustituirAuto Then
            'El sistema constructivo que va a sustituir
            Dim nuevaFamilia As String = Me.PanelFamilia.Familia

            ' Returning here also skips the thickness warning at the end.
            If nuevaFamilia Is Nothing Then
                msgError.showError("Debe seleccionar la familia a sustituir.", "Esta opción permite sustituir una familia de su proyecto, por una familia de Priletec. Por favor, elija la familia a sustituir.")
                Return
            ElseIf nuevaFamilia IsNot Nothing And currentFamily IsNot Nothing Then
                ' replaceCount is the number of roofs changed. With zero, an explanatory message
                ' is shown and the window stays open. With, for example, 3, the message reads "[3]
                ' cubiertas" and the window closes.
                Dim replaceCount = Familias.ChangeFamilyInModel(ApplicationRevit.getCurrentDocument, nuevaFamilia, currentRteFile, Familias.FamilyType.Roofs)
                Dim msgSucess As New RevitUtilities.Working(Me)

                If replaceCount = 0 Then
                    'esto debería dar un aviso que no hay nada que sustituir
                    msgSucess.Show("La solución Priletec no se ha aplicado porque en su proyecto no hay cubiertas de la familia indicada.", Nothing, True)
                Else
                    msgSucess.Show(String.Format("La solución Priletec elegida ha sido aplicada a [{0}] cubiertas de su proyecto.", replaceCount), Nothing, True)
                    Barrasuperior.CerrarVentana(InterfaceControls.BarraSuperior.BotonMarcado.Cerrar, False, "")
                End If
            End If

        Else
            actionToExecute = _actionToExecute
            ' currentFamily is overwritten with the value ImportElementFamily returns, and
            ' actionToExecute keeps the requested action.
            currentFamily = Familias.ImportElementFamily(ApplicationRevit.getCurrentDocument, currentRteFile, Familias.FamilyType.Roofs)

            Barrasuperior.CerrarVentana(InterfaceControls.BarraSuperior.BotonMarcado.Cerrar, False, "")
        End If

        ' Runs after either branch, unless the method returned early. The value from the current
        ' item's "ESPESOR AT" column is shown with " m." appended.
        If Me.PimCteHE.Checked Then
            Formularios.MostrarAvisoEspesor(Me.PimListaFamilias.currentItem.getValue("Espesor AT".ToUpper) & " m.")
        End If

    End Sub

    ''' <summary>
    ''' Inserts the chosen list item into the project as the active roof type.
    ''' </summary>
    Private Sub PimListaFamiliasFavoritas_ItemSeleccionado(item As BIMControlesPriletec.PIMItemFamilia) Handles PimListaFamilias.InsertItemToProject
        Try
            ' An item without a FAMILIA property is ignored without any message.
            Dim familyName As String = item.getProperty("FAMILIA")
            If familyName IsNot Nothing Then
                Dim revitDoc As Document = ApplicationRevit.getCurrentDocument
                ' The family is loaded first so that the type named familyName exists in the
                ' document when it is made current. Any exception in these steps ends the insert
                ' and is shown to the user.
                Dim fileFamily = Familias.GetFilenameFromFamilyName(familyName, Lista)
                Familias.ImportElementFamily(revitDoc, fileFamily, Familias.FamilyType.Roofs)
                Familias.setCurrentElementType(revitDoc, familyName, Familias.FamilyType.Roofs)
            End If
        Catch ex As Exception
            msgError.showError("No se ha podido insertar el tipo de cubierta.", ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Passes the family currently selected in the list back through the ByRef argument.
    ''' </summary>
    Private Sub getFamilyBotonAction(sender As PIMButtonAction, ByRef _family As String)
        _family = Me.PimListaFamilias.current()
    End Sub

    Private Sub BtnAceptar_Click(sender As Object, e As EventArgs) Handles BtnAceptar.Click
        Barrasuperior.CerrarVentana(InterfaceControls.BarraSuperior.BotonMarcado.Cerrar, False, "")
    End Sub

    Private Sub BtnAtras_Click(sender As Object, e As EventArgs) Handles BtnAtras.Click
        Try
            ' Errors while closing are swallowed, so the search screen below always opens.
            Barrasuperior.CerrarVentana(InterfaceControls.BarraSuperior.BotonMarcado.Cerrar, False, "")
            Me.Visible = False
            Me.Close()
        Catch ex As Exception

        End Try

        ' ShowDialog is owned by the Revit window and blocks until the search form closes.
        Dim pantallaHbuscador = New Hys_Buscador
        pantallaHbuscador.ShowDialog(ApplicationRevit.GetRevitWindowHandle())

    End Sub

    'Parte del FORMULARIO
    Private Sub ButtonLeyendaFamilias_Click(sender As Object, e As EventArgs) Handles ButtonLeyendaFamilias.Click
        UtilitiesBIM.ModalBrowser(BIMUtilidades.TypeObject.Cubiertas, "info_leyenda_familias.html", "CUBIERTAS", 800, 800)
    End Sub

    Private Sub HS_TipoCubierta_SelectedIndexChanged(sender As Object, e As EventArgs) Handles HS_TipoCubierta.SelectedIndexChanged
        ' HS_TipoCubierta and C_Tipo are mirrored in both directions. This handler copies one way,
        ' and the characteristics handler below copies back.
        Me.C_Tipo.SelectedItem = HS_TipoCubierta.SelectedItem
    End Sub

    Private Sub filtroCaracteristicas_CaracteristicaCambiada(sender As Object, e As EventArgs) Handles filtroCaracteristicas.CaracteristicaCambiada
        Me.HS_TipoCubierta.SelectedItem = Me.C_Tipo.SelectedItem
        createFilter(True)
    End Sub

    Private Sub filtroCteHS_FiltroCteCambiado(sender As Object, e As EventArgs) Handles filtroCteHS.FiltroCteCambiado
        ' Panels switch only on these two exact texts. Any other value leaves both panels as they
        ' were.
        If C_Tipo.Text = "Cubierta plana" Then
            cteHSPanelCubiertaPlana.Enabled = True
            cteHSPanelCubiertaPlana.Visible = True
            cteHSPanelCubiertaInclinada.Enabled = False
            cteHSPanelCubiertaInclinada.Visible = False
        ElseIf C_Tipo.Text = "Cubierta inclinada" Then
            cteHSPanelCubiertaPlana.Enabled = False
            cteHSPanelCubiertaPlana.Visible = False
            cteHSPanelCubiertaInclinada.Enabled = True
            cteHSPanelCubiertaInclinada.Visible = True
        End If


        ' A CTE criterion change rebuilds the results only while a CTE-based filter is active.
        If isCteFiltering() Then
            createFilter(True)
        End If
    End Sub

    Private Sub filtroCteHR_FiltroCteCambiado(sender As Object, e As EventArgs) Handles filtroCteHR.FiltroCteCambiado
        If isCteFiltering() Then
            createFilter(True)
        End If
    End Sub

    Private Sub H_Tipo_CheckedChanged(sender As Object, e As EventArgs) Handles H_Tipo.CheckedChanged
        ' While H_Tipo is checked, the roof type cannot be picked by hand.
        HS_TipoCubierta.Enabled = Not H_Tipo.Checked
    End Sub

    Private Sub HS_Proteccion_SelectedIndexChanged(sender As Object, e As EventArgs) Handles HS_Proteccion.SelectedIndexChanged
        ' The tile list is rebuilt from every entry in HS_Proteccion, not just the selected one.
        HS_Tipo_Teja.Items.Clear()
        For Each item As String In HS_Proteccion.Items
            HS_Tipo_Teja.Items.Add(item)
        Next
        If HS_Tipo_Teja.Items.Count > 0 Then
            ' After Clear the index is -1, so selecting entry 0 raises
            ' HS_Tipo_Teja_SelectedIndexChanged, which rebuilds the filter. An empty list leaves
            ' no selection.
            HS_Tipo_Teja.SelectedIndex = 0
        End If
    End Sub

    Private Sub HS_Tipo_Teja_SelectedIndexChanged(sender As Object, e As EventArgs) Handles HS_Tipo_Teja.SelectedIndexChanged
        createFilter(True)
    End Sub
End Class
