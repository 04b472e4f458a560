' Stand-in for the Revit API (Autodesk.Revit.Attributes): the attributes a command or
' application class carries. Revit reads them; here they are only declared.

Namespace Autodesk.Revit.Attributes

    ''' <summary>
    ''' This stub's TransactionMode holds only Manual, while Revit's TransactionMode also has
    ''' ReadOnly.
    ''' </summary>
    Public Enum TransactionMode
        Manual
    End Enum

    Public Enum RegenerationOption
        Manual
    End Enum

    Public Enum JournalingMode
        UsingCommandData
        NoCommandData
    End Enum

    <AttributeUsage(AttributeTargets.Class)>
    Public Class TransactionAttribute
        Inherits Attribute

        Public Sub New(mode As TransactionMode)
            Me.Mode = mode
        End Sub

        Public ReadOnly Property Mode As TransactionMode
    End Class

    <AttributeUsage(AttributeTargets.Class)>
    Public Class RegenerationAttribute
        Inherits Attribute

        Public Sub New([option] As RegenerationOption)
            Me.Option = [option]
        End Sub

        Public ReadOnly Property [Option] As RegenerationOption
    End Class

    <AttributeUsage(AttributeTargets.Class)>
    Public Class JournalingAttribute
        Inherits Attribute

        Public Sub New(mode As JournalingMode)
            Me.Mode = mode
        End Sub

        Public ReadOnly Property Mode As JournalingMode
    End Class

End Namespace
