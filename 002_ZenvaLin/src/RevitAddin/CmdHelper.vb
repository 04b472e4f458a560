Imports Autodesk.Revit.DB
Imports Autodesk.Revit.UI
Imports System.Collections.Generic
Imports Autodesk.Revit.UI.Selection
Imports ZenvaLin.RevitUtilities
Imports ZenvaLin.RevitUtilities.Familias

Namespace RevitAddin
    Public Class CmdHelper

        ''' <summary>
        ''' actionToExecute is matched exactly against "CHANGE" and "CREATE"; any other value,
        ''' including Nothing, does nothing. CHANGE uses rteFile, while CREATE uses familia.
        ''' </summary>
        Public Shared Sub InsertarFamilia(familia As String, rteFile As String, actionToExecute As String, tipoFamilia As FamilyType, commandData As ExternalCommandData)

            Dim thisDoc As Document = ApplicationRevit.getCurrentDocument

            Select Case actionToExecute
                Case "CHANGE"
                    'Cambia la familia de un elemento existente

                    'Limpiando la selección previa
                    commandData.Application.ActiveUIDocument.Selection.SetElementIds(New List(Of ElementId))

                    'Solicitando al usuario que seleccione un elemento
                    Dim elementLast As Object = Nothing

                    ' Repeats so several elements can be swapped in one run; cancelling the pick
                    ' returns Nothing and ends the loop.
                    Do
                        elementLast = Familias.UserSelectOneElement(thisDoc, tipoFamilia)

                        'Si se cancela la selección no se modifica nada
                        If elementLast IsNot Nothing Then
                            'Modificando la familia del elemento
                            Familias.ChangeFamilyOfElement(thisDoc, elementLast, rteFile, tipoFamilia)
                        End If

                        'Repetir hasta que se cancele la selección del elemento
                    Loop While elementLast IsNot Nothing

                Case "CREATE"
                    'Crea una instancia de la familia
                    Familias.DrawFamily(commandData, familia, tipoFamilia)

            End Select

        End Sub

    End Class

End Namespace
