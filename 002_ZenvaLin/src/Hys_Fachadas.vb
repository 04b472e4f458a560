Imports System.Collections.Generic
Imports System.Windows.Forms
Imports System.Drawing
Imports BIMControlesPriletec.BIMUtilidades
Imports BIMControlesPriletec
Imports FormUtilities
Imports ZenvaLin.RevitUtilities
Imports InterfaceControls

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class Hys_Fachadas
    Inherits InterfaceControls.MyForm

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally makes sure the base form still releases its handle and child controls even
        ' if disposing the component container throws.
        Try
            ' The container is Nothing when no component on the form needed one, so it is checked
            ' first. When disposing is False, managed objects are left alone.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

#Region " Variables generales formulario"

    ' Variable que define que formulario se carga
    Public tipoVentana As FormUtilities.Ventana

    ''' <summary>
    ''' These Public fields can be set by any caller before the form is shown. Being reference
    ''' types, they stay Nothing until assigned.
    ''' </summary>
    Public actionToExecute As String
    Public currentFamily As String
    Public currentRteFile As String

    ''' <summary>
    ''' Nothing until assigned, so the list has to be created before entries are added or it is
    ''' enumerated.
    ''' </summary>
    Public Lista As List(Of Dictionary(Of String, String))

    Private cambiando As Boolean

    Private Barrasuperior As InterfaceControls.BarraSuperior
    Private hkeyReg As String

    Private msgError As RevitUtilities.Working

    ''' <summary>
    ''' The CTE panel list and the two option dictionaries also start as Nothing, so any loop over
    ''' them needs them created first.
    ''' </summary>
    Private ctlsCTE As List(Of PIMPanelCTE)
    Private myDatas As BIMControlesPriletec.BIMUtilidades.Datas

    Private listaOpciones As Dictionary(Of String, Caracteristica)
    Private listaOpcionesCTE As Dictionary(Of String, Caracteristica)

    Private WithEvents filtroCteHR As FiltroCte
    Private WithEvents filtroCteSI As FiltroCte
    Private filtro As Dictionary(Of String, Object)
    Private filtrando As Boolean

    ' Variable que almacena la configuración inicial del formulario, para al paso hacia atrás, se restaura la configuración
    Private opcionesMarcadas As Dictionary(Of String, String)

    ' Variable que se utiliza para la depuración
    Private debugCounter As Integer
#End Region

#Region " Pim Tooltips - Declaración "

#Region " Valores Catálogo Fachadas "
    ''' <summary>
    ''' The same rule applies to the tooltips: each handler follows whichever PIMTooltip instance
    ''' the field currently holds.
    ''' </summary>
    Private WithEvents Tooltip As PIMTooltip
    Private WithEvents TooltipIndiceRuido As PIMTooltip
    Private WithEvents TooltipZonaRuido As PIMTooltip
    Private WithEvents TooltipValorHR As PIMTooltip
    Private WithEvents TooltipEntornoEdificio As PIMTooltip
    Private WithEvents TooltipValorHE As PIMTooltip
    Private WithEvents TooltipPropagacionExterior As PIMTooltip
    Private WithEvents TooltipFachadaSustentante As PIMTooltip
    Private WithEvents TooltipUsoSector As PIMTooltip
    Private WithEvents TooltipAlturaEvacuacion As PIMTooltip

#End Region

#End Region

    ' Define el grupo de filtros establecidos a partir de las CTE y CARA
    Private WithEvents grupoFiltros As Filtrados


    ''' <summary>
    ''' These values are kept as String and are Nothing until set. The = operator in Visual Basic
    ''' treats Nothing as equal to "", but calling a String method on Nothing throws.
    ''' </summary>
    Private exigenciaHR As String


    Private valorHR As String

    Private valorHS As String
    Private valorHE As String ' Almacena el valor Thermal resistance (R (m².k/W))
#Region "Instanciación extensiones CTE"
    ''' <summary>
    ''' Like the strings above, these are Nothing until assigned, so they need the same care before
    ''' String methods are called on them.
    ''' </summary>
    Private valorSI_EI As String
    Private valorSI_R As String

#End Region

End Class
