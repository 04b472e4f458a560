' Launcher form where each picture-box button closes the form, opens one catalogue window modally
' over the Revit main window, and then copies that window's chosen action, family and file back
' into its own public fields. Hover feedback is wired once the form is shown: each PictureBox
' placed directly on the form gets handlers that show its ErrorImage while the mouse moves over it
' and clear the image when the mouse leaves. The public fields are the form's result, and they
' keep their initial values when no button is clicked.
Imports System.Runtime.InteropServices
Imports System.Windows.Forms
Imports System
Imports System.Windows
Imports Autodesk.Revit.UI
Imports Autodesk.Revit.ApplicationServices
Imports BIMControlesPriletec.BIMUtilidades
Imports BIMControlesPriletec
Imports InterfaceControls
Imports BIMUI

Public Class Hys_Buscador

    Dim Barrasuperior As BarraSuperior
    Dim hkeyReg As String = "Planillas\PIM-Priletec\Buscador"

    Private WithEvents TooltipFavoritos As BIMUtilidades.PIMTooltip = Nothing

    ' Propiedades públicas
    Public actionToExecute As String = Nothing
    Public currentFamily As String = Nothing
    Public currentRteFile As String = Nothing
    ''' <summary>
    ''' Defaults to Walls, so with no selection the form still reports Walls; the facade, partition
    ''' and party-wall handlers also set Walls explicitly.
    ''' </summary>
    Public tipoFamilia As RevitUtilities.Familias.FamilyType = RevitUtilities.Familias.FamilyType.Walls

    Sub New()

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        Barrasuperior = New BarraSuperior(Me, hkeyReg, BarraSuperior.tipoForm.Standar, Nothing, True, True, Nothing)

    End Sub

    Private Sub Hys_Buscador_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown

        ' Me.Controls lists only top-level controls, so a PictureBox nested inside a panel or
        ' other container gets no hover handlers.
        For Each pb As Control In Me.Controls

            If TypeOf (pb) Is PictureBox Then
                AddHandler pb.MouseMove, AddressOf mueve
                AddHandler pb.MouseLeave, AddressOf sale
            End If

        Next

    End Sub

    Private Sub mueve(ByVal sender As System.Object, e As MouseEventArgs)
        Dim p As PictureBox = CType(sender, PictureBox)
        ' The ErrorImage property is reused here as the hover picture, so each button's highlight
        ' image has to be set in that property.
        p.Image = p.ErrorImage
    End Sub

    Private Sub sale(ByVal sender As System.Object, e As EventArgs)
        Dim p1 As PictureBox = CType(sender, PictureBox)
        ' Clearing Image leaves the box with no picture until the mouse moves over it again.
        p1.Image = Nothing
    End Sub

    Private Sub cubiertas_Click(ByVal sender As System.Object, e As System.EventArgs) Handles cubiertas.Click

        ' The launcher is hidden and closed first so it is gone while the catalogue is open;
        ' ShowDialog blocks, so the copy-back lines below run only after the catalogue window is
        ' dismissed.
        CloseBuscador()
        Dim _formTabla As New Hys_Cubiertas()
        _formTabla.tipoVentana = FormUtilities.Ventana.Express
        _formTabla.ShowDialog(RevitUtilities.ApplicationRevit.GetRevitWindowHandle)
        Me.actionToExecute = _formTabla.actionToExecute
        Me.currentFamily = _formTabla.currentFamily
        Me.currentRteFile = _formTabla.currentRteFile
        ' Roofs is fixed here rather than read from the window, because this catalogue only offers
        ' roof families.
        Me.tipoFamilia = RevitUtilities.Familias.FamilyType.Roofs

    End Sub

    Private Sub fachadas_Click(ByVal sender As System.Object, e As System.EventArgs) Handles fachadas.Click

        CloseBuscador()
        Dim _formTabla As New Hys_Fachadas()
        _formTabla.tipoVentana = FormUtilities.Ventana.Express
        _formTabla.ShowDialog(RevitUtilities.ApplicationRevit.GetRevitWindowHandle)
        Me.actionToExecute = _formTabla.actionToExecute
        Me.currentFamily = _formTabla.currentFamily
        Me.currentRteFile = _formTabla.currentRteFile
        Me.tipoFamilia = RevitUtilities.Familias.FamilyType.Walls

    End Sub

    Private Sub Forjados_Click(ByVal sender As System.Object, e As System.EventArgs) Handles forjados.Click

        CloseBuscador()
        Dim _formTabla As New Hys_Forjados()
        _formTabla.tipoVentana = FormUtilities.Ventana.Express
        _formTabla.ShowDialog(RevitUtilities.ApplicationRevit.GetRevitWindowHandle)
        Me.actionToExecute = _formTabla.actionToExecute
        Me.currentFamily = _formTabla.currentFamily
        Me.currentRteFile = _formTabla.currentRteFile
        ' Floors, matching the paving handler below.
        Me.tipoFamilia = RevitUtilities.Familias.FamilyType.Floors

    End Sub

    Private Sub Tabiques_Click(ByVal sender As System.Object, e As System.EventArgs) Handles tabiques.Click

        CloseBuscador()
        Dim _formTabla As New Hys_Tabiqueria()
        _formTabla.tipoVentana = FormUtilities.Ventana.Express
        _formTabla.ShowDialog(RevitUtilities.ApplicationRevit.GetRevitWindowHandle)
        Me.actionToExecute = _formTabla.actionToExecute
        Me.currentFamily = _formTabla.currentFamily
        Me.currentRteFile = _formTabla.currentRteFile
        Me.tipoFamilia = RevitUtilities.Familias.FamilyType.Walls

    End Sub

    Private Sub Adoquines_Click(ByVal sender As System.Object, e As System.EventArgs) Handles adoquines.Click

        CloseBuscador()
        Dim _formTabla As New Hys_Adoquines()
        _formTabla.tipoVentana = FormUtilities.Ventana.Express
        _formTabla.ShowDialog(RevitUtilities.ApplicationRevit.GetRevitWindowHandle)
        Me.actionToExecute = _formTabla.actionToExecute
        Me.currentFamily = _formTabla.currentFamily
        Me.currentRteFile = _formTabla.currentRteFile
        Me.tipoFamilia = RevitUtilities.Familias.FamilyType.Floors

    End Sub

    Private Sub Medianerias_Click(ByVal sender As System.Object, e As System.EventArgs) Handles medianerias.Click

        CloseBuscador()
        Dim _formTabla As New Hys_Medianerias()
        _formTabla.tipoVentana = FormUtilities.Ventana.Express
        _formTabla.ShowDialog(RevitUtilities.ApplicationRevit.GetRevitWindowHandle)
        Me.actionToExecute = _formTabla.actionToExecute
        Me.currentFamily = _formTabla.currentFamily
        Me.currentRteFile = _formTabla.currentRteFile
        Me.tipoFamilia = RevitUtilities.Familias.FamilyType.Walls

    End Sub

    ''' <summary>
    ''' Favourites mix categories, so the family type is copied back from the window too.
    ''' </summary>
    Private Sub Favoritos_Click(sender As Object, e As EventArgs) Handles Favoritos.Click

        CloseBuscador()
        Dim _formTabla As New Hys_Favoritos()
        ' Unlike the other handlers, tipoVentana is not set, so the favourites window opens in its
        ' own default mode.
        _formTabla.ShowDialog(RevitUtilities.ApplicationRevit.GetRevitWindowHandle)
        Me.actionToExecute = _formTabla.actionToExecute
        Me.currentFamily = _formTabla.currentFamily
        Me.currentRteFile = _formTabla.currentRteFile
        Me.tipoFamilia = _formTabla.tipoFamilia

    End Sub

    Private Sub CloseBuscador()

        Try

            ' Closes through the title-bar helper with its Cerrar button, passing False and an
            ' empty string as its extra arguments.
            Barrasuperior.CerrarVentana(BarraSuperior.BotonMarcado.Cerrar, False, "")
            Me.Visible = False
            Me.Close()

        Catch ex As System.Exception

        End Try

    End Sub

    ''' <summary>
    ''' Empty; all setup happens in the constructor and the Shown handler.
    ''' </summary>
    Private Sub Hys_Buscador_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
End Class
