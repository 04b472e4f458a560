' Stand-in for the Revit API (Autodesk.Revit.DB): element ids, elements, element types, their
' parameters and the element collector. Documents are read from model files (see Document.vb).

Namespace Autodesk.Revit.DB

    Public Enum BuiltInParameter
        HOST_AREA_COMPUTED
        CURVE_ELEM_LENGTH
    End Enum

    Public Enum ElementTypeGroup
        WallType
        RoofType
        FloorType
    End Enum

    ''' <summary>
    ''' An element's id. Two ids with the same number are equal; ToString gives the number.
    ''' </summary>
    Public Class ElementId

        Public Sub New(id As Integer)
            IntegerValue = id
        End Sub

        Public ReadOnly Property IntegerValue As Integer

        Public Overrides Function Equals(obj As Object) As Boolean
            Return TypeOf obj Is ElementId AndAlso DirectCast(obj, ElementId).IntegerValue = IntegerValue
        End Function

        Public Overrides Function GetHashCode() As Integer
            Return IntegerValue
        End Function

        Public Overrides Function ToString() As String
            Return IntegerValue.ToString(CultureInfo.InvariantCulture)
        End Function

    End Class

    Public Class Definition

        Friend Sub New(name As String)
            Me.Name = name
        End Sub

        Public ReadOnly Property Name As String

    End Class

    ''' <summary>
    ''' A parameter read from the model file: a name and a number in internal units.
    ''' </summary>
    Public Class Parameter

        Private ReadOnly value As Double

        Friend Sub New(name As String, value As Double)
            Definition = New Definition(name)
            Me.value = value
        End Sub

        Public ReadOnly Property Definition As Definition

        Public ReadOnly Property HasValue As Boolean
            Get
                Return True
            End Get
        End Property

        Public Function AsDouble() As Double
            Return value
        End Function

    End Class

    Public Class ParameterSet
        Implements IEnumerable

        Private ReadOnly items As IList(Of Parameter)

        Friend Sub New(items As IList(Of Parameter))
            Me.items = items
        End Sub

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return items.ToList().GetEnumerator()
        End Function

    End Class

    ''' <summary>
    ''' The elements a command may return to be highlighted; the add-in passes it on only.
    ''' </summary>
    Public Class ElementSet
    End Class

    Public Class Element

        Private ReadOnly ownName As String
        Friend ReadOnly OwnParameters As New List(Of Parameter)

        Friend Sub New(document As Document, id As ElementId, name As String)
            Me.Document = document
            Me.Id = id
            ownName = name
        End Sub

        Public ReadOnly Property Id As ElementId

        Public ReadOnly Property Document As Document

        ''' <summary>
        ''' The document's GUID and the id in 8 hexadecimal digits, as Revit builds it.
        ''' </summary>
        Public ReadOnly Property UniqueId As String
            Get
                Return Document.EpisodeId & "-" & Id.IntegerValue.ToString("x8")
            End Get
        End Property

        Public Overridable ReadOnly Property Name As String
            Get
                Return ownName
            End Get
        End Property

        Public ReadOnly Property Parameters As ParameterSet
            Get
                Return New ParameterSet(OwnParameters)
            End Get
        End Property

        ''' <summary>
        ''' The parameter named as the built-in parameter, or Nothing when the element has none.
        ''' </summary>
        Public Function get_Parameter(parameterId As BuiltInParameter) As Parameter
            Return OwnParameters.FirstOrDefault(Function(p) p.Definition.Name = parameterId.ToString())
        End Function

        ''' <summary>
        ''' The id of the element's type, or the invalid id -1 for an element without one.
        ''' </summary>
        Public Overridable Function GetTypeId() As ElementId
            Return New ElementId(-1)
        End Function

    End Class

    Public Class ElementType
        Inherits Element

        Friend Sub New(document As Document, id As ElementId, name As String)
            MyBase.New(document, id, name)
        End Sub

    End Class

    Public Class HostObjAttributes
        Inherits ElementType

        Friend Sub New(document As Document, id As ElementId, name As String)
            MyBase.New(document, id, name)
        End Sub

    End Class

    Public Class WallType
        Inherits HostObjAttributes

        Friend Sub New(document As Document, id As ElementId, name As String)
            MyBase.New(document, id, name)
        End Sub

    End Class

    Public Class RoofType
        Inherits HostObjAttributes

        Friend Sub New(document As Document, id As ElementId, name As String)
            MyBase.New(document, id, name)
        End Sub

    End Class

    Public Class FloorType
        Inherits HostObjAttributes

        Friend Sub New(document As Document, id As ElementId, name As String)
            MyBase.New(document, id, name)
        End Sub

    End Class

    ''' <summary>
    ''' A wall, floor or roof. Its name is its type's name, as in Revit.
    ''' </summary>
    Public Class HostObject
        Inherits Element

        Friend TypeElement As HostObjAttributes

        Friend Sub New(document As Document, id As ElementId, type As HostObjAttributes)
            MyBase.New(document, id, Nothing)
            TypeElement = type
        End Sub

        Public Overrides ReadOnly Property Name As String
            Get
                Return TypeElement.Name
            End Get
        End Property

        Public Overrides Function GetTypeId() As ElementId
            Return TypeElement.Id
        End Function

        Friend Sub ChangeType(type As HostObjAttributes)
            Document.CheckModifiable()
            If type Is Nothing Then Throw New ArgumentNullException("value")
            TypeElement = type
        End Sub

    End Class

    Public Class Wall
        Inherits HostObject

        Friend Sub New(document As Document, id As ElementId, type As HostObjAttributes)
            MyBase.New(document, id, type)
        End Sub

        Public Property WallType As WallType
            Get
                Return DirectCast(TypeElement, WallType)
            End Get
            Set(value As WallType)
                ChangeType(value)
            End Set
        End Property

    End Class

    Public Class Floor
        Inherits HostObject

        Friend Sub New(document As Document, id As ElementId, type As HostObjAttributes)
            MyBase.New(document, id, type)
        End Sub

        Public Property FloorType As FloorType
            Get
                Return DirectCast(TypeElement, FloorType)
            End Get
            Set(value As FloorType)
                ChangeType(value)
            End Set
        End Property

    End Class

    Public Class RoofBase
        Inherits HostObject

        Friend Sub New(document As Document, id As ElementId, type As HostObjAttributes)
            MyBase.New(document, id, type)
        End Sub

        Public Property RoofType As RoofType
            Get
                Return DirectCast(TypeElement, RoofType)
            End Get
            Set(value As RoofType)
                ChangeType(value)
            End Set
        End Property

    End Class

    ''' <summary>
    ''' Keeps the document's elements of a class or its subclasses. As in Revit, a collector
    ''' without a filter cannot be read.
    ''' </summary>
    Public Class FilteredElementCollector

        Private ReadOnly doc As Document
        Private classFilter As IList(Of Type)

        Public Sub New(document As Document)
            doc = document
        End Sub

        Public Function OfClass(type As Type) As FilteredElementCollector
            classFilter = {type}
            Return Me
        End Function

        Public Function WherePasses(filter As ElementMulticlassFilter) As FilteredElementCollector
            classFilter = filter.Types
            Return Me
        End Function

        Public Function ToElements() As IList(Of Element)
            Return Matching().ToList()
        End Function

        Public Function FirstElement() As Element
            Return Matching().FirstOrDefault()
        End Function

        Private Function Matching() As IEnumerable(Of Element)
            If classFilter Is Nothing Then
                Throw New InvalidOperationException("The collector does not have a filter applied. Extraction or iteration of elements is not permitted without a filter.")
            End If
            Return doc.Elements.Where(Function(e) classFilter.Any(Function(t) t.IsInstanceOfType(e)))
        End Function

    End Class

    ''' <summary>
    ''' Passes the elements of any of the classes, or their subclasses.
    ''' </summary>
    Public Class ElementMulticlassFilter

        Friend ReadOnly Types As IList(Of Type)

        Public Sub New(typeList As IList(Of Type))
            Types = typeList
        End Sub

    End Class

    ''' <summary>
    ''' A reference to a picked element.
    ''' </summary>
    Public Class Reference

        Friend Sub New(elementId As ElementId)
            Me.ElementId = elementId
        End Sub

        Public ReadOnly Property ElementId As ElementId

    End Class

    ' Rooms and spaces. The model file format holds none, so no document ever has one.

    Public Enum SpatialElementBoundaryLocation
        Finish
    End Enum

    Public Class SpatialElementBoundaryOptions
        Public Property SpatialElementBoundaryLocation As SpatialElementBoundaryLocation
    End Class

    Public Class BoundarySegment

        Private Sub New()
        End Sub

        Public ReadOnly Property ElementId As ElementId

    End Class

    Public Class SpatialElement
        Inherits Element

        Private Sub New()
            MyBase.New(Nothing, Nothing, Nothing)
        End Sub

        Public ReadOnly Property Number As String

        Public Function GetBoundarySegments(options As SpatialElementBoundaryOptions) As IList(Of IList(Of BoundarySegment))
            Return New List(Of IList(Of BoundarySegment))
        End Function

    End Class

End Namespace
