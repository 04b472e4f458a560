' Stand-in for the Revit API (Autodesk.Revit.DB): transactions and failure handling. A change to
' a document needs a started transaction; Commit hands the transaction's failure messages to the
' failures preprocessor; disposing a transaction that was started and not committed rolls the
' document back to where Start found it.

Namespace Autodesk.Revit.DB

    Public Enum FailureSeverity
        None
        Warning
        [Error]
    End Enum

    Public Enum FailureProcessingResult
        [Continue]
        ProceedWithCommit
    End Enum

    Public Interface IFailuresPreprocessor
        Function PreprocessFailures(failuresAccessor As FailuresAccessor) As FailureProcessingResult
    End Interface

    Public Class FailureMessageAccessor

        Private ReadOnly severity As FailureSeverity

        Friend Sub New(severity As FailureSeverity)
            Me.severity = severity
        End Sub

        Public Function GetSeverity() As FailureSeverity
            Return severity
        End Function

    End Class

    Public Class FailuresAccessor

        Private ReadOnly messages As List(Of FailureMessageAccessor)

        Friend Sub New(messages As List(Of FailureMessageAccessor))
            Me.messages = messages
        End Sub

        Public Function GetFailureMessages() As IList(Of FailureMessageAccessor)
            Return New List(Of FailureMessageAccessor)(messages)
        End Function

        Public Sub DeleteAllWarnings()
            messages.RemoveAll(Function(m) m.GetSeverity() = FailureSeverity.Warning)
        End Sub

        Public Sub DeleteWarning(failure As FailureMessageAccessor)
            messages.Remove(failure)
        End Sub

    End Class

    Public Class FailureHandlingOptions

        Friend Preprocessor As IFailuresPreprocessor

        Friend Sub New()
        End Sub

        Public Sub SetFailuresPreprocessor(preprocessor As IFailuresPreprocessor)
            Me.Preprocessor = preprocessor
        End Sub

        ''' <summary>
        ''' Failures are not kept after a rollback here, so there is nothing to clear.
        ''' </summary>
        Public Sub SetClearAfterRollback(clearAfterRollback As Boolean)
        End Sub

    End Class

    Public Class Transaction
        Implements IDisposable

        Private ReadOnly doc As Document
        Private options As New FailureHandlingOptions
        ' Nothing of this stand-in's work raises a failure, so the list stays empty.
        Private ReadOnly failures As New List(Of FailureMessageAccessor)
        Private rollBack As Action
        Private started, ended As Boolean

        Public Sub New(document As Document, name As String)
            doc = document
        End Sub

        Public Sub Start()
            rollBack = doc.SaveState()
            doc.OpenTransaction = Me
            started = True
        End Sub

        Public Sub Commit()
            If Not started OrElse ended Then Throw New InvalidOperationException("The transaction has not been started.")
            If options.Preprocessor IsNot Nothing Then options.Preprocessor.PreprocessFailures(New FailuresAccessor(failures))
            Finish()
        End Sub

        Public Function GetFailureHandlingOptions() As FailureHandlingOptions
            Return options
        End Function

        Public Sub SetFailureHandlingOptions(options As FailureHandlingOptions)
            Me.options = options
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            If started AndAlso Not ended Then
                rollBack()
                Finish()
            End If
        End Sub

        Private Sub Finish()
            ended = True
            If doc.OpenTransaction Is Me Then doc.OpenTransaction = Nothing
        End Sub

    End Class

    Public Class CopyPasteOptions
    End Class

    Public Class Transform

        Private Sub New()
        End Sub

        Public Shared ReadOnly Property Identity As New Transform

    End Class

    Public Class ElementTransformUtils

        ''' <summary>
        ''' Copies the elements, with their types, into the target document (which needs a started
        ''' transaction) and returns the new elements' ids, in order. A type of the same class and
        ''' name already in the target is used instead of a copy. The transform is the identity
        ''' only: nothing here has a location.
        ''' </summary>
        Public Shared Function CopyElements(sourceDocument As Document, elementsToCopy As ICollection(Of ElementId), destinationDocument As Document, transform As Transform, options As CopyPasteOptions) As ICollection(Of ElementId)
            destinationDocument.CheckModifiable()
            Dim copied As New List(Of ElementId)
            For Each id In elementsToCopy
                Dim source = sourceDocument.GetElement(id)
                If source Is Nothing Then Throw New ArgumentException("The element " & id.ToString() & " is not in the source document.", "elementsToCopy")
                copied.Add(destinationDocument.CopyIn(source).Id)
            Next
            Return copied
        End Function

    End Class

End Namespace
