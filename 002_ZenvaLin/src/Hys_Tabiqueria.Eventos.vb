' Handles UI events for the partition form, which shares its fields with the other files of this
' partial class. Info buttons open modal HTML pages. The HR checkboxes keep two options mutually
' exclusive under a parent checkbox. Changes from the characteristic, composition and CTE filter
' controls each end by rebuilding the filter through createFilter(True). Every tooltip
' setDimensions handler follows one pattern: ByRef Object arguments become typed locals, go to a
' shared sizing helper, and are written back. The sector-use and evacuation-height tooltips call
' the Small helper, and the others call the standard CTE or general one.
Imports System.Windows.Forms
Imports BIMControlesPriletec.BIMUtilidades
Imports BIMControlesPriletec.PimInsert.InsertMuro
Imports BIMControlesPriletec.PimInsert.InsertMuroHE
Imports BIMControlesPriletec.PimElimina

Partial Public Class Hys_Tabiqueria
    Inherits InterfaceControls.MyForm

    Private Sub BtnCondicionesMinimas_Click(sender As Object, e As EventArgs) Handles BtnCondicionesMinimas.Click
        UtilitiesBIM.ModalBrowser(TypeObject.Tabiqueria, "info_condiciones_minimas.html", "CONDICIONES MÍNIMAS DE LA FACHADA", 800, 800)
    End Sub

    Private Sub InfoButton_TiposTabique_Click(sender As Object, e As EventArgs)
        UtilitiesBIM.ModalBrowser(TypeObject.Tabiqueria, "info_tipos_soluciones.html", "TIPOS DE SOLUCIONES SIMPLIFICADAS", 800, 800)
    End Sub

    ''' <summary>
    ''' Mirrors the HR type chosen in cteHR_Tipo onto C_TipoPared, so both combo boxes show the same
    ''' wall type.
    ''' </summary>
    Private Sub CteHR_Tipo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cteHR_Tipo.SelectedIndexChanged
        C_TipoPared.SelectedItem = cteHR_Tipo.SelectedItem
    End Sub

    Private Sub H_HR_Silensis_CheckedChanged(sender As Object, e As EventArgs) Handles H_HR_Silensis.CheckedChanged

        ' Sender.name is late-bound, so it needs Option Strict Off. The branch runs only when this
        ' checkbox is ticked. For example, ticking Silensis sets Otras to False, which raises
        ' Otras' handler. That handler skips its own branch because Otras is unchecked, keeps
        ' General because Silensis is checked, and disables the M and RA boxes.
        If sender.name = "H_HR_Silensis" And H_HR_Silensis.Checked Then
            H_HR_Otras.Checked = False
            H_HR_General.Checked = True
        End If

        ' Clears the parent option once neither choice is ticked, for example when Silensis is
        ' unticked while Otras is already off.
        If Not H_HR_Silensis.Checked And Not H_HR_Otras.Checked Then H_HR_General.Checked = False
    End Sub

    Private Sub H_HR_Otras_CheckedChanged(sender As Object, e As EventArgs) Handles H_HR_Otras.CheckedChanged

        ' Mirrors the Silensis handler: ticking Otras unticks Silensis and ticks General.
        ' Unticking Silensis there re-enters the Silensis handler, which does nothing further
        ' because Otras is still checked.
        If sender.name = "H_HR_Otras" And H_HR_Otras.Checked Then
            H_HR_Silensis.Checked = False
            H_HR_General.Checked = True
        End If

        If Not H_HR_Silensis.Checked And Not H_HR_Otras.Checked Then H_HR_General.Checked = False

        ' The M and RA text boxes are editable only while the Otras option is selected, and this
        ' runs on both ticking and unticking.
        TextBox_HR_M.Enabled = H_HR_Otras.Checked
        TextBox_HR_RA.Enabled = H_HR_Otras.Checked
    End Sub

    Private Sub filtroCaracteristicas_CaracteristicaCambiada(sender As Object, e As EventArgs) Handles filtroCaracteristicas.CaracteristicaCambiada
        ' The HR type combo is usable only when PimCteHR is checked and H_TipoPared is not. This
        ' is recomputed on every characteristic change, whatever its sender.
        cteHR_Tipo.Enabled = (Not H_TipoPared.Checked) And PimCteHR.Checked

        ' The sender name picks the extra work. A wall-type change refreshes the HR controls. A
        ' building-type change rebuilds the cteHR_Tipo list. Any other sender only updates the
        ' enabled state and the filter.
        If (sender.name = "C_TipoPared") Then
            UpdateCteHrControls()

        ElseIf (sender.name = "H_TipoEdificio") Then
            ' Clearing first keeps the list from gaining duplicates each time the building type
            ' changes. The copy then matches C_TipoPared item for item, and any item that is not a
            ' String throws an InvalidCastException in the loop.
            cteHR_Tipo.Items.Clear()

            For Each tipo As String In C_TipoPared.Items
                cteHR_Tipo.Items.Add(tipo)
            Next

        End If

        ' Every characteristic change ends with a filter rebuild, after the HR controls and lists
        ' are up to date.
        createFilter(True)
    End Sub

    Private Sub H_Composicion_CheckedChanged(sender As Object, e As EventArgs) Handles H_Composicion.CheckedChanged

        ' With composition on, the three sheet labels show and their combo boxes hide, and the
        ' reverse when it is off. Only one of the two sets is visible at a time.
        labelHoja1.Visible = H_Composicion.Checked
        labelHoja2.Visible = H_Composicion.Checked
        labelHoja3.Visible = H_Composicion.Checked
        C_Hoja1.Visible = Not H_Composicion.Checked
        C_Hoja2.Visible = Not H_Composicion.Checked
        C_Hoja3.Visible = Not H_Composicion.Checked

        createFilter(True)
    End Sub

    ''' <summary>
    ''' One handler serves both the delimitation and wall SI filters, since either change only needs
    ''' a filter rebuild.
    ''' </summary>
    Private Sub filtroCteSI_FiltroCteCambiado(sender As Object, e As EventArgs) Handles filtroCteSI_delimitacion.FiltroCteCambiado, filtroCteSI_pared.FiltroCteCambiado
        createFilter(True)
    End Sub

    Private Sub filtroCteHE_FiltroCteCambiado(sender As Object, e As EventArgs) Handles filtroCteHE.FiltroCteCambiado
        createFilter(True)
    End Sub

    ''' <summary>
    ''' The event passes its values as ByRef Object. They are cast to AnchorStyles and String so the
    ''' typed helper can be called, then assigned back so the raising tooltip sees the helper's
    ''' anchor and text. This write-back has effect only if the helper takes those parameters ByRef.
    ''' A null text becomes Nothing through CStr.
    ''' </summary>
    Private Sub TooltipSetDimensions(ByRef s As Object, ByRef x As Object, ByRef y As Object, ByRef anchor As Object, ByRef text As Object) Handles Tooltip.setDimensions
        Dim anchorValue As AnchorStyles = CType(anchor, AnchorStyles)
        Dim textValue As String = CStr(text)
        Tooltip_setDimensions(s, x, y, anchorValue, textValue)
        text = textValue
        anchor = anchorValue
    End Sub

    ''' <summary>
    ''' This uses the same cast-call-write-back pattern as TooltipSetDimensions, but with the CTE
    ''' sizing helper. Handlers from here through the building-support tooltip differ only in the
    ''' tooltip they handle.
    ''' </summary>
    Private Sub TooltipTipoParedSetDimensions(ByRef s As Object, ByRef x As Object, ByRef y As Object, ByRef anchor As Object, ByRef text As Object) Handles TooltipTipoPared.setDimensions
        Dim anchorValue As AnchorStyles = CType(anchor, AnchorStyles)
        Dim textValue As String = CStr(text)
        CTE_Tooltip_setDimensions(s, x, y, anchorValue, textValue)
        text = textValue
        anchor = anchorValue
    End Sub

    Private Sub TooltipExigenciaHRSetDimensions(ByRef s As Object, ByRef x As Object, ByRef y As Object, ByRef anchor As Object, ByRef text As Object) Handles TooltipExigenciaHR.setDimensions
        Dim anchorValue As AnchorStyles = CType(anchor, AnchorStyles)
        Dim textValue As String = CStr(text)
        CTE_Tooltip_setDimensions(s, x, y, anchorValue, textValue)
        text = textValue
        anchor = anchorValue
    End Sub

    Private Sub TooltipTipoParedHRSetDimensions(ByRef s As Object, ByRef x As Object, ByRef y As Object, ByRef anchor As Object, ByRef text As Object) Handles TooltipTipoParedHR.setDimensions
        Dim anchorValue As AnchorStyles = CType(anchor, AnchorStyles)
        Dim textValue As String = CStr(text)
        CTE_Tooltip_setDimensions(s, x, y, anchorValue, textValue)
        text = textValue
        anchor = anchorValue
    End Sub

    Private Sub TooltipTipoParedHESetDimensions(ByRef s As Object, ByRef x As Object, ByRef y As Object, ByRef anchor As Object, ByRef text As Object) Handles TooltipTipoParedHE.setDimensions
        Dim anchorValue As AnchorStyles = CType(anchor, AnchorStyles)
        Dim textValue As String = CStr(text)
        CTE_Tooltip_setDimensions(s, x, y, anchorValue, textValue)
        text = textValue
        anchor = anchorValue
    End Sub

    Private Sub TooltipCondicionEstructuralSetDimensions(ByRef s As Object, ByRef x As Object, ByRef y As Object, ByRef anchor As Object, ByRef text As Object) Handles TooltipCondicionEstructural.setDimensions
        Dim anchorValue As AnchorStyles = CType(anchor, AnchorStyles)
        Dim textValue As String = CStr(text)
        CTE_Tooltip_setDimensions(s, x, y, anchorValue, textValue)
        text = textValue
        anchor = anchorValue
    End Sub

    Private Sub TooltipValorHESetDimensions(ByRef s As Object, ByRef x As Object, ByRef y As Object, ByRef anchor As Object, ByRef text As Object) Handles TooltipValorHE.setDimensions
        Dim anchorValue As AnchorStyles = CType(anchor, AnchorStyles)
        Dim textValue As String = CStr(text)
        CTE_Tooltip_setDimensions(s, x, y, anchorValue, textValue)
        text = textValue
        anchor = anchorValue
    End Sub

    Private Sub TooltipPropagacionInteriorSetDimensions(ByRef s As Object, ByRef x As Object, ByRef y As Object, ByRef anchor As Object, ByRef text As Object) Handles TooltipPropagacionInterior.setDimensions
        Dim anchorValue As AnchorStyles = CType(anchor, AnchorStyles)
        Dim textValue As String = CStr(text)
        CTE_Tooltip_setDimensions(s, x, y, anchorValue, textValue)
        text = textValue
        anchor = anchorValue
    End Sub

    Private Sub TooltipParedSustentanteSetDimensions(ByRef s As Object, ByRef x As Object, ByRef y As Object, ByRef anchor As Object, ByRef text As Object) Handles TooltipParedSustentante.setDimensions
        Dim anchorValue As AnchorStyles = CType(anchor, AnchorStyles)
        Dim textValue As String = CStr(text)
        CTE_Tooltip_setDimensions(s, x, y, anchorValue, textValue)
        text = textValue
        anchor = anchorValue
    End Sub

    ''' <summary>
    ''' The sector-use and evacuation-height tooltips use the Small variant of the CTE sizing
    ''' helper. Otherwise they follow the same cast and write-back steps.
    ''' </summary>
    Private Sub TooltipUsoSector1SetDimensions(ByRef s As Object, ByRef x As Object, ByRef y As Object, ByRef anchor As Object, ByRef text As Object) Handles TooltipUsoSector1.setDimensions
        Dim anchorValue As AnchorStyles = CType(anchor, AnchorStyles)
        Dim textValue As String = CStr(text)
        CTE_Tooltip_setDimensionsSmall(s, x, y, anchorValue, textValue)
        text = textValue
        anchor = anchorValue
    End Sub

    Private Sub TooltipUsoSector2SetDimensions(ByRef s As Object, ByRef x As Object, ByRef y As Object, ByRef anchor As Object, ByRef text As Object) Handles TooltipUsoSector2.setDimensions
        Dim anchorValue As AnchorStyles = CType(anchor, AnchorStyles)
        Dim textValue As String = CStr(text)
        CTE_Tooltip_setDimensionsSmall(s, x, y, anchorValue, textValue)
        text = textValue
        anchor = anchorValue
    End Sub

    Private Sub TooltipAlturaEvacuacion1SetDimensions(ByRef s As Object, ByRef x As Object, ByRef y As Object, ByRef anchor As Object, ByRef text As Object) Handles TooltipAlturaEvacuacion1.setDimensions
        Dim anchorValue As AnchorStyles = CType(anchor, AnchorStyles)
        Dim textValue As String = CStr(text)
        CTE_Tooltip_setDimensionsSmall(s, x, y, anchorValue, textValue)
        text = textValue
        anchor = anchorValue
    End Sub

    Private Sub TooltipAlturaEvacuacion2SetDimensions(ByRef s As Object, ByRef x As Object, ByRef y As Object, ByRef anchor As Object, ByRef text As Object) Handles TooltipAlturaEvacuacion2.setDimensions
        Dim anchorValue As AnchorStyles = CType(anchor, AnchorStyles)
        Dim textValue As String = CStr(text)
        CTE_Tooltip_setDimensionsSmall(s, x, y, anchorValue, textValue)
        text = textValue
        anchor = anchorValue
    End Sub

End Class
