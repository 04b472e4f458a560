' Chains combos into a cascade where each combo's values come from
' RevitUtilities.Familias.GetValues for its column. The filter for each combo is built from the
' current text of every combo before it. A selection change in combo i refills combo i+1. Setting
' that combo's SelectedIndex to 0 after clearing it raises its own SelectedIndexChanged, so the
' refill runs on down the chain until the last combo raises FiltroCteCambiado.
Imports System.Data.SqlTypes
Imports BIMControlesPriletec
Imports System.Windows.Forms

Partial Public Class FormUtilities
    Public Class FiltroCte
        Private caracteristicas As New List(Of KeyValuePair(Of ComboBox, String))
        Private familias As New List(Of Dictionary(Of String, String))

        Public Sub New(ByVal caracteristicas As List(Of KeyValuePair(Of Windows.Forms.ComboBox, String)), ByRef familias As List(Of Dictionary(Of String, String)))
            Me.caracteristicas = caracteristicas
            Me.familias = familias
            ' Handlers are attached before the first combo is filled, so that fill cascades
            ' through every later combo during construction; the closing FiltroCteCambiado fires
            ' before any caller can have subscribed.
            addHandlers()

            Dim combo = caracteristicas.Item(0).Key
            combo.Items.Clear()
            combo.Items.AddRange(RevitUtilities.Familias.GetValues(familias, caracteristicas.Item(0).Value.ToUpper, Nothing).ToArray)
            combo.SelectedIndex = 0
        End Sub

        Private Sub addHandlers()
            For Each pareja In caracteristicas
                AddHandler pareja.Key.SelectedIndexChanged, AddressOf CambiarCaracteristica
                AddHandler pareja.Key.DropDown, AddressOf PIMPanelCTE.AdjustComboBoxWidth
            Next
        End Sub


        Public Event FiltroCteCambiado(ByVal sender As Object, ByVal e As EventArgs)

        Private Sub CambiarCaracteristica(sender As Object, e As EventArgs)
            If TypeOf sender Is ComboBox Then
                Dim indiceCombo = IndiceCaracteristica(CType(sender, ComboBox))
                Dim combo = caracteristicas.Item(indiceCombo)
                Dim clave = combo.Key

                '-- Si quedan niveles por recorrer, obtengo el siguiente combo y actualizo sus elementos
                If indiceCombo < caracteristicas.Count - 1 Then
                    UpdateCombo(indiceCombo + 1)
                Else
                    RaiseEvent FiltroCteCambiado(sender, e)
                End If

            End If
        End Sub

        Private Sub UpdateCombo(ByVal comboIndex As Integer)
            Dim siguiente = caracteristicas.Item(comboIndex)
            Dim combo As ComboBox = siguiente.Key
            Dim columna As String = siguiente.Value.ToUpper
            Dim filtro As Dictionary(Of String, String) = CrearFiltro(comboIndex)

            combo.Items.Clear()
            combo.Items.AddRange(RevitUtilities.Familias.GetValues(familias, columna, filtro).ToArray)
            combo.SelectedIndex = 0
        End Sub

        Private Function CrearFiltro(ByVal index As Integer) As Dictionary(Of String, String)
            Dim filtro As New Dictionary(Of String, String)
            ' Uses only the combos before index: for index 2 the filter is {column0: text0,
            ' column1: text1}, and index 0 gives an empty filter.
            For i = 0 To index - 1
                filtro.Add(caracteristicas.Item(i).Value.ToUpper(), caracteristicas.Item(i).Key.Text)
            Next
            Return filtro
        End Function

        Private Function IndiceCaracteristica(ByVal combo As ComboBox) As Integer
            Dim dev As Integer = 0
            For Each pareja In caracteristicas
                If pareja.Key Is combo Then
                    Return dev
                End If
                dev += 1
            Next
            ' A combo that is not in the list is treated as index 0, the same as the first one.
            Return 0
        End Function
    End Class

End Class
