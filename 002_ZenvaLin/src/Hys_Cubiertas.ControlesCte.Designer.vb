Partial Public Class Hys_Cubiertas
    Inherits InterfaceControls.MyForm

    Friend WithEvents InfoButton_ValorHS As Button
    Friend WithEvents cteHS_Valor As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents cteHSPanelCubiertaInclinada As Panel
    Friend WithEvents HS_Tipo_Teja As ComboBox
    Friend WithEvents cteHSPanelCubiertaPlana As Panel
    Friend WithEvents HS_Proteccion As ComboBox
    Friend WithEvents HS_Usuario As ComboBox
    Friend WithEvents HS_Uso_Cubierta As ComboBox
    Friend WithEvents cteSI_Valor As Label
    Friend WithEvents InfoButton_PropagacionExterior As Button
    Friend WithEvents Label11 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents Label16 As Label
    Friend WithEvents Label20 As Label
    Friend WithEvents Label19 As Label
    Friend WithEvents Label18 As Label
    Friend WithEvents Label17 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents BtnCteHr As Button
    Friend WithEvents BtnCteHe As Button
    Friend WithEvents BtnCteHs As Button
    Friend WithEvents BtnCteSi As Button
    Friend WithEvents cteHR_Exigencia As Label
    Friend WithEvents Label26 As Label
    Friend WithEvents InfoButton_ResistenciaFuego As Button
    Friend WithEvents Label24 As Label
    Friend WithEvents Label23 As Label
    Friend WithEvents InfoButton_ValorHE As Button
    Friend WithEvents Label21 As Label
    Friend WithEvents InfoButton_ValorHR As Button
    Friend WithEvents cteHR_Valor As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents BtnZonaClimatica As Button
    Friend WithEvents ButtonLeyendaFamilias As Button
    Friend WithEvents HS_TipoCubierta As ComboBox
    Friend WithEvents PimGrupo2 As BIMControlesPriletec.PIMGrupo
    Friend WithEvents BtnCteSe As Button
    Friend WithEvents PimPanelCTE1 As BIMControlesPriletec.PIMPanelCTE
    Friend WithEvents BtnPropagacionInterior As Button

    Private WithEvents gestion As FormUtilities.Gestion

    Private WithEvents filtroCaracteristicas As FormUtilities.FiltroCaracteristicas


    Private WithEvents filtroCteHS As FormUtilities.FiltroCte

    Private WithEvents filtroCteHR As FormUtilities.FiltroCte

    Private WithEvents Tooltip As BIMControlesPriletec.BIMUtilidades.PIMTooltip
    Private WithEvents TooltipIndiceRuido As BIMControlesPriletec.BIMUtilidades.PIMTooltip
    Private WithEvents TooltipZonaRuido As BIMControlesPriletec.BIMUtilidades.PIMTooltip
    Private WithEvents TooltipValorHR As BIMControlesPriletec.BIMUtilidades.PIMTooltip
    Private WithEvents TooltipValorHE As BIMControlesPriletec.BIMUtilidades.PIMTooltip
    Private WithEvents TooltipPropagacionExterior As BIMControlesPriletec.BIMUtilidades.PIMTooltip
    Private WithEvents TooltipResistenciaFuego As BIMControlesPriletec.BIMUtilidades.PIMTooltip
End Class
