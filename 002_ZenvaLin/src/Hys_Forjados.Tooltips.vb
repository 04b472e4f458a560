' Sends the setDimensions events of this form's tooltips to shared sizing routines, passing every
' argument on by reference; most go to CTE_Tooltip_setDimensions, while the two sector-use and two
' evacuation-height tooltips go to CTE_Tooltip_setDimensionsSmall.
Partial Public Class Hys_Forjados
    Inherits InterfaceControls.MyForm


    ''' <summary>
    ''' One handler serves nine tooltips through its Handles list, so another tooltip gets this
    ''' sizing by adding its event here.
    ''' </summary>
    Private Sub TooltipTipoFachada_setDimensions(ByRef sender As System.Object, ByRef e As System.EventArgs, ByRef sender_der As System.Object, ByRef anchor As System.Windows.Forms.AnchorStyles, ByRef txt As String) Handles TooltipResistenciaFuego.setDimensions, TooltipValorHR.setDimensions, TooltipPropagacionInterior.setDimensions, TooltipTipoForjado.setDimensions, TooltipExigenciaHR.setDimensions, TooltipTipoForjadoHR.setDimensions, TooltipTipoForjadoHE.setDimensions, TooltipTipos.setDimensions, TooltipValorHE.setDimensions
        CTE_Tooltip_setDimensions(sender, e, sender_der, anchor, txt)
    End Sub

    ''' <summary>
    ''' This handler and the next make the same call, so to change a tooltip's sizing, move its
    ''' event between Handles lists.
    ''' </summary>
    Private Sub TooltipUsoSector1_USO_setDimensions(ByRef sender As System.Object, ByRef e As System.EventArgs, ByRef sender_der As System.Object, ByRef anchor As System.Windows.Forms.AnchorStyles, ByRef txt As String) Handles TooltipUsoSector1.setDimensions, TooltipUsoSector2.setDimensions
        CTE_Tooltip_setDimensionsSmall(sender, e, sender_der, anchor, txt)
    End Sub

    Private Sub TooltipAlturaestos_setDimensions(ByRef sender As System.Object, ByRef e As System.EventArgs, ByRef sender_der As System.Object, ByRef anchor As System.Windows.Forms.AnchorStyles, ByRef txt As String) Handles TooltipAlturaEvacuacion1.setDimensions, TooltipAlturaEvacuacion2.setDimensions
        CTE_Tooltip_setDimensionsSmall(sender, e, sender_der, anchor, txt)
    End Sub
End Class
