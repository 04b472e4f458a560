' Declares the child controls and state fields of a Windows Forms dialog derived from
' InterfaceControls.MyForm; no field is initialized here, so each reference starts as Nothing
' until it is assigned.
Imports FormUtilities

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class Hys_Forjados
    Inherits InterfaceControls.MyForm

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'Properties of Controls form
    Friend WithEvents InfoButton_AlturaEvacuacion_1 As System.Windows.Forms.Button
    Friend WithEvents InfoButton_UsoSector_1 As System.Windows.Forms.Button
    Friend WithEvents InfoButton_ValorHE As System.Windows.Forms.Button
    Friend WithEvents H_HR_Otras As BIMControlesPriletec.PIMCheckBox
    Friend WithEvents H_HR_Silensis As BIMControlesPriletec.PIMCheckBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents InfoButton_TipoForjado As System.Windows.Forms.Button

    ''' <summary>
    ''' These public fields can be read and written by any caller, so they carry values into and out
    ''' of the form without properties or validation.
    ''' </summary>
    Public actionToExecute As String
    Public currentFamily As String
    Public currentRteFile As String
    Public Lista As List(Of Dictionary(Of String, String))


    Private Barrasuperior As InterfaceControls.BarraSuperior

    Private ctlsCTE As List(Of BIMControlesPriletec.PIMPanelCTE)
    Private myDatas As BIMControlesPriletec.BIMUtilidades.Datas

    Private listaOpciones As Dictionary(Of String, FormUtilities.Caracteristica)
    Private listaOpcionesCTE As Dictionary(Of String, FormUtilities.Caracteristica)

    ''' <summary>
    ''' Values are typed Object, so entries can hold any kind of value and callers must cast them
    ''' when reading.
    ''' </summary>
    Private filtro As Dictionary(Of String, Object)
    Private opcionesMarcadas As Dictionary(Of String, String)

End Class
