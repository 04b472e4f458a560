' Stand-in for the Revit API (Autodesk.Revit.UI.Selection): the selected elements, and picking
' an element, which here reads its id from standard input.

Namespace Autodesk.Revit.UI.Selection

    Public Enum ObjectType
        Element = 1
    End Enum

    Public Class Selection

        Private ReadOnly doc As Document
        Private ids As New List(Of ElementId)

        Friend Sub New(document As Document)
            doc = document
        End Sub

        Public Function GetElementIds() As ICollection(Of ElementId)
            Return New List(Of ElementId)(ids)
        End Function

        Public Sub SetElementIds(elementIds As ICollection(Of ElementId))
            ids = New List(Of ElementId)(elementIds)
        End Sub

        ''' <summary>
        ''' Writes the prompt and reads the id of the element the user picks from standard input.
        ''' An empty line or the end of input is Escape: it throws OperationCanceledException. A
        ''' line that is no element of the document (a type cannot be picked either) is answered
        ''' with a line saying so, and the next one is read.
        ''' </summary>
        Public Function PickObject(objectType As ObjectType, statusPrompt As String) As Reference
            Console.WriteLine(statusPrompt)
            Do
                Dim line = Console.ReadLine()
                If line Is Nothing OrElse line.Trim() = "" Then Throw New OperationCanceledException("The user aborted the pick operation.")
                Dim id As Integer
                If Integer.TryParse(line.Trim(), NumberStyles.Integer, CultureInfo.InvariantCulture, id) Then
                    Dim el = doc.GetElement(New ElementId(id))
                    If el IsNot Nothing AndAlso Not TypeOf el Is ElementType Then Return New Reference(el.Id)
                End If
                Console.WriteLine("""" & line.Trim() & """ is no element of the model: give an element id, or an empty line for Escape.")
            Loop
        End Function

    End Class

End Namespace
