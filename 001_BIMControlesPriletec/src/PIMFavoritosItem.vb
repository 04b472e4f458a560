''' <summary>
''' A favorite entry control that keeps its name and description in two labels; the remove button
''' does not detach it but flags and hides it, so GetFavorites in the section can skip it.
''' </summary>
Public Class PIMFavoritosItem
    Private eliminado As Boolean = False
    ''' <summary>
    ''' False once the user has removed the item, also while its form is hidden.
    ''' </summary>
    Public Function IsEnabled() As Boolean
        Return Not eliminado
    End Function
    Public Property Nombre As String
        Get
            Return LabelNombre.Text
        End Get
        Set(value As String)
            _LabelNombre.Text = value
            ' Repaints only at design time so the designer shows the new text.
            If (DesignMode) Then Invalidate()
        End Set
    End Property
    Public Property Descripcion As String
        Get
            Return LabelDescripcion.Text
        End Get
        Set(value As String)
            _LabelDescripcion.Text = value
            If (DesignMode) Then Invalidate()
        End Set
    End Property

    Private Sub ButtonRemove_Click(sender As Object, e As EventArgs) Handles ButtonRemove.Click
        ' Removal is tracked by this flag rather than by Visible, since Visible also reads False
        ' while the form is hidden.
        eliminado = True
        Visible = False
    End Sub
End Class
