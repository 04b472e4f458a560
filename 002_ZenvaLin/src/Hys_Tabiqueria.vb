' Declares the state of a form that inherits InterfaceControls.MyForm: WithEvents buttons, a combo
' box and check boxes, filter and tooltip objects whose events the class can handle through
' Handles clauses, and plain fields holding lists, dictionaries and strings. Only the declarations
' are set here, and none of the reference fields are given an initial value.
Imports System.Drawing.Bitmap
Imports Autodesk.Revit.UI
Imports ZenvaLin.RevitUtilities
Imports ZenvaLin.FuncionesUtiles
Imports ZenvaLin.FormUtilities
Imports ZenvaLin.BIMControlesPriletec
Imports BIMControlesPriletec.BIMUtilidades
Imports ZenvaLin.BIMCertificacion

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Hys_Tabiqueria
    Inherits InterfaceControls.MyForm

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declaring these controls WithEvents lets methods of this class subscribe to their events
    ''' with Handles clauses, instead of attaching handlers by hand.
    ''' </summary>
    Friend WithEvents InfoButton_TipoPared As System.Windows.Forms.Button
    Friend WithEvents InfoButton_TipoParedHE As System.Windows.Forms.Button
    Friend WithEvents InfoButton_ExigenciaHR As System.Windows.Forms.Button
    Friend WithEvents BtnZonaClimatica As System.Windows.Forms.Button
    Friend WithEvents ImgReload As System.Windows.Forms.Button
    Friend WithEvents ButtonLeyendaFamilias As System.Windows.Forms.Button
    Friend WithEvents cteHR_Tipo As System.Windows.Forms.ComboBox
    Friend WithEvents H_HR_Otras As BIMControlesPriletec.PIMCheckBox
    Friend WithEvents H_HR_Silensis As BIMControlesPriletec.PIMCheckBox
    Friend WithEvents InfoButton_ValoresHR As System.Windows.Forms.Button
    Friend WithEvents InfoButton_AlturaEvacuacion_1 As Button
    Friend WithEvents InfoButton_UsoSector_1 As Button
    Friend WithEvents InfoButton_AlturaEvacuacion_2 As Button
    Friend WithEvents InfoButton_UsoSector_2 As Button
    Friend WithEvents InfoButton_OpcionSimplificada As Button
    Friend WithEvents InfoButton_TipoParedHR As Button
    Friend WithEvents LabelHRBandas As Label
    Friend WithEvents Label20 As Label

    ''' <summary>
    ''' One As clause makes all three fields String; being Public, code outside the form can set or
    ''' read them.
    ''' </summary>
    Public actionToExecute, currentFamily, currentRteFile As String
    ''' <summary>
    ''' Holds Nothing until something assigns it, so code must assign it before reading it.
    ''' </summary>
    Public Lista As List(Of Dictionary(Of String, String))

    Dim Barrasuperior As InterfaceControls.BarraSuperior

    Private WithEvents gestion As Gestion

    ''' <summary>
    ''' Dim at class level makes the field Private, and it stays Nothing until it is assigned.
    ''' </summary>
    Dim ctlsCTE As List(Of BIMControlesPriletec.PIMPanelCTE)
    Dim myDatas As BIMControlesPriletec.BIMUtilidades.Datas

    Dim listaOpciones, listaOpcionesCTE As Dictionary(Of String, Caracteristica)

    Private WithEvents filtroCaracteristicas As FiltroCaracteristicas
    ''' <summary>
    ''' All three names share the FiltroCte type, and each one's events can be handled separately.
    ''' </summary>
    Private WithEvents filtroCteSI_delimitacion, filtroCteSI_pared, filtroCteHE As FiltroCte

    Dim filtro As Dictionary(Of String, Object)
    Dim opcionesMarcadas As Dictionary(Of String, String)

    Private labelHoja1 As Label
    Private labelHoja2 As Label
    Private labelHoja3 As Label

    ''' <summary>
    ''' Every tooltip here is a WithEvents PIMTooltip field.
    ''' </summary>
    Private WithEvents Tooltip, TooltipTipoPared, TooltipExigenciaHR, TooltipTipoParedHR, TooltipTipoParedHE As BIMControlesPriletec.BIMUtilidades.PIMTooltip
    Private WithEvents TooltipCondicionEstructural, TooltipValorHE, TooltipPropagacionInterior, TooltipParedSustentante, TooltipUsoSector1, TooltipUsoSector2 As BIMControlesPriletec.BIMUtilidades.PIMTooltip
    Private WithEvents TooltipAlturaEvacuacion1, TooltipAlturaEvacuacion2 As BIMControlesPriletec.BIMUtilidades.PIMTooltip

    Private WithEvents grupoFiltros As BIMControlesPriletec.BIMUtilidades.Filtrados
    Dim exigenciaHR As String
    Dim valorARA As String
    Dim valorHE As String

    ''' <summary>
    ''' Unlike valorSI_EI and valorSI_R, this value is a compile-time constant and cannot be
    ''' reassigned.
    ''' </summary>
    Const valorSI_Fijo As String = "60"
    Dim valorSI_EI As String
    Dim valorSI_R As String

End Class
