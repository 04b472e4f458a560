' Declares the controls and state fields of a Windows Forms form built on
' InterfaceControls.MyForm, and releases its designer component container on disposal. The
' controls are declared WithEvents so the class's other members can handle their events with
' Handles clauses. The remaining fields hold the form's data lists, filters, tooltips and helper
' objects, shared by the rest of the partial class.
Imports System.ComponentModel
Imports BIMControlesPriletec.BIMUtilidades
Imports FormUtilities
Imports InterfaceControls
Imports WARNINGS_AND_ERRORS.WARNING
Imports BIMControlesPriletec

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Hys_Medianerias
    Inherits InterfaceControls.MyForm

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base Dispose still runs when disposing the component
        ' container throws.
        Try
            ' Contained components are released only on an explicit Dispose (disposing True) and
            ' only if the container was ever created, so the finalizer path skips managed cleanup.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    Friend WithEvents BtnCteSe As Button
    Friend WithEvents InfoButton_ValorHE As Button
    Friend WithEvents InfoButton_CondicionEstructural As Button
    Friend WithEvents Label1 As Label
    Friend WithEvents cteSI_ValorEI As Label
    Friend WithEvents H_MedianeriaSustentante As BIMControlesPriletec.PIMCheckBox
    Friend WithEvents H_Propagacion_Exterior As BIMControlesPriletec.PIMCheckBox
    Friend WithEvents InfoButton_ValorHR As Button
    Friend WithEvents cteHR_ValorHR As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents PanelMedianeria As Panel
    Friend WithEvents Label12 As Label
    Friend WithEvents cteSI_ValorR As Label
    Friend WithEvents Label18 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents SI_Altura_Evacuacion As ComboBox
    Friend WithEvents SI_Situacion_Recinto As ComboBox
    Friend WithEvents SI_Uso_Edificio As ComboBox
    Friend WithEvents BtnZonaClimatica As Button
    Friend WithEvents ButtonLeyendaFamilias As Button
    Friend WithEvents InfoButton_MedianeriaSustentante As Button
    Friend WithEvents InfoButton_PropagacionExterior As Button
    Friend WithEvents InfoButton_AlturaEvacuacion As Button
    Friend WithEvents InfoButton_UsoSector As Button

    ''' <summary>
    ''' Public fields, so code outside the form can read or set them directly.
    ''' </summary>
    Public actionToExecute As String
    Public currentFamily As String
    Public currentRteFile As String


    ''' <summary>
    ''' Each list entry is one record of string keys mapped to string values.
    ''' </summary>
    Public Lista As List(Of Dictionary(Of String, String))


    Private Barrasuperior As BarraSuperior

    ''' <summary>
    ''' WithEvents lets events raised by this object be handled in the class through Handles
    ''' clauses.
    ''' </summary>
    Private WithEvents gestion As Gestion

    Private ctlsCTE As List(Of PIMPanelCTE)

    ' Revisión.
    Private myDatas As BIMUtilidades.Datas

    ' Características a configurar
    Private listaOpciones As Dictionary(Of String, Caracteristica)
    ''' <summary>
    ''' Keyed by string, matching the listaOpciones dictionary above.
    ''' </summary>
    Private listaOpcionesCTE As Dictionary(Of String, Caracteristica)

    ' Datos
    Private WithEvents filtroCaracteristicas As FiltroCaracteristicas
    Private WithEvents filtroCteSI As FiltroCte

    ' Filtrando
    Private filtro As Dictionary(Of String, Object)
    Private opcionesMarcadas As Dictionary(Of String, String)

    ''' <summary>
    ''' Dim at class level declares a private field, the same as Private.
    ''' </summary>
    Dim WithEvents Tooltip As PIMTooltip

    Dim WithEvents TooltipValorHR As PIMTooltip

    Dim WithEvents TooltipValorHE As PIMTooltip
    Dim WithEvents TooltipCondicionEstructural As PIMTooltip

    Dim WithEvents TooltipPropagacionExterior As PIMTooltip
    Dim WithEvents TooltipMedianeriaSustentante As PIMTooltip
    Dim WithEvents TooltipUsoSector As PIMTooltip
    Dim WithEvents TooltipAlturaEvacuacion As PIMTooltip

    ''' <summary>
    ''' Also WithEvents, so its events can be handled in the class.
    ''' </summary>
    Dim WithEvents grupoFiltros As Filtrados

    ' VARIABLES PARA LOS CÁLCULOS

End Class
