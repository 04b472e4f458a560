' Stand-in for the Revit API (Autodesk.Revit.ApplicationServices): the Revit application, which
' reports its version and opens model files (in the stand-in's text format, see Document.vb).

Namespace Autodesk.Revit.ApplicationServices

    Public Class Application

        ''' <summary>
        ''' The host creates the application with its Revit version, e.g. "2019".
        ''' </summary>
        Public Sub New(versionNumber As String)
            Me.VersionNumber = versionNumber
        End Sub

        Public ReadOnly Property VersionNumber As String

        ''' <summary>
        ''' Reads the model file into a new document. A missing file throws FileNotFoundException,
        ''' a line that breaks the format throws InvalidDataException.
        ''' </summary>
        Public Function OpenDocumentFile(filePath As String) As Document
            Return Document.Read(filePath)
        End Function

    End Class

End Namespace
