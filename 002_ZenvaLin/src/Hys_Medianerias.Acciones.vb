' Handles the events of a form that filters, previews and inserts wall families from a list into
' the current Revit document. Filter panels, check boxes and sub-filters all feed
' createFilter(True). Tooltip events receive fixed sizes through ByRef parameters, and info
' buttons open modal HTML pages. clickBotonAction resolves the selected family and its file
' through Lista, then either substitutes an existing project family or imports the new one,
' storing the result in the form fields currentFamily, currentRteFile and actionToExecute before
' closing the window.
Imports Autodesk.Revit.DB
Imports BIMControlesPriletec
Imports BIMControlesPriletec.BIMUtilidades
Imports FormUtilities
Imports InterfaceControls
Imports ZenvaLin.RevitUtilities

Partial Public Class Hys_Medianerias
    Inherits InterfaceControls.MyForm


    ''' <summary>
    ''' Unchecks the CTE and characteristics panels before rebuilding the filter, so the user panel
    ''' is the only one of the three left checked by this handler.
    ''' </summary>
    Private Sub PanelCumpleUsuario_checkedChange(sender As Object, check As Object) Handles PanelCumpleUsuario.checkedChange
        PanelCumpleCTE.Checked = False
        PanelCumpleCaracteristicas.Checked = False

        createFilter(True)
    End Sub
    ''' <summary>
    ''' Mirrors the user-panel handler: the other two panels are unchecked first, then the filter is
    ''' rebuilt.
    ''' </summary>
    Private Sub PanelCumpleCaracteristicas_checkedChange(sender As Object, check As Object) Handles PanelCumpleCaracteristicas.checkedChange
        PanelCumpleCTE.Checked = False
        PanelCumpleUsuario.Checked = False

        createFilter(True)
    End Sub
    ''' <summary>
    ''' Returns the tooltip layout through the ByRef parameters: a 300 by 200 box anchored
    ''' bottom-left, showing the page named by Imagen.Tag plus "_leyenda.html". Imagen.Tag must be
    ''' set, or ToString throws.
    ''' </summary>
    Private Sub Tooltip_setDimensions(ByRef ancho As Object, ByRef alto As Object, ByRef _titulo As Object, ByRef Anchor As Windows.Forms.AnchorStyles, ByRef FlyContent As String) Handles Tooltip.setDimensions
        ancho = 300
        alto = 200
        Anchor = ((AnchorStyles.Bottom Or AnchorStyles.Left))
        FlyContent = (Imagen.Tag.ToString & "_leyenda.html").ToString

    End Sub
    ''' <summary>
    ''' Shared by three tooltips at 800 by 800; FlyContent is not assigned, so it keeps whatever
    ''' value the event passed in.
    ''' </summary>
    Private Sub CTE_Tooltip_setDimensions(ByRef ancho As Object, ByRef alto As Object, ByRef _titulo As Object, ByRef Anchor As Windows.Forms.AnchorStyles, ByRef FlyContent As String) Handles TooltipValorHR.setDimensions, TooltipValorHE.setDimensions, TooltipMedianeriaSustentante.setDimensions
        ancho = 800
        alto = 800
        Anchor = ((AnchorStyles.Bottom Or AnchorStyles.Left))

    End Sub
    ''' <summary>
    ''' Same layout as the handler above but 800 by 200, for four other tooltips.
    ''' </summary>
    Private Sub CTE_Tooltip_setDimensionsSmall(ByRef ancho As Object, ByRef alto As Object, ByRef _titulo As Object, ByRef Anchor As Windows.Forms.AnchorStyles, ByRef FlyContent As String) Handles TooltipCondicionEstructural.setDimensions, TooltipPropagacionExterior.setDimensions, TooltipUsoSector.setDimensions, TooltipAlturaEvacuacion.setDimensions
        ancho = 800
        alto = 200
        Anchor = ((AnchorStyles.Bottom Or AnchorStyles.Left))

    End Sub
    ''' <summary>
    ''' Each info button opens a modal page from the Medianerias set, giving the page file, title,
    ''' width and height.
    ''' </summary>
    Private Sub Btn_VerTipos_Click(sender As Object, e As EventArgs) Handles Btn_VerTipos.Click
        UtilitiesBIM.ModalBrowser(TypeObject.Medianerias, "VerTipos.html", "TIPOS DE MEDIANERÍAS", 1040, 430)
    End Sub
    Private Sub BtnCteHr_Click(sender As Object, e As EventArgs) Handles BtnCteHr.Click
        UtilitiesBIM.ModalBrowser(TypeObject.Medianerias, "info_cte_hr.html", "CTE-HR", 800, 800)
    End Sub
    Private Sub BtnCteHe_Click(sender As Object, e As EventArgs) Handles BtnCteHe.Click
        UtilitiesBIM.ModalBrowser(TypeObject.Medianerias, "info_cte_he.html", "CTE-HE", 800, 800)
    End Sub
    Private Sub BtnCteSe_Click(sender As Object, e As EventArgs) Handles BtnCteSe.Click
        UtilitiesBIM.ModalBrowser(TypeObject.Medianerias, "info_cte_se.html", "CTE-SE", 800, 800)
    End Sub
    Private Sub BtnCteSi_Click(sender As Object, e As EventArgs) Handles BtnCteSi.Click
        UtilitiesBIM.ModalBrowser(TypeObject.Medianerias, "info_cte_si.html", "CTE-SI", 800, 800)
    End Sub

    ''' <summary>
    ''' Runs for an action button on the selected list entry. Substitution swaps a project family
    ''' for the selected file. Any other action imports the file as a wall family. Either path may
    ''' then show a thickness warning.
    ''' </summary>
    Private Sub clickBotonAction(sender As BIMControlesPriletec.PIMButtonAction, e As EventArgs, _actionToExecute As String)
        currentFamily = PimListaFamilias.current
        currentRteFile = RevitUtilities.Familias.GetFilenameFromFamilyName(currentFamily, Me.Lista)

        If sender.Tipo = PIMButtonAction.typeAction.sustituirAuto Then
            Dim familia = PanelFamilia.Familia

            ' With no family chosen in PanelFamilia the method returns early, so nothing changes
            ' and the thickness warning below is skipped.
            If familia Is Nothing Then
                msgError.showError("Debe seleccionar la familia a sustituir.", "Esta opción permite sustituir una familia de su proyecto, por una familia de Priletec. Por favor, elija la familia a sustituir.")
                Return
            End If
            If Not familia Is Nothing And Not currentFamily Is Nothing Then
                Dim familyReplace = RevitUtilities.Familias.ChangeFamilyInModel(RevitUtilities.ApplicationRevit.getCurrentDocument, familia, currentRteFile,
                                                                                Familias.FamilyType.Walls)
                Dim message = New RevitUtilities.Working(Me)
                ' ChangeFamilyInModel returns how many walls were changed. With 0 the window stays
                ' open so another family can be chosen. With 3 the message reads "[3]" and the
                ' window closes.
                If familyReplace = 0 Then
                    message.Show("La solución Priletec no se ha aplicado porque en su proyecto no hay medianerias de la familia indicada.", Nothing, True)
                Else
                    message.Show("La solución Priletec elegida ha sido aplicada a [" & familyReplace & "] medianerias de su proyecto.", Nothing, True)
                    Barrasuperior.CerrarVentana(InterfaceControls.BarraSuperior.BotonMarcado.ok, False, "")

                End If
            End If
        Else
            ' The action name is kept in a form field, and currentFamily is overwritten with the
            ' value ImportElementFamily returns.
            actionToExecute = _actionToExecute
            currentFamily = RevitUtilities.Familias.ImportElementFamily(RevitUtilities.ApplicationRevit.getCurrentDocument, currentRteFile, Familias.FamilyType.Walls)
            Barrasuperior.CerrarVentana(InterfaceControls.BarraSuperior.BotonMarcado.ok, False, "")
        End If

        If PimCteHE.Checked Then
            ' The lookup key is "E AT" after ToUpper, and its value is shown with " m." appended.
            Formularios.MostrarAvisoEspesor(PimListaFamilias.currentItem.getValue("e AT".ToUpper) & " m.")
        End If
    End Sub
    ''' <summary>
    ''' Inserts a list item directly. When the item has no FAMILIA property, nothing is imported or
    ''' changed.
    ''' </summary>
    Private Sub PimListaFamiliasFavoritas_ItemSeleccionado(item As BIMControlesPriletec.PIMItemFamilia) Handles PimListaFamilias.InsertItemToProject
        Try
            Dim filename As String
            Dim fichero = item.getProperty("FAMILIA")

            ' The family is imported first so that its type exists in the document before it is
            ' made the current wall type. Any failure here is reported to the user.
            If Not fichero Is Nothing Then
                'IMPORTAR FAMILIA + CAMBIAR DE TIPO ACTUAL
                Dim doc = RevitUtilities.ApplicationRevit.getCurrentDocument
                filename = RevitUtilities.Familias.GetFilenameFromFamilyName(fichero, Lista)
                RevitUtilities.Familias.ImportElementFamily(doc, filename, Familias.FamilyType.Walls)
                RevitUtilities.Familias.setCurrentElementType(doc, fichero, Familias.FamilyType.Walls)
            End If

        Catch ex As Exception
            ' The exception text is shown as the error detail, so the form stays open after a
            ' failed insert.
            msgError.showError("No se ha podido insertar la familia en el proyecto.", ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Reports the selected family name to the caller through the ByRef parameter; no Handles
    ''' clause wires it here.
    ''' </summary>
    Private Sub getFamilyBotonAction(sender As BIMControlesPriletec.PIMButtonAction, ByRef _family As String)
        _family = PimListaFamilias.current
    End Sub

    Private Sub BtnAceptar_Click(sender As Object, e As EventArgs) Handles BtnAceptar.Click
        Barrasuperior.CerrarVentana(InterfaceControls.BarraSuperior.BotonMarcado.ok, False, "")
    End Sub
    ''' <summary>
    ''' Closing errors are swallowed so the search form below still opens.
    ''' </summary>
    Private Sub BtnAtras_Click(sender As Object, e As EventArgs) Handles BtnAtras.Click
        Try
            Barrasuperior.CerrarVentana(InterfaceControls.BarraSuperior.BotonMarcado.ok, False, "")
            MyBase.Visible = False
            MyBase.Close()
        Catch ex As Exception
        End Try
        Dim Ventana As New Hys_Buscador
        ' The search form is shown modally, with the Revit main window as its owner.
        Ventana.ShowDialog(RevitUtilities.ApplicationRevit.GetRevitWindowHandle)


    End Sub
    ''' <summary>
    ''' Rebuilding only when filtro exists keeps check-box changes made before it is assigned from
    ''' calling createFilter.
    ''' </summary>
    Private Sub H_MedianeriaSustentante_CheckedChanged(sender As Object, e As EventArgs) Handles H_MedianeriaSustentante.CheckedChanged, H_Propagacion_Exterior.CheckedChanged
        'Si el panel está listo para ser cambiado

        If Not filtro Is Nothing Then
            createFilter(True)
        End If

    End Sub

    Private Sub BtnZonaClimatica_Click(sender As Object, e As EventArgs) Handles BtnZonaClimatica.Click
        UtilitiesBIM.ModalBrowser(TypeObject.Medianerias, "info_zona_climatica.html", "ZONA CLIMÁTICA", 800, 800)
    End Sub

    Private Sub ButtonLeyendaFamilias_Click(sender As Object, e As EventArgs) Handles ButtonLeyendaFamilias.Click
        UtilitiesBIM.ModalBrowser(TypeObject.Medianerias, "info_leyenda_familias.html", "MEDIANERÍAS", 800, 800)
    End Sub

    ''' <summary>
    ''' Any change in the characteristics sub-filter rebuilds the family filter.
    ''' </summary>
    Private Sub filtroCaracteristicas_CaracteristicaCambiada(sender As Object, e As EventArgs) Handles filtroCaracteristicas.CaracteristicaCambiada
        createFilter(True)
    End Sub

    ''' <summary>
    ''' Likewise, a change in the CTE-SI sub-filter triggers the same rebuild.
    ''' </summary>
    Private Sub filtroCteSI_FiltroCteCambiado(sender As Object, e As EventArgs) Handles filtroCteSI.FiltroCteCambiado
        createFilter(True)
    End Sub
End Class
