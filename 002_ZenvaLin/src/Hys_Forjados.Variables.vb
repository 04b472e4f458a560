' Holds the shared state of this form: its window mode, a registry path, filter and tooltip
' objects, and several text values, then builds the form and its top bar. The filter and tooltip
' fields are declared WithEvents and start as Nothing, so any Handles-based event wiring for them
' takes effect only once an instance is assigned.
Imports EXTERNALINTERFACE
Imports System.Windows.Forms
Imports BIMControlesPriletec.BIMUtilidades
Imports InterfaceControls
Imports BIMControlesPriletec.My.Resources
Imports ZenvaLin.RevitUtilities

Partial Public Class Hys_Forjados
    Inherits InterfaceControls.MyForm

#Region "VARIABLES Y PROPIEDADES"

    Public tipoVentana As FormUtilities.Ventana = FormUtilities.Ventana.Avanzada

    ''' <summary>
    ''' Registry key path handed to the top bar in the constructor. Field initializers run before
    ''' the constructor body, so it is already set there.
    ''' </summary>
    Private hkeyReg As String = "Planillas\PIM-Priletec\Forjados"
    ''' <summary>
    ''' Created with this form as owner during field initialization, before InitializeComponent
    ''' runs.
    ''' </summary>
    Private msgError As New Working(Me)

    Private WithEvents gestion As FormUtilities.Gestion

    Private WithEvents filtroCaracteristicas As FormUtilities.FiltroCaracteristicas = Nothing

    Private WithEvents filtroCteSI_delimitacion As FormUtilities.FiltroCte = Nothing
    Private WithEvents filtroCteSI_resistencia As FormUtilities.FiltroCte = Nothing
    Private WithEvents filtroCteHE As FormUtilities.FiltroCte = Nothing

    Private filtrando As Boolean = False
    Private debugCounter As Integer = 0

    Private WithEvents Tooltip As PIMTooltip = Nothing
    Private WithEvents TooltipResistenciaFuego As PIMTooltip = Nothing
    Private WithEvents TooltipValorHR As PIMTooltip = Nothing
    Private WithEvents TooltipPropagacionInterior As PIMTooltip = Nothing
    Private WithEvents TooltipTipoForjado As PIMTooltip = Nothing
    Private WithEvents TooltipExigenciaHR As PIMTooltip = Nothing
    Private WithEvents TooltipTipoForjadoHR As PIMTooltip = Nothing
    Private WithEvents TooltipTipoForjadoHE As PIMTooltip = Nothing

    Private WithEvents TooltipTipos As PIMTooltip = Nothing
    Private WithEvents TooltipUsoSector1 As PIMTooltip = Nothing
    Private WithEvents TooltipUsoSector2 As PIMTooltip = Nothing
    Private WithEvents TooltipAlturaEvacuacion1 As PIMTooltip = Nothing
    Private WithEvents TooltipAlturaEvacuacion2 As PIMTooltip = Nothing
    Private WithEvents TooltipValorHE As PIMTooltip = Nothing

    Dim valorHR_Dnta As String = "-"
    Dim valorHR_Lntw As String = "-"
    Dim valorHE As String = ""
    Dim valorSI_fijo As String = "60"
    Dim valorSI_EI As String = ""
    Dim valorSI_R As String = ""
#End Region

    Public Sub New()
        InitializeComponent()
        ' Built after InitializeComponent, so the designer controls already exist when the top bar
        ' receives this form, the registry path and its options.
        Barrasuperior = New InterfaceControls.BarraSuperior(Me, hkeyReg, InterfaceControls.BarraSuperior.tipoForm.Normal, Nothing, True, True, Nothing)
    End Sub

End Class
