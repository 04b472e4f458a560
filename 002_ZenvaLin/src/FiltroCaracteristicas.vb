' Links a set of checkbox-and-combo characteristics so that the checked ones act as a filter over
' a list of family rows held as column-to-value dictionaries. The constructor fills every combo
' unfiltered before attaching handlers, so that first fill triggers no update. After that, any
' combo selection or checkbox change rebuilds the filter from the checked characteristics. It then
' refills each unchecked combo with what RevitUtilities.Familias.GetValues returns under that
' filter, and raises CaracteristicaCambiada.
Imports System.Windows.Forms
Imports System.Windows.Forms.TabPage
Imports BIMControlesPriletec
Imports Autodesk.Revit

Partial Public Class FormUtilities
    Public Class FiltroCaracteristicas
        Private caracteristicas As New List(Of Caracteristica)
        Private familias As New List(Of Dictionary(Of String, String))
        ''' <summary>
        ''' Guards against re-entry: refilling a combo raises its SelectedIndexChanged, which would
        ''' call UpdateCombos again in the middle of the loop.
        ''' </summary>
        Private actualizando As Boolean = False

        Public Sub New(ByVal caracteristicas As List(Of Caracteristica), ByRef familias As List(Of Dictionary(Of String, String)))
            Me.caracteristicas = caracteristicas
            Me.familias = familias
            InicializarCombos()

            addHandlers()
        End Sub

        Private Sub addHandlers()
            For Each caract In caracteristicas
                AddHandler caract.Combo.SelectedIndexChanged, AddressOf UpdateCombos
                AddHandler caract.check.CheckedChanged, AddressOf UpdateCombos
                AddHandler caract.Combo.DropDown, AddressOf PIMPanelCTE.AdjustComboBoxWidth
            Next
        End Sub

        Private Sub InicializarCombos()
            For Each caract In caracteristicas
                With caract.Combo
                    .Items.Clear()
                    ' Column names are upper-cased for lookup, and Nothing is passed as the
                    ' filter, so no characteristic restricts the initial values.
                    .Items.AddRange(RevitUtilities.Familias.GetValues(familias, caract.columna.ToUpper, Nothing).ToArray)
                    .SelectedIndex = 0
                End With
            Next
        End Sub

        Private Sub UpdateCombos(ByVal sender As Object, ByVal e As System.EventArgs)
            If actualizando Then Return
            actualizando = True

            Dim filtro As Dictionary(Of String, String) = CrearFiltro()
            For Each caract In caracteristicas
                ' Checked combos form the filter and keep their selection; only unchecked ones are
                ' narrowed. Example: A checked at "X" and B unchecked gives the filter {A: X}, and
                ' only B is refilled.
                If Not caract.check.Checked Then
                    Dim columna As String = caract.columna.ToUpper
                    Dim aux As String = caract.Combo.Text
                    With caract.Combo
                        .Items.Clear()
                        .Items.AddRange(RevitUtilities.Familias.GetValues(familias, columna, filtro).ToArray)
                        ' Keeps the previous choice when it survives the new filter, otherwise
                        ' falls back to the first value.
                        If .Items.Contains(aux) Then
                            .SelectedItem = aux
                        Else
                            .SelectedIndex = 0
                        End If
                    End With
                End If
            Next
            actualizando = False
            RaiseEvent CaracteristicaCambiada(sender, e)
        End Sub

        Private Function CrearFiltro() As Dictionary(Of String, String)
            Dim filtro As New Dictionary(Of String, String)
            For Each caract In caracteristicas
                Dim chequeado As Boolean = caract.check.Checked()
                If chequeado Then
                    ' Two checked characteristics whose columns differ only in case give the same
                    ' key, and Add throws.
                    filtro.Add(caract.columna.ToUpper, caract.Combo.Text)
                End If
            Next
            Return filtro
        End Function

        Public Function isFiltering() As Boolean
            For Each caract In caracteristicas
                Dim chequeado As Boolean = caract.check.Checked()
                If chequeado Then
                    Return True
                End If
            Next
            Return False
        End Function
        Public Event CaracteristicaCambiada(ByVal sender As Object, ByVal e As EventArgs)

    End Class
End Class
