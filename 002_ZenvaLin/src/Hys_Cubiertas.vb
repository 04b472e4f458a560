Imports System.Collections.Generic
Imports BIMControlesPriletec
Imports BIMControlesPriletec.BIMUtilidades
Imports System.ComponentModel
Imports System.Xml.XPath
Imports System.Xml.Serialization
Imports System.Drawing
Imports System.Diagnostics
Imports System.Windows.Forms
Imports Microsoft.Win32
Imports InterfaceControls
Imports Autodesk.Revit.UI
Imports Autodesk.Revit.DB
Imports Autodesk.Revit.ApplicationServices
Imports FormUtilities
Imports System.Windows.Media.TextFormatting

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class Hys_Cubiertas
    Inherits InterfaceControls.MyForm

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes MyBase.Dispose run even if disposing the components throws, so the
        ' form's own resources are still released.
        Try
            ' When disposing is False the call comes from the finalizer, and other managed objects
            ' must not be touched then. components is Nothing when no designer component needed a
            ' container.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    Public actionToExecute As String
    Public currentFamily As String
    Public currentRteFile As String
    ''' <summary>
    ''' Public and without an initializer, so it is Nothing until something assigns it. Any code
    ''' that reads it earlier must check for Nothing.
    ''' </summary>
    Public Lista As List(Of Dictionary(Of String, String))

    Dim Barrasuperior As BarraSuperior

    'Clase para gestión de mensajes de error

    '----LA GESTIÓN DE FAMILIAS ES COMPARTIDA CON LA APLICACIÓN DE REVIT-----

    'Colecciones de controles CTE
    Private ctlsCTE As List(Of PIMPanelCTE)
    Private myDatas As BIMUtilidades.Datas

    'Listas de opciones
    Dim listaOpciones As Dictionary(Of String, Caracteristica)
    ''' <summary>
    ''' Both option dictionaries are keyed by string. Adding a duplicate key with Add throws
    ''' ArgumentException, while assigning through the indexer overwrites the existing entry.
    ''' </summary>
    Dim listaOpcionesCTE As Dictionary(Of String, Caracteristica)

    ''' <summary>
    ''' Nothing until created. Values are typed Object, so each read needs a cast or late binding to
    ''' reach the real type.
    ''' </summary>
    Dim filtro As Dictionary(Of String, Object)

    Dim opcionesMarcadas As Dictionary(Of String, String)

#Region "TOOLTIPS Y AYUDAS"

#End Region


    'LISTAS PRINCIPALES

    ''' <summary>
    ''' These result strings start as Nothing, not as an empty string. VB's = operator treats the
    ''' two as equal, but members such as Length or Trim throw on Nothing.
    ''' </summary>
    Dim valorHR As String
    Dim valorExigenciaHR As String

    Dim valorHE As String

    Dim valorHS As String

End Class
