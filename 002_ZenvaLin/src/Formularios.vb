' Provides static form helpers. DimensionarDialogo switches a dialog between the compact Express
' layout and the full one, then fixes its height and centres it vertically. ObtenerValoresPosibles
' lists the distinct values of one column across dictionary rows. MostrarAvisoEspesor shows an
' informational message reminding the user to change the insulation thickness to the given value.
Imports Autodesk
Imports Autodesk.Revit.UI
Imports BIMControlesPriletec

Partial Public Class FormUtilities

    Public Class Formularios

        Public Shared Sub DimensionarDialogo(ByVal formulario As Windows.Forms.Form, ByVal controles As List(Of Windows.Forms.Control), altoMin As Integer, altoMax As Integer, ByVal estado As Ventana)
            Try
                ' Raise the maximum and clear the minimum first so that a previous size lock does
                ' not clamp the new Height.
                formulario.MaximumSize = New System.Drawing.Size(formulario.Width, 10000)
                formulario.MinimumSize = New System.Drawing.Size(formulario.Width, 0)

                For Each control In controles
                    If estado = Ventana.Express Then
                        ' In Express mode every control except a PIMFamilies is hidden;
                        ' PIMFamilies controls keep whatever visibility they already had.
                        If Not TypeOf control Is PIMFamilies Then control.Visible = False
                    Else
                        control.Visible = True
                    End If
                Next
                If estado = Ventana.Express Then
                    formulario.Height = altoMin
                Else
                    formulario.Height = altoMax
                End If

                ' Locking both minimum and maximum to the new size stops the user from resizing
                ' the dialog.
                formulario.MaximumSize = New System.Drawing.Size(formulario.Width, formulario.Height)
                formulario.MinimumSize = New System.Drawing.Size(formulario.Width, formulario.Height)

                ' Centres vertically on the screen, e.g. a screen at 0 with a height of 1080 and a
                ' form of 600 give Top = 240.
                Dim top As Integer = System.Windows.Forms.Screen.FromControl(formulario).Bounds.Top + CInt((System.Windows.Forms.Screen.FromControl(formulario).Bounds.Height - formulario.Height) / 2)
                ' CInt rounds halves to even, so a leftover of 481 pixels gives 240.5 and then
                ' 240.
                formulario.Top = top
            Catch ex As Exception

            End Try
        End Sub

        Public Shared Function ObtenerValoresPosibles(ByVal lista As List(Of Dictionary(Of String, String)), ByVal nombreColumna As String) As List(Of String)
            Dim valoresPosibles As List(Of String) = Nothing

            Try
                valoresPosibles = New List(Of String)
                For Each elemento In lista
                    ' A row without the column throws KeyNotFoundException, which the catch turns
                    ' into a Nothing result rather than a partial list.
                    Dim valor As String = elemento(nombreColumna)
                    ' Contains keeps first-seen order but scans the whole list, so the cost grows
                    ' with the square of the number of distinct values.
                    If Not valoresPosibles.Contains(valor) Then
                        valoresPosibles.Add(valor)
                    End If
                Next
                Return valoresPosibles
            Catch ex As Exception
                Console.WriteLine(ex.Message)
                Return Nothing
            End Try
        End Function

        Public Shared Sub MostrarAvisoEspesor(ByVal valor As String)
            MsgBox("Recuerde que debe cambiar manualmente el espesor del aislante térmico de la solución a " & valor & " para cumplir con el CTE-HE", MsgBoxStyle.Information, "IMPORTANTE")
        End Sub

    End Class

End Class
