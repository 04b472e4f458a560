' Shows a titled group of favorites and converts between a list of BasicSolution values and item
' controls in PanelItems. SetFavorites replaces all panel contents with one item per entry, and
' GetFavorites builds a new list from the items the user has not removed, so removals made in the
' UI show up there.
Imports System.Windows.Forms
Imports BIMUtilidades

Public Class PIMFavoritosSeccion

    Public Property Titulo As String
        Get
            Return LabelTitulo.Text
        End Get
        Set(value As String)
            LabelTitulo.Text = value
            If (DesignMode) Then Invalidate()
        End Set
    End Property

    Public Sub SetFavorites(ByVal itemList As List(Of BasicSolution))
        ' Copied with ToList first, because disposing a child also detaches it from the collection
        ' being iterated.
        For Each ctrl In PanelItems.Controls.Cast(Of Control)().ToList()
            ctrl.Dispose()
        Next
        PanelItems.Controls.Clear()

        For Each itemSrc In itemList
            Dim nodoHoja As New PIMFavoritosItem
            nodoHoja.Nombre = itemSrc.referencia
            nodoHoja.Descripcion = itemSrc.descripcion
            PanelItems.Controls.Add(nodoHoja)
        Next
    End Sub

    Public Function GetFavorites() As List(Of BasicSolution)
        Dim fav As New List(Of BasicSolution)

        For Each item In PanelItems.Controls.OfType(Of PIMFavoritosItem)()
            If item.IsEnabled() Then
                fav.Add(New BasicSolution(item.Nombre, item.Descripcion))
            End If
        Next

        Return fav
    End Function

    Public Structure Favorito
        Dim nombre As String
        Dim descripcion As String
    End Structure
End Class
