' Holds the shared helpers for characteristic combos. Gestion fills each option's combo with the
' distinct values of that property across a list of PIMItemFamilia. It forwards any combo or
' checkbox change as OptionChanged, passing the whole option dictionary along. Caracteristica
' pairs a combo with a PIMCheckBox and an overlay label: checking the box hides the combo and
' shows its current text in the label in its place.
Imports BIMControlesPriletec
Imports Autodesk.Revit
Imports Autodesk.Revit.DB
Imports System.Windows.Forms

Public Class FormUtilities

    Public Class Gestion

        ''' <summary>
        ''' Keys are the property names passed to getProperty when filling; values hold the combo
        ''' and an optional checkbox.
        ''' </summary>
        Private opciones As Dictionary(Of String, Caracteristica) = Nothing
        Private _filtradas As List(Of PIMItemFamilia) = Nothing
        Public Event OptionChanged(ByVal sender As Object, ByVal e As System.EventArgs, ByVal opciones As Dictionary(Of String, Caracteristica))

        Public Sub New(ByVal op As Dictionary(Of String, Caracteristica), ByVal filtradas As List(Of PIMItemFamilia))
            opciones = op
            _filtradas = filtradas
            addEvents()
            Fillfiltros(_filtradas)
        End Sub


        Public Sub addEvents()
            For Each columna In opciones.Keys
                Dim filtro = opciones(columna)
                With filtro.Combo
                    AddHandler .SelectedIndexChanged, AddressOf OptionsTextChanged
                    ' Picking an item also changes the text, so one pick can raise OptionChanged
                    ' twice.
                    AddHandler .TextChanged, AddressOf OptionsTextChanged
                    AddHandler .DropDown, AddressOf PIMPanelCTE.AdjustComboBoxWidth
                End With

                If filtro.check IsNot Nothing Then
                    AddHandler filtro.check.CheckedChanged, AddressOf OptionsTextChanged
                End If
            Next
        End Sub

        Private Sub OptionsTextChanged(ByVal sender As Object, ByVal e As EventArgs)
            RaiseEvent OptionChanged(sender, e, opciones)
        End Sub

        Public Sub Fillfiltros(ByVal filtradas As List(Of PIMItemFamilia))
            Try
                For Each _opcion In opciones.Keys
                    Dim combo As ComboBox = opciones(_opcion).Combo
                    combo.Items.Clear()
                    For Each item In filtradas

                        Dim aux As String = item.getProperty(_opcion).ToString

                        ' Values are compared as strings, so items whose properties print the same
                        ' collapse into one entry, kept in first-seen order.
                        If Not combo.Items.Contains(aux) Then
                            combo.Items.Add(aux)
                        End If
                    Next
                    If combo.Items.Count > 0 Then combo.Text = combo.Items.Item(0).ToString


                    ' The Tag keeps a reference to the filled item collection.
                    combo.Tag = combo.Items
                Next
            Catch ex As Exception

            End Try
        End Sub

    End Class


    Public Class Caracteristica
        Public Combo As ComboBox
        Public check As PIMCheckBox
        Public columna As String
        Private label As Label

        Public Sub New(ByVal cb As ComboBox, ByVal ch As PIMCheckBox, Optional columna As String = "")
            Me.Combo = cb
            Me.check = ch
            Me.columna = columna
            ' The combo starts disabled when the box is already checked.
            Me.Combo.Enabled = Not check.Checked()

            AddHandler ch.CheckedChanged, AddressOf PimCheckedChanged
            CreateLabel()
        End Sub

        Private Sub PimCheckedChanged()
            ' The label text is captured at the moment of checking, so it shows the value chosen
            ' when the combo was frozen.
            label.Text = Combo.Text
            Combo.Enabled = Not check.Checked
            Combo.Visible = Not check.Checked
            label.Visible = check.Checked()
        End Sub

        Private Sub CreateLabel()
            label = New System.Windows.Forms.Label
            ' The label copies the combo's parent and bounds, so the combo must already sit on its
            ' container when the Caracteristica is built; it is placed 2 pixels lower to line up
            ' with the combo's text.
            label.Parent = Me.Combo.Parent
            label.Location = New System.Drawing.Point(Me.Combo.Location.X, Me.Combo.Location.Y + 2)
            label.Size = Me.Combo.Size
            label.AutoSize = False
            label.AutoEllipsis = True
            label.Font = New System.Drawing.Font(label.Font.FontFamily, label.Font.Size + 1, System.Drawing.FontStyle.Bold)
        End Sub

    End Class

End Class
